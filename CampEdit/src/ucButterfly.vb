''' <summary>
''' Edits glider butterfly settings: any change to the enable checkbox or the six numeric fields
''' sets SetIsDirty, and the settings group is enabled only while the checkbox is ticked.
''' </summary>
Public Class ucButterfly
    Inherits ucBase

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub chkGliderBFEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGliderBFEn.CheckedChanged
        SetIsDirty = True
        gbGliderBF.Enabled = Me.chkGliderBFEn.Checked
        ' Listeners receive the checkbox, not this control, as sender.
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nudButterfly_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudGliderBFAileron2.ValueChanged, nudGliderBFPreset.ValueChanged, nudGliderBFEleDelay.ValueChanged, nudGliderBFFlap.ValueChanged, nudGliderBFElevator.ValueChanged, nudGliderBFAileron.ValueChanged
        SetIsDirty = True
    End Sub

End Class
