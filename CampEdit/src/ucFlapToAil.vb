''' <summary>
''' Editor control that sets SetIsDirty on any change to its enable checkbox, rate or offset boxes,
''' or Switch; toggling the checkbox also enables or disables gbFlap2Ail to match.
''' </summary>
Public Class ucFlapToAil
    Inherits ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkFlap2AilEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlap2AilEnable.CheckedChanged
        SetIsDirty = True
        gbFlap2Ail.Enabled = chkFlap2AilEnable.Checked

        ' The checkbox's own sender and arguments are passed on, so listeners see the checkbox as
        ' sender.
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRate.ValueChanged, _
                                                                                                    nudOffset.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub Switch_Edited() Handles Switch.Edited
        SetIsDirty = True
    End Sub

End Class
