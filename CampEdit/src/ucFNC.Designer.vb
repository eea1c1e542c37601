<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFNC
    Inherits CampEdit.ucBase

    'Control overrides dispose to clean up the component list.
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

    Friend WithEvents tbTrim As ucToggleButton
    Friend WithEvents gb As System.Windows.Forms.GroupBox
    Friend WithEvents tbCtl As ucToggleButton
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents cboTrim As System.Windows.Forms.ComboBox
    Friend WithEvents cboCtl As System.Windows.Forms.ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tbTrim = New CampEdit.ucToggleButton
        Me.gb = New System.Windows.Forms.GroupBox
        Me.cboCtl = New System.Windows.Forms.ComboBox
        Me.cboTrim = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.tbCtl = New CampEdit.ucToggleButton
        Me.gb.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbTrim
        '
        Me.tbTrim.Location = New System.Drawing.Point(4, 10)
        Me.tbTrim.Name = "tbTrim"
        Me.tbTrim.Size = New System.Drawing.Size(15, 15)
        Me.tbTrim.TabIndex = 1
        '
        'gb
        '
        Me.gb.Controls.Add(Me.cboCtl)
        Me.gb.Controls.Add(Me.cboTrim)
        Me.gb.Controls.Add(Me.lblInfo)
        Me.gb.Controls.Add(Me.tbCtl)
        Me.gb.Controls.Add(Me.tbTrim)
        Me.gb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gb.Location = New System.Drawing.Point(0, 2)
        Me.gb.Name = "gb"
        Me.gb.Size = New System.Drawing.Size(66, 78)
        Me.gb.TabIndex = 2
        Me.gb.TabStop = False
        '
        'cboCtl
        '
        Me.cboCtl.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCtl.Items.AddRange(New Object() {"**", "LS", "LD", "RD", "RS", "J1", "J2", "J3", "J4", "SA", "SB", "SC", "SD", "SE", "SF", "SG", "SH"})
        Me.cboCtl.Location = New System.Drawing.Point(21, 32)
        Me.cboCtl.Name = "cboCtl"
        Me.cboCtl.Size = New System.Drawing.Size(40, 22)
        Me.cboCtl.TabIndex = 6
        Me.cboCtl.Text = "**"
        '
        'cboTrim
        '
        Me.cboTrim.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTrim.Items.AddRange(New Object() {"**", "T1", "T2", "T3", "T4"})
        Me.cboTrim.Location = New System.Drawing.Point(21, 8)
        Me.cboTrim.Name = "cboTrim"
        Me.cboTrim.Size = New System.Drawing.Size(40, 22)
        Me.cboTrim.TabIndex = 5
        Me.cboTrim.Text = "**"
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.Location = New System.Drawing.Point(8, 58)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(49, 14)
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "CHN"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbCtl
        '
        Me.tbCtl.Location = New System.Drawing.Point(4, 34)
        Me.tbCtl.Name = "tbCtl"
        Me.tbCtl.Size = New System.Drawing.Size(15, 15)
        Me.tbCtl.TabIndex = 3
        '
        'ucFNC
        '
        Me.Controls.Add(Me.gb)
        Me.DockPadding.Top = 2
        Me.Name = "ucFNC"
        Me.Size = New System.Drawing.Size(66, 80)
        Me.gb.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
