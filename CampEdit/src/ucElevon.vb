''' <summary>
''' Marks the base control dirty whenever the elevon checkbox or any of its six numeric inputs
''' change, and keeps the group box enabled only while the checkbox is checked.
''' </summary>
Public Class ucElevon
    Inherits CampEdit.ucBase
    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        'This call is required by the Control Designer.
        InitializeComponent()
    End Sub

    Private Sub chkElevon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkElevon.CheckedChanged
        Me.SetIsDirty = True
        Me.gbElevon.Enabled = Me.chkElevon.Checked
        ' Passes on the checkbox's own sender and arguments, so CheckChanged handlers see the
        ' checkbox, not this control, as the sender.
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudElevonEle1.ValueChanged, nudElevonEle2.ValueChanged, nudElevonL1.ValueChanged, nudElevonL2.ValueChanged, nudElevonR1.ValueChanged, nudElevonR2.ValueChanged
        Me.SetIsDirty = True
    End Sub
End Class
