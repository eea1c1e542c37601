Partial Public Class ucGlid3Camber
  Inherits ucBase
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents nudOffset3 As System.Windows.Forms.NumericUpDown
  Friend WithEvents nudOffset2 As System.Windows.Forms.NumericUpDown
  Friend WithEvents nudOffset1 As System.Windows.Forms.NumericUpDown
  Friend WithEvents nudOffset0 As System.Windows.Forms.NumericUpDown
  Friend WithEvents gbRates As System.Windows.Forms.GroupBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents cboSwitch As System.Windows.Forms.ComboBox
  Friend WithEvents gbCamber As System.Windows.Forms.GroupBox
  Friend WithEvents dudOffset As System.Windows.Forms.DomainUpDown
  'UserControl1 overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer. 
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.gbCamber = New System.Windows.Forms.GroupBox
    Me.dudOffset = New System.Windows.Forms.DomainUpDown
    Me.cboSwitch = New System.Windows.Forms.ComboBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.gbRates = New System.Windows.Forms.GroupBox
    Me.nudOffset2 = New System.Windows.Forms.NumericUpDown
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.nudOffset3 = New System.Windows.Forms.NumericUpDown
    Me.nudOffset1 = New System.Windows.Forms.NumericUpDown
    Me.nudOffset0 = New System.Windows.Forms.NumericUpDown
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.gbCamber.SuspendLayout()
    Me.gbRates.SuspendLayout()
    CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nudOffset3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'gbCamber
    '
    Me.gbCamber.Controls.Add(Me.dudOffset)
    Me.gbCamber.Controls.Add(Me.cboSwitch)
    Me.gbCamber.Controls.Add(Me.Label4)
    Me.gbCamber.Controls.Add(Me.gbRates)
    Me.gbCamber.Controls.Add(Me.Label5)
    Me.gbCamber.Dock = System.Windows.Forms.DockStyle.Fill
    Me.gbCamber.Location = New System.Drawing.Point(0, 2)
    Me.gbCamber.Name = "gbCamber"
    Me.gbCamber.Size = New System.Drawing.Size(176, 198)
    Me.gbCamber.TabIndex = 5
    Me.gbCamber.TabStop = False
    Me.gbCamber.Text = "Camber"
    '
    'dudOffset
    '
    Me.dudOffset.Items.Add("Normal")
    Me.dudOffset.Items.Add("Offset 1")
    Me.dudOffset.Items.Add("Offset 2")
    Me.dudOffset.Items.Add("Offset 3")
    Me.dudOffset.Location = New System.Drawing.Point(81, 15)
    Me.dudOffset.Name = "dudOffset"
    Me.dudOffset.Size = New System.Drawing.Size(62, 20)
    Me.dudOffset.TabIndex = 18
    Me.dudOffset.Text = "Normal"
    '
    'cboSwitch
    '
    Me.cboSwitch.Location = New System.Drawing.Point(81, 41)
    Me.cboSwitch.Name = "cboSwitch"
    Me.cboSwitch.Size = New System.Drawing.Size(62, 21)
    Me.cboSwitch.TabIndex = 17
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(24, 44)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(48, 14)
    Me.Label4.TabIndex = 16
    Me.Label4.Text = "Control:"
    '
    'gbRates
    '
    Me.gbRates.Controls.Add(Me.nudOffset2)
    Me.gbRates.Controls.Add(Me.Label1)
    Me.gbRates.Controls.Add(Me.Label6)
    Me.gbRates.Controls.Add(Me.nudOffset3)
    Me.gbRates.Controls.Add(Me.nudOffset1)
    Me.gbRates.Controls.Add(Me.nudOffset0)
    Me.gbRates.Controls.Add(Me.Label3)
    Me.gbRates.Controls.Add(Me.Label2)
    Me.gbRates.Location = New System.Drawing.Point(16, 64)
    Me.gbRates.Name = "gbRates"
    Me.gbRates.Size = New System.Drawing.Size(144, 123)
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
    Me.Label1.Location = New System.Drawing.Point(8, 21)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(60, 13)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "Aileron Up:"
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(8, 91)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(60, 13)
    Me.Label6.TabIndex = 11
    Me.Label6.Text = "Flap Down:"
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
    Me.Label3.Location = New System.Drawing.Point(8, 67)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(60, 13)
    Me.Label3.TabIndex = 6
    Me.Label3.Text = "Flap Up:"
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(8, 43)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(60, 13)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Ail Down:"
    '
    'Label5
    '
    Me.Label5.Location = New System.Drawing.Point(24, 18)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(48, 14)
    Me.Label5.TabIndex = 9
    Me.Label5.Text = "Offset:"
    '
    'ucGlid3Camber
    '
    Me.Controls.Add(Me.gbCamber)
    Me.DockPadding.Top = 2
    Me.Name = "ucGlid3Camber"
    Me.Size = New System.Drawing.Size(176, 200)
    Me.gbCamber.ResumeLayout(False)
    Me.gbRates.ResumeLayout(False)
    CType(Me.nudOffset2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nudOffset3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nudOffset1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nudOffset0, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
