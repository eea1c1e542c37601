' Maps named model settings onto bytes of the shared Memory array, for helicopter idle-up curves,
' hover, offsets, revo mixing, gyro, governor, pitch limits and swash-to-throttle mixing, and for
' glider butterfly and start and speed offsets. Each property reads its address from a bt-prefixed
' field and, for table-shaped settings, computes base plus index times a br-prefixed stride. A
' negative address field marks the setting as absent, so the getter falls through and returns the
' type's default (0, False or 0D) and the setter writes nothing. Flags are single bits tested with
' GetBitValue and written through SetBit, which leaves the other bits of the shared byte intact.
' Signed values pass through ByteToSignedInt and SignedIntToByte.
Partial Public MustInherit Class clsMemoryBase
    Implements System.IDisposable

#Region " 'H_IdleUpx' Struktur Wrapper Eigenschaften "


    ''' <summary>
    ''' Unlike the curve tables, each switch slot has its own address field and there is no shared
    ''' base. Index 0 has no byte, so the getter returns 0 and the setter discards the value. Any
    ''' index outside 0 to 5 behaves the same way.
    ''' </summary>
    Public Overridable Property H_IdleUpSwitch(ByVal IdleUp As Integer) As Byte
        Get
            Select Case IdleUp
                Case 0 ' Normal
                Case 4 ' Invertiert
                    If btH_IdleUpSwitchInverted >= 0 Then
                        Return Memory(btH_IdleUpSwitchInverted)
                    End If
                Case 5 ' Hold
                    If btH_IdleUpSwitchHold >= 0 Then
                        Return Memory(btH_IdleUpSwitchHold)
                    End If
                Case 1 ' IdleUp 1
                    If btH_IdleUpSwitchIdleUp1 >= 0 Then
                        Return Memory(btH_IdleUpSwitchIdleUp1)
                    End If
                Case 2 ' IdleUp 2
                    If btH_IdleUpSwitchIdleUp2 >= 0 Then
                        Return Memory(btH_IdleUpSwitchIdleUp2)
                    End If
                Case 3 ' IdleUp 3
                    If btH_IdleUpSwitchIdleUp3 >= 0 Then
                        Return Memory(btH_IdleUpSwitchIdleUp3)
                    End If
            End Select
        End Get
        Set(ByVal Value As Byte)
            Select Case IdleUp
                Case 0 ' Normal
                Case 4 ' Invertiert
                    If btH_IdleUpSwitchInverted >= 0 Then
                        Memory(btH_IdleUpSwitchInverted) = Value
                    End If
                Case 5 ' Hold
                    If btH_IdleUpSwitchHold >= 0 Then
                        Memory(btH_IdleUpSwitchHold) = Value
                    End If
                Case 1 ' IdleUp 1
                    If btH_IdleUpSwitchIdleUp1 >= 0 Then
                        Memory(btH_IdleUpSwitchIdleUp1) = Value
                    End If
                Case 2 ' IdleUp 2
                    If btH_IdleUpSwitchIdleUp2 >= 0 Then
                        Memory(btH_IdleUpSwitchIdleUp2) = Value
                    End If
                Case 3 ' IdleUp 3
                    If btH_IdleUpSwitchIdleUp3 >= 0 Then
                        Memory(btH_IdleUpSwitchIdleUp3) = Value
                    End If
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Each idle-up owns a row of curve points that is brIdleUpPointOffset bytes long, and bPoint
    ''' selects the byte within that row. The stored byte is the value multiplied by brPointFactor.
    ''' </summary>
    Public Overridable Property H_IdleUpPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            If btH_IdleUpPoint >= 0 Then
                ' The address is the base plus IdleUp times the row stride plus bPoint. For
                ' example, with a stride of 10, IdleUp 2 and point 3 read base + 23. If
                ' brPointFactor were 2, a stored 150 would read as 75. Integer division is not
                ' used, so fractional results are kept in the Decimal.
                Return CDec(Memory(btH_IdleUpPoint + IdleUp * brIdleUpPointOffset + bPoint) / brPointFactor)
            End If
        End Get
        Set(ByVal Value As Decimal)
            ' The setter writes only for idle-ups up to H_IdleUpCount, and it caps values above
            ' 100. A negative Value makes CByte throw an OverflowException, and so does any
            ' product above 255.
            If IdleUp <= H_IdleUpCount Then
                If Value > 100 Then Value = 100
                If btH_IdleUpPoint >= 0 Then
                    Memory(btH_IdleUpPoint + IdleUp * brIdleUpPointOffset + bPoint) = CByte(Value * brPointFactor)
                End If
            End If
        End Set
    End Property

    Public Overridable Property H_PitchPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            If btH_PitchPoint >= 0 Then
                ' The rows after the idle-ups hold inverted (where supported) and then hold.
                ' With H_IdleUpCount 2 and inverted, index 4 reads row 3 and index 5 row 4;
                ' with H_IdleUpCount 3 and no inverted, index 5 reads row 4. The setter uses
                ' the same rows.
                Dim idx As Integer = IdleUp
                If idx > H_IdleUpCount Then idx = H_IdleUpCount + If(idx = 5 AndAlso H_SupportsInverted, 2, 1)
                Return CDec(Memory(btH_PitchPoint + idx * brIdleUpPointOffset + bPoint) / brPointFactor)
            End If
        End Get
        Set(ByVal Value As Decimal)
            ' The setter checks nothing beyond the address field, so any IdleUp index is mapped to
            ' a row by the same rule as the getter and written.
            If btH_PitchPoint >= 0 Then
                Dim idx As Integer = IdleUp
                If idx > H_IdleUpCount Then idx = H_IdleUpCount + If(idx = 5 AndAlso H_SupportsInverted, 2, 1)
                Memory(btH_PitchPoint + idx * brIdleUpPointOffset + bPoint) = _
                    CByte(Value * brPointFactor)
            End If
        End Set
    End Property

#End Region ' 'H_IdleUpx' Struktur Wrapper Eigenschaften

    ''' <summary>
    ''' The bit test returns True only when the masked byte equals the mask, which means the single
    ''' configured bit is set. The other hover, offset, revo, governor and glider flags below follow
    ''' the same pattern.
    ''' </summary>
    Public Overridable Property H_HoverThrottleEnable() As Boolean
        Get
            If btH_HoverThrottleEnable >= 0 Then
                Return ((Memory(btH_HoverThrottleEnable) And GetBitValue(btH_HoverThrottleEnableBit)) = GetBitValue(btH_HoverThrottleEnableBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_HoverThrottleEnable >= 0 Then
                Memory(btH_HoverThrottleEnable) = SetBit(Memory(btH_HoverThrottleEnable), btH_HoverThrottleEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The byte is read as a signed value through ByteToSignedInt, and the setter converts back
    ''' through SignedIntToByte. The reverse mapping must match, or a read followed by a write would
    ''' change the stored byte.
    ''' </summary>
    Public Overridable Property H_HoverThrottleRate() As Short
        Get
            If btH_HoverThrottleRate >= 0 Then
                Return ByteToSignedInt(Memory(btH_HoverThrottleRate))
            End If
        End Get
        Set(ByVal Value As Short)
            If btH_HoverThrottleRate >= 0 Then
                Memory(btH_HoverThrottleRate) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The control byte is stored and returned as a raw byte, with no conversion.
    ''' </summary>
    Public Overridable Property H_HoverThrottleControl() As Byte
        Get
            If btH_HoverThrottleControl >= 0 Then
                Return Memory(btH_HoverThrottleControl)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_HoverThrottleControl >= 0 Then
                Memory(btH_HoverThrottleControl) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mode flag can share a byte with other flags, because SetBit changes only
    ''' btH_HoverThrottleModeBit.
    ''' </summary>
    Public Overridable Property H_HoverThrottleMode() As Boolean
        Get
            If btH_HoverThrottleMode >= 0 Then
                Return ((Memory(btH_HoverThrottleMode) And GetBitValue(btH_HoverThrottleModeBit)) = GetBitValue(btH_HoverThrottleModeBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_HoverThrottleMode >= 0 Then
                Memory(btH_HoverThrottleMode) = SetBit(Memory(btH_HoverThrottleMode), btH_HoverThrottleModeBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The hover pitch properties mirror the hover throttle ones and use their own address and bit
    ''' fields.
    ''' </summary>
    Public Overridable Property H_HoverPitchEnable() As Boolean
        Get
            If btH_HoverPitchEnable >= 0 Then
                Return ((Memory(btH_HoverPitchEnable) And GetBitValue(btH_HoverPitchEnableBit)) = GetBitValue(btH_HoverPitchEnableBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_HoverPitchEnable >= 0 Then
                Memory(btH_HoverPitchEnable) = SetBit(Memory(btH_HoverPitchEnable), btH_HoverPitchEnableBit, Value)
            End If
        End Set
    End Property

    Public Overridable Property H_HoverPitchRate() As Short
        Get
            If btH_HoverPitchRate >= 0 Then
                Return ByteToSignedInt(Memory(btH_HoverPitchRate))
            End If
        End Get
        Set(ByVal Value As Short)
            If btH_HoverPitchRate >= 0 Then
                Memory(btH_HoverPitchRate) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property H_HoverPitchControl() As Byte
        Get
            If btH_HoverPitchControl >= 0 Then
                Return Memory(btH_HoverPitchControl)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_HoverPitchControl >= 0 Then
                Memory(btH_HoverPitchControl) = Value
            End If
        End Set
    End Property

    Public Overridable Property H_HoverPitchMode() As Boolean
        Get
            If btH_HoverPitchMode >= 0 Then
                Return ((Memory(btH_HoverPitchMode) And GetBitValue(btH_HoverPitchModeBit)) = GetBitValue(btH_HoverPitchModeBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_HoverPitchMode >= 0 Then
                Memory(btH_HoverPitchMode) = SetBit(Memory(btH_HoverPitchMode), btH_HoverPitchModeBit, Value)
            End If
        End Set
    End Property


    ''' <summary>
    ''' The enable bit can share its byte with other settings, so SetBit rewrites the whole byte
    ''' with only this bit changed.
    ''' </summary>
    Public Overridable Property H_OffsetEnable() As Boolean
        Get
            If btH_OffsetEnable >= 0 Then
                Return ((Memory(btH_OffsetEnable) And GetBitValue(btH_OffsetEnableBit)) = GetBitValue(btH_OffsetEnableBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_OffsetEnable >= 0 Then
                Memory(btH_OffsetEnable) = _
                    SetBit(Memory(btH_OffsetEnable), _
                            btH_OffsetEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The switch assignment is a raw byte, returned unchanged.
    ''' </summary>
    Public Overridable Property H_OffsetSwitch() As Byte
        Get
            If btH_OffsetSwitch >= 0 Then
                Return Memory(btH_OffsetSwitch)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_OffsetSwitch >= 0 Then
                Memory(btH_OffsetSwitch) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Offset values are stored in groups of three bytes, one per channel slot, and Offset selects
    ''' the group.
    ''' </summary>
    Public Overridable Property H_OffsetValue(ByVal Channel As Integer, ByVal Offset As Integer) As Short
        Get
            ' Channel 3 is folded onto slot 2, so channels 2 and 3 share a byte. For example,
            ' Channel 3 with Offset 1 addresses base + 2 + 3 = base + 5. The setter applies the
            ' same fold.
            If Channel = 3 Then Channel = 2
            If btH_OffsetValue >= 0 Then
                Return ByteToSignedInt(Memory(btH_OffsetValue + Channel + Offset * 3))
            End If
        End Get
        Set(ByVal Value As Short)
            If Channel = 3 Then Channel = 2
            If btH_OffsetValue >= 0 Then
                Memory(btH_OffsetValue + Channel + Offset * 3) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property H_RevoEnable() As Boolean
        Get
            If btH_RevoEnable >= 0 Then
                Return ((Memory(btH_RevoEnable) And GetBitValue(btH_RevoEnableBit)) = GetBitValue(btH_RevoEnableBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_RevoEnable >= 0 Then
                Memory(btH_RevoEnable) = SetBit(Memory(btH_RevoEnable), btH_RevoEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Revo points are signed bytes in rows of brH_RevoPointCount + brH_RevoPointOffset bytes, one
    ''' row per idle-up, and bPoint selects the byte within a row.
    ''' </summary>
    Public Overridable Property H_RevoPoint(ByVal IdleUp As Integer, ByVal bPoint As Integer) As Decimal
        Get
            ' When btH_RevoPointIdle2 is present, idle-up 3 is redirected to row 2, so both
            ' idle-ups read and write the same curve.
            If btH_RevoPointIdle2 > -1 AndAlso IdleUp = 3 Then
                IdleUp = 2
            End If
            If btH_RevoPoint >= 0 Then
                Return CDec(ByteToSignedInt(CByte(Memory(btH_RevoPoint + IdleUp * (brH_RevoPointCount + brH_RevoPointOffset) + bPoint))))
            End If
        End Get
        Set(ByVal Value As Decimal)
            If btH_RevoPointIdle2 > -1 AndAlso IdleUp = 3 Then
                IdleUp = 2
            End If
            ' The fold happens before the H_IdleUpCount check, so with a count of 2, IdleUp 3
            ' passes as 2 and is written. Because And does not short-circuit, both conditions are
            ' evaluated. CShort rounds the Decimal to the nearest integer and rounds halves to
            ' even, so 2.5 stores as 2.
            If btH_RevoPoint >= 0 And IdleUp <= H_IdleUpCount Then
                Memory(btH_RevoPoint + IdleUp * (brH_RevoPointCount + brH_RevoPointOffset) + bPoint) = _
                    CByte(SignedIntToByte(CShort(Value)))
            End If
        End Set
    End Property

    ''' <summary>
    ''' Channel 5 is folded onto slot 2, so the byte at base + 2 serves both channels.
    ''' </summary>
    Public Overridable Property H_SwashAFR(ByVal Channel As Integer) As Short
        Get
            If btH_SwashAFR >= 0 Then
                If Channel = 5 Then Channel = 2
                Return ByteToSignedInt(Memory(btH_SwashAFR + Channel))
            End If
        End Get
        Set(ByVal Value As Short)
            If btH_SwashAFR >= 0 Then
                If Channel = 5 Then Channel = 2
                ' After the fold, the setter writes only slots 0 to 2. The getter has no such
                ' bound and reads base + Channel for any channel.
                If Channel <= 2 Then
                    Memory(btH_SwashAFR + Channel) = SignedIntToByte(Value)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsHeli selects between the helicopter and airplane address and bit fields, so a single
    ''' property serves both model types.
    ''' </summary>
    Public Overridable Property GyroEnable() As Boolean
        Get
            If IsHeli() Then
                ' The getter treats an address of 0 as absent as well and returns False. The
                ' setter accepts any non-negative address.
                If btH_GyroEnable <= 0 Then Return False
                Return ((Memory(btH_GyroEnable) And _
                            GetBitValue(btH_GyroEnableBit)) = _
                        GetBitValue(btH_GyroEnableBit))
            Else
                If btA_GyroEnable <= 0 Then Return False
                Return ((Memory(btA_GyroEnable) And _
                            GetBitValue(btA_GyroEnableBit)) = _
                        GetBitValue(btA_GyroEnableBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If IsHeli() Then
                If btH_GyroEnable > -1 Then
                    Memory(btH_GyroEnable) = SetBit(Memory(btH_GyroEnable), btH_GyroEnableBit, Value)
                End If
            Else
                If btA_GyroEnable > -1 Then
                    Memory(btA_GyroEnable) = SetBit(Memory(btA_GyroEnable), btA_GyroEnableBit, Value)
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Models that are not helicopters always report True. The helicopter flag is a second bit,
    ''' btH_GyroGYModeBit, in the same byte as GyroEnable.
    ''' </summary>
    Public Overridable Property GyroGYMode() As Boolean
        Get
            If Not IsHeli() Then Return True
            If btH_GyroEnable >= 0 Then
                Return ((Memory(btH_GyroEnable) And GetBitValue(btH_GyroGYModeBit)) = _
                        GetBitValue(btH_GyroGYModeBit))
            End If
        End Get
        Set(ByVal Value As Boolean)
            ' IsHeli is called and combined with a non-short-circuit And, so the address test is
            ' evaluated for every model type.
            If IsHeli And btH_GyroEnable > -1 Then
                Memory(btH_GyroEnable) = SetBit(Memory(btH_GyroEnable), btH_GyroGYModeBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns 0 when the address is 0 or negative.
    ''' </summary>
    Public Overridable Property GyroSwitch() As Byte
        Get
            If IsHeli Then
                If btH_GyroSwitch <= 0 Then Return 0
                Return Memory(btH_GyroSwitch)
            Else
                If btA_GyroSwitch <= 0 Then Return 0
                Return Memory(btA_GyroSwitch)
            End If
        End Get
        Set(ByVal Value As Byte)
            If IsHeli Then
                If btH_GyroSwitch >= 0 Then
                    Memory(btH_GyroSwitch) = Value
                End If
            Else
                If btA_GyroSwitch >= 0 Then
                    Memory(btA_GyroSwitch) = Value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' For helicopters, the index is added to the base with no bound, so callers must keep it below
    ''' GyroValuesCount.
    ''' </summary>
    Public Overridable Property GyroValue(ByVal index As Integer) As Byte
        Get
            If IsHeli Then
                If btH_GyroValue <= 0 Then Return 0
                Return Memory(btH_GyroValue + index)
            Else
                If btA_GyroValue <= 0 Then Return 0
                Return Memory(btA_GyroValue + index)
            End If
        End Get
        Set(ByVal Value As Byte)
            If IsHeli Then
                If btH_GyroValue >= 0 Then
                    Memory(btH_GyroValue + index) = Value
                End If
            Else
                ' For airplanes, the setter writes only indexes 0 to 3.
                If btA_GyroValue >= 0 AndAlso index <= 3 Then
                    Memory(btA_GyroValue + index) = Value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Helicopters take the count from brGyroValuesCount, and all other models report 3.
    ''' </summary>
    Public Overridable ReadOnly Property GyroValuesCount() As Integer
        Get
            If IsHeli Then
                Return brGyroValuesCount
            Else
                Return 3
            End If
        End Get
    End Property

    ''' <summary>
    ''' The airplane byte stores the channel minus 5, so a stored 2 reads as channel 7. Helicopters
    ''' always report 5 and ignore writes.
    ''' </summary>
    Public Overridable Property GyroChannel() As Byte
        Get
            If IsHeli Then Return 5
            If btA_GyroChannel <= 0 Then
                Return 5
            End If
            ' An airplane address of 0 or less also yields channel 5.
            Return Memory(btA_GyroChannel) + 5
        End Get
        Set(ByVal Value As Byte)
            If Not IsHeli Then
                If btA_GyroChannel >= 0 Then
                    ' A Value below 5 gives a negative result that does not fit in a Byte, and the
                    ' conversion throws an OverflowException.
                    Memory(btA_GyroChannel) = Value - 5
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns False for an address of 0 or less, and the setter writes at any
    ''' non-negative address.
    ''' </summary>
    Public Overridable Property H_GovEnable() As Boolean
        Get
            If btH_GovEnable <= 0 Then Return False
            Return ((Memory(btH_GovEnable) And _
                        GetBitValue(btH_GovEnableBit)) = _
                    GetBitValue(btH_GovEnableBit))
        End Get
        Set(ByVal Value As Boolean)
            If btH_GovEnable > -1 Then
                Memory(btH_GovEnable) = SetBit(Memory(btH_GovEnable), btH_GovEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The switch code shares its byte with other data held in bits 4 to 6.
    ''' </summary>
    Public Overridable Property H_GovSwitch() As Byte
        Get
            If btH_GovSwitch <= 0 Then Return 0
            ' The mask &H8F keeps bits 0 to 3 and bit 7, so a stored &H35 reads as &H05.
            Return Memory(btH_GovSwitch) And &H8F
        End Get
        Set(ByVal Value As Byte)
            If btH_GovSwitch > -1 Then
                ' Bits 4 to 6 are kept and Value is added to them, not OR-ed. With a stored &H35
                ' and a Value of 2, the result is &H30 + 2 = &H32.
                Memory(btH_GovSwitch) = (Memory(btH_GovSwitch) And &H70) + Value
            End If
        End Set
    End Property

    Public Overridable Property H_GovCutSwitch() As Byte
        Get
            If btH_GovCutSwitch <= 0 Then Return 0
            ' Only bits 0 to 2 are returned. The setter writes through SetBits, which keeps the
            ' rest of the byte.
            Return Memory(btH_GovCutSwitch) And &H7
        End Get
        Set(ByVal Value As Byte)
            If btH_GovCutSwitch > -1 Then
                Memory(btH_GovCutSwitch) = SetBits(Memory(btH_GovCutSwitch), 7, 1, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The index is added to the base without a bound. An address of 0 or less reads as 0.
    ''' </summary>
    Public Overridable Property H_GovValue(ByVal index As Integer) As Byte
        Get
            If btH_GovValue <= 0 Then Return 0
            Return Memory(btH_GovValue + index)
        End Get
        Set(ByVal Value As Byte)
            If btH_GovValue >= 0 Then
                Memory(btH_GovValue + index) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each limit byte holds the value in bits 0 to 6 and the adjust-mode flag in bit 7.
    ''' Each IdleUp has a low and a high byte, and HighEnd adds one to the address, so IdleUp 2
    ''' high end uses base + 5. An absent field reads as 100.
    ''' </summary>
    Public Overridable Property H_PitchLimitValue(ByVal IdleUp As Integer, ByVal HighEnd As Boolean) As Byte
        Get
            If btH_PitchLimitValue >= 0 Then
                ' CByte(IIf(HighEnd, 1, 0)) adds 0 for the low end and 1 for the high end, and the
                ' mask &H7F removes the adjust-mode flag.
                Return Memory(btH_PitchLimitValue + IdleUp * 2 + CByte(IIf(HighEnd, 1, 0))) And &H7F
            Else
                Return 100
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_PitchLimitValue >= 0 Then
                Dim iAddress As Integer = btH_PitchLimitAdjustMode + IdleUp * 2 + CByte(IIf(HighEnd, 1, 0))
                ' Masking with &H80 keeps the adjust-mode bit of the target byte, so writing a
                ' limit never clears that flag. A Value above 127 loses its top bit.
                Memory(iAddress) = (Memory(iAddress) And &H80) + (Value And &H7F)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The flag is bit 7 of the same two-bytes-per-idle-up layout that H_PitchLimitValue uses. The
    ''' getter returns False when the field is absent.
    ''' </summary>
    Public Overridable Property H_PitchLimitAdjustMode(ByVal IdleUp As Integer, ByVal HighEnd As Boolean) As Boolean
        Get
            If btH_PitchLimitAdjustMode >= 0 Then
                Return ((Memory(btH_PitchLimitAdjustMode + IdleUp * 2 + CByte(IIf(HighEnd, 1, 0))) And &H80) = &H80)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If btH_PitchLimitAdjustMode >= 0 Then
                Dim iAddress As Integer = btH_PitchLimitAdjustMode + IdleUp * 2 + CByte(IIf(HighEnd, 1, 0))
                Memory(iAddress) = SetBit(Memory(iAddress), 7, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The low-end control is at the base and the high-end control at the base + 1, with one pair
    ''' shared by all idle-ups.
    ''' </summary>
    Public Overridable Property H_PitchLimitControl(ByVal HighEnd As Boolean) As Byte
        Get
            If btH_PitchLimitControl >= 0 Then
                Return Memory(btH_PitchLimitControl + CByte(IIf(HighEnd, 1, 0)))
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_PitchLimitControl >= 0 Then
                Memory(btH_PitchLimitControl + CByte(IIf(HighEnd, 1, 0))) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter treats an address of 0 or less as disabled.
    ''' </summary>
    Public Overridable Property H_SwashToThrottleMixEnable() As Boolean
        Get
            If btH_SwashToThrottleMixEnable <= 0 Then Return False
            Return ((Memory(btH_SwashToThrottleMixEnable) And _
                        GetBitValue(btH_SwashToThrottleMixEnableBit)) = _
                    GetBitValue(btH_SwashToThrottleMixEnableBit))
        End Get
        Set(ByVal Value As Boolean)
            If btH_SwashToThrottleMixEnable >= 0 Then
                Memory(btH_SwashToThrottleMixEnable) = _
                    SetBit(Memory(btH_SwashToThrottleMixEnable), btH_SwashToThrottleMixEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' There is one byte per idle-up, at the base + IdleUp, with no bound on IdleUp.
    ''' </summary>
    Public Overridable Property H_SwashToThrottleValue(ByVal IdleUp As Integer) As Byte
        Get
            If btH_SwashToThrottleValue >= 0 Then
                Return Memory(btH_SwashToThrottleValue + IdleUp)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btH_SwashToThrottleValue >= 0 Then
                Memory(btH_SwashToThrottleValue + IdleUp) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' A single bit, btH_GovChannel8Bit, holds this flag. An address of 0 or less reads as False.
    ''' </summary>
    Public Overridable Property H_GovChannel8() As Boolean
        Get
            If btH_GovChannel8 <= 0 Then Return False
            Return ((Memory(btH_GovChannel8) And _
                    GetBitValue(btH_GovChannel8Bit)) = _
                GetBitValue(btH_GovChannel8Bit))
        End Get
        Set(ByVal Value As Boolean)
            If btH_GovChannel8 >= 0 Then
                Memory(btH_GovChannel8) = _
                    SetBit(Memory(btH_GovChannel8), _
                            btH_GovChannel8Bit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The limit flag is one bit, btH_GovLimitBit, read and written like the other governor flags.
    ''' </summary>
    Public Overridable Property H_GovLimit() As Boolean
        Get
            If btH_GovLimit <= 0 Then Return False
            Return ((Memory(btH_GovLimit) And _
                    GetBitValue(btH_GovLimitBit)) = _
                GetBitValue(btH_GovLimitBit))
        End Get
        Set(ByVal Value As Boolean)
            If btH_GovLimit >= 0 Then
                Memory(btH_GovLimit) = _
                    SetBit(Memory(btH_GovLimit), _
                            btH_GovLimitBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The delay is stored as a raw byte, with no scaling.
    ''' </summary>
    Public Overridable Property G1_ButterflyElevatorDelay() As Byte
        Get
            If btG1_ButterflyElevatorDelay >= 0 Then
                Return Memory(btG1_ButterflyElevatorDelay)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btG1_ButterflyElevatorDelay >= 0 Then
                Memory(btG1_ButterflyElevatorDelay) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The stored byte is converted with ByteToStickPos on reads and StickPosToByte on writes, so
    ''' the property works in stick-position units rather than raw bytes.
    ''' </summary>
    Public Overridable Property G1_ButterflyPreset() As Byte
        Get
            If btG1_ButterflyPreset >= 0 Then
                Return ByteToStickPos(Memory(btG1_ButterflyPreset))
            End If
        End Get
        Set(ByVal Value As Byte)
            If btG1_ButterflyPreset >= 0 Then
                Memory(btG1_ButterflyPreset) = StickPosToByte(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The start-offset flag is one bit, btG1_StartOffsetEnableBit. An address of 0 or less reads
    ''' as False.
    ''' </summary>
    Public Overridable Property G1_StartOffsetEnable() As Boolean
        Get
            If btG1_StartOffsetEnable <= 0 Then Return False
            Return ((Memory(btG1_StartOffsetEnable) And _
                        GetBitValue(btG1_StartOffsetEnableBit)) = _
                    GetBitValue(btG1_StartOffsetEnableBit))
        End Get
        Set(ByVal Value As Boolean)
            If btG1_StartOffsetEnable >= 0 Then
                Memory(btG1_StartOffsetEnable) = SetBit(Memory(btG1_StartOffsetEnable), btG1_StartOffsetEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each start-offset surface has its own signed byte, converted with ByteToSignedInt and
    ''' SignedIntToByte like the helicopter offsets.
    ''' </summary>
    Public Overridable Property G1_StartOffsetAileron1() As Short
        Get
            If btG1_StartOffsetAileron1 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_StartOffsetAileron1))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_StartOffsetAileron1 >= 0 Then
                Memory(btG1_StartOffsetAileron1) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_StartOffsetAileron2() As Short
        Get
            If btG1_StartOffsetAileron2 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_StartOffsetAileron2))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_StartOffsetAileron2 >= 0 Then
                Memory(btG1_StartOffsetAileron2) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_StartOffsetElevator() As Short
        Get
            If btG1_StartOffsetElevator >= 0 Then
                Return ByteToSignedInt(Memory(btG1_StartOffsetElevator))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_StartOffsetElevator >= 0 Then
                Memory(btG1_StartOffsetElevator) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_StartOffsetFlap1() As Short
        Get
            If btG1_StartOffsetFlap1 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_StartOffsetFlap1))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_StartOffsetFlap1 >= 0 Then
                Memory(btG1_StartOffsetFlap1) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_StartOffsetFlap2() As Short
        Get
            If btG1_StartOffsetFlap2 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_StartOffsetFlap2))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_StartOffsetFlap2 >= 0 Then
                Memory(btG1_StartOffsetFlap2) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The start-offset control assignment is a raw byte.
    ''' </summary>
    Public Overridable Property G1_StartOffsetControl() As Byte
        Get
            If btG1_StartOffsetControl >= 0 Then
                Return Memory(btG1_StartOffsetControl)
            End If
        End Get
        Set(ByVal Value As Byte)
            If btG1_StartOffsetControl >= 0 Then
                Memory(btG1_StartOffsetControl) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' The speed-offset flag follows the same bit pattern as the start-offset flag, with its own
    ''' address and bit.
    ''' </summary>
    Public Overridable Property G1_SpeedOffsetEnable() As Boolean
        Get
            If btG1_SpeedOffsetEnable <= 0 Then Return False
            Return ((Memory(btG1_SpeedOffsetEnable) And _
                    GetBitValue(btG1_SpeedOffsetEnableBit)) = _
                GetBitValue(btG1_SpeedOffsetEnableBit))
        End Get
        Set(ByVal Value As Boolean)
            If btG1_SpeedOffsetEnable >= 0 Then
                Memory(btG1_SpeedOffsetEnable) = SetBit(Memory(btG1_SpeedOffsetEnable), btG1_SpeedOffsetEnableBit, Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The speed-offset surfaces mirror the start-offset ones, with one signed byte for each
    ''' surface.
    ''' </summary>
    Public Overridable Property G1_SpeedOffsetAileron1() As Short
        Get
            If btG1_SpeedOffsetAileron1 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_SpeedOffsetAileron1))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_SpeedOffsetAileron1 >= 0 Then
                Memory(btG1_SpeedOffsetAileron1) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_SpeedOffsetAileron2() As Short
        Get
            If btG1_SpeedOffsetAileron2 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_SpeedOffsetAileron2))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_SpeedOffsetAileron2 >= 0 Then
                Memory(btG1_SpeedOffsetAileron2) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_SpeedOffsetElevator() As Short
        Get
            If btG1_SpeedOffsetElevator >= 0 Then
                Return ByteToSignedInt(Memory(btG1_SpeedOffsetElevator))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_SpeedOffsetElevator >= 0 Then
                Memory(btG1_SpeedOffsetElevator) = SignedIntToByte(Value)
            End If
        End Set
    End Property

    Public Overridable Property G1_SpeedOffsetFlap1() As Short
        Get
            If btG1_SpeedOffsetFlap1 >= 0 Then
                Return ByteToSignedInt(Memory(btG1_SpeedOffsetFlap1))
            End If
        End Get
        Set(ByVal Value As Short)
            If btG1_SpeedOffsetFlap1 >= 0 Then
                Memory(btG1_SpeedOffsetFlap1) = SignedIntToByte(Value)
            End If
        End Set
    End Property

End Class
