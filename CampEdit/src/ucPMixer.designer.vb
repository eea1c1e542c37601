<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPMixer
    Inherits ucBase

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEnabled = New System.Windows.Forms.CheckBox
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.switchSwitchControl = New CampEdit.ucSwitchControl
        Me.nudRateR = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.nudRateL = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudOffset = New System.Windows.Forms.NumericUpDown
        Me.chkTrim = New System.Windows.Forms.CheckBox
        Me.chkLink = New System.Windows.Forms.CheckBox
        Me.cboSlave = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboMaster = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlControls.SuspendLayout()
        CType(Me.nudRateR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRateL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEnabled
        '
        Me.chkEnabled.Location = New System.Drawing.Point(1, 0)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.TabIndex = 16
        Me.chkEnabled.Text = "Enable"
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.switchSwitchControl)
        Me.pnlControls.Controls.Add(Me.nudRateR)
        Me.pnlControls.Controls.Add(Me.Label7)
        Me.pnlControls.Controls.Add(Me.nudRateL)
        Me.pnlControls.Controls.Add(Me.Label6)
        Me.pnlControls.Controls.Add(Me.Label5)
        Me.pnlControls.Controls.Add(Me.Label4)
        Me.pnlControls.Controls.Add(Me.nudOffset)
        Me.pnlControls.Controls.Add(Me.chkTrim)
        Me.pnlControls.Controls.Add(Me.chkLink)
        Me.pnlControls.Controls.Add(Me.cboSlave)
        Me.pnlControls.Controls.Add(Me.Label2)
        Me.pnlControls.Controls.Add(Me.cboMaster)
        Me.pnlControls.Controls.Add(Me.Label1)
        Me.pnlControls.Location = New System.Drawing.Point(0, 24)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(256, 200)
        Me.pnlControls.TabIndex = 17
        '
        'switchSwitchControl
        '
        Me.switchSwitchControl.Location = New System.Drawing.Point(43, 58)
        Me.switchSwitchControl.Name = "switchSwitchControl"
        Me.switchSwitchControl.Size = New System.Drawing.Size(200, 47)
        Me.switchSwitchControl.StickPositionEnabled = True
        Me.switchSwitchControl.SwitchPosEnabled = True
        Me.switchSwitchControl.TabIndex = 32
        Me.switchSwitchControl.Title = "Switch:"
        '
        'nudRateR
        '
        Me.nudRateR.Location = New System.Drawing.Point(159, 168)
        Me.nudRateR.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudRateR.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.nudRateR.Name = "nudRateR"
        Me.nudRateR.Size = New System.Drawing.Size(56, 20)
        Me.nudRateR.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(159, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Right/Down"
        '
        'nudRateL
        '
        Me.nudRateL.Location = New System.Drawing.Point(95, 168)
        Me.nudRateL.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudRateL.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.nudRateL.Name = "nudRateL"
        Me.nudRateL.Size = New System.Drawing.Size(56, 20)
        Me.nudRateL.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(95, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Left/Up"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Rate:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(37, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Offset:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudOffset
        '
        Me.nudOffset.Location = New System.Drawing.Point(95, 122)
        Me.nudOffset.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudOffset.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.nudOffset.Name = "nudOffset"
        Me.nudOffset.Size = New System.Drawing.Size(56, 20)
        Me.nudOffset.TabIndex = 25
        '
        'chkTrim
        '
        Me.chkTrim.Location = New System.Drawing.Point(204, 121)
        Me.chkTrim.Name = "chkTrim"
        Me.chkTrim.Size = New System.Drawing.Size(48, 24)
        Me.chkTrim.TabIndex = 24
        Me.chkTrim.Text = "Trim"
        '
        'chkLink
        '
        Me.chkLink.Location = New System.Drawing.Point(159, 121)
        Me.chkLink.Name = "chkLink"
        Me.chkLink.Size = New System.Drawing.Size(48, 24)
        Me.chkLink.TabIndex = 23
        Me.chkLink.Text = "Link"
        '
        'cboSlave
        '
        Me.cboSlave.Location = New System.Drawing.Point(95, 30)
        Me.cboSlave.Name = "cboSlave"
        Me.cboSlave.Size = New System.Drawing.Size(143, 21)
        Me.cboSlave.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Slave Channel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboMaster
        '
        Me.cboMaster.Location = New System.Drawing.Point(95, 4)
        Me.cboMaster.Name = "cboMaster"
        Me.cboMaster.Size = New System.Drawing.Size(143, 21)
        Me.cboMaster.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Master Channel:"
        '
        'ucPMixer
        '
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.chkEnabled)
        Me.Name = "ucPMixer"
        Me.Size = New System.Drawing.Size(256, 224)
        Me.pnlControls.ResumeLayout(False)
        CType(Me.nudRateR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRateL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents switchSwitchControl As ucSwitchControl
    Private WithEvents nudRateR As System.Windows.Forms.NumericUpDown
    Private WithEvents nudRateL As System.Windows.Forms.NumericUpDown
    Private WithEvents nudOffset As System.Windows.Forms.NumericUpDown
    Private WithEvents cboSlave As System.Windows.Forms.ComboBox
    Private WithEvents cboMaster As System.Windows.Forms.ComboBox
    Private WithEvents chkTrim As System.Windows.Forms.CheckBox
    Private WithEvents chkLink As System.Windows.Forms.CheckBox
End Class
