Partial Class ucElevon
    Inherits CampEdit.ucBase

    'ucElevon overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkElevon As System.Windows.Forms.CheckBox
    Friend WithEvents gbElevon As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents nudElevonEle1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevonEle2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevonR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevonL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevonR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevonL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkElevon = New System.Windows.Forms.CheckBox
        Me.gbElevon = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.nudElevonEle1 = New System.Windows.Forms.NumericUpDown
        Me.nudElevonEle2 = New System.Windows.Forms.NumericUpDown
        Me.nudElevonR2 = New System.Windows.Forms.NumericUpDown
        Me.nudElevonL2 = New System.Windows.Forms.NumericUpDown
        Me.nudElevonR1 = New System.Windows.Forms.NumericUpDown
        Me.nudElevonL1 = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.gbElevon.SuspendLayout()
        CType(Me.nudElevonEle1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevonEle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevonR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevonL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevonR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevonL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkElevon
        '
        Me.chkElevon.Checked = True
        Me.chkElevon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkElevon.Location = New System.Drawing.Point(9, 0)
        Me.chkElevon.Name = "chkElevon"
        Me.chkElevon.Size = New System.Drawing.Size(96, 16)
        Me.chkElevon.TabIndex = 14
        Me.chkElevon.Text = "Elevon Enable"
        Me.chkElevon.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbElevon
        '
        Me.gbElevon.Controls.Add(Me.Label31)
        Me.gbElevon.Controls.Add(Me.Label33)
        Me.gbElevon.Controls.Add(Me.Label34)
        Me.gbElevon.Controls.Add(Me.Label35)
        Me.gbElevon.Controls.Add(Me.nudElevonEle1)
        Me.gbElevon.Controls.Add(Me.nudElevonEle2)
        Me.gbElevon.Controls.Add(Me.nudElevonR2)
        Me.gbElevon.Controls.Add(Me.nudElevonL2)
        Me.gbElevon.Controls.Add(Me.nudElevonR1)
        Me.gbElevon.Controls.Add(Me.nudElevonL1)
        Me.gbElevon.Controls.Add(Me.Label36)
        Me.gbElevon.Controls.Add(Me.Label37)
        Me.gbElevon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbElevon.Location = New System.Drawing.Point(0, 2)
        Me.gbElevon.Name = "gbElevon"
        Me.gbElevon.Size = New System.Drawing.Size(208, 158)
        Me.gbElevon.TabIndex = 13
        Me.gbElevon.TabStop = False
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(4, 121)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 19
        Me.Label31.Text = "Elevator 1:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 98)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "Elevator 2:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(12, 65)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 16)
        Me.Label34.TabIndex = 17
        Me.Label34.Text = "Aileron 2:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(12, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(56, 16)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Aileron 1:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudElevonEle1
        '
        Me.nudElevonEle1.Location = New System.Drawing.Point(72, 119)
        Me.nudElevonEle1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonEle1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonEle1.Name = "nudElevonEle1"
        Me.nudElevonEle1.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonEle1.TabIndex = 15
        Me.nudElevonEle1.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'nudElevonEle2
        '
        Me.nudElevonEle2.Location = New System.Drawing.Point(72, 95)
        Me.nudElevonEle2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonEle2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonEle2.Name = "nudElevonEle2"
        Me.nudElevonEle2.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonEle2.TabIndex = 14
        Me.nudElevonEle2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudElevonR2
        '
        Me.nudElevonR2.Location = New System.Drawing.Point(128, 63)
        Me.nudElevonR2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonR2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonR2.Name = "nudElevonR2"
        Me.nudElevonR2.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonR2.TabIndex = 13
        Me.nudElevonR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudElevonL2
        '
        Me.nudElevonL2.Location = New System.Drawing.Point(72, 63)
        Me.nudElevonL2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonL2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonL2.Name = "nudElevonL2"
        Me.nudElevonL2.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonL2.TabIndex = 12
        Me.nudElevonL2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudElevonR1
        '
        Me.nudElevonR1.Location = New System.Drawing.Point(128, 39)
        Me.nudElevonR1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonR1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonR1.Name = "nudElevonR1"
        Me.nudElevonR1.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonR1.TabIndex = 11
        Me.nudElevonR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudElevonL1
        '
        Me.nudElevonL1.Location = New System.Drawing.Point(72, 39)
        Me.nudElevonL1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudElevonL1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudElevonL1.Name = "nudElevonL1"
        Me.nudElevonL1.Size = New System.Drawing.Size(48, 20)
        Me.nudElevonL1.TabIndex = 10
        Me.nudElevonL1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(128, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 16)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Right"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(72, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 8
        Me.Label37.Text = "Left"
        '
        'ucElevon
        '
        Me.Controls.Add(Me.chkElevon)
        Me.Controls.Add(Me.gbElevon)
        Me.DockPadding.Top = 2
        Me.Name = "ucElevon"
        Me.Size = New System.Drawing.Size(208, 160)
        Me.gbElevon.ResumeLayout(False)
        CType(Me.nudElevonEle1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevonEle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevonR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevonL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevonR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevonL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
