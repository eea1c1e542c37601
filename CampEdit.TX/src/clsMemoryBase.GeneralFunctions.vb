' Maps named transmitter settings onto single bytes of the shared Memory array, each found through
' an integer location field (btG1_..., btG2_..., btG3_...). A negative location means the setting
' is absent: getters then return 0 or False, and setters do nothing. Values pass through Helper
' conversions as signed one-byte numbers, single bits chosen by a companion ...Bit field, stick
' positions, or raw bytes. Switch helpers convert between control or position names and the byte
' codes stored in memory; for normal switches the low nibble selects the control and the high
' nibble the position, looked up in SwitchControls, AuxSwitchControls, VRSwitchControls or
' MixerChannels. Dispose releases the switch collections and drops Memory, so no accessor may be
' used after it.
Partial Public MustInherit Class clsMemoryBase
    Implements IDisposable

    ''' <summary>
    ''' Stores a signed setting in one byte: the getter decodes it with Helper.ByteToSignedInt and
    ''' the setter encodes it with Helper.SignedIntToByte, both with width 1. When
    ''' btG1_SpeedOffsetFlap2 is negative, the getter runs off its end and returns the Short default
    ''' 0, and the setter leaves Memory unchanged.
    ''' </summary>
    Public Overridable Property G1_SpeedOffsetFlap2() As Short
        Get
            If btG1_SpeedOffsetFlap2 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG1_SpeedOffsetFlap2), 1)
        End Get
        Set(ByVal Value As Short)
            If btG1_SpeedOffsetFlap2 >= 0 Then Memory(btG1_SpeedOffsetFlap2) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    ''' <summary>
    ''' Raw byte with no conversion. It uses the same guard as the signed properties, so a negative
    ''' location reads as 0 and ignores writes.
    ''' </summary>
    Public Overridable Property G1_SpeedOffsetControl() As Byte
        Get
            If btG1_SpeedOffsetControl >= 0 Then Return Memory(btG1_SpeedOffsetControl)
        End Get
        Set(ByVal Value As Byte)
            If btG1_SpeedOffsetControl >= 0 Then Memory(btG1_SpeedOffsetControl) = Value
        End Set
    End Property

    ''' <summary>
    ''' Flag held in one bit of a byte that can also hold other settings. btG2_StartOffsetEnableBit
    ''' selects which bit this property reads and writes.
    ''' </summary>
    Public Overridable Property G2_StartOffsetEnable() As Boolean
        Get
            ' The read guard is <= 0, so a location of 0 reads as False. The setter tests >= 0 and
            ' still writes to location 0.
            If btG2_StartOffsetEnable <= 0 Then Return False
            ' Masks the byte with the value Helper.GetBitValue gives for the bit, then compares
            ' the result with that same value. True therefore means that bit is set, whatever the
            ' other bits hold.
            Return (Memory(btG2_StartOffsetEnable) And Helper.GetBitValue(btG2_StartOffsetEnableBit)) = Helper.GetBitValue(btG2_StartOffsetEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            ' Passes the currently stored byte to Helper.SetBit with the bit index and writes the
            ' returned byte back. The new byte is built from what is already stored, not from
            ' zero.
            If btG2_StartOffsetEnable >= 0 Then Memory(btG2_StartOffsetEnable) = Helper.SetBit(Memory(btG2_StartOffsetEnable), btG2_StartOffsetEnableBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Same signed one-byte encoding as G1_SpeedOffsetFlap2. Each offset in the StartOffset and
    ''' SpeedOffset groups has its own location field, and any of them can be absent on its own.
    ''' </summary>
    Public Overridable Property G2_StartOffsetAileron1() As Short
        Get
            If btG2_StartOffsetAileron1 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_StartOffsetAileron1), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_StartOffsetAileron1 >= 0 Then Memory(btG2_StartOffsetAileron1) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_StartOffsetAileron2() As Short
        Get
            If btG2_StartOffsetAileron2 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_StartOffsetAileron2), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_StartOffsetAileron2 >= 0 Then Memory(btG2_StartOffsetAileron2) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_StartOffsetElevator() As Short
        Get
            If btG2_StartOffsetElevator >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_StartOffsetElevator), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_StartOffsetElevator >= 0 Then Memory(btG2_StartOffsetElevator) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_StartOffsetFlap1() As Short
        Get
            If btG2_StartOffsetFlap1 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_StartOffsetFlap1), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_StartOffsetFlap1 >= 0 Then Memory(btG2_StartOffsetFlap1) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_StartOffsetFlap2() As Short
        Get
            If btG2_StartOffsetFlap2 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_StartOffsetFlap2), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_StartOffsetFlap2 >= 0 Then Memory(btG2_StartOffsetFlap2) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    ''' <summary>
    ''' Control bytes are stored and returned as is, with none of the signed or bit conversions used
    ''' by the neighbouring offsets.
    ''' </summary>
    Public Overridable Property G2_StartOffsetControl() As Byte
        Get
            If btG2_StartOffsetControl >= 0 Then Return Memory(btG2_StartOffsetControl)
        End Get
        Set(ByVal Value As Byte)
            If btG2_StartOffsetControl >= 0 Then Memory(btG2_StartOffsetControl) = Value
        End Set
    End Property

    ''' <summary>
    ''' As with G2_StartOffsetEnable, the getter treats location 0 as absent while the setter still
    ''' writes there.
    ''' </summary>
    Public Overridable Property G2_SpeedOffsetEnable() As Boolean
        Get
            If btG2_SpeedOffsetEnable <= 0 Then Return False
            Return (Memory(btG2_SpeedOffsetEnable) And Helper.GetBitValue(btG2_SpeedOffsetEnableBit)) = Helper.GetBitValue(btG2_SpeedOffsetEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG2_SpeedOffsetEnable >= 0 Then Memory(btG2_SpeedOffsetEnable) = Helper.SetBit(Memory(btG2_SpeedOffsetEnable), btG2_SpeedOffsetEnableBit, Value)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetAileron1() As Short
        Get
            If btG2_SpeedOffsetAileron1 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_SpeedOffsetAileron1), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_SpeedOffsetAileron1 >= 0 Then Memory(btG2_SpeedOffsetAileron1) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetAileron2() As Short
        Get
            If btG2_SpeedOffsetAileron2 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_SpeedOffsetAileron2), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_SpeedOffsetAileron2 >= 0 Then Memory(btG2_SpeedOffsetAileron2) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetElevator() As Short
        Get
            If btG2_SpeedOffsetElevator >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_SpeedOffsetElevator), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_SpeedOffsetElevator >= 0 Then Memory(btG2_SpeedOffsetElevator) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetFlap1() As Short
        Get
            If btG2_SpeedOffsetFlap1 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_SpeedOffsetFlap1), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_SpeedOffsetFlap1 >= 0 Then Memory(btG2_SpeedOffsetFlap1) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetFlap2() As Short
        Get
            If btG2_SpeedOffsetFlap2 >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_SpeedOffsetFlap2), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_SpeedOffsetFlap2 >= 0 Then Memory(btG2_SpeedOffsetFlap2) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_SpeedOffsetControl() As Byte
        Get
            If btG2_SpeedOffsetControl >= 0 Then Return Memory(btG2_SpeedOffsetControl)
        End Get
        Set(ByVal Value As Byte)
            If btG2_SpeedOffsetControl >= 0 Then Memory(btG2_SpeedOffsetControl) = Value
        End Set
    End Property

