' Maps a model's settings onto the byte buffer Memory. Fields hold byte indexes, bit numbers and
' counts, and a few typed properties read and write through them. The accessors that check their
' index only touch Memory when it is above -1, so an index left at -1 turns that setting off; the
' Protected and Public fields and the Overridable members let a derived class describe another
' layout. The switch, control and channel lookup lists pair each label with a byte code, are built
' on first access and are then cached in Protected fields. Many settings share one byte and differ
' only in bit number, and each flag write hands the current byte to Helper.SetBit with its own
' bit.
Partial Public MustInherit Class clsMemoryBase
    Implements IDisposable


#Region "Settings"

'
'Position Settings
'

Public Property Position() As Byte
Get
' The getter returns the raw byte at bt__Position. When the index is -1 the Get ends without a
' Return, so VB yields the Byte default 0, and the setter drops the value without touching Memory.
If bt__Position > -1 Then
	Return Me.Memory(bt__Position)
End If
End Get
Set(ByVal value As Byte)
If bt__Position > -1 Then
	Me.Memory(bt__Position) = value
End If
End Set
End Property
    ''' <summary>
    ''' Index of the position byte. It is -1 unless a derived class assigns it, and at -1 both
    ''' accessors of Position do nothing.
    ''' </summary>
    Protected bt__Position As Integer = -1

''' <summary>
''' Passes br__PositionOffset through unchanged. No member here assigns it, so it reads -1 unless a
''' derived class sets the field.
''' </summary>
Public ReadOnly Property PositionOffset() As Integer
Get
Return br__PositionOffset
End Get
End Property
Protected br__PositionOffset As Integer = -1
'
'/Position Settings
'
Public ReadOnly Property ConditionTX() As Boolean
Get
' True only when TXHeaderType is exactly clsTXHeaderCond. Is compares the Type objects by
' identity, so a type derived from clsTXHeaderCond gives False, and the default TXHeaderType below
' also gives False.
Return (Me.TXHeaderType Is GetType(clsTXHeaderCond))
End Get
End Property
'
'Various Settings
'
Public Overridable ReadOnly Property TXHeaderType() As Type
Get
' Overriding this to return clsTXHeaderCond is what makes ConditionTX True.
Return GetType(clsTXHeaderNormal)
End Get
End Property
    ''' <summary>
    ''' Author and Notes both return Nothing unless overridden, so callers must accept a missing
    ''' value.
    ''' </summary>
    Public Overridable ReadOnly Property Author() As String
        Get
            Return Nothing
        End Get
    End Property
    Public Overridable ReadOnly Property Notes() As String
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Cache for SwitchControls. If a derived class fills it before the first read, the default
    ''' list below is never built.
    ''' </summary>
    Protected _SwitchControls As clsControlsCollection
    Public Overridable ReadOnly Property SwitchControls() As clsControlsCollection
        Get
            ' The list is built once, and every later call returns the same instance.
            If _SwitchControls Is Nothing Then
                _SwitchControls = New clsControlsCollection

                ' Codes for two-way switches: Null 0, Down 0x10 and Up 0x40. Null Always is 0x70,
                ' which equals 0x10 Or 0x20 Or 0x40.
                Dim oSwitchPositions As New clsPositionsCollection
                oSwitchPositions.Add(New clsPosition("Null", 0))
                oSwitchPositions.Add(New clsPosition("Null Always", &H70))
                oSwitchPositions.Add(New clsPosition("Down", &H10))
                oSwitchPositions.Add(New clsPosition("Up", &H40))
                Dim oStateSwitchPositions As New clsPositionsCollection
                oStateSwitchPositions.Add(New clsPosition("Null", 0))
                oStateSwitchPositions.Add(New clsPosition("Null Always", &H70))
                oStateSwitchPositions.Add(New clsPosition("Down", &H10))
                ' Each combined position is the Or of its single positions. Down or Centre 0x30 is
                ' 0x10 Or 0x20, Up or Centre 0x60 is 0x40 Or 0x20, and Up or Down 0x50 is 0x40 Or
                ' 0x10.
                oStateSwitchPositions.Add(New clsPosition("Down or Centre", &H30))
                oStateSwitchPositions.Add(New clsPosition("Centre", &H20))
                oStateSwitchPositions.Add(New clsPosition("Up or Centre", &H60))
                oStateSwitchPositions.Add(New clsPosition("Up", &H40))
                oStateSwitchPositions.Add(New clsPosition("Up or Down", &H50))
                Dim oConditionSwitchPositions As New clsPositionsCollection
                ' In this list Null is 0x70, not 0. Below 0x90 and Above 0xC0 are the Down 0x10
                ' and Up 0x40 codes plus 0x80, which is also the code of the Cond control.
                oConditionSwitchPositions.Add(New clsPosition("Null", &H70))
                oConditionSwitchPositions.Add(New clsPosition("Below Stick Pos", &H90))
                oConditionSwitchPositions.Add(New clsPosition("Above Stick Pos", &HC0))

                ' Switch codes run 0 to 7 from SWA to SWH. SWC and SWE take the list with centre
                ' positions, and the same two-way list object is passed to the other six switches.
                _SwitchControls.Add(New clsControl("SWA", &H0, False, False, oSwitchPositions))
                _SwitchControls.Add(New clsControl("SWB", &H1, False, False, oSwitchPositions))
                _SwitchControls.Add(New clsControl("SWC", &H2, False, False, oStateSwitchPositions))
                _SwitchControls.Add(New clsControl("SWD", &H3, False, False, oSwitchPositions))
                _SwitchControls.Add(New clsControl("SWE", &H4, False, False, oStateSwitchPositions))
                _SwitchControls.Add(New clsControl("SWF", &H5, False, False, oSwitchPositions))
                _SwitchControls.Add(New clsControl("SWG", &H6, False, False, oSwitchPositions))
                _SwitchControls.Add(New clsControl("SWH", &H7, False, False, oSwitchPositions))
                ' STK3 skips codes 8 and 9 and uses 0x0A, with True as its fourth argument and the
                ' condition list. Cond gets only three arguments and no position list.
                _SwitchControls.Add(New clsControl("STK3", &HA, False, True, oConditionSwitchPositions))
                _SwitchControls.Add(New clsControl("Cond", &H80, True))
            End If
            Return _SwitchControls
        End Get
    End Property
    Protected _AuxSwitchControls As clsControlsCollection
    Public Overridable ReadOnly Property AuxSwitchControls() As clsControlsCollection
        Get
            If _AuxSwitchControls Is Nothing Then
                _AuxSwitchControls = New clsControlsCollection
                ' The codes here differ from SwitchControls. SWA to SWH are 5 to 0x0C, VrA to VrE
                ' are 0 to 4, and Null keeps 0x70, so a stored code must be looked up in the list
                ' that belongs to its setting.
                _AuxSwitchControls.Add(New clsControl("Null", &H70, False))
                _AuxSwitchControls.Add(New clsControl("SWA", &H5, False))
                _AuxSwitchControls.Add(New clsControl("SWB", &H6, False))
                _AuxSwitchControls.Add(New clsControl("SWC", &H7, False))
                _AuxSwitchControls.Add(New clsControl("SWD", &H8, False))
                _AuxSwitchControls.Add(New clsControl("SWE", &H9, False))
                _AuxSwitchControls.Add(New clsControl("SWF", &HA, False))
                _AuxSwitchControls.Add(New clsControl("SWG", &HB, False))
                _AuxSwitchControls.Add(New clsControl("SWH", &HC, False))
                _AuxSwitchControls.Add(New clsControl("VrA", &H0, False))
                _AuxSwitchControls.Add(New clsControl("VrB", &H1, False))
                _AuxSwitchControls.Add(New clsControl("VrC", &H2, False))
                _AuxSwitchControls.Add(New clsControl("VrD", &H3, False))
                _AuxSwitchControls.Add(New clsControl("VrE", &H4, False))
            End If
            Return _AuxSwitchControls
        End Get
    End Property
    Protected _VRSwitchControls As clsControlsCollection
    Public Overridable ReadOnly Property VRSwitchControls() As clsControlsCollection
        Get
            If _VRSwitchControls Is Nothing Then
                _VRSwitchControls = New clsControlsCollection
                ' Each minus entry is its plus code plus 0x10; for example, +VrC is 0x02 and -VrC
                ' is 0x12. Null at 0x70 is outside both ranges.
                _VRSwitchControls.Add(New clsControl("Null", &H70, False))
                _VRSwitchControls.Add(New clsControl("+VrA", &H0, False))
                _VRSwitchControls.Add(New clsControl("-VrA", &H10, False))
                _VRSwitchControls.Add(New clsControl("+VrB", &H1, False))
                _VRSwitchControls.Add(New clsControl("-VrB", &H11, False))
                _VRSwitchControls.Add(New clsControl("+VrC", &H2, False))
                _VRSwitchControls.Add(New clsControl("-VrC", &H12, False))
                _VRSwitchControls.Add(New clsControl("+VrD", &H3, False))
                _VRSwitchControls.Add(New clsControl("-VrD", &H13, False))
                _VRSwitchControls.Add(New clsControl("+VrE", &H4, False))
                _VRSwitchControls.Add(New clsControl("-VrE", &H14, False))
            End If
            Return _VRSwitchControls
        End Get
    End Property
    Protected _MixerChannels As clsControlsCollection
    Public Overridable ReadOnly Property MixerChannels() As clsControlsCollection
        Get
            If _MixerChannels Is Nothing Then
                _MixerChannels = New clsControlsCollection
                ' Channel codes 0 to 8 follow the Add order, so each code equals its position
                ' counting from 0, from Aileron to Offset.
                _MixerChannels.Add(New clsControl("Aileron", &H0, False))
                _MixerChannels.Add(New clsControl("Elevator", &H1, False))
                _MixerChannels.Add(New clsControl("Throttle", &H2, False))
                _MixerChannels.Add(New clsControl("Rudder", &H3, False))
                _MixerChannels.Add(New clsControl("Gear/Gyro", &H4, False))
                _MixerChannels.Add(New clsControl("Flaps/Pitch", &H5, False))
                _MixerChannels.Add(New clsControl("Aux1/Ch7", &H6, False))
                _MixerChannels.Add(New clsControl("Aux2/Ch8", &H7, False))
                _MixerChannels.Add(New clsControl("Offset", &H8, False))
            End If
            Return _MixerChannels
        End Get
    End Property
    Private _FeatureLevel As Int32 = -1
    ''' <summary>
    ''' The default is no reverse display trims; a derived class can override this.
    ''' </summary>
    Public Overridable ReadOnly Property HasReverseDisplayTrims() As Boolean
        Get
            Return False
        End Get
    End Property
    Public Overridable ReadOnly Property DualRateDualValues() As Boolean
        Get
            ' True for every model for which IsHeli returns False.
            Return (Not Me.IsHeli())
        End Get
    End Property

#End Region

#Region "Modulations"
''' <summary>
''' Masks byte bt__ParamModulationPPM (byte 0, bit 7 by default) with Helper.GetBitValue of the bit
''' number and compares the result with that mask. It is True only when all the masked bits are set.
''' At index -1 the getter returns False and the setter does nothing.
''' </summary>
Public Overridable Property ParamModulationPPM() As Boolean
    Get
        If bt__ParamModulationPPM > -1 Then
            Return ((Me.Memory(bt__ParamModulationPPM) And Helper.GetBitValue(bt__ParamModulationPPMBit)) = Helper.GetBitValue(bt__ParamModulationPPMBit))
        End If
    End Get
    Set(ByVal value As Boolean)
        If bt__ParamModulationPPM > -1 Then
            ' Helper.SetBit starts from the current byte, not from zero, because byte 0 also holds
            ' the ATL, Ail2 and trim display flags.
            Me.Memory(bt__ParamModulationPPM) = Helper.SetBit(Me.Memory(bt__ParamModulationPPM), bt__ParamModulationPPMBit, value)
        End If
    End Set
