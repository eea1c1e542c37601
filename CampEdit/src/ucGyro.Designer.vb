<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGyro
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
        Me.gbGyro = New System.Windows.Forms.GroupBox
        Me.cboChannel = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudGY4 = New System.Windows.Forms.NumericUpDown
        Me.nudGY3 = New System.Windows.Forms.NumericUpDown
        Me.nudGY2 = New System.Windows.Forms.NumericUpDown
        Me.nudGY1 = New System.Windows.Forms.NumericUpDown
        Me.nudGY0 = New System.Windows.Forms.NumericUpDown
        Me.dud4 = New System.Windows.Forms.DomainUpDown
        Me.dud3 = New System.Windows.Forms.DomainUpDown
        Me.dud2 = New System.Windows.Forms.DomainUpDown
        Me.dud1 = New System.Windows.Forms.DomainUpDown
        Me.dud0 = New System.Windows.Forms.DomainUpDown
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl0 = New System.Windows.Forms.Label
        Me.nud4 = New System.Windows.Forms.NumericUpDown
        Me.nud3 = New System.Windows.Forms.NumericUpDown
        Me.nud2 = New System.Windows.Forms.NumericUpDown
        Me.nud1 = New System.Windows.Forms.NumericUpDown
        Me.nud0 = New System.Windows.Forms.NumericUpDown
        Me.Switch = New CampEdit.ucSwitchControl
        Me.gbMode = New System.Windows.Forms.GroupBox
        Me.rbGyro = New System.Windows.Forms.RadioButton
        Me.rbStandard = New System.Windows.Forms.RadioButton
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbGyro.SuspendLayout()
        CType(Me.nudGY4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGY3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGY1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGY0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbGyro
        '
        Me.gbGyro.Controls.Add(Me.cboChannel)
        Me.gbGyro.Controls.Add(Me.Label1)
        Me.gbGyro.Controls.Add(Me.nudGY4)
        Me.gbGyro.Controls.Add(Me.nudGY3)
        Me.gbGyro.Controls.Add(Me.nudGY2)
        Me.gbGyro.Controls.Add(Me.nudGY1)
        Me.gbGyro.Controls.Add(Me.nudGY0)
        Me.gbGyro.Controls.Add(Me.dud4)
        Me.gbGyro.Controls.Add(Me.dud3)
        Me.gbGyro.Controls.Add(Me.dud2)
        Me.gbGyro.Controls.Add(Me.dud1)
        Me.gbGyro.Controls.Add(Me.dud0)
        Me.gbGyro.Controls.Add(Me.lbl4)
        Me.gbGyro.Controls.Add(Me.lbl3)
        Me.gbGyro.Controls.Add(Me.lbl2)
        Me.gbGyro.Controls.Add(Me.lbl1)
        Me.gbGyro.Controls.Add(Me.lbl0)
        Me.gbGyro.Controls.Add(Me.nud4)
        Me.gbGyro.Controls.Add(Me.nud3)
        Me.gbGyro.Controls.Add(Me.nud2)
        Me.gbGyro.Controls.Add(Me.nud1)
        Me.gbGyro.Controls.Add(Me.nud0)
        Me.gbGyro.Controls.Add(Me.Switch)
        Me.gbGyro.Controls.Add(Me.gbMode)
        Me.gbGyro.Location = New System.Drawing.Point(3, 8)
        Me.gbGyro.Name = "gbGyro"
        Me.gbGyro.Size = New System.Drawing.Size(254, 232)
        Me.gbGyro.TabIndex = 0
        Me.gbGyro.TabStop = False
        '
        'cboChannel
        '
        Me.cboChannel.Enabled = False
        Me.cboChannel.Items.AddRange(New Object() {"CH5", "CH7", "CH8"})
        Me.cboChannel.Location = New System.Drawing.Point(188, 72)
        Me.cboChannel.Name = "cboChannel"
        Me.cboChannel.Size = New System.Drawing.Size(57, 21)
        Me.cboChannel.TabIndex = 23
        Me.cboChannel.Text = "CH5"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(137, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Channel:"
        '
        'nudGY4
        '
        Me.nudGY4.Location = New System.Drawing.Point(136, 200)
        Me.nudGY4.Name = "nudGY4"
        Me.nudGY4.Size = New System.Drawing.Size(53, 20)
        Me.nudGY4.TabIndex = 21
        '
        'nudGY3
        '
        Me.nudGY3.Location = New System.Drawing.Point(136, 176)
        Me.nudGY3.Name = "nudGY3"
        Me.nudGY3.Size = New System.Drawing.Size(53, 20)
        Me.nudGY3.TabIndex = 20
        '
        'nudGY2
        '
        Me.nudGY2.Location = New System.Drawing.Point(136, 152)
        Me.nudGY2.Name = "nudGY2"
        Me.nudGY2.Size = New System.Drawing.Size(53, 20)
        Me.nudGY2.TabIndex = 19
        '
        'nudGY1
        '
        Me.nudGY1.Location = New System.Drawing.Point(136, 128)
        Me.nudGY1.Name = "nudGY1"
        Me.nudGY1.Size = New System.Drawing.Size(53, 20)
        Me.nudGY1.TabIndex = 18
        '
        'nudGY0
        '
        Me.nudGY0.Location = New System.Drawing.Point(136, 104)
        Me.nudGY0.Name = "nudGY0"
        Me.nudGY0.Size = New System.Drawing.Size(53, 20)
        Me.nudGY0.TabIndex = 17
        '
        'dud4
        '
        Me.dud4.Items.Add("Normal")
        Me.dud4.Items.Add("AVC")
        Me.dud4.Items.Add("None")
        Me.dud4.Location = New System.Drawing.Point(76, 200)
        Me.dud4.Name = "dud4"
        Me.dud4.Size = New System.Drawing.Size(56, 20)
        Me.dud4.TabIndex = 16
        Me.dud4.Text = "Normal"
        '
        'dud3
        '
        Me.dud3.Items.Add("Normal")
        Me.dud3.Items.Add("AVC")
        Me.dud3.Items.Add("None")
        Me.dud3.Location = New System.Drawing.Point(76, 176)
        Me.dud3.Name = "dud3"
        Me.dud3.Size = New System.Drawing.Size(56, 20)
        Me.dud3.TabIndex = 15
        Me.dud3.Text = "Normal"
        '
        'dud2
        '
        Me.dud2.Items.Add("Normal")
        Me.dud2.Items.Add("AVC")
        Me.dud2.Items.Add("None")
        Me.dud2.Location = New System.Drawing.Point(76, 152)
        Me.dud2.Name = "dud2"
        Me.dud2.Size = New System.Drawing.Size(56, 20)
        Me.dud2.TabIndex = 14
        Me.dud2.Text = "Normal"
        '
        'dud1
        '
        Me.dud1.Items.Add("Normal")
        Me.dud1.Items.Add("AVC")
        Me.dud1.Items.Add("None")
        Me.dud1.Location = New System.Drawing.Point(76, 128)
        Me.dud1.Name = "dud1"
        Me.dud1.Size = New System.Drawing.Size(56, 20)
        Me.dud1.TabIndex = 13
        Me.dud1.Text = "Normal"
        '
        'dud0
        '
        Me.dud0.Items.Add("Normal")
        Me.dud0.Items.Add("AVC")
        Me.dud0.Items.Add("None")
        Me.dud0.Location = New System.Drawing.Point(76, 104)
        Me.dud0.Name = "dud0"
        Me.dud0.Size = New System.Drawing.Size(56, 20)
        Me.dud0.TabIndex = 12
        Me.dud0.Text = "Normal"
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(8, 203)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(56, 16)
        Me.lbl4.TabIndex = 11
        Me.lbl4.Text = "Hold:"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(8, 179)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(56, 16)
        Me.lbl3.TabIndex = 10
        Me.lbl3.Text = "Idle Up 3:"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(8, 155)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(56, 16)
        Me.lbl2.TabIndex = 9
        Me.lbl2.Text = "Down:"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(8, 131)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(56, 16)
        Me.lbl1.TabIndex = 8
        Me.lbl1.Text = "Centre:"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl0
        '
        Me.lbl0.Location = New System.Drawing.Point(8, 107)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(56, 16)
        Me.lbl0.TabIndex = 7
        Me.lbl0.Text = "Up:"
        Me.lbl0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nud4
        '
        Me.nud4.DecimalPlaces = 1
        Me.nud4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud4.Location = New System.Drawing.Point(192, 200)
        Me.nud4.Name = "nud4"
        Me.nud4.Size = New System.Drawing.Size(53, 20)
        Me.nud4.TabIndex = 6
        '
        'nud3
        '
        Me.nud3.DecimalPlaces = 1
        Me.nud3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud3.Location = New System.Drawing.Point(192, 176)
        Me.nud3.Name = "nud3"
        Me.nud3.Size = New System.Drawing.Size(53, 20)
        Me.nud3.TabIndex = 5
        '
        'nud2
        '
        Me.nud2.DecimalPlaces = 1
        Me.nud2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud2.Location = New System.Drawing.Point(192, 152)
        Me.nud2.Name = "nud2"
        Me.nud2.Size = New System.Drawing.Size(53, 20)
        Me.nud2.TabIndex = 4
        '
        'nud1
        '
        Me.nud1.DecimalPlaces = 1
        Me.nud1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud1.Location = New System.Drawing.Point(192, 128)
        Me.nud1.Name = "nud1"
        Me.nud1.Size = New System.Drawing.Size(53, 20)
        Me.nud1.TabIndex = 3
        '
        'nud0
        '
        Me.nud0.DecimalPlaces = 1
        Me.nud0.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud0.Location = New System.Drawing.Point(192, 104)
        Me.nud0.Name = "nud0"
        Me.nud0.Size = New System.Drawing.Size(53, 20)
        Me.nud0.TabIndex = 2
        '
        'Switch
        '
        Me.Switch.Location = New System.Drawing.Point(27, 72)
        Me.Switch.Name = "Switch"
        Me.Switch.Size = New System.Drawing.Size(104, 24)
        Me.Switch.StickPositionEnabled = True
        Me.Switch.SwitchPosEnabled = True
        Me.Switch.TabIndex = 1
        Me.Switch.Title = "Switch:"
        '
        'gbMode
        '
        Me.gbMode.Controls.Add(Me.rbGyro)
        Me.gbMode.Controls.Add(Me.rbStandard)
        Me.gbMode.Location = New System.Drawing.Point(8, 24)
        Me.gbMode.Name = "gbMode"
        Me.gbMode.Size = New System.Drawing.Size(237, 40)
        Me.gbMode.TabIndex = 0
        Me.gbMode.TabStop = False
        Me.gbMode.Text = "Mode"
        '
        'rbGyro
        '
        Me.rbGyro.Checked = True
        Me.rbGyro.Location = New System.Drawing.Point(144, 16)
        Me.rbGyro.Name = "rbGyro"
        Me.rbGyro.Size = New System.Drawing.Size(72, 16)
        Me.rbGyro.TabIndex = 1
        Me.rbGyro.TabStop = True
        Me.rbGyro.Text = "GY Gyro"
        '
        'rbStandard
        '
        Me.rbStandard.Location = New System.Drawing.Point(40, 16)
        Me.rbStandard.Name = "rbStandard"
        Me.rbStandard.Size = New System.Drawing.Size(72, 16)
        Me.rbStandard.TabIndex = 0
        Me.rbStandard.Text = "Standard"
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Location = New System.Drawing.Point(8, 3)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(64, 24)
        Me.chkEnable.TabIndex = 1
        Me.chkEnable.Text = "Enable"
        '
        'ucGyro
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbGyro)
        Me.Name = "ucGyro"
        Me.Size = New System.Drawing.Size(264, 248)
        Me.gbGyro.ResumeLayout(False)
        CType(Me.nudGY4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGY3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGY1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGY0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbGyro As System.Windows.Forms.GroupBox
    Friend WithEvents gbMode As System.Windows.Forms.GroupBox
    Friend WithEvents rbStandard As System.Windows.Forms.RadioButton
    Friend WithEvents rbGyro As System.Windows.Forms.RadioButton
    Friend WithEvents nud0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents Switch As CampEdit.ucSwitchControl
    Friend WithEvents dud0 As System.Windows.Forms.DomainUpDown
    Friend WithEvents dud1 As System.Windows.Forms.DomainUpDown
    Friend WithEvents dud2 As System.Windows.Forms.DomainUpDown
    Friend WithEvents dud3 As System.Windows.Forms.DomainUpDown
    Friend WithEvents dud4 As System.Windows.Forms.DomainUpDown
    Friend WithEvents nudGY4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGY3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGY2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGY1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGY0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboChannel As System.Windows.Forms.ComboBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox

End Class
