' Exposes a settings image held in the byte array Memory as typed per-channel properties that read
' and write those bytes in place. Each property finds its data through an offset field. A negative
' offset means the layout has no such data, so the getter returns a fallback (100 for rates, 0 for
' expo, 10 * 60 for timer settings, otherwise the type's default) and the setter does nothing.
' Strides and flags in the br… and bl… fields shape the indexing, and Helper converts between raw
' bytes and signed, stick-position, throttle or bit values. Every member is Overridable, so a
' derived layout can replace any mapping.
Partial Public MustInherit Class clsMemoryBase
  Implements IDisposable

#Region " properties"

  ''' <summary>
  ''' Each channel owns one bit of the single fail-safe byte. The getter masks that bit, and the
  ''' setter rewrites the byte through Helper.SetBit for that channel only.
  ''' </summary>
  Public Overridable Property FailSafe(ByVal Channel As Integer) As Boolean
    Get
      Return (Memory(bt__FailSafe) And Helper.GetChannelBit(Channel)) = Helper.GetChannelBit(Channel)
    End Get
    Set(ByVal Value As Boolean)
      Memory(bt__FailSafe) = Helper.SetBit(Memory(bt__FailSafe), Channel, Value)
    End Set
  End Property

  ''' <summary>
  ''' The throttle uses its own byte conversion in Helper. Every other channel is scaled by 0.78125
  ''' on read and 1.28 on write, and these factors are reciprocals (0.78125 × 1.28 = 1). Each
  ''' channel has one byte, indexed directly by Channel from bt__FailSafeValue with no range check.
  ''' </summary>
  Public Overridable Property FailSafeValue(ByVal Channel As Integer) As Short
    Get
      If Channel = clsMemoryBase.Channel.Throttle Then
        Return Helper.ByteToFailSafeThrottleValue(Memory(bt__FailSafeValue + Channel))
      Else
        Return Helper.ByteToSignedInt(Memory(bt__FailSafeValue + Channel), 0.78125)
      End If
    End Get
    Set(ByVal Value As Short)

      If Channel = clsMemoryBase.Channel.Throttle Then
        Memory(bt__FailSafeValue + Channel) = Helper.FailSafeThrottleValueToByte(Value)

      Else
        Memory(bt__FailSafeValue + Channel) = Helper.SignedIntToByte(Value, 1.28)

      End If

    End Set
  End Property

  ''' <summary>
  ''' Each channel has two bytes, low end first and then high end. For example, Channel 2 with
  ''' HighEnd set uses bt__ATV + 2 * 2 + 1 = bt__ATV + 5. Channel is not range checked.
  ''' </summary>
  Public Overridable Property ATV(ByVal Channel As Integer, ByVal HighEnd As Boolean) As Byte
    Get
      Dim Offset As Byte = 0
      If HighEnd Then Offset = 1
      Return Memory(bt__ATV + Channel * 2 + Offset)
    End Get
    Set(ByVal Value As Byte)
      Dim Offset As Byte = 0
      If HighEnd Then Offset = 1
      Memory(bt__ATV + Channel * 2 + Offset) = Value
    End Set
  End Property

  ''' <summary>
  ''' Channels 2 and 3 share one record, so 3 is folded onto 2 before indexing with the stride
  ''' brDRSwtichCount. With no DR layout the getter falls off its end and returns 0. The setter's
  ''' Channel &lt;= 3 check runs after the fold, so it only rejects channels above 3.
  ''' </summary>
  Public Overridable Property DRSwitchValue(ByVal Channel As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If bt__DRSwitchValue > -1 Then
        Return Memory(bt__DRSwitchValue + Channel * brDRSwtichCount)
      End If
    End Get
    Set(ByVal Value As Byte)
      If Channel = 3 Then Channel = 2
      If bt__DRSwitchValue > -1 Then

        If Channel <= 3 Then
          Memory(bt__DRSwitchValue + Channel * brDRSwtichCount) = Value
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same record stride and 3→2 fold as DRSwitchValue. Writes are dropped for the throttle
  ''' channel and for any folded channel above 2, but reads are not filtered. Without this second
  ''' switch table the getter returns 0.
  ''' </summary>
  Public Overridable Property A_G_DRSwitch2Value(ByVal Channel As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If btA_DRSwitchValue2 >= 0 Then
        Return Memory(btA_DRSwitchValue2 + Channel * brDRSwtichCount)
      End If
    End Get
    Set(ByVal Value As Byte)
      If btA_DRSwitchValue2 > -1 Then
        Dim NewChannel As Integer = Channel
        If Channel = 3 Then NewChannel = 2

        If Channel <> clsMemoryBase.Channel.Throttle Then
          If btA_DRSwitchValue2 >= 0 Then
            If NewChannel <= 2 Then
              Memory(btA_DRSwitchValue2 + NewChannel * brDRSwtichCount) = Value
            End If
          End If
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' The stored byte passes through Helper's stick-position conversion. It sits in the same
  ''' per-channel record as DRSwitchValue, with stride brDRSwtichCount and channel 3 folded onto 2.
  ''' </summary>
  Public Overridable Property DRStickPos(ByVal Channel As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If bt__DRStickPos > -1 Then
        Return Helper.ByteToStickPos(Memory(bt__DRStickPos + Channel * brDRSwtichCount))
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__DRStickPos > -1 Then
        If Channel = 3 Then Channel = 2
        If Channel <= 3 Then
          Memory(bt__DRStickPos + Channel * brDRSwtichCount) = Helper.StickPosToByte(Value)
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Rate tables are indexed as base + DualRateSide * brDualRateSideMult + Channel *
  ''' brChannelRateMult. For example, Channel 3 with side 1 reads base + brDualRateSideMult + 2 *
  ''' brChannelRateMult. Without the table the getter reports 100 and the setter ignores the write.
  ''' Only folded channels up to 2 are written, and DualRateSide is not range checked.
  ''' </summary>
  Public Overridable Property NormalRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If bt__NormalRateValue > -1 Then
        Return Memory(bt__NormalRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult)
      Else
        Return 100
      End If
    End Get
    Set(ByVal Value As Byte)
      If Channel = 3 Then Channel = 2
      If Channel <= 2 Then
        If bt__NormalRateValue > -1 Then
          Memory(bt__NormalRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Value
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same side/channel indexing, 100 fallback and write limits as NormalRateValue, applied
  ''' to the dual rate table.
  ''' </summary>
  Public Overridable Property DualRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If bt__DualRateValue > -1 Then
        Return Memory(bt__DualRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult)
      Else
        Return 100
      End If
    End Get
    Set(ByVal Value As Byte)
      If Channel = 3 Then Channel = 2
      If Channel <= 2 Then
        If bt__DualRateValue > -1 Then
          Memory(bt__DualRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Value
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same indexing, fallback and write limits as NormalRateValue, applied to the triple
  ''' rate table.
  ''' </summary>
  Public Overridable Property TripleRateValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Byte
    Get
      If Channel = 3 Then Channel = 2
      If bt__TripleRateValue > -1 Then
        Return Memory(bt__TripleRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult)
      Else
        Return 100
      End If
    End Get
    Set(ByVal Value As Byte)
      If Channel = 3 Then Channel = 2
      If Channel <= 2 Then
        If bt__TripleRateValue > -1 Then
          Memory(bt__TripleRateValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Value
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Expo is a signed byte at scale 1, stored in the same side/channel table shape as the rates.
  ''' The throttle reads its single dedicated byte when the layout has one. Otherwise it falls
  ''' through to the table using its own channel index. Other channels fold 3 onto 2, and the getter
  ''' returns 0 when the layout has no table.
  ''' </summary>
  Public Overridable Property NormalExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
    Get
      If Channel = clsMemoryBase.Channel.Throttle Then
        If bt__ExpoValueThrottle > -1 Then Return Helper.ByteToSignedInt(Memory(bt__ExpoValueThrottle), 1)
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      If bt__NormalExpoValue > -1 Then
        If bt__NormalExpoValue > -1 Then
          Return Helper.ByteToSignedInt(Memory(bt__NormalExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult), 1)
        End If
      Else
        Return 0
      End If
    End Get

    Set(ByVal Value As Short)
      If Channel = clsMemoryBase.Channel.Throttle Then
        ' Every rate level writes the throttle expo to this same byte, so Normal, Dual and Triple
        ' overwrite each other for the throttle. As in the getter, the shared table is left alone.
        If bt__ExpoValueThrottle > -1 Then Memory(bt__ExpoValueThrottle) = Helper.SignedIntToByte(Value, 1) : Exit Property
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      ' This limit also applies to the throttle when the layout has no dedicated throttle expo
      ' byte, because that case reaches here with Channel unchanged.
      If Channel <= 2 Then
        If bt__NormalExpoValue > -1 Then
          Memory(bt__NormalExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Helper.SignedIntToByte(Value, 1)
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same throttle shortcut, 3→2 fold and side/channel indexing as NormalExpoValue,
  ''' applied to the dual expo table. The getter returns 0 when that table is absent.
  ''' </summary>
  Public Overridable Property DualExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
    Get
      If Channel = clsMemoryBase.Channel.Throttle Then
        If bt__ExpoValueThrottle > -1 Then Return Helper.ByteToSignedInt(Memory(bt__ExpoValueThrottle), 1)
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      If bt__DualExpoValue > -1 Then
        Return Helper.ByteToSignedInt(Memory(bt__DualExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult), 1)
      Else
        Return 0
      End If
    End Get

    Set(ByVal Value As Short)
      If Channel = clsMemoryBase.Channel.Throttle Then
        If bt__ExpoValueThrottle > -1 Then Memory(bt__ExpoValueThrottle) = Helper.SignedIntToByte(Value, 1) : Exit Property
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      If Channel <= 2 Then
        If bt__DualExpoValue > -1 Then
          Memory(bt__DualExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Helper.SignedIntToByte(Value, 1)
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' The triple-level counterpart of DualExpoValue, with the same dedicated throttle byte, the same
  ''' indexing and a fallback of 0.
  ''' </summary>
  Public Overridable Property TripleExpoValue(ByVal Channel As Integer, ByVal DualRateSide As Integer) As Short
    Get
      If Channel = clsMemoryBase.Channel.Throttle Then
        If bt__ExpoValueThrottle > -1 Then Return Helper.ByteToSignedInt(Memory(bt__ExpoValueThrottle), 1)
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      If bt__TripleExpoValue > -1 Then
        Return Helper.ByteToSignedInt(Memory(bt__TripleExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult), 1)
      Else
        Return 0
      End If
    End Get

    Set(ByVal Value As Short)
      If Channel = clsMemoryBase.Channel.Throttle Then
        If bt__ExpoValueThrottle > -1 Then Memory(bt__ExpoValueThrottle) = Helper.SignedIntToByte(Value, 1) : Exit Property
      ElseIf Channel = 3 Then
        Channel = 2
      End If

      If Channel <= 2 Then
        If bt__TripleExpoValue > -1 Then
          Memory(bt__TripleExpoValue + DualRateSide * brDualRateSideMult + Channel * brChannelRateMult) = Helper.SignedIntToByte(Value, 1)
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Holds one byte per trim, indexed from bt__TrimMapToChannel. For Trim 4 or more, reads give 0
  ''' and writes are skipped.
  ''' </summary>
  Public Overridable Property TrimMapToChannel(ByVal Trim As Integer) As Byte
    Get
      If bt__TrimMapToChannel > -1 AndAlso Trim < 4 Then
        Return Memory(bt__TrimMapToChannel + Trim)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TrimMapToChannel > -1 AndAlso Trim < 4 Then
        Memory(bt__TrimMapToChannel + Trim) = Value
      End If
    End Set
  End Property


  ''' <summary>
  ''' Holds one byte per channel from bt__ChannelCtl. For Channel 8 or more, or without the table,
  ''' reads give 0 and writes are skipped.
  ''' </summary>
  Public Overridable Property ChannelCtl(ByVal Channel As Integer) As Byte
    Get
      If bt__ChannelCtl > -1 AndAlso Channel < 8 Then
        Return Memory(bt__ChannelCtl + Channel)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__ChannelCtl > -1 AndAlso Channel < 8 Then
        Memory(bt__ChannelCtl + Channel) = Value
      End If
    End Set
  End Property

  ''' <summary>
  ''' blTrimTwoBytes selects the storage. In two-byte mode each channel's value is assembled through
  ''' Helper.Int16Type; otherwise each channel is one signed byte at scale 1. For example, Channel 1
  ''' uses bt__TrimValueByte + 2 and + 3 in two-byte mode, but + 1 in one-byte mode.
  ''' </summary>
  Public Overridable Property TrimValue(ByVal Channel As Integer) As Short
    Get
      Dim val As Helper.Int16Type
      If blTrimTwoBytes Then
        If bt__TrimValueByte > -1 Then
          val.Byte0 = Memory(bt__TrimValueByte + Channel * 2)
          val.Byte1 = Memory(bt__TrimValueByte + 1 + Channel * 2)

          Return val.IntValue
        End If
      Else
        If bt__TrimValueByte > -1 Then
          Return Helper.ByteToSignedInt(Memory(bt__TrimValueByte + Channel), 1)
        End If
      End If
    End Get
    Set(ByVal Value As Short)
      ' Only the setter limits Channel to 3 or less; the getter indexes whatever channel it is
      ' given.
      If Channel <= 3 Then
        Dim buf As Helper.Int16Type

        If blTrimTwoBytes Then
          If bt__TrimValueByte > -1 Then
            ' Setting IntValue and then storing Byte0 and Byte1 puts each half at the same address
            ' the getter reads it from, so the value is reassembled in the same order.
            buf.IntValue = Value
            Memory(bt__TrimValueByte + Channel * 2) = buf.Byte0
            Memory(bt__TrimValueByte + 1 + Channel * 2) = buf.Byte1
          End If
        Else
          If bt__TrimValueByte > -1 Then
            Memory(bt__TrimValueByte + Channel) = Helper.SignedIntToByte(Value, 1)
          End If
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Holds one signed byte per channel at scale 1. There is no layout or range check, so
  ''' bt__SubTrim is always used as given.
  ''' </summary>
  Public Overridable Property SubTrim(ByVal Channel As Integer) As Short
    Get
      Return Helper.ByteToSignedInt(Memory(bt__SubTrim + Channel), 1)
    End Get
    Set(ByVal Value As Short)
      Memory(bt__SubTrim + Channel) = Helper.SignedIntToByte(Value, 1)
    End Set
  End Property

  Public Overridable ReadOnly Property CountOfTimers() As Byte
    Get
      Return brCountOfTimers
    End Get
  End Property

  ''' <summary>
  ''' When the needed offset is negative, reads give 0 and writes are skipped, whichever of the two
  ''' byte locations the channel maps to.
  ''' </summary>
  Public Overridable Property AuxChannelSwitch(ByVal Channel As Integer) As Byte
    Get
      If Channel = clsMemoryBase.Channel.Channel9 Then
        If bt__AuxChannel9 > -1 Then
          Return Memory(bt__AuxChannel9)
        End If
      Else
        If bt__AuxChannel5 > -1 Then
          ' AX9 has its own byte. The other aux channels are contiguous from bt__AuxChannel5,
          ' indexed as Channel − GearGyro.
          Return Memory(bt__AuxChannel5 + Channel - clsMemoryBase.Channel.GearGyro)
        End If
      End If
    End Get
    Set(ByVal Value As Byte)

      If Channel = clsMemoryBase.Channel.Channel9 Then

        If bt__AuxChannel9 > -1 Then
          Memory(bt__AuxChannel9) = Value
        End If
      Else

        If bt__AuxChannel5 > -1 Then
          Memory(bt__AuxChannel5 + Channel - clsMemoryBase.Channel.GearGyro) = Value
        End If


      End If
    End Set
  End Property

  ''' <summary>
  ''' The reverse flag is one bit, numbered by bt__AuxChannel9ReverseBit, inside a byte addressed
  ''' separately. The setter goes through Helper.SetBit for that bit only. Reads give False when the
  ''' layout has no such byte.
  ''' </summary>
  Public Overridable Property AuxChannel9Reverse() As Boolean
    Get
      If Me.bt__AuxChannel9Reverse > -1 Then
        Return (Me.Memory(bt__AuxChannel9Reverse) And Helper.GetBitValue(bt__AuxChannel9ReverseBit)) = Helper.GetBitValue(bt__AuxChannel9ReverseBit)
      End If
    End Get

    Set(ByVal value As Boolean)
      If Me.bt__AuxChannel9Reverse > -1 Then
        Memory(bt__AuxChannel9Reverse) = Helper.SetBit(Memory(bt__AuxChannel9Reverse), bt__AuxChannel9ReverseBit, value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Each of the timer 1 and 2 count-down flags is located by a byte offset plus a bit number and
  ''' handled through Helper's bit routines. Reads give False when the offset is absent.
  ''' </summary>
  Public Overridable Property TimerCountDown1() As Boolean
    Get
      If bt__TimerCountDown1 > -1 Then
        Return (Me.Memory(bt__TimerCountDown1) And Helper.GetBitValue(bt__TimerCountDown1Bit)) = Helper.GetBitValue(bt__TimerCountDown1Bit)
      End If
    End Get

    Set(ByVal value As Boolean)
      If bt__TimerCountDown1 > -1 Then

        Memory(bt__TimerCountDown1) = Helper.SetBit(Memory(bt__TimerCountDown1), bt__TimerCountDown1Bit, value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same bit-in-byte scheme as TimerCountDown1, for timer 2.
  ''' </summary>
  Public Overridable Property TimerCountDown2() As Boolean
    Get
      If bt__TimerCountDown2 >= 0 Then
        Return (Me.Memory(bt__TimerCountDown2) And Helper.GetBitValue(bt__TimerCountDown2Bit)) = Helper.GetBitValue(bt__TimerCountDown2Bit)
      End If
    End Get

    Set(ByVal Value As Boolean)
      If bt__TimerCountDown2 >= 0 Then
        Memory(bt__TimerCountDown2) = Helper.SetBit(Memory(bt__TimerCountDown2), bt__TimerCountDown2Bit, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Unlike timers 1 and 2, timer 3's count-down setting is a whole byte, returned and stored raw.
  ''' </summary>
  Public Overridable Property TimerCountDown3() As Byte
    Get
      If bt__TimerCountDown3 >= 0 Then
        Return Memory(bt__TimerCountDown3)
      End If
    End Get

    Set(ByVal Value As Byte)
      If bt__TimerCountDown3 >= 0 Then
        Memory(bt__TimerCountDown3) = Value
      End If
    End Set
  End Property

  ''' <summary>
  ''' Timer switch bytes for timers 1 to 3 are stored raw. With no offset, reads return 0 and writes
  ''' are skipped.
  ''' </summary>
  Public Overridable Property TimerSwitch1() As Byte
    Get
      If bt__TimerSwitch1 >= 0 Then
        Return Memory(bt__TimerSwitch1)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerSwitch1 >= 0 Then
        Memory(bt__TimerSwitch1) = Value
      End If
    End Set
  End Property

  Public Overridable Property TimerSwitch2() As Byte
    Get
      If bt__TimerSwitch2 >= 0 Then
        Return Memory(bt__TimerSwitch2)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerSwitch2 >= 0 Then
        Memory(bt__TimerSwitch2) = Value
      End If
    End Set
  End Property

  Public Overridable Property TimerSwitch3() As Byte
    Get
      If bt__TimerSwitch3 >= 0 Then
        Return Memory(bt__TimerSwitch3)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerSwitch3 >= 0 Then
        Memory(bt__TimerSwitch3) = Value
      End If
    End Set
  End Property

  ''' <summary>
  ''' Stick positions go through Helper.ByteToStickPos and StickPosToByte, the same conversion used
  ''' for the dual rate and throttle cut positions.
  ''' </summary>
  Public Overridable Property TimerStickPosition1() As Byte
    Get
      If bt__TimerStickPosition1 > -1 Then
        Return Helper.ByteToStickPos(Memory(bt__TimerStickPosition1))
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerStickPosition1 > -1 Then
        Memory(bt__TimerStickPosition1) = Helper.StickPosToByte(Value)
      End If
    End Set
  End Property

  Public Overridable Property TimerStickPosition2() As Byte
    Get
      If bt__TimerStickPosition2 >= 0 Then
        Return Helper.ByteToStickPos(Memory(bt__TimerStickPosition2))
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerStickPosition2 >= 0 Then
        Memory(bt__TimerStickPosition2) = Helper.StickPosToByte(Value)
      End If
    End Set
  End Property

  Public Overridable Property TimerStickPosition3() As Byte
    Get
      If bt__TimerStickPosition3 >= 0 Then
        Return Helper.ByteToStickPos(Memory(bt__TimerStickPosition3))
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__TimerStickPosition3 >= 0 Then
        Memory(bt__TimerStickPosition3) = Helper.StickPosToByte(Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The timer length is a 16-bit value stored as Value * brTimerResolution. The getter divides by
  ''' brTimerResolution, and CType rounds the result to the nearest Short. For example, if
  ''' brTimerResolution were 2, then 300 would be stored as 600 and read back as 300. The scaled
  ''' value must fit in a Short. Without a layout the getter reports 10 * 60.
  ''' </summary>
  Public Overridable Property TimerSetting1() As Short
    Get
      If bt__TimerSetting1Byte >= 0 Then
        Dim buf As New Helper.Int16Type
        buf.Byte0 = Memory(bt__TimerSetting1Byte)
        buf.Byte1 = Memory(bt__TimerSetting1Byte + 1)
        Return CType(buf.IntValue / brTimerResolution, Short)
      Else
        Return 10 * 60
      End If
    End Get
    Set(ByVal Value As Short)
      If bt__TimerSetting1Byte >= 0 Then
        Dim buf As New Helper.Int16Type
        buf.IntValue = CType(Value * brTimerResolution, Short)
        Memory(bt__TimerSetting1Byte) = buf.Byte0
        Memory(bt__TimerSetting1Byte + 1) = buf.Byte1
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same two-byte scaled encoding and 10 * 60 fallback as TimerSetting1, for timer 2.
  ''' </summary>
  Public Overridable Property TimerSetting2() As Short
    Get
      If bt__TimerSetting2Byte > 0 Then
        Dim buf As New Helper.Int16Type
        buf.Byte0 = Memory(bt__TimerSetting2Byte)
        buf.Byte1 = Memory(bt__TimerSetting2Byte + 1)
        Return CType(buf.IntValue / brTimerResolution, Short)
      Else
        Return 10 * 60
      End If
    End Get
    Set(ByVal Value As Short)
      If bt__TimerSetting2Byte >= 0 Then
        Dim buf As New Helper.Int16Type
        buf.IntValue = CType(Value * brTimerResolution, Short)
        Memory(bt__TimerSetting2Byte) = buf.Byte0
        Memory(bt__TimerSetting2Byte + 1) = buf.Byte1
      End If
    End Set
  End Property

  ''' <summary>
  ''' Uses the same two-byte scaled encoding and 10 * 60 fallback as TimerSetting1, for timer 3.
  ''' </summary>
  Public Overridable Property TimerSetting3() As Short
    Get
      If bt__TimerSetting3Byte > 0 Then
        Dim buf As New Helper.Int16Type
        buf.Byte0 = Memory(bt__TimerSetting3Byte)
        buf.Byte1 = Memory(bt__TimerSetting3Byte + 1)
        Return CType(buf.IntValue / brTimerResolution, Short)
      Else
        Return 10 * 60
      End If
    End Get
    Set(ByVal Value As Short)
      If bt__TimerSetting3Byte >= 0 Then
        Dim buf As New Helper.Int16Type
        buf.IntValue = CType(Value * brTimerResolution, Short)
        Memory(bt__TimerSetting3Byte) = buf.Byte0
        Memory(bt__TimerSetting3Byte + 1) = buf.Byte1
      End If
    End Set
  End Property

  ''' <summary>
  ''' The single enable bit for the A_ needle curve is located by a byte offset and a bit number.
  ''' Reads give False when the layout has no such byte.
  ''' </summary>
  Public Overridable Property A_ThrottleNeedleEnable() As Boolean
    Get
      If btA_ThrottleNeedleEnable >= 0 Then
        Return (Memory(btA_ThrottleNeedleEnable) And Helper.GetBitValue(btA_ThrottleNeedleEnableBit)) = Helper.GetBitValue(btA_ThrottleNeedleEnableBit)

      End If
    End Get
    Set(ByVal Value As Boolean)
      If btA_ThrottleNeedleEnable >= 0 Then
        Memory(btA_ThrottleNeedleEnable) = Helper.SetBit(Memory(btA_ThrottleNeedleEnable), btA_ThrottleNeedleEnableBit, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Each curve point is one byte holding Value * brPointFactor, read back as a Decimal by dividing
  ''' by brPointFactor. CByte rounds on write and throws an OverflowException when the product falls
  ''' outside 0 to 255. Point is not range checked.
  ''' </summary>
  Public Overridable Property A_ThrottleNeedlePoint(ByVal Point As Integer) As Decimal
    Get
      If btA_ThrottleNeedlePoint >= 0 Then
        Return CType(Memory(btA_ThrottleNeedlePoint + Point) / brPointFactor, Decimal)
      End If
    End Get
    Set(ByVal Value As Decimal)
      If btA_ThrottleNeedlePoint >= 0 Then
        Memory(btA_ThrottleNeedlePoint + Point) = CByte(Value * brPointFactor)
      End If
    End Set
  End Property

  Public Overridable Property A_ThrottleNeedleAccel() As Byte
    Get
      If btA_ThrottleNeedleAccel >= 0 Then
        Return Memory(btA_ThrottleNeedleAccel)
      End If
    End Get
    Set(ByVal Value As Byte)
      If btA_ThrottleNeedleAccel >= 0 Then
        Memory(btA_ThrottleNeedleAccel) = Value
      End If
    End Set
  End Property

  ''' <summary>
  ''' The enable bit for the H_ needle curves uses the same byte-plus-bit scheme as
  ''' A_ThrottleNeedleEnable.
  ''' </summary>
  Public Overridable Property H_ThrottleNeedleEnable() As Boolean
    Get
      If btH_ThrottleNeedleEnable >= 0 Then
        Return (Memory(btH_ThrottleNeedleEnable) And Helper.GetBitValue(btH_ThrottleNeedleEnableBit)) = Helper.GetBitValue(btH_ThrottleNeedleEnableBit)

      End If
    End Get
    Set(ByVal Value As Boolean)
      If btH_ThrottleNeedleEnable >= 0 Then
        Memory(btH_ThrottleNeedleEnable) = Helper.SetBit(Memory(btH_ThrottleNeedleEnable), btH_ThrottleNeedleEnableBit, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Each idle-up record spans brNeedlePointCount + brNeedlePointOffset bytes, and that sum is
  ''' converted with CByte. The accel byte is read at btH_ThrottleNeedleAccel + IdleUp * stride. For
  ''' example, with a stride of 6, IdleUp 2 reads btH_ThrottleNeedleAccel + 12.
  ''' </summary>
  Public Overridable Property H_ThrottleNeedleAccel(ByVal IdleUp As Integer) As Byte
    Get
      If btH_ThrottleNeedleAccel >= 0 Then
        Return Memory(btH_ThrottleNeedleAccel + IdleUp * CByte(brNeedlePointCount + brNeedlePointOffset))
      End If
    End Get
    Set(ByVal Value As Byte)
      If btH_ThrottleNeedleAccel >= 0 Then
        ' IdleUp is the record, as for the getter: callers have already moved idle ups above 1
        ' down one record when the layout has no second needle point block.
        Dim NewIdleUp As Integer = IdleUp

        ' Only records 0 to 3 are written; the getter has no such bound.
        If NewIdleUp <= 3 Then
          Memory(btH_ThrottleNeedleAccel + NewIdleUp * CByte(brNeedlePointCount + brNeedlePointOffset)) = Value
        End If

      End If
    End Set


  End Property

  ''' <summary>
  ''' Points use the same idle-up stride as H_ThrottleNeedleAccel, plus Point within the record.
  ''' They use the same brPointFactor scaling and CByte rounding as A_ThrottleNeedlePoint. For
  ''' example, stride 6 with IdleUp 1 and Point 2 addresses btH_ThrottleNeedlePoint + 8.
  ''' </summary>
  Public Overridable Property H_ThrottleNeedlePoint(ByVal IdleUp As Integer, ByVal Point As Integer) As Decimal
    Get
      If btH_ThrottleNeedlePoint >= 0 Then
        Return CType(Memory(btH_ThrottleNeedlePoint + IdleUp * CByte(brNeedlePointCount + brNeedlePointOffset) + Point) / brPointFactor, Decimal)
      End If
    End Get
    Set(ByVal Value As Decimal)
      If btH_ThrottleNeedlePoint >= 0 Then
        Dim NewIdleUp As Integer = IdleUp
        If NewIdleUp <= 3 Then
          Memory(btH_ThrottleNeedlePoint + NewIdleUp * CByte(brNeedlePointCount + brNeedlePointOffset) + Point) = CByte(Value * brPointFactor)
        End If
      End If
    End Set
  End Property

  ''' <summary>
  ''' Throttle cut enable is one bit in a byte addressed by offset and bit number. Reads give False
  ''' when the offset is absent.
  ''' </summary>
  Public Overridable Property ThrottleCutEnable() As Boolean
    Get
      If bt__ThrottleCutEnable >= 0 Then
        Return (Memory(bt__ThrottleCutEnable) And Helper.GetBitValue(bt__ThrottleCutEnableBit)) = Helper.GetBitValue(bt__ThrottleCutEnableBit)
      End If
    End Get
    Set(ByVal Value As Boolean)
      If bt__ThrottleCutEnable >= 0 Then
        Memory(bt__ThrottleCutEnable) = Helper.SetBit(Memory(bt__ThrottleCutEnable), bt__ThrottleCutEnableBit, Value)
      End If
    End Set
  End Property

  Public Overridable Property ThrottleCutSwitch() As Byte
    Get
      If bt__ThrottleCutSwitch >= 0 Then
        Return Memory(bt__ThrottleCutSwitch)
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__ThrottleCutSwitch >= 0 Then
        Memory(bt__ThrottleCutSwitch) = Value
      End If
    End Set
  End Property

  Public Overridable Property ThrottleCutStickPosition() As Byte
    Get
      If bt__ThrottleCutStickPosition >= 0 Then
        Return Helper.ByteToStickPos(Memory(bt__ThrottleCutStickPosition))
      End If
    End Get
    Set(ByVal Value As Byte)
      If bt__ThrottleCutStickPosition >= 0 Then
        Memory(bt__ThrottleCutStickPosition) = Helper.StickPosToByte(Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The cut offset is a signed byte at scale 1. Reads give 0 when the layout has no such byte.
  ''' </summary>
  Public Overridable Property ThrottleCutOffset() As Short
    Get
      If bt__ThrottleCutOffset >= 0 Then
        Return Helper.ByteToSignedInt(Memory(bt__ThrottleCutOffset), 1)
      End If
    End Get
    Set(ByVal Value As Short)
      If bt__ThrottleCutOffset >= 0 Then
        Memory(bt__ThrottleCutOffset) = Helper.SignedIntToByte(Value, 1)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Mixers are numbered from 1, and each is a record of brPMIXesOffset bytes. The bound
  ''' PMIXActualCount + PMIXCurveCount covers both plain and curve mixers. In the configuration
  ''' byte, bit 7 (value 128) is the enable flag, and the setter changes it with Helper.SetBit.
  ''' </summary>
  Public Overridable Property PMIXEnabled(ByVal Mixer As Integer) As Boolean
    Get
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Return (Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) And 128) = 128
      End If
    End Get
    Set(ByVal Value As Boolean)
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) = Helper.SetBit(Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset), 7, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' Bits 3 to 6 (mask 120) hold the master, shifted down by dividing by 8. For example, a
  ''' configuration byte of 211 gives 211 And 120 = 80 and 80 / 8 = 10. The same byte also reads as
  ''' enabled (bit 7 set) with slave 211 And 7 = 3. The setter passes the same mask 120 and factor 8
  ''' to Helper.SetBits.
  ''' </summary>
  Public Overridable Property PMIXMaster(ByVal Mixer As Integer) As Byte
    Get
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Return (Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) And 120) / 8
      End If
    End Get
    Set(ByVal Value As Byte)
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) = Helper.SetBits(Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset), 120, 8, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The slave is the low three bits (mask 7), so it ranges from 0 to 7. The setter passes mask 7
  ''' with factor 1 to Helper.SetBits.
  ''' </summary>
  Public Overridable Property PMIXSlave(ByVal Mixer As Integer) As Byte
    Get
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Return (Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) And 7)
      End If
    End Get
    Set(ByVal Value As Byte)
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset) = Helper.SetBits(Me.Memory(bt__PMIXConf + (Mixer - 1) * brPMIXesOffset), 7, 1, Value)
      End If
    End Set
  End Property

  ''' <summary>
  ''' The switch byte sits at bt__PMIXSwitch within each mixer record and uses the same
  ''' brPMIXesOffset stride as the configuration byte. The presence check uses bt__PMIXConf.
  ''' </summary>
  Public Overridable Property PMIXSwitch(ByVal Mixer As Integer) As Byte
    Get
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Return Me.Memory(bt__PMIXSwitch + (Mixer - 1) * brPMIXesOffset)
      End If
    End Get
    Set(ByVal Value As Byte)
      If Me.bt__PMIXConf >= 0 AndAlso Mixer <= PMIXActualCount + PMIXCurveCount Then
        Me.Memory(bt__PMIXSwitch + (Mixer - 1) * brPMIXesOffset) = Value
      End If
    End Set
  End Property
#End Region

End Class
