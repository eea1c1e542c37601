<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGliderOffset
    Inherits ucBase

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents gbOffset As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbRate As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboVR As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudElevator As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlap2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NudAileron1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlap1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NudAileron2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbOffset = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboVR = New System.Windows.Forms.ComboBox
        Me.gbRate = New System.Windows.Forms.GroupBox
        Me.NudAileron2 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudFlap1 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudFlap2 = New System.Windows.Forms.NumericUpDown
        Me.nudElevator = New System.Windows.Forms.NumericUpDown
        Me.NudAileron1 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbOffset.SuspendLayout()
        Me.gbRate.SuspendLayout()
        CType(Me.NudAileron2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NudAileron1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbOffset
        '
        Me.gbOffset.Controls.Add(Me.Label4)
        Me.gbOffset.Controls.Add(Me.cboVR)
        Me.gbOffset.Controls.Add(Me.gbRate)
        Me.gbOffset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOffset.Location = New System.Drawing.Point(0, 2)
        Me.gbOffset.Name = "gbOffset"
        Me.gbOffset.Size = New System.Drawing.Size(152, 202)
        Me.gbOffset.TabIndex = 0
        Me.gbOffset.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(16, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Control:"
        '
        'cboVR
        '
        Me.cboVR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboVR.Enabled = False
        Me.cboVR.Location = New System.Drawing.Point(72, 171)
        Me.cboVR.Name = "cboVR"
        Me.cboVR.Size = New System.Drawing.Size(54, 21)
        Me.cboVR.TabIndex = 51
        '
        'gbRate
        '
        Me.gbRate.Controls.Add(Me.NudAileron2)
        Me.gbRate.Controls.Add(Me.Label6)
        Me.gbRate.Controls.Add(Me.nudFlap1)
        Me.gbRate.Controls.Add(Me.Label5)
        Me.gbRate.Controls.Add(Me.nudFlap2)
        Me.gbRate.Controls.Add(Me.nudElevator)
        Me.gbRate.Controls.Add(Me.NudAileron1)
        Me.gbRate.Controls.Add(Me.Label3)
        Me.gbRate.Controls.Add(Me.Label2)
        Me.gbRate.Controls.Add(Me.Label1)
        Me.gbRate.Location = New System.Drawing.Point(8, 16)
        Me.gbRate.Name = "gbRate"
        Me.gbRate.Size = New System.Drawing.Size(136, 147)
        Me.gbRate.TabIndex = 2
        Me.gbRate.TabStop = False
        Me.gbRate.Text = "Rate"
        '
        'NudAileron2
        '
        Me.NudAileron2.Location = New System.Drawing.Point(64, 119)
        Me.NudAileron2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NudAileron2.Name = "NudAileron2"
        Me.NudAileron2.Size = New System.Drawing.Size(56, 20)
        Me.NudAileron2.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Aileron 2:"
        '
        'nudFlap1
        '
        Me.nudFlap1.Location = New System.Drawing.Point(64, 95)
        Me.nudFlap1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap1.Name = "nudFlap1"
        Me.nudFlap1.Size = New System.Drawing.Size(56, 20)
        Me.nudFlap1.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Flap 1:"
        '
        'nudFlap2
        '
        Me.nudFlap2.Location = New System.Drawing.Point(64, 71)
        Me.nudFlap2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap2.Name = "nudFlap2"
        Me.nudFlap2.Size = New System.Drawing.Size(56, 20)
        Me.nudFlap2.TabIndex = 5
        '
        'nudElevator
        '
        Me.nudElevator.Location = New System.Drawing.Point(64, 47)
        Me.nudElevator.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudElevator.Name = "nudElevator"
        Me.nudElevator.Size = New System.Drawing.Size(56, 20)
        Me.nudElevator.TabIndex = 4
        '
        'NudAileron1
        '
        Me.NudAileron1.Location = New System.Drawing.Point(64, 23)
        Me.NudAileron1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NudAileron1.Name = "NudAileron1"
        Me.NudAileron1.Size = New System.Drawing.Size(56, 20)
        Me.NudAileron1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Flap 2:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Elevator:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aileron 1:"
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Location = New System.Drawing.Point(9, 0)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(90, 16)
        Me.chkEnable.TabIndex = 1
        Me.chkEnable.Text = "Speed Offset"
        Me.chkEnable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucGliderOffset
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbOffset)
        Me.DockPadding.Top = 2
        Me.Name = "ucGliderOffset"
        Me.Size = New System.Drawing.Size(152, 204)
        Me.gbOffset.ResumeLayout(False)
        Me.gbRate.ResumeLayout(False)
        CType(Me.NudAileron2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NudAileron1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
