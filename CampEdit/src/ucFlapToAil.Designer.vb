<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFlapToAil

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkFlap2AilEnable = New System.Windows.Forms.CheckBox
        Me.gbFlap2Ail = New System.Windows.Forms.GroupBox
        Me.Switch = New CampEdit.ucSwitchControl
        Me.nudOffset = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudRate = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbFlap2Ail.SuspendLayout()
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFlap2AilEnable
        '
        Me.chkFlap2AilEnable.Checked = True
        Me.chkFlap2AilEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlap2AilEnable.Location = New System.Drawing.Point(9, 0)
        Me.chkFlap2AilEnable.Name = "chkFlap2AilEnable"
        Me.chkFlap2AilEnable.Size = New System.Drawing.Size(104, 16)
        Me.chkFlap2AilEnable.TabIndex = 0
        Me.chkFlap2AilEnable.Text = "Flap To Aileron"
        '
        'gbFlap2Ail
        '
        Me.gbFlap2Ail.Controls.Add(Me.Switch)
        Me.gbFlap2Ail.Controls.Add(Me.nudOffset)
        Me.gbFlap2Ail.Controls.Add(Me.Label2)
        Me.gbFlap2Ail.Controls.Add(Me.nudRate)
        Me.gbFlap2Ail.Controls.Add(Me.Label1)
        Me.gbFlap2Ail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFlap2Ail.Location = New System.Drawing.Point(0, 2)
        Me.gbFlap2Ail.Name = "gbFlap2Ail"
        Me.gbFlap2Ail.Size = New System.Drawing.Size(208, 110)
        Me.gbFlap2Ail.TabIndex = 1
        Me.gbFlap2Ail.TabStop = False
        '
        'Switch
        '
        Me.Switch.DockPadding.Top = 2
        Me.Switch.Location = New System.Drawing.Point(8, 79)
        Me.Switch.Name = "Switch"
        Me.Switch.Size = New System.Drawing.Size(192, 25)
        Me.Switch.StickPositionEnabled = True
        Me.Switch.SwitchPosEnabled = True
        Me.Switch.TabIndex = 4
        Me.Switch.Title = "Switch:"
        '
        'nudOffset
        '
        Me.nudOffset.Location = New System.Drawing.Point(59, 53)
        Me.nudOffset.Name = "nudOffset"
        Me.nudOffset.Size = New System.Drawing.Size(54, 20)
        Me.nudOffset.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Offset:"
        '
        'nudRate
        '
        Me.nudRate.Location = New System.Drawing.Point(59, 27)
        Me.nudRate.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRate.Name = "nudRate"
        Me.nudRate.Size = New System.Drawing.Size(54, 20)
        Me.nudRate.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rate:"
        '
        'ucFlapToAil
        '
        Me.Controls.Add(Me.chkFlap2AilEnable)
        Me.Controls.Add(Me.gbFlap2Ail)
        Me.DockPadding.Top = 2
        Me.Name = "ucFlapToAil"
        Me.Size = New System.Drawing.Size(208, 112)
        Me.gbFlap2Ail.ResumeLayout(False)
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nudOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Switch As CampEdit.ucSwitchControl
    Friend WithEvents chkFlap2AilEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbFlap2Ail As System.Windows.Forms.GroupBox
    Friend WithEvents nudRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
