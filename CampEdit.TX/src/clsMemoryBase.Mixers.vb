' Exposes the mixer section of the Memory byte buffer as typed, overridable properties:
' programmable mixers, curve mixers, engine starter, throttle delay, idle down and the per-group
' mixer enable flags. Every property first checks that its address field is not negative. A
' negative address means this layout has no such setting: reads then fall through to the default
' value (False or 0) and writes do nothing. Per-mixer values sit at base address plus (Mixer - 1)
' times a record stride. Regular mixers use brPMIXesOffset and curve mixers use
' brPMIXesCurveOffset. Flags and small fields share bytes, so setters rebuild the byte from its
' current contents rather than writing a bare value.
Partial Public MustInherit Class clsMemoryBase
    Implements IDisposable

#Region "Mixer"
    ''' <summary>
    ''' Mixer is 1-based, and each regular mixer's fields repeat every brPMIXesOffset bytes. For
    ''' example, with a stride of 6 and a base of 100, Mixer 3 reads byte 100 + 2 * 6 = 112.
    ''' </summary>
    Public Overridable Property PMIXSwitchStickPos(ByVal Mixer As Integer) As Byte
        Get
            ' The upper limit counts curve mixers together with regular ones, so indexes up to
            ' PMIXActualCount + PMIXCurveCount are accepted. Anything past that limit returns the
            ' default 0.
            If Me.bt__PMIXSwitchStickPos >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
                ' The stored byte is translated by ByteToStickPos here and by StickPosToByte in
                ' the setter, so callers only ever see the stick-position form.
                Return Helper.ByteToStickPos(Me.Memory(bt__PMIXSwitchStickPos + (Mixer - 1) * brPMIXesOffset))
            End If
        End Get
        Set(ByVal Value As Byte)
            If bt__PMIXSwitchStickPos >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Memory(bt__PMIXSwitchStickPos + (Mixer - 1) * brPMIXesOffset) = StickPosToByte(Value)
        End Set
    End Property
    ''' <summary>
    ''' A single flag bit inside the mixer record, at bit number bt__PMIXLinkBit. Other bits of the
    ''' same byte belong to other settings.
    ''' </summary>
    Public Overridable Property PMIXLink(ByVal Mixer As Integer) As Boolean
        Get
            ' The flag reads True only when its own bit is set; the state of the other bits in the
            ' byte makes no difference.
            If bt__PMIXLink >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Return (Memory(bt__PMIXLink + (Mixer - 1) * brPMIXesOffset) And GetBitValue(bt__PMIXLinkBit)) = GetBitValue(bt__PMIXLinkBit)
        End Get
        Set(ByVal Value As Boolean)
            ' The current byte is read and handed to SetBit, so the new value is built from it
            ' rather than overwriting the whole byte with one flag.
            If bt__PMIXLink >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Memory(bt__PMIXLink + (Mixer - 1) * brPMIXesOffset) = SetBit(Memory(bt__PMIXLink + (Mixer - 1) * brPMIXesOffset), bt__PMIXLinkBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' Same bit-flag pattern as PMIXLink, using its own address and bit number, bt__PMIXTrim and
    ''' bt__PMIXTrimBit.
    ''' </summary>
    Public Overridable Property PMIXTrim(ByVal Mixer As Integer) As Boolean
        Get
            If bt__PMIXTrim >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Return (Memory(bt__PMIXTrim + (Mixer - 1) * brPMIXesOffset) And GetBitValue(bt__PMIXTrimBit)) = GetBitValue(bt__PMIXTrimBit)
        End Get
        Set(ByVal Value As Boolean)
            If bt__PMIXTrim >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Memory(bt__PMIXTrim + (Mixer - 1) * brPMIXesOffset) = SetBit(Memory(bt__PMIXTrim + (Mixer - 1) * brPMIXesOffset), bt__PMIXTrimBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' Signed offset stored in one byte. The read factor 1.1363636... equals 1 / 0.88, the factor
    ''' used on write, so the two scalings are inverses of each other.
    ''' </summary>
    Public Overridable Property PMIXOffset(ByVal Mixer As Integer) As Short
        Get
            If bt__PMIXOffset >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Return ByteToSignedInt(Memory(bt__PMIXOffset + (Mixer - 1) * brPMIXesOffset), 1.1363636363636365)
        End Get
        Set(ByVal Value As Short)
            If bt__PMIXOffset >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Memory(bt__PMIXOffset + (Mixer - 1) * brPMIXesOffset) = SignedIntToByte(Value, 0.88)
        End Set
    End Property
    ''' <summary>
    ''' Signed rate held in a single byte of the mixer record, converted with the default scaling in
    ''' both directions.
    ''' </summary>
    Public Overridable Property PMIXRateR(ByVal Mixer As Integer) As Short
        Get
            If bt__PMIXRateR >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Return ByteToSignedInt(Memory(bt__PMIXRateR + (Mixer - 1) * brPMIXesOffset))
        End Get
        Set(ByVal Value As Short)
            ' Writes also require Mixer <= PMIXCount. A mixer index above that count can therefore
            ' be read but not changed through this property.
            If bt__PMIXRateR >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount AndAlso Mixer <= PMIXCount Then Memory(bt__PMIXRateR + (Mixer - 1) * brPMIXesOffset) = SignedIntToByte(Value)
        End Set
    End Property
    ''' <summary>
    ''' Mirror of PMIXRateR for the other direction, at bt__PMIXRateL, with the same read and write
    ''' limits.
    ''' </summary>
    Public Overridable Property PMIXRateL(ByVal Mixer As Integer) As Short
        Get
            If bt__PMIXRateL >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Return ByteToSignedInt(Memory(bt__PMIXRateL + (Mixer - 1) * brPMIXesOffset))
        End Get
        Set(ByVal Value As Short)
            If bt__PMIXRateL >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount AndAlso Mixer <= PMIXCount Then Memory(bt__PMIXRateL + (Mixer - 1) * brPMIXesOffset) = SignedIntToByte(Value)
        End Set
    End Property

    ''' <summary>
    ''' Curve mixers have their own record block with stride brPMIXesCurveOffset and are limited to
    ''' PMIXCurveCount. The configuration byte packs three fields: enable in bit 7, master in bits 3
    ''' to 6, and slave in bits 0 to 2.
    ''' </summary>
    Public Overridable Property PMIXCurveEnabled(ByVal Mixer As Integer) As Boolean
        Get
            ' Tests bit 7 only. For example, a config byte of &HAB has bit 7 set, so it reads
            ' True.
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Return (Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) And &H80) = &H80
        End Get
        Set(ByVal Value As Boolean)
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) = SetBit(Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset), 7, Value)
        End Set
    End Property
    ''' <summary>
    ''' Master is the 4-bit field in bits 3 to 6, so its values range from 0 to 15.
    ''' </summary>
    Public Overridable Property PMIXCurveMaster(ByVal Mixer As Integer) As Byte
        Get
            ' Masking with &H78 and dividing by 8 shifts the field down to bit 0. For example,
            ' &HAB And &H78 = &H28 = 40, and 40 / 8 = 5. The division is exact because the masked
            ' bits are multiples of 8.
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Return (Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) And &H78) / (8)
        End Get
        Set(ByVal Value As Byte)
            ' The factor 8 passed with mask &H78 matches the divide-by-8 in the getter, so a value
            ' read here can be written back unchanged.
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) = SetBits(Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset), &H78, 8, Value)
        End Set
    End Property
    ''' <summary>
    ''' Slave is the 3-bit field in bits 0 to 2, with values 0 to 7. Master and enable share the
    ''' same byte.
    ''' </summary>
    Public Overridable Property PMIXCurveSlave(ByVal Mixer As Integer) As Byte
        Get
            ' No shift is needed because the field already starts at bit 0. For example, &HAB And
            ' &H7 = 3.
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Return (Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) And &H7)
        End Get
        Set(ByVal Value As Byte)
            ' The factor 1 matches the unshifted read; master and enable bits are rebuilt from the
            ' current byte.
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset) = SetBits(Memory(bt__PMIXCurveConf + (Mixer - 1) * brPMIXesCurveOffset), &H7, 1, Value)
        End Set
    End Property
    ''' <summary>
    ''' Whole raw byte from the curve record at bt__PMIXCurveSwitch, with no conversion or masking.
    ''' </summary>
    Public Overridable Property PMIXCurveSwitch(ByVal Mixer As Integer) As Byte
        Get
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Return Memory(bt__PMIXCurveSwitch + (Mixer - 1) * brPMIXesCurveOffset)
        End Get
        Set(ByVal Value As Byte)
            If bt__PMIXCurveConf >= 0 AndAlso Mixer <= PMIXCurveCount Then Memory(bt__PMIXCurveSwitch + (Mixer - 1) * brPMIXesCurveOffset) = Value
        End Set
    End Property
    ''' <summary>
    ''' Same stick-position conversion as PMIXSwitchStickPos, but laid out on the curve-record
    ''' stride.
    ''' </summary>
    Public Overridable Property PMIXCurveSwitchStickPos(ByVal Mixer As Integer) As Byte
        Get
            If bt__PMIXCurveSwitchStickPos >= 0 AndAlso Mixer <= PMIXCurveCount Then Return ByteToStickPos(Memory(bt__PMIXCurveSwitchStickPos + (Mixer - 1) * brPMIXesCurveOffset))
        End Get
        Set(ByVal Value As Byte)
            If bt__PMIXCurveSwitchStickPos >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then Memory(bt__PMIXCurveSwitchStickPos + (Mixer - 1) * brPMIXesCurveOffset) = StickPosToByte(Value)
        End Set
    End Property
    ''' <summary>
    ''' Bit flag at bt__PMIXCurveLinkBit within the curve record, read and written like PMIXLink.
    ''' </summary>
    Public Overridable Property PMIXCurveLink(ByVal Mixer As Integer) As Boolean
        Get
            If bt__PMIXCurveLink >= 0 AndAlso Mixer <= PMIXCurveCount Then Return (Memory(bt__PMIXCurveLink + (Mixer - 1) * brPMIXesCurveOffset) And GetBitValue(bt__PMIXCurveLinkBit)) = GetBitValue(bt__PMIXCurveLinkBit)
        End Get
        Set(ByVal Value As Boolean)
            If bt__PMIXCurveLink >= 0 AndAlso Mixer <= PMIXCurveCount Then Memory(bt__PMIXCurveLink + (Mixer - 1) * brPMIXesCurveOffset) = SetBit(Memory(bt__PMIXCurveLink + (Mixer - 1) * brPMIXesCurveOffset), bt__PMIXCurveLinkBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' Point selects one signed byte among the curve's points, which follow bt__PMIXCurvePoint
    ''' within each curve record.
    ''' </summary>
    Public Overridable Property PMIXCurvePoint(ByVal Mixer As Integer, ByVal Point As Integer) As Short
        Get
            If bt__PMIXCurvePoint >= 0 AndAlso Mixer <= PMIXCurveCount Then
                ' In the heli layout the points are stored in reverse order, so the same Point
                ' number maps to a different byte.
                If IsHeli() Then
                    ' 5 - Point mirrors the index: Point 0 reads slot 5 and Point 5 reads slot 0,
                    ' so six points from 0 to 5 are assumed here.
                    Return ByteToSignedInt(Memory(bt__PMIXCurvePoint + ((Mixer - 1) * brPMIXesCurveOffset + (5 - Point))))
                Else
                    ' Other layouts store the points in ascending order, so Point is added as is.
                    Return ByteToSignedInt(Memory(bt__PMIXCurvePoint + ((Mixer - 1) * brPMIXesCurveOffset + Point)))
                End If
            End If
        End Get
        Set(ByVal Value As Short)
            If bt__PMIXCurvePoint >= 0 And Mixer <= PMIXCurveCount Then
                ' Writes use the same reversed mapping as the getter, so a value written for a
                ' Point reads back from that same Point.
                If IsHeli() Then
                    Memory(bt__PMIXCurvePoint + ((Mixer - 1) * brPMIXesCurveOffset + (5 - Point))) = SignedIntToByte(Value)
                Else
                    Memory(bt__PMIXCurvePoint + ((Mixer - 1) * brPMIXesCurveOffset + Point)) = SignedIntToByte(Value)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The channel is the low 3 bits, values 0 to 7, of a byte it shares with the starter switch
    ''' field in bits 4 to 6.
    ''' </summary>
    Public Overridable Property A_EngineStarterChannel() As Integer
        Get
            ' For example, a stored &H35 gives &H35 And &H7 = 5.
            If bt__EngineStarterChannel >= 0 Then Return Memory(bt__EngineStarterChannel) And &H7
        End Get
        Set(ByVal Value As Integer)
            ' Writing also requires blHasEngineStarter; reading needs only the address.
            If bt__EngineStarterChannel >= 0 And blHasEngineStarter Then
                ' &HF8 clears bits 0 to 2 and keeps all other bits, including the switch field.
                ' Value is added onto the cleared bits, so it must fit in 0 to 7.
                Dim bt As Integer = Memory(bt__EngineStarterChannel) And &HF8
                ' For example, with &H35 stored, writing 2 gives (&H35 And &HF8) + 2 = &H30 + 2 =
                ' &H32, and the switch field stays 3.
                Memory(bt__EngineStarterChannel) = bt + Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' The switch lives in bits 4 to 6 of the same byte as the starter channel.
    ''' </summary>
    Public Overridable Property A_EngineStarterSwitch() As Integer
        Get
            ' Mask then divide by 16 shifts the field down. For example, &H35 And &H70 = &H30 =
            ' 48, and 48 / 16 = 3.
            If bt__EngineStarterChannel > -1 Then Return (Memory(bt__EngineStarterChannel) And &H70) / (16)
        End Get
        Set(ByVal Value As Integer)
            If bt__EngineStarterChannel > -1 Then
                ' &H8F clears only bits 4 to 6, leaving bit 7 and the channel bits untouched.
                Dim bt As Integer = Memory(bt__EngineStarterChannel) And &H8F
                ' Value is multiplied by 16 to move it into place. For example, writing 1 to &H35
                ' gives &H05 + 16 = &H15, and the channel stays 5.
                Memory(bt__EngineStarterChannel) = bt + Value * 16
            End If
        End Set
    End Property

    ''' <summary>
    ''' Single flag bit, at btA_ThrottleDelayEnableBit, in the byte at btA_ThrottleDelayEnable.
    ''' </summary>
    Public Overridable Property A_ThrottleDelayEnable() As Boolean
        Get
            If btA_ThrottleDelayEnable >= 0 Then Return (Memory(btA_ThrottleDelayEnable) And GetBitValue(btA_ThrottleDelayEnableBit)) = GetBitValue(btA_ThrottleDelayEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btA_ThrottleDelayEnable >= 0 Then Memory(btA_ThrottleDelayEnable) = SetBit(Memory(btA_ThrottleDelayEnable), btA_ThrottleDelayEnableBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' The delay is whatever bits brA_ThrottleDelayMask selects in its byte.
    ''' </summary>
    Public Overridable Property A_ThrottleDelayValue() As Byte
        Get
            If btA_ThrottleDelayValue >= 0 Then
                ' The masked bits are returned in place without shifting, so the result keeps the
                ' field's bit position.
                Dim abResult As Byte = Memory(btA_ThrottleDelayValue) And brA_ThrottleDelayMask
                Return abResult
            End If
        End Get
        Set(ByVal Value As Byte)
            ' The factor 1 matches the unshifted read; bits outside the mask are taken from the
            ' current byte.
            If btA_ThrottleDelayValue >= 0 Then Memory(btA_ThrottleDelayValue) = SetBits(Memory(btA_ThrottleDelayValue), brA_ThrottleDelayMask, 1, Value)
        End Set
    End Property

    ''' <summary>
    ''' Single flag bit, at btA_IdleDownEnableBit, in the byte at btA_IdleDownEnable.
    ''' </summary>
    Public Overridable Property A_IdleDownEnable() As Boolean
        Get
            If btA_IdleDownEnable >= 0 Then Return (Memory(btA_IdleDownEnable) And GetBitValue(btA_IdleDownEnableBit)) = GetBitValue(btA_IdleDownEnableBit)
        End Get
        Set(ByVal Value As Boolean)
            If btA_IdleDownEnable >= 0 Then Memory(btA_IdleDownEnable) = SetBit(Memory(btA_IdleDownEnable), btA_IdleDownEnableBit, Value)
        End Set
    End Property
    ''' <summary>
    ''' Whole byte, read and written unchanged, with no masking.
    ''' </summary>
    Public Overridable Property A_IdleDownSwitch() As Byte
        Get
            If btA_IdleDownSwitch >= 0 Then Return Memory(btA_IdleDownSwitch)
        End Get
        Set(ByVal Value As Byte)
            If btA_IdleDownSwitch >= 0 Then Memory(btA_IdleDownSwitch) = Value
        End Set
    End Property
    ''' <summary>
    ''' Whole byte, read and written unchanged, with no scaling or masking.
    ''' </summary>
    Public Overridable Property A_IdleDownValue() As Byte
        Get
            If btA_IdleDownValue >= 0 Then Return Memory(btA_IdleDownValue)
        End Get
        Set(ByVal Value As Byte)
            If btA_IdleDownValue >= 0 Then Memory(btA_IdleDownValue) = Value
        End Set
    End Property

#End Region

#Region "MixEnable"
    ''' <summary>
    ''' Mix is compared against MixerType values, and each case uses its own address and bit pair. A
    ''' Mix with no matching case reads False and ignores writes.
    ''' </summary>
    Public Overridable Property A_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            ' This group covers EleToFlp, Airbrake, AileronDiff, Ailvator, Elevon, Flaperon,
            ' FlapTrim and VTail. Butterfly and AilToFlap are not handled here.
            Select Case Mix
                Case MixerType.EleToFlp
                    If btA_MixEleToFlp >= 0 Then Return (Memory(btA_MixEleToFlp) And GetBitValue(btA_MixEleToFlpBit)) = GetBitValue(btA_MixEleToFlpBit)
                Case MixerType.Airbrake
                    If btA_MixAirbrake >= 0 Then Return (Memory(btA_MixAirbrake) And GetBitValue(btA_MixAirbrakeBit)) = GetBitValue(btA_MixAirbrakeBit)
                Case MixerType.AileronDiff
                    If btA_AileronDiff >= 0 Then Return (Memory(btA_AileronDiff) And GetBitValue(btA_AileronDiffBit)) = GetBitValue(btA_AileronDiffBit)
                Case MixerType.Ailvator
                    If btA_Ailvator >= 0 Then Return (Memory(btA_Ailvator) And GetBitValue(btA_AilvatorBit)) = GetBitValue(btA_AilvatorBit)
                Case MixerType.Elevon
                    If btA_Elevon >= 0 Then Return (Memory(btA_Elevon) And GetBitValue(btA_ElevonBit)) = GetBitValue(btA_ElevonBit)
                Case MixerType.Flaperon
                    If btA_Flaperon >= 0 Then Return (Memory(btA_Flaperon) And GetBitValue(btA_FlaperonBit)) = GetBitValue(btA_FlaperonBit)
                Case MixerType.FlapTrim
                    If btA_FlapTrim >= 0 Then Return (Memory(btA_FlapTrim) And GetBitValue(btA_FlapTrimBit)) = GetBitValue(btA_FlapTrimBit)
                Case MixerType.VTail
                    If btA_VTail >= 0 Then Return (Memory(btA_VTail) And GetBitValue(btA_VTailBit)) = GetBitValue(btA_VTailBit)
            End Select
        End Get
        Set(ByVal Value As Boolean)
            ' Each case passes the current byte to SetBit, so enable flags sharing a byte with
            ' other settings are built from its existing contents.
            Select Case Mix
                Case MixerType.EleToFlp
                    If btA_MixEleToFlp >= 0 Then Memory(btA_MixEleToFlp) = SetBit(Memory(btA_MixEleToFlp), btA_MixEleToFlpBit, Value)
                Case MixerType.Airbrake : If btA_MixAirbrake >= 0 Then Memory(btA_MixAirbrake) = SetBit(Memory(btA_MixAirbrake), btA_MixAirbrakeBit, Value)
                Case MixerType.AileronDiff : If btA_AileronDiff >= 0 Then Memory(btA_AileronDiff) = SetBit(Memory(btA_AileronDiff), btA_AileronDiffBit, Value)
                Case MixerType.Ailvator : If btA_Ailvator >= 0 Then Memory(btA_Ailvator) = SetBit(Memory(btA_Ailvator), btA_AilvatorBit, Value)
                Case MixerType.Elevon : If btA_Elevon >= 0 Then Memory(btA_Elevon) = SetBit(Memory(btA_Elevon), btA_ElevonBit, Value)
                Case MixerType.Flaperon : If btA_Flaperon >= 0 Then Memory(btA_Flaperon) = SetBit(Memory(btA_Flaperon), btA_FlaperonBit, Value)
                Case MixerType.FlapTrim : If btA_FlapTrim >= 0 Then Memory(btA_FlapTrim) = SetBit(Memory(btA_FlapTrim), btA_FlapTrimBit, Value)
                Case MixerType.VTail : If btA_VTail >= 0 Then Memory(btA_VTail) = SetBit(Memory(btA_VTail), btA_VTailBit, Value)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Same lookup as A_MixEnable but with the G1 address and bit fields. This group includes
    ''' Butterfly and has no Airbrake or AilToFlap case.
    ''' </summary>
    Public Overridable Property G1_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Select Case Mix
                Case MixerType.Butterfly
                    If btG1_ButterflyEnable >= 0 Then Return (Memory(btG1_ButterflyEnable) And GetBitValue(btG1_ButterflyEnableBit)) = GetBitValue(btG1_ButterflyEnableBit)
                Case MixerType.EleToFlp
                    If btG1_EleToFlpEnable >= 0 Then Return (Memory(btG1_EleToFlpEnable) And GetBitValue(btG1_EleToFlpEnableBit)) = GetBitValue(btG1_EleToFlpEnableBit)
                Case MixerType.AileronDiff
                    If btG1_AileronDiff >= 0 Then Return (Memory(btG1_AileronDiff) And GetBitValue(btG1_AileronDiffBit)) = GetBitValue(btG1_AileronDiffBit)
                Case MixerType.Ailvator

                Case MixerType.Elevon
                    If btG1_Elevon >= 0 Then Return (Memory(btG1_Elevon) And GetBitValue(btG1_ElevonBit)) = GetBitValue(btG1_ElevonBit)
                Case MixerType.Flaperon
                    If btG1_Flaperon >= 0 Then Return (Memory(btG1_Flaperon) And GetBitValue(btG1_FlaperonBit)) = GetBitValue(btG1_FlaperonBit)
                Case MixerType.FlapTrim
                    If btG1_FlapTrim >= 0 Then Return (Memory(btG1_FlapTrim) And GetBitValue(btG1_FlapTrimBit)) = GetBitValue(btG1_FlapTrimBit)
                Case MixerType.VTail
                    If btG1_VTail >= 0 Then Return (Memory(btG1_VTail) And GetBitValue(btG1_VTailBit)) = GetBitValue(btG1_VTailBit)
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case Mix
                Case MixerType.Butterfly : If btG1_ButterflyEnable >= 0 Then Memory(btG1_ButterflyEnable) = SetBit(Memory(btG1_ButterflyEnable), btG1_ButterflyEnableBit, Value)
                Case MixerType.EleToFlp : If btG1_EleToFlpEnable >= 0 Then Memory(btG1_EleToFlpEnable) = SetBit(Memory(btG1_EleToFlpEnable), btG1_EleToFlpEnableBit, Value)
                Case MixerType.AileronDiff : If btG1_AileronDiff >= 0 Then Memory(btG1_AileronDiff) = SetBit(Memory(btG1_AileronDiff), btG1_AileronDiffBit, Value)
                Case MixerType.Ailvator

                Case MixerType.Elevon : If btG1_Elevon >= 0 Then Memory(btG1_Elevon) = SetBit(Memory(btG1_Elevon), btG1_ElevonBit, Value)
                Case MixerType.Flaperon : If btG1_Flaperon >= 0 Then Memory(btG1_Flaperon) = SetBit(Memory(btG1_Flaperon), btG1_FlaperonBit, Value)
                Case MixerType.FlapTrim : If btG1_FlapTrim >= 0 Then Memory(btG1_FlapTrim) = SetBit(Memory(btG1_FlapTrim), btG1_FlapTrimBit, Value)
                Case MixerType.VTail : If btG1_VTail >= 0 Then Memory(btG1_VTail) = SetBit(Memory(btG1_VTail), btG1_VTailBit, Value)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The G2 group handles Butterfly, EleToFlp, AileronDiff, AilToFlap, FlapTrim and VTail. Any
    ''' other Mix reads False and ignores writes.
    ''' </summary>
    Public Overridable Property G2_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Select Case Mix
                Case MixerType.Butterfly
                    If btG2_ButterflyEnable >= 0 Then Return (Memory(btG2_ButterflyEnable) And GetBitValue(btG2_ButterflyEnableBit)) = GetBitValue(btG2_ButterflyEnableBit)
                Case MixerType.EleToFlp
                    If btG2_EleToFlpEnable >= 0 Then Return (Memory(btG2_EleToFlpEnable) And GetBitValue(btG2_EleToFlpEnableBit)) = GetBitValue(btG2_EleToFlpEnableBit)
                Case MixerType.AileronDiff
                    If btG2_AileronDiff >= 0 Then Return (Memory(btG2_AileronDiff) And GetBitValue(btG2_AileronDiffBit)) = GetBitValue(btG2_AileronDiffBit)
                Case MixerType.AilToFlap
                    If btG2_AilToFlapEnable >= 0 Then Return (Memory(btG2_AilToFlapEnable) And GetBitValue(btG2_AilToFlapEnableBit)) = GetBitValue(btG2_AilToFlapEnableBit)
                Case MixerType.FlapTrim
                    If btG2_FlapTrim >= 0 Then Return (Memory(btG2_FlapTrim) And GetBitValue(btG2_FlapTrimBit)) = GetBitValue(btG2_FlapTrimBit)
                Case MixerType.VTail
                    If btG2_VTail >= 0 Then Return (Memory(btG2_VTail) And GetBitValue(btG2_VTailBit)) = GetBitValue(btG2_VTailBit)
            End Select
        End Get
        Set(ByVal Value As Boolean)
            Select Case Mix
                Case MixerType.Butterfly : If btG2_ButterflyEnable >= 0 Then Memory(btG2_ButterflyEnable) = SetBit(Memory(btG2_ButterflyEnable), btG2_ButterflyEnableBit, Value)
                Case MixerType.EleToFlp : If btG2_EleToFlpEnable >= 0 Then Memory(btG2_EleToFlpEnable) = SetBit(Memory(btG2_EleToFlpEnable), btG2_EleToFlpEnableBit, Value)
                Case MixerType.AileronDiff : If btG2_AileronDiff >= 0 Then Memory(btG2_AileronDiff) = SetBit(Memory(btG2_AileronDiff), btG2_AileronDiffBit, Value)
                Case MixerType.AilToFlap : If btG2_AilToFlapEnable >= 0 Then Memory(btG2_AilToFlapEnable) = SetBit(Memory(btG2_AilToFlapEnable), btG2_AilToFlapEnableBit, Value)
                Case MixerType.FlapTrim : If btG2_FlapTrim >= 0 Then Memory(btG2_FlapTrim) = SetBit(Memory(btG2_FlapTrim), btG2_FlapTrimBit, Value)
                Case MixerType.VTail : If btG2_VTail >= 0 Then Memory(btG2_VTail) = SetBit(Memory(btG2_VTail), btG2_VTailBit, Value)
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the G3 enable flags. Mixer types not listed here, such as Flaperon,
    ''' Elevon, Ailvator and Airbrake, and any Mix value outside MixerType are silently ignored. A
    ''' negative address reads False and skips the write.
    ''' </summary>
    Public Overridable Property G3_MixEnable(ByVal Mix As Integer) As Boolean
        Get
            Select Case Mix
                Case MixerType.Butterfly
                    If btG3_ButterflyEnable >= 0 Then Return (Memory(btG3_ButterflyEnable) And GetBitValue(btG3_ButterflyEnableBit)) = GetBitValue(btG3_ButterflyEnableBit)

                Case MixerType.AileronDiff
                    If btG3_AileronDiff >= 0 Then Return (Memory(btG3_AileronDiff) And GetBitValue(btG3_AileronDiffBit)) = GetBitValue(btG3_AileronDiffBit)

                Case MixerType.VTail
                    If btG3_VTail >= 0 Then Return (Memory(btG3_VTail) And GetBitValue(btG3_VTailBit)) = GetBitValue(btG3_VTailBit)

                Case MixerType.AilToFlap
                    If btG3_AilToFlapEnable >= 0 Then Return (Memory(btG3_AilToFlapEnable) And GetBitValue(btG3_AilToFlapEnableBit)) = GetBitValue(btG3_AilToFlapEnableBit)

                Case MixerType.EleToFlp
                    If btG3_EleToFlpEnable >= 0 Then Return (Memory(btG3_EleToFlpEnable) And GetBitValue(btG3_EleToFlpEnableBit)) = GetBitValue(btG3_EleToFlpEnableBit)

                Case MixerType.FlapTrim
                    If btG3_FlapTrim >= 0 Then Return (Memory(btG3_FlapTrim) And GetBitValue(btG3_FlapTrimBit)) = GetBitValue(btG3_FlapTrimBit)
            End Select
        End Get
        Set(ByVal Value As Boolean)
            ' Converting Mix to MixerType does not change which cases match; the cases select the
            ' same values as the getter's plain Integer comparison.
            Select Case CType(Mix, clsMemoryBase.MixerType)
                Case clsMemoryBase.MixerType.Butterfly
                    If btG3_ButterflyEnable >= 0 Then Memory(btG3_ButterflyEnable) = SetBit(Memory(btG3_ButterflyEnable), btG3_ButterflyEnableBit, Value)
                Case clsMemoryBase.MixerType.AileronDiff
                    If btG3_AileronDiff >= 0 Then Memory(btG3_AileronDiff) = SetBit(Memory(btG3_AileronDiff), btG3_AileronDiffBit, Value)
                Case clsMemoryBase.MixerType.VTail
                    If btG3_VTail >= 0 Then Memory(btG3_VTail) = SetBit(Memory(btG3_VTail), btG3_VTailBit, Value)
                Case clsMemoryBase.MixerType.AilToFlap
                    If btG3_AilToFlapEnable >= 0 Then Memory(btG3_AilToFlapEnable) = SetBit(Memory(btG3_AilToFlapEnable), btG3_AilToFlapEnableBit, Value)
                Case clsMemoryBase.MixerType.EleToFlp
                    If btG3_EleToFlpEnable >= 0 Then Memory(btG3_EleToFlpEnable) = SetBit(Memory(btG3_EleToFlpEnable), btG3_EleToFlpEnableBit, Value)
                Case clsMemoryBase.MixerType.FlapTrim
                    If btG3_FlapTrim >= 0 Then Memory(btG3_FlapTrim) = SetBit(Memory(btG3_FlapTrim), btG3_FlapTrimBit, Value)
            End Select
        End Set
    End Property

#End Region

End Class
