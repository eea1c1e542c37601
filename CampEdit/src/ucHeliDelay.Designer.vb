Partial Class ucHeliDelay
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbHeliDelay = New System.Windows.Forms.GroupBox()
        Me.nudPitch = New System.Windows.Forms.NumericUpDown()
        Me.nudThrottle = New System.Windows.Forms.NumericUpDown()
        Me.nudRudder = New System.Windows.Forms.NumericUpDown()
        Me.nudElevator = New System.Windows.Forms.NumericUpDown()
        Me.nudAileron = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbHeliDelay.SuspendLayout()
        CType(Me.nudPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudThrottle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRudder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudElevator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAileron, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbHeliDelay
        '
        Me.gbHeliDelay.Controls.Add(Me.nudPitch)
        Me.gbHeliDelay.Controls.Add(Me.nudThrottle)
        Me.gbHeliDelay.Controls.Add(Me.nudRudder)
        Me.gbHeliDelay.Controls.Add(Me.nudElevator)
        Me.gbHeliDelay.Controls.Add(Me.nudAileron)
        Me.gbHeliDelay.Controls.Add(Me.Label5)
        Me.gbHeliDelay.Controls.Add(Me.Label4)
        Me.gbHeliDelay.Controls.Add(Me.Label3)
        Me.gbHeliDelay.Controls.Add(Me.Label2)
        Me.gbHeliDelay.Controls.Add(Me.Label1)
        Me.gbHeliDelay.Location = New System.Drawing.Point(8, 6)
        Me.gbHeliDelay.Name = "gbHeliDelay"
        Me.gbHeliDelay.Size = New System.Drawing.Size(136, 181)
        Me.gbHeliDelay.TabIndex = 0
        Me.gbHeliDelay.TabStop = False
        Me.gbHeliDelay.Text = "Delay"
        '
        'nudPitch
        '
        Me.nudPitch.Enabled = False
        Me.nudPitch.Location = New System.Drawing.Point(64, 130)
        Me.nudPitch.Name = "nudPitch"
        Me.nudPitch.Size = New System.Drawing.Size(56, 20)
        Me.nudPitch.TabIndex = 9
        '
        'nudThrottle
        '
        Me.nudThrottle.Enabled = False
        Me.nudThrottle.Location = New System.Drawing.Point(64, 106)
        Me.nudThrottle.Name = "nudThrottle"
        Me.nudThrottle.Size = New System.Drawing.Size(56, 20)
        Me.nudThrottle.TabIndex = 8
        '
        'nudRudder
        '
        Me.nudRudder.Enabled = False
        Me.nudRudder.Location = New System.Drawing.Point(64, 82)
        Me.nudRudder.Name = "nudRudder"
        Me.nudRudder.Size = New System.Drawing.Size(56, 20)
        Me.nudRudder.TabIndex = 7
        '
        'nudElevator
        '
        Me.nudElevator.Enabled = False
        Me.nudElevator.Location = New System.Drawing.Point(64, 58)
        Me.nudElevator.Name = "nudElevator"
        Me.nudElevator.Size = New System.Drawing.Size(56, 20)
        Me.nudElevator.TabIndex = 6
        '
        'nudAileron
        '
        Me.nudAileron.Enabled = False
        Me.nudAileron.Location = New System.Drawing.Point(64, 34)
        Me.nudAileron.Name = "nudAileron"
        Me.nudAileron.Size = New System.Drawing.Size(56, 20)
        Me.nudAileron.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Pitch:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Throttle:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Rudder:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Elevator:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Aileron:"
        '
        'ucHeliDelay
        '
        Me.Controls.Add(Me.gbHeliDelay)
        Me.Name = "ucHeliDelay"
        Me.Size = New System.Drawing.Size(152, 192)
        Me.gbHeliDelay.ResumeLayout(False)
        CType(Me.nudPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudThrottle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRudder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudElevator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAileron, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbHeliDelay As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudAileron As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudElevator As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRudder As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudThrottle As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPitch As System.Windows.Forms.NumericUpDown
End Class
