Option Strict On
Public Class ucAilDif
    Inherits ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkAilDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAilDiff.CheckedChanged
        Me.SetIsDirty = True
        ' Disables all travel and flap inputs while the feature is off.
        gbAilDiff.Enabled = chkAilDiff.Checked
        ' The checkbox, not this control, is passed on as sender.
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudAilDiffL1.ValueChanged, nudAilDiffR1.ValueChanged, nudAilDiffL2.ValueChanged, nudAilDiffR2.ValueChanged
        Me.SetIsDirty = True
    End Sub

    Private Sub dudAilDiffFlapChan_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudAilDiffFlapChan.SelectedItemChanged
        Me.SetIsDirty = True
    End Sub

    Public Property FlapChannelVisible() As Boolean
        Get
            Return Me.dudAilDiffFlapChan.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.dudAilDiffFlapChan.Visible = Value
            Me.lblFlapChannel.Visible = Value
            ' Each False assignment shrinks the group box by the flap row's height again, and
            ' setting True does not restore it.
            If Not Value Then Me.gbAilDiff.Height -= Me.dudAilDiffFlapChan.Height
        End Set
    End Property

End Class
