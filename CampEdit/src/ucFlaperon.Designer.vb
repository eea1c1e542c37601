Option Explicit On 

Partial Class ucFlaperon
    Inherits ucBase

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents nudFlaperonL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlaperonR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlaperonL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlaperonR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlaperonFlap2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlaperonFlap1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkFlaperon As System.Windows.Forms.CheckBox
    Friend WithEvents gbFlaperon As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose( _
     ByVal disposing As Boolean)

        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkFlaperon = New System.Windows.Forms.CheckBox()
        Me.gbFlaperon = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudFlaperonFlap1 = New System.Windows.Forms.NumericUpDown()
        Me.nudFlaperonFlap2 = New System.Windows.Forms.NumericUpDown()
        Me.nudFlaperonR2 = New System.Windows.Forms.NumericUpDown()
        Me.nudFlaperonL2 = New System.Windows.Forms.NumericUpDown()
        Me.nudFlaperonR1 = New System.Windows.Forms.NumericUpDown()
        Me.nudFlaperonL1 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gbFlaperon.SuspendLayout()
        CType(Me.nudFlaperonFlap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlaperonFlap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlaperonR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlaperonL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlaperonR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlaperonL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFlaperon
        '
        Me.chkFlaperon.Checked = True
        Me.chkFlaperon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlaperon.Location = New System.Drawing.Point(9, -1)
        Me.chkFlaperon.Name = "chkFlaperon"
        Me.chkFlaperon.Size = New System.Drawing.Size(117, 20)
        Me.chkFlaperon.TabIndex = 11
        Me.chkFlaperon.Text = "Flaperon Enable"
        Me.chkFlaperon.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbFlaperon
        '
        Me.gbFlaperon.Controls.Add(Me.Label18)
        Me.gbFlaperon.Controls.Add(Me.Label17)
        Me.gbFlaperon.Controls.Add(Me.Label15)
        Me.gbFlaperon.Controls.Add(Me.Label14)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonFlap1)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonFlap2)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonR2)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonL2)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonR1)
        Me.gbFlaperon.Controls.Add(Me.nudFlaperonL1)
        Me.gbFlaperon.Controls.Add(Me.Label13)
        Me.gbFlaperon.Controls.Add(Me.Label10)
        Me.gbFlaperon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFlaperon.Location = New System.Drawing.Point(0, 2)
        Me.gbFlaperon.Name = "gbFlaperon"
        Me.gbFlaperon.Size = New System.Drawing.Size(192, 158)
        Me.gbFlaperon.TabIndex = 10
        Me.gbFlaperon.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(11, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 16)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Flap 1:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(11, 98)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "Flap 2:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(11, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Aileron 2:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(11, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "Aileron 1:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudFlaperonFlap1
        '
        Me.nudFlaperonFlap1.Location = New System.Drawing.Point(72, 119)
        Me.nudFlaperonFlap1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonFlap1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonFlap1.Name = "nudFlaperonFlap1"
        Me.nudFlaperonFlap1.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonFlap1.TabIndex = 15
        Me.nudFlaperonFlap1.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'nudFlaperonFlap2
        '
        Me.nudFlaperonFlap2.Location = New System.Drawing.Point(72, 95)
        Me.nudFlaperonFlap2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonFlap2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonFlap2.Name = "nudFlaperonFlap2"
        Me.nudFlaperonFlap2.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonFlap2.TabIndex = 14
        Me.nudFlaperonFlap2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudFlaperonR2
        '
        Me.nudFlaperonR2.Location = New System.Drawing.Point(128, 63)
        Me.nudFlaperonR2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonR2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonR2.Name = "nudFlaperonR2"
        Me.nudFlaperonR2.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonR2.TabIndex = 13
        Me.nudFlaperonR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudFlaperonL2
        '
        Me.nudFlaperonL2.Location = New System.Drawing.Point(72, 63)
        Me.nudFlaperonL2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonL2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonL2.Name = "nudFlaperonL2"
        Me.nudFlaperonL2.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonL2.TabIndex = 12
        Me.nudFlaperonL2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudFlaperonR1
        '
        Me.nudFlaperonR1.Location = New System.Drawing.Point(128, 39)
        Me.nudFlaperonR1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonR1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonR1.Name = "nudFlaperonR1"
        Me.nudFlaperonR1.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonR1.TabIndex = 11
        Me.nudFlaperonR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudFlaperonL1
        '
        Me.nudFlaperonL1.Location = New System.Drawing.Point(72, 39)
        Me.nudFlaperonL1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlaperonL1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlaperonL1.Name = "nudFlaperonL1"
        Me.nudFlaperonL1.Size = New System.Drawing.Size(48, 20)
        Me.nudFlaperonL1.TabIndex = 10
        Me.nudFlaperonL1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Right"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(72, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Left"
        '
        'ucFlaperon
        '
        Me.Controls.Add(Me.chkFlaperon)
        Me.Controls.Add(Me.gbFlaperon)
        Me.DockPadding.Top = 2
        Me.Name = "ucFlaperon"
        Me.Size = New System.Drawing.Size(192, 160)
        Me.gbFlaperon.ResumeLayout(False)
        CType(Me.nudFlaperonFlap1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlaperonFlap2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlaperonR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlaperonL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlaperonR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlaperonL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
