' Maps named radio settings onto the byte image held in Memory. Each property takes a byte address
' from a bt-prefixed field and skips the access when that address is negative, which means the
' layout lacks the setting; otherwise it converts between the raw byte and the property's type.
' Signed values go through Helper.ByteToSignedInt and Helper.SignedIntToByte, and flags test or
' set one bit named by a companion ...Bit field. A few values use half a byte, and the rest are
' stored raw. The G2 and G3 mix properties share one dispatch that picks a byte from mixer type,
' channel and side. A getter that skips its read falls through and returns its type's default, so
' callers cannot tell an absent field from a stored zero or False.
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public MustInherit Class clsMemoryBase
    Implements System.IDisposable

#Region " Custom Properties "
#Region " G2 "
    ''' <summary>
    ''' Picks one byte of the G2 mix block from Mix, read as a MixerType, and MixChannel, read as a
    ''' MixerChannel. ChannelSide means two things. For AileronDiff and AilToFlap it is added to the
    ''' base address, so side 0 is the base byte and side 1 the byte after it. For EleToFlp it
    ''' chooses the Down field when 0 and the Up field otherwise. Butterfly, FlapTrim and VTail
    ''' ignore it. Combinations with no branch read as a converted zero byte and ignore writes.
    ''' </summary>
    Public Overridable Property G2_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            ' Stays 0 when no branch matches or the chosen address is negative, so that case
            ' returns Helper.ByteToSignedInt of a zero byte rather than raising an error.
            Dim Value As Byte
            ' The casts only select the case. An Integer that matches no enum member falls through
            ' every branch.
            Select Case CType(Mix, MixerType)
                Case MixerType.Butterfly
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            ' Butterfly keeps one byte per surface (Aileron, Elevator,
                            ' Flap__Pitch, Aileron2) with no side offset.
                            If btG2_ButterflyAileron >= 0 Then Value = Me.Memory(btG2_ButterflyAileron)
                        Case MixerChannel.Elevator
                            If btG2_ButterflyElevator >= 0 Then Value = Me.Memory(btG2_ButterflyElevator)
                        Case MixerChannel.Flap__Pitch
                            If btG2_ButterflyFlap >= 0 Then Value = Me.Memory(btG2_ButterflyFlap)
                        Case MixerChannel.Aileron2
                            If btG2_ButterflyAileron2 >= 0 Then Value = Me.Memory(btG2_ButterflyAileron2)
                    End Select
                Case MixerType.AileronDiff
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            ' Differential keeps two bytes per aileron, one per side. With
                            ' btG2_AileronDiffAil1 at 40, ChannelSide 1 reads byte 41. Only the
                            ' base address is tested, so the side must stay inside the block.
                            If btG2_AileronDiffAil1 >= 0 Then Value = Me.Memory(btG2_AileronDiffAil1 + ChannelSide)
                        Case MixerChannel.Aileron2
                            If btG2_AileronDiffAil2 >= 0 Then Value = Me.Memory(btG2_AileronDiffAil2 + ChannelSide)
                    End Select
                Case MixerType.FlapTrim
                    ' Flap trim is a single byte, whatever MixChannel and ChannelSide are.
                    If btG2_FlapTrimValue >= 0 Then Value = Me.Memory(btG2_FlapTrimValue)
                Case MixerType.EleToFlp
                    ' Compares the raw Integer with MixerChannel members, which selects the same
                    ' cases as the CType form used in the other branches.
                    Select Case MixChannel
                        Case MixerChannel.Flap__Pitch
                            ' Side 0 picks the Down byte and any nonzero side picks Up, so 1 and
                            ' -1 read the same field.
                            If ChannelSide = 0 Then
                                If btG2_EleToFlpFlapDown >= 0 Then Value = Me.Memory(btG2_EleToFlpFlapDown)
                            Else
                                If btG2_EleToFlpFlapUp >= 0 Then Value = Me.Memory(btG2_EleToFlpFlapUp)
                            End If
                        ' The aileron pair follows the same Down/Up choice as the flap pair.
                        Case MixerChannel.Aileron
                            If ChannelSide = 0 Then
                                If btG2_EleToFlpAilDown >= 0 Then Value = Me.Memory(btG2_EleToFlpAilDown)
                            Else
                                If btG2_EleToFlpAilUp >= 0 Then Value = Me.Memory(btG2_EleToFlpAilUp)
                            End If
                    End Select
                ' VTail stores one byte per surface (Elevator, Elevator2, Rudder, Rudder2) and
                ' ignores the side argument.
                Case MixerType.VTail
                    Select Case MixChannel
                        Case MixerChannel.Elevator
                            If btG2_VTailElevator1 >= 0 Then Value = Me.Memory(btG2_VTailElevator1)
                        Case MixerChannel.Elevator2
                            If btG2_VTailElevator2 >= 0 Then Value = Me.Memory(btG2_VTailElevator2)
                        Case MixerChannel.Rudder
                            If btG2_VTailRudder1 >= 0 Then Value = Me.Memory(btG2_VTailRudder1)
                        Case MixerChannel.Rudder2
                            If btG2_VTailRudder2 >= 0 Then Value = Me.Memory(btG2_VTailRudder2)
                    End Select
                Case MixerType.AilToFlap
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Flap__Pitch
                            ' Uses the side offset like aileron differential: flap 1, side 1 reads
                            ' btG2_AilToFlapFlap1Value + 1.
                            If btG2_AilToFlapFlap1Value >= 0 Then Value = Me.Memory(btG2_AilToFlapFlap1Value + ChannelSide)
                        Case MixerChannel.Flap2
                            If btG2_AilToFlapFlap2Value >= 0 Then Value = Me.Memory(btG2_AilToFlapFlap2Value + ChannelSide)
                    End Select
            End Select
            ' Every branch ends here, so all G2 mix values pass through the same conversion with
            ' the 1 argument. The setter encodes with Helper.SignedIntToByte and the same
            ' argument.
            Return Helper.ByteToSignedInt(Value, 1)
        End Get
        Set(ByVal Value As Short)
            ' Repeats the getter's address choice, so a value written for a (Mix, MixChannel,
            ' ChannelSide) triple lands on the byte the getter reads. A triple with no branch
            ' changes nothing.
            Select Case CType(Mix, MixerType)
                Case MixerType.Butterfly
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            ' Each write replaces the whole byte. The negative-address check
                            ' leaves settings that the layout lacks untouched.
                            If btG2_ButterflyAileron >= 0 Then Me.Memory(btG2_ButterflyAileron) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Aileron2
                            If btG2_ButterflyAileron2 >= 0 Then Me.Memory(btG2_ButterflyAileron2) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Elevator
                            If btG2_ButterflyElevator >= 0 Then Me.Memory(btG2_ButterflyElevator) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Flap__Pitch
                            If btG2_ButterflyFlap >= 0 Then Me.Memory(btG2_ButterflyFlap) = Helper.SignedIntToByte(Value, 1)
                    End Select
                Case MixerType.AileronDiff
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            ' Same side offset as the read path: side 1 writes the byte after
                            ' btG2_AileronDiffAil1.
                            If btG2_AileronDiffAil1 >= 0 Then Me.Memory(btG2_AileronDiffAil1 + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Aileron2
                            If btG2_AileronDiffAil2 >= 0 Then Me.Memory(btG2_AileronDiffAil2 + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                    End Select
                Case MixerType.FlapTrim
                    If btG2_FlapTrimValue >= 0 Then Me.Memory(btG2_FlapTrimValue) = Helper.SignedIntToByte(Value, 1)
                Case MixerType.EleToFlp
                    Select Case MixChannel
                        Case MixerChannel.Flap__Pitch
                            If ChannelSide = 0 Then
                                ' Side 0 writes Down and any other side writes Up, matching the
                                ' getter's choice.
                                If btG2_EleToFlpFlapDown >= 0 Then Me.Memory(btG2_EleToFlpFlapDown) = Helper.SignedIntToByte(Value, 1)
                            Else
                                If btG2_EleToFlpFlapUp >= 0 Then Me.Memory(btG2_EleToFlpFlapUp) = Helper.SignedIntToByte(Value, 1)
                            End If
                        Case MixerChannel.Aileron
                            If ChannelSide = 0 Then
                                If btG2_EleToFlpAilDown >= 0 Then Me.Memory(btG2_EleToFlpAilDown) = Helper.SignedIntToByte(Value, 1)
                            Else
                                If btG2_EleToFlpAilUp >= 0 Then Me.Memory(btG2_EleToFlpAilUp) = Helper.SignedIntToByte(Value, 1)
                            End If
                    End Select
                Case MixerType.VTail
                    Select Case MixChannel
                        Case MixerChannel.Elevator
                            If btG2_VTailElevator1 >= 0 Then Me.Memory(btG2_VTailElevator1) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Elevator2
                            If btG2_VTailElevator2 >= 0 Then Me.Memory(btG2_VTailElevator2) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Rudder
                            If btG2_VTailRudder1 >= 0 Then Me.Memory(btG2_VTailRudder1) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Rudder2
                            If btG2_VTailRudder2 >= 0 Then Me.Memory(btG2_VTailRudder2) = Helper.SignedIntToByte(Value, 1)
                    End Select
                Case MixerType.AilToFlap
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Flap__Pitch
                            ' The side is added to the base address, as in the read path.
                            If btG2_AilToFlapFlap1Value >= 0 Then Me.Memory(btG2_AilToFlapFlap1Value + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Flap2
                            If btG2_AilToFlapFlap2Value >= 0 Then Me.Memory(btG2_AilToFlapFlap2Value + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                    End Select
            End Select
        End Set
    End Property
#End Region
#Region " G3 "
    ''' <summary>
    ''' Same dispatch as G2_MixValue but over the G3 address fields. The cases come in a different
    ''' order, which has no effect because Select Case matches by value. AileronDiff has no G3
    ''' storage: its channels read as a converted zero byte and writes are dropped.
    ''' </summary>
    Public Overridable Property G3_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            ' Stays 0 when no branch reads, giving the same converted-zero result as G2.
            Dim Value As Byte
            Select Case CType(Mix, MixerType)
                Case MixerType.Butterfly
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            If btG3_ButterflyAileron >= 0 Then Value = Me.Memory(btG3_ButterflyAileron)
                        Case MixerChannel.Elevator
                            If btG3_ButterflyElevator >= 0 Then Value = Me.Memory(btG3_ButterflyElevator)
                        Case MixerChannel.Flap__Pitch
                            If btG3_ButterflyFlap >= 0 Then Value = Me.Memory(btG3_ButterflyFlap)
                        Case MixerChannel.Aileron2
                            If btG3_ButterflyAileron2 >= 0 Then Value = Me.Memory(btG3_ButterflyAileron2)
                    End Select
                ' Both channel branches are empty, so Value keeps its zero and the getter returns
                ' the converted zero byte.
                Case MixerType.AileronDiff
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            'not used
                        Case MixerChannel.Aileron2
                            'not used
                    End Select
                ' ChannelSide chooses Down at 0 and Up otherwise, as in G2.
                Case MixerType.EleToFlp
                    Select Case MixChannel
                        Case MixerChannel.Flap__Pitch
                            If ChannelSide = 0 Then
                                If btG3_EleToFlpFlapDown >= 0 Then Value = Me.Memory(btG3_EleToFlpFlapDown)
                            Else
                                If btG3_EleToFlpFlapUp >= 0 Then Value = Me.Memory(btG3_EleToFlpFlapUp)
                            End If
                        Case MixerChannel.Aileron
                            If ChannelSide = 0 Then
                                If btG3_EleToFlpAilDown >= 0 Then Value = Me.Memory(btG3_EleToFlpAilDown)
                            Else
                                If btG3_EleToFlpAilUp >= 0 Then Value = Me.Memory(btG3_EleToFlpAilUp)
                            End If
                    End Select
                Case MixerType.VTail
                    Select Case MixChannel
                        Case MixerChannel.Elevator
                            If btG3_VTailElevator1 >= 0 Then Value = Me.Memory(btG3_VTailElevator1)
                        Case MixerChannel.Elevator2
                            If btG3_VTailElevator2 >= 0 Then Value = Me.Memory(btG3_VTailElevator2)
                        Case MixerChannel.Rudder
                            If btG3_VTailRudder1 >= 0 Then Value = Me.Memory(btG3_VTailRudder1)
                        Case MixerChannel.Rudder2
                            If btG3_VTailRudder2 >= 0 Then Value = Me.Memory(btG3_VTailRudder2)
                    End Select
                Case MixerType.AilToFlap
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Flap__Pitch
                            ' Side offset added to the flap base, so flap 2, side 1 reads
                            ' btG3_AilToFlapFlap2Value + 1.
                            If btG3_AilToFlapFlap1Value >= 0 Then Value = Me.Memory(btG3_AilToFlapFlap1Value + ChannelSide)
                        Case MixerChannel.Flap2
                            If btG3_AilToFlapFlap2Value >= 0 Then Value = Me.Memory(btG3_AilToFlapFlap2Value + ChannelSide)
                    End Select
                Case MixerType.FlapTrim
                    If btG3_FlapTrimValue >= 0 Then Value = Me.Memory(btG3_FlapTrimValue)
            End Select
            ' Same conversion and argument as the G2 getter.
            Return Helper.ByteToSignedInt(Value, 1)
        End Get
        Set(ByVal Value As Short)
            ' Picks the same byte as the G3 getter for each triple, so round trips stay on one
            ' address.
            Select Case CType(Mix, MixerType)
                Case MixerType.Butterfly
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            If btG3_ButterflyAileron >= 0 Then Me.Memory(btG3_ButterflyAileron) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Aileron2
                            If btG3_ButterflyAileron2 >= 0 Then Me.Memory(btG3_ButterflyAileron2) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Elevator
                            If btG3_ButterflyElevator >= 0 Then Me.Memory(btG3_ButterflyElevator) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Flap__Pitch
                            If btG3_ButterflyFlap >= 0 Then Me.Memory(btG3_ButterflyFlap) = Helper.SignedIntToByte(Value, 1)
                    End Select
                ' Writes to differential are discarded for G3, so reads keep returning the
                ' converted zero.
                Case MixerType.AileronDiff
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Aileron
                            'not used
                        Case MixerChannel.Aileron2
                            'not used
                    End Select
                Case MixerType.VTail
                    Select Case MixChannel
                        Case MixerChannel.Elevator
                            If btG3_VTailElevator1 >= 0 Then Me.Memory(btG3_VTailElevator1) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Elevator2
                            If btG3_VTailElevator2 >= 0 Then Me.Memory(btG3_VTailElevator2) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Rudder
                            If btG3_VTailRudder1 >= 0 Then Me.Memory(btG3_VTailRudder1) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Rudder2
                            If btG3_VTailRudder2 >= 0 Then Me.Memory(btG3_VTailRudder2) = Helper.SignedIntToByte(Value, 1)
                    End Select
                Case MixerType.AilToFlap
                    Select Case CType(MixChannel, MixerChannel)
                        Case MixerChannel.Flap__Pitch
                            ' Side offset write, the same as the read path.
                            If btG3_AilToFlapFlap1Value >= 0 Then Me.Memory(btG3_AilToFlapFlap1Value + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                        Case MixerChannel.Flap2
                            If btG3_AilToFlapFlap2Value >= 0 Then Me.Memory(btG3_AilToFlapFlap2Value + ChannelSide) = Helper.SignedIntToByte(Value, 1)
                    End Select
                Case MixerType.EleToFlp
                    Select Case MixChannel
                        Case MixerChannel.Flap__Pitch
                            If ChannelSide = 0 Then
                                If btG3_EleToFlpFlapDown >= 0 Then Me.Memory(btG3_EleToFlpFlapDown) = Helper.SignedIntToByte(Value, 1)
                            Else
                                If btG3_EleToFlpFlapUp >= 0 Then Me.Memory(btG3_EleToFlpFlapUp) = Helper.SignedIntToByte(Value, 1)
                            End If
                        Case MixerChannel.Aileron
                            If ChannelSide = 0 Then
                                If btG3_EleToFlpAilDown >= 0 Then Me.Memory(btG3_EleToFlpAilDown) = Helper.SignedIntToByte(Value, 1)
                            Else
                                If btG3_EleToFlpAilUp >= 0 Then Me.Memory(btG3_EleToFlpAilUp) = Helper.SignedIntToByte(Value, 1)
                            End If
                    End Select
                ' Flap trim writes one byte whatever the channel and side.
                Case MixerType.FlapTrim
                    If btG3_FlapTrimValue >= 0 Then Me.Memory(btG3_FlapTrimValue) = Helper.SignedIntToByte(Value, 1)
            End Select
        End Set
    End Property

#End Region
#Region " Aircraft General Settings "
#Region "Aileron differential "
    ''' <summary>
    ''' One flag bit in a byte that may hold other settings; btA_AileronDiffFlapChBit names the bit.
    ''' </summary>
    Public Overridable Property A_AilDifFlapChannel() As Boolean
        Get
            ' Reads only when the address is above zero. Otherwise the getter falls through and
            ' returns False.
            If Me.btA_AileronDiffFlapCh > 0 Then
                ' True only when the chosen bit is set. Masking with GetBitValue and comparing
                ' with the same mask ignores every other bit of the byte.
                Return (Me.Memory(btA_AileronDiffFlapCh) And Helper.GetBitValue(Me.btA_AileronDiffFlapChBit)) = Helper.GetBitValue(Me.btA_AileronDiffFlapChBit)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Me.btA_AileronDiffFlapCh > -1 Then
                ' Read-modify-write of the current byte through Helper.SetBit, so the stored byte
                ' must be loaded before this is set.
                Me.Memory(btA_AileronDiffFlapCh) = Helper.SetBit(Me.Memory(btA_AileronDiffFlapCh), Me.btA_AileronDiffFlapChBit, Value)
            End If
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Switch assignment kept as a raw byte, with no conversion either way.
    ''' </summary>
    Public Overridable Property A_EleToFlpSwitch() As Byte
        Get
            ' Reads only for an address above zero. Otherwise the getter falls through and returns
            ' 0.
            If Me.btA_EleToFlpSwitch > 0 Then
                Return Me.Memory(btA_EleToFlpSwitch)
            End If
        End Get
        Set(ByVal Value As Byte)
            If Me.btA_EleToFlpSwitch > -1 AndAlso btA_EleToFlpSwitch > -1 Then Me.Memory(btA_EleToFlpSwitch) = Value
        End Set
    End Property

    ''' <summary>
    ''' G2 switch byte. It follows the same rules as A_EleToFlpSwitch with its own address.
    ''' </summary>
    Public Overridable Property G2_EleToFlpSwitch() As Byte
        Get
            If Me.btG2_EleToFlpSwitch > 0 Then
                Return Me.Memory(btG2_EleToFlpSwitch)
            End If
        End Get
        Set(ByVal Value As Byte)
            If Me.btG2_EleToFlpSwitch > -1 AndAlso btG2_EleToFlpSwitch > -1 Then Me.Memory(btG2_EleToFlpSwitch) = Value
        End Set
    End Property

    ''' <summary>
    ''' G1 switch byte. It follows the same rules as A_EleToFlpSwitch with its own address.
    ''' </summary>
    Public Overridable Property G1_EleToFlpSwitch() As Byte
        Get
            If Me.btG1_EleToFlpSwitch > 0 Then
                Return Me.Memory(btG1_EleToFlpSwitch)
            End If
        End Get
        Set(ByVal Value As Byte)
            If Me.btG1_EleToFlpSwitch > -1 AndAlso btG1_EleToFlpSwitch > -1 Then Me.Memory(btG1_EleToFlpSwitch) = Value
        End Set
    End Property
#Region "Air Brake"
    ''' <summary>
    ''' Air brake elevator delay, stored and returned as a raw byte.
    ''' </summary>
    Public Overridable Property A_AirBrakeEleDelay() As Byte
        Get
            If Me.btA_AirBrakeEleDelay >= 0 Then Return Me.Memory(Me.btA_AirBrakeEleDelay)
        End Get
        Set(ByVal Value As Byte)
            If Me.btA_AirBrakeEleDelay >= 0 Then Me.Memory(Me.btA_AirBrakeEleDelay) = Value
        End Set
    End Property

    ''' <summary>
    ''' Single-bit flag in a shared byte, tested with the same mask compare as the other flags.
    ''' </summary>
    Public Overridable Property A_AirBrakeLinear() As Boolean
        Get
            If Me.btA_AirBrakeLinear >= 0 Then Return (Me.Memory(Me.btA_AirBrakeLinear) And Helper.GetBitValue(Me.btA_AirBrakeLinearBit)) = Helper.GetBitValue(Me.btA_AirBrakeLinearBit)
        End Get
        Set(ByVal Value As Boolean)
            If Me.btA_AirBrakeLinear >= 0 Then Me.Memory(Me.btA_AirBrakeLinear) = Helper.SetBit(Me.Memory(Me.btA_AirBrakeLinear), Me.btA_AirBrakeLinearBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' The stored byte is not the value passed in. Writes go through Helper.StickPosToByte and
    ''' reads through Helper.ByteToStickPos.
    ''' </summary>
    Public Overridable Property A_AirBrakeStickPos() As Byte
        Get
            If Me.btA_AirBrakeStickPos >= 0 Then Return Helper.ByteToStickPos(Me.Memory(Me.btA_AirBrakeStickPos))
        End Get
        Set(ByVal Value As Byte)
            If Me.btA_AirBrakeStickPos >= 0 Then Me.Memory(Me.btA_AirBrakeStickPos) = Helper.StickPosToByte(Value)
        End Set
    End Property
#End Region

#Region "Snap Roll"
    ''' <summary>
    ''' Snap roll enable bit, read and written as one bit of its byte.
    ''' </summary>
    Public Overridable Property A_SnapRollEnable() As Boolean
        Get
            If Me.btA_SnapRollEnable >= 0 Then Return (Me.Memory(Me.btA_SnapRollEnable) And Helper.GetBitValue(Me.btA_SnapRollEnableBit)) = Helper.GetBitValue(Me.btA_SnapRollEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If Me.btA_SnapRollEnable >= 0 Then Me.Memory(Me.btA_SnapRollEnable) = Helper.SetBit(Me.Memory(Me.btA_SnapRollEnable), Me.btA_SnapRollEnableBit, Value)
        End Set
    End Property

    ''' <summary>
    ''' Switch number held in the low four bits of the btA_SnapRollSafety byte: a stored 0x35 reads
    ''' as 5.
    ''' </summary>
    Public Overridable Property A_SnapRollSwitch1() As Int32
        Get
            If Me.btA_SnapRollSafety > -1 Then Return Me.Memory(Me.btA_SnapRollSafety) And &HF
        End Get
        Set(ByVal Value As Int32)
            ' Keeps the upper nibble and adds Value into the lower one, so 0x35 with Value 9
            ' becomes 0x30 + 9 = 0x39. Value must be 0 to 15. With 20 the result is 0x44, which
            ' changes the upper nibble, and a sum above 255 makes Convert.ToByte throw.
            If Me.btA_SnapRollSafety > -1 Then Me.Memory(Me.btA_SnapRollSafety) = Convert.ToByte((Me.Memory(Me.btA_SnapRollSafety) And &HF0) + Value)
        End Set
    End Property

    ''' <summary>
    ''' Second switch number, taken from the low four bits of the btA_SnapRollSafetyOn byte.
    ''' A_SnapRollSafety also uses a bit of that byte.
    ''' </summary>
    Public Overridable Property A_SnapRollSwitch2() As Int32
        Get
            If Me.btA_SnapRollSafetyOn > -1 Then Return Me.Memory(Me.btA_SnapRollSafetyOn) And &HF
        End Get
        Set(ByVal Value As Int32)
            ' Same nibble rule as switch 1: the upper four bits are kept and Value must stay in 0
            ' to 15.
            If Me.btA_SnapRollSafetyOn > -1 Then Me.Memory(Me.btA_SnapRollSafetyOn) = Convert.ToByte((Me.Memory(Me.btA_SnapRollSafetyOn) And &HF0) + Value)
        End Set
    End Property

    ''' <summary>
    ''' Three states are coded in two bits of two bytes. It is 0 when the bit in the
    ''' btA_SnapRollSafety byte is clear. It is 1 when that bit is set and the bit in
    ''' btA_SnapRollSafetyOn is clear, and 2 when both are set.
    ''' </summary>
    Public Overridable Property A_SnapRollSafety() As Byte
        Get
            If Me.btA_SnapRollSafety > -1 Then
                'unsure how this should be decoded...

                'check bit for snap roll switch 
                If (Me.Memory(Me.btA_SnapRollSafety) And Helper.GetBitValue(Me.btA_SnapRollSafetyBit)) = Helper.GetBitValue(Me.btA_SnapRollSafetyBit) Then
                    'seems that the second bit of a different byte determines which of the 2 switches is used (A/B)

                    Dim Sw As Byte = Convert.ToByte(CByte(Me.Memory(Me.btA_SnapRollSafetyOn) And Helper.GetBitValue(Me.btA_SnapRollSafetyOnBit)))
                    ' The mask leaves either 0 or the bit's value, so any nonzero result maps to
                    ' 2.
                    If Sw = 0 Then Sw = 1 Else Sw = 2

                    Return Sw
                Else
                    Return 0
                End If
            End If
        End Get
        Set(ByVal Value As Byte)
            ' A Value above 0 sets the first bit, and exactly 2 sets the second bit. Any other
            ' positive value sets the first bit, clears the second and reads back as 1. A value of
            ' 0 clears both bits.
            If Me.btA_SnapRollSafety > -1 Then
                'unsure how this should be encoded...

                'set bit for snap roll switch 
                Me.Memory(Me.btA_SnapRollSafety) = Helper.SetBit(Me.Memory(Me.btA_SnapRollSafety), Me.btA_SnapRollSafetyBit, Value > 0)

                'seems that the second bit of a different byte determines which of the 2 switches is used (A/B)
                Me.Memory(Me.btA_SnapRollSafetyOn) = Helper.SetBit(Me.Memory(Me.btA_SnapRollSafetyOn), Me.btA_SnapRollSafetyOnBit, Value = 2)
            End If
        End Set
    End Property
    ''' <summary>
    ''' Table of four bytes per channel, addressed as btA_SnapRollValue + Channel * 4 + Direction.
    ''' For example, Channel 1 with Direction 2 is base + 6.
    ''' </summary>
    Public Overridable Property A_SnapRollValue(ByVal Direction As Integer, ByVal Channel As Integer) As Short
        Get
            ' Channel 3 shares channel 2's row, so both address base + 8 + Direction.
            If Channel = 3 Then Channel = 2
            If Me.btA_SnapRollValue >= 0 Then Return Helper.ByteToSignedInt(Me.Memory(Me.btA_SnapRollValue + (Channel * 4) + Direction), 1)
        End Get
        Set(ByVal Value As Short)
            If Me.btA_SnapRollValue >= 0 Then
                If Channel = 3 Then Channel = 2
                ' Writes only for channels up to 2 after the remap, so a larger channel number
                ' changes nothing.
                If Channel <= 2 Then Me.Memory(Me.btA_SnapRollValue + (Channel * 4) + Direction) = Helper.SignedIntToByte(Value, 1)
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Raw byte, stored and returned unchanged.
    ''' </summary>
    Public Overridable Property H_InvertedCross() As Byte
        Get
            If Me.btH_InvertedCross >= 0 Then Return Me.Memory(btH_InvertedCross)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_InvertedCross >= 0 Then Me.Memory(Me.btH_InvertedCross) = Value
        End Set
    End Property
    ''' <summary>
    ''' Rudder offset enable, one bit of its byte.
    ''' </summary>
    Public Overridable Property H_RudderOFSTEnable() As Boolean
        Get
            If Me.btH_RudderOFSTEnable >= 0 Then Return (Me.Memory(Me.btH_RudderOFSTEnable) And Helper.GetBitValue(Me.btH_RudderOFSTEnableBit)) = Helper.GetBitValue(Me.btH_RudderOFSTEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If Me.btH_RudderOFSTEnable >= 0 Then Me.Memory(Me.btH_RudderOFSTEnable) = Helper.SetBit(Me.Memory(Me.btH_RudderOFSTEnable), Me.btH_RudderOFSTEnableBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' Rudder offset amount, a signed value in one byte converted with the same helpers as the mix
    ''' values.
    ''' </summary>
    Public Overridable Property H_RudderOFSTValue() As Short
        Get
            If Me.btH_RudderOFSTValue >= 0 Then Return Helper.ByteToSignedInt(Me.Memory(btH_RudderOFSTValue), 1)
        End Get
        Set(ByVal Value As Short)
            If Me.btH_RudderOFSTValue >= 0 Then Me.Memory(Me.btH_RudderOFSTValue) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property
    ''' <summary>
    ''' Aileron delay kept as a raw byte. The elevator, rudder, throttle and pitch delays below
    ''' follow the same rule with their own addresses.
    ''' </summary>
    Public Overridable Property H_DelayValueAileron() As Byte
        Get
            If Me.btH_DelayValueAileron >= 0 Then Return Me.Memory(btH_DelayValueAileron)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_DelayValueAileron >= 0 Then Me.Memory(Me.btH_DelayValueAileron) = Value
        End Set
    End Property
    Public Overridable Property H_DelayValueElevator() As Byte
        Get
            If Me.btH_DelayValueElevator >= 0 Then Return Me.Memory(btH_DelayValueElevator)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_DelayValueElevator >= 0 Then Me.Memory(Me.btH_DelayValueElevator) = Value
        End Set
    End Property
    Public Overridable Property H_DelayValueRudder() As Byte
        Get
            If Me.btH_DelayValueRudder >= 0 Then Return Me.Memory(btH_DelayValueRudder)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_DelayValueRudder >= 0 Then Me.Memory(Me.btH_DelayValueRudder) = Value
        End Set
    End Property
    Public Overridable Property H_DelayValueThrottle() As Byte
        Get
            If Me.btH_DelayValueThrottle >= 0 Then Return Me.Memory(btH_DelayValueThrottle)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_DelayValueThrottle >= 0 Then Me.Memory(Me.btH_DelayValueThrottle) = Value
        End Set
    End Property
    Public Overridable Property H_DelayValuePitch() As Byte
        Get
            If Me.btH_DelayValuePitch >= 0 Then Return Me.Memory(btH_DelayValuePitch)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_DelayValuePitch >= 0 Then Me.Memory(Me.btH_DelayValuePitch) = Value
        End Set
    End Property
    ''' <summary>
    ''' Throttle hold switch, stored as a raw byte.
    ''' </summary>
    Public Overridable Property H_ThrottleHoldSwitch() As Byte
        Get
            If Me.btH_ThrottleHoldSwitch >= 0 Then Return Me.Memory(btH_ThrottleHoldSwitch)
        End Get
        Set(ByVal Value As Byte)
            If Me.btH_ThrottleHoldSwitch >= 0 Then Me.Memory(Me.btH_ThrottleHoldSwitch) = Value
        End Set
    End Property
    ''' <summary>
    ''' Hold position as a signed one-byte value, converted with the same helpers and argument as
    ''' the mix values.
    ''' </summary>
    Public Overridable Property H_ThrottleHoldPosition() As Short
        Get
            If Me.btH_ThrottleHoldPosition >= 0 Then Return Helper.ByteToSignedInt(Me.Memory(btH_ThrottleHoldPosition), 1)
        End Get
        Set(ByVal Value As Short)
            If Me.btH_ThrottleHoldPosition >= 0 Then Me.Memory(Me.btH_ThrottleHoldPosition) = Helper.SignedIntToByte(Value, 1)
        End Set
    End Property
#Region " H_IdleUpEnable() "


    ''' <summary>
    ''' Flag per flight condition: 0 is Normal, 1 to 3 are idle-ups, 4 is inverted
    ''' and 5 is hold. A negative address means the field is absent from this memory layout, and
    ''' the write is then skipped. Normal has no flag: it reads as enabled and index 0 writes nothing.
    ''' </summary>
    Public Overridable Property H_IdleUpEnable(ByVal IdleUp As Integer) As Boolean
        Get
            ' The getter matches IdleUpName members, while the setter uses literal indexes that
            ' its case labels give the same meanings. Any index outside the named ones, including
            ' those above 5, reads as False.
            Select Case IdleUp
                Case IdleUpName.Normal
                    ' Normal has no stored flag and always reports enabled.
                    Return True
                Case IdleUpName.Inverted
                    ' Each named condition tests its own byte and bit with the mask compare used
                    ' by the other flags.
                    If Me.btH_IdleUpEnableInverted >= 0 Then Return (Me.Memory(Me.btH_IdleUpEnableInverted) And Helper.GetBitValue(Me.btH_IdleUpEnableInvertedBit)) = Helper.GetBitValue(Me.btH_IdleUpEnableInvertedBit)
                Case IdleUpName.Hold
                    If Me.btH_IdleUpEnableHold >= 0 Then Return (Me.Memory(Me.btH_IdleUpEnableHold) And Helper.GetBitValue(Me.btH_IdleUpEnableHoldBit)) = Helper.GetBitValue(Me.btH_IdleUpEnableHoldBit)
                Case IdleUpName.IdleUp1
                    If Me.btH_IdleUpEnableIdleUp1 >= 0 Then Return (Me.Memory(Me.btH_IdleUpEnableIdleUp1) And Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp1Bit)) = Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp1Bit)
                Case IdleUpName.IdleUp2
                    If Me.btH_IdleUpEnableIdleUp2 >= 0 Then Return (Me.Memory(Me.btH_IdleUpEnableIdleUp2) And Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp2Bit)) = Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp2Bit)
                Case IdleUpName.IdleUp3
                    If Me.btH_IdleUpEnableIdleUp3 >= 0 Then Return (Me.Memory(Me.btH_IdleUpEnableIdleUp3) And Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp3Bit)) = Helper.GetBitValue(Me.btH_IdleUpEnableIdleUp3Bit)
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case IdleUp
                ' Normal: writing is a no-op, since the getter never reads a flag for it.
                Case 0 ' Normal
                ' Sets bit 7 of the inverted condition's byte.
                Case 4 ' Invertiert
                    If btH_IdleUpEnableInverted >= 0 Then
                        Memory(btH_IdleUpEnableInverted) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableInverted), _
                                    7, Value)
                    End If
                Case 5 ' Hold
                    If btH_IdleUpEnableHold >= 0 Then
                        Memory(btH_IdleUpEnableHold) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableHold), _
                                    btH_IdleUpEnableHoldBit, Value)
                    End If
                Case 1 ' IdleUp 1
                    If btH_IdleUpEnableIdleUp1 >= 0 Then
                        Memory(btH_IdleUpEnableIdleUp1) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableIdleUp1), _
                                    btH_IdleUpEnableIdleUp1Bit, Value)
                    End If
                Case 2 ' IdleUp 2
                    If btH_IdleUpEnableIdleUp2 >= 0 Then
                        Memory(btH_IdleUpEnableIdleUp2) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableIdleUp2), _
                                    btH_IdleUpEnableIdleUp2Bit, Value)
                    End If
                Case 3 ' IdleUp 3
                    If btH_IdleUpEnableIdleUp3 >= 0 Then
                        Memory(btH_IdleUpEnableIdleUp3) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableIdleUp3), _
                                    btH_IdleUpEnableIdleUp3Bit, Value)
                    End If
                ' Indexes above 5 land here. When IdleUp is at most H_IdleUpCount, the flag is
                ' taken to sit in a further slot, with slots spaced three bytes apart from
                ' IdleUp1's byte and using IdleUp1's bit number. For example, index 6 writes
                ' btH_IdleUpEnableIdleUp1 + (6 - 1) * 3, which is base + 15.
                Case Else
                    ' And evaluates both comparisons. A negative base address still stops the
                    ' write.
                    If btH_IdleUpEnableIdleUp1 >= 0 And IdleUp <= H_IdleUpCount Then
                        Memory(btH_IdleUpEnableIdleUp1 + (IdleUp - 1) * 3) = _
                            Helper.SetBit(Memory(btH_IdleUpEnableIdleUp1 + (IdleUp - 1) * 3), _
                                    btH_IdleUpEnableIdleUp1Bit, Value)
                    End If
            End Select
        End Set
    End Property
#End Region
#End Region
#End Region


#Region " Helper Functions "

#End Region

End Class
