Public Class ucGliderOffset
    Inherits ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public Property Title() As String
        Get
            Return chkEnable.Text
        End Get
        Set(ByVal Value As String)
            chkEnable.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Fires on code-driven check changes too, so setting the checkbox while loading also marks the
    ''' settings modified.
    ''' </summary>
    Private Sub chkEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        MyBase.SetIsDirty = True
        gbOffset.Enabled = chkEnable.Checked
        gbRate.Enabled = chkEnable.Checked
        ' The designer's Checked = True runs this handler too, so cboVR, disabled in the designer,
        ' starts enabled with the box.
        cboVR.Enabled = chkEnable.Checked
        ' Notify the form that the checked state has changed
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub Nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudFlap1.ValueChanged, nudFlap2.ValueChanged, nudElevator.ValueChanged, NudAileron1.ValueChanged, NudAileron2.ValueChanged
        MyBase.SetIsDirty = True
    End Sub

    Private Sub cboVR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboVR.SelectedIndexChanged
        MyBase.SetIsDirty = True
    End Sub

End Class
