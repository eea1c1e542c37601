''' <summary>
''' Sets SetIsDirty whenever chkVTail or any of its four numeric boxes changes, and passes chkVTail
''' toggles on to the host through CheckChanged.
''' </summary>
Public Class ucVTail : Inherits ucBase
    Public Event CheckChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub chkVTail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVTail.CheckedChanged
        SetIsDirty = True
        ' gbVTail stays enabled only while chkVTail is ticked.
        Me.gbVTail.Enabled = chkVTail.Checked
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudVTailRud1.ValueChanged, nudVTailRud2.ValueChanged, nudVTailEle2.ValueChanged, nudVTailEle1.ValueChanged
        SetIsDirty = True
    End Sub


End Class
