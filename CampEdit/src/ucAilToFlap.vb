''' <summary>
''' User control that sets the inherited SetIsDirty whenever its enable checkbox, any of the four
''' flap numeric inputs or Switch changes, and passes checkbox changes on to its host through
''' CheckChanged.
''' </summary>
Public Class ucAilToFlap
    Inherits CampEdit.ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub chkFlap2AilEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        SetIsDirty = True
        ' Unchecking disables the group box and every control inside it.
        gbFlap2Ail.Enabled = chkEnable.Checked
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFlap1L.ValueChanged, nudFlap1R.ValueChanged, nudFlap2L.ValueChanged, nudFlap2R.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub Switch_Edited() Handles Switch.Edited
        SetIsDirty = True
    End Sub
End Class
