<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSnapRoll
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbSnapRoll As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents nudSR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSR0 As System.Windows.Forms.NumericUpDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbSnapRoll = New System.Windows.Forms.GroupBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.nudSR2 = New System.Windows.Forms.NumericUpDown
        Me.nudSR1 = New System.Windows.Forms.NumericUpDown
        Me.nudSR0 = New System.Windows.Forms.NumericUpDown
        Me.gbSnapRoll.SuspendLayout()
        CType(Me.nudSR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSR0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSnapRoll
        '
        Me.gbSnapRoll.Controls.Add(Me.Label55)
        Me.gbSnapRoll.Controls.Add(Me.Label56)
        Me.gbSnapRoll.Controls.Add(Me.Label57)
        Me.gbSnapRoll.Controls.Add(Me.nudSR2)
        Me.gbSnapRoll.Controls.Add(Me.nudSR1)
        Me.gbSnapRoll.Controls.Add(Me.nudSR0)
        Me.gbSnapRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSnapRoll.Location = New System.Drawing.Point(0, 0)
        Me.gbSnapRoll.Name = "gbSnapRoll"
        Me.gbSnapRoll.Size = New System.Drawing.Size(128, 96)
        Me.gbSnapRoll.TabIndex = 23
        Me.gbSnapRoll.TabStop = False
        Me.gbSnapRoll.Text = "Rate"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(15, 64)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(48, 16)
        Me.Label55.TabIndex = 24
        Me.Label55.Text = "Rudder:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(7, 40)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 16)
        Me.Label56.TabIndex = 23
        Me.Label56.Text = "Elevator:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(7, 16)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(56, 16)
        Me.Label57.TabIndex = 22
        Me.Label57.Text = "Aileron:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudSR2
        '
        Me.nudSR2.Location = New System.Drawing.Point(71, 64)
        Me.nudSR2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudSR2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudSR2.Name = "nudSR2"
        Me.nudSR2.Size = New System.Drawing.Size(48, 20)
        Me.nudSR2.TabIndex = 21
        Me.nudSR2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudSR1
        '
        Me.nudSR1.Location = New System.Drawing.Point(71, 40)
        Me.nudSR1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudSR1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudSR1.Name = "nudSR1"
        Me.nudSR1.Size = New System.Drawing.Size(48, 20)
        Me.nudSR1.TabIndex = 20
        Me.nudSR1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudSR0
        '
        Me.nudSR0.Location = New System.Drawing.Point(71, 16)
        Me.nudSR0.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudSR0.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudSR0.Name = "nudSR0"
        Me.nudSR0.Size = New System.Drawing.Size(48, 20)
        Me.nudSR0.TabIndex = 19
        Me.nudSR0.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ucSnapRoll
        '
        Me.Controls.Add(Me.gbSnapRoll)
        Me.Name = "ucSnapRoll"
        Me.Size = New System.Drawing.Size(128, 96)
        Me.gbSnapRoll.ResumeLayout(False)
        CType(Me.nudSR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSR0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
