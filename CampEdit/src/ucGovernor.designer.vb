<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGovernor
    Inherits CampEdit.ucBase

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbGovernor As System.Windows.Forms.GroupBox
    Friend WithEvents chkGovEnable As System.Windows.Forms.CheckBox
    Friend WithEvents scSwitch As CampEdit.ucSwitchControl
    Friend WithEvents nud0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents dudChannel As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dudLimit As System.Windows.Forms.DomainUpDown
    Friend WithEvents scCutSwitch As CampEdit.ucSwitchControl
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents nud4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbGovernor = New System.Windows.Forms.GroupBox
        Me.nud4 = New System.Windows.Forms.NumericUpDown
        Me.nud3 = New System.Windows.Forms.NumericUpDown
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.scCutSwitch = New CampEdit.ucSwitchControl
        Me.Label5 = New System.Windows.Forms.Label
        Me.dudLimit = New System.Windows.Forms.DomainUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.dudChannel = New System.Windows.Forms.DomainUpDown
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl0 = New System.Windows.Forms.Label
        Me.nud2 = New System.Windows.Forms.NumericUpDown
        Me.nud1 = New System.Windows.Forms.NumericUpDown
        Me.nud0 = New System.Windows.Forms.NumericUpDown
        Me.scSwitch = New CampEdit.ucSwitchControl
        Me.chkGovEnable = New System.Windows.Forms.CheckBox
        Me.gbGovernor.SuspendLayout()
        CType(Me.nud4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbGovernor
        '
        Me.gbGovernor.Controls.Add(Me.nud4)
        Me.gbGovernor.Controls.Add(Me.nud3)
        Me.gbGovernor.Controls.Add(Me.lbl4)
        Me.gbGovernor.Controls.Add(Me.lbl3)
        Me.gbGovernor.Controls.Add(Me.scCutSwitch)
        Me.gbGovernor.Controls.Add(Me.Label5)
        Me.gbGovernor.Controls.Add(Me.dudLimit)
        Me.gbGovernor.Controls.Add(Me.Label4)
        Me.gbGovernor.Controls.Add(Me.dudChannel)
        Me.gbGovernor.Controls.Add(Me.lbl2)
        Me.gbGovernor.Controls.Add(Me.lbl1)
        Me.gbGovernor.Controls.Add(Me.lbl0)
        Me.gbGovernor.Controls.Add(Me.nud2)
        Me.gbGovernor.Controls.Add(Me.nud1)
        Me.gbGovernor.Controls.Add(Me.nud0)
        Me.gbGovernor.Controls.Add(Me.scSwitch)
        Me.gbGovernor.Location = New System.Drawing.Point(8, 3)
        Me.gbGovernor.Name = "gbGovernor"
        Me.gbGovernor.Size = New System.Drawing.Size(328, 181)
        Me.gbGovernor.TabIndex = 0
        Me.gbGovernor.TabStop = False
        '
        'nud4
        '
        Me.nud4.DecimalPlaces = 1
        Me.nud4.Location = New System.Drawing.Point(99, 152)
        Me.nud4.Name = "nud4"
        Me.nud4.Size = New System.Drawing.Size(53, 20)
        Me.nud4.TabIndex = 23
        Me.nud4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud3
        '
        Me.nud3.DecimalPlaces = 1
        Me.nud3.Location = New System.Drawing.Point(99, 128)
        Me.nud3.Name = "nud3"
        Me.nud3.Size = New System.Drawing.Size(53, 20)
        Me.nud3.TabIndex = 22
        Me.nud3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(7, 153)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(77, 16)
        Me.lbl4.TabIndex = 18
        Me.lbl4.Text = "Hold:"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(7, 129)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(77, 16)
        Me.lbl3.TabIndex = 17
        Me.lbl3.Text = "Idle Up 3:"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'scCutSwitch
        '
        Me.scCutSwitch.Location = New System.Drawing.Point(200, 103)
        Me.scCutSwitch.Name = "scCutSwitch"
        Me.scCutSwitch.Size = New System.Drawing.Size(104, 24)
        Me.scCutSwitch.StickPositionEnabled = True
        Me.scCutSwitch.SwitchPosEnabled = True
        Me.scCutSwitch.TabIndex = 11
        Me.scCutSwitch.Title = "Cut Sw:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Direction:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dudLimit
        '
        Me.dudLimit.Items.Add("+ Limit")
        Me.dudLimit.Items.Add("- Limit")
        Me.dudLimit.Location = New System.Drawing.Point(248, 56)
        Me.dudLimit.Name = "dudLimit"
        Me.dudLimit.Size = New System.Drawing.Size(72, 20)
        Me.dudLimit.TabIndex = 9
        Me.dudLimit.Text = "- Limit"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(168, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Cut Channel:"
        '
        'dudChannel
        '
        Me.dudChannel.Items.Add("Channel 8")
        Me.dudChannel.Items.Add("Channel 7")
        Me.dudChannel.Location = New System.Drawing.Point(248, 24)
        Me.dudChannel.Name = "dudChannel"
        Me.dudChannel.Size = New System.Drawing.Size(72, 20)
        Me.dudChannel.TabIndex = 7
        Me.dudChannel.Text = "Channel 7"
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(7, 106)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(77, 16)
        Me.lbl2.TabIndex = 6
        Me.lbl2.Text = "Down:"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(7, 82)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(77, 16)
        Me.lbl1.TabIndex = 5
        Me.lbl1.Text = "Centre:"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl0
        '
        Me.lbl0.Location = New System.Drawing.Point(7, 56)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(77, 16)
        Me.lbl0.TabIndex = 4
        Me.lbl0.Text = "Up:"
        Me.lbl0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nud2
        '
        Me.nud2.DecimalPlaces = 1
        Me.nud2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud2.Location = New System.Drawing.Point(99, 104)
        Me.nud2.Name = "nud2"
        Me.nud2.Size = New System.Drawing.Size(53, 20)
        Me.nud2.TabIndex = 3
        Me.nud2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud1
        '
        Me.nud1.DecimalPlaces = 1
        Me.nud1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud1.Location = New System.Drawing.Point(99, 80)
        Me.nud1.Name = "nud1"
        Me.nud1.Size = New System.Drawing.Size(53, 20)
        Me.nud1.TabIndex = 2
        Me.nud1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nud0
        '
        Me.nud0.DecimalPlaces = 1
        Me.nud0.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud0.Location = New System.Drawing.Point(99, 56)
        Me.nud0.Name = "nud0"
        Me.nud0.Size = New System.Drawing.Size(53, 20)
        Me.nud0.TabIndex = 1
        Me.nud0.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'scSwitch
        '
        Me.scSwitch.Location = New System.Drawing.Point(48, 24)
        Me.scSwitch.Name = "scSwitch"
        Me.scSwitch.Size = New System.Drawing.Size(104, 24)
        Me.scSwitch.StickPositionEnabled = True
        Me.scSwitch.SwitchPosEnabled = True
        Me.scSwitch.TabIndex = 0
        Me.scSwitch.Title = "Switch:"
        '
        'chkGovEnable
        '
        Me.chkGovEnable.Checked = True
        Me.chkGovEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGovEnable.Location = New System.Drawing.Point(16, 0)
        Me.chkGovEnable.Name = "chkGovEnable"
        Me.chkGovEnable.Size = New System.Drawing.Size(109, 18)
        Me.chkGovEnable.TabIndex = 1
        Me.chkGovEnable.Text = "Governor Enable"
        '
        'ucGovernor
        '
        Me.Controls.Add(Me.chkGovEnable)
        Me.Controls.Add(Me.gbGovernor)
        Me.Name = "ucGovernor"
        Me.Size = New System.Drawing.Size(344, 192)
        Me.gbGovernor.ResumeLayout(False)
        CType(Me.nud4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
