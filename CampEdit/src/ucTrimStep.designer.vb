<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTrimStep
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbTrimStep As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudTrS3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudTrS2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudTrS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudTrS0 As System.Windows.Forms.NumericUpDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbTrimStep = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudTrS3 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudTrS2 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudTrS1 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudTrS0 = New System.Windows.Forms.NumericUpDown
        Me.gbTrimStep.SuspendLayout()
        CType(Me.nudTrS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrS0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbTrimStep
        '
        Me.gbTrimStep.Controls.Add(Me.Label5)
        Me.gbTrimStep.Controls.Add(Me.nudTrS3)
        Me.gbTrimStep.Controls.Add(Me.Label4)
        Me.gbTrimStep.Controls.Add(Me.nudTrS2)
        Me.gbTrimStep.Controls.Add(Me.Label3)
        Me.gbTrimStep.Controls.Add(Me.nudTrS1)
        Me.gbTrimStep.Controls.Add(Me.Label2)
        Me.gbTrimStep.Controls.Add(Me.nudTrS0)
        Me.gbTrimStep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbTrimStep.Location = New System.Drawing.Point(0, 0)
        Me.gbTrimStep.Name = "gbTrimStep"
        Me.gbTrimStep.Size = New System.Drawing.Size(272, 88)
        Me.gbTrimStep.TabIndex = 6
        Me.gbTrimStep.TabStop = False
        Me.gbTrimStep.Text = "Trim Step"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(144, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Rudder:"
        '
        'nudTrS3
        '
        Me.nudTrS3.Location = New System.Drawing.Point(200, 55)
        Me.nudTrS3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTrS3.Name = "nudTrS3"
        Me.nudTrS3.Size = New System.Drawing.Size(56, 20)
        Me.nudTrS3.TabIndex = 6
        Me.nudTrS3.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Throttle:"
        '
        'nudTrS2
        '
        Me.nudTrS2.Location = New System.Drawing.Point(72, 55)
        Me.nudTrS2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTrS2.Name = "nudTrS2"
        Me.nudTrS2.Size = New System.Drawing.Size(56, 20)
        Me.nudTrS2.TabIndex = 4
        Me.nudTrS2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(144, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Elevator:"
        '
        'nudTrS1
        '
        Me.nudTrS1.Location = New System.Drawing.Point(200, 23)
        Me.nudTrS1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTrS1.Name = "nudTrS1"
        Me.nudTrS1.Size = New System.Drawing.Size(56, 20)
        Me.nudTrS1.TabIndex = 2
        Me.nudTrS1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Aileron:"
        '
        'nudTrS0
        '
        Me.nudTrS0.Location = New System.Drawing.Point(72, 23)
        Me.nudTrS0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudTrS0.Name = "nudTrS0"
        Me.nudTrS0.Size = New System.Drawing.Size(56, 20)
        Me.nudTrS0.TabIndex = 0
        Me.nudTrS0.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ucTrimStep
        '
        Me.Controls.Add(Me.gbTrimStep)
        Me.Name = "ucTrimStep"
        Me.Size = New System.Drawing.Size(272, 88)
        Me.gbTrimStep.ResumeLayout(False)
        CType(Me.nudTrS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrS0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