End Property
''' <summary>
''' By default byte 0 packs four flags: bit 7 here, bit 4 for ParamATL, bit 1 for ParamAil2 and bit
''' 0 for TrimDisp.
''' </summary>
Protected bt__ParamModulationPPM As Integer = 0
Protected bt__ParamModulationPPMBit As Integer = 7
''' <summary>
''' Uses the same byte as ParamModulationPPM by default, at bit 4.
''' </summary>
Public Overridable Property ParamATL() As Boolean
    Get
        If bt__ParamModulationATL > -1 Then
            ' Inverted: a clear bit reads as True and a set bit as False, and the setter stores
            ' the same way, so a value read and written back keeps the byte.
            Return Not ((Me.Memory(bt__ParamModulationATL) And Helper.GetBitValue(bt__ParamModulationATLBit)) = Helper.GetBitValue(bt__ParamModulationATLBit))
        End If
    End Get
    Set(ByVal value As Boolean)
        If bt__ParamModulationATL > -1 Then
            Me.Memory(bt__ParamModulationATL) = Helper.SetBit(Me.Memory(bt__ParamModulationATL), bt__ParamModulationATLBit, Not value)
        End If
    End Set
End Property
Protected bt__ParamModulationATL As Integer = 0
Protected bt__ParamModulationATLBit As Integer = 4
''' <summary>
''' Bit 1 of byte 0 by default. Because bt__ParamAil2 is Public, code outside the class hierarchy
''' can move this flag or set the index to -1 to disable it.
''' </summary>
Public Overridable Property ParamAil2() As Boolean
    Get
        If bt__ParamAil2 > -1 Then
            Return ((Me.Memory(bt__ParamAil2) And Helper.GetBitValue(bt__ParamAil2Bit)) = Helper.GetBitValue(bt__ParamAil2Bit))
        End If
    End Get
    Set(ByVal value As Boolean)
        If bt__ParamAil2 > -1 Then
            Me.Memory(bt__ParamAil2) = Helper.SetBit(Me.Memory(bt__ParamAil2), bt__ParamAil2Bit, value)
        End If
    End Set
End Property
Public bt__ParamAil2 As Integer = 0
Protected bt__ParamAil2Bit As Integer = 1

    ''' <summary>
    ''' Tests bit 0 of the ParamModulationPPM byte directly and inverts it: &amp;H80 reads True and
    ''' &amp;H81 reads False. The setter stores Not value. There is no -1 check here, so
    ''' bt__ParamModulationPPM must be a real index.
    ''' </summary>
    Public Overridable Property TrimDisp() As Boolean
        Get
            Return Not ((Me.Memory(bt__ParamModulationPPM) And 1) = 1)
        End Get
        Set(ByVal value As Boolean)
            Me.Memory(bt__ParamModulationPPM) = Helper.SetBit(Me.Memory(bt__ParamModulationPPM), 0, Not value)
        End Set
    End Property
