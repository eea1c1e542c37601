<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAilToFlap
    Inherits CampEdit.ucBase

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbFlap2Ail As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Switch As CampEdit.ucSwitchControl
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nudFlap1R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlap1L As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlap2R As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFlap2L As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbFlap2Ail = New System.Windows.Forms.GroupBox
        Me.nudFlap2R = New System.Windows.Forms.NumericUpDown
        Me.nudFlap2L = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Switch = New CampEdit.ucSwitchControl
        Me.nudFlap1R = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nudFlap1L = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbFlap2Ail.SuspendLayout()
        CType(Me.nudFlap2R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlap2L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlap1R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFlap1L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Location = New System.Drawing.Point(9, 0)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(103, 16)
        Me.chkEnable.TabIndex = 0
        Me.chkEnable.Text = "Aileron To Flap"
        '
        'gbFlap2Ail
        '
        Me.gbFlap2Ail.Controls.Add(Me.nudFlap2R)
        Me.gbFlap2Ail.Controls.Add(Me.nudFlap2L)
        Me.gbFlap2Ail.Controls.Add(Me.Label4)
        Me.gbFlap2Ail.Controls.Add(Me.Label3)
        Me.gbFlap2Ail.Controls.Add(Me.Switch)
        Me.gbFlap2Ail.Controls.Add(Me.nudFlap1R)
        Me.gbFlap2Ail.Controls.Add(Me.Label2)
        Me.gbFlap2Ail.Controls.Add(Me.nudFlap1L)
        Me.gbFlap2Ail.Controls.Add(Me.Label1)
        Me.gbFlap2Ail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFlap2Ail.Location = New System.Drawing.Point(0, 2)
        Me.gbFlap2Ail.Name = "gbFlap2Ail"
        Me.gbFlap2Ail.Size = New System.Drawing.Size(208, 126)
        Me.gbFlap2Ail.TabIndex = 1
        Me.gbFlap2Ail.TabStop = False
        '
        'nudFlap2R
        '
        Me.nudFlap2R.Location = New System.Drawing.Point(128, 68)
        Me.nudFlap2R.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap2R.Name = "nudFlap2R"
        Me.nudFlap2R.Size = New System.Drawing.Size(54, 20)
        Me.nudFlap2R.TabIndex = 8
        '
        'nudFlap2L
        '
        Me.nudFlap2L.Location = New System.Drawing.Point(60, 68)
        Me.nudFlap2L.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap2L.Name = "nudFlap2L"
        Me.nudFlap2L.Size = New System.Drawing.Size(54, 20)
        Me.nudFlap2L.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Flap 2:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(128, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Right"
        '
        'Switch
        '
        Me.Switch.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.Switch.DockPadding.Top = 2
        Me.Switch.Location = New System.Drawing.Point(8, 95)
        Me.Switch.Name = "Switch"
        Me.Switch.Size = New System.Drawing.Size(192, 25)
        Me.Switch.StickPositionEnabled = True
        Me.Switch.SwitchPosEnabled = True
        Me.Switch.TabIndex = 4
        Me.Switch.Title = "Switch:"
        '
        'nudFlap1R
        '
        Me.nudFlap1R.Location = New System.Drawing.Point(128, 42)
        Me.nudFlap1R.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap1R.Name = "nudFlap1R"
        Me.nudFlap1R.Size = New System.Drawing.Size(54, 20)
        Me.nudFlap1R.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(59, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Left"
        '
        'nudFlap1L
        '
        Me.nudFlap1L.Location = New System.Drawing.Point(60, 42)
        Me.nudFlap1L.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFlap1L.Name = "nudFlap1L"
        Me.nudFlap1L.Size = New System.Drawing.Size(54, 20)
        Me.nudFlap1L.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Flap 1:"
        '
        'ucAilToFlap
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbFlap2Ail)
        Me.DockPadding.Top = 2
        Me.Name = "ucAilToFlap"
        Me.Size = New System.Drawing.Size(208, 128)
        Me.gbFlap2Ail.ResumeLayout(False)
        CType(Me.nudFlap2R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlap2L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlap1R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFlap1L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
