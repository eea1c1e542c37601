Partial Public Class ucSwashToThrottleMix

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub chkEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        SetIsDirty = True
        ' The group starts disabled, so mix values stay locked until mixing is checked on.
        gbSw2Thr.Enabled = chkEnable.Checked
    End Sub

    ''' <summary>
    ''' One handler covers all four flight modes.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud0.ValueChanged, nud1.ValueChanged, nud2.ValueChanged, nud3.ValueChanged
        SetIsDirty = True
    End Sub

End Class
