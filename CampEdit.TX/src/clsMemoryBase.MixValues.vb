Imports CampEdit.TX.Helper

Partial Public MustInherit Class clsMemoryBase
    Implements IDisposable

#Region " Consts u. Helfer-Ausdrücke "
#End Region

#Region " Konstruktoren "
#End Region

#Region " Funktionen allgemein "

#End Region

#Region " Speicher-Interpretation "

    'Byte-Adressen für Mixer

    'Byte-Adressen für Gruppe 1

    'Byte-Adressen - Gruppe 3

    ''' <summary>
    ''' Reads or writes one signed byte of the A layout, selected by mixer type and channel number.
    ''' If the mixer or channel is not matched, or the address is negative, the getter converts the
    ''' zero byte and the setter changes nothing. Butterfly is not handled here, only in
    ''' G1_MixValue.
    ''' </summary>
    Public Overridable Property A_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            Dim value As Byte = 0
            ' Mix arrives as a plain Integer and is cast to MixerType. A number that matches no
            ' Case below falls through with no error, and value stays 0.
            Select Case CType(Mix, clsMemoryBase.MixerType)
                ' Flaperon matches four channels. Channels 0 and 8 take the ChannelSide offset,
                ' while 5 and 13 do not. Any other MixChannel reads nothing.
                Case TX.clsMemoryBase.MixerType.Flaperon
                    Select Case MixChannel
                        Case 0
                            ' ChannelSide is added only to aileron addresses, so the two sides of
                            ' an aileron channel sit in consecutive bytes. For example, base 200
                            ' with ChannelSide 1 reads byte 201. The guard checks only the base,
                            ' so ChannelSide must keep the sum inside Memory.
                            If btA_FlaperonAileron1 >= 0 Then value = Memory(btA_FlaperonAileron1 + ChannelSide)
                        Case 8
                            ' Channel 8 follows the channel 0 rule with its own base. For example,
                            ' Flaperon with channel 8 and ChannelSide 1 reads the byte right after
                            ' btA_FlaperonAileron2.
                            If btA_FlaperonAileron2 >= 0 Then value = Memory(btA_FlaperonAileron2 + ChannelSide)
                        Case 5
                            ' Flap channels have one byte each and take no ChannelSide offset.
                            If btA_FlaperonFlap1 >= 0 Then value = Memory(btA_FlaperonFlap1)
                        Case 13
                            ' Channel 13 reads btA_FlaperonFlap2 directly. Like channel 5, it
                            ' ignores ChannelSide, so ChannelSide 0 and 1 return the same byte.
                            If btA_FlaperonFlap2 >= 0 Then value = Memory(btA_FlaperonFlap2)
                    End Select
                ' AileronDiff matches only channels 0 and 8, and both take ChannelSide. A request
                ' for a flap or elevator channel here returns the conversion of 0.
                Case TX.clsMemoryBase.MixerType.AileronDiff
                    Select Case MixChannel
                        Case 0
                            ' Example: AileronDiff with MixChannel 0 and the default ChannelSide 0
                            ' reads btA_AileronDiffAileron1 itself. ChannelSide 1 reads the next
                            ' byte.
                            If btA_AileronDiffAileron1 >= 0 Then value = Memory(btA_AileronDiffAileron1 + ChannelSide)
                        Case 8
                            If btA_AileronDiffAileron2 >= 0 Then value = Memory(btA_AileronDiffAileron2 + ChannelSide)
                    End Select
                ' Elevon matches four channels. Channels 0 and 8 add ChannelSide to their base,
                ' while 1 and 9 read a fixed address.
                Case TX.clsMemoryBase.MixerType.Elevon
                    Select Case MixChannel
                        Case 0
                            If btA_ElevonAil1 >= 0 Then value = Memory(btA_ElevonAil1 + ChannelSide)
                        Case 8
                            If btA_ElevonAil2 >= 0 Then value = Memory(btA_ElevonAil2 + ChannelSide)
                        Case 1
                            ' Elevator channels are read from the base address without a
                            ' ChannelSide offset.
                            If btA_ElevonEle1 >= 0 Then value = Memory(btA_ElevonEle1)
                        Case 9
                            ' Channel 9 mirrors channel 1 with btA_ElevonEle2. A caller passing a
                            ' non-zero ChannelSide still gets the base byte.
                            If btA_ElevonEle2 >= 0 Then value = Memory(btA_ElevonEle2)
                    End Select
                ' FlapTrim has one value byte, so MixChannel and ChannelSide are not consulted.
                Case TX.clsMemoryBase.MixerType.FlapTrim
                    If btA_FlapTrimValue >= 0 Then value = Memory(btA_FlapTrimValue)
                ' VTail matches channels 1, 9, 3 and 10, and none takes a ChannelSide offset. Each
                ' VTail value is therefore one byte at a fixed address, and channel 0 is not
                ' matched.
                Case TX.clsMemoryBase.MixerType.VTail
                    Select Case MixChannel
                        Case 1
                            If btA_VTailElevator1 >= 0 Then value = Memory(btA_VTailElevator1)
                        Case 9
                            If btA_VTailElevator2 >= 0 Then value = Memory(btA_VTailElevator2)
                        ' Channel 3 selects btA_VTailRudder1. For example, Mix set to VTail with
                        ' channel 3 reads the same byte whether ChannelSide is 0 or 1.
                        Case 3
                            If btA_VTailRudder1 >= 0 Then value = Memory(btA_VTailRudder1)
                        Case 10
                            If btA_VTailRudder2 >= 0 Then value = Memory(btA_VTailRudder2)
                    End Select
                ' Ailvator is the only mixer in this getter that matches channels 11 and 12. It
                ' does not match 0 or 8, so those numbers read the zero byte for this mixer.
                Case TX.clsMemoryBase.MixerType.Ailvator
                    Select Case MixChannel
                        Case 11
                            If btA_AilvatorAileron3 >= 0 Then value = Memory(btA_AilvatorAileron3)
                        Case 12
                            If btA_AilvatorAileron4 >= 0 Then value = Memory(btA_AilvatorAileron4)
                        ' Channels 1 and 9 read Ailvator's own elevator fields. These are separate
                        ' from the Elevon and VTail fields that use the same channel numbers.
                        Case 1
                            If btA_AilvatorElevator1 >= 0 Then value = Memory(btA_AilvatorElevator1)
                        Case 9
                            If btA_AilvatorElevator2 >= 0 Then value = Memory(btA_AilvatorElevator2)
                    End Select
                Case TX.clsMemoryBase.MixerType.EleToFlp
                    ' EleToFlp ignores MixChannel. A ChannelSide of 0 selects the down rate and
                    ' any other value selects the up rate.
                    If ChannelSide = 0 Then
                        ' Example: ChannelSide left at its default of 0 reads
                        ' btA_EleToFlpRateDown. ChannelSide 1 or -1 reads btA_EleToFlpRateUp,
                        ' because only equality with 0 is tested.
                        If btA_EleToFlpRateDown >= 0 Then value = Memory(btA_EleToFlpRateDown)
                    Else
                        ' The up-rate address has its own negative-address guard. An absent up
                        ' rate therefore yields the conversion of 0 even when the down-rate
                        ' address is present.
                        If btA_EleToFlpRateUp >= 0 Then value = Memory(btA_EleToFlpRateUp)
                    End If
                ' Airbrake matches channels 0, 1, 5 and 8, all read without ChannelSide. The
                ' guards differ by channel: 0 and 5 accept address 0, while 1 and 8 do not.
                Case TX.clsMemoryBase.MixerType.Airbrake
                    Select Case MixChannel
                        Case 0
                            ' Channel 0 uses the usual non-negative guard, so an address of 0 here
                            ' reads Memory(0).
                            If btA_AirbrakeAileron >= 0 Then value = Memory(btA_AirbrakeAileron)
                        Case 1
                            ' Here an address of 0 counts as absent as well as a negative one, so
                            ' this read yields the zero byte when the address is 0.
                            If btA_AirbrakeElevator <= 0 Then value = 0 Else value = Memory(btA_AirbrakeElevator)
                        Case 5
                            ' Channel 5 also uses the non-negative guard, unlike the neighbouring
                            ' channels 1 and 8.
                            If btA_AirbrakeFlap >= 0 Then value = Memory(btA_AirbrakeFlap)
                        Case 8
                            ' As for the elevator above, an address of 0 or less reads as the zero
                            ' byte.
                            If btA_AirbrakeAileron2 <= 0 Then value = 0 Else value = Memory(btA_AirbrakeAileron2)
                    End Select
            End Select
            ' Every path, including the skipped ones, converts exactly one byte, so absent
            ' settings return the conversion of 0.
            Return ByteToSignedInt(value, 1)
        End Get
        Set(ByVal Value As Short)
            ' The setter uses the same mixer and channel numbers as the getter. Each setting is
            ' stored as the single byte SignedIntToByte returns, and neighbouring bytes are left
            ' untouched.
            Select Case CType(Mix, clsMemoryBase.MixerType)
                ' Each case below computes the same address as the getter does for the same Mix,
                ' MixChannel and ChannelSide. A value written here therefore lands on the byte
                ' that the matching read selects.
                Case TX.clsMemoryBase.MixerType.Flaperon
                    Select Case MixChannel
                        Case 0
                            ' Only the addressed byte changes. For example, Flaperon channel 0
                            ' with ChannelSide 1 and a base of 40 writes byte 41 and leaves byte
                            ' 40 as it was.
                            If btA_FlaperonAileron1 >= 0 Then Memory(btA_FlaperonAileron1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 8
                            If btA_FlaperonAileron2 >= 0 Then Memory(btA_FlaperonAileron2 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 5
                            ' Flap writes ignore ChannelSide exactly as the flap reads do. A
                            ' non-zero side still writes btA_FlaperonFlap1.
                            If btA_FlaperonFlap1 >= 0 Then Memory(btA_FlaperonFlap1) = SignedIntToByte(Value, 1)
                        Case 13
                            If btA_FlaperonFlap2 >= 0 Then Memory(btA_FlaperonFlap2) = SignedIntToByte(Value, 1)
                    End Select
                ' AileronDiff writes only channels 0 and 8. Any other channel number makes the
                ' assignment a no-op with no error.
                Case TX.clsMemoryBase.MixerType.AileronDiff
                    Select Case MixChannel
                        Case 0
                            If btA_AileronDiffAileron1 >= 0 Then Memory(btA_AileronDiffAileron1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 8
                            If btA_AileronDiffAileron2 >= 0 Then Memory(btA_AileronDiffAileron2 + ChannelSide) = SignedIntToByte(Value, 1)
                    End Select
                ' Elevon writes mirror the reads. Channels 0 and 8 add ChannelSide, while 1 and 9
                ' write their base address.
                Case TX.clsMemoryBase.MixerType.Elevon
                    Select Case MixChannel
                        Case 0
                            If btA_ElevonAil1 >= 0 Then Memory(btA_ElevonAil1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 8
                            If btA_ElevonAil2 >= 0 Then Memory(btA_ElevonAil2 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 1
                            If btA_ElevonEle1 >= 0 Then Memory(btA_ElevonEle1) = SignedIntToByte(Value, 1)
                        Case 9
                            If btA_ElevonEle2 >= 0 Then Memory(btA_ElevonEle2) = SignedIntToByte(Value, 1)
                    End Select
                ' FlapTrim writes its single byte whatever MixChannel and ChannelSide hold.
                Case TX.clsMemoryBase.MixerType.FlapTrim
                    If btA_FlapTrimValue >= 0 Then Memory(btA_FlapTrimValue) = SignedIntToByte(Value, 1)
                ' VTail writes take channels 1, 9, 3 and 10 with no ChannelSide offset, matching
                ' the reads.
                Case TX.clsMemoryBase.MixerType.VTail
                    Select Case MixChannel
                        Case 1
                            If btA_VTailElevator1 >= 0 Then Memory(btA_VTailElevator1) = SignedIntToByte(Value, 1)
                        Case 9
                            If btA_VTailElevator2 >= 0 Then Memory(btA_VTailElevator2) = SignedIntToByte(Value, 1)
                        Case 3
                            If btA_VTailRudder1 >= 0 Then Memory(btA_VTailRudder1) = SignedIntToByte(Value, 1)
                        Case 10
                            If btA_VTailRudder2 >= 0 Then Memory(btA_VTailRudder2) = SignedIntToByte(Value, 1)
                    End Select
                ' Ailvator writes accept channels 11, 12, 1 and 9 only. Assigning channel 0 or 8
                ' for this mixer changes nothing.
                Case TX.clsMemoryBase.MixerType.Ailvator
                    Select Case MixChannel
                        Case 11
                            If btA_AilvatorAileron3 >= 0 Then Memory(btA_AilvatorAileron3) = SignedIntToByte(Value, 1)
                        Case 12
                            If btA_AilvatorAileron4 >= 0 Then Memory(btA_AilvatorAileron4) = SignedIntToByte(Value, 1)
                        Case 1
                            If btA_AilvatorElevator1 >= 0 Then Memory(btA_AilvatorElevator1) = SignedIntToByte(Value, 1)
                        Case 9
                            If btA_AilvatorElevator2 >= 0 Then Memory(btA_AilvatorElevator2) = SignedIntToByte(Value, 1)
                    End Select
                ' As in the getter, ChannelSide 0 writes the down rate and any other value writes
                ' the up rate.
                Case TX.clsMemoryBase.MixerType.EleToFlp
                    ' The two rates are stored at separate addresses, so writing one rate never
                    ' alters the other.
                    If ChannelSide = 0 Then
                        If btA_EleToFlpRateDown >= 0 Then Memory(btA_EleToFlpRateDown) = SignedIntToByte(Value, 1)
                    Else
                        If btA_EleToFlpRateUp >= 0 Then Memory(btA_EleToFlpRateUp) = SignedIntToByte(Value, 1)
                    End If
                ' Airbrake writes go ahead for any address that is not negative.
                Case TX.clsMemoryBase.MixerType.Airbrake
                    Select Case MixChannel
                        Case 0
                            ' These cases are listed in a different order from the getter. Each
                            ' MixChannel value still selects the same address field as the read.
                            If btA_AirbrakeAileron >= 0 Then Memory(btA_AirbrakeAileron) = SignedIntToByte(Value, 1)
                        Case 8
                            If btA_AirbrakeAileron2 >= 0 Then Memory(btA_AirbrakeAileron2) = SignedIntToByte(Value, 1)
                        Case 1
                            ' With btA_AirbrakeElevator equal to 0, this write stores into
                            ' Memory(0). The channel 1 read returns the zero byte for that address
                            ' without reading Memory.
                            If btA_AirbrakeElevator >= 0 Then Memory(btA_AirbrakeElevator) = SignedIntToByte(Value, 1)
                        Case 5
                            If btA_AirbrakeFlap >= 0 Then Memory(btA_AirbrakeFlap) = SignedIntToByte(Value, 1)
                    End Select
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Same scheme as A_MixValue for the G1 layout. Butterfly is handled but Ailvator and Airbrake
    ''' are not, so requests for those read the zero byte and write nothing.
    ''' </summary>
    Public Overridable Property G1_MixValue(ByVal Mix As Integer, ByVal MixChannel As Integer, Optional ByVal ChannelSide As Integer = 0) As Short
        Get
            ' Holds the raw byte for the G1 layout. It stays 0 when no case below matches or a
            ' guard fails.
            Dim value As Byte = 0
            ' This getter reads only btG1_ address fields, never the btA_ ones. The two properties
            ' therefore reach the same Memory through separate address sets.
            Select Case CType(Mix, clsMemoryBase.MixerType)
                ' Butterfly is absent from A_MixValue and matches channels 0, 1, 5 and 8, none of
                ' which takes ChannelSide. For example, MixChannel 8 with ChannelSide 1 still
                ' reads btG1_ButterflyAileron2 itself.
                Case TX.clsMemoryBase.MixerType.Butterfly
                    Select Case MixChannel
                        Case 0
                            If btG1_ButterflyAileron >= 0 Then value = Memory(btG1_ButterflyAileron)
                        Case 1
                            If btG1_ButterflyElevator >= 0 Then value = Memory(btG1_ButterflyElevator)
                        Case 5
                            If btG1_ButterflyFlap >= 0 Then value = Memory(btG1_ButterflyFlap)
                        Case 8
                            If btG1_ButterflyAileron2 >= 0 Then value = Memory(btG1_ButterflyAileron2)
                    End Select
                ' G1 Elevon uses the same channel numbers and ChannelSide rule as the A layout,
                ' but with its own btG1_Elevon address fields.
                Case TX.clsMemoryBase.MixerType.Elevon
                    Select Case MixChannel
                        Case 0
                            ' Example: MixChannel 0 with ChannelSide 1 reads the byte one past
                            ' btG1_ElevonAileron1. The guard tests only the base.
                            If btG1_ElevonAileron1 >= 0 Then value = Memory(btG1_ElevonAileron1 + ChannelSide)
                        Case 8
                            If btG1_ElevonAileron2 >= 0 Then value = Memory(btG1_ElevonAileron2 + ChannelSide)
                        Case 1
                            If btG1_ElevonElevator1 >= 0 Then value = Memory(btG1_ElevonElevator1)
                        Case 9
                            If btG1_ElevonElevator2 >= 0 Then value = Memory(btG1_ElevonElevator2)
                    End Select
                ' G1 Flaperon follows the A layout rules. Channels 0 and 8 take the side offset,
                ' and flap channels 5 and 13 are single bytes.
                Case TX.clsMemoryBase.MixerType.Flaperon
                    Select Case MixChannel
                        Case 0
                            If btG1_FlaperonAileron1 >= 0 Then value = Memory(btG1_FlaperonAileron1 + ChannelSide)
                        Case 8
                            If btG1_FlaperonAileron2 >= 0 Then value = Memory(btG1_FlaperonAileron2 + ChannelSide)
                        Case 5
                            If btG1_FlaperonFlap1 >= 0 Then value = Memory(btG1_FlaperonFlap1)
                        Case 13
                            If btG1_FlaperonFlap2 >= 0 Then value = Memory(btG1_FlaperonFlap2)
                    End Select
                ' FlapTrim ignores MixChannel and ChannelSide in this layout too.
                Case TX.clsMemoryBase.MixerType.FlapTrim
                    If btG1_FlapTrimValue >= 0 Then value = Memory(btG1_FlapTrimValue)
                ' VTail reads channels 1, 9, 3 and 10 from fixed G1 addresses and ignores
                ' ChannelSide.
                Case TX.clsMemoryBase.MixerType.VTail
                    Select Case MixChannel
                        Case 1
                            If btG1_VTailElevator1 >= 0 Then value = Memory(btG1_VTailElevator1)
                        Case 9
                            If btG1_VTailElevator2 >= 0 Then value = Memory(btG1_VTailElevator2)
                        Case 3
                            If btG1_VTailRudder1 >= 0 Then value = Memory(btG1_VTailRudder1)
                        Case 10
                            If btG1_VTailRudder2 >= 0 Then value = Memory(btG1_VTailRudder2)
                    End Select
                ' As in A_MixValue, ChannelSide 0 picks the down rate and any other value picks
                ' the up rate. MixChannel is not consulted.
                Case TX.clsMemoryBase.MixerType.EleToFlp
                    If ChannelSide = 0 Then
                        If btG1_EleToFlpRateDown >= 0 Then value = Memory(btG1_EleToFlpRateDown)
                    Else
                        If btG1_EleToFlpRateUp >= 0 Then value = Memory(btG1_EleToFlpRateUp)
                    End If
                Case TX.clsMemoryBase.MixerType.AileronDiff
                    ' Here MixChannel is matched against MixerChannel members instead of literal
                    ' numbers. A value matching neither is ignored.
                    Select Case CType(MixChannel, clsMemoryBase.MixerChannel)
                        Case TX.clsMemoryBase.MixerChannel.Aileron
                            ' Both AileronDiff reads add ChannelSide to the base, so the two sides
                            ' of each aileron occupy consecutive bytes.
                            If btG1_AileronDiffAil1 >= 0 Then value = Memory(btG1_AileronDiffAil1 + ChannelSide)
                        Case TX.clsMemoryBase.MixerChannel.Aileron2
                            If btG1_AileronDiffAil2 >= 0 Then value = Memory(btG1_AileronDiffAil2 + ChannelSide)
                    End Select
            End Select
            ' Uses the same conversion call as A_MixValue. Unmatched requests, including Ailvator
            ' and Airbrake, return the conversion of 0.
            Return ByteToSignedInt(value, 1)
        End Get
        Set(ByVal Value As Short)
            ' The setter accepts the same mixer types as the G1 getter. Ailvator and Airbrake
            ' values passed here are dropped.
            Select Case CType(Mix, clsMemoryBase.MixerType)
                ' Butterfly writes cover the same four channels as the reads, listed in another
                ' order. ChannelSide is never added to these addresses.
                Case TX.clsMemoryBase.MixerType.Butterfly
                    Select Case MixChannel
                        Case 0
                            If btG1_ButterflyAileron >= 0 Then Memory(btG1_ButterflyAileron) = SignedIntToByte(Value, 1)
                        Case 8
                            If btG1_ButterflyAileron2 >= 0 Then Memory(btG1_ButterflyAileron2) = SignedIntToByte(Value, 1)
                        Case 1
                            If btG1_ButterflyElevator >= 0 Then Memory(btG1_ButterflyElevator) = SignedIntToByte(Value, 1)
                        Case 5
                            If btG1_ButterflyFlap >= 0 Then Memory(btG1_ButterflyFlap) = SignedIntToByte(Value, 1)
                    End Select
                ' Elevon writes add ChannelSide only for channels 0 and 8. This keeps each write
                ' on the byte the G1 getter reads for the same arguments.
                Case TX.clsMemoryBase.MixerType.Elevon
                    Select Case MixChannel
                        Case 0
                            If btG1_ElevonAileron1 >= 0 Then Memory(btG1_ElevonAileron1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 8
                            If btG1_ElevonAileron2 >= 0 Then Memory(btG1_ElevonAileron2 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 1
                            If btG1_ElevonElevator1 >= 0 Then Memory(btG1_ElevonElevator1) = SignedIntToByte(Value, 1)
                        Case 9
                            If btG1_ElevonElevator2 >= 0 Then Memory(btG1_ElevonElevator2) = SignedIntToByte(Value, 1)
                    End Select
                ' Flaperon writes follow the getter, with the side offset on channels 0 and 8 and
                ' fixed bytes on 5 and 13.
                Case TX.clsMemoryBase.MixerType.Flaperon
                    Select Case MixChannel
                        Case 0
                            If btG1_FlaperonAileron1 >= 0 Then Memory(btG1_FlaperonAileron1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 8
                            If btG1_FlaperonAileron2 >= 0 Then Memory(btG1_FlaperonAileron2 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case 5
                            If btG1_FlaperonFlap1 >= 0 Then Memory(btG1_FlaperonFlap1) = SignedIntToByte(Value, 1)
                        Case 13
                            If btG1_FlaperonFlap2 >= 0 Then Memory(btG1_FlaperonFlap2) = SignedIntToByte(Value, 1)
                    End Select
                Case TX.clsMemoryBase.MixerType.AileronDiff
                    ' Matched on MixerChannel members as in the getter. ChannelSide offsets the
                    ' base address for both ailerons.
                    Select Case CType(MixChannel, clsMemoryBase.MixerChannel)
                        ' Aileron and Aileron2 are compared as MixerChannel members, so the
                        ' integer the caller passes must equal those members' values for either
                        ' write to happen.
                        Case TX.clsMemoryBase.MixerChannel.Aileron
                            If btG1_AileronDiffAil1 >= 0 Then Memory(btG1_AileronDiffAil1 + ChannelSide) = SignedIntToByte(Value, 1)
                        Case TX.clsMemoryBase.MixerChannel.Aileron2
                            If btG1_AileronDiffAil2 >= 0 Then Memory(btG1_AileronDiffAil2 + ChannelSide) = SignedIntToByte(Value, 1)
                    End Select
                ' FlapTrim writes its single G1 byte regardless of MixChannel or ChannelSide.
                Case TX.clsMemoryBase.MixerType.FlapTrim
                    If btG1_FlapTrimValue >= 0 Then Memory(btG1_FlapTrimValue) = SignedIntToByte(Value, 1)
                ' VTail writes use fixed addresses for channels 1, 9, 3 and 10. Any other channel
                ' changes nothing.
                Case TX.clsMemoryBase.MixerType.VTail
                    Select Case MixChannel
                        Case 1
                            If btG1_VTailElevator1 >= 0 Then Memory(btG1_VTailElevator1) = SignedIntToByte(Value, 1)
                        Case 9
                            If btG1_VTailElevator2 >= 0 Then Memory(btG1_VTailElevator2) = SignedIntToByte(Value, 1)
                        Case 3
                            If btG1_VTailRudder1 >= 0 Then Memory(btG1_VTailRudder1) = SignedIntToByte(Value, 1)
                        Case 10
                            If btG1_VTailRudder2 >= 0 Then Memory(btG1_VTailRudder2) = SignedIntToByte(Value, 1)
                    End Select
                ' ChannelSide 0 writes the down rate and any other value writes the up rate.
                ' MixChannel is not used.
                Case TX.clsMemoryBase.MixerType.EleToFlp
                    If ChannelSide = 0 Then
                        If btG1_EleToFlpRateDown >= 0 Then Memory(btG1_EleToFlpRateDown) = SignedIntToByte(Value, 1)
                    Else
                        ' Each rate has its own guard. A negative up-rate address turns a write
                        ' with non-zero ChannelSide into a no-op, even when the down-rate address
                        ' is present.
                        If btG1_EleToFlpRateUp >= 0 Then Memory(btG1_EleToFlpRateUp) = SignedIntToByte(Value, 1)
                    End If
            End Select
        End Set
    End Property


#End Region

#Region " IDisposable "

#End Region

End Class