#End Region

#Region "Model Type"
    ''' <summary>
    ''' Looks up ModelTypeValue with SupportedModelTypes.Find. It returns an empty string, never
    ''' Nothing, when the list is missing or has no entry for the code.
    ''' </summary>
    Public ReadOnly Property ModelTypeName() As String
        Get
            If Not Me.SupportedModelTypes Is Nothing Then
                Dim oModelType As clsModelType = Me.SupportedModelTypes.Find(Me.ModelTypeValue)
                If Not oModelType Is Nothing Then
                    Return oModelType.Name
                End If
                Return ""
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Raw model type code, at byte 1 by default. It reads 0 and ignores writes while the index is
    ''' -1.
    ''' </summary>
    Public Overridable Property ModelTypeValue() As Byte
        Get
            If bt__ModelTypeValue > -1 Then
                Return Me.Memory(bt__ModelTypeValue)
            End If
        End Get
        Set(ByVal value As Byte)
            If bt__ModelTypeValue > -1 Then
                Me.Memory(bt__ModelTypeValue) = value
            End If
        End Set
    End Property
    Protected bt__ModelTypeValue As Integer = 1

    ''' <summary>
    ''' Returns exactly MaxNameLength characters, one Chr per byte from bt__ModelName, including the
    ''' padding spaces; nothing is trimmed.
    ''' </summary>
    Public Overridable Property ModelName() As String
        Get
            Dim s As String = ""
            For i As Integer = bt__ModelName To bt__ModelName + Me.MaxNameLength - 1
                s &= Chr(Me.Memory(i))
            Next
            Return s
        End Get
        Set(ByVal value As String)
            Dim i As Integer
            ' Copies characters with Asc until the field is full, so longer input is cut off.
            ' After the loop, i holds the number of characters written: value.Length, or
            ' MaxNameLength after Exit For.
            For i = 0 To value.Length - 1
                If i + bt__ModelName > bt__ModelName + MaxNameLength - 1 Then Exit For
                Me.Memory(bt__ModelName + i) = Asc(value.Substring(i, 1))
            Next
            ' Fills the rest with 32, the space code. With MaxNameLength 8 and start 2, "ABC"
            ' fills bytes 2 to 4 and spaces 5 to 9. An empty string leaves i at 0 and writes eight
            ' spaces. A ten-character name stops at 8, and this loop runs zero times.
            For j As Integer = bt__ModelName + i To bt__ModelName + Me.MaxNameLength - 1
                Me.Memory(j) = 32
            Next
        End Set
    End Property
    ''' <summary>
    ''' The name begins at byte 2, right after the model type at byte 1.
    ''' </summary>
    Protected bt__ModelName As Integer = 2 'Byte

#End Region

#Region "Condition Number"
    ''' <summary>
    ''' Reads the byte at bt__CondPos once and caches it. A Byte is never -1, so later calls return
    ''' the cached number even if Memory changes. The value stays -1 when there is no condition
    ''' position.
    ''' </summary>
    Public ReadOnly Property CondNumber() As Integer
        Get
            If br__CondNumber = -1 AndAlso bt__CondPos > -1 Then
                br__CondNumber = Me.Memory(bt__CondPos)
            End If
            Return br__CondNumber
        End Get
    End Property
    Private br__CondNumber As Integer = -1
#End Region

#Region "Condition Name"
    ''' <summary>
    ''' Returns Nothing, not an empty string, when there is no name index. Otherwise it returns
    ''' exactly br__CondNameLength characters, padding included.
    ''' </summary>
    Public Overridable Property CondName() As String
        Get
            Dim s As String = ""
            If bt__CondName = -1 Then
                Return Nothing
            End If
            For i As Integer = bt__CondName To bt__CondName + br__CondNameLength - 1
                s &= Chr(Me.Memory(i))
            Next
            Return s
        End Get
        Set(ByVal value As String)
            ' Uses the same cut-and-pad scheme as ModelName. With the default length 5, "AB"
            ' becomes A, B and three spaces, and "ABCDEFG" keeps ABCDE.
            If bt__CondName > -1 Then
                Dim i As Integer
                For i = 0 To value.Length - 1
                    If i + bt__CondName > bt__CondName + br__CondNameLength - 1 Then Exit For
                    Me.Memory(bt__CondName + i) = Asc(value.Substring(i, 1))
                Next
                For j As Integer = bt__CondName + i To bt__CondName + br__CondNameLength - 1
                    Me.Memory(j) = 32
                Next
            End If
        End Set
    End Property
    Protected bt__CondName As Integer = -1 'Byte
    Protected br__CondNameLength As Integer = 5

#End Region

