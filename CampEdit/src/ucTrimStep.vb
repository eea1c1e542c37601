Public Class ucTrimStep
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Any of the four trim steps changing, whether by the user or by code, marks the settings as
    ''' changed.
    ''' </summary>
    Private Sub nudTrS_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTrS0.ValueChanged, nudTrS1.ValueChanged, nudTrS2.ValueChanged, nudTrS3.ValueChanged
        SetIsDirty = True ' set the dirty flag
    End Sub
End Class
