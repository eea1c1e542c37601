Partial Class TabCondTX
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tpModel As System.Windows.Forms.TabPage
    Friend WithEvents tcCommon As System.Windows.Forms.TabControl
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents pnlGeneral As System.Windows.Forms.Panel
    Friend WithEvents gbModulation As System.Windows.Forms.GroupBox
    Friend WithEvents rbPCM As System.Windows.Forms.RadioButton
    Friend WithEvents rbPPM As System.Windows.Forms.RadioButton
    Friend WithEvents txtModelName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbAuxChannel9 As System.Windows.Forms.GroupBox
    Friend WithEvents rbChannel9Reverse As System.Windows.Forms.RadioButton
    Friend WithEvents rbChannel9Normal As System.Windows.Forms.RadioButton
    Friend WithEvents pnlFailSafe As System.Windows.Forms.Panel
    Friend WithEvents btnResetFailsafes As System.Windows.Forms.Button
    Friend WithEvents nudFS7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudFS0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents clbFailsafe As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents clbReverse As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As CampEdit.ucTimer
    Friend WithEvents Timer2 As CampEdit.ucTimer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FNCs As CampEdit.ucFNCs
    Friend WithEvents switchCh9 As ucSwitchControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcCommon = New System.Windows.Forms.TabControl
        Me.tpModel = New System.Windows.Forms.TabPage
        Me.pnlGeneral = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New CampEdit.ucTimer
        Me.Timer2 = New CampEdit.ucTimer
        Me.FNCs = New CampEdit.ucFNCs
        Me.pnlFailSafe = New System.Windows.Forms.Panel
        Me.clbReverse = New System.Windows.Forms.CheckedListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnResetFailsafes = New System.Windows.Forms.Button
        Me.nudFS7 = New System.Windows.Forms.NumericUpDown
        Me.nudFS6 = New System.Windows.Forms.NumericUpDown
        Me.nudFS5 = New System.Windows.Forms.NumericUpDown
        Me.nudFS4 = New System.Windows.Forms.NumericUpDown
        Me.nudFS3 = New System.Windows.Forms.NumericUpDown
        Me.nudFS2 = New System.Windows.Forms.NumericUpDown
        Me.nudFS1 = New System.Windows.Forms.NumericUpDown
        Me.nudFS0 = New System.Windows.Forms.NumericUpDown
        Me.clbFailsafe = New System.Windows.Forms.CheckedListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.gbAuxChannel9 = New System.Windows.Forms.GroupBox
        Me.switchCh9 = New CampEdit.ucSwitchControl
        Me.rbChannel9Reverse = New System.Windows.Forms.RadioButton
        Me.rbChannel9Normal = New System.Windows.Forms.RadioButton
        Me.gbModulation = New System.Windows.Forms.GroupBox
        Me.rbPCM = New System.Windows.Forms.RadioButton
        Me.rbPPM = New System.Windows.Forms.RadioButton
        Me.txtModelName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCondition = New System.Windows.Forms.Label
        Me.cboCondition = New System.Windows.Forms.ComboBox
        Me.tcCommon.SuspendLayout()
        Me.tpModel.SuspendLayout()
        Me.pnlGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFailSafe.SuspendLayout()
        CType(Me.nudFS7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAuxChannel9.SuspendLayout()
        Me.gbModulation.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcCommon
        '
        Me.tcCommon.Controls.Add(Me.tpModel)
        Me.tcCommon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcCommon.Location = New System.Drawing.Point(0, 25)
        Me.tcCommon.Name = "tcCommon"
        Me.tcCommon.SelectedIndex = 0
        Me.tcCommon.Size = New System.Drawing.Size(880, 599)
        Me.tcCommon.TabIndex = 0
        '
        'tpModel
        '
        Me.tpModel.Controls.Add(Me.pnlGeneral)
        Me.tpModel.Location = New System.Drawing.Point(4, 22)
        Me.tpModel.Name = "tpModel"
        Me.tpModel.Size = New System.Drawing.Size(872, 573)
        Me.tpModel.TabIndex = 0
        Me.tpModel.Text = "Model"
        '
        'pnlGeneral
        '
        Me.pnlGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.pnlGeneral.Controls.Add(Me.GroupBox1)
        Me.pnlGeneral.Controls.Add(Me.FNCs)
        Me.pnlGeneral.Controls.Add(Me.pnlFailSafe)
        Me.pnlGeneral.Controls.Add(Me.gbAuxChannel9)
        Me.pnlGeneral.Controls.Add(Me.gbModulation)
        Me.pnlGeneral.Controls.Add(Me.txtModelName)
        Me.pnlGeneral.Controls.Add(Me.Label1)
        Me.pnlGeneral.Location = New System.Drawing.Point(6, 2)
        Me.pnlGeneral.Name = "pnlGeneral"
        Me.pnlGeneral.Size = New System.Drawing.Size(850, 358)
        Me.pnlGeneral.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Timer1)
        Me.GroupBox1.Controls.Add(Me.Timer2)
        Me.GroupBox1.Location = New System.Drawing.Point(507, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 216)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TIM (Timers)"
        '
        'Timer1
        '
        Me.Timer1.DockPadding.Top = 2
        Me.Timer1.Location = New System.Drawing.Point(8, 16)
        Me.Timer1.Name = "Timer1"
        Me.Timer1.ShowModel = False
        Me.Timer1.Size = New System.Drawing.Size(276, 96)
        Me.Timer1.TabIndex = 58
        Me.Timer1.Title = "Timer 1"
        '
        'Timer2
        '
        Me.Timer2.DockPadding.Top = 2
        Me.Timer2.Location = New System.Drawing.Point(8, 112)
        Me.Timer2.Name = "Timer2"
        Me.Timer2.ShowModel = False
        Me.Timer2.Size = New System.Drawing.Size(276, 96)
        Me.Timer2.TabIndex = 59
        Me.Timer2.Title = "Timer 2"
        '
        'FNCs
        '
        Me.FNCs.DockPadding.Top = 2
        Me.FNCs.Location = New System.Drawing.Point(3, 224)
        Me.FNCs.Name = "FNCs"
        Me.FNCs.Size = New System.Drawing.Size(586, 106)
        Me.FNCs.TabIndex = 60
        '
        'pnlFailSafe
        '
        Me.pnlFailSafe.Controls.Add(Me.clbReverse)
        Me.pnlFailSafe.Controls.Add(Me.Label6)
        Me.pnlFailSafe.Controls.Add(Me.Label2)
        Me.pnlFailSafe.Controls.Add(Me.btnResetFailsafes)
        Me.pnlFailSafe.Controls.Add(Me.nudFS7)
        Me.pnlFailSafe.Controls.Add(Me.nudFS6)
        Me.pnlFailSafe.Controls.Add(Me.nudFS5)
        Me.pnlFailSafe.Controls.Add(Me.nudFS4)
        Me.pnlFailSafe.Controls.Add(Me.nudFS3)
        Me.pnlFailSafe.Controls.Add(Me.nudFS2)
        Me.pnlFailSafe.Controls.Add(Me.nudFS1)
        Me.pnlFailSafe.Controls.Add(Me.nudFS0)
        Me.pnlFailSafe.Controls.Add(Me.clbFailsafe)
        Me.pnlFailSafe.Controls.Add(Me.Label7)
        Me.pnlFailSafe.Location = New System.Drawing.Point(154, 0)
        Me.pnlFailSafe.Name = "pnlFailSafe"
        Me.pnlFailSafe.Size = New System.Drawing.Size(339, 226)
        Me.pnlFailSafe.TabIndex = 57
        '
        'clbReverse
        '
        Me.clbReverse.CheckOnClick = True
        Me.clbReverse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbReverse.Items.AddRange(New Object() {"1   Aileron", "2   Elevator", "3   Throttle", "4   Rudder", "5   Gear/Gyro", "6   Flaps/Pitch", "7   Aux 1", "8   Aux 2"})
        Me.clbReverse.Location = New System.Drawing.Point(200, 24)
        Me.clbReverse.Name = "clbReverse"
        Me.clbReverse.Size = New System.Drawing.Size(136, 172)
        Me.clbReverse.TabIndex = 53
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(200, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "REV (Reverse)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "Value"
        '
        'btnResetFailsafes
        '
        Me.btnResetFailsafes.Location = New System.Drawing.Point(88, 200)
        Me.btnResetFailsafes.Name = "btnResetFailsafes"
        Me.btnResetFailsafes.Size = New System.Drawing.Size(96, 23)
        Me.btnResetFailsafes.TabIndex = 50
        Me.btnResetFailsafes.Text = "Reset Failsafes"
        '
        'nudFS7
        '
        Me.nudFS7.Location = New System.Drawing.Point(136, 175)
        Me.nudFS7.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS7.Name = "nudFS7"
        Me.nudFS7.Size = New System.Drawing.Size(48, 20)
        Me.nudFS7.TabIndex = 19
        '
        'nudFS6
        '
        Me.nudFS6.Location = New System.Drawing.Point(136, 154)
        Me.nudFS6.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS6.Name = "nudFS6"
        Me.nudFS6.Size = New System.Drawing.Size(48, 20)
        Me.nudFS6.TabIndex = 18
        '
        'nudFS5
        '
        Me.nudFS5.Location = New System.Drawing.Point(136, 133)
        Me.nudFS5.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS5.Name = "nudFS5"
        Me.nudFS5.Size = New System.Drawing.Size(48, 20)
        Me.nudFS5.TabIndex = 17
        '
        'nudFS4
        '
        Me.nudFS4.Location = New System.Drawing.Point(136, 112)
        Me.nudFS4.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS4.Name = "nudFS4"
        Me.nudFS4.Size = New System.Drawing.Size(48, 20)
        Me.nudFS4.TabIndex = 16
        '
        'nudFS3
        '
        Me.nudFS3.Location = New System.Drawing.Point(136, 91)
        Me.nudFS3.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS3.Name = "nudFS3"
        Me.nudFS3.Size = New System.Drawing.Size(48, 20)
        Me.nudFS3.TabIndex = 15
        '
        'nudFS2
        '
        Me.nudFS2.Location = New System.Drawing.Point(136, 70)
        Me.nudFS2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS2.Name = "nudFS2"
        Me.nudFS2.Size = New System.Drawing.Size(48, 20)
        Me.nudFS2.TabIndex = 14
        '
        'nudFS1
        '
        Me.nudFS1.Location = New System.Drawing.Point(136, 49)
        Me.nudFS1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS1.Name = "nudFS1"
        Me.nudFS1.Size = New System.Drawing.Size(48, 20)
        Me.nudFS1.TabIndex = 13
        '
        'nudFS0
        '
        Me.nudFS0.Location = New System.Drawing.Point(136, 28)
        Me.nudFS0.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS0.Name = "nudFS0"
        Me.nudFS0.Size = New System.Drawing.Size(48, 20)
        Me.nudFS0.TabIndex = 12
        '
        'clbFailsafe
        '
        Me.clbFailsafe.CheckOnClick = True
        Me.clbFailsafe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbFailsafe.Items.AddRange(New Object() {"1   Aileron", "2   Elevator", "3   Throttle", "4   Rudder", "5   Gear/Gyro", "6   Flaps/Pitch", "7   Aux 1", "8   Aux 2"})
        Me.clbFailsafe.Location = New System.Drawing.Point(0, 24)
        Me.clbFailsafe.Name = "clbFailsafe"
        Me.clbFailsafe.Size = New System.Drawing.Size(187, 172)
        Me.clbFailsafe.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(0, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "F/S (Failsafe)"
        '
        'gbAuxChannel9
        '
        Me.gbAuxChannel9.Controls.Add(Me.switchCh9)
        Me.gbAuxChannel9.Controls.Add(Me.rbChannel9Reverse)
        Me.gbAuxChannel9.Controls.Add(Me.rbChannel9Normal)
        Me.gbAuxChannel9.Enabled = False
        Me.gbAuxChannel9.Location = New System.Drawing.Point(592, 226)
        Me.gbAuxChannel9.Name = "gbAuxChannel9"
        Me.gbAuxChannel9.Size = New System.Drawing.Size(208, 104)
        Me.gbAuxChannel9.TabIndex = 56
        Me.gbAuxChannel9.TabStop = False
        Me.gbAuxChannel9.Text = "CH9 (Channel 9)"
        '
        'switchCh9
        '
        Me.switchCh9.DockPadding.Top = 2
        Me.switchCh9.Location = New System.Drawing.Point(8, 18)
        Me.switchCh9.Name = "switchCh9"
        Me.switchCh9.Size = New System.Drawing.Size(192, 22)
        Me.switchCh9.StickPositionEnabled = False
        Me.switchCh9.StickPositionVisible = True
        Me.switchCh9.SwitchPosEnabled = True
        Me.switchCh9.TabIndex = 59
        Me.switchCh9.Title = "Switch:"
        '
        'rbChannel9Reverse
        '
        Me.rbChannel9Reverse.Location = New System.Drawing.Point(104, 56)
        Me.rbChannel9Reverse.Name = "rbChannel9Reverse"
        Me.rbChannel9Reverse.Size = New System.Drawing.Size(64, 24)
        Me.rbChannel9Reverse.TabIndex = 58
        Me.rbChannel9Reverse.Text = "Reverse"
        '
        'rbChannel9Normal
        '
        Me.rbChannel9Normal.Checked = True
        Me.rbChannel9Normal.Location = New System.Drawing.Point(40, 56)
        Me.rbChannel9Normal.Name = "rbChannel9Normal"
        Me.rbChannel9Normal.Size = New System.Drawing.Size(64, 24)
        Me.rbChannel9Normal.TabIndex = 57
        Me.rbChannel9Normal.TabStop = True
        Me.rbChannel9Normal.Text = "Normal"
        '
        'gbModulation
        '
        Me.gbModulation.Controls.Add(Me.rbPCM)
        Me.gbModulation.Controls.Add(Me.rbPPM)
        Me.gbModulation.Location = New System.Drawing.Point(2, 80)
        Me.gbModulation.Name = "gbModulation"
        Me.gbModulation.Size = New System.Drawing.Size(144, 117)
        Me.gbModulation.TabIndex = 2
        Me.gbModulation.TabStop = False
        Me.gbModulation.Text = "PMD (Modulation)"
        '
        'rbPCM
        '
        Me.rbPCM.Checked = True
        Me.rbPCM.Location = New System.Drawing.Point(8, 64)
        Me.rbPCM.Name = "rbPCM"
        Me.rbPCM.Size = New System.Drawing.Size(131, 24)
        Me.rbPCM.TabIndex = 1
        Me.rbPCM.TabStop = True
        Me.rbPCM.Text = "PCM (Pusle Code)"
        '
        'rbPPM
        '
        Me.rbPPM.Location = New System.Drawing.Point(8, 32)
        Me.rbPPM.Name = "rbPPM"
        Me.rbPPM.Size = New System.Drawing.Size(129, 24)
        Me.rbPPM.TabIndex = 0
        Me.rbPPM.Text = "PPM (Pulse Position)"
        '
        'txtModelName
        '
        Me.txtModelName.Location = New System.Drawing.Point(80, 24)
        Me.txtModelName.MaxLength = 12
        Me.txtModelName.Name = "txtModelName"
        Me.txtModelName.Size = New System.Drawing.Size(64, 20)
        Me.txtModelName.TabIndex = 0
        Me.txtModelName.Text = "txtModelName"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MNA (Name):"
        '
        'lblCondition
        '
        Me.lblCondition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCondition.Location = New System.Drawing.Point(688, 6)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(104, 16)
        Me.lblCondition.TabIndex = 1
        Me.lblCondition.Text = "CSL (Condition):"
        Me.lblCondition.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboCondition
        '
        Me.cboCondition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCondition.Location = New System.Drawing.Point(797, 3)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(80, 21)
        Me.cboCondition.TabIndex = 2
        Me.cboCondition.Text = "NORML"
        '
        'TabCondTX
        '
        Me.Controls.Add(Me.cboCondition)
        Me.Controls.Add(Me.lblCondition)
        Me.Controls.Add(Me.tcCommon)
        Me.DockPadding.Top = 25
        Me.Name = "TabCondTX"
        Me.Size = New System.Drawing.Size(880, 624)
        Me.tcCommon.ResumeLayout(False)
        Me.tpModel.ResumeLayout(False)
        Me.pnlGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.pnlFailSafe.ResumeLayout(False)
        CType(Me.nudFS7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAuxChannel9.ResumeLayout(False)
        Me.gbModulation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
