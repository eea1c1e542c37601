<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPitchLimit
    Inherits ucBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbPitchLimit As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudL3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManL3 As System.Windows.Forms.CheckBox
    Friend WithEvents nudL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManL2 As System.Windows.Forms.CheckBox
    Friend WithEvents nudL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManL1 As System.Windows.Forms.CheckBox
    Friend WithEvents nudL0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManL0 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSWL As System.Windows.Forms.ComboBox
    Friend WithEvents nudH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManH3 As System.Windows.Forms.CheckBox
    Friend WithEvents nudH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManH2 As System.Windows.Forms.CheckBox
    Friend WithEvents nudH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManH1 As System.Windows.Forms.CheckBox
    Friend WithEvents nudH0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ManH0 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSWH As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbPitchLimit = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.nudL3 = New System.Windows.Forms.NumericUpDown
        Me.ManL3 = New System.Windows.Forms.CheckBox
        Me.nudL2 = New System.Windows.Forms.NumericUpDown
        Me.ManL2 = New System.Windows.Forms.CheckBox
        Me.nudL1 = New System.Windows.Forms.NumericUpDown
        Me.ManL1 = New System.Windows.Forms.CheckBox
        Me.nudL0 = New System.Windows.Forms.NumericUpDown
        Me.ManL0 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbSWL = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nudH3 = New System.Windows.Forms.NumericUpDown
        Me.ManH3 = New System.Windows.Forms.CheckBox
        Me.nudH2 = New System.Windows.Forms.NumericUpDown
        Me.ManH2 = New System.Windows.Forms.CheckBox
        Me.nudH1 = New System.Windows.Forms.NumericUpDown
        Me.ManH1 = New System.Windows.Forms.CheckBox
        Me.nudH0 = New System.Windows.Forms.NumericUpDown
        Me.ManH0 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbSWH = New System.Windows.Forms.ComboBox
        Me.gbPitchLimit.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudH0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbPitchLimit
        '
        Me.gbPitchLimit.Controls.Add(Me.GroupBox2)
        Me.gbPitchLimit.Controls.Add(Me.Label5)
        Me.gbPitchLimit.Controls.Add(Me.Label4)
        Me.gbPitchLimit.Controls.Add(Me.Label3)
        Me.gbPitchLimit.Controls.Add(Me.Label1)
        Me.gbPitchLimit.Controls.Add(Me.GroupBox1)
        Me.gbPitchLimit.Location = New System.Drawing.Point(0, 0)
        Me.gbPitchLimit.Name = "gbPitchLimit"
        Me.gbPitchLimit.Size = New System.Drawing.Size(323, 182)
        Me.gbPitchLimit.TabIndex = 0
        Me.gbPitchLimit.TabStop = False
        Me.gbPitchLimit.Text = "Pitch Limit"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudL3)
        Me.GroupBox2.Controls.Add(Me.ManL3)
        Me.GroupBox2.Controls.Add(Me.nudL2)
        Me.GroupBox2.Controls.Add(Me.ManL2)
        Me.GroupBox2.Controls.Add(Me.nudL1)
        Me.GroupBox2.Controls.Add(Me.ManL1)
        Me.GroupBox2.Controls.Add(Me.nudL0)
        Me.GroupBox2.Controls.Add(Me.ManL0)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cbSWL)
        Me.GroupBox2.Location = New System.Drawing.Point(64, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 160)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Low Limit"
        '
        'nudL3
        '
        Me.nudL3.Location = New System.Drawing.Point(70, 126)
        Me.nudL3.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudL3.Name = "nudL3"
        Me.nudL3.Size = New System.Drawing.Size(48, 20)
        Me.nudL3.TabIndex = 10
        Me.nudL3.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManL3
        '
        Me.ManL3.Location = New System.Drawing.Point(7, 123)
        Me.ManL3.Name = "ManL3"
        Me.ManL3.Size = New System.Drawing.Size(64, 24)
        Me.ManL3.TabIndex = 9
        Me.ManL3.Text = "Manual"
        '
        'nudL2
        '
        Me.nudL2.Location = New System.Drawing.Point(70, 101)
        Me.nudL2.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudL2.Name = "nudL2"
        Me.nudL2.Size = New System.Drawing.Size(48, 20)
        Me.nudL2.TabIndex = 8
        Me.nudL2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManL2
        '
        Me.ManL2.Location = New System.Drawing.Point(7, 98)
        Me.ManL2.Name = "ManL2"
        Me.ManL2.Size = New System.Drawing.Size(64, 24)
        Me.ManL2.TabIndex = 7
        Me.ManL2.Text = "Manual"
        '
        'nudL1
        '
        Me.nudL1.Location = New System.Drawing.Point(70, 76)
        Me.nudL1.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudL1.Name = "nudL1"
        Me.nudL1.Size = New System.Drawing.Size(48, 20)
        Me.nudL1.TabIndex = 6
        Me.nudL1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManL1
        '
        Me.ManL1.Location = New System.Drawing.Point(8, 73)
        Me.ManL1.Name = "ManL1"
        Me.ManL1.Size = New System.Drawing.Size(64, 24)
        Me.ManL1.TabIndex = 5
        Me.ManL1.Text = "Manual"
        '
        'nudL0
        '
        Me.nudL0.Location = New System.Drawing.Point(70, 51)
        Me.nudL0.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudL0.Name = "nudL0"
        Me.nudL0.Size = New System.Drawing.Size(48, 20)
        Me.nudL0.TabIndex = 4
        Me.nudL0.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManL0
        '
        Me.ManL0.Location = New System.Drawing.Point(8, 48)
        Me.ManL0.Name = "ManL0"
        Me.ManL0.Size = New System.Drawing.Size(64, 24)
        Me.ManL0.TabIndex = 3
        Me.ManL0.Text = "Manual"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Control:"
        '
        'cbSWL
        '
        Me.cbSWL.Location = New System.Drawing.Point(56, 16)
        Me.cbSWL.Name = "cbSWL"
        Me.cbSWL.Size = New System.Drawing.Size(64, 21)
        Me.cbSWL.TabIndex = 1
        Me.cbSWL.Text = "-VrD"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Idle Up 3:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Idle Up 2:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Idle Up 1:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Normal:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nudH3)
        Me.GroupBox1.Controls.Add(Me.ManH3)
        Me.GroupBox1.Controls.Add(Me.nudH2)
        Me.GroupBox1.Controls.Add(Me.ManH2)
        Me.GroupBox1.Controls.Add(Me.nudH1)
        Me.GroupBox1.Controls.Add(Me.ManH1)
        Me.GroupBox1.Controls.Add(Me.nudH0)
        Me.GroupBox1.Controls.Add(Me.ManH0)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbSWH)
        Me.GroupBox1.Location = New System.Drawing.Point(190, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(128, 160)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "High Limit"
        '
        'nudH3
        '
        Me.nudH3.Location = New System.Drawing.Point(71, 126)
        Me.nudH3.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudH3.Name = "nudH3"
        Me.nudH3.Size = New System.Drawing.Size(48, 20)
        Me.nudH3.TabIndex = 10
        Me.nudH3.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManH3
        '
        Me.ManH3.Location = New System.Drawing.Point(7, 123)
        Me.ManH3.Name = "ManH3"
        Me.ManH3.Size = New System.Drawing.Size(64, 24)
        Me.ManH3.TabIndex = 9
        Me.ManH3.Text = "Manual"
        '
        'nudH2
        '
        Me.nudH2.Location = New System.Drawing.Point(71, 101)
        Me.nudH2.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudH2.Name = "nudH2"
        Me.nudH2.Size = New System.Drawing.Size(48, 20)
        Me.nudH2.TabIndex = 8
        Me.nudH2.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManH2
        '
        Me.ManH2.Location = New System.Drawing.Point(7, 98)
        Me.ManH2.Name = "ManH2"
        Me.ManH2.Size = New System.Drawing.Size(64, 24)
        Me.ManH2.TabIndex = 7
        Me.ManH2.Text = "Manual"
        '
        'nudH1
        '
        Me.nudH1.Location = New System.Drawing.Point(71, 76)
        Me.nudH1.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudH1.Name = "nudH1"
        Me.nudH1.Size = New System.Drawing.Size(48, 20)
        Me.nudH1.TabIndex = 6
        Me.nudH1.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManH1
        '
        Me.ManH1.Location = New System.Drawing.Point(8, 73)
        Me.ManH1.Name = "ManH1"
        Me.ManH1.Size = New System.Drawing.Size(64, 24)
        Me.ManH1.TabIndex = 5
        Me.ManH1.Text = "Manual"
        '
        'nudH0
        '
        Me.nudH0.Location = New System.Drawing.Point(71, 51)
        Me.nudH0.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudH0.Name = "nudH0"
        Me.nudH0.Size = New System.Drawing.Size(48, 20)
        Me.nudH0.TabIndex = 4
        Me.nudH0.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'ManH0
        '
        Me.ManH0.Location = New System.Drawing.Point(8, 48)
        Me.ManH0.Name = "ManH0"
        Me.ManH0.Size = New System.Drawing.Size(64, 24)
        Me.ManH0.TabIndex = 3
        Me.ManH0.Text = "Manual"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Control:"
        '
        'cbSWH
        '
        Me.cbSWH.Location = New System.Drawing.Point(56, 16)
        Me.cbSWH.Name = "cbSWH"
        Me.cbSWH.Size = New System.Drawing.Size(64, 21)
        Me.cbSWH.TabIndex = 1
        Me.cbSWH.Text = "+VrE"
        '
        'ucPitchLimit
        '
        Me.Controls.Add(Me.gbPitchLimit)
        Me.Name = "ucPitchLimit"
        Me.Size = New System.Drawing.Size(328, 184)
        Me.gbPitchLimit.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudL0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nudH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudH0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
