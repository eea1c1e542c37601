<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAilDif
    Inherits ucBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkAilDiff As System.Windows.Forms.CheckBox
    Friend WithEvents gbAilDiff As System.Windows.Forms.GroupBox
    Friend WithEvents dudAilDiffFlapChan As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents nudAilDiffR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiffL2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiffR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiffL1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblFlapChannel As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkAilDiff = New System.Windows.Forms.CheckBox
        Me.gbAilDiff = New System.Windows.Forms.GroupBox
        Me.lblFlapChannel = New System.Windows.Forms.Label
        Me.dudAilDiffFlapChan = New System.Windows.Forms.DomainUpDown
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.nudAilDiffR2 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiffL2 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiffR1 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiffL1 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.gbAilDiff.SuspendLayout()
        CType(Me.nudAilDiffR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiffL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiffR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiffL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkAilDiff
        '
        Me.chkAilDiff.Checked = True
        Me.chkAilDiff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAilDiff.Location = New System.Drawing.Point(9, 0)
        Me.chkAilDiff.Name = "chkAilDiff"
        Me.chkAilDiff.Size = New System.Drawing.Size(160, 16)
        Me.chkAilDiff.TabIndex = 11
        Me.chkAilDiff.Text = "Aileron Differential Enable"
        Me.chkAilDiff.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbAilDiff
        '
        Me.gbAilDiff.Controls.Add(Me.lblFlapChannel)
        Me.gbAilDiff.Controls.Add(Me.dudAilDiffFlapChan)
        Me.gbAilDiff.Controls.Add(Me.Label27)
        Me.gbAilDiff.Controls.Add(Me.Label28)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiffR2)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiffL2)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiffR1)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiffL1)
        Me.gbAilDiff.Controls.Add(Me.Label29)
        Me.gbAilDiff.Controls.Add(Me.Label30)
        Me.gbAilDiff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAilDiff.Location = New System.Drawing.Point(0, 2)
        Me.gbAilDiff.Name = "gbAilDiff"
        Me.gbAilDiff.Size = New System.Drawing.Size(192, 158)
        Me.gbAilDiff.TabIndex = 12
        Me.gbAilDiff.TabStop = False
        '
        'lblFlapChannel
        '
        Me.lblFlapChannel.Location = New System.Drawing.Point(25, 114)
        Me.lblFlapChannel.Name = "lblFlapChannel"
        Me.lblFlapChannel.Size = New System.Drawing.Size(40, 16)
        Me.lblFlapChannel.TabIndex = 19
        Me.lblFlapChannel.Text = "Flap:"
        Me.lblFlapChannel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dudAilDiffFlapChan
        '
        Me.dudAilDiffFlapChan.Enabled = False
        Me.dudAilDiffFlapChan.Items.Add("CH6")
        Me.dudAilDiffFlapChan.Items.Add("CH6&5")
        Me.dudAilDiffFlapChan.Location = New System.Drawing.Point(72, 112)
        Me.dudAilDiffFlapChan.Name = "dudAilDiffFlapChan"
        Me.dudAilDiffFlapChan.Size = New System.Drawing.Size(88, 20)
        Me.dudAilDiffFlapChan.TabIndex = 18
        Me.dudAilDiffFlapChan.Text = "CH6"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(9, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 16)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Aileron 2:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(9, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 16)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "Aileron 1:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudAilDiffR2
        '
        Me.nudAilDiffR2.Location = New System.Drawing.Point(128, 63)
        Me.nudAilDiffR2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiffR2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiffR2.Name = "nudAilDiffR2"
        Me.nudAilDiffR2.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiffR2.TabIndex = 13
        Me.nudAilDiffR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiffL2
        '
        Me.nudAilDiffL2.Location = New System.Drawing.Point(72, 63)
        Me.nudAilDiffL2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiffL2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiffL2.Name = "nudAilDiffL2"
        Me.nudAilDiffL2.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiffL2.TabIndex = 12
        Me.nudAilDiffL2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiffR1
        '
        Me.nudAilDiffR1.Location = New System.Drawing.Point(128, 39)
        Me.nudAilDiffR1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiffR1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiffR1.Name = "nudAilDiffR1"
        Me.nudAilDiffR1.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiffR1.TabIndex = 11
        Me.nudAilDiffR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiffL1
        '
        Me.nudAilDiffL1.Location = New System.Drawing.Point(72, 39)
        Me.nudAilDiffL1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiffL1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiffL1.Name = "nudAilDiffL1"
        Me.nudAilDiffL1.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiffL1.TabIndex = 10
        Me.nudAilDiffL1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(128, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 16)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Right"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(72, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 16)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Left"
        '
        'ucAilDif
        '
        Me.Controls.Add(Me.chkAilDiff)
        Me.Controls.Add(Me.gbAilDiff)
        Me.DockPadding.Top = 2
        Me.Name = "ucAilDif"
        Me.Size = New System.Drawing.Size(192, 160)
        Me.gbAilDiff.ResumeLayout(False)
        CType(Me.nudAilDiffR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiffL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiffR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiffL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub

End Class
