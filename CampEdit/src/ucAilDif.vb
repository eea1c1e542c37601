' Marks the control dirty whenever the checkbox, any of the four numeric inputs or the channel
' selector changes, and passes checkbox changes on to the host through CheckChanged.
' FlapChannelVisible shows or hides the selector row and resizes the group box to match.
Option Strict On
Public Class ucAilDif
    Inherits ucBase

    ''' <summary>
    ''' Raised with the checkbox's own sender and arguments, so handlers see the checkbox as the
    ''' sender.
    ''' </summary>
    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkAilDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAilDiff.CheckedChanged
        Me.SetIsDirty = True
        ' Disabling the group box disables every input inside it, but their values stay as they
        ' were.
        gbAilDiff.Enabled = chkAilDiff.Checked
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        nudAilDiffL1.ValueChanged, nudAilDiffR1.ValueChanged, nudAilDiffL2.ValueChanged, nudAilDiffR2.ValueChanged
        Me.SetIsDirty = True
    End Sub

    Private Sub dudAilDiffFlapChan_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudAilDiffFlapChan.SelectedItemChanged
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Starts False, so the first hide subtracts the row height from the designed layout.
    ''' </summary>
    Private m_FlapRowRemoved As Boolean = False

    Public Property FlapChannelVisible() As Boolean
        Get
            Return Me.dudAilDiffFlapChan.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.dudAilDiffFlapChan.Visible = Value
            Me.lblFlapChannel.Visible = Value
            ' Hiding the flap row shrinks the group box by its height once; showing it restores that height.
            If Not Value AndAlso Not m_FlapRowRemoved Then
                ' With a selector 20 high and a group box 100 high, hiding gives 80, hiding again
                ' stays 80, and showing returns to 100.
                Me.gbAilDiff.Height -= Me.dudAilDiffFlapChan.Height
                m_FlapRowRemoved = True
            ElseIf Value AndAlso m_FlapRowRemoved Then
                Me.gbAilDiff.Height += Me.dudAilDiffFlapChan.Height
                m_FlapRowRemoved = False
            End If
        End Set
    End Property

End Class