#Region "Condition Position"

    ''' <summary>
    ''' By default there is no condition position, the offset is -1 and the count is 0.
    ''' </summary>
    Protected bt__CondPos As Integer = -1 'Byte
    Protected br__CondOffset As Integer = -1 'Int32
    Protected br__CondCount As Integer = 0 'Int32
#End Region

#Region "Trims"

''' <summary>
''' Default property, so obj(n) addresses the byte at bt__TrimStep + n; with the default 8, channel
''' 2 is byte 10. The getter checks only the base index.
''' </summary>
Default Public Overridable Property TrimStep(ByVal Channel As Integer) As Byte
    Get
        If bt__TrimStep > -1 Then
            Return Me.Memory(bt__TrimStep + Channel)
        End If
    End Get
    Set(ByVal value As Byte)
        ' Writes reach only channels up to 3, bytes 8 to 11 by default, and a higher channel is
        ' ignored without error.
        If Channel <= 3 AndAlso bt__TrimStep > -1 Then
            Me.Memory(bt__TrimStep + Channel) = value
        End If
    End Set
End Property
Protected bt__TrimStep As Integer = 8

    ''' <summary>
    ''' All channel flags share byte bt__Reverse. The getter masks with
    ''' Helper.GetChannelBit(Channel), and the setter passes Channel to Helper.SetBit as the bit
    ''' number. Neither checks for -1, so the index must be valid.
    ''' </summary>
    Public Overridable Property Reverse(ByVal Channel As Integer) As Boolean
        Get
            Return ((Me.Memory(bt__Reverse) And Helper.GetChannelBit(Channel)) = Helper.GetChannelBit(Channel))
        End Get
        Set(ByVal Value As Boolean)
            Memory(bt__Reverse) = Helper.SetBit(Memory(bt__Reverse), Channel, Value)
        End Set
    End Property
    Protected bt__Reverse As Integer = 12
    Protected bt__FailSafe As Integer = 13
    Protected bt__FailSafeValue As Integer = 14
    Protected bt__ATV As Integer = 22

    Protected bt__TrimValueByte As Integer = 56
    Protected bt__TrimMapToChannel As Integer = -1
    Protected bt__ChannelCtl As Integer = -1
#End Region

#Region "Dual Rate"
    ''' <summary>
    ''' Dual rate uses switch 38, stick position 41, rates 44 and 45 and expos 50 and 51. The triple
    ''' rate, triple expo and second switch indexes are -1, so none of them exists by default.
    ''' </summary>
    Protected bt__DRSwitchValue As Integer = 38
    Protected brDRSwtichCount As Integer = 1
    Protected bt__DRStickPos As Integer = 41
    Protected bt__NormalRateValue As Integer = 44
    Protected bt__DualRateValue As Integer = 45
    Public bt__TripleRateValue As Integer = -1
    Protected brChannelRateMult As Integer = 2
    Protected brDualRateSideMult As Integer = 1
    Public btA_DRSwitchValue2 As Integer = -1
    Protected bt__NormalExpoValue As Integer = 50
    Protected bt__DualExpoValue As Integer = 51
    Protected bt__TripleExpoValue As Integer = -1
    Protected bt__ExpoValueThrottle As Integer = 83
    Public blTrimTwoBytes As Boolean = True
#End Region

#Region "SubTrim"
    ''' <summary>
    ''' Sub-trim starts at byte 64. Aux channel 5, aux channel 9 and its reverse byte are -1, and
    ''' reverse bit 0 only matters once that byte gets an index.
    ''' </summary>
    Protected bt__SubTrim As Integer = 64 'SByte
    Public bt__AuxChannel5 As Integer = -1 'SByte
    Protected bt__AuxChannel9 As Integer = -1 'SByte
    Protected bt__AuxChannel9Reverse As Integer = -1 'SByte
    Protected bt__AuxChannel9ReverseBit As Integer = 0
#End Region

#Region "Counter"

    ''' <summary>
    ''' The first timer uses bytes 72 to 75: the count-down flag at bit 0 of 72, then switch, stick
    ''' position and setting. Timers 2 and 3 are -1, matching brCountOfTimers 1.
    ''' </summary>
    Protected bt__TimerCountDown1 As Integer = 72
    Protected bt__TimerCountDown1Bit As Integer = 0
    Protected bt__TimerSwitch1 As Integer = 73
    Protected bt__TimerStickPosition1 As Integer = 74
    Protected bt__TimerSetting1Byte As Integer = 75
    Protected brTimerResolution As Integer = 1
    Protected brCountOfTimers As Integer = 1
    Protected bt__TimerCountDown2 As Integer = -1
    Protected bt__TimerCountDown2Bit As Integer = 0
    Protected bt__TimerSwitch2 As Integer = -1
    Protected bt__TimerStickPosition2 As Integer = -1
    Protected bt__TimerSetting2Byte As Integer = -1
    Protected bt__TimerCountDown3 As Integer = -1
    Protected bt__TimerSwitch3 As Integer = -1
    Protected bt__TimerStickPosition3 As Integer = -1
    Protected bt__TimerSetting3Byte As Integer = -1
#End Region

#Region "Engine Cut"
    'Enable: EA=No, 8A=Yes
    Protected bt__ThrottleCutEnable As Integer = 79
    ''' <summary>
    ''' Throttle cut uses bit 7 of byte 79, with switch, stick position and offset in bytes 80 to
    ''' 82.
    ''' </summary>
    Protected bt__ThrottleCutEnableBit As Integer = 7
    Protected bt__ThrottleCutSwitch As Integer = 80
    Protected bt__ThrottleCutStickPosition As Integer = 81
    Protected bt__ThrottleCutOffset As Integer = 82
#End Region

#Region "PMIX"
''' <summary>
''' The mixer block spans bytes 93 to 99, with link and trim as bits 6 and 7 of byte 96.
''' brPMIXesOffset 7 matches that seven-byte span.
''' </summary>
Protected bt__PMIXConf As Integer = 93
Protected bt__PMIXSwitch As Integer = 94
Protected bt__PMIXSwitchStickPos As Integer = 95
Protected bt__PMIXLink As Integer = 96
Protected bt__PMIXLinkBit As Integer = 6
Protected bt__PMIXTrim As Integer = 96
Protected bt__PMIXTrimBit As Integer = 7
Protected bt__PMIXOffset As Integer = 97
Protected bt__PMIXRateR As Integer = 98
Protected bt__PMIXRateL As Integer = 99
Protected brPMIXesOffset As Integer = 7

    ''' <summary>
    ''' Every curve mixer index is -1 by default; only the bit number, offset and point count are
    ''' filled in.
    ''' </summary>
    Protected bt__PMIXCurveConf As Integer = -1
    Protected bt__PMIXCurveSwitch As Integer = -1
    Protected bt__PMIXCurveSwitchStickPos As Integer = -1
    Protected bt__PMIXCurveLink As Integer = -1
    Protected bt__PMIXCurveLinkBit As Integer = 6
    Protected bt__PMIXCurvePoint As Integer = -1
    Protected brPMIXesCurveOffset As Integer = 8
    Public brPMIXesCurvePointCount As Integer = 5
#End Region

#Region "Throttle Needle"
    ''' <summary>
    ''' Enable is bit 7 of 84, points start at 85 and acceleration is at 90. Five points one byte
    ''' apart from 85 end at 89, just below 90.
    ''' </summary>
    Protected btA_ThrottleNeedleEnable As Integer = 84
    Protected btA_ThrottleNeedleEnableBit As Integer = 7
    Protected btA_ThrottleNeedlePoint As Integer = 85
    Protected btA_ThrottleNeedleAccel As Integer = 90
    Public brPointFactor As Integer = 1
    Protected brNeedlePointCount As Integer = 5
    Protected brNeedlePointOffset As Integer = 1
#End Region

#Region "Engine Starter"
    Protected bt__EngineStarterChannel As Integer = 92
    Public blHasEngineStarter As Boolean = True
