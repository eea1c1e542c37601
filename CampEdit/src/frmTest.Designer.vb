<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTest
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lstSteps As System.Windows.Forms.ListBox
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnRetest As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstSteps = New System.Windows.Forms.ListBox
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnRetest = New System.Windows.Forms.Button
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstSteps
        '
        Me.lstSteps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSteps.IntegralHeight = False
        Me.lstSteps.Location = New System.Drawing.Point(0, 0)
        Me.lstSteps.Name = "lstSteps"
        Me.lstSteps.Size = New System.Drawing.Size(472, 302)
        Me.lstSteps.TabIndex = 0
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.lblStatus)
        Me.pnlControls.Controls.Add(Me.btnRetest)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 302)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(472, 40)
        Me.pnlControls.TabIndex = 1
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Location = New System.Drawing.Point(8, 12)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(368, 16)
        Me.lblStatus.TabIndex = 0
        '
        'btnRetest
        '
        Me.btnRetest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRetest.Location = New System.Drawing.Point(388, 8)
        Me.btnRetest.Name = "btnRetest"
        Me.btnRetest.Size = New System.Drawing.Size(75, 23)
        Me.btnRetest.TabIndex = 1
        Me.btnRetest.Text = "&Retest"
        '
        'frmTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 342)
        Me.Controls.Add(Me.lstSteps)
        Me.Controls.Add(Me.pnlControls)
        Me.MinimumSize = New System.Drawing.Size(320, 200)
        Me.Name = "frmTest"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Module Test"
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
