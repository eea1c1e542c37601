' A user control whose rate, VR, idle and enable inputs each set SetIsDirty when they change,
' while the enable checkbox also switches the hover-pitch group on and off.
Partial Public Class ucHoverControl

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' The title is stored as the enable checkbox's caption.
    ''' </summary>
    Public Property Title() As String
        Get
            Return Me.chkEnable.Text
        End Get
        Set(ByVal Value As String)
            Me.chkEnable.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Bound to nudRate's ValueChanged event.
    ''' </summary>
    Private Sub nudHoverPitch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRate.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub cboVR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVR.SelectedIndexChanged
        SetIsDirty = True
    End Sub

    Private Sub chkIdle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIdle.CheckedChanged
        SetIsDirty = True
    End Sub

    Private Sub chkEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        SetIsDirty = True
        ' Unchecking chkEnable disables every control inside gbHoverPitch.
        gbHoverPitch.Enabled = chkEnable.Checked
    End Sub

End Class