#End Region

#Region "Normail Delay"
    ''' <summary>
    ''' The delay value and its enable bit 7 share byte 177.
    ''' </summary>
    Protected btA_ThrottleDelayValue As Integer = 177
    Protected brA_ThrottleDelayMask As Integer = 121
    Protected btA_ThrottleDelayEnable As Integer = 177
    Protected btA_ThrottleDelayEnableBit As Integer = 7

#End Region

#Region "Mix Idle Down"
    ''' <summary>
    ''' Idle down uses bit 7 of 189, switch 190 and value 192. Byte 189 is also the default
    ''' btH_RevoPoint.
    ''' </summary>
    Protected btA_IdleDownEnable As Integer = 189
    Protected btA_IdleDownEnableBit As Integer = 7
    Protected btA_IdleDownSwitch As Integer = 190
    Protected btA_IdleDownValue As Integer = 192
#End Region

#Region "Mix Elevator to Flaps"
    ''' <summary>
    ''' Both rate indexes are 148, so up and down point to the same byte here.
    ''' </summary>
    Protected btA_MixEleToFlp As Integer = 145
    Protected btA_MixEleToFlpBit As Integer = 7
    Protected btA_EleToFlpRateUp As Integer = 148
    Protected btA_EleToFlpRateDown As Integer = 148
    Public btA_EleToFlpSwitch As Integer = -1
#End Region

#Region "Aileron Diff"
''' <summary>
''' Byte 128 is a shared flag byte: flaperon bit 0, aileron differential bit 1, elevon bit 2, V-tail
''' bit 3 and ailvator bit 4.
''' </summary>
Protected btA_AileronDiff As Integer = 128
Protected btA_AileronDiffBit As Integer = 1
Public btA_AileronDiffFlapCh As Integer = -1
Protected btA_AileronDiffFlapChBit As Integer = 0
Protected btA_AileronDiffAileron1 As Integer = -1
Protected btA_AileronDiffAileron2 As Integer = -1
#End Region

#Region "Mix Elevon"
    Protected btA_Elevon As Integer = 128
    Protected btA_ElevonBit As Integer = 2
    ''' <summary>
    ''' The elevon bytes 129, 131 and 133 are also flaperon bytes, so the two mixes overlap in
    ''' storage.
    ''' </summary>
    Protected btA_ElevonAil1 As Integer = 129
    Protected btA_ElevonAil2 As Integer = 131
    Protected btA_ElevonEle1 As Integer = 133
    Protected btA_ElevonEle2 As Integer = 134
#End Region

#Region "Mix Flaperon"
Protected btA_Flaperon As Integer = 128
Protected btA_FlaperonBit As Integer = 0
Protected btA_FlaperonAileron1 As Integer = 129
Protected btA_FlaperonAileron2 As Integer = 131
Protected btA_FlaperonFlap1 As Integer = 132
Protected btA_FlaperonFlap2 As Integer = 133
#End Region

#Region "Mix V-Tail"
Protected btA_VTail As Integer = 128
Protected btA_VTailBit As Integer = 3
Protected btA_VTailElevator1 As Integer = 135
Protected btA_VTailElevator2 As Integer = 136
Protected btA_VTailRudder1 As Integer = 137
Protected btA_VTailRudder2 As Integer = 138
#End Region

#Region "Mix Ailvator"
Protected btA_Ailvator As Integer = 128
Protected btA_AilvatorBit As Integer = 4
''' <summary>
''' Ailvator data fills 141 to 144, with Elevator2 stored before Elevator1.
''' </summary>
Protected btA_AilvatorAileron3 As Integer = 141
Protected btA_AilvatorAileron4 As Integer = 142
Protected btA_AilvatorElevator2 As Integer = 143
Protected btA_AilvatorElevator1 As Integer = 144
#End Region

#Region "Mix AirBrake"

    ''' <summary>
    ''' Byte 150 holds the airbrake enable bit 7 and the linear bit 6. Aileron, elevator, flap and
    ''' stick position follow at 153 to 156, and the elevator delay is at 188.
    ''' </summary>
    Protected btA_MixAirbrake As Integer = 150
    Protected btA_MixAirbrakeBit As Integer = 7
    Protected btA_AirbrakeAileron As Integer = 153
    Protected btA_AirbrakeAileron2 As Integer = -1
    Protected btA_AirbrakeElevator As Integer = 154
    Protected btA_AirbrakeFlap As Integer = 155
    Protected btA_AirBrakeEleDelay As Integer = 188
    Protected btA_AirBrakeLinear As Integer = 150
    Protected btA_AirBrakeLinearBit As Integer = 6
    Protected btA_AirBrakeStickPos As Integer = 156
    ''' <summary>
    ''' The flap trim enable bit 7 and the flap trim value both use byte 139.
    ''' </summary>
    Protected btA_FlapTrim As Integer = 139
    Protected btA_FlapTrimBit As Integer = 7
    Protected btA_FlapTrimValue As Integer = 139

    ''' <summary>
    ''' All snap roll flags sit in byte 162: enable bit 7, safety bit 6 and safety-on bit 1. The
    ''' value is at 165.
    ''' </summary>
    Protected btA_SnapRollEnable As Integer = 162
    Protected btA_SnapRollEnableBit As Integer = 7
    Public btA_SnapRollSafety As Integer = 162
    Protected btA_SnapRollSafetyBit As Integer = 6
    Public btA_SnapRollSafetyOn As Integer = 162
    Protected btA_SnapRollSafetyOnBit As Integer = 1
    Protected btA_SnapRollValue As Integer = 165
#End Region

#Region "Fixed Wing"


#Region "Normal"

''' <summary>
''' Every G1 index is -1 by default, and only the bit numbers are set. The start offset, speed
''' offset and butterfly enables use bit 0.
''' </summary>
Public btG1_StartOffsetEnable As Integer = -1
Protected btG1_StartOffsetEnableBit As Integer = 0
Protected btG1_StartOffsetAileron1 As Integer = -1
Protected btG1_StartOffsetAileron2 As Integer = -1
Protected btG1_StartOffsetElevator As Integer = -1
Protected btG1_StartOffsetFlap1 As Integer = -1
Protected btG1_StartOffsetFlap2 As Integer = -1
Protected btG1_StartOffsetControl As Integer = -1
Public btG1_SpeedOffsetEnable As Integer = -1
Protected btG1_SpeedOffsetEnableBit As Integer = 0
Protected btG1_SpeedOffsetAileron1 As Integer = -1
Protected btG1_SpeedOffsetAileron2 As Integer = -1
Protected btG1_SpeedOffsetElevator As Integer = -1
Protected btG1_SpeedOffsetFlap1 As Integer = -1
Protected btG1_SpeedOffsetFlap2 As Integer = -1
Protected btG1_SpeedOffsetControl As Integer = -1
Protected btG1_SwitchSelectButterfly As Integer = -1
Protected btG1_SwitchSelectButterflyTrim As Integer = -1
Public btG1_ButterflyEnable As Integer = -1
Protected btG1_ButterflyEnableBit As Integer = 0
Protected btG1_ButterflyAileron As Integer = -1
Protected btG1_ButterflyElevator As Integer = -1
Protected btG1_ButterflyFlap As Integer = -1
Protected btG1_ButterflyAileron2 As Integer = -1
Protected btG1_ButterflyElevatorDelay As Integer = -1
Protected btG1_ButterflyPreset As Integer = -1

