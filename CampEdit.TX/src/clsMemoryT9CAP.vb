' Describes the T9CAP/T9CHP memory image: a byte array plus an InitVariables table that gives each
' base-class field the offset, bit number, count or stride of a setting in that image. Airplane
' (btA_), glider (btG1_, btG2_, btG3_) and heli (btH_) fields reuse many of the same bytes, so the
' group the calling code uses decides how a byte is read. Capability properties fix the channel,
' name, idle-up and mix counts, and the mix counts shrink when IsHeli() is true. GetRateValue
' remaps the rate index for non-heli models, and fields given -1 point at no byte.
Option Explicit On
Option Strict On

<System.Serializable()> Public Class clsMemoryT9CAP
    Inherits clsMemoryBase

    Private Const MEMORYSIZE As Integer = 330
    ''' <summary>
    ''' The array's upper bound is MEMORYSIZE, so it holds 331 bytes, indices 0 to 330.
    ''' </summary>
    Private _Memory(MEMORYSIZE) As Byte

    Public Overrides ReadOnly Property TXName() As String
        Get
            Return "T9CAP/T9CHP"
        End Get
    End Property

    Public Overrides Property Memory() As Byte()
        Get
            Return _Memory
        End Get
        Set(ByVal Value As Byte())
            ' The passed array is stored as is, so its own length then bounds every offset in the
            ' table below.
            _Memory = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' VB runs field initializers after MyBase.New(), so _Memory is allocated by the time this
        ' call fills the table.
        InitVariables()
    End Sub

    ''' <summary>
    ''' Initialize variables which hold byte locations.
    ''' </summary>
    Public Overrides Sub InitVariables()
        ' The model type is at byte 3 and the name starts at byte 4. With MaxNameLength 8 the name
        ' spans bytes 4 to 11, ending just before timer 1's fields at &HC.
        bt__ModelTypeValue = 3
        ' Byte 0 packs three flags under one offset, told apart by bit: ATL is bit 4, Ail2 is bit
        ' 1 and PPM is bit 7.
        bt__ParamModulationATL = &H0
        bt__ParamModulationATLBit = 4
        bt__ParamAil2 = &H0
        bt__ParamAil2Bit = 1
        ' The -1 offset pairs with blHasEngineStarter set to False.
        bt__EngineStarterChannel = -1
        blHasEngineStarter = False
        bt__ParamModulationPPM = &H0
        bt__ParamModulationPPMBit = 7
        bt__ModelName = 4
        bt__AuxChannel5 = &H48
        bt__AuxChannel9 = &H4C
        ' Only byte &H36 lies between Reverse and FailSafe (&H37), and channel 9's reverse flag
        ' sits apart at byte 2 bit 0.
        bt__AuxChannel9Reverse = 2
        bt__AuxChannel9ReverseBit = 0
        brTimerResolution = 10
        ' The two timers use the same field order five bytes apart. Timer 1 places its count-down
        ' flag, switch, stick position and setting at &HC, &HD, &HE and 15, and timer 2 places
        ' them at 17, 18, 19 and 20.
        bt__TimerSetting1Byte = 15
        bt__TimerCountDown1 = &HC
        bt__TimerCountDown1Bit = 0
        bt__TimerSwitch1 = &HD
        bt__TimerStickPosition1 = &HE
        bt__TimerSetting2Byte = 20
        bt__TimerCountDown2 = 17
        bt__TimerCountDown2Bit = 0
        bt__TimerSwitch2 = 18
        bt__TimerStickPosition2 = 19
        bt__DRSwitchValue = &H52
        bt__DRStickPos = &H53
        brDRSwtichCount = 2
        ' This second dual-rate switch byte serves brDRSwtichCount of 2. The same offset &HE2 is
        ' also the G2 and G3 aileron-to-flap switch.
        btA_DRSwitchValue2 = &HE2
        ' The rate blocks sit six bytes apart in the order normal (&H58), triple (&H5E), dual
        ' (&H64). The expo blocks follow the same pattern from &H6A, with triple at &H70 and dual
        ' at &H76. GetRateValue swaps indices 1 and 2 for non-heli models.
        bt__NormalRateValue = &H58
        bt__DualRateValue = &H64
        bt__DualExpoValue = &H76
        bt__TripleRateValue = &H5E
        bt__TripleExpoValue = &H70
        bt__ExpoValueThrottle = &HAF
        bt__ATV = &H1E
        bt__SubTrim = &H2E
        bt__Reverse = &H36
        bt__TrimStep = &H16
        ' Byte &H4D is a flag byte. Throttle cut uses bit 0, idle down bit 1, elevator-to-flap bit
        ' 4, airbrake linear bit 5, mix airbrake bit 6 and snap roll bit 7. The heli group reuses
        ' bits 4 to 7 for idle-up 1 to 3 and hold, so each flag must be written as a single bit.
        bt__ThrottleCutEnable = &H4D
        bt__ThrottleCutEnableBit = 0
        bt__ThrottleCutOffset = &H7E
        bt__ThrottleCutSwitch = &H7C
        btA_IdleDownEnable = &H4D
        btA_IdleDownEnableBit = 1
        btA_IdleDownValue = &HDC
        btA_IdleDownSwitch = &HDB
        bt__FailSafe = &H37
        bt__FailSafeValue = &H38
        ' Each linear mix uses six bytes from &H81 to &H86: config, switch, stick position,
        ' offset, right rate and left rate. This matches brPMIXesOffset. Five such blocks (5 × 6 =
        ' 30 bytes) end at &H9E, right before the curve-mix block at &H9F. The link and trim flags
        ' sit before the block, at &H80 and &H7F.
        bt__PMIXConf = &H81
        bt__PMIXLink = &H80
        bt__PMIXLinkBit = 0
        bt__PMIXTrim = &H7F
        bt__PMIXTrimBit = 0
        bt__PMIXSwitchStickPos = &H83
        bt__PMIXSwitch = &H82
        bt__PMIXRateR = &H85
        bt__PMIXRateL = &H86
        bt__PMIXOffset = &H84
        brPMIXesOffset = 6
        ' Curve mixes are 8 bytes apart from &H9F, so two blocks span &H9F to &HAE, and throttle
        ' expo follows at &HAF. For heli, PMIXCurveCount is 1: a second block would start at &HA7
        ' and overlap the idle-up points at &HA8.
        bt__PMIXCurveConf = &H9F
        bt__PMIXCurveLink = &H80
        ' The curve-mix link uses bit 5 of byte &H80, the same byte whose bit 0 is the linear-mix
        ' link.
        bt__PMIXCurveLinkBit = 5
        bt__PMIXCurveSwitch = &HA0
        bt__PMIXCurvePoint = &HA2
        brPMIXesCurvePointCount = 5
        brPMIXesCurveOffset = 8
        ' Flaperon, aileron differential and elevon all point at &HB5 and &HB7, and flaperon and
        ' elevon also at &HB9 and &HBA. These mixes share rate bytes and are told apart only by
        ' their enable bits in &H4F: bits 5, 6 and 3.
        btA_FlaperonAileron1 = &HB5
        btA_FlaperonAileron2 = &HB7
        btA_FlaperonFlap2 = &HB9
        btA_FlaperonFlap1 = &HBA
        ' In byte &H4F, flap trim is bit 2, elevon bit 3, ailvator bit 4, flaperon bit 5, aileron
        ' differential bit 6 and V-tail bit 7. The heli group uses bits 0 to 5 and 7 of the same
        ' byte for its own switches.
        btA_Flaperon = &H4F
        btA_FlaperonBit = 5
        btA_FlapTrimValue = &HB4
        btA_FlapTrim = &H4F
        btA_FlapTrimBit = 2
        btA_AileronDiffAileron1 = &HB5
        btA_AileronDiffAileron2 = &HB7
        btA_AileronDiffFlapCh = &H50
        btA_AileronDiffFlapChBit = 6
        btA_AileronDiff = &H4F
        btA_AileronDiffBit = 6
        btA_AirbrakeAileron = &HC5
        btA_AirbrakeElevator = &HC6
        btA_AirbrakeFlap = &HC7
        btA_AirbrakeAileron2 = &HC8
        btA_AirBrakeEleDelay = &HCA
        btA_AirBrakeLinear = &H4D
        btA_AirBrakeLinearBit = 5
        btA_AirBrakeStickPos = &HC9
        btA_MixAirbrake = &H4D
        btA_MixAirbrakeBit = 6
        btA_EleToFlpRateUp = &HC2
        btA_EleToFlpRateDown = &HC1
        btA_EleToFlpSwitch = &HBF
        btA_MixEleToFlp = &H4D
        btA_MixEleToFlpBit = 4
        btA_VTailElevator1 = &HB0
        btA_VTailElevator2 = &HB1
        btA_VTailRudder2 = &HB2
        btA_VTailRudder1 = &HB3
        btA_VTail = &H4F
        btA_VTailBit = 7
        btA_ElevonAil1 = &HB5
        btA_ElevonAil2 = &HB7
        btA_ElevonEle2 = &HB9
        btA_ElevonEle1 = &HBA
        btA_Elevon = &H4F
        btA_ElevonBit = 3
        btA_AilvatorAileron3 = &HBB
        btA_AilvatorAileron4 = &HBC
        btA_AilvatorElevator2 = &HBD
        btA_AilvatorElevator1 = &HBE
        btA_Ailvator = &H4F
        btA_AilvatorBit = 4
        btA_SnapRollValue = &HCE
        btA_SnapRollSafety = &HCC
        btA_SnapRollSafetyOn = &HCD
        btA_SnapRollSafetyOnBit = 6
        btA_SnapRollEnable = &H4D
        btA_SnapRollEnableBit = 7
        btA_ThrottleDelayValue = &HDA
        btA_ThrottleDelayEnable = &H50
        btA_ThrottleDelayEnableBit = 1
        btA_ThrottleNeedlePoint = &H106
        btA_ThrottleNeedleAccel = &H10B
        btA_ThrottleNeedleEnable = &H50
        btA_ThrottleNeedleEnableBit = 0
        blTrimTwoBytes = False
        bt__TrimValueByte = 26

        ' The G1 group repeats most of the airplane offsets. 180 written in decimal is &HB4, the
        ' same flap-trim byte as btA_FlapTrimValue.
        btG1_FlaperonAileron1 = &HB5
        btG1_FlaperonAileron2 = &HB7
        btG1_FlaperonFlap2 = &HB9
        btG1_FlaperonFlap1 = &HBA
        btG1_Flaperon = &H4F
        btG1_FlaperonBit = 5
        btG1_FlapTrimValue = 180
        btG1_FlapTrim = &H4F
        btG1_FlapTrimBit = 2
        btG1_AileronDiffAil1 = &HB5
        btG1_AileronDiffAil2 = &HB7
        btG1_AileronDiff = &H4F
        btG1_AileronDiffBit = 6
        btG1_EleToFlpRateUp = &HC2
        btG1_EleToFlpRateDown = &HC1
        btG1_EleToFlpRange = &HBE
        btG1_EleToFlpSwitch = &HBF
        btG1_EleToFlpEnable = &H4D
        btG1_EleToFlpEnableBit = 4
        btG1_VTailElevator1 = &HB0
        btG1_VTailElevator2 = &HB1
        btG1_VTailRudder2 = &HB2
        btG1_VTailRudder1 = &HB3
        btG1_VTail = &H4F
        btG1_VTailBit = 7
        btG1_ElevonAileron1 = &HB5
        btG1_ElevonAileron2 = &HB7
        btG1_ElevonElevator2 = &HB9
        btG1_ElevonElevator1 = &HBA
        btG1_Elevon = &H4F
        btG1_ElevonBit = 3
        btG1_ButterflyAileron = &HC5
        btG1_ButterflyElevator = &HC6
        btG1_ButterflyFlap = &HC7
        btG1_ButterflyAileron2 = &HC8
        btG1_ButterflyElevatorDelay = &HCA
        btG1_ButterflyPreset = &HC9
        btG1_ButterflyEnable = &H4D
        btG1_ButterflyEnableBit = 6
        ' Start-offset values begin at &HCF with control at &HCD. Speed-offset values begin at
        ' &HD6 with control at &HD4. Their enables are bits 5 and 6 of &H4E.
        btG1_StartOffsetAileron1 = &HCF
        btG1_StartOffsetElevator = &HD0
        btG1_StartOffsetFlap1 = &HD2
        btG1_StartOffsetControl = &HCD
        btG1_StartOffsetEnable = &H4E
        btG1_StartOffsetEnableBit = 5
        btG1_SpeedOffsetAileron1 = &HD6
        btG1_SpeedOffsetElevator = &HD7
        btG1_SpeedOffsetFlap1 = &HD9
        btG1_SpeedOffsetControl = &HD4
        btG1_SpeedOffsetEnable = &H4E
        btG1_SpeedOffsetEnableBit = 6
        btG1_AirbrakeSwitch = &H105
        btG1_OffsetSwitch = &HCB
        btG1_OffsetMode = &H51
        btG1_OffsetModeBit = 5
        btG1_ButterflySwitch = &HC3
        btG1_ButterflyMode = &H51
        btG1_ButterflyModeBit = 6

        btG2_FlapTrimValue = &HB4
        btG2_FlapTrim = &H4F
        btG2_FlapTrimBit = 2
        btG2_AileronDiffAil1 = &HB5
        btG2_AileronDiffAil2 = &HB7
        btG2_AileronDiff = &H4F
        btG2_AileronDiffBit = 6
        btG2_ButterflyAileron = &HC5
        btG2_ButterflyElevator = &HC6
        btG2_ButterflyFlap = &HC7
        btG2_ButterflyAileron2 = &HC8
        btG2_ButterflyElevatorDelay = &HCA
        btG2_ButterflyPreset = &HC9
        btG2_ButterflyEnable = &H4D
        btG2_ButterflyEnableBit = 6
        btG2_EleToFlpFlapUp = &HC2
        btG2_EleToFlpFlapDown = &HC1
        btG2_EleToFlpAilUp = &HBD
        btG2_EleToFlpAilDown = &HBC
        btG2_EleToFlpRange = &HBE
        btG2_EleToFlpSwitch = &HBF
        btG2_EleToFlpEnable = &H4D
        btG2_EleToFlpEnableBit = 4
        btG2_VTailElevator1 = &HB0
        btG2_VTailElevator2 = &HB1
        btG2_VTailRudder2 = &HB2
        btG2_VTailRudder1 = &HB3
        btG2_VTail = &H4F
        btG2_VTailBit = 7
        btG2_FlapToAilRate = &HE6
        btG2_FlapToAilOffset = &HE7
        btG2_FlapToAilSwitch = &HE5
        btG2_FlapToAilEnable = &H50
        btG2_FlapToAilEnableBit = 3
        ' The second flap value for aileron-to-flap is far from the first, at &H10D rather than
        ' next to &HE3.
        btG2_AilToFlapFlap1Value = &HE3
        btG2_AilToFlapFlap2Value = &H10D
        btG2_AilToFlapSwitch = &HE2
        btG2_AilToFlapEnable = &H50
        btG2_AilToFlapEnableBit = 2
        btG2_StartOffsetAileron1 = &HCF
        btG2_StartOffsetElevator = &HD0
        btG2_StartOffsetFlap2 = &HD1
        btG2_StartOffsetFlap1 = &HD2
        btG2_StartOffsetAileron2 = &HD3
        btG2_StartOffsetControl = &HCD
        btG2_StartOffsetEnable = &H4E
        btG2_StartOffsetEnableBit = 5
        btG2_SpeedOffsetAileron1 = &HD6
        btG2_SpeedOffsetElevator = &HD7
        btG2_SpeedOffsetFlap2 = &HD8
        btG2_SpeedOffsetFlap1 = &HD9
        btG2_SpeedOffsetAileron2 = &HDA
        btG2_SpeedOffsetControl = &HD4
        btG2_SpeedOffsetEnable = &H4E
        btG2_SpeedOffsetEnableBit = 6
        btG2_SwitchSelectAirBrake = &H105
        btG2_SwitchSelectOffset = &HCB
        btG2_SwitchSelectOffsetMode = &H51
        btG2_SwitchSelectOffsetModeBit = 5
        btG2_SwitchSelectButterfly = &HC3
        btG2_SwitchSelectButterflyMode = &H51
        btG2_SwitchSelectButterflyModeBit = 6

        btG3_FlapTrimValue = &HB4
        btG3_FlapTrim = &H4F
        btG3_FlapTrimBit = 2
        btG3_ButterflyAileron = &HC5
        ' G3 has no plain butterfly elevator or delay byte. Its butterfly-to-elevator uses mid and
        ' end rate and position at &H109 to &H10C, and it reuses &HCA for the delay.
        btG3_ButterflyElevator = -1
        btG3_ButterflyFlap = &HC7
        btG3_ButterflyAileron2 = &HC8
        btG3_ButterflyElevatorDelay = -1
        btG3_ButterflyPreset = &HC9
        btG3_ButterflyEnable = &H4D
        btG3_ButterflyEnableBit = 6
        btG3_EleToFlpFlapUp = &HC2
        btG3_EleToFlpFlapDown = &HC1
        btG3_EleToFlpAilUp = &HBD
        btG3_EleToFlpAilDown = &HBC
        btG3_EleToFlpRange = &HBE
        btG3_EleToFlpSwitch = &HBF
        btG3_EleToFlpEnable = &H4D
        btG3_EleToFlpEnableBit = 4
        btG3_BFlyToElePMidRate = &H109
        btG3_BFlyToElePMidPos = &H10A
        btG3_BFlyToElePEndRate = &H10B
        btG3_BFlyToElePEndPos = &H10C
        btG3_BFlyToEleDelay = &HCA
        btG3_AilToFlapFlap1Value = &HE3
        btG3_AilToFlapFlap2Value = &H10D
        btG3_AilToFlapSwitch = &HE2
        btG3_AilToFlapEnable = &H50
        btG3_AilToFlapEnableBit = 2
        ' The three G3 offsets are seven bytes apart (&HCF, &HD6, &HDD) and are enabled by bits 5,
        ' 6 and 7 of &H4E.
        btG3_Offset1Enable = &H4E
        btG3_Offset1EnableBit = 5
        btG3_Offset1Value = &HCF
        btG3_Offset2Enable = &H4E
        btG3_Offset2EnableBit = 6
        btG3_Offset2Value = &HD6
        btG3_Offset3Enable = &H4E
        btG3_Offset3EnableBit = 7
        btG3_Offset3Value = &HDD
        ' Differential 0 uses the shared &HB5/&HB7 pair. Differentials 1 to 3 use pairs that start
        ' every four bytes from &HE8.
        btG3_AileronDiff0Ail1 = &HB5
        btG3_AileronDiff0Ail2 = &HB7
        btG3_AileronDiff1Ail1 = &HE8
        btG3_AileronDiff1Ail2 = &HEA
        btG3_AileronDiff2Ail1 = &HEC
        btG3_AileronDiff2Ail2 = &HEE
        btG3_AileronDiff3Ail1 = &HF0
        btG3_AileronDiff3Ail2 = &HF2
        btG3_AileronDiff = &H4F
        btG3_AileronDiffBit = 6
        btG3_VTailElevator1 = &HB0
        btG3_VTailElevator2 = &HB1
        btG3_VTailRudder2 = &HB2
        btG3_VTailRudder1 = &HB3
        btG3_VTail = &H4F
        btG3_VTailBit = 7
        btG3_SwitchSelectOffset1 = &HCB
        btG3_SwitchSelectOffset3 = &HCC
        btG3_SwitchSelectOffsetMode = &H51
        btG3_SwitchSelectOffsetModeBit = 5
        btG3_SwitchSelectBFly = &HC3
        btG3_SwitchSelectBFlyMode = &H51
        btG3_SwitchSelectBFlyModeBit = 6
        ' The camber VR controls are scattered: 0 is at &HF4, 2 reuses &HD4 and 3 reuses &HDB,
        ' while camber 1 has -1. In every block the aileron-down byte comes before aileron-up, and
        ' flap-down before flap-up.
        btG3_Camber0VRControl = &HF4
        btG3_Camber0AilUp = &HF6
        btG3_Camber0AilDown = &HF5
        btG3_Camber0FlapUp = &HF8
        btG3_Camber0FlapDown = &HF7
        btG3_Camber1AilUp = &HFA
        btG3_Camber1AilDown = &HF9
        btG3_Camber1FlapUp = &HFC
        btG3_Camber1FlapDown = &HFB
        btG3_Camber2VRControl = &HD4
        btG3_Camber2AilUp = &HFE
        btG3_Camber2AilDown = &HFD
        btG3_Camber2FlapUp = &H100
        btG3_Camber2FlapDown = &HFF
        btG3_Camber3VRControl = &HDB
        btG3_Camber3AilUp = &H102
        btG3_Camber3AilDown = &H101
        btG3_Camber3FlapUp = &H104
        btG3_Camber3FlapDown = &H103

        ' The throttle-cut stick position at &H7D sits between its switch at &H7C and its offset
        ' at &H7E.
        bt__ThrottleCutStickPosition = &H7D

        ' These -1 offsets match H_SupportsInverted returning False.
        btH_IdleUpEnableInverted = -1
        btH_IdleUpSwitchInverted = -1
        btH_InvertedCross = -1
        brPointFactor = 2
        ' There are five idle-up points per curve, and the curves are seven bytes apart from &HA8.
        ' Their enable bits are 4, 5 and 6 of &H4D.
        btH_IdleUpPoint = &HA8
        brIdleUpPointCount = 5
        btH_IdleUpEnableIdleUp1 = &H4D
        btH_IdleUpEnableIdleUp1Bit = 4
        brIdleUpPointOffset = 7
        btH_IdleUpEnableIdleUp2 = &H4D
        btH_IdleUpEnableIdleUp2Bit = 5
        btH_IdleUpEnableIdleUp3 = &H4D
        btH_IdleUpEnableIdleUp3Bit = 6
        btH_PitchPoint = &HC9
        ' For heli, PMIXCount is 2, so the two linear mixes end at &H8C (&H81 + 2 × 6 − 1). The
        ' revo points at &H8E and &H97 then lie in the space of mixes 3 to 5.
        btH_RevoPoint = &H8E
        brH_RevoPointCount = 5
        brH_RevoPointOffset = 0
        btH_RevoPointIdle2 = &H97
        btH_RevoEnable = &H4F
        btH_RevoEnableBit = 0

        btH_GyroEnable = &H4F
        btH_GyroEnableBit = 5
        btH_GyroGYModeBit = 4
        btH_GyroSwitch = &H73
        btH_GyroValue = &H74

        ' Hover throttle and hover pitch take their enables from bits 1 and 2 of &H50 and their
        ' modes from the same bits of &H4F.
        btH_HoverThrottleEnable = &H50
        btH_HoverThrottleEnableBit = 1
        btH_HoverThrottleRate = &H102
        btH_HoverThrottleControl = &H101
        btH_HoverThrottleMode = &H4F
        btH_HoverThrottleModeBit = 1
        btH_HoverPitchEnable = &H50
        btH_HoverPitchEnableBit = 2
        btH_HoverPitchRate = &H104
        btH_HoverPitchControl = &H103
        btH_HoverPitchMode = &H4F
        btH_HoverPitchModeBit = 2

        ' The value and adjust mode share byte &H11B, with the mode in bit 7.
        btH_PitchLimitValue = &H11B
        btH_PitchLimitAdjustMode = &H11B
        btH_PitchLimitAdjustModeBit = 7
        btH_PitchLimitControl = &H119

        ' The hold enable is bit 7 of &H4D, the same bit that airplane models use for snap roll.
        btH_IdleUpEnableHold = &H4D
        btH_IdleUpEnableHoldBit = 7
        btH_ThrottleHoldPosition = &HC4
        btH_RudderOFSTEnable = &H4F
        btH_RudderOFSTEnableBit = 7
        btH_RudderOFSTValue = &HF6
        btH_OffsetEnable = &H4E
        btH_OffsetEnableBit = 0
        btH_OffsetValue = &HED
        btH_OffsetSwitch = &HEC
        btH_DelayValueAileron = &HF7
        btH_DelayValueElevator = &HF8
        btH_DelayValueRudder = &HF9
        btH_DelayValueThrottle = &HC5
        btH_DelayValuePitch = &H125
        btH_GovEnable = &H4F
        btH_GovEnableBit = 3
        ' The governor channel-8 flag (bit 4), limit flag (bit 3) and cut switch all share byte
        ' &HFB.
        btH_GovChannel8 = &HFB
        btH_GovChannel8Bit = 4
        btH_GovLimit = &HFB
        btH_GovLimitBit = 3
        btH_GovCutSwitch = &HFB
        btH_GovSwitch = &HFA
        btH_GovValue = &HFC

        btH_ThrottleNeedleEnable = &H50
        btH_ThrottleNeedleEnableBit = 0
        btH_ThrottleNeedlePoint = &H106
        brNeedlePointCount = 5
        ' The heli needle acceleration has no byte, while the airplane group uses &H10B for it.
        btH_ThrottleNeedleAccel = -1
        brNeedlePointOffset = 1
        btH_ThrottleNeedlePoint2 = -1

        btH_SwashToThrottleMixEnable = &H4E
        btH_SwashToThrottleMixEnableBit = 3
        btH_SwashToThrottleValue = &H126

        btH_IdleUpSwitchIdleUp1 = &HC6
        ' Idle-up 2 has no switch byte, so only idle-up 1 (&HC6), idle-up 3 (&HC7) and hold (&HC8)
        ' have one.
        btH_IdleUpSwitchIdleUp2 = -1
        btH_IdleUpSwitchIdleUp3 = &HC7
        btH_IdleUpSwitchHold = &HC8

        ' 112 in decimal is &H70, the same byte as the triple expo offset.
        btH_SwashAFR = 112

        brCountOfTimers = 2
        brGyroValuesCount = 5
        brH_OffsetCount = 3

        ' These remaining -1 values mark glider, curve-mix and heli items that have no byte in
        ' this image.
        bt__PMIXCurveSwitchStickPos = -1
        btG1_StartOffsetAileron2 = -1
        btG1_StartOffsetFlap2 = -1
        btG1_SpeedOffsetAileron2 = -1
        btG1_SpeedOffsetFlap2 = -1
        btG1_SwitchSelectButterfly = -1
        btG1_SwitchSelectButterflyTrim = -1

        btG2_FlaperonAileron = -1
        btG2_FlaperonAileron2 = -1
        btG2_FlaperonFlap2 = -1
        btG2_FlaperonFlap1 = -1

        btG3_SwitchSelectButterfly = -1
        btG3_SwitchSelectButterflyMode = -1
        btG_SwitchSelectOffset3 = -1
        btG3_Camber1VRControl = -1

        btH_ThrottleHoldSwitch = -1

        ' Both branches store &H6A, so the normal-expo offset is the same for every model type.
        If IsHeli() Then
            bt__NormalExpoValue = &H6A
        Else
            bt__NormalExpoValue = &H6A
        End If

    End Sub

    Public Overrides ReadOnly Property IDInfo() As Short
        Get
            Return &H701
        End Get
    End Property

    Public Overrides ReadOnly Property MemSize() As Integer
        Get
            ' This is 330, one less than the array's length.
            Return MEMORYSIZE
        End Get
    End Property

    Private _alSupportedModelTypes As clsModelTypeCollection
    Public Overrides ReadOnly Property SupportedModelTypes() As clsModelTypeCollection
        Get
            ' The nine entries are built on first read and cached, and the same list is returned
            ' on every later call.
            If _alSupportedModelTypes Is Nothing Then
                _alSupportedModelTypes = New clsModelTypeCollection
                _alSupportedModelTypes.Add(New clsModelType("Acro", 0))
                _alSupportedModelTypes.Add(New clsModelType("Glid 1Flap", 1))
                _alSupportedModelTypes.Add(New clsModelType("Glid 2Flap", 2))
                _alSupportedModelTypes.Add(New clsModelType("Glid 2Flap C", 3))
                _alSupportedModelTypes.Add(New clsModelType("Heli SN3", 133))
                _alSupportedModelTypes.Add(New clsModelType("Heli SR3", 132))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH1", 129))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH2", 130))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH4", 131))
            End If
            Return _alSupportedModelTypes
        End Get
    End Property

    Public Overrides ReadOnly Property ChannelCount() As Byte
        Get
            Return 9
        End Get
    End Property

    Public Overrides ReadOnly Property HasReverseDisplayTrims() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property MaxNameLength() As Byte
        Get
            Return 8
        End Get
    End Property

    Public Overrides ReadOnly Property H_IdleUpCount() As Byte
        Get
            Return 3
        End Get
    End Property

    Public Overrides ReadOnly Property H_SupportsInverted() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXActualCount() As Byte
        Get
            Return 5
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXCount() As Byte
        Get
            If IsHeli() Then
                Return 2
            Else
                ' That is 5, so only heli models are limited to two linear mixes.
                Return PMIXActualCount
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXCurveCount() As Byte
        Get
            If IsHeli() Then
                ' This matches the layout note above: with one curve mix for heli, the idle-up
                ' points at &HA8 are free to use.
                Return 1
            Else
                Return 2
            End If
        End Get
    End Property

    Public Overrides Function GetRateValue(ByVal aRateValue As Integer) As Integer
        ' Heli models use the index unchanged.
        If IsHeli() Then
            Return aRateValue
        End If
        ' For non-heli models, indices 1 and 2 are swapped: GetRateValue(1) returns 2 and
        ' GetRateValue(2) returns 1. Index 0 and any other value pass through unchanged.
        Select Case aRateValue
            Case 0
                Return 0
            Case 1
                Return 2
            Case 2
                Return 1
            Case Else
                Return aRateValue
        End Select
    End Function

End Class
