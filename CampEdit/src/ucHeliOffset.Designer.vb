Partial Class ucHeliOffset
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkOffsetEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbOffset As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudOffset2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudOffset1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudOffset0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents SwitchControlOffset As CampEdit.ucSwitchControl
    Friend WithEvents dudOffset As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkOffsetEnable = New System.Windows.Forms.CheckBox
        Me.gbOffset = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.dudOffset = New System.Windows.Forms.DomainUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudOffset2 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudOffset1 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudOffset0 = New System.Windows.Forms.NumericUpDown
        Me.SwitchControlOffset = New CampEdit.ucSwitchControl
        Me.gbOffset.SuspendLayout()
        CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkOffsetEnable
        '
        Me.chkOffsetEnable.Checked = True
        Me.chkOffsetEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOffsetEnable.Location = New System.Drawing.Point(10, 0)
        Me.chkOffsetEnable.Name = "chkOffsetEnable"
        Me.chkOffsetEnable.Size = New System.Drawing.Size(92, 16)
        Me.chkOffsetEnable.TabIndex = 6
        Me.chkOffsetEnable.Text = "Offset Enable"
        '
        'gbOffset
        '
        Me.gbOffset.Controls.Add(Me.Label5)
        Me.gbOffset.Controls.Add(Me.dudOffset)
        Me.gbOffset.Controls.Add(Me.Label4)
        Me.gbOffset.Controls.Add(Me.Label3)
        Me.gbOffset.Controls.Add(Me.nudOffset2)
        Me.gbOffset.Controls.Add(Me.Label2)
        Me.gbOffset.Controls.Add(Me.nudOffset1)
        Me.gbOffset.Controls.Add(Me.Label1)
        Me.gbOffset.Controls.Add(Me.nudOffset0)
        Me.gbOffset.Controls.Add(Me.SwitchControlOffset)
        Me.gbOffset.Location = New System.Drawing.Point(2, 2)
        Me.gbOffset.Name = "gbOffset"
        Me.gbOffset.Size = New System.Drawing.Size(134, 181)
        Me.gbOffset.TabIndex = 5
        Me.gbOffset.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(11, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Offset:"
        '
        'dudOffset
        '
        Me.dudOffset.Location = New System.Drawing.Point(64, 50)
        Me.dudOffset.Name = "dudOffset"
        Me.dudOffset.Size = New System.Drawing.Size(53, 20)
        Me.dudOffset.TabIndex = 8
        Me.dudOffset.Text = "1"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(69, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Rate"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Rudder:"
        '
        'nudOffset2
        '
        Me.nudOffset2.Location = New System.Drawing.Point(64, 146)
        Me.nudOffset2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset2.Name = "nudOffset2"
        Me.nudOffset2.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset2.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Elevator:"
        '
        'nudOffset1
        '
        Me.nudOffset1.Location = New System.Drawing.Point(64, 123)
        Me.nudOffset1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset1.Name = "nudOffset1"
        Me.nudOffset1.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Aileron:"
        '
        'nudOffset0
        '
        Me.nudOffset0.Location = New System.Drawing.Point(64, 99)
        Me.nudOffset0.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset0.Name = "nudOffset0"
        Me.nudOffset0.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset0.TabIndex = 1
        '
        'SwitchControlOffset
        '
        Me.SwitchControlOffset.Location = New System.Drawing.Point(13, 24)
        Me.SwitchControlOffset.Name = "SwitchControlOffset"
        Me.SwitchControlOffset.Size = New System.Drawing.Size(104, 24)
        Me.SwitchControlOffset.StickPositionEnabled = True
        Me.SwitchControlOffset.SwitchPosEnabled = True
        Me.SwitchControlOffset.TabIndex = 0
        Me.SwitchControlOffset.Title = "Switch:"
        '
        'ucHeliOffset
        '
        Me.Controls.Add(Me.chkOffsetEnable)
        Me.Controls.Add(Me.gbOffset)
        Me.Name = "ucHeliOffset"
        Me.Size = New System.Drawing.Size(144, 192)
        Me.gbOffset.ResumeLayout(False)
        CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
