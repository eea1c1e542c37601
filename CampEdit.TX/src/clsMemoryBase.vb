' Abstract base describing a transmitter memory image. Each subclass supplies the raw byte buffer
' and its size, an identifying short, and capability limits such as name length, mixer counts,
' channel count and supported model types. Public Byte fields hold per-wing-type option values for
' glider and helicopter templates. Two Friend ArrayLists hold condition data that other code in
' the same assembly can reach.
<Serializable()>
Partial Public MustInherit Class clsMemoryBase
    Implements IDisposable

#Region " Internal Variables "
    ''' <summary>
    ''' Because the class is Serializable, any object put in these untyped lists must itself be
    ''' serializable for formatter-based serialization, and readers must cast items back.
    ''' </summary>
    Friend _Conditions As ArrayList
    Friend _alConditionList As ArrayList
#End Region

#Region " Template Variables "
    ' Base Template

    ' Airplane Templates

    ' Glider Templates
    ' Wing Type 1

    Public btG1_OffsetModeBit As Byte

    Public btG1_ButterflyModeBit As Byte

    ' WingType 2

    Public btG2_AilToFlapEnableBit As Byte

    Public btG2_FlapToAilEnableBit As Byte

    Public btG2_SwitchSelectButterflyModeBit As Byte

    Public btG2_SwitchSelectOffsetModeBit As Byte

    ' WingType 3
    Public btG3_SwitchSelectButterflyModeBit As Byte

    Public btG3_EleToFlpEnableBit As Byte

    Public btG3_AilToFlapEnableBit As Byte

    Public btG3_Offset1EnableBit As Byte

    Public btG3_Offset2EnableBit As Byte
    Public btG3_Offset3EnableBit As Byte

    Public btG3_SwitchSelectOffsetModeBit As Byte

    Public btG3_SwitchSelectBFlyModeBit As Byte

    ' Wing Type 4

    Public btH_PitchLimitAdjustModeBit As Byte

    Public btH_SwashToThrottleMixEnableBit As Byte
#End Region

#Region " MustOverride Sub "
    Public MustOverride Sub InitVariables()
#End Region

#Region " MustOverride Property "
    Public MustOverride ReadOnly Property IDInfo As Short
    Public MustOverride ReadOnly Property MemSize As Integer
    ''' <summary>
    ''' This is the only writable member in this region, so each subclass decides how an assigned
    ''' buffer relates to MemSize.
    ''' </summary>
    Public MustOverride Property Memory() As Byte()
    Public MustOverride ReadOnly Property MaxNameLength As Byte
    Public MustOverride ReadOnly Property H_SupportsInverted As Boolean
    Public MustOverride ReadOnly Property H_IdleUpCount As Byte
    Public MustOverride ReadOnly Property PMIXCount As Byte
    Public MustOverride ReadOnly Property PMIXActualCount As Byte
    Public MustOverride ReadOnly Property PMIXCurveCount As Byte
    Public MustOverride ReadOnly Property ChannelCount As Byte
    Public MustOverride ReadOnly Property SupportedModelTypes As clsModelTypeCollection
    Public MustOverride ReadOnly Property TXName As String
#End Region

End Class
