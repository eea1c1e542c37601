''' <summary>
''' Marks the page dirty when the snap roll checkbox, the radio buttons or the edit controls change;
''' the checkbox also gates the settings group and re-raises CheckChanged.
''' </summary>
Public Class ucSnapRolls

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkSnapRoll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSnapRoll.CheckedChanged
        ' Mark the page as dirty
        SetIsDirty = True
        ' Settings stay editable only while the checkbox is checked.
        gbSnapRoll.Enabled = chkSnapRoll.Checked

        ' Passes the checkbox's own sender and args on to the host.
        RaiseEvent CheckChanged(sender, e)
    End Sub
    Private Sub rbSR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSROff.CheckedChanged, rbSROn.CheckedChanged, rbSRFree.CheckedChanged

        ' Mark the page as dirty
        SetIsDirty = True

    End Sub

    Private Sub SnapRollEdited() Handles stkSnapRoll1.Edited, stkSnapRoll2.Edited, SnapRoll1.Edited, SnapRoll2.Edited, SnapRoll3.Edited, SnapRoll4.Edited
        SetIsDirty = True

    End Sub


End Class