#Region " General Functions "

    ''' <summary>
    ''' Returns the number of integer fields that hold a location (> -1).
    ''' </summary>
    Public Function FeatureLevel() As Integer
        ' A value of -1 in _FeatureLevel marks the count as not yet computed. Once computed, the
        ' count is reused, so location fields changed after the first call do not change the
        ' result.
        If _FeatureLevel = -1 Then
            ' get all integer variable from me
            _FeatureLevel = 0
            ' Helper.GetFields supplies the fields to inspect. Only fields whose declared type is
            ' Integer are considered, so Byte or Short fields never add to the count.
            Dim Fields() As Reflection.FieldInfo = Helper.GetFields(Me)
            For Each F As Reflection.FieldInfo In Fields
                ' Each Integer field with a value of 0 or more counts once. For example, three
                ' fields holding 12, -1 and 0 give a FeatureLevel of 2.
                If F.FieldType Is GetType(Integer) AndAlso CInt(F.GetValue(Me)) > -1 Then _FeatureLevel += 1
            Next
        End If
        Return _FeatureLevel
    End Function

    ''' <summary>
    ''' Direct access to any memory location by index. A negative Location reads as 0 and ignores
    ''' writes; there is no upper-bound check, so the index must lie inside Memory.
    ''' </summary>
    Public Property ByteValue(ByVal Location As Integer) As Byte
        Get
            If Location > -1 Then Return Memory(Location)
        End Get
        Set(ByVal Value As Byte)
            If Location > -1 Then Memory(Location) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same as ByteValue, but with the signed one-byte conversion used by the offset properties.
    ''' </summary>
    Public Property ShortValue(ByVal Location As Integer) As Short
        Get
            If Location > -1 Then Return Helper.ByteToSignedInt(Memory(Location), 1)
        End Get
        Set(ByVal Value As Short)
            If Location > -1 Then Memory(Location) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    ''' <summary>
    ''' Decodes the value to a normal switch, then returns the name of the position whose Value
    ''' equals the high nibble. For example, 35 (&amp;H23) looks for control value 3, then position
    ''' value 32 (&amp;H20). It returns Nothing when no control or no position matches.
    ''' </summary>
    Public Function GetSwitchPositionTextForValue(ByVal Value As Integer) As String
        Dim Ctrl As clsControl = GetSwitchWithValue(Value, SwitchTypes.Normal)
        If Ctrl IsNot Nothing Then
            For Each Pos As clsPosition In Ctrl.Positions
                If Pos.Value = (Value And &HF0) Then
                    Return Pos.Name
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a stored switch code back to its control in the collection chosen by Switch. Normal
    ''' codes compare only the low nibble with Ctrl.Value; the other types compare the whole value.
    ''' The first match in collection order wins.
    ''' </summary>
    Public Function GetSwitchWithValue(ByVal Value As Integer, ByVal Switch As SwitchTypes) As clsControl
        Dim Col As clsControlsCollection = Nothing
        Select Case Switch
            Case SwitchTypes.Normal
                Col = SwitchControls
            Case SwitchTypes.Aux
                Col = AuxSwitchControls
            Case SwitchTypes.Vr
                Col = VRSwitchControls
            Case SwitchTypes.Mixer
                Col = MixerChannels
        End Select

        ' A normal code of 128 is matched exactly and gets no null fallback. On the nibble path,
        ' 128 would reduce to 0.
        If Switch = SwitchTypes.Normal AndAlso Value = 128 Then
            For Each Ctrl As clsControl In Col
                If Ctrl.Value = Value Then Return Ctrl
            Next
        Else
            For Each Ctrl As clsControl In Col
                If Switch = SwitchTypes.Normal Then
                    ' Uses the low nibble only, so 35 (&H23) and 3 both find the control whose
                    ' Value is 3.
                    If Ctrl.Value = (Value And &HF) Then Return Ctrl
                Else
                    If Ctrl.Value = Value Then Return Ctrl
                End If
            Next
            ' If nothing matched, this returns the control named null (in any letter case) if the
            ' collection has one; otherwise the function returns Nothing.
            For Each Ctrl As clsControl In Col
                If Ctrl.Name.ToLower = "null" Then Return Ctrl
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Decodes by value, so a code that matches no control can still report the IsStick of the null
    ''' control.
    ''' </summary>
    Public Function SwitchIsStick(ByVal Value As Integer) As Boolean
        Dim Ctrl As clsControl = GetSwitchWithValue(Value, SwitchTypes.Normal)
        If Ctrl IsNot Nothing Then Return Ctrl.IsStick
        Return False
    End Function

    ''' <summary>
    ''' Looks the control up in SwitchControls through Find, with no nibble decoding. Returns False
    ''' when nothing is found.
    ''' </summary>
    Public Function SwitchIsStick(ByVal Switch As Object) As Boolean
        Dim Ctrl As clsControl = SwitchControls.Find(Switch, False)
        If Ctrl IsNot Nothing Then Return Ctrl.IsStick
        Return False
    End Function

    ''' <summary>
    ''' Returns the decoded control's name, which may be the null control for an unmatched code.
    ''' Returns Nothing when the collection has neither a match nor a null control.
    ''' </summary>
    Public Function GetTextForSwitchValue(ByVal Value As Integer, Optional ByVal eSwitchType As SwitchTypes = SwitchTypes.Normal) As String
        Dim Ctrl As clsControl = GetSwitchWithValue(Value, eSwitchType)
        If Ctrl IsNot Nothing Then Return Ctrl.Name
        Return Nothing
    End Function

    ''' <summary>
    ''' Reverse of GetSwitchWithValue: encodes a switch and position as the control's Value plus the
    ''' position's Value, so control 3 with position 32 gives 35. An unknown switch gives 0. For a
    ''' normal switch whose position is not found, 16 is added unless IgnorePosition is set; the
    ''' other switch types add nothing in that case.
    ''' </summary>
    Public Function GetSwitchValue(ByVal Switch As Object, ByVal Position As Object, Optional ByVal eSwitchType As SwitchTypes = SwitchTypes.Normal, Optional ByVal IgnorePosition As Boolean = False) As Byte
        Dim PosValue As Byte = 0
        Dim SwitchValue As Byte
        Dim Ctrl As clsControl = Nothing
        Select Case eSwitchType
            Case SwitchTypes.Normal
                Ctrl = SwitchControls.Find(Switch, False)
            Case SwitchTypes.Aux
                Ctrl = AuxSwitchControls.Find(Switch, False)
            Case SwitchTypes.Vr
                Ctrl = VRSwitchControls.Find(Switch, False)
            Case SwitchTypes.Mixer
                Ctrl = MixerChannels.Find(Switch, False)
        End Select

        If Ctrl IsNot Nothing Then
            SwitchValue = Ctrl.Value
            Dim Pos As clsPosition = Ctrl.Positions.Find(Position, False)
            If Pos IsNot Nothing Then
                PosValue = Pos.Value
            ElseIf Not IgnorePosition AndAlso eSwitchType = SwitchTypes.Normal Then
                PosValue = 16
            End If
        End If
        ' Both operands are Byte, so the sum must stay within 0 to 255; a larger total raises an
        ' OverflowException under the language's default checked arithmetic.
        Return SwitchValue + PosValue
    End Function

    ''' <summary>
    ''' Each name list comes from the matching collection's ToArray. SwitchPositionsCount, -1 by
    ''' default, is passed through unchanged.
    ''' </summary>
    Public Function GetSwitchNames(Optional ByVal SwitchPositionsCount As Integer = -1) As String()
        Return SwitchControls.ToArray(SwitchPositionsCount)
    End Function

    Public Function GetAuxSwitchNames(Optional ByVal SwitchPositionsCount As Integer = -1) As String()
        Return AuxSwitchControls.ToArray(SwitchPositionsCount)
    End Function

    Public Function GetVRSwitchNames(Optional ByVal SwitchPositionsCount As Integer = -1) As String()
        Return VRSwitchControls.ToArray(SwitchPositionsCount)
    End Function

    Public Function GetMixerChannels(Optional ByVal SwitchPositionsCount As Integer = -1) As String()
        Return MixerChannels.ToArray(SwitchPositionsCount)
    End Function

    ''' <summary>
    ''' Returns -1 when the value decodes to no control or the control has no Positions collection.
    ''' Unmatched codes can still reach the null control and return its count.
    ''' </summary>
    Public Function GetSwitchPositionCount(ByVal Value As Integer) As Integer
        Dim Ctrl As clsControl = GetSwitchWithValue(Value, SwitchTypes.Normal)
        If Ctrl IsNot Nothing AndAlso Ctrl.Positions IsNot Nothing Then Return Ctrl.Positions.Count
        Return -1
    End Function

    ''' <summary>
    ''' Same result rules as the value overload, but the control is found by name in SwitchControls
    ''' instead of by decoding a code.
    ''' </summary>
    Public Function GetSwitchPositionCount(ByVal Name As String) As Integer
        Dim Ctrl As clsControl = SwitchControls.Find(Name, False)
        If Ctrl IsNot Nothing AndAlso Ctrl.Positions IsNot Nothing Then Return Ctrl.Positions.Count
        Return -1
    End Function

    ''' <summary>
    ''' Copies the position names, in collection order, into a new array. A control with no
    ''' positions gives an empty array, because the upper bound is List.Count - 1 = -1. An unknown
    ''' name gives Nothing; Name is passed through CStr before the lookup.
    ''' </summary>
    Public Function GetSwitchPositions(ByVal Name As Object, Optional ByVal IgnoreCase As Boolean = False) As String()
        Dim Ctrl As clsControl = SwitchControls.Find(CStr(Name), False)
        Dim List As ArrayList
        Dim Result() As String
        If Ctrl IsNot Nothing Then
            List = New ArrayList
            For Each Pos As clsPosition In Ctrl.Positions
                List.Add(Pos.Name)
            Next
            Result = New String(List.Count - 1) {}
            List.CopyTo(Result)
            List = Nothing
            Return Result
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Searches this instance's fields by reflection and compares each name with ItemName, ignoring
    ''' case. The first match returns True unless its value is -1; no match returns False. The
    ''' matched field's value goes through CInt, so it must convert to an integer.
    ''' </summary>
    Public Function TXCapabilityREMOVE(ByVal ItemName As String) As Boolean
        Dim Fields() As Reflection.FieldInfo = Me.GetType.GetFields(Not Reflection.BindingFlags.DeclaredOnly)
        Dim Value As Integer
        For Each F As Reflection.FieldInfo In Fields
            If F.Name.ToLower = ItemName.ToLower Then
                Value = CInt(F.GetValue(Me))
                Return Not (Value = -1)
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Lists every ModelType member that SupportedModelTypes does not contain, with underscores in
    ''' each name replaced by '-' through Helper.Replace_Underscores. When SupportedModelTypes is
    ''' Nothing, the list is empty rather than full.
    ''' </summary>
    Public Function UnSupportedModels() As ArrayList
        Dim Result As New ArrayList
        Dim Model As Integer
        If SupportedModelTypes IsNot Nothing Then
            ' Each enum value is converted to Integer before the Contains test and before
            ' Enum.GetName looks up its name.
            For Each Model In [Enum].GetValues(GetType(ModelType))
                If Not SupportedModelTypes.Contains(Model) Then
                    Result.Add(Helper.Replace_Underscores([Enum].GetName(GetType(ModelType), Model), "-"c))
                End If
            Next
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Tests only the first letter of ModelTypeName, ignoring case, so any name starting with h
    ''' counts. IsGlider does the same with g.
    ''' </summary>
    Public Function IsHeli() As Boolean
        Return ModelTypeName.ToLower.StartsWith("h")
    End Function

    Public Function IsGlider() As Boolean
        Return ModelTypeName.ToLower.StartsWith("g")
    End Function

    ''' <summary>
    ''' IsGlider1, IsGlider2, IsGlider3 and IsAcro compare ModelTypeValue with 1, 2, 3 and 0. They
    ''' do not depend on ModelTypeName.
    ''' </summary>
    Public Function IsGlider1() As Boolean
        Return ModelTypeValue = 1
    End Function

    Public Function IsGlider2() As Boolean
        Return ModelTypeValue = 2
    End Function

    Public Function IsGlider3() As Boolean
        Return ModelTypeValue = 3
    End Function

    Public Function IsAcro() As Boolean
        Return ModelTypeValue = 0
    End Function

    ''' <summary>
    ''' Returns its input unchanged in this class. Derived classes can override it to map a rate to
    ''' a different value.
    ''' </summary>
    Public Overridable Function GetRateValue(ByVal aRateValue As Integer) As Integer
        Return aRateValue
    End Function

#End Region

#Region " Clone and Dispose "

    ''' <summary>
    ''' Clones this instance...
    ''' </summary>
    Public Function Clone() As clsMemoryBase
        ' The copy comes from Helper.CloneObject and is cast back with CType, which raises
        ' InvalidCastException if the helper returns an object of another type.
        Return CType(Helper.CloneObject(Me), clsMemoryBase)
    End Function

    ''' <summary>
    ''' Disposes this instance..., and sets the memory to Nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each switch collection is disposed only if it was created, so Dispose works on an
        ' instance whose collections were never built.
        If _SwitchControls IsNot Nothing Then _SwitchControls.Dispose()
        If _AuxSwitchControls IsNot Nothing Then _AuxSwitchControls.Dispose()
        If _VRSwitchControls IsNot Nothing Then _VRSwitchControls.Dispose()

        ' After this line, any accessor with a non-negative location indexes a Nothing array and
        ' raises NullReferenceException, so the instance must not be used again.
        Memory = Nothing
    End Sub

