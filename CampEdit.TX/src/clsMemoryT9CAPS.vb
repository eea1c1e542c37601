''' <summary>
''' Describes this transmitter's memory layout and capabilities for the shared clsMemoryBase logic.
''' The constructor fills the base fields with numbers, and every non-negative one stays below the
''' 330 reported by MemSize; many come paired with a bit number from 0 to 7. The raw image lives in
''' _Memory, which Memory exposes and lets callers replace. The read-only properties report fixed
''' capacities such as 9 channels, 8-character names and 5 programmable mixes. PMIXCount,
''' PMIXCurveCount and GetRateValue switch on IsHeli, so their answers follow whichever model type
''' is current.
''' </summary>
<Serializable()> Public Class clsMemoryT9CAPS
    Inherits clsMemoryBase

    ''' <summary>
    ''' &amp;H14A is 330. The largest number InitVariables assigns is 294
    ''' (btH_SwashToThrottleValue), so every position set there falls inside this size.
    ''' </summary>
    Private Const MEMORYSIZE As Integer = &H14A
    ''' <summary>
    ''' VB treats MEMORYSIZE as the upper bound, giving indexes 0 through 330, so the array holds
    ''' 331 bytes while MemSize reports 330.
    ''' </summary>
    Dim _Memory(MEMORYSIZE) As Byte
    ''' <summary>
    ''' Stays Nothing until SupportedModelTypes is first read, then holds the cached list.
    ''' </summary>
    Private _alSupportedModelTypes As clsModelTypeCollection

    Public Sub New()
        ' Runs the layout setup here, so a new instance has every base field set before any other
        ' member is used.
        InitVariables()
    End Sub

    Public Overrides ReadOnly Property TXName() As String
        Get
            Return "T9CAPS/T9CHPS"
        End Get
    End Property

    Public Overrides Property Memory() As Byte()
        Get
            Return _Memory
        End Get
        Set(ByVal Value As Byte())
            ' Stores the caller's array itself, not a copy, so changes made through either
            ' reference are seen by both.
            _Memory = Value
        End Set
    End Property

    ''' <summary>
    ''' Values mix hex and decimal: 79 equals &amp;H4F and 80 equals &amp;H50, and many flags share
    ''' those numbers and differ only in their bit.
    ''' </summary>
    Public Overrides Sub InitVariables()


        bt__ModelTypeValue = &H3

        ' ATL (bit 4), Ail2 (bit 1) and PPM (bit 7) all use position 0 and differ only in bit
        ' number.
        bt__ParamModulationATL = &H0
        bt__ParamModulationATLBit = &H4
        bt__ParamAil2 = &H0
        bt__ParamAil2Bit = &H1
        ' -1 is the only negative value this method assigns, and several entries further down get
        ' it too.
        bt__EngineStarterChannel = -1
        blHasEngineStarter = False

        bt__ParamModulationPPM = &H0
        bt__ParamModulationPPMBit = &H7

        bt__ModelName = &H4

        bt__AuxChannel5 = &H48
        bt__AuxChannel9 = &H4C
        bt__AuxChannel9Reverse = 2
        bt__AuxChannel9ReverseBit = 0


        brTimerResolution = 10


        ' Three timer groups follow, matching brCountOfTimers = 3. The third group has no
        ' countdown-bit entry, unlike the first two.
        bt__TimerSetting1Byte = &HF
        bt__TimerCountDown1 = &HC
        bt__TimerCountDown1Bit = 0
        bt__TimerSwitch1 = &HD
        bt__TimerStickPosition1 = &HE
        bt__TimerSetting2Byte = &H14
        bt__TimerCountDown2 = &H11
        bt__TimerCountDown2Bit = 0
        bt__TimerSwitch2 = &H12
        bt__TimerStickPosition2 = &H13
        bt__TimerCountDown3 = &H41
        bt__TimerSetting3Byte = &H44
        bt__TimerSwitch3 = &H42
        bt__TimerStickPosition3 = &H43

        bt__DRSwitchValue = &H52
        bt__DRStickPos = &H53
        ' The second switch value, &HE2, is the same number the G2 and G3 aileron-to-flap switch
        ' entries use.
        brDRSwtichCount = 2
        btA_DRSwitchValue2 = &HE2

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

        ' &H4D carries six acro flags told apart by bit: 0 throttle cut, 1 idle down, 4
        ' elevator-to-flap, 5 linear airbrake, 6 airbrake mix, 7 snap roll.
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

       
        bt__PMIXConf = &H81
        ' PMIX link (bit 0) and PMIX curve link (bit 5) share &H80.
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

        bt__PMIXCurveConf = &H9F
        bt__PMIXCurveLink = &H80
        bt__PMIXCurveLinkBit = &H5
        bt__PMIXCurveSwitch = &HA0
        bt__PMIXCurvePoint = &HA2
        brPMIXesCurvePointCount = 5
        brPMIXesCurveOffset = 8

        ' Flaperon, aileron differential and elevon all point at &HB5 and &HB7, and flaperon and
        ' elevon also share &HB9 and &HBA. Their enables are separate bits of &H4F: flaperon 5,
        ' differential 6, elevon 3.
        btA_FlaperonAileron1 = &HB5
        btA_FlaperonAileron2 = &HB7
        btA_FlaperonFlap2 = &HB9
        btA_FlaperonFlap1 = &HBA
        btA_Flaperon = &H4F
        btA_FlaperonBit = &H5
        btA_FlapTrimValue = &HB4
        btA_FlapTrim = &H4F
        btA_FlapTrimBit = 2

        btA_AileronDiffAileron1 = &HB5
        btA_AileronDiffAileron2 = &HB7
        btA_AileronDiffFlapCh = &H50
        btA_AileronDiffFlapChBit = &H6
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
        btA_MixAirbrakeBit = &H6

        btA_EleToFlpRateUp = &HC2
        ' The down rate sits just below the up rate, as in the glider entries.
        btA_EleToFlpRateDown = &HC1
        btA_EleToFlpSwitch = &HBF
        btA_MixEleToFlp = &H4D
        btA_MixEleToFlpBit = &H4

        btA_VTailElevator1 = &HB0
        btA_VTailElevator2 = &HB1
        btA_VTailRudder2 = &HB2
        btA_VTailRudder1 = &HB3
        ' 79 is &H4F, so V-tail (bit 7) and ailvator (bit 4) are further flags in the same byte as
        ' flaperon, elevon, differential and flap trim (bit 2).
        btA_VTail = 79
        btA_VTailBit = &H7

        btA_ElevonAil1 = &HB5
        btA_ElevonAil2 = &HB7
        btA_ElevonEle2 = &HB9
        btA_ElevonEle1 = &HBA
        btA_Elevon = &H4F
        btA_ElevonBit = 3

        ' These decimal numbers 187–190 run directly on from &HBA (186).
        btA_AilvatorAileron3 = 187
        btA_AilvatorAileron4 = 188
        btA_AilvatorElevator2 = 189
        btA_AilvatorElevator1 = 190
        btA_Ailvator = 79
        btA_AilvatorBit = 4

        btA_SnapRollValue = &HCE
        btA_SnapRollSafety = &HCC
        btA_SnapRollSafetyOn = &HCD
        btA_SnapRollSafetyOnBit = &H6
        btA_SnapRollEnable = &H4D
        btA_SnapRollEnableBit = &H7
        ' 218 is reused by btG2_SpeedOffsetAileron2. The A, G1, G2, G3 and H groups share numbers
        ' freely.
        btA_ThrottleDelayValue = 218
        ' 80 is &H50: throttle needle (bit 0), throttle delay (bit 1), gyro (bit 5) and the
        ' aileron-differential flap channel (bit 6) share it.
        btA_ThrottleDelayEnable = 80
        btA_ThrottleDelayEnableBit = 1

        btA_ThrottleNeedlePoint = &H106
        btA_ThrottleNeedleAccel = &H10B
        btA_ThrottleNeedleEnable = 80
        btA_ThrottleNeedleEnableBit = 0

        btA_GyroSwitch = &HDD
        btA_GyroValue = &HDE
        btA_GyroChannel = &HE1
        btA_GyroEnable = 80
        btA_GyroEnableBit = 5

        btA_SwitchSelectAirBrake = 195

        blTrimTwoBytes = False
        bt__TrimValueByte = &H1A

        ' G1 repeats the acro numbers for flaperon, differential, V-tail (176–179 equal &HB0–&HB3)
        ' and elevon, so both groups name the same positions.
        btG1_FlaperonAileron1 = &HB5
        btG1_FlaperonAileron2 = &HB7
        btG1_FlaperonFlap2 = &HB9
        btG1_FlaperonFlap1 = &HBA
        btG1_Flaperon = &H4F
        btG1_FlaperonBit = &H5
        btG1_FlapTrimValue = &HB4
        btG1_FlapTrim = &H4F
        btG1_FlapTrimBit = 2

        btG1_AileronDiffAil1 = &HB5
        btG1_AileronDiffAil2 = &HB7
        btG1_AileronDiff = &H4F
        btG1_AileronDiffBit = 6

        btG1_EleToFlpRateUp = 194
        btG1_EleToFlpRateDown = 193
        btG1_EleToFlpRange = &HBE
        btG1_EleToFlpSwitch = &HBF
        btG1_EleToFlpEnable = &H4D
        btG1_EleToFlpEnableBit = 4

        btG1_VTailElevator1 = 176
        btG1_VTailElevator2 = 177
        btG1_VTailRudder2 = 178
        btG1_VTailRudder1 = 179
        btG1_VTail = 79
        btG1_VTailBit = &H7

        btG1_ElevonAileron1 = &HB5
        btG1_ElevonAileron2 = &HB7
        btG1_ElevonElevator2 = &HB9
        btG1_ElevonElevator1 = &HBA
        btG1_Elevon = &H4F
        btG1_ElevonBit = &H3

        ' Butterfly reuses the acro airbrake numbers &HC5–&HCA and the same enable, bit 6 of &H4D.
        btG1_ButterflyAileron = &HC5
        btG1_ButterflyElevator = &HC6
        btG1_ButterflyFlap = &HC7
        btG1_ButterflyAileron2 = &HC8
        btG1_ButterflyElevatorDelay = &HCA
        btG1_ButterflyPreset = &HC9
        btG1_ButterflyEnable = &H4D
        btG1_ButterflyEnableBit = &H6

        btG1_StartOffsetAileron1 = 207
        btG1_StartOffsetElevator = 208
        btG1_StartOffsetFlap1 = 210
        btG1_StartOffsetControl = 205
        ' Start and speed offsets are bits 5 and 6 of &H4E. G3 adds bit 7 for its third offset.
        btG1_StartOffsetEnable = &H4E
        btG1_StartOffsetEnableBit = 5

        btG1_SpeedOffsetAileron1 = 214
        btG1_SpeedOffsetElevator = 215
        btG1_SpeedOffsetFlap1 = 217
        btG1_SpeedOffsetControl = 212
        btG1_SpeedOffsetEnable = &H4E
        btG1_SpeedOffsetEnableBit = 6

        btG1_AirbrakeSwitch = &H105
        btG1_OffsetSwitch = &HCB
        ' Offset mode and butterfly mode are bits 5 and 6 of &H51.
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
        btG2_ButterflyEnableBit = &H6

        btG2_EleToFlpFlapUp = 194
        btG2_EleToFlpFlapDown = 193
        ' G2 adds aileron up/down at 189 and 188, the numbers acro uses for ailvator elevator 2
        ' and aileron 4.
        btG2_EleToFlpAilUp = 189
        btG2_EleToFlpAilDown = 188
        btG2_EleToFlpRange = 190
        btG2_EleToFlpSwitch = 191
        btG2_EleToFlpEnable = &H4D
        btG2_EleToFlpEnableBit = 4

        btG2_VTailElevator1 = 176
        btG2_VTailElevator2 = 177
        btG2_VTailRudder2 = 178
        btG2_VTailRudder1 = 179
        btG2_VTail = 79
        btG2_VTailBit = &H7

        ' Flap-to-aileron and aileron-to-flap enables are bits 3 and 2 of 80. The second flap
        ' value of aileron-to-flap sits apart from the first, at &H10D (269).
        btG2_FlapToAilRate = &HE6
        btG2_FlapToAilOffset = &HE7
        btG2_FlapToAilSwitch = &HE5
        btG2_FlapToAilEnable = 80
        btG2_FlapToAilEnableBit = 3
        btG2_AilToFlapFlap1Value = &HE3
        btG2_AilToFlapFlap2Value = &H10D
        btG2_AilToFlapSwitch = &HE2
        btG2_AilToFlapEnable = 80
        btG2_AilToFlapEnableBit = 2

        btG2_StartOffsetAileron1 = 207
        btG2_StartOffsetElevator = 208
        btG2_StartOffsetFlap2 = 209
        btG2_StartOffsetFlap1 = 210
        btG2_StartOffsetAileron2 = 211
        btG2_StartOffsetControl = 205
        btG2_StartOffsetEnable = &H4E
        btG2_StartOffsetEnableBit = 5

        btG2_SpeedOffsetAileron1 = 214
        btG2_SpeedOffsetElevator = 215
        btG2_SpeedOffsetFlap2 = 216
        btG2_SpeedOffsetFlap1 = 217
        btG2_SpeedOffsetAileron2 = 218
        btG2_SpeedOffsetControl = 212
        btG2_SpeedOffsetEnable = &H4E
        btG2_SpeedOffsetEnableBit = 6

        btG2_SwitchSelectAirBrake = 261
        btG2_SwitchSelectOffset = 203
        btG2_SwitchSelectOffsetMode = &H51
        btG2_SwitchSelectOffsetModeBit = 5
        btG2_SwitchSelectButterfly = &HC3
        btG2_SwitchSelectButterflyMode = &H51
        btG2_SwitchSelectButterflyModeBit = 6

        btG3_FlapTrimValue = &HB4
        btG3_FlapTrim = &H4F
        btG3_FlapTrimBit = 2

        btG3_ButterflyAileron = &HC5
        ' G3 butterfly has no elevator or elevator-delay entry. Its delay is btG3_BFlyToEleDelay
        ' at &HCA, the number G1 and G2 use for butterfly elevator delay.
        btG3_ButterflyElevator = -1
        btG3_ButterflyFlap = &HC7
        btG3_ButterflyAileron2 = &HC8
        btG3_ButterflyElevatorDelay = -1
        btG3_ButterflyPreset = &HC9
        btG3_ButterflyEnable = &H4D
        btG3_ButterflyEnableBit = &H6

        btG3_EleToFlpFlapUp = 194
        btG3_EleToFlpFlapDown = 193
        btG3_EleToFlpAilUp = 189
        btG3_EleToFlpAilDown = 188
        btG3_EleToFlpRange = 190
        btG3_EleToFlpSwitch = 191
        btG3_EleToFlpEnable = &H4D
        btG3_EleToFlpEnableBit = 4

        ' The mid and end rate/position pairs fill &H109–&H10C (265–268).
        btG3_BFlyToElePMidRate = &H109
        btG3_BFlyToElePMidPos = &H10A
        btG3_BFlyToElePEndRate = &H10B
        btG3_BFlyToElePEndPos = &H10C
        btG3_BFlyToEleDelay = &HCA

        btG3_AilToFlapFlap1Value = &HE3
        btG3_AilToFlapFlap2Value = &H10D
        btG3_AilToFlapSwitch = &HE2
        btG3_AilToFlapEnable = 80
        btG3_AilToFlapEnableBit = 2

        btG3_Offset1Enable = &H4E
        btG3_Offset1EnableBit = 5
        btG3_Offset1Value = &HCF
        btG3_Offset2Enable = &H4E
        btG3_Offset2EnableBit = 6
        btG3_Offset2Value = &HD6
        btG3_Offset3Enable = &H4E
        btG3_Offset3EnableBit = &H7
        ' The third offset's value &HDD is the number acro uses for btA_GyroSwitch.
        btG3_Offset3Value = &HDD

        ' Set 0 reuses &HB5/&HB7, and sets 1–3 step by 4 from &HE8, with the two ailerons of each
        ' set two apart.
        btG3_AileronDiff0Ail1 = &HB5
        btG3_AileronDiff0Ail2 = &HB7
        btG3_AileronDiff1Ail1 = &HE8
        btG3_AileronDiff1Ail2 = &HEA
        btG3_AileronDiff2Ail1 = &HEC
        btG3_AileronDiff2Ail2 = &HEE
        btG3_AileronDiff3Ail1 = &HF0
        btG3_AileronDiff3Ail2 = &HF2
        btG3_AileronDiff = &H4F
        btG3_AileronDiffBit = &H6

        btG3_VTailElevator1 = 176
        btG3_VTailElevator2 = 177
        btG3_VTailRudder2 = 178
        btG3_VTailRudder1 = 179
        btG3_VTail = 79
        btG3_VTailBit = &H7

        btG3_SwitchSelectOffset1 = 203
        btG3_SwitchSelectOffset3 = 204
        btG3_SwitchSelectOffsetMode = &H51
        btG3_SwitchSelectOffsetModeBit = 5
        btG3_SwitchSelectBFly = &HC3
        btG3_SwitchSelectBFlyMode = &H51
        btG3_SwitchSelectBFlyModeBit = 6

        ' In each camber set the Up number is one above the Down, e.g. &HF8 (248) over 247.
        ' Camber2's control 212 is also the G1/G2 speed-offset control.
        btG3_Camber0VRControl = &HF4
        btG3_Camber0AilUp = 246
        btG3_Camber0AilDown = 245
        btG3_Camber0FlapUp = &HF8
        btG3_Camber0FlapDown = 247
        btG3_Camber1AilUp = &HFA
        btG3_Camber1AilDown = 249
        btG3_Camber1FlapUp = &HFC
        btG3_Camber1FlapDown = 251
        btG3_Camber2VRControl = 212
        btG3_Camber2AilUp = &HFE
        btG3_Camber2AilDown = 253
        btG3_Camber2FlapUp = &H100
        btG3_Camber2FlapDown = 255
        btG3_Camber3VRControl = 219
        btG3_Camber3AilUp = &H102
        btG3_Camber3AilDown = &H101
        btG3_Camber3FlapUp = &H104
        btG3_Camber3FlapDown = &H103

        bt__ThrottleCutStickPosition = 125

        ' Inverted entries are -1, in line with H_SupportsInverted returning False.
        btH_IdleUpEnableInverted = -1
        btH_IdleUpSwitchInverted = -1
        btH_InvertedCross = -1
        brPointFactor = 2
        btH_IdleUpPoint = 168
        brIdleUpPointCount = 5
        ' Idle-up 1, 2, 3 and hold are bits 4, 5, 6 and 7 of &H4D: four flags for H_IdleUpCount's
        ' 3 idle-ups plus hold.
        btH_IdleUpEnableIdleUp1 = &H4D
        btH_IdleUpEnableIdleUp1Bit = 4
        brIdleUpPointOffset = 7
        btH_IdleUpEnableIdleUp2 = &H4D
        btH_IdleUpEnableIdleUp2Bit = 5
        btH_IdleUpEnableIdleUp3 = &H4D
        btH_IdleUpEnableIdleUp3Bit = 6
        btH_PitchPoint = 201
        btH_RevoPoint = 142
        brH_RevoPointCount = 5
        brH_RevoPointOffset = 0
        btH_RevoPointIdle2 = 151
        ' Heli flags in 79 by bit: 0 revo, 1 hover throttle mode, 2 hover pitch mode, 3 governor,
        ' 4 gyro GY mode, 5 gyro, 7 rudder offset.
        btH_RevoEnable = 79
        btH_RevoEnableBit = 0
        btH_GyroEnable = 79
        btH_GyroEnableBit = 5
        btH_GyroGYModeBit = 4
        btH_GyroSwitch = 115
        btH_GyroValue = 116
        btH_HoverThrottleEnable = 80
        btH_HoverThrottleEnableBit = 1
        btH_HoverThrottleRate = 258
        btH_HoverThrottleControl = 257
        btH_HoverThrottleMode = 79
        btH_HoverThrottleModeBit = 1
        btH_HoverPitchEnable = 80
        btH_HoverPitchEnableBit = 2
        btH_HoverPitchRate = 260
        btH_HoverPitchControl = 259
        btH_HoverPitchMode = 79
        btH_HoverPitchModeBit = 2

        btH_PitchLimitValue = 283
        ' Limit value and adjust mode share 283, with the mode in bit 7.
        btH_PitchLimitAdjustMode = 283
        btH_PitchLimitAdjustModeBit = 7
        btH_PitchLimitControl = 281

        btH_IdleUpEnableHold = &H4D
        btH_IdleUpEnableHoldBit = &H7
        btH_ThrottleHoldPosition = 196
        btH_RudderOFSTEnable = 79
        btH_RudderOFSTEnableBit = 7
        btH_RudderOFSTValue = 246
        btH_OffsetEnable = &H4E
        btH_OffsetEnableBit = 0
        btH_OffsetValue = 237
        btH_OffsetSwitch = 236
        btH_DelayValueAileron = 247
        btH_DelayValueElevator = 248
        btH_DelayValueRudder = 249
        btH_DelayValueThrottle = 197
        btH_DelayValuePitch = 293

        btH_GovEnable = 79
        btH_GovEnableBit = 3
        btH_GovChannel8 = 251
        btH_GovChannel8Bit = 4
        ' 251 holds the channel-8 flag (bit 4), the limit flag (bit 3) and, by number, the cut
        ' switch as well.
        btH_GovLimit = 251
        btH_GovLimitBit = 3
        btH_GovCutSwitch = 251

        btH_GovSwitch = 250
        btH_GovValue = 252

        btH_ThrottleNeedleEnable = 80
        btH_ThrottleNeedleEnableBit = 0
        ' Five needle points start at 262 (&H106), the same number as btA_ThrottleNeedlePoint.
        ' Heli gets no acceleration or second-point entry.
        btH_ThrottleNeedlePoint = 262
        brNeedlePointCount = 5
        btH_ThrottleNeedleAccel = -1
        brNeedlePointOffset = 1
        btH_ThrottleNeedlePoint2 = -1

        btH_SwashToThrottleMixEnable = &H4E
        btH_SwashToThrottleMixEnableBit = 3
        btH_SwashToThrottleValue = 294

        ' Idle-up 2 has no switch entry. Idle-up 1, idle-up 3 and hold take consecutive numbers
        ' 198–200.
        btH_IdleUpSwitchIdleUp1 = 198
        btH_IdleUpSwitchIdleUp2 = -1
        btH_IdleUpSwitchIdleUp3 = 199
        btH_IdleUpSwitchHold = 200
        btH_SwashAFR = 112

        brCountOfTimers = 3
        brGyroValuesCount = 5
        brH_OffsetCount = 3

        ' Each entry from here to the end of the block is given -1.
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

        ' Heli and non-heli types both get &H6A, so IsHeli doesn't change this field.
        If IsHeli() Then
            bt__NormalExpoValue = &H6A
        Else
            bt__NormalExpoValue = &H6A
        End If

    End Sub

    Public Overrides ReadOnly Property IDInfo() As Short
        Get
            ' Fixed identifier reported for this transmitter type.
            Return &H702
        End Get
    End Property

    Public Overrides ReadOnly Property MemSize() As Integer
        Get
            Return MEMORYSIZE
        End Get
    End Property

    Public Overrides ReadOnly Property SupportedModelTypes() As clsModelTypeCollection
        Get
            ' Built on first access and cached, so every later call returns the same collection
            ' object. Anything a caller adds to it is seen by later callers.
            If _alSupportedModelTypes Is Nothing Then
                _alSupportedModelTypes = New clsModelTypeCollection
                ' Four fixed-wing types use codes 0–3 and six heli types use &H81–&H86. The heli
                ' codes are listed out of numeric order.
                _alSupportedModelTypes.Add(New clsModelType("Acro", 0))
                _alSupportedModelTypes.Add(New clsModelType("Glid 1Flap", 1))
                _alSupportedModelTypes.Add(New clsModelType("Glid 2Flap", 2))
                _alSupportedModelTypes.Add(New clsModelType("Glid 2Flap C", 3))
                _alSupportedModelTypes.Add(New clsModelType("Heli SN3", &H85))
                _alSupportedModelTypes.Add(New clsModelType("Heli SR3", &H84))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH1", &H81))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH2", &H82))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH4", &H83))
                _alSupportedModelTypes.Add(New clsModelType("Heli SR3s", &H86))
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

    ''' <summary>
    ''' PMIXCount returns this value for non-heli types, while heli types expose only 2 of the 5.
    ''' </summary>
    Public Overrides ReadOnly Property PMIXActualCount() As Byte
        Get
            Return 5
        End Get
    End Property


    Public Overrides ReadOnly Property PMIXCount() As Byte
        Get
            If Me.IsHeli Then
                Return 2
            Else
                Return PMIXActualCount
            End If
        End Get
    End Property


    Public Overrides ReadOnly Property PMIXCurveCount() As Byte
        Get
            ' Heli types get 1 mix curve and all others get 2.
            If Me.IsHeli Then
                Return 1
            Else
                Return 2
            End If
        End Get
    End Property

    Public Overrides Function GetRateValue(ByVal aRateValue As Integer) As Integer
        If IsHeli() Then
            Return aRateValue
            'Helikopter haben die selben Werte -> keine Umrechnung
        End If
        ' For non-heli types, codes 1 and 2 are swapped and every other value passes through: 1→2,
        ' 2→1, 0→0, 3→3. Applying it twice returns the input, so the same call converts in both
        ' directions.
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
