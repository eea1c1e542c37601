''' <summary>
''' The About box. frmMain shows it at start with Timer1 enabled, so it closes by itself when the
''' timer ticks; from Help > About it is shown with the timer off and closed with OK.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Name and version come from the program's assembly.
        lblProduct.Text = Application.ProductName
        lblVersion.Text = "Version " & Application.ProductVersion
        Me.Text = "About " & Application.ProductName
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

End Class