#End Region

    Public Overridable Property G2_ButterflyElevatorDelay() As Byte
        Get
            If btG2_ButterflyElevatorDelay >= 0 Then Return Memory(btG2_ButterflyElevatorDelay)
        End Get
        Set(ByVal Value As Byte)
            If btG2_ButterflyElevatorDelay >= 0 Then Memory(btG2_ButterflyElevatorDelay) = Value
        End Set
    End Property

    ''' <summary>
    ''' Stick-position setting: Helper.ByteToStickPos converts the stored byte on read and
    ''' Helper.StickPosToByte converts back on write. The property value and the stored byte
    ''' therefore use different scales.
    ''' </summary>
    Public Overridable Property G2_ButterflyPreset() As Byte
        Get
            If btG2_ButterflyPreset >= 0 Then Return Helper.ByteToStickPos(Memory(btG2_ButterflyPreset))
        End Get
        Set(ByVal Value As Byte)
            If btG2_ButterflyPreset >= 0 Then Memory(btG2_ButterflyPreset) = Helper.StickPosToByte(Value)
        End Set
    End Property

    Public Overridable Property G1_EleToFlpRange() As Byte
        Get
            If btG1_EleToFlpRange >= 0 Then Return Memory(btG1_EleToFlpRange)
        End Get
        Set(ByVal Value As Byte)
            If btG1_EleToFlpRange >= 0 Then Memory(btG1_EleToFlpRange) = Value
        End Set
    End Property

    Public Overridable Property G2_EleToFlpRange() As Byte
        Get
            If btG2_EleToFlpRange >= 0 Then Return Memory(btG2_EleToFlpRange)
        End Get
        Set(ByVal Value As Byte)
            If btG2_EleToFlpRange >= 0 Then Memory(btG2_EleToFlpRange) = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes btG3_EleToFlpRange, the same location as G3_EleToFlpRange. Writing through
    ''' either property changes what both return.
    ''' </summary>
    Public Overridable Property G3_ElevToFlapRange() As Byte
        Get
            If btG3_EleToFlpRange >= 0 Then Return Memory(btG3_EleToFlpRange)
        End Get
        Set(ByVal Value As Byte)
            If btG3_EleToFlpRange >= 0 Then Memory(btG3_EleToFlpRange) = Value
        End Set
    End Property

    ''' <summary>
    ''' Butterfly-to-elevator mid and end points pair a signed one-byte rate with a stick-position
    ''' byte. Each point is stored at its own location.
    ''' </summary>
    Public Overridable Property G3_BFlyToElePMidRate() As Short
        Get
            If btG3_BFlyToElePMidRate >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_BFlyToElePMidRate), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_BFlyToElePMidRate >= 0 Then Memory(btG3_BFlyToElePMidRate) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same stick-position conversion as G2_ButterflyPreset.
    ''' </summary>
    Public Overridable Property G3_BFlyToElePMidPos() As Byte
        Get
            If btG3_BFlyToElePMidPos >= 0 Then Return Helper.ByteToStickPos(Memory(btG3_BFlyToElePMidPos))
        End Get
        Set(ByVal Value As Byte)
            If btG3_BFlyToElePMidPos >= 0 Then Memory(btG3_BFlyToElePMidPos) = Helper.StickPosToByte(Value)
        End Set
    End Property

    Public Overridable Property G3_BFlyToElePEndRate() As Short
        Get
            If btG3_BFlyToElePEndRate >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_BFlyToElePEndRate), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_BFlyToElePEndRate >= 0 Then Memory(btG3_BFlyToElePEndRate) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_BFlyToElePEndPos() As Byte
        Get
            If btG3_BFlyToElePEndPos >= 0 Then Return Helper.ByteToStickPos(Memory(btG3_BFlyToElePEndPos))
        End Get
        Set(ByVal Value As Byte)
            If btG3_BFlyToElePEndPos >= 0 Then Memory(btG3_BFlyToElePEndPos) = Helper.StickPosToByte(Value)
        End Set
    End Property

    Public Overridable Property G3_BFlyToEleDelay() As Byte
        Get
            If btG3_BFlyToEleDelay >= 0 Then Return Memory(btG3_BFlyToEleDelay)
        End Get
        Set(ByVal Value As Byte)
            If btG3_BFlyToEleDelay >= 0 Then Memory(btG3_BFlyToEleDelay) = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the G2 enable flags, this getter accepts location 0, using the same &gt;= 0 guard as
    ''' its setter.
    ''' </summary>
    Public Overridable Property G3_EleToFlpEnable() As Boolean
        Get
            If btG3_EleToFlpEnable >= 0 Then Return (Memory(btG3_EleToFlpEnable) And Helper.GetBitValue(btG3_EleToFlpEnableBit)) = Helper.GetBitValue(btG3_EleToFlpEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG3_EleToFlpEnable >= 0 Then Memory(btG3_EleToFlpEnable) = Helper.SetBit(Memory(btG3_EleToFlpEnable), btG3_EleToFlpEnableBit, Value)
        End Set
    End Property

    Public Overridable Property G3_EleToFlpFlapDown() As Short
        Get
            If btG3_EleToFlpFlapDown >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_EleToFlpFlapDown), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_EleToFlpFlapDown >= 0 Then Memory(btG3_EleToFlpFlapDown) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_EleToFlpFlapUp() As Short
        Get
            If btG3_EleToFlpFlapUp >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_EleToFlpFlapUp), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_EleToFlpFlapUp >= 0 Then Memory(btG3_EleToFlpFlapUp) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_EleToFlpAilDown() As Short
        Get
            If btG3_EleToFlpAilDown >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_EleToFlpAilDown), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_EleToFlpAilDown >= 0 Then Memory(btG3_EleToFlpAilDown) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_EleToFlpAilUp() As Short
        Get
            If btG3_EleToFlpAilUp >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_EleToFlpAilUp), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_EleToFlpAilUp >= 0 Then Memory(btG3_EleToFlpAilUp) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_EleToFlpRange() As Byte
        Get
            If btG3_EleToFlpRange >= 0 Then Return Memory(btG3_EleToFlpRange)
        End Get
        Set(ByVal Value As Byte)
            If btG3_EleToFlpRange >= 0 Then Memory(btG3_EleToFlpRange) = Value
        End Set
    End Property

    Public Overridable Property G2_AilToFlapSwitch() As Byte
        Get
            If btG2_AilToFlapSwitch >= 0 Then Return Memory(btG2_AilToFlapSwitch)
        End Get
        Set(ByVal Value As Byte)
            If btG2_AilToFlapSwitch >= 0 Then Memory(btG2_AilToFlapSwitch) = Value
        End Set
    End Property

    ''' <summary>
    ''' Same bit-flag pattern, with the bit chosen by btG2_FlapToAilEnableBit and the rest of the
    ''' byte passed through Helper.SetBit on write.
    ''' </summary>
    Public Overridable Property G2_FlapToAilEnable() As Boolean
        Get
            If btG2_FlapToAilEnable >= 0 Then Return (Memory(btG2_FlapToAilEnable) And Helper.GetBitValue(btG2_FlapToAilEnableBit)) = Helper.GetBitValue(btG2_FlapToAilEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG2_FlapToAilEnable >= 0 Then Memory(btG2_FlapToAilEnable) = Helper.SetBit(Memory(btG2_FlapToAilEnable), btG2_FlapToAilEnableBit, Value)
        End Set
    End Property

    Public Overridable Property G2_FlapToAilRate() As Short
        Get
            If btG2_FlapToAilRate >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_FlapToAilRate), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_FlapToAilRate >= 0 Then Memory(btG2_FlapToAilRate) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_FlapToAilOffset() As Short
        Get
            If btG2_FlapToAilOffset >= 0 Then Return Helper.ByteToSignedInt(Memory(btG2_FlapToAilOffset), 1)
        End Get
        Set(ByVal Value As Short)
            If btG2_FlapToAilOffset >= 0 Then Memory(btG2_FlapToAilOffset) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G2_FlapToAilSwitch() As Byte
        Get
            If btG2_FlapToAilSwitch >= 0 Then Return Memory(btG2_FlapToAilSwitch)
        End Get
        Set(ByVal Value As Byte)
            If btG2_FlapToAilSwitch >= 0 Then Memory(btG2_FlapToAilSwitch) = Value
        End Set
    End Property

    Public Overridable Property G3_Offset3Enable() As Boolean
        Get
            If btG3_Offset3Enable >= 0 Then Return (Memory(btG3_Offset3Enable) And Helper.GetBitValue(btG3_Offset3EnableBit)) = Helper.GetBitValue(btG3_Offset3EnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG3_Offset3Enable >= 0 Then Memory(btG3_Offset3Enable) = Helper.SetBit(Memory(btG3_Offset3Enable), btG3_Offset3EnableBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Channel-indexed offset: Channel is added to the base location, so base 100 with Channel 2
    ''' addresses byte 102. Only the base is checked for a negative value, so callers must keep
    ''' Channel within Memory.
    ''' </summary>
    Public Overridable Property G3_Offset3Value(ByVal Channel As Integer) As Short
        Get
            If btG3_Offset3Value >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_Offset3Value + Channel), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_Offset3Value >= 0 Then Memory(btG3_Offset3Value + Channel) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_Offset1Enable() As Boolean
        Get
            If btG3_Offset1Enable >= 0 Then Return (Memory(btG3_Offset1Enable) And Helper.GetBitValue(btG3_Offset1EnableBit)) = Helper.GetBitValue(btG3_Offset1EnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG3_Offset1Enable >= 0 Then Memory(btG3_Offset1Enable) = Helper.SetBit(Memory(btG3_Offset1Enable), btG3_Offset1EnableBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Same per-channel layout as G3_Offset3Value, starting at btG3_Offset1Value.
    ''' </summary>
    Public Overridable Property G3_Offset1Value(ByVal Channel As Integer) As Short
        Get
            If btG3_Offset1Value >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_Offset1Value + Channel), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_Offset1Value >= 0 Then Memory(btG3_Offset1Value + Channel) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    Public Overridable Property G3_Offset2Enable() As Boolean
        Get
            If btG3_Offset2Enable >= 0 Then Return (Memory(btG3_Offset2Enable) And Helper.GetBitValue(btG3_Offset2EnableBit)) = Helper.GetBitValue(btG3_Offset2EnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btG3_Offset2Enable >= 0 Then Memory(btG3_Offset2Enable) = Helper.SetBit(Memory(btG3_Offset2Enable), btG3_Offset2EnableBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Same per-channel layout, starting at btG3_Offset2Value. The three offset blocks each have
    ''' their own base and their own enable bit.
    ''' </summary>
    Public Overridable Property G3_Offset2Value(ByVal Channel As Integer) As Short
        Get
            If btG3_Offset2Value >= 0 Then Return Helper.ByteToSignedInt(Memory(btG3_Offset2Value + Channel), 1)
        End Get
        Set(ByVal Value As Short)
            If btG3_Offset2Value >= 0 Then Memory(btG3_Offset2Value + Channel) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same stick-position conversion as G2_ButterflyPreset, at the G3 location.
    ''' </summary>
    Public Overridable Property G3_ButterflyPreset() As Byte
        Get
            If btG3_ButterflyPreset >= 0 Then Return Helper.ByteToStickPos(Memory(btG3_ButterflyPreset))
        End Get
        Set(ByVal Value As Byte)
            If btG3_ButterflyPreset >= 0 Then Memory(btG3_ButterflyPreset) = Helper.StickPosToByte(Value)
        End Set
    End Property

    Public Overridable Property G3_AilToFlpSwitch() As Byte
        Get
            ' Location 0 counts as absent here and reads as 0. The setter rejects only negative
            ' locations.
            If btG3_AilToFlapSwitch <= 0 Then Return 0
            Return Memory(btG3_AilToFlapSwitch)
        End Get
        Set(ByVal Value As Byte)
            If btG3_AilToFlapSwitch > -1 AndAlso btG3_AilToFlapSwitch > -1 Then Memory(btG3_AilToFlapSwitch) = Value
        End Set
    End Property

End Class
