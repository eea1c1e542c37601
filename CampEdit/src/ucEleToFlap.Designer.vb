Partial Class ucEleToFlap
    Inherits CampEdit.ucBase

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    Friend WithEvents chkEle2Flap As System.Windows.Forms.CheckBox
    Friend WithEvents gbEle2Flap As System.Windows.Forms.GroupBox
    Friend WithEvents stkEle2Flap As CampEdit.ucSwitchControl
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents nudEle2FlapDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudEle2FlapUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRange As System.Windows.Forms.Label
    Friend WithEvents nudRange As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbFlap As System.Windows.Forms.GroupBox
    Friend WithEvents gbAileron As System.Windows.Forms.GroupBox
    Friend WithEvents nudAilDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudAilUp As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkEle2Flap = New System.Windows.Forms.CheckBox
        Me.gbEle2Flap = New System.Windows.Forms.GroupBox
        Me.gbAileron = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudAilDown = New System.Windows.Forms.NumericUpDown
        Me.nudAilUp = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.gbFlap = New System.Windows.Forms.GroupBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.nudEle2FlapDown = New System.Windows.Forms.NumericUpDown
        Me.nudEle2FlapUp = New System.Windows.Forms.NumericUpDown
        Me.Label53 = New System.Windows.Forms.Label
        Me.lblRange = New System.Windows.Forms.Label
        Me.nudRange = New System.Windows.Forms.NumericUpDown
        Me.stkEle2Flap = New CampEdit.ucSwitchControl
        Me.gbEle2Flap.SuspendLayout()
        Me.gbAileron.SuspendLayout()
        CType(Me.nudAilDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFlap.SuspendLayout()
        CType(Me.nudEle2FlapDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudEle2FlapUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEle2Flap
        '
        Me.chkEle2Flap.Checked = True
        Me.chkEle2Flap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEle2Flap.Location = New System.Drawing.Point(9, 0)
        Me.chkEle2Flap.Name = "chkEle2Flap"
        Me.chkEle2Flap.Size = New System.Drawing.Size(127, 19)
        Me.chkEle2Flap.TabIndex = 22
        Me.chkEle2Flap.Text = "Elev To Flap Enable"
        Me.chkEle2Flap.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbEle2Flap
        '
        Me.gbEle2Flap.Controls.Add(Me.gbAileron)
        Me.gbEle2Flap.Controls.Add(Me.gbFlap)
        Me.gbEle2Flap.Controls.Add(Me.lblRange)
        Me.gbEle2Flap.Controls.Add(Me.nudRange)
        Me.gbEle2Flap.Controls.Add(Me.stkEle2Flap)
        Me.gbEle2Flap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEle2Flap.Location = New System.Drawing.Point(0, 2)
        Me.gbEle2Flap.Name = "gbEle2Flap"
        Me.gbEle2Flap.Size = New System.Drawing.Size(216, 174)
        Me.gbEle2Flap.TabIndex = 21
        Me.gbEle2Flap.TabStop = False
        '
        'gbAileron
        '
        Me.gbAileron.Controls.Add(Me.Label1)
        Me.gbAileron.Controls.Add(Me.nudAilDown)
        Me.gbAileron.Controls.Add(Me.nudAilUp)
        Me.gbAileron.Controls.Add(Me.Label2)
        Me.gbAileron.Location = New System.Drawing.Point(8, 64)
        Me.gbAileron.Name = "gbAileron"
        Me.gbAileron.Size = New System.Drawing.Size(192, 48)
        Me.gbAileron.TabIndex = 28
        Me.gbAileron.TabStop = False
        Me.gbAileron.Text = "Aileron"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(88, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Down:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudAilDown
        '
        Me.nudAilDown.Location = New System.Drawing.Point(136, 16)
        Me.nudAilDown.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDown.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDown.Name = "nudAilDown"
        Me.nudAilDown.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDown.TabIndex = 12
        Me.nudAilDown.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudAilUp
        '
        Me.nudAilUp.Location = New System.Drawing.Point(40, 16)
        Me.nudAilUp.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilUp.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilUp.Name = "nudAilUp"
        Me.nudAilUp.Size = New System.Drawing.Size(48, 20)
        Me.nudAilUp.TabIndex = 10
        Me.nudAilUp.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 16)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Up:"
        '
        'gbFlap
        '
        Me.gbFlap.Controls.Add(Me.Label54)
        Me.gbFlap.Controls.Add(Me.nudEle2FlapDown)
        Me.gbFlap.Controls.Add(Me.nudEle2FlapUp)
        Me.gbFlap.Controls.Add(Me.Label53)
        Me.gbFlap.Location = New System.Drawing.Point(8, 15)
        Me.gbFlap.Name = "gbFlap"
        Me.gbFlap.Size = New System.Drawing.Size(192, 48)
        Me.gbFlap.TabIndex = 27
        Me.gbFlap.TabStop = False
        Me.gbFlap.Text = "Flap"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(88, 18)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 16)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "Down:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudEle2FlapDown
        '
        Me.nudEle2FlapDown.Location = New System.Drawing.Point(136, 16)
        Me.nudEle2FlapDown.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudEle2FlapDown.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudEle2FlapDown.Name = "nudEle2FlapDown"
        Me.nudEle2FlapDown.Size = New System.Drawing.Size(48, 20)
        Me.nudEle2FlapDown.TabIndex = 12
        Me.nudEle2FlapDown.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudEle2FlapUp
        '
        Me.nudEle2FlapUp.Location = New System.Drawing.Point(40, 16)
        Me.nudEle2FlapUp.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudEle2FlapUp.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudEle2FlapUp.Name = "nudEle2FlapUp"
        Me.nudEle2FlapUp.Size = New System.Drawing.Size(48, 20)
        Me.nudEle2FlapUp.TabIndex = 10
        Me.nudEle2FlapUp.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(8, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(31, 16)
        Me.Label53.TabIndex = 19
        Me.Label53.Text = "Up:"
        '
        'lblRange
        '
        Me.lblRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRange.Location = New System.Drawing.Point(98, 115)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(41, 16)
        Me.lblRange.TabIndex = 22
        Me.lblRange.Text = "Range:"
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudRange
        '
        Me.nudRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudRange.Location = New System.Drawing.Point(144, 115)
        Me.nudRange.Name = "nudRange"
        Me.nudRange.Size = New System.Drawing.Size(48, 20)
        Me.nudRange.TabIndex = 21
        Me.nudRange.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'stkEle2Flap
        '
        Me.stkEle2Flap.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.stkEle2Flap.DockPadding.Top = 2
        Me.stkEle2Flap.Location = New System.Drawing.Point(8, 142)
        Me.stkEle2Flap.Name = "stkEle2Flap"
        Me.stkEle2Flap.Size = New System.Drawing.Size(192, 24)
        Me.stkEle2Flap.StickPositionEnabled = True
        Me.stkEle2Flap.SwitchPosEnabled = True
        Me.stkEle2Flap.TabIndex = 20
        Me.stkEle2Flap.Title = "Switch:"
        '
        'ucEleToFlap
        '
        Me.Controls.Add(Me.chkEle2Flap)
        Me.Controls.Add(Me.gbEle2Flap)
        Me.DockPadding.Top = 2
        Me.Name = "ucEleToFlap"
        Me.Size = New System.Drawing.Size(216, 176)
        Me.gbEle2Flap.ResumeLayout(False)
        Me.gbAileron.ResumeLayout(False)
        CType(Me.nudAilDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFlap.ResumeLayout(False)
        CType(Me.nudEle2FlapDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEle2FlapUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
