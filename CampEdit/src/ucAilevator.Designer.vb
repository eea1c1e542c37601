Imports System.Diagnostics.Debug
Imports System.Math

Partial Class ucAilevator
	Inherits ucBase

	Friend WithEvents chkAilevator As System.Windows.Forms.CheckBox
	Friend WithEvents gbAilevator As System.Windows.Forms.GroupBox
	Friend WithEvents Label38 As System.Windows.Forms.Label
	Friend WithEvents Label39 As System.Windows.Forms.Label
	Friend WithEvents Label40 As System.Windows.Forms.Label
	Friend WithEvents Label41 As System.Windows.Forms.Label
	Friend WithEvents nudAilevatorEle1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents nudAilevatorEle2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents nudAilevatorAil4 As System.Windows.Forms.NumericUpDown
	Friend WithEvents nudAilevatorAil3 As System.Windows.Forms.NumericUpDown

	'Required by the Control Designer 
       Private components As System.ComponentModel.IContainer

       'Form overrides dispose to clean up the component list.
       Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
           If disposing Then
               If Not (components Is Nothing) Then
                   components.Dispose()
               End If
           End If
           MyBase.Dispose(disposing)
       End Sub

	' NOTE: The following procedure is required by the Component Designer
	' It can be modified using the Component Designer.  Do not modify it
	' using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
           Me.chkAilevator = New System.Windows.Forms.CheckBox
           Me.gbAilevator = New System.Windows.Forms.GroupBox
           Me.Label38 = New System.Windows.Forms.Label
           Me.Label39 = New System.Windows.Forms.Label
           Me.Label40 = New System.Windows.Forms.Label
           Me.Label41 = New System.Windows.Forms.Label
           Me.nudAilevatorEle1 = New System.Windows.Forms.NumericUpDown
           Me.nudAilevatorEle2 = New System.Windows.Forms.NumericUpDown
           Me.nudAilevatorAil4 = New System.Windows.Forms.NumericUpDown
           Me.nudAilevatorAil3 = New System.Windows.Forms.NumericUpDown
           Me.gbAilevator.SuspendLayout()
           CType(Me.nudAilevatorEle1, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.nudAilevatorEle2, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.nudAilevatorAil4, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.nudAilevatorAil3, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.SuspendLayout()
           '
           'chkAilevator
           '
           Me.chkAilevator.Checked = True
           Me.chkAilevator.CheckState = System.Windows.Forms.CheckState.Checked
           Me.chkAilevator.Location = New System.Drawing.Point(9, 0)
           Me.chkAilevator.Name = "chkAilevator"
           Me.chkAilevator.Size = New System.Drawing.Size(112, 16)
           Me.chkAilevator.TabIndex = 16
           Me.chkAilevator.Text = "Ailevator Enable"
           Me.chkAilevator.TextAlign = System.Drawing.ContentAlignment.TopLeft
           '
           'gbAilevator
           '
           Me.gbAilevator.Controls.Add(Me.Label38)
           Me.gbAilevator.Controls.Add(Me.Label39)
           Me.gbAilevator.Controls.Add(Me.Label40)
           Me.gbAilevator.Controls.Add(Me.Label41)
           Me.gbAilevator.Controls.Add(Me.nudAilevatorEle1)
           Me.gbAilevator.Controls.Add(Me.nudAilevatorEle2)
           Me.gbAilevator.Controls.Add(Me.nudAilevatorAil4)
           Me.gbAilevator.Controls.Add(Me.nudAilevatorAil3)
           Me.gbAilevator.Dock = System.Windows.Forms.DockStyle.Fill
           Me.gbAilevator.Location = New System.Drawing.Point(0, 2)
           Me.gbAilevator.Name = "gbAilevator"
           Me.gbAilevator.Size = New System.Drawing.Size(184, 134)
           Me.gbAilevator.TabIndex = 15
           Me.gbAilevator.TabStop = False
           '
           'Label38
           '
           Me.Label38.Location = New System.Drawing.Point(4, 101)
           Me.Label38.Name = "Label38"
           Me.Label38.Size = New System.Drawing.Size(64, 16)
           Me.Label38.TabIndex = 19
           Me.Label38.Text = "Elevator 1:"
           Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
           '
           'Label39
           '
           Me.Label39.Location = New System.Drawing.Point(4, 78)
           Me.Label39.Name = "Label39"
           Me.Label39.Size = New System.Drawing.Size(64, 16)
           Me.Label39.TabIndex = 18
           Me.Label39.Text = "Elevator 2:"
           Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
           '
           'Label40
           '
           Me.Label40.Location = New System.Drawing.Point(12, 45)
           Me.Label40.Name = "Label40"
           Me.Label40.Size = New System.Drawing.Size(56, 16)
           Me.Label40.TabIndex = 17
           Me.Label40.Text = "Aileron 4:"
           Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
           '
           'Label41
           '
           Me.Label41.Location = New System.Drawing.Point(12, 21)
           Me.Label41.Name = "Label41"
           Me.Label41.Size = New System.Drawing.Size(56, 16)
           Me.Label41.TabIndex = 16
           Me.Label41.Text = "Aileron 3:"
           Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
           '
           'nudAilevatorEle1
           '
           Me.nudAilevatorEle1.Location = New System.Drawing.Point(72, 99)
           Me.nudAilevatorEle1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
           Me.nudAilevatorEle1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
           Me.nudAilevatorEle1.Name = "nudAilevatorEle1"
           Me.nudAilevatorEle1.Size = New System.Drawing.Size(48, 20)
           Me.nudAilevatorEle1.TabIndex = 15
           Me.nudAilevatorEle1.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
           '
           'nudAilevatorEle2
           '
           Me.nudAilevatorEle2.Location = New System.Drawing.Point(72, 75)
           Me.nudAilevatorEle2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
           Me.nudAilevatorEle2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
           Me.nudAilevatorEle2.Name = "nudAilevatorEle2"
           Me.nudAilevatorEle2.Size = New System.Drawing.Size(48, 20)
           Me.nudAilevatorEle2.TabIndex = 14
           Me.nudAilevatorEle2.Value = New Decimal(New Integer() {100, 0, 0, 0})
           '
           'nudAilevatorAil4
           '
           Me.nudAilevatorAil4.Location = New System.Drawing.Point(72, 43)
           Me.nudAilevatorAil4.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
           Me.nudAilevatorAil4.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
           Me.nudAilevatorAil4.Name = "nudAilevatorAil4"
           Me.nudAilevatorAil4.Size = New System.Drawing.Size(48, 20)
           Me.nudAilevatorAil4.TabIndex = 12
           Me.nudAilevatorAil4.Value = New Decimal(New Integer() {100, 0, 0, 0})
           '
           'nudAilevatorAil3
           '
           Me.nudAilevatorAil3.Location = New System.Drawing.Point(72, 19)
           Me.nudAilevatorAil3.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
           Me.nudAilevatorAil3.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
           Me.nudAilevatorAil3.Name = "nudAilevatorAil3"
           Me.nudAilevatorAil3.Size = New System.Drawing.Size(48, 20)
           Me.nudAilevatorAil3.TabIndex = 10
           Me.nudAilevatorAil3.Value = New Decimal(New Integer() {100, 0, 0, 0})
           '
           'ucAilevator
           '
           Me.Controls.Add(Me.chkAilevator)
           Me.Controls.Add(Me.gbAilevator)
           Me.DockPadding.Top = 2
           Me.Name = "ucAilevator"
           Me.Size = New System.Drawing.Size(184, 136)
           Me.gbAilevator.ResumeLayout(False)
           CType(Me.nudAilevatorEle1, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.nudAilevatorEle2, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.nudAilevatorAil4, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.nudAilevatorAil3, System.ComponentModel.ISupportInitialize).EndInit()
           Me.ResumeLayout(False)

       End Sub
   End Class