''' <summary>
''' The G1 differential, V-tail, elevon and flaperon bits are 1, 3, 2 and 0, the same as in byte
''' 128, but they have no byte index.
''' </summary>
Protected btG1_AileronDiff As Integer = -1
Protected btG1_AileronDiffBit As Integer = 1
Protected btG1_AileronDiffAil1 As Integer = -1
Protected btG1_AileronDiffAil2 As Integer = -1
Protected btG1_VTail As Integer = -1

Protected btG1_EleToFlpEnable As Integer = -1
Protected btG1_EleToFlpEnableBit As Integer = 7
Protected btG1_EleToFlpRateDown As Integer = -1
Protected btG1_EleToFlpRateUp As Integer = -1
Public btG1_EleToFlpSwitch As Integer = -1
Protected btG1_EleToFlpRange As Integer = -1
Protected btG1_FlapTrim As Integer = -1
Protected btG1_FlapTrimBit As Integer = 7

    Protected btG1_Elevon As Integer = -1
    Protected btG1_ElevonBit As Integer = 2
    Protected btG1_ElevonAileron1 As Integer = -1
    Protected btG1_ElevonAileron2 As Integer = -1
    Protected btG1_ElevonElevator1 As Integer = -1
    Protected btG1_ElevonElevator2 As Integer = -1

    Protected btG1_Flaperon As Integer = -1
    Protected btG1_FlaperonBit As Integer = 0
    Protected btG1_FlaperonAileron1 As Integer = -1
    Protected btG1_FlaperonAileron2 As Integer = -1
    Protected btG1_FlaperonFlap2 As Integer = -1
    Protected btG1_FlaperonFlap1 As Integer = -1

    Protected btG1_VTailBit As Integer = 3
    Protected btG1_VTailElevator1 As Integer = -1
    Protected btG1_VTailElevator2 As Integer = -1
    Protected btG1_VTailRudder1 As Integer = -1
    Protected btG1_VTailRudder2 As Integer = -1
    Protected btG1_FlapTrimValue As Integer = -1
    Protected btG1_AirbrakeSwitch As Integer = -1

    Protected btG1_OffsetSwitch As Integer = -1
    Protected btG1_OffsetMode As Integer = -1

    Protected btG1_ButterflySwitch As Integer = -1
Protected btG1_ButterflyMode As Integer = -1

#End Region

#Region "Snap Roll"
#End Region

#Region "Ailerons"

    Public btG2_StartOffsetEnable As Integer = -1
    Protected btG2_StartOffsetEnableBit As Integer = 0
    Protected btG2_StartOffsetAileron1 As Integer = -1
    Protected btG2_StartOffsetAileron2 As Integer = -1
    Protected btG2_StartOffsetElevator As Integer = -1
    Protected btG2_StartOffsetFlap1 As Integer = -1
    Protected btG2_StartOffsetFlap2 As Integer = -1
    Protected btG2_StartOffsetControl As Integer = -1
    Public btG2_SpeedOffsetEnable As Integer = -1
    Protected btG2_SpeedOffsetEnableBit As Integer = 0
    Protected btG2_SpeedOffsetAileron1 As Integer = -1
    Protected btG2_SpeedOffsetAileron2 As Integer = -1
    Protected btG2_SpeedOffsetElevator As Integer = -1
    Protected btG2_SpeedOffsetFlap1 As Integer = -1
    Protected btG2_SpeedOffsetFlap2 As Integer = -1
    Protected btG2_SpeedOffsetControl As Integer = -1
    Public btG2_ButterflyEnable As Integer = -1
    Protected btG2_ButterflyEnableBit As Integer = 0
    Protected btG2_ButterflyAileron As Integer = -1
    Protected btG2_ButterflyElevator As Integer = -1
    Protected btG2_ButterflyFlap As Integer = -1
    Protected btG2_ButterflyAileron2 As Integer = -1
    Protected btG2_ButterflyElevatorDelay As Integer = -1
    Protected btG2_ButterflyPreset As Integer = -1

    ''' <summary>
    ''' G2 reuses A-group bytes with the same bits: flap trim at 139, differential and V-tail at
    ''' 128, and elevator to flaps at 145.
    ''' </summary>
    Protected btG2_FlapTrim As Integer = 139
    Protected btG2_AileronDiff As Integer = 128
    Protected btG2_AileronDiffBit As Integer = 1
    Protected btG2_AileronDiffAil1 As Integer = -1
    Protected btG2_AileronDiffAil2 As Integer = -1

    Protected btG2_VTail As Integer = 128
    Protected btG2_VTailBit As Integer = 3
    Protected btG2_VTailElevator1 As Integer = -1
    Protected btG2_VTailElevator2 As Integer = -1
    Protected btG2_VTailRudder2 As Integer = -1
    Protected btG2_VTailRudder1 As Integer = -1

    Protected btG2_FlapTrimBit As Integer = 7
    Protected btG2_FlaperonAileron As Integer = -1
    Protected btG2_FlaperonAileron2 As Integer = -1
    Protected btG2_FlaperonFlap2 As Integer = -1
    Protected btG2_FlaperonFlap1 As Integer = -1

    Protected btG2_FlapTrimValue As Integer = 139

    'Flaps to Ailerons
Public btG2_AilToFlapEnable As Integer = -1
Protected btG2_AilToFlapFlap1Value As Integer = -1
Protected btG2_AilToFlapFlap2Value As Integer = -1
Protected btG2_AilToFlapSwitch As Integer = -1

    'Elevator to Flaps
    Protected btG2_EleToFlpEnable As Integer = 145
    Protected btG2_EleToFlpEnableBit As Integer = 7
    Protected btG2_EleToFlpFlapDown As Integer = -1
    Protected btG2_EleToFlpFlapUp As Integer = -1
    Protected btG2_EleToFlpAilDown As Integer = -1
    Protected btG2_EleToFlpAilUp As Integer = -1
    Protected btG2_EleToFlpRange As Integer = -1
    Public btG2_EleToFlpSwitch As Integer = -1

    'Flap to Aileron
    Public btG2_FlapToAilEnable As Integer = -1
    Protected btG2_FlapToAilRate As Integer = -1
    Protected btG2_FlapToAilOffset As Integer = -1
    Protected btG2_FlapToAilSwitch As Integer = -1

