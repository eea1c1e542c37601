Partial Public Class ucGlid3Offset
Inherits ucBase
    Friend WithEvents chkOffsetEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbOffset As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nudOffset4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOffset3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOffset2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOffset1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOffset0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbRates As System.Windows.Forms.GroupBox
    Friend WithEvents nudOffset As System.Windows.Forms.NumericUpDown

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer requires the following declaration.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkOffsetEnable = New System.Windows.Forms.CheckBox
        Me.gbOffset = New System.Windows.Forms.GroupBox
        Me.nudOffset = New System.Windows.Forms.NumericUpDown
        Me.gbRates = New System.Windows.Forms.GroupBox
        Me.nudOffset2 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.nudOffset4 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudOffset3 = New System.Windows.Forms.NumericUpDown
        Me.nudOffset1 = New System.Windows.Forms.NumericUpDown
        Me.nudOffset0 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.gbOffset.SuspendLayout()
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRates.SuspendLayout()
        CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkOffsetEnable
        '
        Me.chkOffsetEnable.Checked = True
        Me.chkOffsetEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOffsetEnable.Location = New System.Drawing.Point(112, 19)
        Me.chkOffsetEnable.Name = "chkOffsetEnable"
        Me.chkOffsetEnable.Size = New System.Drawing.Size(59, 16)
        Me.chkOffsetEnable.TabIndex = 6
        Me.chkOffsetEnable.Text = "Enable"
        '
        'gbOffset
        '
        Me.gbOffset.Controls.Add(Me.nudOffset)
        Me.gbOffset.Controls.Add(Me.gbRates)
        Me.gbOffset.Controls.Add(Me.Label5)
        Me.gbOffset.Controls.Add(Me.chkOffsetEnable)
        Me.gbOffset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbOffset.Location = New System.Drawing.Point(0, 2)
        Me.gbOffset.Name = "gbOffset"
        Me.gbOffset.Size = New System.Drawing.Size(176, 198)
        Me.gbOffset.TabIndex = 5
        Me.gbOffset.TabStop = False
        Me.gbOffset.Text = "Offset"
        '
        'nudOffset
        '
        Me.nudOffset.Location = New System.Drawing.Point(64, 17)
        Me.nudOffset.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.nudOffset.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudOffset.Name = "nudOffset"
        Me.nudOffset.Size = New System.Drawing.Size(35, 20)
        Me.nudOffset.TabIndex = 15
        Me.nudOffset.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'gbRates
        '
        Me.gbRates.Controls.Add(Me.nudOffset2)
        Me.gbRates.Controls.Add(Me.Label1)
        Me.gbRates.Controls.Add(Me.Label7)
        Me.gbRates.Controls.Add(Me.nudOffset4)
        Me.gbRates.Controls.Add(Me.Label6)
        Me.gbRates.Controls.Add(Me.nudOffset3)
        Me.gbRates.Controls.Add(Me.nudOffset1)
        Me.gbRates.Controls.Add(Me.nudOffset0)
        Me.gbRates.Controls.Add(Me.Label3)
        Me.gbRates.Controls.Add(Me.Label2)
        Me.gbRates.Location = New System.Drawing.Point(16, 40)
        Me.gbRates.Name = "gbRates"
        Me.gbRates.Size = New System.Drawing.Size(144, 144)
        Me.gbRates.TabIndex = 14
        Me.gbRates.TabStop = False
        Me.gbRates.Text = "Rates"
        '
        'nudOffset2
        '
        Me.nudOffset2.Location = New System.Drawing.Point(74, 67)
        Me.nudOffset2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset2.Name = "nudOffset2"
        Me.nudOffset2.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Aileron 1:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(14, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Aileron 2:"
        '
        'nudOffset4
        '
        Me.nudOffset4.Location = New System.Drawing.Point(74, 115)
        Me.nudOffset4.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset4.Name = "nudOffset4"
        Me.nudOffset4.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset4.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(14, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Flap 1:"
        '
        'nudOffset3
        '
        Me.nudOffset3.Location = New System.Drawing.Point(74, 91)
        Me.nudOffset3.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset3.Name = "nudOffset3"
        Me.nudOffset3.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset3.TabIndex = 10
        '
        'nudOffset1
        '
        Me.nudOffset1.Location = New System.Drawing.Point(74, 43)
        Me.nudOffset1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset1.Name = "nudOffset1"
        Me.nudOffset1.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset1.TabIndex = 3
        '
        'nudOffset0
        '
        Me.nudOffset0.Location = New System.Drawing.Point(74, 19)
        Me.nudOffset0.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudOffset0.Name = "nudOffset0"
        Me.nudOffset0.Size = New System.Drawing.Size(53, 20)
        Me.nudOffset0.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Flap 2:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Elevator:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Number:"
        '
        'ucGlid3Offset
        '
        Me.Controls.Add(Me.gbOffset)
        Me.DockPadding.Top = 2
        Me.Name = "ucGlid3Offset"
        Me.Size = New System.Drawing.Size(176, 200)
        Me.gbOffset.ResumeLayout(False)
        CType(Me.nudOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRates.ResumeLayout(False)
        CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
