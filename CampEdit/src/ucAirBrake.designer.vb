Partial Class ucAirBrake
    Inherits ucBase

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkAirBrake As System.Windows.Forms.CheckBox
    Friend WithEvents gbAirBrake As System.Windows.Forms.GroupBox
    Friend WithEvents gbAirBrakeMode As System.Windows.Forms.GroupBox
    Friend WithEvents nudAirbrakeLinear As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbAirBrakeLinear As System.Windows.Forms.RadioButton
    Friend WithEvents rbAirBrakeManual As System.Windows.Forms.RadioButton
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents nudAirBrakeDelayEle As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents nudAirBrakeAil2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAirBrakeFlap As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAirBrakeEle As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAirBrakeAIl1 As System.Windows.Forms.NumericUpDown

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkAirBrake = New System.Windows.Forms.CheckBox
        Me.gbAirBrake = New System.Windows.Forms.GroupBox
        Me.gbAirBrakeMode = New System.Windows.Forms.GroupBox
        Me.nudAirbrakeLinear = New System.Windows.Forms.NumericUpDown
        Me.rbAirBrakeLinear = New System.Windows.Forms.RadioButton
        Me.rbAirBrakeManual = New System.Windows.Forms.RadioButton
        Me.Label46 = New System.Windows.Forms.Label
        Me.nudAirBrakeDelayEle = New System.Windows.Forms.NumericUpDown
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.nudAirBrakeAil2 = New System.Windows.Forms.NumericUpDown
        Me.nudAirBrakeFlap = New System.Windows.Forms.NumericUpDown
        Me.nudAirBrakeEle = New System.Windows.Forms.NumericUpDown
        Me.nudAirBrakeAIl1 = New System.Windows.Forms.NumericUpDown
        Me.gbAirBrake.SuspendLayout()
        Me.gbAirBrakeMode.SuspendLayout()
        CType(Me.nudAirbrakeLinear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAirBrakeDelayEle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAirBrakeAil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAirBrakeFlap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAirBrakeEle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAirBrakeAIl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkAirBrake
        '
        Me.chkAirBrake.Checked = True
        Me.chkAirBrake.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAirBrake.Location = New System.Drawing.Point(9, 0)
        Me.chkAirBrake.Name = "chkAirBrake"
        Me.chkAirBrake.Size = New System.Drawing.Size(112, 16)
        Me.chkAirBrake.TabIndex = 18
        Me.chkAirBrake.Text = "Air Brake Enable"
        Me.chkAirBrake.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbAirBrake
        '
        Me.gbAirBrake.Controls.Add(Me.gbAirBrakeMode)
        Me.gbAirBrake.Controls.Add(Me.Label46)
        Me.gbAirBrake.Controls.Add(Me.nudAirBrakeDelayEle)
        Me.gbAirBrake.Controls.Add(Me.Label42)
        Me.gbAirBrake.Controls.Add(Me.Label43)
        Me.gbAirBrake.Controls.Add(Me.Label44)
        Me.gbAirBrake.Controls.Add(Me.Label45)
        Me.gbAirBrake.Controls.Add(Me.nudAirBrakeAil2)
        Me.gbAirBrake.Controls.Add(Me.nudAirBrakeFlap)
        Me.gbAirBrake.Controls.Add(Me.nudAirBrakeEle)
        Me.gbAirBrake.Controls.Add(Me.nudAirBrakeAIl1)
        Me.gbAirBrake.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAirBrake.Location = New System.Drawing.Point(0, 0)
        Me.gbAirBrake.Name = "gbAirBrake"
        Me.gbAirBrake.Size = New System.Drawing.Size(184, 296)
        Me.gbAirBrake.TabIndex = 17
        Me.gbAirBrake.TabStop = False
        '
        'gbAirBrakeMode
        '
        Me.gbAirBrakeMode.Controls.Add(Me.nudAirbrakeLinear)
        Me.gbAirBrakeMode.Controls.Add(Me.rbAirBrakeLinear)
        Me.gbAirBrakeMode.Controls.Add(Me.rbAirBrakeManual)
        Me.gbAirBrakeMode.Location = New System.Drawing.Point(8, 158)
        Me.gbAirBrakeMode.Name = "gbAirBrakeMode"
        Me.gbAirBrakeMode.Size = New System.Drawing.Size(160, 96)
        Me.gbAirBrakeMode.TabIndex = 22
        Me.gbAirBrakeMode.TabStop = False
        Me.gbAirBrakeMode.Text = "Mode"
        '
        'nudAirbrakeLinear
        '
        Me.nudAirbrakeLinear.Enabled = False
        Me.nudAirbrakeLinear.Location = New System.Drawing.Point(72, 59)
        Me.nudAirbrakeLinear.Name = "nudAirbrakeLinear"
        Me.nudAirbrakeLinear.Size = New System.Drawing.Size(64, 20)
        Me.nudAirbrakeLinear.TabIndex = 2
        '
        'rbAirBrakeLinear
        '
        Me.rbAirBrakeLinear.Location = New System.Drawing.Point(16, 56)
        Me.rbAirBrakeLinear.Name = "rbAirBrakeLinear"
        Me.rbAirBrakeLinear.Size = New System.Drawing.Size(64, 24)
        Me.rbAirBrakeLinear.TabIndex = 1
        Me.rbAirBrakeLinear.Text = "Linear"
        '
        'rbAirBrakeManual
        '
        Me.rbAirBrakeManual.Location = New System.Drawing.Point(16, 24)
        Me.rbAirBrakeManual.Name = "rbAirBrakeManual"
        Me.rbAirBrakeManual.Size = New System.Drawing.Size(64, 24)
        Me.rbAirBrakeManual.TabIndex = 0
        Me.rbAirBrakeManual.Text = "Manual"
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(9, 119)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(88, 16)
        Me.Label46.TabIndex = 21
        Me.Label46.Text = "Elevator Delay:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudAirBrakeDelayEle
        '
        Me.nudAirBrakeDelayEle.Location = New System.Drawing.Point(101, 118)
        Me.nudAirBrakeDelayEle.Name = "nudAirBrakeDelayEle"
        Me.nudAirBrakeDelayEle.Size = New System.Drawing.Size(48, 20)
        Me.nudAirBrakeDelayEle.TabIndex = 20
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(33, 95)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 16)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "Aileron 2:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(33, 71)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 16)
        Me.Label43.TabIndex = 18
        Me.Label43.Text = "Flap:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(41, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 16)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "Elevator:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(41, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 16)
        Me.Label45.TabIndex = 16
        Me.Label45.Text = "Aileron 1:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudAirBrakeAil2
        '
        Me.nudAirBrakeAil2.Location = New System.Drawing.Point(101, 94)
        Me.nudAirBrakeAil2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAirBrakeAil2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAirBrakeAil2.Name = "nudAirBrakeAil2"
        Me.nudAirBrakeAil2.Size = New System.Drawing.Size(48, 20)
        Me.nudAirBrakeAil2.TabIndex = 15
        Me.nudAirBrakeAil2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAirBrakeFlap
        '
        Me.nudAirBrakeFlap.Location = New System.Drawing.Point(101, 70)
        Me.nudAirBrakeFlap.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAirBrakeFlap.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAirBrakeFlap.Name = "nudAirBrakeFlap"
        Me.nudAirBrakeFlap.Size = New System.Drawing.Size(48, 20)
        Me.nudAirBrakeFlap.TabIndex = 14
        Me.nudAirBrakeFlap.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudAirBrakeEle
        '
        Me.nudAirBrakeEle.Location = New System.Drawing.Point(101, 46)
        Me.nudAirBrakeEle.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAirBrakeEle.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAirBrakeEle.Name = "nudAirBrakeEle"
        Me.nudAirBrakeEle.Size = New System.Drawing.Size(48, 20)
        Me.nudAirBrakeEle.TabIndex = 12
        Me.nudAirBrakeEle.Value = New Decimal(New Integer() {10, 0, 0, -2147483648})
        '
        'nudAirBrakeAIl1
        '
        Me.nudAirBrakeAIl1.Location = New System.Drawing.Point(101, 22)
        Me.nudAirBrakeAIl1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAirBrakeAIl1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAirBrakeAIl1.Name = "nudAirBrakeAIl1"
        Me.nudAirBrakeAIl1.Size = New System.Drawing.Size(48, 20)
        Me.nudAirBrakeAIl1.TabIndex = 10
        '
        'ucAirBrake
        '
        Me.Controls.Add(Me.chkAirBrake)
        Me.Controls.Add(Me.gbAirBrake)
        Me.DockPadding.Top = 2
        Me.Name = "ucAirBrake"
        Me.Size = New System.Drawing.Size(184, 296)
        Me.gbAirBrake.ResumeLayout(False)
        Me.gbAirBrakeMode.ResumeLayout(False)
        CType(Me.nudAirbrakeLinear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAirBrakeDelayEle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAirBrakeAil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAirBrakeFlap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAirBrakeEle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAirBrakeAIl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
