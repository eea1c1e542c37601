<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucGlid3AilDiff
    Inherits ucBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dudOffset As System.Windows.Forms.DomainUpDown
    Friend WithEvents gbAilDiff As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents chkAilDiff As System.Windows.Forms.CheckBox
    Friend WithEvents nudAilDiff2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiff3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiff0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudAilDiff1 As System.Windows.Forms.NumericUpDown
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbAilDiff = New System.Windows.Forms.GroupBox
        Me.chkAilDiff = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.nudAilDiff2 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiff3 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiff0 = New System.Windows.Forms.NumericUpDown
        Me.nudAilDiff1 = New System.Windows.Forms.NumericUpDown
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.dudOffset = New System.Windows.Forms.DomainUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.gbAilDiff.SuspendLayout()
        CType(Me.nudAilDiff2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiff3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiff0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAilDiff1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbAilDiff
        '
        Me.gbAilDiff.Controls.Add(Me.chkAilDiff)
        Me.gbAilDiff.Controls.Add(Me.Label27)
        Me.gbAilDiff.Controls.Add(Me.Label28)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiff2)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiff3)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiff0)
        Me.gbAilDiff.Controls.Add(Me.nudAilDiff1)
        Me.gbAilDiff.Controls.Add(Me.Label29)
        Me.gbAilDiff.Controls.Add(Me.Label30)
        Me.gbAilDiff.Controls.Add(Me.dudOffset)
        Me.gbAilDiff.Controls.Add(Me.Label5)
        Me.gbAilDiff.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbAilDiff.Location = New System.Drawing.Point(0, 2)
        Me.gbAilDiff.Name = "gbAilDiff"
        Me.gbAilDiff.Size = New System.Drawing.Size(184, 126)
        Me.gbAilDiff.TabIndex = 5
        Me.gbAilDiff.TabStop = False
        '
        'chkAilDiff
        '
        Me.chkAilDiff.Checked = True
        Me.chkAilDiff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAilDiff.Location = New System.Drawing.Point(9, 0)
        Me.chkAilDiff.Name = "chkAilDiff"
        Me.chkAilDiff.Size = New System.Drawing.Size(160, 16)
        Me.chkAilDiff.TabIndex = 27
        Me.chkAilDiff.Text = "Aileron Differential Enable"
        Me.chkAilDiff.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(5, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 16)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "Aileron 2:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(5, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 16)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Aileron 1:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudAilDiff2
        '
        Me.nudAilDiff2.Location = New System.Drawing.Point(124, 94)
        Me.nudAilDiff2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiff2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiff2.Name = "nudAilDiff2"
        Me.nudAilDiff2.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiff2.TabIndex = 24
        Me.nudAilDiff2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiff3
        '
        Me.nudAilDiff3.Location = New System.Drawing.Point(68, 94)
        Me.nudAilDiff3.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiff3.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiff3.Name = "nudAilDiff3"
        Me.nudAilDiff3.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiff3.TabIndex = 23
        Me.nudAilDiff3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiff0
        '
        Me.nudAilDiff0.Location = New System.Drawing.Point(124, 70)
        Me.nudAilDiff0.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiff0.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiff0.Name = "nudAilDiff0"
        Me.nudAilDiff0.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiff0.TabIndex = 22
        Me.nudAilDiff0.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudAilDiff1
        '
        Me.nudAilDiff1.Location = New System.Drawing.Point(68, 70)
        Me.nudAilDiff1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudAilDiff1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudAilDiff1.Name = "nudAilDiff1"
        Me.nudAilDiff1.Size = New System.Drawing.Size(48, 20)
        Me.nudAilDiff1.TabIndex = 21
        Me.nudAilDiff1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(124, 54)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 16)
        Me.Label29.TabIndex = 20
        Me.Label29.Text = "Right"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(68, 54)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(32, 16)
        Me.Label30.TabIndex = 19
        Me.Label30.Text = "Left"
        '
        'dudOffset
        '
        Me.dudOffset.Items.Add("Normal")
        Me.dudOffset.Items.Add("Offset 1")
        Me.dudOffset.Items.Add("Offset 2")
        Me.dudOffset.Items.Add("Offset 3")
        Me.dudOffset.Location = New System.Drawing.Point(68, 25)
        Me.dudOffset.Name = "dudOffset"
        Me.dudOffset.Size = New System.Drawing.Size(62, 20)
        Me.dudOffset.TabIndex = 18
        Me.dudOffset.Text = "Normal"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 14)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Offset:"
        '
        'ucGlid3AilDiff
        '
        Me.Controls.Add(Me.gbAilDiff)
        Me.DockPadding.Top = 2
        Me.Name = "ucGlid3AilDiff"
        Me.Size = New System.Drawing.Size(184, 128)
        Me.gbAilDiff.ResumeLayout(False)
        CType(Me.nudAilDiff2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiff3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiff0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAilDiff1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
