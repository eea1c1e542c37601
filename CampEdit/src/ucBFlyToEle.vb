Public Class ucBFlyToEle

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region "Other event handlers"
    ''' <summary>
    ''' A change in any of the five spinners marks the open document as modified.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPMidPos.ValueChanged, nudPEndPos.ValueChanged, nudDelay.ValueChanged, nudPEndRate.ValueChanged, nudPMidRate.ValueChanged
        SetIsDirty = True
    End Sub
#End Region
End Class
