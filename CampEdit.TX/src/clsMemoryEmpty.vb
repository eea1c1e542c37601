''' <summary>
''' Supplies a placeholder model memory for the clsMemoryBase contract. Most getters answer with
''' constants, small formulas on their arguments, or Select Case tables keyed on channel, mixer,
''' idle-up or point numbers. Every setter except ModelTypeValue discards its value, so a write
''' never changes what a later read returns. MemSize is 0 and the Memory getter returns Nothing, so
''' no byte image lies behind any property. An index that a table does not list yields the type's
''' default (0 or False), except in MixValue, which ends with Short.MinValue; the four mix-value
''' properties share that private table, and GyroSwitch alone reads inherited state, through IsHeli.
''' </summary>
<Serializable()> _
Public Class clsMemoryEmpty
    Inherits clsMemoryBase

    ''' <summary>
    ''' The fixed type name "Empty" is the only identifying text this class reports; it takes no
    ''' argument and so cannot vary.
    ''' </summary>
    Public Overrides ReadOnly Property TXName() As String
        Get
            Return "Empty"
        End Get
    End Property

    Public Overrides ReadOnly Property IDInfo() As Short
        Get
            ' IDInfo is 0 for every instance, since no field or argument feeds it.
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' A zero-byte size, matching the Memory getter below, which returns Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property MemSize() As Integer
        Get
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Has nothing to set up: _ModelTypeValue, the only field declared here, keeps its Byte default
    ''' of 0 until ModelTypeValue is assigned.
    ''' </summary>
    Public Overrides Sub InitVariables()

    End Sub

    ''' <summary>
    ''' Returns Nothing rather than an empty collection, so a caller must test for Nothing before
    ''' enumerating the result.
    ''' </summary>
    Public Overrides ReadOnly Property SupportedModelTypes() As clsModelTypeCollection
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Eight channels; ChannelCtl below has exactly eight entries, for indices 0 to 7.
    ''' </summary>
    Public Overrides ReadOnly Property ChannelCount() As Byte
        Get
            Return 8
        End Get
    End Property

    ''' <summary>
    ''' Declared Default, so indexing an instance directly as obj(n) reads this property. Only
    ''' channels 4 to 8 have entries, e.g. channel 6 gives 2 and channel 8 gives 6. For 0 to 3 or
    ''' above 8 the Select matches nothing and the getter reaches End Get, which in VB returns the
    ''' Byte default 0.
    ''' </summary>
    Default Public Overrides Property AuxChannelSwitch(ByVal Channel As Integer) As Byte
        Get
            Select Case Channel
                Case 4
                    Return 11
                Case 5
                    Return 0
                Case 6
                    Return 2
                Case 7
                    Return 1
                Case 8
                    Return 6
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Reports no reversal; the flag cannot be turned on because the setter keeps nothing.
    ''' </summary>
    Public Overrides Property AuxChannel9Reverse() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Maps trim n to n + 1, e.g. trim 0 gives 1 and trim 3 gives 4. The sum is computed as Integer
    ''' and narrowed to Byte on return.
    ''' </summary>
    Public Overrides Property TrimMapToChannel(ByVal Trim As Integer) As Byte
        Get
            Return Trim + 1
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property

    ''' <summary>
    ''' Channels 0 to 3 give 5 to 8 in order, channel 4 gives 16, and channels 5 to 7 give 2 to 4,
    ''' e.g. channel 6 returns 3. Any other index falls out of the Select and returns 0.
    ''' </summary>
    Public Overrides Property ChannelCtl(ByVal Channel As Integer) As Byte
        Get
            Select Case Channel
                Case 0
                    Return 5
                Case 1
                    Return 6
                Case 2
                    Return 7
                Case 3
                    Return 8
                Case 4
                    Return 16
                Case 5
                    Return 2
                Case 6
                    Return 3
                Case 7
                    Return 4
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property

    ''' <summary>
    ''' The air-brake delay, linear flag and stick position below all read as zero or False,
    ''' whatever was last written.
    ''' </summary>
    Public Overrides Property A_AirBrakeEleDelay() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property A_AirBrakeLinear() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property A_AirBrakeStickPos() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property ParamATL() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property ParamAil2() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Gives 100 for every channel and for both ends; HighEnd is never consulted, so the two ends
    ''' of travel cannot differ here.
    ''' </summary>
    Public Overrides Property ATV(ByVal Channel As Integer, ByVal HighEnd As Boolean) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Gives 30 for every channel; the argument is ignored.
    ''' </summary>
    Public Overrides Property DRStickPos(ByVal Channel As Integer) As Byte
        Get
            Return 30
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Only channels 0, 1 and 3 have entries (19, 16 and 17). Channel 2 and every other index match
    ''' no Case and read 0.
    ''' </summary>
    Public Overrides Property DRSwitchValue(ByVal Channel As Integer) As Byte
        Get
            Select Case Channel
                Case 0
                    Return 19
                Case 1
                    Return 16
                Case 3
                    Return 17
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Gives 16 for every channel, without looking at the argument.
    ''' </summary>
    Public Overrides Property A_G_DRSwitch2Value(ByVal Channel As Integer) As Byte
        Get
            Return 16
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' False for every instance, with no setter to change it.
    ''' </summary>
    Public Overrides ReadOnly Property DualRateDualValues() As Boolean
        Get
            Return False
        End Get
    End Property
    ''' <summary>
    ''' The normal, dual and triple rate getters all give 100 and the three expo getters all give 0,
    ''' whatever channel and side are passed, so every rate stage reads the same.
    ''' </summary>
    Public Overrides Property NormalRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property DualRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TripleRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property NormalExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property DualExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property TripleExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' Reports 8, the same number ChannelCount gives.
    ''' </summary>
    Public Overrides Property A_EngineStarterChannel() As Integer
        Get
            Return 8
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    ''' <summary>
    ''' The getter body is empty, so VB returns the Integer default 0.
    ''' </summary>
    Public Overrides Property A_EngineStarterSwitch() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    ''' <summary>
    ''' Index 2 is the only channel flagged. Since the existing note calls that index CH3, channel
    ''' indices here count from zero.
    ''' </summary>
    Public Overrides Property FailSafe(ByVal Channel As Integer) As Boolean
        Get
            Select Case Channel
                Case 2 'CH3 Throttle
                    Return True
                Case Else
                    Return False
            End Select
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Paired with FailSafe: the only non-zero value, 19, sits at the only flagged index, and every
    ''' other channel reads 0.
    ''' </summary>
    Public Overrides Property FailSafeValue(ByVal Channel As Integer) As Short
        Get
            Select Case Channel
                Case 2 'CH3 Throttle
                    Return 19
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' Throttle delay is off and its value reads 0; neither can be changed through the setters.
    ''' </summary>
    Public Overrides Property A_ThrottleDelayEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property A_ThrottleDelayValue() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property A_IdleDownEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Gives 50, unlike the neighbouring idle-down enable and value, which read False and 0.
    ''' </summary>
    Public Overrides Property A_IdleDownSwitch() As Byte
        Get
            Return 50
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property A_IdleDownValue() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' The empty getter returns 0, yet H_IdleUpSwitch still answers for idle-ups 1 and 2 when asked
    ''' for them directly.
    ''' </summary>
    Public Overrides ReadOnly Property H_IdleUpCount() As Byte
        Get
        End Get
    End Property
    Public Overrides Property H_IdleUpEnable(ByVal IdleUp As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' A straight-line curve: bPoint times 25 through Convert.ToByte, so points 0 to 4 give 0, 25,
    ''' 50, 75 and 100 for every IdleUp. Convert.ToByte throws OverflowException when the product
    ''' leaves 0 to 255, that is for bPoint below 0 or above 10. Otherwise the Byte widens to
    ''' Decimal.
    ''' </summary>
    Public Overrides Property H_PitchPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            Return Convert.ToByte(bPoint * 25)
        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    ''' <summary>
    ''' Uses the same formula and range limit as H_PitchPoint, so the idle-up curve and the pitch
    ''' curve read identically point by point.
    ''' </summary>
    Public Overrides Property H_IdleUpPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            Return Convert.ToByte(bPoint * 25)
        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    ''' <summary>
    ''' Idle-up 1 gives 38 and idle-up 2 gives 22; 0 and any other number fall out of the Select and
    ''' read 0.
    ''' </summary>
    Public Overrides Property H_IdleUpSwitch(ByVal IdleUp As Integer) As Byte
        Get
            Select Case IdleUp
                Case 1
                    Return 38
                Case 2
                    Return 22
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Gives 30 even though H_SupportsInverted reads False.
    ''' </summary>
    Public Overrides Property H_InvertedCross() As Byte
        Get
            Return 30
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' The empty getter yields 0, while ModelName returns a four-character string.
    ''' </summary>
    Public Overrides ReadOnly Property MaxNameLength() As Byte
        Get
        End Get
    End Property
    ''' <summary>
    ''' Both accessors are empty: reads return Nothing, and an assigned array is dropped.
    ''' </summary>
    Public Overrides Property Memory() As Byte()
        Get

        End Get
        Set(ByVal Value() As Byte)

        End Set
    End Property
    ''' <summary>
    ''' The four mix-enable getters (A_, G1_, G2_ and G3_) all return False for every mix number.
    ''' </summary>
    Public Overrides Property A_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property G1_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property G2_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property G3_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Holds the default table shared by the four mix-value properties. Mix is cast to MixerType,
    ''' and MixChannel is then matched either as a raw number or cast to MixerChannel. For example,
    ''' Ailvator with channel 1 gives -100 when ChannelSide is 1 and 100 for any other side, and
    ''' Airbrake channel 1 gives -10. VB Select Case never falls through, so a listed mix type whose
    ''' inner Select finds no channel drops to the final Return.
    ''' </summary>
    Private Function MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, ByVal ChannelSide As Integer) As Short
        Select Case CType(Mix, MixerType)
            Case MixerType.Butterfly
                Select Case MixChannel
                    Case 0, 1, 8
                        Return 0
                End Select
            Case MixerType.Ailvator
                Select Case MixChannel
                    Case 1, 9
                        ' ChannelSide is read only here, for Ailvator channels 1 and 9; every
                        ' other entry ignores it.
                        If ChannelSide = 1 Then 'Right
                            Return -100
                        Else
                            Return 100
                        End If
                    Case 11, 12
                        Return 100
                End Select
            Case MixerType.Airbrake
                Select Case MixChannel
                    Case 0
                        Return 50
                    Case 1
                        Return -10
                    Case 5
                        Return 50
                    Case 8
                        Return 100
                End Select
            Case MixerType.Elevon
                Select Case MixChannel
                    Case 0, 8
                        Return 100
                    Case 1
                        Return -100
                    Case 9
                        Return 100
                End Select
            Case MixerType.Flaperon
                Select Case MixChannel
                    Case 0
                        Return 100
                    Case 8
                        Return 100
                    Case 5
                        Return -100
                    Case 13
                        Return 100
                End Select
            Case MixerType.EleToFlp
                Select Case CType(MixChannel, MixerChannel)
                    Case MixerChannel.Flap__Pitch
                        Return 50
                End Select
            Case MixerType.FlapTrim
                Select Case CType(MixChannel, MixerChannel)
                    Case MixerChannel.Flap__Pitch
                        Return 0
                End Select
            Case MixerType.VTail
                Select Case MixChannel
                    Case 9
                        Return -50
                    Case 1, 3, 10
                        Return 50
                End Select
            Case MixerType.AileronDiff
                Select Case CType(MixChannel, MixerChannel)
                    Case MixerChannel.Aileron, MixerChannel.Aileron2
                        Return 100
                End Select
        End Select
        ' Short.MinValue marks a mix and channel pair with no table entry. Every listed entry lies
        ' between -100 and 100, so the marker cannot collide with a real value. For example,
        ' Butterfly channel 2 or Elevon channel 3 returns it, while Butterfly channels 0, 1 and 8
        ' return a listed 0.
        Return Short.MinValue
    End Function

    ''' <summary>
    ''' A_, G1_, G2_ and G3_ all delegate to MixValue with the same arguments, so the four groups
    ''' report identical defaults. ChannelSide defaults to 0, which takes the non-Right branch for
    ''' Ailvator.
    ''' </summary>
    Public Overrides Property A_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            Return MixValue(Mix, MixChannel, ChannelSide)
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property G1_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            Return MixValue(Mix, MixChannel, ChannelSide)
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property G2_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            Return MixValue(Mix, MixChannel, ChannelSide)
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property G3_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            Return MixValue(Mix, MixChannel, ChannelSide)
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property

    Public Overrides Property A_AilDifFlapChannel() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Gives the constant 66 regardless of model type.
    ''' </summary>
    Public Overrides Property A_EleToFlpSwitch() As Byte
        Get
            Return 66
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Returns "MDL-" on every read, and assigned names are discarded.
    ''' </summary>
    Public Overrides Property ModelName() As String
        Get
            Return "MDL-"
        End Get
        Set(ByVal Value As String)

        End Set
    End Property
    ''' <summary>
    ''' The only field this class declares, and so the only value this class adds to what
    ''' Serializable serialization stores. It starts at 0.
    ''' </summary>
    Private _ModelTypeValue As Byte
    ''' <summary>
    ''' Round-trips whatever Byte is written, with no range check.
    ''' </summary>
    Public Overrides Property ModelTypeValue() As Byte
        Get
            Return Me._ModelTypeValue
        End Get
        Set(ByVal Value As Byte)
            Me._ModelTypeValue = Value
        End Set
    End Property
    Public Overrides Property ParamModulationPPM() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' PMIXActualCount and PMIXCount both give 5 and PMIXCurveCount gives 2, while the tables below
    ''' have entries for mixer numbers up to 7.
    ''' </summary>
    Public Overrides ReadOnly Property PMIXActualCount() As Byte
        Get
            Return 5
        End Get
    End Property
    Public Overrides ReadOnly Property PMIXCount() As Byte
        Get
            Return 5
        End Get
    End Property
    Public Overrides ReadOnly Property PMIXCurveCount() As Byte
        Get
            Return 2
        End Get
    End Property
    Public Overrides Property PMIXEnabled(ByVal Mixer As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property PMIXLink(ByVal Mixer As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Has entries for mixers 1 to 7, e.g. mixer 3 gives 5, and mixers 5 and 6 both give 3. Mixer 7
    ''' and Case Else both give 0, so 0, negatives, 7 and anything above 7 all read 0.
    ''' </summary>
    Public Overrides Property PMIXMaster(ByVal Mixer As Integer) As Byte
        Get
            Select Case Mixer
                Case 1
                    Return Convert.ToByte(0)
                Case 2
                    Return Convert.ToByte(1)
                Case 3
                    Return Convert.ToByte(5)
                Case 4
                    Return Convert.ToByte(2)
                Case 5
                    Return Convert.ToByte(3)
                Case 6
                    Return Convert.ToByte(3)
                Case 7
                    Return Convert.ToByte(0)
                Case Else
                    Return Convert.ToByte(0)
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Mixers 1 to 4 map to 3, 5, 1 and 3. The Is &gt;= 5 branch and Case Else both return 0, so
    ''' mixers from 5 up read the same as 0 or below.
    ''' </summary>
    Public Overrides Property PMIXSlave(ByVal Mixer As Integer) As Byte
        Get
            Select Case Mixer
                Case 1
                    Return Convert.ToByte(3)
                Case 2
                    Return Convert.ToByte(5)
                Case 3
                    Return Convert.ToByte(1)
                Case 4
                    Return Convert.ToByte(3)
                Case Is >= 5
                    Return Convert.ToByte(0)
                Case Else
                    Return Convert.ToByte(0)
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Mixers 1, 2, 3 and 7 get 113, 114, 116 and 112. Every other number, including 4 to 6 and 0,
    ''' takes Case Else and gets 117, the value PMIXCurveSwitch gives for all curve mixers.
    ''' </summary>
    Public Overrides Property PMIXSwitch(ByVal Mixer As Integer) As Byte
        Get
            Select Case Mixer
                Case 1
                    Return 113
                Case 2
                    Return 114
                Case 3
                    Return 116
                Case 7
                    Return 112
                Case Else
                    Return 117
            End Select
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Gives 50 for every mixer; offset and both rates below read 0, and the trim flag reads False.
    ''' </summary>
    Public Overrides Property PMIXSwitchStickPos(ByVal Mixer As Integer) As Byte
        Get
            Return 50
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property PMIXOffset(ByVal Mixer As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property PMIXRateL(ByVal Mixer As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property PMIXRateR(ByVal Mixer As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property

    Public Overrides Property PMIXTrim(ByVal Mixer As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Mixer 1 gives 0 and mixer 2 gives 1. PMIXCurveSlave gives 1 and 2 for the same mixers, so in
    ''' each listed pair the slave is one above the master. Any other number reads 0 for both.
    ''' </summary>
    Public Overrides Property PMIXCurveMaster(ByVal Mixer As Integer) As Byte
        Get
            Select Case Mixer
                Case 1
                    Return Convert.ToByte(0)
                Case 2
                    Return Convert.ToByte(1)
                Case Else
                    Return Convert.ToByte(0)
            End Select
        End Get
        Set(ByVal Value As Byte)
        End Set
    End Property
    Public Overrides Property PMIXCurveSlave(ByVal Mixer As Integer) As Byte
        Get
            Select Case Mixer
                Case 1
                    Return Convert.ToByte(1)
                Case 2
                    Return Convert.ToByte(2)
                Case Else
                    Return Convert.ToByte(0)
            End Select
        End Get
        Set(ByVal Value As Byte)
        End Set
    End Property
    Public Overrides Property PMIXCurveSwitch(ByVal Mixer As Integer) As Byte
        Get
            Return 117
        End Get
        Set(ByVal Value As Byte)
        End Set
    End Property
    ''' <summary>
    ''' Every point of every curve mixer reads 0.
    ''' </summary>
    Public Overrides Property PMIXCurvePoint(ByVal Mixer As Integer, ByVal Point As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' No channel reports reversal.
    ''' </summary>
    Public Overrides Property Reverse(ByVal Channel As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Both snap-roll switch getters have empty bodies and so return 0.
    ''' </summary>
    Public Overrides Property A_SnapRollSwitch1() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Overrides Property A_SnapRollSwitch2() As Integer
        Get

        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property
    Public Overrides Property A_SnapRollEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property A_SnapRollSafety() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Direction 1 gives 100 for channel 1 and -100 for any other channel. Direction 2 gives 100
    ''' for every channel. Direction 3 gives 100 for channel 2 and -100 otherwise. Direction 0, 4 or
    ''' any other value matches no Case and returns 0.
    ''' </summary>
    Public Overrides Property A_SnapRollValue(ByVal Direction As Integer, ByVal Channel As Integer) As Short
        Get
            Select Case Direction
                Case 1
                    If Channel = 1 Then
                        Return 100
                    Else
                        Return -100
                    End If
                Case 2
                    Return 100
                Case 3
                    If Channel = 2 Then
                        Return 100
                    Else
                        Return -100
                    End If
            End Select
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property SubTrim(ByVal Channel As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' The empty getter returns False.
    ''' </summary>
    Public Overrides ReadOnly Property H_SupportsInverted() As Boolean
        Get

        End Get
    End Property
    Public Overrides Property ThrottleCutEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property ThrottleCutOffset() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' Gives 100, while the cut offset and cut switch read 0.
    ''' </summary>
    Public Overrides Property ThrottleCutStickPosition() As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property ThrottleCutSwitch() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_ThrottleHoldPosition() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' Gives 22, the same number H_IdleUpSwitch gives for idle-up 2.
    ''' </summary>
    Public Overrides Property H_ThrottleHoldSwitch() As Byte
        Get
            Return 22
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property A_ThrottleNeedleAccel() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property A_ThrottleNeedleEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Linear in Point, e.g. point 2 gives 50. Unlike H_PitchPoint there is no Byte conversion, so
    ''' points above 10 give values above 255 instead of throwing.
    ''' </summary>
    Public Overrides Property A_ThrottleNeedlePoint(ByVal Point As Integer) As Decimal
        Get
            Return 25 * Point
        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    Public Overrides Property H_ThrottleNeedleEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property H_ThrottleNeedleAccel(ByVal IdleUp As Integer) As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Same formula as A_ThrottleNeedlePoint; IdleUp is ignored, so every idle-up shares one curve.
    ''' </summary>
    Public Overrides Property H_ThrottleNeedlePoint(ByVal IdleUp As Integer, ByVal Point As Integer) As Decimal
        Get
            Return 25 * Point
        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    ''' <summary>
    ''' Timer 1 counts down and timer 2 does not; both report a setting of 600 and a stick position
    ''' of 50.
    ''' </summary>
    Public Overrides Property TimerCountDown1() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property TimerSetting1() As Short
        Get
            Return 600
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property TimerStickPosition1() As Byte
        Get
            Return 50
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TimerSwitch1() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TimerCountDown2() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property TimerSetting2() As Short
        Get
            Return 600
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property TimerStickPosition2() As Byte
        Get
            Return 50
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TimerSwitch2() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Timer 3 exposes its count-down setting as a Byte, given as 2, where timers 1 and 2 use
    ''' Boolean. Its setting reads 0 rather than 600.
    ''' </summary>
    Public Overrides Property TimerCountDown3() As Byte
        Get
            Return 2
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TimerSetting3() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property TimerStickPosition3() As Byte
        Get
            Return 50
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TimerSwitch3() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overloads Overrides Property TrimDisp() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Gives 4 for every channel, while TrimValue below gives 0 for every channel.
    ''' </summary>
    Public Overrides Property TrimStep(ByVal Channel As Integer) As Byte
        Get
            Return 4
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property TrimValue(ByVal Channel As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' The hover throttle and hover pitch enables read True while both hover rates read 0.
    ''' </summary>
    Public Overrides Property H_HoverThrottleEnable() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property H_HoverThrottleRate() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property H_HoverPitchEnable() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property H_HoverPitchRate() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property H_OffsetEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Gives 4 while the offset function itself reads as disabled.
    ''' </summary>
    Public Overrides Property H_OffsetSwitch() As Byte
        Get
            Return 4
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Every channel and offset index reads 0.
    ''' </summary>
    Public Overrides Property H_OffsetValue(ByVal Channel As Integer, ByVal Offset As Integer) As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property H_RevoEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' A line through zero at point 2: bPoint times 10 minus 20, so point 0 gives -20, point 2
    ''' gives 0 and point 4 gives 20. The result stays Integer before widening to Decimal, so
    ''' negative values come back unchanged. IdleUp is not consulted.
    ''' </summary>
    Public Overrides Property H_RevoPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            Return bPoint * 10 - 20
        End Get
        Set(ByVal Value As Decimal)

        End Set
    End Property
    ''' <summary>
    ''' Gives 50 for every channel.
    ''' </summary>
    Public Overrides Property H_SwashAFR(ByVal Channel As Integer) As Short
        Get
            Return 50
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    Public Overrides Property GyroEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property GyroGYMode() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' The only getter whose answer depends on inherited state: 5 when IsHeli is True, 6 otherwise,
    ''' so the same instance can report either value.
    ''' </summary>
    Public Overrides Property GyroSwitch() As Byte
        Get
            If Me.IsHeli Then
                Return 5
            Else
                Return 6
            End If
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Gives 100 for every index; GyroChannel below gives 5.
    ''' </summary>
    Public Overrides Property GyroValue(ByVal index As Integer) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property GyroChannel() As Byte
        Get
            Return 5
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_GovEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' The governor switch gives 2 and the cut switch gives 1, while the governor itself reads as
    ''' disabled.
    ''' </summary>
    Public Overrides Property H_GovSwitch() As Byte
        Get
            Return 2
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_GovCutSwitch() As Byte
        Get
            Return 1
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Computes index times 100 through Convert.ToByte: index 0 gives 0, 1 gives 100 and 2 gives
    ''' 200. An index of 3 or more, or any negative index, yields a product outside 0 to 255, and
    ''' Convert.ToByte throws OverflowException.
    ''' </summary>
    Public Overrides Property H_GovValue(ByVal index As Integer) As Byte
        Get
            Return Convert.ToByte(index * 100)
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_GovChannel8() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property H_GovLimit() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Rudder offset is off and its value reads 0.
    ''' </summary>
    Public Overrides Property H_RudderOFSTEnable() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    Public Overrides Property H_RudderOFSTValue() As Short
        Get
            Return 0
        End Get
        Set(ByVal Value As Short)

        End Set
    End Property
    ''' <summary>
    ''' Gives 100 for both ends and every idle-up.
    ''' </summary>
    Public Overrides Property H_PitchLimitValue(ByVal IdleUp As Integer, ByVal HighEnd As Boolean) As Byte
        Get
            Return 100
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Echoes HighEnd: True for the high end and False for the low end, for every IdleUp.
    ''' </summary>
    Public Overrides Property H_PitchLimitAdjustMode(ByVal IdleUp As Integer, ByVal HighEnd As Boolean) As Boolean
        Get
            Return HighEnd
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Picks 4 for the high end and 19 for the low end. The If operator yields an Integer that is
    ''' narrowed to Byte, and both values fit.
    ''' </summary>
    Public Overrides Property H_PitchLimitControl(ByVal HighEnd As Boolean) As Byte
        Get
            Return If(HighEnd, 4, 19)
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' Every idle-up reads 0.
    ''' </summary>
    Public Overrides Property H_SwashToThrottleValue(ByVal IdleUp As Integer) As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    ''' <summary>
    ''' The five H_DelayValue getters (aileron, elevator, rudder, throttle and pitch) all report 0.
    ''' </summary>
    Public Overrides Property H_DelayValueAileron() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_DelayValueElevator() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_DelayValueRudder() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_DelayValueThrottle() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
    Public Overrides Property H_DelayValuePitch() As Byte
        Get
            Return 0
        End Get
        Set(ByVal Value As Byte)

        End Set
    End Property
End Class
