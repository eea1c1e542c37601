''' <summary>
''' Editor control that sets SetIsDirty when chkFlapTrim or nudFlapTrim changes; the checkbox also
''' switches gbFlapTrim on or off and re-raises its change through CheckChanged.
''' </summary>
Public Class ucFlapTrim
    Inherits ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkFlapTrim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlapTrim.CheckedChanged
        SetIsDirty = True
        gbFlapTrim.Enabled = chkFlapTrim.Checked

        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nudFlapTrim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFlapTrim.ValueChanged
        SetIsDirty = True
    End Sub

End Class
