<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotes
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblInfoLbl As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNotes))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblInfoLbl = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.chkDontShow = New System.Windows.Forms.CheckBox
        Me.lnkContact = New System.Windows.Forms.LinkLabel
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblInfoLbl
        '
        Me.lblInfoLbl.Location = New System.Drawing.Point(64, 8)
        Me.lblInfoLbl.Name = "lblInfoLbl"
        Me.lblInfoLbl.Size = New System.Drawing.Size(376, 24)
        Me.lblInfoLbl.TabIndex = 1
        Me.lblInfoLbl.Text = "Info:"
        '
        'lblInfo
        '
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfo.Location = New System.Drawing.Point(64, 32)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(360, 48)
        Me.lblInfo.TabIndex = 2
        Me.lblInfo.Text = "Info"
        '
        'chkDontShow
        '
        Me.chkDontShow.Location = New System.Drawing.Point(64, 8)
        Me.chkDontShow.Name = "chkDontShow"
        Me.chkDontShow.Size = New System.Drawing.Size(368, 32)
        Me.chkDontShow.TabIndex = 3
        Me.chkDontShow.Text = "&Do not show this warning  when opening a file for this transmitter"
        '
        'lnkContact
        '
        Me.lnkContact.Location = New System.Drawing.Point(61, 48)
        Me.lnkContact.Name = "lnkContact"
        Me.lnkContact.Size = New System.Drawing.Size(131, 16)
        Me.lnkContact.TabIndex = 4
        Me.lnkContact.TabStop = True
        Me.lnkContact.Text = "&Contact Program Author"
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.btnOk)
        Me.pnlControls.Controls.Add(Me.lnkContact)
        Me.pnlControls.Controls.Add(Me.chkDontShow)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 118)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(472, 80)
        Me.pnlControls.TabIndex = 5
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(376, 48)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        '
        'frmNotes
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 198)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.lblInfoLbl)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 200)
        Me.Name = "frmNotes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Notes"
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents lnkContact As System.Windows.Forms.LinkLabel
End Class
