<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucRateControl
    Inherits ucBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents gbMain As System.Windows.Forms.GroupBox
    Friend WithEvents nudExpoR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudExpoL As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudRateR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRateL As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbMain = New System.Windows.Forms.GroupBox
        Me.nudExpoR = New System.Windows.Forms.NumericUpDown
        Me.nudExpoL = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudRateR = New System.Windows.Forms.NumericUpDown
        Me.nudRateL = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.gbMain.SuspendLayout()
        CType(Me.nudExpoR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExpoL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRateR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRateL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbMain
        '
        Me.gbMain.Controls.Add(Me.nudExpoR)
        Me.gbMain.Controls.Add(Me.nudExpoL)
        Me.gbMain.Controls.Add(Me.Label4)
        Me.gbMain.Controls.Add(Me.Label3)
        Me.gbMain.Controls.Add(Me.Label2)
        Me.gbMain.Controls.Add(Me.nudRateR)
        Me.gbMain.Controls.Add(Me.nudRateL)
        Me.gbMain.Controls.Add(Me.Label1)
        Me.gbMain.Location = New System.Drawing.Point(1, 0)
        Me.gbMain.Name = "gbMain"
        Me.gbMain.Size = New System.Drawing.Size(168, 80)
        Me.gbMain.TabIndex = 8
        Me.gbMain.TabStop = False
        Me.gbMain.Text = "Title"
        '
        'nudExpoR
        '
        Me.nudExpoR.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.nudExpoR, "Refers to the stick position when moved right or down, not the control surface dir" & _
                "ection")
        Me.nudExpoR.Location = New System.Drawing.Point(106, 55)
        Me.nudExpoR.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudExpoR.Name = "nudExpoR"
        Me.HelpProvider1.SetShowHelp(Me.nudExpoR, True)
        Me.nudExpoR.Size = New System.Drawing.Size(48, 20)
        Me.nudExpoR.TabIndex = 15
        '
        'nudExpoL
        '
        Me.nudExpoL.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.nudExpoL, "Refers to the stick position when moved left or up, not the control surface direct" & _
                "ion")
        Me.nudExpoL.Location = New System.Drawing.Point(50, 55)
        Me.nudExpoL.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudExpoL.Name = "nudExpoL"
        Me.HelpProvider1.SetShowHelp(Me.nudExpoL, True)
        Me.nudExpoL.Size = New System.Drawing.Size(48, 20)
        Me.nudExpoL.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 23)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Expo:"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(106, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Right/Up"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(49, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Left/Down"
        '
        'nudRateR
        '
        Me.nudRateR.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.nudRateR, "Refers to the stick position when moved right or down, not the control surface dir" & _
                "ection")
        Me.nudRateR.Location = New System.Drawing.Point(106, 31)
        Me.nudRateR.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudRateR.Name = "nudRateR"
        Me.HelpProvider1.SetShowHelp(Me.nudRateR, True)
        Me.nudRateR.Size = New System.Drawing.Size(48, 20)
        Me.nudRateR.TabIndex = 10
        '
        'nudRateL
        '
        Me.nudRateL.Enabled = False
        Me.HelpProvider1.SetHelpString(Me.nudRateL, "Refers to the stick position when moved left or up, not the control surface direct" & _
                "ion")
        Me.nudRateL.Location = New System.Drawing.Point(50, 31)
        Me.nudRateL.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudRateL.Name = "nudRateL"
        Me.HelpProvider1.SetShowHelp(Me.nudRateL, True)
        Me.nudRateL.Size = New System.Drawing.Size(48, 20)
        Me.nudRateL.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Rate:"
        '
        'ucRateControl
        '
        Me.Controls.Add(Me.gbMain)
        Me.Name = "ucRateControl"
        Me.Size = New System.Drawing.Size(168, 80)
        Me.gbMain.ResumeLayout(False)
        CType(Me.nudExpoR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExpoL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRateR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRateL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
