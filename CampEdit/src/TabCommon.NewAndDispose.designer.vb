Partial Class TabCommon
    Inherits CampEdit.ucBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Dim b As System.Windows.Forms.TabPage
        Dim c, d As System.Windows.Forms.Control
        If disposing Then
            For Each b In tcPMixes.TabPages
                For Each c In b.Controls
                    c.Dispose()
                    c = Nothing
                Next
                b.Dispose()
                b = Nothing
            Next
            For Each d In Me.Controls
                d.Dispose()
            Next
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