Protected btG2_SwitchSelectButterfly As Integer = -1
Protected btG2_SwitchSelectButterflyMode As Integer = -1
Protected btG2_SwitchSelectAirBrake As Integer = -1

Protected btG2_SwitchSelectOffset As Integer = -1
Protected btG2_SwitchSelectOffsetMode As Integer = -1

#End Region



#Region "Camber"

Protected btG3_SwitchSelectButterfly As Integer = -1
Protected btG3_SwitchSelectButterflyMode As Integer = -1

Public btG3_ButterflyEnable As Integer = -1
Protected btG3_ButterflyEnableBit As Integer = 0
Protected btG3_ButterflyAileron As Integer = -1
Protected btG3_ButterflyElevator As Integer = -1
Protected btG3_ButterflyFlap As Integer = -1
Protected btG3_ButterflyAileron2 As Integer = -1
Protected btG3_ButterflyElevatorDelay As Integer = -1
Protected btG3_ButterflyPreset As Integer = -1

    'Mix Aileron Diff.
    Public btG3_AileronDiff As Integer = 128
    ''' <summary>
    ''' Four aileron differential sets, 0 to 3, each with two aileron bytes, all Public and -1.
    ''' </summary>
    Public btG3_AileronDiff0Ail1 As Integer = -1
Public btG3_AileronDiff0Ail2 As Integer = -1
Public btG3_AileronDiff1Ail1 As Integer = -1
Public btG3_AileronDiff1Ail2 As Integer = -1
Public btG3_AileronDiff2Ail1 As Integer = -1
Public btG3_AileronDiff2Ail2 As Integer = -1
Public btG3_AileronDiff3Ail1 As Integer = -1
Public btG3_AileronDiff3Ail2 As Integer = -1

    Protected btG3_VTail As Integer = 128
    Protected btG3_VTailBit As Integer = 3

    ''' <summary>
    ''' The G3 V-tail uses the same bytes, 135 to 138, as the A-group V-tail.
    ''' </summary>
    Protected btG3_VTailElevator1 As Integer = 135
    Protected btG3_VTailElevator2 As Integer = 136
    Protected btG3_VTailRudder1 As Integer = 137
    Protected btG3_VTailRudder2 As Integer = 138
    Protected btG3_FlapTrim As Integer = 139
    'AileronDiff
    Protected btG3_AileronDiffBit As Integer = 1

    'Trim settings G3
    Protected btG3_FlapTrimBit As Integer = 7
    Protected btG3_FlapTrimValue As Integer = 139

    'Butterfly Elevator
    Public btG3_BFlyToElePMidRate As Integer = -1
    Protected btG3_BFlyToElePMidPos As Integer = -1
    Protected btG3_BFlyToElePEndRate As Integer = -1
    Protected btG3_BFlyToElePEndPos As Integer = -1
Protected btG3_BFlyToEleDelay As Integer = -1

    'Elevator to Flaps
    Protected btG3_EleToFlpEnable As Integer = -1
    Protected btG3_EleToFlpFlapUp As Integer = -1
    Protected btG3_EleToFlpFlapDown As Integer = -1
    Protected btG3_EleToFlpAilUp As Integer = -1
    Protected btG3_EleToFlpAilDown As Integer = -1
    Protected btG3_EleToFlpRange As Integer = -1
    Public btG3_EleToFlpSwitch As Integer = -1

    'Flap to Aileron
    Protected btG3_AilToFlapEnable As Integer = -1
    Protected btG3_AilToFlapFlap1Value As Integer = -1
    Protected btG3_AilToFlapFlap2Value As Integer = -1
    Public btG3_AilToFlapSwitch As Integer = -1

    'Offset
    Public btG3_Offset1Enable As Integer = -1
Protected btG3_Offset1Value As Integer = -1
Protected btG3_Offset2Enable As Integer = -1
Protected btG3_Offset2Value As Integer = -1

    Protected btG3_Offset3Enable As Integer = -1
Protected btG3_Offset3Value As Integer = -1
Protected btG_SwitchSelectOffset3 As Integer = -1

''' <summary>
''' Four camber sets, 0 to 3, each with a VR control and aileron and flap up and down bytes, all
''' Public and -1 by default.
''' </summary>
Public btG3_Camber0VRControl As Integer = -1
Public btG3_Camber0AilDown As Integer = -1
Public btG3_Camber0AilUp As Integer = -1
Public btG3_Camber0FlapDown As Integer = -1
Public btG3_Camber0FlapUp As Integer = -1
Public btG3_Camber1VRControl As Integer = -1
Public btG3_Camber1AilDown As Integer = -1
Public btG3_Camber1AilUp As Integer = -1
Public btG3_Camber1FlapDown As Integer = -1
Public btG3_Camber1FlapUp As Integer = -1
Public btG3_Camber2VRControl As Integer = -1
Public btG3_Camber2AilDown As Integer = -1
Public btG3_Camber2AilUp As Integer = -1
Public btG3_Camber2FlapDown As Integer = -1
Public btG3_Camber2FlapUp As Integer = -1
Public btG3_Camber3VRControl As Integer = -1
Public btG3_Camber3AilDown As Integer = -1
Public btG3_Camber3AilUp As Integer = -1
Public btG3_Camber3FlapDown As Integer = -1
Public btG3_Camber3FlapUp As Integer = -1

Protected btG3_SwitchSelectOffset1 As Integer = -1

'Offset selector
Protected btG3_SwitchSelectOffset3 As Integer = -1
'Offset selector mode
Protected btG3_SwitchSelectOffsetMode As Integer = -1

Protected btG3_SwitchSelectBFly As Integer = -1
Protected btG3_SwitchSelectBFlyMode As Integer = -1
#End Region

#End Region

#Region "Heli Settings"

#Region "Throttle Needle"
    'Programming Mode : Normal, Gov., On, Stunt
    Protected btH_ThrottleNeedleEnable As Integer = 84
    ''' <summary>
    ''' The heli needle shares enable byte 84 bit 7 and acceleration byte 90 with the airplane
    ''' fields, but its points start at 209. The second point set is absent.
    ''' </summary>
    Protected btH_ThrottleNeedleEnableBit As Integer = 7

    Protected btH_ThrottleNeedleAccel As Integer = 90
    'G3
    Protected btH_ThrottleNeedlePoint As Integer = 209
    'G4
    Public btH_ThrottleNeedlePoint2 As Integer = -1
#End Region

#Region "Invert Cross"
    ' 0/1 -> Off/On
    Protected btH_InvertedCross As Integer = 167
#End Region

