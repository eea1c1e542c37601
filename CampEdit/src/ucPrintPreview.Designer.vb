<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPrintPreview
    Inherits System.Windows.Forms.PrintPreviewDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSetup = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnSetup
        '
        Me.btnSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSetup.Location = New System.Drawing.Point(260, 4)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(50, 20)
        Me.btnSetup.TabIndex = 4
        Me.btnSetup.Text = "&Setup"
        '
        'ucPrintPreview
        '
        Me.ClientSize = New System.Drawing.Size(432, 300)
        Me.Controls.Add(Me.btnSetup)
        Me.Name = "ucPrintPreview"
        Me.Controls.SetChildIndex(Me.btnSetup, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
