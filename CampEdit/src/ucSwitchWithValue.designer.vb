<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSwitchWithValue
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
    Friend WithEvents Switch As ucSwitchControl
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents nudValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbControl As System.Windows.Forms.GroupBox

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbControl = New System.Windows.Forms.GroupBox
        Me.Switch = New ucSwitchControl
        Me.lblValue = New System.Windows.Forms.Label
        Me.nudValue = New System.Windows.Forms.NumericUpDown
        Me.gbControl.SuspendLayout()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Location = New System.Drawing.Point(8, -1)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(128, 19)
        Me.chkEnable.TabIndex = 12
        Me.chkEnable.Text = "Title Enable"
        '
        'gbControl
        '
        Me.gbControl.Controls.Add(Me.lblValue)
        Me.gbControl.Controls.Add(Me.nudValue)
        Me.gbControl.Controls.Add(Me.Switch)
        Me.gbControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbControl.Location = New System.Drawing.Point(0, 2)
        Me.gbControl.Name = "gbControl"
        Me.gbControl.Size = New System.Drawing.Size(216, 102)
        Me.gbControl.TabIndex = 11
        Me.gbControl.TabStop = False
        '
        'Switch
        '
        Me.Switch.DockPadding.Top = 2
        Me.Switch.Location = New System.Drawing.Point(6, 23)
        Me.Switch.Name = "Switch"
        Me.Switch.Size = New System.Drawing.Size(200, 48)
        Me.Switch.StickPositionEnabled = True
        Me.Switch.StickPositionVisible = True
        Me.Switch.SwitchPosEnabled = True
        Me.Switch.TabIndex = 9
        Me.Switch.Title = "Switch:"
        '
        'lblValue
        '
        Me.lblValue.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.lblValue.Location = New System.Drawing.Point(4, 75)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(80, 16)
        Me.lblValue.TabIndex = 8
        Me.lblValue.Text = "Offset:"
        '
        'nudValue
        '
        Me.nudValue.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.nudValue.Location = New System.Drawing.Point(110, 73)
        Me.nudValue.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudValue.Minimum = New Decimal(New Integer() {128, 0, 0, -2147483648})
        Me.nudValue.Name = "nudValue"
        Me.nudValue.Size = New System.Drawing.Size(90, 20)
        Me.nudValue.TabIndex = 7
        '
        'ucSwitchWithValue
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbControl)
        Me.DockPadding.Top = 2
        Me.Name = "ucSwitchWithValue"
        Me.Size = New System.Drawing.Size(216, 104)
        Me.gbControl.ResumeLayout(False)
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
