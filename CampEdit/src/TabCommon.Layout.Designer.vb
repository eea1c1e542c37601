Partial Public Class TabCommon
    Inherits ucBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TabCommon))
        Me.tcCommon = New System.Windows.Forms.TabControl
        Me.tpGeneral = New System.Windows.Forms.TabPage
        Me.picDial = New System.Windows.Forms.PictureBox
        Me.pnlGeneral = New System.Windows.Forms.Panel
        Me.TrimStep = New CampEdit.ucTrimStep
        Me.Timer3 = New CampEdit.ucTimer
        Me.Timer2 = New CampEdit.ucTimer
        Me.Timer1 = New CampEdit.ucTimer
        Me.gbModulation = New System.Windows.Forms.GroupBox
        Me.rbPCM = New System.Windows.Forms.RadioButton
        Me.rbPPM = New System.Windows.Forms.RadioButton
        Me.chkATL = New System.Windows.Forms.CheckBox
        Me.gbTrimDisplay = New System.Windows.Forms.GroupBox
        Me.rbTrimReversed = New System.Windows.Forms.RadioButton
        Me.rbTrimNormal = New System.Windows.Forms.RadioButton
        Me.gbAileron2Channel = New System.Windows.Forms.GroupBox
        Me.rbParamAil2Ch5 = New System.Windows.Forms.RadioButton
        Me.rbParamAil2Norm = New System.Windows.Forms.RadioButton
        Me.txtModelName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpServo = New System.Windows.Forms.TabPage
        Me.pnlServoPic = New System.Windows.Forms.Panel
        Me.picServoLead = New System.Windows.Forms.PictureBox
        Me.picServo = New System.Windows.Forms.PictureBox
        Me.pnlServo = New System.Windows.Forms.Panel
        Me.gbAuxChannel9 = New System.Windows.Forms.GroupBox
        Me.rbChannel9Reverse = New System.Windows.Forms.RadioButton
        Me.rbChannel9Normal = New System.Windows.Forms.RadioButton
        Me.Label62 = New System.Windows.Forms.Label
        Me.cboAux9 = New System.Windows.Forms.ComboBox
        Me.cboAux8 = New System.Windows.Forms.ComboBox
        Me.cboAux7 = New System.Windows.Forms.ComboBox
        Me.cboAux6 = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.cboAux5 = New System.Windows.Forms.ComboBox
        Me.btnResetSubtrims = New System.Windows.Forms.Button
        Me.btnResetTrims = New System.Windows.Forms.Button
        Me.btnResetATVs = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.nudSubTrim7 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim6 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim5 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim4 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim3 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim2 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim1 = New System.Windows.Forms.NumericUpDown
        Me.nudSubTrim0 = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.nudTrim3 = New System.Windows.Forms.NumericUpDown
        Me.nudTrim2 = New System.Windows.Forms.NumericUpDown
        Me.nudTrim1 = New System.Windows.Forms.NumericUpDown
        Me.nudTrim0 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nudATVH7 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH6 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH5 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH4 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH3 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH2 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH1 = New System.Windows.Forms.NumericUpDown
        Me.nudATVH0 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL7 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL6 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL5 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL4 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL3 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL2 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL1 = New System.Windows.Forms.NumericUpDown
        Me.nudATVL0 = New System.Windows.Forms.NumericUpDown
        Me.clbReverse = New System.Windows.Forms.CheckedListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tpFailSafe = New System.Windows.Forms.TabPage
        Me.pnlFSPic = New System.Windows.Forms.Panel
        Me.PicFS = New System.Windows.Forms.PictureBox
        Me.pnlFailSafe = New System.Windows.Forms.Panel
        Me.btnResetFailsafes = New System.Windows.Forms.Button
        Me.lblFailSafe = New System.Windows.Forms.Label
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
        Me.tpRates = New System.Windows.Forms.TabPage
        Me.pnlRates = New System.Windows.Forms.Panel
        Me.rcRudder = New CampEdit.ucRatesControl
        Me.rcThrottle = New CampEdit.ucRatesControl
        Me.rcElevator = New CampEdit.ucRatesControl
        Me.rcAileron = New CampEdit.ucRatesControl
        Me.tpACROThrottle = New System.Windows.Forms.TabPage
        Me.picCampac2 = New System.Windows.Forms.PictureBox
        Me.pnlA_Throttle = New System.Windows.Forms.Panel
        Me.A_IdleDown = New CampEdit.ucSwitchWithValue
        Me.A_ThrottleCut = New CampEdit.ucSwitchWithValue
        Me.chkThrottleDelayEnable = New System.Windows.Forms.CheckBox
        Me.gbThrottleDelay = New System.Windows.Forms.GroupBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.nudThrottleDelay = New System.Windows.Forms.NumericUpDown
        Me.mgA_Needle = New CampEdit.ucMultiGraph
        Me.tpEngineStart = New System.Windows.Forms.TabPage
        Me.picEngine = New System.Windows.Forms.PictureBox
        Me.gbEngineStarter = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboEngineStarterSwitch = New System.Windows.Forms.ComboBox
        Me.rbEGS7 = New System.Windows.Forms.RadioButton
        Me.rbEGS6 = New System.Windows.Forms.RadioButton
        Me.rbEGS5 = New System.Windows.Forms.RadioButton
        Me.rbEGS4 = New System.Windows.Forms.RadioButton
        Me.rbEGS3 = New System.Windows.Forms.RadioButton
        Me.rbEGS2 = New System.Windows.Forms.RadioButton
        Me.rbEGS1 = New System.Windows.Forms.RadioButton
        Me.rbEGS0 = New System.Windows.Forms.RadioButton
        Me.tpHELINeedle = New System.Windows.Forms.TabPage
        Me.mgH_Needle = New CampEdit.ucMultiGraph
        Me.tpHELIThrottle = New System.Windows.Forms.TabPage
        Me.tbThrottle = New CampEdit.ucToggleButton
        Me.mgThrottleCurve = New CampEdit.ucMultiGraph
        Me.pnlHeliThrottle = New System.Windows.Forms.Panel
        Me.H_ThrottleCut = New CampEdit.ucSwitchWithValue
        Me.H_ThrottleHold = New CampEdit.ucSwitchWithValue
        Me.picH_Throttle = New System.Windows.Forms.PictureBox
        Me.SwashToThrottleMix = New CampEdit.ucSwashToThrottleMix
        Me.HoverPitch = New CampEdit.ucHoverControl
        Me.HoverThrottle = New CampEdit.ucHoverControl
        Me.tpHeliPitch = New System.Windows.Forms.TabPage
        Me.tbPitch = New CampEdit.ucToggleButton
        Me.mgPitch = New CampEdit.ucMultiGraph
        Me.pnlPitch = New System.Windows.Forms.Panel
        Me.picCampac = New System.Windows.Forms.PictureBox
        Me.PitchLimit = New CampEdit.ucPitchLimit
        Me.gbSwashAFR = New System.Windows.Forms.GroupBox
        Me.nudSwashAFR2 = New System.Windows.Forms.NumericUpDown
        Me.nudSwashAFR1 = New System.Windows.Forms.NumericUpDown
        Me.nudSwashAFR0 = New System.Windows.Forms.NumericUpDown
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.gbRudderOffset = New System.Windows.Forms.GroupBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.nudRudderOffset = New System.Windows.Forms.NumericUpDown
        Me.chkRudderOffset = New System.Windows.Forms.CheckBox
        Me.gbInvertedCross = New System.Windows.Forms.GroupBox
        Me.lblInvertedCross = New System.Windows.Forms.Label
        Me.nudInvertedCross = New System.Windows.Forms.NumericUpDown
        Me.tpA_Mixes = New System.Windows.Forms.TabPage
        Me.pnlMixesPic = New System.Windows.Forms.Panel
        Me.picMixers = New System.Windows.Forms.PictureBox
        Me.pnlMixes = New System.Windows.Forms.Panel
        Me.A_AirBrake = New CampEdit.ucAirBrake
        Me.A_FlapTrim = New CampEdit.ucFlapTrim
        Me.A_EleToFlap = New CampEdit.ucEleToFlap
        Me.A_Ailevator = New CampEdit.ucAilevator
        Me.A_VTail = New CampEdit.ucVTail
        Me.A_Elevon = New CampEdit.ucElevon
        Me.A_AilDif = New CampEdit.ucAilDif
        Me.A_Flaperon = New CampEdit.ucFlaperon
        Me.tpPMixes = New System.Windows.Forms.TabPage
        Me.tcPMixes = New System.Windows.Forms.TabControl
        Me.tpSnapRoll = New System.Windows.Forms.TabPage
        Me.pnlSRPic = New System.Windows.Forms.Panel
        Me.picSR = New System.Windows.Forms.PictureBox
        Me.SnapRolls = New CampEdit.ucSnapRolls
        Me.tpRevo = New System.Windows.Forms.TabPage
        Me.mgRevo = New CampEdit.ucMultiGraph
        Me.tpAdvanced = New System.Windows.Forms.TabPage
        Me.pnlAdvPic = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlAdvanced = New System.Windows.Forms.Panel
        Me.HeliOffset = New CampEdit.ucHeliOffset
        Me.HeliDelay = New CampEdit.ucHeliDelay
        Me.Governor = New CampEdit.ucGovernor
        Me.tpGyro = New System.Windows.Forms.TabPage
        Me.pnlGyroPic = New System.Windows.Forms.Panel
        Me.picGyro = New System.Windows.Forms.PictureBox
        Me.ctlGyro = New CampEdit.ucGyro
        Me.tpGlider1 = New System.Windows.Forms.TabPage
        Me.pnlGliderPic = New System.Windows.Forms.Panel
        Me.picGlider = New System.Windows.Forms.PictureBox
        Me.pnlGlider1Flap = New System.Windows.Forms.Panel
        Me.G1Elevon = New CampEdit.ucElevon
        Me.G1VTail = New CampEdit.ucVTail
        Me.G1EleToFlap = New CampEdit.ucEleToFlap
        Me.G1AilDif = New CampEdit.ucAilDif
        Me.G1FlapTrim = New CampEdit.ucFlapTrim
        Me.G1Flaperon = New CampEdit.ucFlaperon
        Me.G1SpeedOffset = New CampEdit.ucGliderOffset
        Me.G1StartOffset = New CampEdit.ucGliderOffset
        Me.G1Butterfly = New CampEdit.ucButterfly
        Me.tpGlider2 = New System.Windows.Forms.TabPage
        Me.pnlGlider2Flap = New System.Windows.Forms.Panel
        Me.G2AilToFlap = New CampEdit.ucAilToFlap
        Me.G2FlapToAil = New CampEdit.ucFlapToAil
        Me.G2VTail = New CampEdit.ucVTail
        Me.G2EleToFlap = New CampEdit.ucEleToFlap
        Me.G2AilDif = New CampEdit.ucAilDif
        Me.G2FlapTrim = New CampEdit.ucFlapTrim
        Me.G2SpeedOffset = New CampEdit.ucGliderOffset
        Me.G2StartOffset = New CampEdit.ucGliderOffset
        Me.G2Butterfly = New CampEdit.ucButterfly
        Me.tpGlider2FlapC = New System.Windows.Forms.TabPage
        Me.pnlGlider2FlapC = New System.Windows.Forms.Panel
        Me.G3AilDiff = New CampEdit.ucGlid3AilDiff
        Me.G3Camber = New CampEdit.ucGlid3Camber
        Me.G3Offset = New CampEdit.ucGlid3Offset
        Me.G3BFlyToEle = New CampEdit.ucBFlyToEle
        Me.G3AilToFlap = New CampEdit.ucAilToFlap
        Me.G3VTail = New CampEdit.ucVTail
        Me.G3EleToFlap = New CampEdit.ucEleToFlap
        Me.G3FlapTrim = New CampEdit.ucFlapTrim
        Me.G3Butterfly = New CampEdit.ucButterfly
        Me.tcCommon.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.pnlGeneral.SuspendLayout()
        Me.gbModulation.SuspendLayout()
        Me.gbTrimDisplay.SuspendLayout()
        Me.gbAileron2Channel.SuspendLayout()
        Me.tpServo.SuspendLayout()
        Me.pnlServoPic.SuspendLayout()
        Me.pnlServo.SuspendLayout()
        Me.gbAuxChannel9.SuspendLayout()
        CType(Me.nudSubTrim7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSubTrim0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrim3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrim2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrim1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTrim0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVH0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudATVL0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFailSafe.SuspendLayout()
        Me.pnlFSPic.SuspendLayout()
        Me.pnlFailSafe.SuspendLayout()
        CType(Me.nudFS7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFS0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRates.SuspendLayout()
        Me.pnlRates.SuspendLayout()
        Me.tpACROThrottle.SuspendLayout()
        Me.pnlA_Throttle.SuspendLayout()
        Me.gbThrottleDelay.SuspendLayout()
        CType(Me.nudThrottleDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEngineStart.SuspendLayout()
        Me.gbEngineStarter.SuspendLayout()
        Me.tpHELINeedle.SuspendLayout()
        Me.tpHELIThrottle.SuspendLayout()
        Me.pnlHeliThrottle.SuspendLayout()
        Me.tpHeliPitch.SuspendLayout()
        Me.pnlPitch.SuspendLayout()
        Me.gbSwashAFR.SuspendLayout()
        CType(Me.nudSwashAFR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSwashAFR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSwashAFR0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRudderOffset.SuspendLayout()
        CType(Me.nudRudderOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInvertedCross.SuspendLayout()
        CType(Me.nudInvertedCross, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpA_Mixes.SuspendLayout()
        Me.pnlMixesPic.SuspendLayout()
        Me.pnlMixes.SuspendLayout()
        Me.tpPMixes.SuspendLayout()
        Me.tpSnapRoll.SuspendLayout()
        Me.pnlSRPic.SuspendLayout()
        Me.tpRevo.SuspendLayout()
        Me.tpAdvanced.SuspendLayout()
        Me.pnlAdvPic.SuspendLayout()
        Me.pnlAdvanced.SuspendLayout()
        Me.tpGyro.SuspendLayout()
        Me.pnlGyroPic.SuspendLayout()
        Me.tpGlider1.SuspendLayout()
        Me.pnlGliderPic.SuspendLayout()
        Me.pnlGlider1Flap.SuspendLayout()
        Me.tpGlider2.SuspendLayout()
        Me.pnlGlider2Flap.SuspendLayout()
        Me.tpGlider2FlapC.SuspendLayout()
        Me.pnlGlider2FlapC.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcCommon
        '
        Me.tcCommon.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcCommon.Controls.Add(Me.tpGeneral)
        Me.tcCommon.Controls.Add(Me.tpServo)
        Me.tcCommon.Controls.Add(Me.tpFailSafe)
        Me.tcCommon.Controls.Add(Me.tpRates)
        Me.tcCommon.Controls.Add(Me.tpACROThrottle)
        Me.tcCommon.Controls.Add(Me.tpEngineStart)
        Me.tcCommon.Controls.Add(Me.tpHELINeedle)
        Me.tcCommon.Controls.Add(Me.tpHELIThrottle)
        Me.tcCommon.Controls.Add(Me.tpHeliPitch)
        Me.tcCommon.Controls.Add(Me.tpA_Mixes)
        Me.tcCommon.Controls.Add(Me.tpPMixes)
        Me.tcCommon.Controls.Add(Me.tpSnapRoll)
        Me.tcCommon.Controls.Add(Me.tpRevo)
        Me.tcCommon.Controls.Add(Me.tpAdvanced)
        Me.tcCommon.Controls.Add(Me.tpGyro)
        Me.tcCommon.Controls.Add(Me.tpGlider1)
        Me.tcCommon.Controls.Add(Me.tpGlider2)
        Me.tcCommon.Controls.Add(Me.tpGlider2FlapC)
        Me.tcCommon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcCommon.Location = New System.Drawing.Point(0, 0)
        Me.tcCommon.Multiline = True
        Me.tcCommon.Name = "tcCommon"
        Me.tcCommon.SelectedIndex = 0
        Me.tcCommon.Size = New System.Drawing.Size(880, 624)
        Me.tcCommon.TabIndex = 0
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.tpGeneral.Controls.Add(Me.picDial)
        Me.tpGeneral.Controls.Add(Me.pnlGeneral)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 49)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(872, 571)
        Me.tpGeneral.TabIndex = 0
        Me.tpGeneral.Text = "General"
        '
        'picDial
        '
        Me.picDial.Dock = System.Windows.Forms.DockStyle.Right
        Me.picDial.Image = CType(resources.GetObject("picDial.Image"), System.Drawing.Image)
        Me.picDial.Location = New System.Drawing.Point(656, 0)
        Me.picDial.Name = "picDial"
        Me.picDial.Size = New System.Drawing.Size(216, 571)
        Me.picDial.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDial.TabIndex = 12
        Me.picDial.TabStop = False
        Me.picDial.Visible = False
        '
        'pnlGeneral
        '
        Me.pnlGeneral.BackColor = System.Drawing.SystemColors.Control
        Me.pnlGeneral.Controls.Add(Me.TrimStep)
        Me.pnlGeneral.Controls.Add(Me.Timer3)
        Me.pnlGeneral.Controls.Add(Me.Timer2)
        Me.pnlGeneral.Controls.Add(Me.Timer1)
        Me.pnlGeneral.Controls.Add(Me.gbModulation)
        Me.pnlGeneral.Controls.Add(Me.chkATL)
        Me.pnlGeneral.Controls.Add(Me.gbTrimDisplay)
        Me.pnlGeneral.Controls.Add(Me.gbAileron2Channel)
        Me.pnlGeneral.Controls.Add(Me.txtModelName)
        Me.pnlGeneral.Controls.Add(Me.Label1)
        Me.pnlGeneral.Location = New System.Drawing.Point(0, 1)
        Me.pnlGeneral.Name = "pnlGeneral"
        Me.pnlGeneral.Size = New System.Drawing.Size(600, 327)
        Me.pnlGeneral.TabIndex = 11
        '
        'TrimStep
        '
        Me.TrimStep.DockPadding.Top = 2
        Me.TrimStep.Location = New System.Drawing.Point(3, 128)
        Me.TrimStep.Name = "TrimStep"
        Me.TrimStep.Size = New System.Drawing.Size(295, 94)
        Me.TrimStep.TabIndex = 13
        '
        'Timer3
        '
        Me.Timer3.DockPadding.Top = 2
        Me.Timer3.Enabled = False
        Me.Timer3.Location = New System.Drawing.Point(304, 223)
        Me.Timer3.Name = "Timer3"
        Me.Timer3.ShowModel = True
        Me.Timer3.Size = New System.Drawing.Size(282, 93)
        Me.Timer3.TabIndex = 12
        Me.Timer3.Title = "Timer 3"
        '
        'Timer2
        '
        Me.Timer2.DockPadding.Top = 2
        Me.Timer2.Enabled = False
        Me.Timer2.Location = New System.Drawing.Point(304, 129)
        Me.Timer2.Name = "Timer2"
        Me.Timer2.ShowModel = False
        Me.Timer2.Size = New System.Drawing.Size(282, 93)
        Me.Timer2.TabIndex = 11
        Me.Timer2.Title = "Timer 2"
        '
        'Timer1
        '
        Me.Timer1.DockPadding.Top = 2
        Me.Timer1.Location = New System.Drawing.Point(304, 35)
        Me.Timer1.Name = "Timer1"
        Me.Timer1.ShowModel = False
        Me.Timer1.Size = New System.Drawing.Size(282, 93)
        Me.Timer1.TabIndex = 10
        Me.Timer1.Title = "Timer 1"
        '
        'gbModulation
        '
        Me.gbModulation.Controls.Add(Me.rbPCM)
        Me.gbModulation.Controls.Add(Me.rbPPM)
        Me.gbModulation.Location = New System.Drawing.Point(2, 37)
        Me.gbModulation.Name = "gbModulation"
        Me.gbModulation.Size = New System.Drawing.Size(144, 90)
        Me.gbModulation.TabIndex = 2
        Me.gbModulation.TabStop = False
        Me.gbModulation.Text = "Modulation"
        '
        'rbPCM
        '
        Me.rbPCM.Location = New System.Drawing.Point(16, 45)
        Me.rbPCM.Name = "rbPCM"
        Me.rbPCM.Size = New System.Drawing.Size(56, 24)
        Me.rbPCM.TabIndex = 1
        Me.rbPCM.Text = "PCM"
        '
        'rbPPM
        '
        Me.rbPPM.Location = New System.Drawing.Point(16, 21)
        Me.rbPPM.Name = "rbPPM"
        Me.rbPPM.Size = New System.Drawing.Size(56, 24)
        Me.rbPPM.TabIndex = 0
        Me.rbPPM.Text = "PPM"
        '
        'chkATL
        '
        Me.chkATL.Location = New System.Drawing.Point(156, 4)
        Me.chkATL.Name = "chkATL"
        Me.chkATL.Size = New System.Drawing.Size(192, 24)
        Me.chkATL.TabIndex = 3
        Me.chkATL.Text = "ATL (Adjustable Travel Limit)"
        '
        'gbTrimDisplay
        '
        Me.gbTrimDisplay.Controls.Add(Me.rbTrimReversed)
        Me.gbTrimDisplay.Controls.Add(Me.rbTrimNormal)
        Me.gbTrimDisplay.Location = New System.Drawing.Point(154, 37)
        Me.gbTrimDisplay.Name = "gbTrimDisplay"
        Me.gbTrimDisplay.Size = New System.Drawing.Size(144, 90)
        Me.gbTrimDisplay.TabIndex = 4
        Me.gbTrimDisplay.TabStop = False
        Me.gbTrimDisplay.Text = "Trim Display"
        '
        'rbTrimReversed
        '
        Me.rbTrimReversed.Location = New System.Drawing.Point(16, 45)
        Me.rbTrimReversed.Name = "rbTrimReversed"
        Me.rbTrimReversed.Size = New System.Drawing.Size(72, 24)
        Me.rbTrimReversed.TabIndex = 1
        Me.rbTrimReversed.Text = "Reversed"
        '
        'rbTrimNormal
        '
        Me.rbTrimNormal.Location = New System.Drawing.Point(16, 21)
        Me.rbTrimNormal.Name = "rbTrimNormal"
        Me.rbTrimNormal.Size = New System.Drawing.Size(64, 24)
        Me.rbTrimNormal.TabIndex = 0
        Me.rbTrimNormal.Text = "Normal"
        '
        'gbAileron2Channel
        '
        Me.gbAileron2Channel.Controls.Add(Me.rbParamAil2Ch5)
        Me.gbAileron2Channel.Controls.Add(Me.rbParamAil2Norm)
        Me.gbAileron2Channel.Enabled = False
        Me.gbAileron2Channel.Location = New System.Drawing.Point(2, 225)
        Me.gbAileron2Channel.Name = "gbAileron2Channel"
        Me.gbAileron2Channel.Size = New System.Drawing.Size(296, 92)
        Me.gbAileron2Channel.TabIndex = 9
        Me.gbAileron2Channel.TabStop = False
        Me.gbAileron2Channel.Text = "Aileron 2 Channel (If supported)"
        '
        'rbParamAil2Ch5
        '
        Me.rbParamAil2Ch5.Location = New System.Drawing.Point(16, 48)
        Me.rbParamAil2Ch5.Name = "rbParamAil2Ch5"
        Me.rbParamAil2Ch5.Size = New System.Drawing.Size(120, 24)
        Me.rbParamAil2Ch5.TabIndex = 1
        Me.rbParamAil2Ch5.Text = "Channel 6 and 5"
        '
        'rbParamAil2Norm
        '
        Me.rbParamAil2Norm.Checked = True
        Me.rbParamAil2Norm.Location = New System.Drawing.Point(16, 24)
        Me.rbParamAil2Norm.Name = "rbParamAil2Norm"
        Me.rbParamAil2Norm.Size = New System.Drawing.Size(120, 24)
        Me.rbParamAil2Norm.TabIndex = 0
        Me.rbParamAil2Norm.TabStop = True
        Me.rbParamAil2Norm.Text = "Channel 6 or 7"
        '
        'txtModelName
        '
        Me.txtModelName.Location = New System.Drawing.Point(50, 5)
        Me.txtModelName.MaxLength = 12
        Me.txtModelName.Name = "txtModelName"
        Me.txtModelName.TabIndex = 0
        Me.txtModelName.Text = "txtModelName"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name:"
        '
        'tpServo
        '
        Me.tpServo.Controls.Add(Me.pnlServoPic)
        Me.tpServo.Controls.Add(Me.pnlServo)
        Me.tpServo.Location = New System.Drawing.Point(4, 49)
        Me.tpServo.Name = "tpServo"
        Me.tpServo.Size = New System.Drawing.Size(872, 571)
        Me.tpServo.TabIndex = 1
        Me.tpServo.Text = "Servo"
        '
        'pnlServoPic
        '
        Me.pnlServoPic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlServoPic.Controls.Add(Me.picServoLead)
        Me.pnlServoPic.Controls.Add(Me.picServo)
        Me.pnlServoPic.Location = New System.Drawing.Point(0, 323)
        Me.pnlServoPic.Name = "pnlServoPic"
        Me.pnlServoPic.Size = New System.Drawing.Size(872, 248)
        Me.pnlServoPic.TabIndex = 58
        Me.pnlServoPic.Visible = False
        '
        'picServoLead
        '
        Me.picServoLead.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picServoLead.Image = CType(resources.GetObject("picServoLead.Image"), System.Drawing.Image)
        Me.picServoLead.Location = New System.Drawing.Point(480, 8)
        Me.picServoLead.Name = "picServoLead"
        Me.picServoLead.Size = New System.Drawing.Size(344, 224)
        Me.picServoLead.TabIndex = 58
        Me.picServoLead.TabStop = False
        '
        'picServo
        '
        Me.picServo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picServo.BackColor = System.Drawing.Color.Transparent
        Me.picServo.Image = CType(resources.GetObject("picServo.Image"), System.Drawing.Image)
        Me.picServo.Location = New System.Drawing.Point(80, 16)
        Me.picServo.Name = "picServo"
        Me.picServo.Size = New System.Drawing.Size(176, 200)
        Me.picServo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picServo.TabIndex = 57
        Me.picServo.TabStop = False
        '
        'pnlServo
        '
        Me.pnlServo.Controls.Add(Me.gbAuxChannel9)
        Me.pnlServo.Controls.Add(Me.cboAux8)
        Me.pnlServo.Controls.Add(Me.cboAux7)
        Me.pnlServo.Controls.Add(Me.cboAux6)
        Me.pnlServo.Controls.Add(Me.Label61)
        Me.pnlServo.Controls.Add(Me.cboAux5)
        Me.pnlServo.Controls.Add(Me.btnResetSubtrims)
        Me.pnlServo.Controls.Add(Me.btnResetTrims)
        Me.pnlServo.Controls.Add(Me.btnResetATVs)
        Me.pnlServo.Controls.Add(Me.Label21)
        Me.pnlServo.Controls.Add(Me.Label20)
        Me.pnlServo.Controls.Add(Me.nudSubTrim7)
        Me.pnlServo.Controls.Add(Me.nudSubTrim6)
        Me.pnlServo.Controls.Add(Me.nudSubTrim5)
        Me.pnlServo.Controls.Add(Me.nudSubTrim4)
        Me.pnlServo.Controls.Add(Me.nudSubTrim3)
        Me.pnlServo.Controls.Add(Me.nudSubTrim2)
        Me.pnlServo.Controls.Add(Me.nudSubTrim1)
        Me.pnlServo.Controls.Add(Me.nudSubTrim0)
        Me.pnlServo.Controls.Add(Me.Label19)
        Me.pnlServo.Controls.Add(Me.nudTrim3)
        Me.pnlServo.Controls.Add(Me.nudTrim2)
        Me.pnlServo.Controls.Add(Me.nudTrim1)
        Me.pnlServo.Controls.Add(Me.nudTrim0)
        Me.pnlServo.Controls.Add(Me.Label9)
        Me.pnlServo.Controls.Add(Me.Label8)
        Me.pnlServo.Controls.Add(Me.nudATVH7)
        Me.pnlServo.Controls.Add(Me.nudATVH6)
        Me.pnlServo.Controls.Add(Me.nudATVH5)
        Me.pnlServo.Controls.Add(Me.nudATVH4)
        Me.pnlServo.Controls.Add(Me.nudATVH3)
        Me.pnlServo.Controls.Add(Me.nudATVH2)
        Me.pnlServo.Controls.Add(Me.nudATVH1)
        Me.pnlServo.Controls.Add(Me.nudATVH0)
        Me.pnlServo.Controls.Add(Me.nudATVL7)
        Me.pnlServo.Controls.Add(Me.nudATVL6)
        Me.pnlServo.Controls.Add(Me.nudATVL5)
        Me.pnlServo.Controls.Add(Me.nudATVL4)
        Me.pnlServo.Controls.Add(Me.nudATVL3)
        Me.pnlServo.Controls.Add(Me.nudATVL2)
        Me.pnlServo.Controls.Add(Me.nudATVL1)
        Me.pnlServo.Controls.Add(Me.nudATVL0)
        Me.pnlServo.Controls.Add(Me.clbReverse)
        Me.pnlServo.Controls.Add(Me.Label6)
        Me.pnlServo.Location = New System.Drawing.Point(0, 1)
        Me.pnlServo.Name = "pnlServo"
        Me.pnlServo.Size = New System.Drawing.Size(681, 247)
        Me.pnlServo.TabIndex = 56
        '
        'gbAuxChannel9
        '
        Me.gbAuxChannel9.Controls.Add(Me.rbChannel9Reverse)
        Me.gbAuxChannel9.Controls.Add(Me.rbChannel9Normal)
        Me.gbAuxChannel9.Controls.Add(Me.Label62)
        Me.gbAuxChannel9.Controls.Add(Me.cboAux9)
        Me.gbAuxChannel9.Enabled = False
        Me.gbAuxChannel9.Location = New System.Drawing.Point(536, 20)
        Me.gbAuxChannel9.Name = "gbAuxChannel9"
        Me.gbAuxChannel9.Size = New System.Drawing.Size(144, 77)
        Me.gbAuxChannel9.TabIndex = 55
        Me.gbAuxChannel9.TabStop = False
        Me.gbAuxChannel9.Text = "Channel 9"
        '
        'rbChannel9Reverse
        '
        Me.rbChannel9Reverse.Location = New System.Drawing.Point(72, 48)
        Me.rbChannel9Reverse.Name = "rbChannel9Reverse"
        Me.rbChannel9Reverse.Size = New System.Drawing.Size(64, 24)
        Me.rbChannel9Reverse.TabIndex = 58
        Me.rbChannel9Reverse.Text = "Reverse"
        '
        'rbChannel9Normal
        '
        Me.rbChannel9Normal.Checked = True
        Me.rbChannel9Normal.Location = New System.Drawing.Point(8, 48)
        Me.rbChannel9Normal.Name = "rbChannel9Normal"
        Me.rbChannel9Normal.Size = New System.Drawing.Size(64, 24)
        Me.rbChannel9Normal.TabIndex = 57
        Me.rbChannel9Normal.TabStop = True
        Me.rbChannel9Normal.Text = "Normal"
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(16, 24)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 23)
        Me.Label62.TabIndex = 56
        Me.Label62.Text = "Switch:"
        '
        'cboAux9
        '
        Me.cboAux9.Location = New System.Drawing.Point(66, 21)
        Me.cboAux9.Name = "cboAux9"
        Me.cboAux9.Size = New System.Drawing.Size(54, 21)
        Me.cboAux9.TabIndex = 55
        '
        'cboAux8
        '
        Me.cboAux8.Enabled = False
        Me.cboAux8.Location = New System.Drawing.Point(440, 188)
        Me.cboAux8.Name = "cboAux8"
        Me.cboAux8.Size = New System.Drawing.Size(54, 21)
        Me.cboAux8.TabIndex = 54
        '
        'cboAux7
        '
        Me.cboAux7.Enabled = False
        Me.cboAux7.Location = New System.Drawing.Point(440, 166)
        Me.cboAux7.Name = "cboAux7"
        Me.cboAux7.Size = New System.Drawing.Size(54, 21)
        Me.cboAux7.TabIndex = 53
        '
        'cboAux6
        '
        Me.cboAux6.Enabled = False
        Me.cboAux6.Location = New System.Drawing.Point(440, 145)
        Me.cboAux6.Name = "cboAux6"
        Me.cboAux6.Size = New System.Drawing.Size(54, 21)
        Me.cboAux6.TabIndex = 52
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(432, 20)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 16)
        Me.Label61.TabIndex = 51
        Me.Label61.Text = "Aux Ch Switch"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAux5
        '
        Me.cboAux5.Enabled = False
        Me.cboAux5.Location = New System.Drawing.Point(440, 123)
        Me.cboAux5.Name = "cboAux5"
        Me.cboAux5.Size = New System.Drawing.Size(54, 21)
        Me.cboAux5.TabIndex = 50
        '
        'btnResetSubtrims
        '
        Me.btnResetSubtrims.Location = New System.Drawing.Point(368, 212)
        Me.btnResetSubtrims.Name = "btnResetSubtrims"
        Me.btnResetSubtrims.Size = New System.Drawing.Size(61, 32)
        Me.btnResetSubtrims.TabIndex = 49
        Me.btnResetSubtrims.Text = "Reset Subtrims"
        '
        'btnResetTrims
        '
        Me.btnResetTrims.Location = New System.Drawing.Point(280, 212)
        Me.btnResetTrims.Name = "btnResetTrims"
        Me.btnResetTrims.TabIndex = 48
        Me.btnResetTrims.Text = "Reset Trims"
        '
        'btnResetATVs
        '
        Me.btnResetATVs.Location = New System.Drawing.Point(168, 212)
        Me.btnResetATVs.Name = "btnResetATVs"
        Me.btnResetATVs.TabIndex = 47
        Me.btnResetATVs.Text = "Reset ATVs"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(216, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 16)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "High"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(376, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 16)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "Subtrim"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudSubTrim7
        '
        Me.nudSubTrim7.Location = New System.Drawing.Point(376, 188)
        Me.nudSubTrim7.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim7.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim7.Name = "nudSubTrim7"
        Me.nudSubTrim7.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim7.TabIndex = 44
        '
        'nudSubTrim6
        '
        Me.nudSubTrim6.Location = New System.Drawing.Point(376, 166)
        Me.nudSubTrim6.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim6.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim6.Name = "nudSubTrim6"
        Me.nudSubTrim6.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim6.TabIndex = 43
        '
        'nudSubTrim5
        '
        Me.nudSubTrim5.Location = New System.Drawing.Point(376, 145)
        Me.nudSubTrim5.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim5.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim5.Name = "nudSubTrim5"
        Me.nudSubTrim5.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim5.TabIndex = 42
        '
        'nudSubTrim4
        '
        Me.nudSubTrim4.Location = New System.Drawing.Point(376, 123)
        Me.nudSubTrim4.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim4.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim4.Name = "nudSubTrim4"
        Me.nudSubTrim4.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim4.TabIndex = 41
        '
        'nudSubTrim3
        '
        Me.nudSubTrim3.Location = New System.Drawing.Point(376, 102)
        Me.nudSubTrim3.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim3.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim3.Name = "nudSubTrim3"
        Me.nudSubTrim3.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim3.TabIndex = 40
        '
        'nudSubTrim2
        '
        Me.nudSubTrim2.Location = New System.Drawing.Point(376, 81)
        Me.nudSubTrim2.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim2.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim2.Name = "nudSubTrim2"
        Me.nudSubTrim2.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim2.TabIndex = 39
        '
        'nudSubTrim1
        '
        Me.nudSubTrim1.Location = New System.Drawing.Point(376, 60)
        Me.nudSubTrim1.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim1.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim1.Name = "nudSubTrim1"
        Me.nudSubTrim1.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim1.TabIndex = 38
        '
        'nudSubTrim0
        '
        Me.nudSubTrim0.Location = New System.Drawing.Point(376, 39)
        Me.nudSubTrim0.Maximum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.nudSubTrim0.Minimum = New Decimal(New Integer() {127, 0, 0, -2147483648})
        Me.nudSubTrim0.Name = "nudSubTrim0"
        Me.nudSubTrim0.Size = New System.Drawing.Size(56, 20)
        Me.nudSubTrim0.TabIndex = 37
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(288, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Trim"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudTrim3
        '
        Me.nudTrim3.Location = New System.Drawing.Point(288, 102)
        Me.nudTrim3.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudTrim3.Minimum = New Decimal(New Integer() {32767, 0, 0, -2147483648})
        Me.nudTrim3.Name = "nudTrim3"
        Me.nudTrim3.Size = New System.Drawing.Size(72, 20)
        Me.nudTrim3.TabIndex = 31
        '
        'nudTrim2
        '
        Me.nudTrim2.Location = New System.Drawing.Point(288, 81)
        Me.nudTrim2.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudTrim2.Minimum = New Decimal(New Integer() {32767, 0, 0, -2147483648})
        Me.nudTrim2.Name = "nudTrim2"
        Me.nudTrim2.Size = New System.Drawing.Size(72, 20)
        Me.nudTrim2.TabIndex = 30
        '
        'nudTrim1
        '
        Me.nudTrim1.Location = New System.Drawing.Point(288, 60)
        Me.nudTrim1.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudTrim1.Minimum = New Decimal(New Integer() {32767, 0, 0, -2147483648})
        Me.nudTrim1.Name = "nudTrim1"
        Me.nudTrim1.Size = New System.Drawing.Size(72, 20)
        Me.nudTrim1.TabIndex = 29
        '
        'nudTrim0
        '
        Me.nudTrim0.Location = New System.Drawing.Point(288, 39)
        Me.nudTrim0.Maximum = New Decimal(New Integer() {32767, 0, 0, 0})
        Me.nudTrim0.Minimum = New Decimal(New Integer() {32767, 0, 0, -2147483648})
        Me.nudTrim0.Name = "nudTrim0"
        Me.nudTrim0.Size = New System.Drawing.Size(72, 20)
        Me.nudTrim0.TabIndex = 28
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(152, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 16)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "End Point (ATV)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(152, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Low"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudATVH7
        '
        Me.nudATVH7.Location = New System.Drawing.Point(216, 188)
        Me.nudATVH7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH7.Name = "nudATVH7"
        Me.nudATVH7.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH7.TabIndex = 25
        Me.nudATVH7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH6
        '
        Me.nudATVH6.Location = New System.Drawing.Point(216, 166)
        Me.nudATVH6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH6.Name = "nudATVH6"
        Me.nudATVH6.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH6.TabIndex = 24
        Me.nudATVH6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH5
        '
        Me.nudATVH5.Location = New System.Drawing.Point(216, 145)
        Me.nudATVH5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH5.Name = "nudATVH5"
        Me.nudATVH5.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH5.TabIndex = 23
        Me.nudATVH5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH4
        '
        Me.nudATVH4.Location = New System.Drawing.Point(216, 123)
        Me.nudATVH4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH4.Name = "nudATVH4"
        Me.nudATVH4.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH4.TabIndex = 22
        Me.nudATVH4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH3
        '
        Me.nudATVH3.Location = New System.Drawing.Point(216, 102)
        Me.nudATVH3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH3.Name = "nudATVH3"
        Me.nudATVH3.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH3.TabIndex = 21
        Me.nudATVH3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH2
        '
        Me.nudATVH2.Location = New System.Drawing.Point(216, 81)
        Me.nudATVH2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH2.Name = "nudATVH2"
        Me.nudATVH2.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH2.TabIndex = 20
        Me.nudATVH2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH1
        '
        Me.nudATVH1.Location = New System.Drawing.Point(216, 60)
        Me.nudATVH1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH1.Name = "nudATVH1"
        Me.nudATVH1.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH1.TabIndex = 19
        Me.nudATVH1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVH0
        '
        Me.nudATVH0.Location = New System.Drawing.Point(216, 39)
        Me.nudATVH0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVH0.Name = "nudATVH0"
        Me.nudATVH0.Size = New System.Drawing.Size(56, 20)
        Me.nudATVH0.TabIndex = 18
        Me.nudATVH0.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL7
        '
        Me.nudATVL7.Location = New System.Drawing.Point(160, 188)
        Me.nudATVL7.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL7.Name = "nudATVL7"
        Me.nudATVL7.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL7.TabIndex = 17
        Me.nudATVL7.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL6
        '
        Me.nudATVL6.Location = New System.Drawing.Point(160, 166)
        Me.nudATVL6.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL6.Name = "nudATVL6"
        Me.nudATVL6.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL6.TabIndex = 16
        Me.nudATVL6.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL5
        '
        Me.nudATVL5.Location = New System.Drawing.Point(160, 145)
        Me.nudATVL5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL5.Name = "nudATVL5"
        Me.nudATVL5.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL5.TabIndex = 15
        Me.nudATVL5.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL4
        '
        Me.nudATVL4.Location = New System.Drawing.Point(160, 123)
        Me.nudATVL4.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL4.Name = "nudATVL4"
        Me.nudATVL4.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL4.TabIndex = 14
        Me.nudATVL4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL3
        '
        Me.nudATVL3.Location = New System.Drawing.Point(160, 102)
        Me.nudATVL3.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL3.Name = "nudATVL3"
        Me.nudATVL3.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL3.TabIndex = 13
        Me.nudATVL3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL2
        '
        Me.nudATVL2.Location = New System.Drawing.Point(160, 81)
        Me.nudATVL2.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL2.Name = "nudATVL2"
        Me.nudATVL2.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL2.TabIndex = 12
        Me.nudATVL2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL1
        '
        Me.nudATVL1.Location = New System.Drawing.Point(160, 60)
        Me.nudATVL1.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL1.Name = "nudATVL1"
        Me.nudATVL1.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL1.TabIndex = 11
        Me.nudATVL1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudATVL0
        '
        Me.nudATVL0.Location = New System.Drawing.Point(160, 39)
        Me.nudATVL0.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudATVL0.Name = "nudATVL0"
        Me.nudATVL0.Size = New System.Drawing.Size(56, 20)
        Me.nudATVL0.TabIndex = 10
        Me.nudATVL0.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'clbReverse
        '
        Me.clbReverse.CheckOnClick = True
        Me.clbReverse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbReverse.Items.AddRange(New Object() {"1   Aileron", "2   Elevator", "3   Throttle", "4   Rudder", "5   Gear/Gyro", "6   Flaps/Pitch", "7   Aux 1", "8   Aux 2"})
        Me.clbReverse.Location = New System.Drawing.Point(16, 36)
        Me.clbReverse.Name = "clbReverse"
        Me.clbReverse.Size = New System.Drawing.Size(490, 172)
        Me.clbReverse.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Reverse"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpFailSafe
        '
        Me.tpFailSafe.Controls.Add(Me.pnlFSPic)
        Me.tpFailSafe.Controls.Add(Me.pnlFailSafe)
        Me.tpFailSafe.Location = New System.Drawing.Point(4, 49)
        Me.tpFailSafe.Name = "tpFailSafe"
        Me.tpFailSafe.Size = New System.Drawing.Size(872, 571)
        Me.tpFailSafe.TabIndex = 4
        Me.tpFailSafe.Text = "FailSafe"
        '
        'pnlFSPic
        '
        Me.pnlFSPic.Controls.Add(Me.PicFS)
        Me.pnlFSPic.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlFSPic.Location = New System.Drawing.Point(624, 0)
        Me.pnlFSPic.Name = "pnlFSPic"
        Me.pnlFSPic.Size = New System.Drawing.Size(248, 571)
        Me.pnlFSPic.TabIndex = 52
        '
        'PicFS
        '
        Me.PicFS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicFS.Image = CType(resources.GetObject("PicFS.Image"), System.Drawing.Image)
        Me.PicFS.Location = New System.Drawing.Point(0, 0)
        Me.PicFS.Name = "PicFS"
        Me.PicFS.Size = New System.Drawing.Size(248, 571)
        Me.PicFS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicFS.TabIndex = 0
        Me.PicFS.TabStop = False
        '
        'pnlFailSafe
        '
        Me.pnlFailSafe.Controls.Add(Me.btnResetFailsafes)
        Me.pnlFailSafe.Controls.Add(Me.lblFailSafe)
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
        Me.pnlFailSafe.Location = New System.Drawing.Point(0, 1)
        Me.pnlFailSafe.Name = "pnlFailSafe"
        Me.pnlFailSafe.Size = New System.Drawing.Size(352, 239)
        Me.pnlFailSafe.TabIndex = 51
        '
        'btnResetFailsafes
        '
        Me.btnResetFailsafes.Location = New System.Drawing.Point(240, 24)
        Me.btnResetFailsafes.Name = "btnResetFailsafes"
        Me.btnResetFailsafes.Size = New System.Drawing.Size(96, 23)
        Me.btnResetFailsafes.TabIndex = 50
        Me.btnResetFailsafes.Text = "Reset Failsafes"
        '
        'lblFailSafe
        '
        Me.lblFailSafe.ForeColor = System.Drawing.Color.Red
        Me.lblFailSafe.Location = New System.Drawing.Point(8, 216)
        Me.lblFailSafe.Name = "lblFailSafe"
        Me.lblFailSafe.Size = New System.Drawing.Size(328, 16)
        Me.lblFailSafe.TabIndex = 20
        Me.lblFailSafe.Text = "To enable failsafe, select PCM Modulation on  the general tab"
        Me.lblFailSafe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudFS7
        '
        Me.nudFS7.Location = New System.Drawing.Point(192, 175)
        Me.nudFS7.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS7.Name = "nudFS7"
        Me.nudFS7.Size = New System.Drawing.Size(48, 20)
        Me.nudFS7.TabIndex = 19
        '
        'nudFS6
        '
        Me.nudFS6.Location = New System.Drawing.Point(192, 154)
        Me.nudFS6.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS6.Name = "nudFS6"
        Me.nudFS6.Size = New System.Drawing.Size(48, 20)
        Me.nudFS6.TabIndex = 18
        '
        'nudFS5
        '
        Me.nudFS5.Location = New System.Drawing.Point(192, 133)
        Me.nudFS5.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS5.Name = "nudFS5"
        Me.nudFS5.Size = New System.Drawing.Size(48, 20)
        Me.nudFS5.TabIndex = 17
        '
        'nudFS4
        '
        Me.nudFS4.Location = New System.Drawing.Point(192, 112)
        Me.nudFS4.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS4.Name = "nudFS4"
        Me.nudFS4.Size = New System.Drawing.Size(48, 20)
        Me.nudFS4.TabIndex = 16
        '
        'nudFS3
        '
        Me.nudFS3.Location = New System.Drawing.Point(192, 91)
        Me.nudFS3.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS3.Name = "nudFS3"
        Me.nudFS3.Size = New System.Drawing.Size(48, 20)
        Me.nudFS3.TabIndex = 15
        '
        'nudFS2
        '
        Me.nudFS2.Location = New System.Drawing.Point(192, 70)
        Me.nudFS2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS2.Name = "nudFS2"
        Me.nudFS2.Size = New System.Drawing.Size(48, 20)
        Me.nudFS2.TabIndex = 14
        '
        'nudFS1
        '
        Me.nudFS1.Location = New System.Drawing.Point(192, 49)
        Me.nudFS1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudFS1.Name = "nudFS1"
        Me.nudFS1.Size = New System.Drawing.Size(48, 20)
        Me.nudFS1.TabIndex = 13
        '
        'nudFS0
        '
        Me.nudFS0.Location = New System.Drawing.Point(192, 28)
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
        Me.clbFailsafe.Location = New System.Drawing.Point(56, 24)
        Me.clbFailsafe.Name = "clbFailsafe"
        Me.clbFailsafe.Size = New System.Drawing.Size(184, 172)
        Me.clbFailsafe.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(40, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(184, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Failsafe                                    Value"
        '
        'tpRates
        '
        Me.tpRates.AutoScroll = True
        Me.tpRates.Controls.Add(Me.pnlRates)
        Me.tpRates.Location = New System.Drawing.Point(4, 49)
        Me.tpRates.Name = "tpRates"
        Me.tpRates.Size = New System.Drawing.Size(872, 571)
        Me.tpRates.TabIndex = 14
        Me.tpRates.Text = "Rates"
        '
        'pnlRates
        '
        Me.pnlRates.Controls.Add(Me.rcRudder)
        Me.pnlRates.Controls.Add(Me.rcThrottle)
        Me.pnlRates.Controls.Add(Me.rcElevator)
        Me.pnlRates.Controls.Add(Me.rcAileron)
        Me.pnlRates.Location = New System.Drawing.Point(0, 1)
        Me.pnlRates.Name = "pnlRates"
        Me.pnlRates.Size = New System.Drawing.Size(802, 495)
        Me.pnlRates.TabIndex = 4
        '
        'rcRudder
        '
        Me.rcRudder.Channel = CampEdit.TX.clsMemoryBase.Channel.Aileron
        Me.rcRudder.DockPadding.Top = 2
        Me.rcRudder.Location = New System.Drawing.Point(600, 3)
        Me.rcRudder.Name = "rcRudder"
        Me.rcRudder.Size = New System.Drawing.Size(200, 509)
        Me.rcRudder.StickPos = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcRudder.Switch = Nothing
        Me.rcRudder.Switch2 = Nothing
        Me.rcRudder.SwitchPos = Nothing
        Me.rcRudder.SwitchVisible = False
        Me.rcRudder.Switch2Enabled = False
        Me.rcRudder.TabIndex = 3
        Me.rcRudder.Title = "Rudder"
        '
        'rcThrottle
        '
        Me.rcThrottle.Channel = CampEdit.TX.clsMemoryBase.Channel.Aileron
        Me.rcThrottle.DockPadding.Top = 2
        Me.rcThrottle.Location = New System.Drawing.Point(406, 3)
        Me.rcThrottle.Name = "rcThrottle"
        Me.rcThrottle.Size = New System.Drawing.Size(200, 509)
        Me.rcThrottle.StickPos = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcThrottle.Switch = Nothing
        Me.rcThrottle.Switch2 = Nothing
        Me.rcThrottle.SwitchPos = Nothing
        Me.rcThrottle.SwitchVisible = False
        Me.rcThrottle.Switch2Enabled = False
        Me.rcThrottle.TabIndex = 2
        Me.rcThrottle.Title = "Throttle"
        '
        'rcElevator
        '
        Me.rcElevator.Channel = CampEdit.TX.clsMemoryBase.Channel.Aileron
        Me.rcElevator.DockPadding.Top = 2
        Me.rcElevator.Location = New System.Drawing.Point(208, 3)
        Me.rcElevator.Name = "rcElevator"
        Me.rcElevator.Size = New System.Drawing.Size(200, 509)
        Me.rcElevator.StickPos = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcElevator.Switch = Nothing
        Me.rcElevator.Switch2 = Nothing
        Me.rcElevator.SwitchPos = Nothing
        Me.rcElevator.SwitchVisible = False
        Me.rcElevator.Switch2Enabled = False
        Me.rcElevator.TabIndex = 1
        Me.rcElevator.Title = "Elevator"
        '
        'rcAileron
        '
        Me.rcAileron.Channel = CampEdit.TX.clsMemoryBase.Channel.Aileron
        Me.rcAileron.DockPadding.Top = 2
        Me.rcAileron.Location = New System.Drawing.Point(8, 3)
        Me.rcAileron.Name = "rcAileron"
        Me.rcAileron.Size = New System.Drawing.Size(197, 509)
        Me.rcAileron.StickPos = New Decimal(New Integer() {0, 0, 0, 0})
        Me.rcAileron.Switch = Nothing
        Me.rcAileron.Switch2 = Nothing
        Me.rcAileron.SwitchPos = Nothing
        Me.rcAileron.SwitchVisible = False
        Me.rcAileron.Switch2Enabled = False
        Me.rcAileron.TabIndex = 0
        Me.rcAileron.Title = "Aileron"
        '
        'tpACROThrottle
        '
        Me.tpACROThrottle.Controls.Add(Me.picCampac2)
        Me.tpACROThrottle.Controls.Add(Me.pnlA_Throttle)
        Me.tpACROThrottle.Controls.Add(Me.mgA_Needle)
        Me.tpACROThrottle.Location = New System.Drawing.Point(4, 49)
        Me.tpACROThrottle.Name = "tpACROThrottle"
        Me.tpACROThrottle.Size = New System.Drawing.Size(872, 571)
        Me.tpACROThrottle.TabIndex = 2
        Me.tpACROThrottle.Tag = "acro"
        Me.tpACROThrottle.Text = "Throttle"
        '
        'picCampac2
        '
        Me.picCampac2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picCampac2.Image = CType(resources.GetObject("picCampac2.Image"), System.Drawing.Image)
        Me.picCampac2.Location = New System.Drawing.Point(0, 411)
        Me.picCampac2.Name = "picCampac2"
        Me.picCampac2.Size = New System.Drawing.Size(320, 160)
        Me.picCampac2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picCampac2.TabIndex = 14
        Me.picCampac2.TabStop = False
        Me.picCampac2.Visible = False
        '
        'pnlA_Throttle
        '
        Me.pnlA_Throttle.Controls.Add(Me.A_IdleDown)
        Me.pnlA_Throttle.Controls.Add(Me.A_ThrottleCut)
        Me.pnlA_Throttle.Controls.Add(Me.chkThrottleDelayEnable)
        Me.pnlA_Throttle.Controls.Add(Me.gbThrottleDelay)
        Me.pnlA_Throttle.Location = New System.Drawing.Point(0, 1)
        Me.pnlA_Throttle.Name = "pnlA_Throttle"
        Me.pnlA_Throttle.Size = New System.Drawing.Size(232, 255)
        Me.pnlA_Throttle.TabIndex = 13
        '
        'A_IdleDown
        '
        Me.A_IdleDown.DockPadding.Top = 2
        Me.A_IdleDown.LabelTitle = "Value:"
        Me.A_IdleDown.Location = New System.Drawing.Point(8, 114)
        Me.A_IdleDown.Name = "A_IdleDown"
        Me.A_IdleDown.ShowStickPos = False
        Me.A_IdleDown.ShowValue = False
        Me.A_IdleDown.Size = New System.Drawing.Size(216, 80)
        Me.A_IdleDown.TabIndex = 14
        Me.A_IdleDown.Title = "Idle Down Enable"
        '
        'A_ThrottleCut
        '
        Me.A_ThrottleCut.DockPadding.Top = 2
        Me.A_ThrottleCut.LabelTitle = "Offset:"
        Me.A_ThrottleCut.Location = New System.Drawing.Point(8, 8)
        Me.A_ThrottleCut.Name = "A_ThrottleCut"
        Me.A_ThrottleCut.ShowStickPos = False
        Me.A_ThrottleCut.ShowValue = False
        Me.A_ThrottleCut.Size = New System.Drawing.Size(216, 105)
        Me.A_ThrottleCut.TabIndex = 13
        Me.A_ThrottleCut.Title = "Throttle Cut Enable"
        '
        'chkThrottleDelayEnable
        '
        Me.chkThrottleDelayEnable.Checked = True
        Me.chkThrottleDelayEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThrottleDelayEnable.Location = New System.Drawing.Point(16, 199)
        Me.chkThrottleDelayEnable.Name = "chkThrottleDelayEnable"
        Me.chkThrottleDelayEnable.Size = New System.Drawing.Size(133, 16)
        Me.chkThrottleDelayEnable.TabIndex = 12
        Me.chkThrottleDelayEnable.Text = "Throttle Delay Enable"
        '
        'gbThrottleDelay
        '
        Me.gbThrottleDelay.Controls.Add(Me.Label70)
        Me.gbThrottleDelay.Controls.Add(Me.nudThrottleDelay)
        Me.gbThrottleDelay.Location = New System.Drawing.Point(8, 199)
        Me.gbThrottleDelay.Name = "gbThrottleDelay"
        Me.gbThrottleDelay.Size = New System.Drawing.Size(216, 48)
        Me.gbThrottleDelay.TabIndex = 11
        Me.gbThrottleDelay.TabStop = False
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 21)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(38, 16)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "Value:"
        '
        'nudThrottleDelay
        '
        Me.nudThrottleDelay.Location = New System.Drawing.Point(59, 18)
        Me.nudThrottleDelay.Name = "nudThrottleDelay"
        Me.nudThrottleDelay.Size = New System.Drawing.Size(48, 20)
        Me.nudThrottleDelay.TabIndex = 8
        '
        'mgA_Needle
        '
        Me.mgA_Needle.AutoScroll = True
        Me.mgA_Needle.AutoScrollMinSize = New System.Drawing.Size(500, 0)
        Me.mgA_Needle.BorderGap = 25.0!
        Me.mgA_Needle.DecimalPlaces = 0
        Me.mgA_Needle.Dock = System.Windows.Forms.DockStyle.Right
        Me.mgA_Needle.DockPadding.Top = 2
        Me.mgA_Needle.GraphData = Nothing
        Me.mgA_Needle.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgA_Needle.Location = New System.Drawing.Point(320, 0)
        Me.mgA_Needle.Name = "mgA_Needle"
        Me.mgA_Needle.OtherCheckboxTitlePrefix = "Show"
        Me.mgA_Needle.OtherGraphData = Nothing
        Me.mgA_Needle.ShowAccelerate = False
        Me.mgA_Needle.ShowBorder = True
        Me.mgA_Needle.ShowControls = True
        Me.mgA_Needle.ShowLabels = True
        Me.mgA_Needle.Size = New System.Drawing.Size(552, 571)
        Me.mgA_Needle.TabIndex = 10
        '
        'tpEngineStart
        '
        Me.tpEngineStart.Controls.Add(Me.picEngine)
        Me.tpEngineStart.Controls.Add(Me.gbEngineStarter)
        Me.tpEngineStart.Location = New System.Drawing.Point(4, 49)
        Me.tpEngineStart.Name = "tpEngineStart"
        Me.tpEngineStart.Size = New System.Drawing.Size(872, 571)
        Me.tpEngineStart.TabIndex = 12
        Me.tpEngineStart.Tag = "acro"
        Me.tpEngineStart.Text = "EG/S"
        '
        'picEngine
        '
        Me.picEngine.Dock = System.Windows.Forms.DockStyle.Right
        Me.picEngine.Image = CType(resources.GetObject("picEngine.Image"), System.Drawing.Image)
        Me.picEngine.Location = New System.Drawing.Point(560, 0)
        Me.picEngine.Name = "picEngine"
        Me.picEngine.Size = New System.Drawing.Size(312, 571)
        Me.picEngine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picEngine.TabIndex = 1
        Me.picEngine.TabStop = False
        '
        'gbEngineStarter
        '
        Me.gbEngineStarter.Controls.Add(Me.Label32)
        Me.gbEngineStarter.Controls.Add(Me.cboEngineStarterSwitch)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS7)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS6)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS5)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS4)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS3)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS2)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS1)
        Me.gbEngineStarter.Controls.Add(Me.rbEGS0)
        Me.gbEngineStarter.Location = New System.Drawing.Point(8, 8)
        Me.gbEngineStarter.Name = "gbEngineStarter"
        Me.gbEngineStarter.Size = New System.Drawing.Size(224, 200)
        Me.gbEngineStarter.TabIndex = 0
        Me.gbEngineStarter.TabStop = False
        Me.gbEngineStarter.Text = "Engine Starter"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(88, 24)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 23)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Switch: "
        '
        'cboEngineStarterSwitch
        '
        Me.cboEngineStarterSwitch.Items.AddRange(New Object() {"SWA", "SWB", "SWC", "SWD", "SWE", "SWF", "SWG", "SWH"})
        Me.cboEngineStarterSwitch.Location = New System.Drawing.Point(136, 20)
        Me.cboEngineStarterSwitch.Name = "cboEngineStarterSwitch"
        Me.cboEngineStarterSwitch.Size = New System.Drawing.Size(80, 21)
        Me.cboEngineStarterSwitch.TabIndex = 8
        '
        'rbEGS7
        '
        Me.rbEGS7.Location = New System.Drawing.Point(8, 166)
        Me.rbEGS7.Name = "rbEGS7"
        Me.rbEGS7.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS7.TabIndex = 7
        Me.rbEGS7.Text = "Channel 8"
        '
        'rbEGS6
        '
        Me.rbEGS6.Location = New System.Drawing.Point(8, 145)
        Me.rbEGS6.Name = "rbEGS6"
        Me.rbEGS6.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS6.TabIndex = 6
        Me.rbEGS6.Text = "Channel 7"
        '
        'rbEGS5
        '
        Me.rbEGS5.Location = New System.Drawing.Point(8, 124)
        Me.rbEGS5.Name = "rbEGS5"
        Me.rbEGS5.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS5.TabIndex = 5
        Me.rbEGS5.Text = "Channel 6"
        '
        'rbEGS4
        '
        Me.rbEGS4.Location = New System.Drawing.Point(8, 103)
        Me.rbEGS4.Name = "rbEGS4"
        Me.rbEGS4.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS4.TabIndex = 4
        Me.rbEGS4.Text = "Channel 5"
        '
        'rbEGS3
        '
        Me.rbEGS3.Location = New System.Drawing.Point(8, 82)
        Me.rbEGS3.Name = "rbEGS3"
        Me.rbEGS3.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS3.TabIndex = 3
        Me.rbEGS3.Text = "Channel 4"
        '
        'rbEGS2
        '
        Me.rbEGS2.Location = New System.Drawing.Point(8, 61)
        Me.rbEGS2.Name = "rbEGS2"
        Me.rbEGS2.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS2.TabIndex = 2
        Me.rbEGS2.Text = "Channel 3"
        '
        'rbEGS1
        '
        Me.rbEGS1.Location = New System.Drawing.Point(8, 40)
        Me.rbEGS1.Name = "rbEGS1"
        Me.rbEGS1.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS1.TabIndex = 1
        Me.rbEGS1.Text = "Channel 2"
        '
        'rbEGS0
        '
        Me.rbEGS0.Location = New System.Drawing.Point(8, 19)
        Me.rbEGS0.Name = "rbEGS0"
        Me.rbEGS0.Size = New System.Drawing.Size(80, 24)
        Me.rbEGS0.TabIndex = 0
        Me.rbEGS0.Text = "Inhibit"
        '
        'tpHELINeedle
        '
        Me.tpHELINeedle.Controls.Add(Me.mgH_Needle)
        Me.tpHELINeedle.Location = New System.Drawing.Point(4, 49)
        Me.tpHELINeedle.Name = "tpHELINeedle"
        Me.tpHELINeedle.Size = New System.Drawing.Size(872, 571)
        Me.tpHELINeedle.TabIndex = 19
        Me.tpHELINeedle.Tag = "heli heli"
        Me.tpHELINeedle.Text = "Needle Mixture"
        '
        'mgH_Needle
        '
        Me.mgH_Needle.AutoScroll = True
        Me.mgH_Needle.BorderGap = 25.0!
        Me.mgH_Needle.DecimalPlaces = 0
        Me.mgH_Needle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mgH_Needle.DockPadding.Top = 2
        Me.mgH_Needle.GraphData = Nothing
        Me.mgH_Needle.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgH_Needle.Location = New System.Drawing.Point(0, 0)
        Me.mgH_Needle.Name = "mgH_Needle"
        Me.mgH_Needle.OtherCheckboxTitlePrefix = "Show"
        Me.mgH_Needle.OtherGraphData = Nothing
        Me.mgH_Needle.ShowAccelerate = False
        Me.mgH_Needle.ShowBorder = True
        Me.mgH_Needle.ShowControls = True
        Me.mgH_Needle.ShowLabels = True
        Me.mgH_Needle.Size = New System.Drawing.Size(872, 571)
        Me.mgH_Needle.TabIndex = 1
        '
        'tpHELIThrottle
        '
        Me.tpHELIThrottle.Controls.Add(Me.tbThrottle)
        Me.tpHELIThrottle.Controls.Add(Me.mgThrottleCurve)
        Me.tpHELIThrottle.Controls.Add(Me.pnlHeliThrottle)
        Me.tpHELIThrottle.DockPadding.Top = 8
        Me.tpHELIThrottle.Location = New System.Drawing.Point(4, 49)
        Me.tpHELIThrottle.Name = "tpHELIThrottle"
        Me.tpHELIThrottle.Size = New System.Drawing.Size(872, 571)
        Me.tpHELIThrottle.TabIndex = 3
        Me.tpHELIThrottle.Tag = "heli heli"
        Me.tpHELIThrottle.Text = "Throttle"
        '
        'tbThrottle
        '
        Me.tbThrottle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbThrottle.Location = New System.Drawing.Point(853, 15)
        Me.tbThrottle.Name = "tbThrottle"
        Me.tbThrottle.Size = New System.Drawing.Size(15, 15)
        Me.tbThrottle.TabIndex = 16
        '
        'mgThrottleCurve
        '
        Me.mgThrottleCurve.AutoScroll = True
        Me.mgThrottleCurve.AutoScrollMinSize = New System.Drawing.Size(600, 0)
        Me.mgThrottleCurve.BorderGap = 25.0!
        Me.mgThrottleCurve.DecimalPlaces = 0
        Me.mgThrottleCurve.Dock = System.Windows.Forms.DockStyle.Left
        Me.mgThrottleCurve.DockPadding.Top = 2
        Me.mgThrottleCurve.GraphData = Nothing
        Me.mgThrottleCurve.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgThrottleCurve.Location = New System.Drawing.Point(0, 8)
        Me.mgThrottleCurve.Name = "mgThrottleCurve"
        Me.mgThrottleCurve.OtherCheckboxTitlePrefix = "Show"
        Me.mgThrottleCurve.OtherGraphData = Nothing
        Me.mgThrottleCurve.ShowAccelerate = False
        Me.mgThrottleCurve.ShowBorder = True
        Me.mgThrottleCurve.ShowControls = True
        Me.mgThrottleCurve.ShowLabels = True
        Me.mgThrottleCurve.Size = New System.Drawing.Size(632, 563)
        Me.mgThrottleCurve.TabIndex = 12
        '
        'pnlHeliThrottle
        '
        Me.pnlHeliThrottle.AutoScroll = True
        Me.pnlHeliThrottle.AutoScrollMinSize = New System.Drawing.Size(0, 480)
        Me.pnlHeliThrottle.Controls.Add(Me.H_ThrottleCut)
        Me.pnlHeliThrottle.Controls.Add(Me.H_ThrottleHold)
        Me.pnlHeliThrottle.Controls.Add(Me.picH_Throttle)
        Me.pnlHeliThrottle.Controls.Add(Me.SwashToThrottleMix)
        Me.pnlHeliThrottle.Controls.Add(Me.HoverPitch)
        Me.pnlHeliThrottle.Controls.Add(Me.HoverThrottle)
        Me.pnlHeliThrottle.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlHeliThrottle.Location = New System.Drawing.Point(640, 8)
        Me.pnlHeliThrottle.Name = "pnlHeliThrottle"
        Me.pnlHeliThrottle.Size = New System.Drawing.Size(232, 563)
        Me.pnlHeliThrottle.TabIndex = 13
        '
        'H_ThrottleCut
        '
        Me.H_ThrottleCut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.H_ThrottleCut.DockPadding.Top = 2
        Me.H_ThrottleCut.LabelTitle = "Offset:"
        Me.H_ThrottleCut.Location = New System.Drawing.Point(7, 232)
        Me.H_ThrottleCut.Name = "H_ThrottleCut"
        Me.H_ThrottleCut.ShowStickPos = False
        Me.H_ThrottleCut.ShowValue = False
        Me.H_ThrottleCut.Size = New System.Drawing.Size(223, 104)
        Me.H_ThrottleCut.TabIndex = 15
        Me.H_ThrottleCut.Title = "Throttle Cut Enable"
        '
        'H_ThrottleHold
        '
        Me.H_ThrottleHold.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.H_ThrottleHold.DockPadding.Top = 2
        Me.H_ThrottleHold.LabelTitle = "Hold Value:"
        Me.H_ThrottleHold.Location = New System.Drawing.Point(7, 144)
        Me.H_ThrottleHold.Name = "H_ThrottleHold"
        Me.H_ThrottleHold.ShowStickPos = False
        Me.H_ThrottleHold.ShowValue = False
        Me.H_ThrottleHold.Size = New System.Drawing.Size(223, 82)
        Me.H_ThrottleHold.TabIndex = 14
        Me.H_ThrottleHold.Title = "Throttle Hold Enable"
        '
        'picH_Throttle
        '
        Me.picH_Throttle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picH_Throttle.Image = CType(resources.GetObject("picH_Throttle.Image"), System.Drawing.Image)
        Me.picH_Throttle.Location = New System.Drawing.Point(0, 486)
        Me.picH_Throttle.Name = "picH_Throttle"
        Me.picH_Throttle.Size = New System.Drawing.Size(232, 77)
        Me.picH_Throttle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picH_Throttle.TabIndex = 13
        Me.picH_Throttle.TabStop = False
        Me.picH_Throttle.Visible = False
        '
        'SwashToThrottleMix
        '
        Me.SwashToThrottleMix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SwashToThrottleMix.DockPadding.Top = 2
        Me.SwashToThrottleMix.Location = New System.Drawing.Point(7, 336)
        Me.SwashToThrottleMix.Name = "SwashToThrottleMix"
        Me.SwashToThrottleMix.Size = New System.Drawing.Size(223, 136)
        Me.SwashToThrottleMix.TabIndex = 9
        '
        'HoverPitch
        '
        Me.HoverPitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HoverPitch.DockPadding.Top = 2
        Me.HoverPitch.Location = New System.Drawing.Point(7, 72)
        Me.HoverPitch.Name = "HoverPitch"
        Me.HoverPitch.Size = New System.Drawing.Size(223, 68)
        Me.HoverPitch.TabIndex = 11
        Me.HoverPitch.Title = "Hover Pitch"
        '
        'HoverThrottle
        '
        Me.HoverThrottle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HoverThrottle.DockPadding.Top = 2
        Me.HoverThrottle.Location = New System.Drawing.Point(7, 0)
        Me.HoverThrottle.Name = "HoverThrottle"
        Me.HoverThrottle.Size = New System.Drawing.Size(223, 67)
        Me.HoverThrottle.TabIndex = 10
        Me.HoverThrottle.Title = "Hover Throttle"
        '
        'tpHeliPitch
        '
        Me.tpHeliPitch.Controls.Add(Me.tbPitch)
        Me.tpHeliPitch.Controls.Add(Me.mgPitch)
        Me.tpHeliPitch.Controls.Add(Me.pnlPitch)
        Me.tpHeliPitch.DockPadding.Top = 8
        Me.tpHeliPitch.Location = New System.Drawing.Point(4, 49)
        Me.tpHeliPitch.Name = "tpHeliPitch"
        Me.tpHeliPitch.Size = New System.Drawing.Size(872, 571)
        Me.tpHeliPitch.TabIndex = 17
        Me.tpHeliPitch.Tag = "heli heli"
        Me.tpHeliPitch.Text = "Pitch"
        '
        'tbPitch
        '
        Me.tbPitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbPitch.Location = New System.Drawing.Point(854, 11)
        Me.tbPitch.Name = "tbPitch"
        Me.tbPitch.Size = New System.Drawing.Size(15, 15)
        Me.tbPitch.TabIndex = 17
        '
        'mgPitch
        '
        Me.mgPitch.AutoScroll = True
        Me.mgPitch.AutoScrollMinSize = New System.Drawing.Size(600, 0)
        Me.mgPitch.BorderGap = 25.0!
        Me.mgPitch.DecimalPlaces = 0
        Me.mgPitch.Dock = System.Windows.Forms.DockStyle.Left
        Me.mgPitch.DockPadding.Top = 2
        Me.mgPitch.GraphData = Nothing
        Me.mgPitch.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgPitch.Location = New System.Drawing.Point(0, 8)
        Me.mgPitch.Name = "mgPitch"
        Me.mgPitch.OtherCheckboxTitlePrefix = "Show"
        Me.mgPitch.OtherGraphData = Nothing
        Me.mgPitch.ShowAccelerate = False
        Me.mgPitch.ShowBorder = True
        Me.mgPitch.ShowControls = True
        Me.mgPitch.ShowLabels = True
        Me.mgPitch.Size = New System.Drawing.Size(504, 563)
        Me.mgPitch.TabIndex = 8
        '
        'pnlPitch
        '
        Me.pnlPitch.Controls.Add(Me.picCampac)
        Me.pnlPitch.Controls.Add(Me.PitchLimit)
        Me.pnlPitch.Controls.Add(Me.gbSwashAFR)
        Me.pnlPitch.Controls.Add(Me.gbRudderOffset)
        Me.pnlPitch.Controls.Add(Me.gbInvertedCross)
        Me.pnlPitch.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPitch.Location = New System.Drawing.Point(544, 8)
        Me.pnlPitch.Name = "pnlPitch"
        Me.pnlPitch.Size = New System.Drawing.Size(328, 563)
        Me.pnlPitch.TabIndex = 9
        '
        'picCampac
        '
        Me.picCampac.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picCampac.Image = CType(resources.GetObject("picCampac.Image"), System.Drawing.Image)
        Me.picCampac.Location = New System.Drawing.Point(0, 411)
        Me.picCampac.Name = "picCampac"
        Me.picCampac.Size = New System.Drawing.Size(328, 152)
        Me.picCampac.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picCampac.TabIndex = 8
        Me.picCampac.TabStop = False
        Me.picCampac.Visible = False
        '
        'PitchLimit
        '
        Me.PitchLimit.DockPadding.Top = 2
        Me.PitchLimit.Location = New System.Drawing.Point(4, 102)
        Me.PitchLimit.Name = "PitchLimit"
        Me.PitchLimit.Size = New System.Drawing.Size(324, 184)
        Me.PitchLimit.TabIndex = 6
        '
        'gbSwashAFR
        '
        Me.gbSwashAFR.Controls.Add(Me.nudSwashAFR2)
        Me.gbSwashAFR.Controls.Add(Me.nudSwashAFR1)
        Me.gbSwashAFR.Controls.Add(Me.nudSwashAFR0)
        Me.gbSwashAFR.Controls.Add(Me.Label69)
        Me.gbSwashAFR.Controls.Add(Me.Label68)
        Me.gbSwashAFR.Controls.Add(Me.Label67)
        Me.gbSwashAFR.Enabled = False
        Me.gbSwashAFR.Location = New System.Drawing.Point(4, -2)
        Me.gbSwashAFR.Name = "gbSwashAFR"
        Me.gbSwashAFR.Size = New System.Drawing.Size(323, 103)
        Me.gbSwashAFR.TabIndex = 5
        Me.gbSwashAFR.TabStop = False
        Me.gbSwashAFR.Text = "Swash AFR (Adjustable Function Rate)"
        '
        'nudSwashAFR2
        '
        Me.nudSwashAFR2.Location = New System.Drawing.Point(133, 71)
        Me.nudSwashAFR2.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudSwashAFR2.Name = "nudSwashAFR2"
        Me.nudSwashAFR2.Size = New System.Drawing.Size(50, 20)
        Me.nudSwashAFR2.TabIndex = 5
        Me.nudSwashAFR2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudSwashAFR1
        '
        Me.nudSwashAFR1.Location = New System.Drawing.Point(133, 46)
        Me.nudSwashAFR1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudSwashAFR1.Name = "nudSwashAFR1"
        Me.nudSwashAFR1.Size = New System.Drawing.Size(50, 20)
        Me.nudSwashAFR1.TabIndex = 4
        Me.nudSwashAFR1.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudSwashAFR0
        '
        Me.nudSwashAFR0.Location = New System.Drawing.Point(133, 22)
        Me.nudSwashAFR0.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudSwashAFR0.Name = "nudSwashAFR0"
        Me.nudSwashAFR0.Size = New System.Drawing.Size(50, 20)
        Me.nudSwashAFR0.TabIndex = 3
        Me.nudSwashAFR0.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(61, 73)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 16)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "Pitch:"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(61, 48)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 16)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "Elevator:"
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(61, 24)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(48, 16)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Aileron:"
        '
        'gbRudderOffset
        '
        Me.gbRudderOffset.Controls.Add(Me.Label58)
        Me.gbRudderOffset.Controls.Add(Me.nudRudderOffset)
        Me.gbRudderOffset.Controls.Add(Me.chkRudderOffset)
        Me.gbRudderOffset.Location = New System.Drawing.Point(175, 294)
        Me.gbRudderOffset.Name = "gbRudderOffset"
        Me.gbRudderOffset.Size = New System.Drawing.Size(152, 56)
        Me.gbRudderOffset.TabIndex = 6
        Me.gbRudderOffset.TabStop = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(24, 26)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 14)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "Value:"
        '
        'nudRudderOffset
        '
        Me.nudRudderOffset.Location = New System.Drawing.Point(72, 24)
        Me.nudRudderOffset.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRudderOffset.Name = "nudRudderOffset"
        Me.nudRudderOffset.Size = New System.Drawing.Size(56, 20)
        Me.nudRudderOffset.TabIndex = 0
        '
        'chkRudderOffset
        '
        Me.chkRudderOffset.Checked = True
        Me.chkRudderOffset.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRudderOffset.Location = New System.Drawing.Point(6, -6)
        Me.chkRudderOffset.Name = "chkRudderOffset"
        Me.chkRudderOffset.Size = New System.Drawing.Size(94, 24)
        Me.chkRudderOffset.TabIndex = 5
        Me.chkRudderOffset.Text = "Rudder Offset"
        '
        'gbInvertedCross
        '
        Me.gbInvertedCross.Controls.Add(Me.lblInvertedCross)
        Me.gbInvertedCross.Controls.Add(Me.nudInvertedCross)
        Me.gbInvertedCross.Location = New System.Drawing.Point(4, 294)
        Me.gbInvertedCross.Name = "gbInvertedCross"
        Me.gbInvertedCross.Size = New System.Drawing.Size(166, 56)
        Me.gbInvertedCross.TabIndex = 7
        Me.gbInvertedCross.TabStop = False
        Me.gbInvertedCross.Text = "Inverted Cross"
        '
        'lblInvertedCross
        '
        Me.lblInvertedCross.Location = New System.Drawing.Point(32, 26)
        Me.lblInvertedCross.Name = "lblInvertedCross"
        Me.lblInvertedCross.Size = New System.Drawing.Size(40, 16)
        Me.lblInvertedCross.TabIndex = 4
        Me.lblInvertedCross.Text = "Value:"
        '
        'nudInvertedCross
        '
        Me.nudInvertedCross.Location = New System.Drawing.Point(76, 24)
        Me.nudInvertedCross.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudInvertedCross.Name = "nudInvertedCross"
        Me.nudInvertedCross.Size = New System.Drawing.Size(56, 20)
        Me.nudInvertedCross.TabIndex = 3
        '
        'tpA_Mixes
        '
        Me.tpA_Mixes.Controls.Add(Me.pnlMixesPic)
        Me.tpA_Mixes.Controls.Add(Me.pnlMixes)
        Me.tpA_Mixes.Location = New System.Drawing.Point(4, 49)
        Me.tpA_Mixes.Name = "tpA_Mixes"
        Me.tpA_Mixes.Size = New System.Drawing.Size(872, 571)
        Me.tpA_Mixes.TabIndex = 13
        Me.tpA_Mixes.Tag = "acro"
        Me.tpA_Mixes.Text = "Mixes"
        '
        'pnlMixesPic
        '
        Me.pnlMixesPic.Controls.Add(Me.picMixers)
        Me.pnlMixesPic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMixesPic.Location = New System.Drawing.Point(0, 451)
        Me.pnlMixesPic.Name = "pnlMixesPic"
        Me.pnlMixesPic.Size = New System.Drawing.Size(872, 120)
        Me.pnlMixesPic.TabIndex = 24
        '
        'picMixers
        '
        Me.picMixers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picMixers.Image = CType(resources.GetObject("picMixers.Image"), System.Drawing.Image)
        Me.picMixers.Location = New System.Drawing.Point(0, 0)
        Me.picMixers.Name = "picMixers"
        Me.picMixers.Size = New System.Drawing.Size(872, 120)
        Me.picMixers.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picMixers.TabIndex = 0
        Me.picMixers.TabStop = False
        '
        'pnlMixes
        '
        Me.pnlMixes.Controls.Add(Me.A_AirBrake)
        Me.pnlMixes.Controls.Add(Me.A_FlapTrim)
        Me.pnlMixes.Controls.Add(Me.A_EleToFlap)
        Me.pnlMixes.Controls.Add(Me.A_Ailevator)
        Me.pnlMixes.Controls.Add(Me.A_VTail)
        Me.pnlMixes.Controls.Add(Me.A_Elevon)
        Me.pnlMixes.Controls.Add(Me.A_AilDif)
        Me.pnlMixes.Controls.Add(Me.A_Flaperon)
        Me.pnlMixes.Location = New System.Drawing.Point(0, 1)
        Me.pnlMixes.Name = "pnlMixes"
        Me.pnlMixes.Size = New System.Drawing.Size(800, 321)
        Me.pnlMixes.TabIndex = 23
        '
        'A_AirBrake
        '
        Me.A_AirBrake.DockPadding.Top = 2
        Me.A_AirBrake.Location = New System.Drawing.Point(608, 0)
        Me.A_AirBrake.Name = "A_AirBrake"
        Me.A_AirBrake.Size = New System.Drawing.Size(184, 260)
        Me.A_AirBrake.TabIndex = 30
        '
        'A_FlapTrim
        '
        Me.A_FlapTrim.DockPadding.Top = 2
        Me.A_FlapTrim.Location = New System.Drawing.Point(392, 264)
        Me.A_FlapTrim.Name = "A_FlapTrim"
        Me.A_FlapTrim.Size = New System.Drawing.Size(210, 56)
        Me.A_FlapTrim.TabIndex = 29
        '
        'A_EleToFlap
        '
        Me.A_EleToFlap.AileronVisible = False
        Me.A_EleToFlap.DockPadding.Top = 2
        Me.A_EleToFlap.Location = New System.Drawing.Point(392, 160)
        Me.A_EleToFlap.Name = "A_EleToFlap"
        Me.A_EleToFlap.RangeVisible = False
        Me.A_EleToFlap.Size = New System.Drawing.Size(210, 100)
        Me.A_EleToFlap.TabIndex = 28
        '
        'A_Ailevator
        '
        Me.A_Ailevator.DockPadding.Top = 2
        Me.A_Ailevator.Location = New System.Drawing.Point(199, 160)
        Me.A_Ailevator.Name = "A_Ailevator"
        Me.A_Ailevator.Size = New System.Drawing.Size(184, 160)
        Me.A_Ailevator.TabIndex = 27
        '
        'A_VTail
        '
        Me.A_VTail.DockPadding.Top = 2
        Me.A_VTail.Location = New System.Drawing.Point(7, 160)
        Me.A_VTail.Name = "A_VTail"
        Me.A_VTail.Size = New System.Drawing.Size(184, 160)
        Me.A_VTail.TabIndex = 26
        '
        'A_Elevon
        '
        Me.A_Elevon.DockPadding.Top = 2
        Me.A_Elevon.Location = New System.Drawing.Point(392, 0)
        Me.A_Elevon.Name = "A_Elevon"
        Me.A_Elevon.Size = New System.Drawing.Size(210, 155)
        Me.A_Elevon.TabIndex = 25
        '
        'A_AilDif
        '
        Me.A_AilDif.DockPadding.Top = 2
        Me.A_AilDif.FlapChannelVisible = False
        Me.A_AilDif.Location = New System.Drawing.Point(199, 0)
        Me.A_AilDif.Name = "A_AilDif"
        Me.A_AilDif.Size = New System.Drawing.Size(185, 154)
        Me.A_AilDif.TabIndex = 24
        '
        'A_Flaperon
        '
        Me.A_Flaperon.DockPadding.Top = 2
        Me.A_Flaperon.Location = New System.Drawing.Point(7, 0)
        Me.A_Flaperon.Name = "A_Flaperon"
        Me.A_Flaperon.Size = New System.Drawing.Size(184, 153)
        Me.A_Flaperon.TabIndex = 23
        '
        'tpPMixes
        '
        Me.tpPMixes.Controls.Add(Me.tcPMixes)
        Me.tpPMixes.Location = New System.Drawing.Point(4, 49)
        Me.tpPMixes.Name = "tpPMixes"
        Me.tpPMixes.Size = New System.Drawing.Size(872, 571)
        Me.tpPMixes.TabIndex = 16
        Me.tpPMixes.Text = "Prog Mixes"
        '
        'tcPMixes
        '
        Me.tcPMixes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcPMixes.Location = New System.Drawing.Point(0, 0)
        Me.tcPMixes.Name = "tcPMixes"
        Me.tcPMixes.SelectedIndex = 0
        Me.tcPMixes.Size = New System.Drawing.Size(872, 571)
        Me.tcPMixes.TabIndex = 0
        '
        'tpSnapRoll
        '
        Me.tpSnapRoll.Controls.Add(Me.pnlSRPic)
        Me.tpSnapRoll.Controls.Add(Me.SnapRolls)
        Me.tpSnapRoll.DockPadding.Right = 50
        Me.tpSnapRoll.Location = New System.Drawing.Point(4, 49)
        Me.tpSnapRoll.Name = "tpSnapRoll"
        Me.tpSnapRoll.Size = New System.Drawing.Size(872, 571)
        Me.tpSnapRoll.TabIndex = 15
        Me.tpSnapRoll.Tag = "acro "
        Me.tpSnapRoll.Text = "Snap Roll"
        '
        'pnlSRPic
        '
        Me.pnlSRPic.Controls.Add(Me.picSR)
        Me.pnlSRPic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSRPic.Location = New System.Drawing.Point(0, 219)
        Me.pnlSRPic.Name = "pnlSRPic"
        Me.pnlSRPic.Size = New System.Drawing.Size(822, 352)
        Me.pnlSRPic.TabIndex = 1
        '
        'picSR
        '
        Me.picSR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picSR.Image = CType(resources.GetObject("picSR.Image"), System.Drawing.Image)
        Me.picSR.Location = New System.Drawing.Point(0, 0)
        Me.picSR.Name = "picSR"
        Me.picSR.Size = New System.Drawing.Size(822, 352)
        Me.picSR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSR.TabIndex = 0
        Me.picSR.TabStop = False
        '
        'SnapRolls
        '
        Me.SnapRolls.DockPadding.Top = 2
        Me.SnapRolls.Location = New System.Drawing.Point(8, 7)
        Me.SnapRolls.Name = "SnapRolls"
        Me.SnapRolls.Size = New System.Drawing.Size(529, 193)
        Me.SnapRolls.TabIndex = 0
        '
        'tpRevo
        '
        Me.tpRevo.Controls.Add(Me.mgRevo)
        Me.tpRevo.Location = New System.Drawing.Point(4, 49)
        Me.tpRevo.Name = "tpRevo"
        Me.tpRevo.Size = New System.Drawing.Size(872, 571)
        Me.tpRevo.TabIndex = 18
        Me.tpRevo.Tag = "heli heli"
        Me.tpRevo.Text = "Revo Mix"
        '
        'mgRevo
        '
        Me.mgRevo.AutoScroll = True
        Me.mgRevo.AutoScrollMinSize = New System.Drawing.Size(500, 0)
        Me.mgRevo.BorderGap = 25.0!
        Me.mgRevo.DecimalPlaces = 0
        Me.mgRevo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mgRevo.DockPadding.Top = 2
        Me.mgRevo.GraphData = Nothing
        Me.mgRevo.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgRevo.Location = New System.Drawing.Point(0, 0)
        Me.mgRevo.Name = "mgRevo"
        Me.mgRevo.OtherCheckboxTitlePrefix = "Show"
        Me.mgRevo.OtherGraphData = Nothing
        Me.mgRevo.ShowAccelerate = False
        Me.mgRevo.ShowBorder = True
        Me.mgRevo.ShowControls = True
        Me.mgRevo.ShowLabels = True
        Me.mgRevo.Size = New System.Drawing.Size(872, 571)
        Me.mgRevo.TabIndex = 6
        '
        'tpAdvanced
        '
        Me.tpAdvanced.Controls.Add(Me.pnlAdvPic)
        Me.tpAdvanced.Controls.Add(Me.pnlAdvanced)
        Me.tpAdvanced.Location = New System.Drawing.Point(4, 49)
        Me.tpAdvanced.Name = "tpAdvanced"
        Me.tpAdvanced.Size = New System.Drawing.Size(872, 571)
        Me.tpAdvanced.TabIndex = 21
        Me.tpAdvanced.Tag = "heli heli"
        Me.tpAdvanced.Text = "Advanced"
        '
        'pnlAdvPic
        '
        Me.pnlAdvPic.Controls.Add(Me.PictureBox1)
        Me.pnlAdvPic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAdvPic.Location = New System.Drawing.Point(0, 427)
        Me.pnlAdvPic.Name = "pnlAdvPic"
        Me.pnlAdvPic.Size = New System.Drawing.Size(872, 144)
        Me.pnlAdvPic.TabIndex = 4
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(872, 144)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pnlAdvanced
        '
        Me.pnlAdvanced.Controls.Add(Me.HeliOffset)
        Me.pnlAdvanced.Controls.Add(Me.HeliDelay)
        Me.pnlAdvanced.Controls.Add(Me.Governor)
        Me.pnlAdvanced.Location = New System.Drawing.Point(0, 1)
        Me.pnlAdvanced.Name = "pnlAdvanced"
        Me.pnlAdvanced.Size = New System.Drawing.Size(640, 199)
        Me.pnlAdvanced.TabIndex = 3
        '
        'HeliOffset
        '
        Me.HeliOffset.DockPadding.Top = 2
        Me.HeliOffset.Location = New System.Drawing.Point(344, 9)
        Me.HeliOffset.Name = "HeliOffset"
        Me.HeliOffset.Size = New System.Drawing.Size(144, 194)
        Me.HeliOffset.TabIndex = 2
        Me.HeliOffset.Title = "Offset Enable"
        '
        'HeliDelay
        '
        Me.HeliDelay.DockPadding.Top = 2
        Me.HeliDelay.Location = New System.Drawing.Point(480, 5)
        Me.HeliDelay.Name = "HeliDelay"
        Me.HeliDelay.Size = New System.Drawing.Size(152, 198)
        Me.HeliDelay.TabIndex = 1
        '
        'Governor
        '
        Me.Governor.DockPadding.Top = 2
        Me.Governor.Location = New System.Drawing.Point(0, 8)
        Me.Governor.Name = "Governor"
        Me.Governor.Size = New System.Drawing.Size(349, 195)
        Me.Governor.TabIndex = 0
        '
        'tpGyro
        '
        Me.tpGyro.Controls.Add(Me.pnlGyroPic)
        Me.tpGyro.Controls.Add(Me.ctlGyro)
        Me.tpGyro.Location = New System.Drawing.Point(4, 49)
        Me.tpGyro.Name = "tpGyro"
        Me.tpGyro.Size = New System.Drawing.Size(872, 571)
        Me.tpGyro.TabIndex = 20
        Me.tpGyro.Tag = "acro heli"
        Me.tpGyro.Text = "Gyro"
        '
        'pnlGyroPic
        '
        Me.pnlGyroPic.Controls.Add(Me.picGyro)
        Me.pnlGyroPic.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlGyroPic.Location = New System.Drawing.Point(584, 0)
        Me.pnlGyroPic.Name = "pnlGyroPic"
        Me.pnlGyroPic.Size = New System.Drawing.Size(288, 571)
        Me.pnlGyroPic.TabIndex = 1
        Me.pnlGyroPic.Visible = False
        '
        'picGyro
        '
        Me.picGyro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGyro.Image = CType(resources.GetObject("picGyro.Image"), System.Drawing.Image)
        Me.picGyro.Location = New System.Drawing.Point(0, 0)
        Me.picGyro.Name = "picGyro"
        Me.picGyro.Size = New System.Drawing.Size(288, 571)
        Me.picGyro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGyro.TabIndex = 0
        Me.picGyro.TabStop = False
        '
        'ctlGyro
        '
        Me.ctlGyro.DockPadding.Top = 2
        Me.ctlGyro.Location = New System.Drawing.Point(8, 8)
        Me.ctlGyro.Name = "ctlGyro"
        Me.ctlGyro.Size = New System.Drawing.Size(272, 256)
        Me.ctlGyro.TabIndex = 0
        '
        'tpGlider1
        '
        Me.tpGlider1.Controls.Add(Me.pnlGliderPic)
        Me.tpGlider1.Controls.Add(Me.pnlGlider1Flap)
        Me.tpGlider1.Location = New System.Drawing.Point(4, 49)
        Me.tpGlider1.Name = "tpGlider1"
        Me.tpGlider1.Size = New System.Drawing.Size(872, 571)
        Me.tpGlider1.TabIndex = 5
        Me.tpGlider1.Tag = "glidertype1"
        Me.tpGlider1.Text = "Glider 1 Flap"
        '
        'pnlGliderPic
        '
        Me.pnlGliderPic.Controls.Add(Me.picGlider)
        Me.pnlGliderPic.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGliderPic.Location = New System.Drawing.Point(0, 371)
        Me.pnlGliderPic.Name = "pnlGliderPic"
        Me.pnlGliderPic.Size = New System.Drawing.Size(872, 200)
        Me.pnlGliderPic.TabIndex = 4
        '
        'picGlider
        '
        Me.picGlider.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picGlider.Image = CType(resources.GetObject("picGlider.Image"), System.Drawing.Image)
        Me.picGlider.Location = New System.Drawing.Point(0, 0)
        Me.picGlider.Name = "picGlider"
        Me.picGlider.Size = New System.Drawing.Size(872, 200)
        Me.picGlider.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGlider.TabIndex = 0
        Me.picGlider.TabStop = False
        '
        'pnlGlider1Flap
        '
        Me.pnlGlider1Flap.Controls.Add(Me.G1Elevon)
        Me.pnlGlider1Flap.Controls.Add(Me.G1VTail)
        Me.pnlGlider1Flap.Controls.Add(Me.G1EleToFlap)
        Me.pnlGlider1Flap.Controls.Add(Me.G1AilDif)
        Me.pnlGlider1Flap.Controls.Add(Me.G1FlapTrim)
        Me.pnlGlider1Flap.Controls.Add(Me.G1Flaperon)
        Me.pnlGlider1Flap.Controls.Add(Me.G1SpeedOffset)
        Me.pnlGlider1Flap.Controls.Add(Me.G1StartOffset)
        Me.pnlGlider1Flap.Controls.Add(Me.G1Butterfly)
        Me.pnlGlider1Flap.Location = New System.Drawing.Point(0, 1)
        Me.pnlGlider1Flap.Name = "pnlGlider1Flap"
        Me.pnlGlider1Flap.Size = New System.Drawing.Size(832, 359)
        Me.pnlGlider1Flap.TabIndex = 3
        '
        'G1Elevon
        '
        Me.G1Elevon.DockPadding.Top = 2
        Me.G1Elevon.Location = New System.Drawing.Point(8, 192)
        Me.G1Elevon.Name = "G1Elevon"
        Me.G1Elevon.Size = New System.Drawing.Size(184, 152)
        Me.G1Elevon.TabIndex = 8
        '
        'G1VTail
        '
        Me.G1VTail.DockPadding.Top = 2
        Me.G1VTail.Location = New System.Drawing.Point(416, 216)
        Me.G1VTail.Name = "G1VTail"
        Me.G1VTail.Size = New System.Drawing.Size(152, 128)
        Me.G1VTail.TabIndex = 7
        '
        'G1EleToFlap
        '
        Me.G1EleToFlap.AileronVisible = False
        Me.G1EleToFlap.DockPadding.Top = 2
        Me.G1EleToFlap.Location = New System.Drawing.Point(200, 8)
        Me.G1EleToFlap.Name = "G1EleToFlap"
        Me.G1EleToFlap.RangeVisible = False
        Me.G1EleToFlap.Size = New System.Drawing.Size(208, 128)
        Me.G1EleToFlap.TabIndex = 6
        '
        'G1AilDif
        '
        Me.G1AilDif.DockPadding.Top = 2
        Me.G1AilDif.FlapChannelVisible = False
        Me.G1AilDif.Location = New System.Drawing.Point(576, 216)
        Me.G1AilDif.Name = "G1AilDif"
        Me.G1AilDif.Size = New System.Drawing.Size(184, 128)
        Me.G1AilDif.TabIndex = 5
        '
        'G1FlapTrim
        '
        Me.G1FlapTrim.DockPadding.Top = 2
        Me.G1FlapTrim.Location = New System.Drawing.Point(200, 288)
        Me.G1FlapTrim.Name = "G1FlapTrim"
        Me.G1FlapTrim.Size = New System.Drawing.Size(208, 56)
        Me.G1FlapTrim.TabIndex = 4
        '
        'G1Flaperon
        '
        Me.G1Flaperon.DockPadding.Top = 2
        Me.G1Flaperon.Location = New System.Drawing.Point(200, 136)
        Me.G1Flaperon.Name = "G1Flaperon"
        Me.G1Flaperon.Size = New System.Drawing.Size(208, 152)
        Me.G1Flaperon.TabIndex = 3
        '
        'G1SpeedOffset
        '
        Me.G1SpeedOffset.DockPadding.Top = 2
        Me.G1SpeedOffset.Location = New System.Drawing.Point(576, 8)
        Me.G1SpeedOffset.Name = "G1SpeedOffset"
        Me.G1SpeedOffset.Size = New System.Drawing.Size(184, 208)
        Me.G1SpeedOffset.TabIndex = 2
        Me.G1SpeedOffset.Title = "Speed Offset"
        '
        'G1StartOffset
        '
        Me.G1StartOffset.DockPadding.Top = 2
        Me.G1StartOffset.Location = New System.Drawing.Point(416, 8)
        Me.G1StartOffset.Name = "G1StartOffset"
        Me.G1StartOffset.Size = New System.Drawing.Size(152, 208)
        Me.G1StartOffset.TabIndex = 1
        Me.G1StartOffset.Title = "Start Offset"
        '
        'G1Butterfly
        '
        Me.G1Butterfly.DockPadding.Top = 2
        Me.G1Butterfly.Location = New System.Drawing.Point(8, 8)
        Me.G1Butterfly.Name = "G1Butterfly"
        Me.G1Butterfly.Size = New System.Drawing.Size(184, 184)
        Me.G1Butterfly.TabIndex = 0
        '
        'tpGlider2
        '
        Me.tpGlider2.Controls.Add(Me.pnlGlider2Flap)
        Me.tpGlider2.Location = New System.Drawing.Point(4, 49)
        Me.tpGlider2.Name = "tpGlider2"
        Me.tpGlider2.Size = New System.Drawing.Size(872, 571)
        Me.tpGlider2.TabIndex = 22
        Me.tpGlider2.Tag = "glidertype2"
        Me.tpGlider2.Text = "Glider 2 Flap"
        '
        'pnlGlider2Flap
        '
        Me.pnlGlider2Flap.Controls.Add(Me.G2AilToFlap)
        Me.pnlGlider2Flap.Controls.Add(Me.G2FlapToAil)
        Me.pnlGlider2Flap.Controls.Add(Me.G2VTail)
        Me.pnlGlider2Flap.Controls.Add(Me.G2EleToFlap)
        Me.pnlGlider2Flap.Controls.Add(Me.G2AilDif)
        Me.pnlGlider2Flap.Controls.Add(Me.G2FlapTrim)
        Me.pnlGlider2Flap.Controls.Add(Me.G2SpeedOffset)
        Me.pnlGlider2Flap.Controls.Add(Me.G2StartOffset)
        Me.pnlGlider2Flap.Controls.Add(Me.G2Butterfly)
        Me.pnlGlider2Flap.Location = New System.Drawing.Point(0, 0)
        Me.pnlGlider2Flap.Name = "pnlGlider2Flap"
        Me.pnlGlider2Flap.Size = New System.Drawing.Size(832, 360)
        Me.pnlGlider2Flap.TabIndex = 4
        '
        'G2AilToFlap
        '
        Me.G2AilToFlap.DockPadding.Top = 2
        Me.G2AilToFlap.Location = New System.Drawing.Point(576, 208)
        Me.G2AilToFlap.Name = "G2AilToFlap"
        Me.G2AilToFlap.Size = New System.Drawing.Size(208, 144)
        Me.G2AilToFlap.TabIndex = 9
        '
        'G2FlapToAil
        '
        Me.G2FlapToAil.DockPadding.Top = 2
        Me.G2FlapToAil.Location = New System.Drawing.Point(200, 184)
        Me.G2FlapToAil.Name = "G2FlapToAil"
        Me.G2FlapToAil.Size = New System.Drawing.Size(208, 168)
        Me.G2FlapToAil.TabIndex = 8
        '
        'G2VTail
        '
        Me.G2VTail.DockPadding.Top = 2
        Me.G2VTail.Location = New System.Drawing.Point(416, 208)
        Me.G2VTail.Name = "G2VTail"
        Me.G2VTail.Size = New System.Drawing.Size(152, 144)
        Me.G2VTail.TabIndex = 7
        '
        'G2EleToFlap
        '
        Me.G2EleToFlap.AileronVisible = False
        Me.G2EleToFlap.DockPadding.Top = 2
        Me.G2EleToFlap.Location = New System.Drawing.Point(200, 0)
        Me.G2EleToFlap.Name = "G2EleToFlap"
        Me.G2EleToFlap.RangeVisible = False
        Me.G2EleToFlap.Size = New System.Drawing.Size(208, 184)
        Me.G2EleToFlap.TabIndex = 6
        '
        'G2AilDif
        '
        Me.G2AilDif.DockPadding.Top = 2
        Me.G2AilDif.FlapChannelVisible = False
        Me.G2AilDif.Location = New System.Drawing.Point(8, 184)
        Me.G2AilDif.Name = "G2AilDif"
        Me.G2AilDif.Size = New System.Drawing.Size(184, 112)
        Me.G2AilDif.TabIndex = 5
        '
        'G2FlapTrim
        '
        Me.G2FlapTrim.DockPadding.Top = 2
        Me.G2FlapTrim.Location = New System.Drawing.Point(8, 296)
        Me.G2FlapTrim.Name = "G2FlapTrim"
        Me.G2FlapTrim.Size = New System.Drawing.Size(184, 56)
        Me.G2FlapTrim.TabIndex = 4
        '
        'G2SpeedOffset
        '
        Me.G2SpeedOffset.DockPadding.Top = 2
        Me.G2SpeedOffset.Location = New System.Drawing.Point(576, 0)
        Me.G2SpeedOffset.Name = "G2SpeedOffset"
        Me.G2SpeedOffset.Size = New System.Drawing.Size(208, 208)
        Me.G2SpeedOffset.TabIndex = 2
        Me.G2SpeedOffset.Title = "Speed Offset"
        '
        'G2StartOffset
        '
        Me.G2StartOffset.DockPadding.Top = 2
        Me.G2StartOffset.Location = New System.Drawing.Point(416, 0)
        Me.G2StartOffset.Name = "G2StartOffset"
        Me.G2StartOffset.Size = New System.Drawing.Size(152, 208)
        Me.G2StartOffset.TabIndex = 1
        Me.G2StartOffset.Title = "Start Offset"
        '
        'G2Butterfly
        '
        Me.G2Butterfly.DockPadding.Top = 2
        Me.G2Butterfly.Location = New System.Drawing.Point(8, 0)
        Me.G2Butterfly.Name = "G2Butterfly"
        Me.G2Butterfly.Size = New System.Drawing.Size(184, 184)
        Me.G2Butterfly.TabIndex = 0
        '
        'tpGlider2FlapC
        '
        Me.tpGlider2FlapC.Controls.Add(Me.pnlGlider2FlapC)
        Me.tpGlider2FlapC.Location = New System.Drawing.Point(4, 49)
        Me.tpGlider2FlapC.Name = "tpGlider2FlapC"
        Me.tpGlider2FlapC.Size = New System.Drawing.Size(872, 571)
        Me.tpGlider2FlapC.TabIndex = 23
        Me.tpGlider2FlapC.Tag = "glidertype3"
        Me.tpGlider2FlapC.Text = "Glider 2 Flap C"
        '
        'pnlGlider2FlapC
        '
        Me.pnlGlider2FlapC.Controls.Add(Me.G3AilDiff)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3Camber)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3Offset)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3BFlyToEle)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3AilToFlap)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3VTail)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3EleToFlap)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3FlapTrim)
        Me.pnlGlider2FlapC.Controls.Add(Me.G3Butterfly)
        Me.pnlGlider2FlapC.Location = New System.Drawing.Point(0, 0)
        Me.pnlGlider2FlapC.Name = "pnlGlider2FlapC"
        Me.pnlGlider2FlapC.Size = New System.Drawing.Size(864, 416)
        Me.pnlGlider2FlapC.TabIndex = 4
        '
        'G3AilDiff
        '
        Me.G3AilDiff.DockPadding.Top = 2
        Me.G3AilDiff.Location = New System.Drawing.Point(8, 192)
        Me.G3AilDiff.Name = "G3AilDiff"
        Me.G3AilDiff.Size = New System.Drawing.Size(184, 128)
        Me.G3AilDiff.TabIndex = 14
        '
        'G3Camber
        '
        Me.G3Camber.DockPadding.Top = 2
        Me.G3Camber.Location = New System.Drawing.Point(568, 200)
        Me.G3Camber.Name = "G3Camber"
        Me.G3Camber.Size = New System.Drawing.Size(176, 196)
        Me.G3Camber.TabIndex = 13
        Me.G3Camber.Title = "Camber"
        '
        'G3Offset
        '
        Me.G3Offset.DockPadding.Top = 2
        Me.G3Offset.Location = New System.Drawing.Point(568, 8)
        Me.G3Offset.Name = "G3Offset"
        Me.G3Offset.Size = New System.Drawing.Size(176, 192)
        Me.G3Offset.TabIndex = 12
        Me.G3Offset.Title = "Offset"
        '
        'G3BFlyToEle
        '
        Me.G3BFlyToEle.DockPadding.Top = 2
        Me.G3BFlyToEle.Location = New System.Drawing.Point(200, 8)
        Me.G3BFlyToEle.Name = "G3BFlyToEle"
        Me.G3BFlyToEle.Size = New System.Drawing.Size(144, 184)
        Me.G3BFlyToEle.TabIndex = 11
        '
        'G3AilToFlap
        '
        Me.G3AilToFlap.DockPadding.Top = 2
        Me.G3AilToFlap.Location = New System.Drawing.Point(352, 8)
        Me.G3AilToFlap.Name = "G3AilToFlap"
        Me.G3AilToFlap.Size = New System.Drawing.Size(208, 128)
        Me.G3AilToFlap.TabIndex = 10
        '
        'G3VTail
        '
        Me.G3VTail.DockPadding.Top = 2
        Me.G3VTail.Location = New System.Drawing.Point(200, 192)
        Me.G3VTail.Name = "G3VTail"
        Me.G3VTail.Size = New System.Drawing.Size(144, 128)
        Me.G3VTail.TabIndex = 7
        '
        'G3EleToFlap
        '
        Me.G3EleToFlap.AileronVisible = False
        Me.G3EleToFlap.DockPadding.Top = 2
        Me.G3EleToFlap.Location = New System.Drawing.Point(352, 136)
        Me.G3EleToFlap.Name = "G3EleToFlap"
        Me.G3EleToFlap.RangeVisible = False
        Me.G3EleToFlap.Size = New System.Drawing.Size(208, 184)
        Me.G3EleToFlap.TabIndex = 6
        '
        'G3FlapTrim
        '
        Me.G3FlapTrim.DockPadding.Top = 2
        Me.G3FlapTrim.Location = New System.Drawing.Point(352, 320)
        Me.G3FlapTrim.Name = "G3FlapTrim"
        Me.G3FlapTrim.Size = New System.Drawing.Size(208, 76)
        Me.G3FlapTrim.TabIndex = 4
        '
        'G3Butterfly
        '
        Me.G3Butterfly.DockPadding.Top = 2
        Me.G3Butterfly.Location = New System.Drawing.Point(8, 8)
        Me.G3Butterfly.Name = "G3Butterfly"
        Me.G3Butterfly.Size = New System.Drawing.Size(184, 184)
        Me.G3Butterfly.TabIndex = 0
        '
        'TabCommon
        '
        Me.Controls.Add(Me.tcCommon)
        Me.Name = "TabCommon"
        Me.Size = New System.Drawing.Size(880, 624)
        Me.tcCommon.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.pnlGeneral.ResumeLayout(False)
        Me.gbModulation.ResumeLayout(False)
        Me.gbTrimDisplay.ResumeLayout(False)
        Me.gbAileron2Channel.ResumeLayout(False)
        Me.tpServo.ResumeLayout(False)
        Me.pnlServoPic.ResumeLayout(False)
        Me.pnlServo.ResumeLayout(False)
        Me.gbAuxChannel9.ResumeLayout(False)
        CType(Me.nudSubTrim7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSubTrim0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrim3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrim2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrim1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTrim0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVH0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudATVL0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFailSafe.ResumeLayout(False)
        Me.pnlFSPic.ResumeLayout(False)
        Me.pnlFailSafe.ResumeLayout(False)
        CType(Me.nudFS7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFS0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRates.ResumeLayout(False)
        Me.pnlRates.ResumeLayout(False)
        Me.tpACROThrottle.ResumeLayout(False)
        Me.pnlA_Throttle.ResumeLayout(False)
        Me.gbThrottleDelay.ResumeLayout(False)
        CType(Me.nudThrottleDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEngineStart.ResumeLayout(False)
        Me.gbEngineStarter.ResumeLayout(False)
        Me.tpHELINeedle.ResumeLayout(False)
        Me.tpHELIThrottle.ResumeLayout(False)
        Me.pnlHeliThrottle.ResumeLayout(False)
        Me.tpHeliPitch.ResumeLayout(False)
        Me.pnlPitch.ResumeLayout(False)
        Me.gbSwashAFR.ResumeLayout(False)
        CType(Me.nudSwashAFR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSwashAFR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSwashAFR0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRudderOffset.ResumeLayout(False)
        CType(Me.nudRudderOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInvertedCross.ResumeLayout(False)
        CType(Me.nudInvertedCross, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpA_Mixes.ResumeLayout(False)
        Me.pnlMixesPic.ResumeLayout(False)
        Me.pnlMixes.ResumeLayout(False)
        Me.tpPMixes.ResumeLayout(False)
        Me.tpSnapRoll.ResumeLayout(False)
        Me.pnlSRPic.ResumeLayout(False)
        Me.tpRevo.ResumeLayout(False)
        Me.tpAdvanced.ResumeLayout(False)
        Me.pnlAdvPic.ResumeLayout(False)
        Me.pnlAdvanced.ResumeLayout(False)
        Me.tpGyro.ResumeLayout(False)
        Me.pnlGyroPic.ResumeLayout(False)
        Me.tpGlider1.ResumeLayout(False)
        Me.pnlGliderPic.ResumeLayout(False)
        Me.pnlGlider1Flap.ResumeLayout(False)
        Me.tpGlider2.ResumeLayout(False)
        Me.pnlGlider2Flap.ResumeLayout(False)
        Me.tpGlider2FlapC.ResumeLayout(False)
        Me.pnlGlider2FlapC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
