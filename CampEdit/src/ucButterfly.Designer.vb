Partial Class ucButterfly

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbGliderBF = New System.Windows.Forms.GroupBox
        Me.nudGliderBFPreset = New System.Windows.Forms.NumericUpDown
        Me.nudGliderBFEleDelay = New System.Windows.Forms.NumericUpDown
        Me.nudGliderBFAileron2 = New System.Windows.Forms.NumericUpDown
        Me.nudGliderBFFlap = New System.Windows.Forms.NumericUpDown
        Me.nudGliderBFElevator = New System.Windows.Forms.NumericUpDown
        Me.nudGliderBFAileron = New System.Windows.Forms.NumericUpDown
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.chkGliderBFEn = New System.Windows.Forms.CheckBox
        Me.gbGliderBF.SuspendLayout()
        CType(Me.nudGliderBFPreset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGliderBFEleDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGliderBFAileron2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGliderBFFlap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGliderBFElevator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGliderBFAileron, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbGliderBF
        '
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFPreset)
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFEleDelay)
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFAileron2)
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFFlap)
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFElevator)
        Me.gbGliderBF.Controls.Add(Me.nudGliderBFAileron)
        Me.gbGliderBF.Controls.Add(Me.Label75)
        Me.gbGliderBF.Controls.Add(Me.Label74)
        Me.gbGliderBF.Controls.Add(Me.Label73)
        Me.gbGliderBF.Controls.Add(Me.Label72)
        Me.gbGliderBF.Controls.Add(Me.Label71)
        Me.gbGliderBF.Controls.Add(Me.Label12)
        Me.gbGliderBF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbGliderBF.Enabled = False
        Me.gbGliderBF.Location = New System.Drawing.Point(0, 2)
        Me.gbGliderBF.Name = "gbGliderBF"
        Me.gbGliderBF.Size = New System.Drawing.Size(184, 190)
        Me.gbGliderBF.TabIndex = 1
        Me.gbGliderBF.TabStop = False
        '
        'nudGliderBFPreset
        '
        Me.nudGliderBFPreset.Location = New System.Drawing.Point(96, 142)
        Me.nudGliderBFPreset.Name = "nudGliderBFPreset"
        Me.nudGliderBFPreset.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFPreset.TabIndex = 11
        '
        'nudGliderBFEleDelay
        '
        Me.nudGliderBFEleDelay.Location = New System.Drawing.Point(96, 118)
        Me.nudGliderBFEleDelay.Name = "nudGliderBFEleDelay"
        Me.nudGliderBFEleDelay.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFEleDelay.TabIndex = 10
        '
        'nudGliderBFAileron2
        '
        Me.nudGliderBFAileron2.Location = New System.Drawing.Point(96, 94)
        Me.nudGliderBFAileron2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudGliderBFAileron2.Name = "nudGliderBFAileron2"
        Me.nudGliderBFAileron2.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFAileron2.TabIndex = 9
        '
        'nudGliderBFFlap
        '
        Me.nudGliderBFFlap.Location = New System.Drawing.Point(96, 70)
        Me.nudGliderBFFlap.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudGliderBFFlap.Name = "nudGliderBFFlap"
        Me.nudGliderBFFlap.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFFlap.TabIndex = 8
        '
        'nudGliderBFElevator
        '
        Me.nudGliderBFElevator.Location = New System.Drawing.Point(96, 46)
        Me.nudGliderBFElevator.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudGliderBFElevator.Name = "nudGliderBFElevator"
        Me.nudGliderBFElevator.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFElevator.TabIndex = 7
        '
        'nudGliderBFAileron
        '
        Me.nudGliderBFAileron.Location = New System.Drawing.Point(96, 22)
        Me.nudGliderBFAileron.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudGliderBFAileron.Name = "nudGliderBFAileron"
        Me.nudGliderBFAileron.Size = New System.Drawing.Size(56, 20)
        Me.nudGliderBFAileron.TabIndex = 6
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(8, 144)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(100, 16)
        Me.Label75.TabIndex = 5
        Me.Label75.Text = "Preset"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(8, 120)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(100, 16)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "Elevator Delay:"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(8, 96)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(100, 16)
        Me.Label73.TabIndex = 3
        Me.Label73.Text = "Aileron 2:"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(8, 72)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 16)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "Flap:"
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 48)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 16)
        Me.Label71.TabIndex = 1
        Me.Label71.Text = "Elevator:"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Aileron:"
        '
        'chkGliderBFEn
        '
        Me.chkGliderBFEn.Checked = True
        Me.chkGliderBFEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGliderBFEn.Location = New System.Drawing.Point(9, -1)
        Me.chkGliderBFEn.Name = "chkGliderBFEn"
        Me.chkGliderBFEn.Size = New System.Drawing.Size(66, 18)
        Me.chkGliderBFEn.TabIndex = 2
        Me.chkGliderBFEn.Text = "Butterfly"
        '
        'ucGlidButterfly
        '
        Me.Controls.Add(Me.chkGliderBFEn)
        Me.Controls.Add(Me.gbGliderBF)
        Me.DockPadding.Top = 2
        Me.Name = "ucGlidButterfly"
        Me.Size = New System.Drawing.Size(184, 192)
        Me.gbGliderBF.ResumeLayout(False)
        CType(Me.nudGliderBFPreset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGliderBFEleDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGliderBFAileron2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGliderBFFlap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGliderBFElevator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGliderBFAileron, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbGliderBF As System.Windows.Forms.GroupBox
    Friend WithEvents nudGliderBFPreset As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGliderBFEleDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGliderBFAileron2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGliderBFFlap As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGliderBFElevator As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudGliderBFAileron As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkGliderBFEn As System.Windows.Forms.CheckBox

End Class