#Region "Throttle Hold"
    ''' <summary>
    ''' Byte 108 is also btH_IdleUpSwitchHold.
    ''' </summary>
    Protected btH_ThrottleHoldSwitch As Integer = 108
    Protected btH_ThrottleHoldPosition As Integer = 110
#End Region

#Region "Rudder OFST"
    ' EB=off/8B=on
    Protected btH_RudderOFSTEnable As Integer = 107
    ''' <summary>
    ''' Rudder offset is bit 1 of 107, and bit 7 of that byte is the hold enable for idle up. The
    ''' value is at 208.
    ''' </summary>
    Protected btH_RudderOFSTEnableBit As Integer = 1
    Protected btH_RudderOFSTValue As Integer = 208
#End Region

#Region "Delay"
    ''' <summary>
    ''' Delay bytes 174 to 176 are for aileron, elevator and rudder; throttle and pitch have none.
    ''' </summary>
    Public btH_DelayValueAileron As Integer = 174
    Public btH_DelayValueElevator As Integer = 175
    Public btH_DelayValueRudder As Integer = 176
    Public btH_DelayValueThrottle As Integer = -1
    Public btH_DelayValuePitch As Integer = -1
#End Region

#Region "Idle Up 1" 'Adjusted - Position of bytes
    '
    'Idle Up
    '
    Protected btH_IdleUpEnableInverted As Integer = 164
    Protected btH_IdleUpEnableInvertedBit As Integer = 7
    Protected btH_IdleUpEnableHold As Integer = 107
    Protected btH_IdleUpEnableHoldBit As Integer = 7
    Protected btH_IdleUpEnableIdleUp1 As Integer = 111
    ''' <summary>
    ''' Idle up 1 to 3 all use bit 7 of byte 111, so by default they are one stored flag.
    ''' </summary>
    Protected btH_IdleUpEnableIdleUp1Bit As Integer = 7
    Protected btH_IdleUpEnableIdleUp2 As Integer = 111
    Protected btH_IdleUpEnableIdleUp2Bit As Integer = 7
    Protected btH_IdleUpEnableIdleUp3 As Integer = 111
    Protected btH_IdleUpEnableIdleUp3Bit As Integer = 7

    Protected btH_IdleUpSwitchInverted As Integer = 165
    Protected btH_IdleUpSwitchHold As Integer = 108
    ''' <summary>
    ''' Idle up 1 and 2 share switch byte 112, and idle up 3 has no switch.
    ''' </summary>
    Protected btH_IdleUpSwitchIdleUp1 As Integer = 112
    Protected btH_IdleUpSwitchIdleUp2 As Integer = 112
    Protected btH_IdleUpSwitchIdleUp3 As Integer = -1
    Public brIdleUpPointCount As Integer = 5
    Protected brIdleUpPointOffset As Integer = 5
    Protected btH_IdleUpPoint As Integer = 117
    Protected btH_PitchPoint As Integer = 137
    '
    'Hover Throttle
    '
    Public btH_HoverThrottleEnable As Integer = 162
    ''' <summary>
    ''' Enable bit 7 of byte 162 is the same byte as the snap roll flags. The rate is at 216, and
    ''' control and mode are absent.
    ''' </summary>
    Protected btH_HoverThrottleEnableBit As Integer = 7
    Protected btH_HoverThrottleRate As Integer = 216
    Public btH_HoverThrottleControl As Integer = -1
    Protected btH_HoverThrottleMode As Integer = -1
    Protected btH_HoverThrottleModeBit As Integer = 0
    '
    'Hover Pitch
    '
    Public btH_HoverPitchEnable As Integer = 163
    Protected btH_HoverPitchEnableBit As Integer = 7
    Protected btH_HoverPitchRate As Integer = 217
    Public btH_HoverPitchControl As Integer = -1
    Protected btH_HoverPitchMode As Integer = -1
    Protected btH_HoverPitchModeBit As Integer = 0
#End Region

#Region "Offset"
    ''' <summary>
    ''' Offset uses enable bit 7 of 168, switch 169 and values from 171, with two offsets.
    ''' </summary>
    Public btH_OffsetEnable As Integer = 168
    Protected btH_OffsetEnableBit As Integer = 7
    Protected btH_OffsetSwitch As Integer = 169
    Protected btH_OffsetValue As Integer = 171
    Public brH_OffsetCount As Integer = 2
#End Region

#Region "Revo Mix" 'Adjusted - Position of bytes
    ''' <summary>
    ''' Revo points start at 189 with count 5 and offset 2. Byte 189 is also the airplane idle down
    ''' enable.
    ''' </summary>
    Protected btH_RevoEnable As Integer = 186
    Protected btH_RevoEnableBit As Integer = 7
    Protected btH_RevoPoint As Integer = 189
    Public brH_RevoPointCount As Integer = 5
    Protected brH_RevoPointOffset As Integer = 2
    Public btH_RevoPointIdle2 As Integer = -1
#End Region

#Region "Swash AFR"
    Public btH_SwashAFR As Integer = -1
#End Region

#Region "Gyro"
    ''' <summary>
    ''' Gyro has bit numbers 5 and 4, but every index is -1 and the value count is 0 by default.
    ''' </summary>
    Public btH_GyroEnable As Integer = -1
    Protected btH_GyroEnableBit As Integer = 5

    Protected btH_GyroGYModeBit As Integer = 4
    Protected btH_GyroSwitch As Integer = -1
    Protected btH_GyroValue As Integer = -1
    Public brGyroValuesCount As Integer = 0

#End Region

#Region "AirBrake Gyro"
    ' (AirBrake CH2)
    Public btA_GyroEnable As Integer = -1
    Protected btA_GyroEnableBit As Integer = 5
    Protected btA_GyroSwitch As Integer = -1
    Protected btA_GyroValue As Integer = -1
    Protected btA_GyroChannel As Integer = -1
#End Region

#Region "AirBrake Switch"
    Protected btA_SwitchSelectAirBrake As Integer = -1
#End Region

#Region "Gov"
    ''' <summary>
    ''' The governor enable and limit both use bit 3, and channel 8 uses bit 4. Every index is -1.
    ''' </summary>
    Public btH_GovEnable As Integer = -1
    Protected btH_GovEnableBit As Integer = 3
    Protected btH_GovSwitch As Integer = -1
    Protected btH_GovCutSwitch As Integer = -1
    Protected btH_GovLimit As Integer = -1
    Protected btH_GovLimitBit As Integer = 3
    Protected btH_GovChannel8 As Integer = -1
    Protected btH_GovChannel8Bit As Integer = 4
    Protected btH_GovValue As Integer = -1
#End Region

#Region "Pitch Limit"
    Public btH_PitchLimitValue As Integer = -1
    Protected btH_PitchLimitAdjustMode As Integer = -1
    Protected btH_PitchLimitControl As Integer = -1
#End Region

#Region "Swash to Throttle"
    Public btH_SwashToThrottleMixEnable As Integer = -1
    Protected btH_SwashToThrottleValue As Integer = -1
#End Region

#End Region

#Region "Serialize"

#Region "Setup"
#End Region

#Region "Data"
#End Region

#End Region

#Region "Public Members"

#End Region

End Class
