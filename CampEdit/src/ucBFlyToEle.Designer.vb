<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucBFlyToEle
    Inherits CampEdit.ucBase

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbBFlyToEle As System.Windows.Forms.GroupBox
    Friend WithEvents gbPMid As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudPMidPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbPEnd As System.Windows.Forms.GroupBox
    Friend WithEvents nudPEndPos As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPEndRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPMidRate As System.Windows.Forms.NumericUpDown
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbBFlyToEle = New System.Windows.Forms.GroupBox
        Me.nudDelay = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.gbPEnd = New System.Windows.Forms.GroupBox
        Me.nudPEndPos = New System.Windows.Forms.NumericUpDown
        Me.nudPEndRate = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.gbPMid = New System.Windows.Forms.GroupBox
        Me.nudPMidPos = New System.Windows.Forms.NumericUpDown
        Me.nudPMidRate = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbBFlyToEle.SuspendLayout()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPEnd.SuspendLayout()
        CType(Me.nudPEndPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPEndRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPMid.SuspendLayout()
        CType(Me.nudPMidPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPMidRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbBFlyToEle
        '
        Me.gbBFlyToEle.Controls.Add(Me.nudDelay)
        Me.gbBFlyToEle.Controls.Add(Me.Label5)
        Me.gbBFlyToEle.Controls.Add(Me.gbPEnd)
        Me.gbBFlyToEle.Controls.Add(Me.gbPMid)
        Me.gbBFlyToEle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBFlyToEle.Location = New System.Drawing.Point(0, 2)
        Me.gbBFlyToEle.Name = "gbBFlyToEle"
        Me.gbBFlyToEle.Size = New System.Drawing.Size(144, 178)
        Me.gbBFlyToEle.TabIndex = 1
        Me.gbBFlyToEle.TabStop = False
        Me.gbBFlyToEle.Text = "B/Fly to Ele"
        '
        'nudDelay
        '
        Me.nudDelay.Location = New System.Drawing.Point(71, 150)
        Me.nudDelay.Name = "nudDelay"
        Me.nudDelay.Size = New System.Drawing.Size(56, 20)
        Me.nudDelay.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Delay:"
        '
        'gbPEnd
        '
        Me.gbPEnd.Controls.Add(Me.nudPEndPos)
        Me.gbPEnd.Controls.Add(Me.nudPEndRate)
        Me.gbPEnd.Controls.Add(Me.Label3)
        Me.gbPEnd.Controls.Add(Me.Label4)
        Me.gbPEnd.Location = New System.Drawing.Point(8, 80)
        Me.gbPEnd.Name = "gbPEnd"
        Me.gbPEnd.Size = New System.Drawing.Size(128, 64)
        Me.gbPEnd.TabIndex = 1
        Me.gbPEnd.TabStop = False
        Me.gbPEnd.Text = "P End"
        '
        'nudPEndPos
        '
        Me.nudPEndPos.Location = New System.Drawing.Point(63, 37)
        Me.nudPEndPos.Name = "nudPEndPos"
        Me.nudPEndPos.Size = New System.Drawing.Size(56, 20)
        Me.nudPEndPos.TabIndex = 3
        '
        'nudPEndRate
        '
        Me.nudPEndRate.Location = New System.Drawing.Point(63, 14)
        Me.nudPEndRate.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPEndRate.Name = "nudPEndRate"
        Me.nudPEndRate.Size = New System.Drawing.Size(56, 20)
        Me.nudPEndRate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Position:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(7, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Rate:"
        '
        'gbPMid
        '
        Me.gbPMid.Controls.Add(Me.nudPMidPos)
        Me.gbPMid.Controls.Add(Me.nudPMidRate)
        Me.gbPMid.Controls.Add(Me.Label2)
        Me.gbPMid.Controls.Add(Me.Label1)
        Me.gbPMid.Location = New System.Drawing.Point(8, 16)
        Me.gbPMid.Name = "gbPMid"
        Me.gbPMid.Size = New System.Drawing.Size(128, 64)
        Me.gbPMid.TabIndex = 0
        Me.gbPMid.TabStop = False
        Me.gbPMid.Text = "P Mid"
        '
        'nudPMidPos
        '
        Me.nudPMidPos.Location = New System.Drawing.Point(63, 37)
        Me.nudPMidPos.Name = "nudPMidPos"
        Me.nudPMidPos.Size = New System.Drawing.Size(56, 20)
        Me.nudPMidPos.TabIndex = 3
        '
        'nudPMidRate
        '
        Me.nudPMidRate.Location = New System.Drawing.Point(63, 14)
        Me.nudPMidRate.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudPMidRate.Name = "nudPMidRate"
        Me.nudPMidRate.Size = New System.Drawing.Size(56, 20)
        Me.nudPMidRate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Position:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rate:"
        '
        'ucBFlyToEle
        '
        Me.Controls.Add(Me.gbBFlyToEle)
        Me.DockPadding.Top = 2
        Me.Name = "ucBFlyToEle"
        Me.Size = New System.Drawing.Size(144, 180)
        Me.gbBFlyToEle.ResumeLayout(False)
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPEnd.ResumeLayout(False)
        CType(Me.nudPEndPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPEndRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPMid.ResumeLayout(False)
        CType(Me.nudPMidPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPMidRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
