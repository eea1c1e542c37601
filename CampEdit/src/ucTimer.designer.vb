<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucTimer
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
    Friend WithEvents gbTimer As System.Windows.Forms.GroupBox
    Friend WithEvents nudTimerSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTimerMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbTimerUp As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerDown As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerModel As System.Windows.Forms.RadioButton
    Friend WithEvents pnlMod As System.Windows.Forms.Panel
    Friend WithEvents chkTimerCountDown As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Switch As ucSwitchControl

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbTimer = New System.Windows.Forms.GroupBox
        Me.chkTimerCountDown = New System.Windows.Forms.CheckBox
        Me.pnlMod = New System.Windows.Forms.Panel
        Me.rbTimerModel = New System.Windows.Forms.RadioButton
        Me.rbTimerDown = New System.Windows.Forms.RadioButton
        Me.rbTimerUp = New System.Windows.Forms.RadioButton
        Me.Switch = New ucSwitchControl
        Me.nudTimerSeconds = New System.Windows.Forms.NumericUpDown
        Me.nudTimerMinutes = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.gbTimer.SuspendLayout()
        Me.pnlMod.SuspendLayout()
        CType(Me.nudTimerSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimerMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbTimer
        '
        Me.gbTimer.Controls.Add(Me.chkTimerCountDown)
        Me.gbTimer.Controls.Add(Me.pnlMod)
        Me.gbTimer.Controls.Add(Me.Switch)
        Me.gbTimer.Controls.Add(Me.nudTimerSeconds)
        Me.gbTimer.Controls.Add(Me.nudTimerMinutes)
        Me.gbTimer.Controls.Add(Me.Label24)
        Me.gbTimer.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbTimer.Location = New System.Drawing.Point(0, 2)
        Me.gbTimer.Name = "gbTimer"
        Me.gbTimer.Size = New System.Drawing.Size(288, 94)
        Me.gbTimer.TabIndex = 7
        Me.gbTimer.TabStop = False
        Me.gbTimer.Text = "Timer"
        '
        'chkTimerCountDown
        '
        Me.chkTimerCountDown.Location = New System.Drawing.Point(216, 13)
        Me.chkTimerCountDown.Name = "chkTimerCountDown"
        Me.chkTimerCountDown.Size = New System.Drawing.Size(56, 24)
        Me.chkTimerCountDown.TabIndex = 0
        Me.chkTimerCountDown.Text = "Down"
        '
        'pnlMod
        '
        Me.pnlMod.Controls.Add(Me.rbTimerModel)
        Me.pnlMod.Controls.Add(Me.rbTimerDown)
        Me.pnlMod.Controls.Add(Me.rbTimerUp)
        Me.pnlMod.Location = New System.Drawing.Point(208, 14)
        Me.pnlMod.Name = "pnlMod"
        Me.pnlMod.Size = New System.Drawing.Size(72, 74)
        Me.pnlMod.TabIndex = 15
        '
        'rbTimerModel
        '
        Me.rbTimerModel.Location = New System.Drawing.Point(8, 8)
        Me.rbTimerModel.Name = "rbTimerModel"
        Me.rbTimerModel.Size = New System.Drawing.Size(72, 24)
        Me.rbTimerModel.TabIndex = 12
        Me.rbTimerModel.Text = "Model"
        '
        'rbTimerDown
        '
        Me.rbTimerDown.Location = New System.Drawing.Point(8, 48)
        Me.rbTimerDown.Name = "rbTimerDown"
        Me.rbTimerDown.Size = New System.Drawing.Size(72, 24)
        Me.rbTimerDown.TabIndex = 14
        Me.rbTimerDown.Text = "Down"
        '
        'rbTimerUp
        '
        Me.rbTimerUp.Location = New System.Drawing.Point(8, 28)
        Me.rbTimerUp.Name = "rbTimerUp"
        Me.rbTimerUp.Size = New System.Drawing.Size(72, 24)
        Me.rbTimerUp.TabIndex = 13
        Me.rbTimerUp.Text = "Up"
        '
        'Switch
        '
        Me.Switch.DockPadding.Top = 2
        Me.Switch.Location = New System.Drawing.Point(12, 40)
        Me.Switch.Name = "Switch"
        Me.Switch.Size = New System.Drawing.Size(200, 48)
        Me.Switch.StickPositionEnabled = True
        Me.Switch.SwitchPosEnabled = True
        Me.Switch.TabIndex = 8
        Me.Switch.Title = "Switch:"
        '
        'nudTimerSeconds
        '
        Me.nudTimerSeconds.Location = New System.Drawing.Point(165, 16)
        Me.nudTimerSeconds.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudTimerSeconds.Name = "nudTimerSeconds"
        Me.nudTimerSeconds.Size = New System.Drawing.Size(40, 20)
        Me.nudTimerSeconds.TabIndex = 7
        '
        'nudTimerMinutes
        '
        Me.nudTimerMinutes.Location = New System.Drawing.Point(118, 16)
        Me.nudTimerMinutes.Name = "nudTimerMinutes"
        Me.nudTimerMinutes.Size = New System.Drawing.Size(40, 20)
        Me.nudTimerMinutes.TabIndex = 6
        Me.nudTimerMinutes.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 16)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Timer Setting:"
        '
        'ucTimer
        '
        Me.Controls.Add(Me.gbTimer)
        Me.DockPadding.Top = 2
        Me.Name = "ucTimer"
        Me.Size = New System.Drawing.Size(288, 96)
        Me.gbTimer.ResumeLayout(False)
        Me.pnlMod.ResumeLayout(False)
        CType(Me.nudTimerSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimerMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
