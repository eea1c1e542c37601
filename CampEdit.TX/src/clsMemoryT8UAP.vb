' Holds one T8UAP transmitter memory image as a byte array and describes its layout to the shared
' clsMemoryBase code. It supplies fixed capabilities, the supported model types, the rate
' multipliers set in InitVariables, and a throttle-delay flag read and written directly as a bit
' of the image. Derived layouts such as T8UAFS reuse the array and the cached model-type list, and
' they override InitVariables.
Option Explicit On
Option Strict On

<System.Serializable()> Public Class clsMemoryT8UAP
    Inherits clsMemoryBase

    Private Const MEMORYSIZE As Integer = 246
    ''' <summary>
    ''' A VB array declared with bound MEMORYSIZE has indices 0 to 246, which is 247 bytes, one more
    ''' than MemSize reports.
    ''' </summary>
    Private _Memory(MEMORYSIZE) As Byte

    Public Overrides Property Memory() As Byte()
        Get
            Return _Memory
        End Get
        Set(ByVal Value As Byte())
            ' The setter keeps the passed array itself, so after assignment its length, not
            ' MEMORYSIZE, bounds the offsets that can be read.
            _Memory = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' InitVariables is overridable, so in a derived class this call runs the derived override
        ' before the derived constructor body.
        InitVariables()
    End Sub

    Public Overrides ReadOnly Property Notes() As String
        Get
            Return "Glider routines incomplete"
        End Get
    End Property

    Public Overrides ReadOnly Property TXName() As String
        Get
            Return "T8UAP"
        End Get
    End Property

    ''' <summary>
    ''' Initialize variables which hold byte locations.
    ''' </summary>
    Public Overrides Sub InitVariables()
        brDualRateSideMult = 0
        brChannelRateMult = 2
    End Sub

    Public Overrides ReadOnly Property IDInfo() As Short
        Get
            Return &H400
        End Get
    End Property

    Public Overrides ReadOnly Property MemSize() As Integer
        Get
            Return MEMORYSIZE
        End Get
    End Property

    Private _alSupportedModelTypes As clsModelTypeCollection
    Public Overrides ReadOnly Property SupportedModelTypes() As clsModelTypeCollection
        Get
            ' The list is built on first read, and the same instance is returned afterwards, which
            ' lets a subclass append entries to it once.
            If _alSupportedModelTypes Is Nothing Then
                _alSupportedModelTypes = New clsModelTypeCollection
                _alSupportedModelTypes.Add(New clsModelType("Acro", 0))
                _alSupportedModelTypes.Add(New clsModelType("Glid 1Flap", 1))
                _alSupportedModelTypes.Add(New clsModelType("Glid 2Flap", 2))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH1", 129))
                _alSupportedModelTypes.Add(New clsModelType("Heli SWH2", 130))
            End If
            Return _alSupportedModelTypes
        End Get
    End Property

    Public Overrides ReadOnly Property ChannelCount() As Byte
        Get
            Return 8
        End Get
    End Property

    Public Overrides ReadOnly Property HasReverseDisplayTrims() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property MaxNameLength() As Byte
        Get
            Return 6
        End Get
    End Property

    Public Overrides ReadOnly Property DualRateDualValues() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property H_IdleUpCount() As Byte
        Get
            Return 2
        End Get
    End Property

    Public Overrides ReadOnly Property H_SupportsInverted() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXActualCount() As Byte
        Get
            Return 5
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXCount() As Byte
        Get
            ' PMIXActualCount stays 5, so heli models expose only the first two of the five mix
            ' slots.
            If IsHeli() Then
                Return 2
            Else
                Return 5
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property PMIXCurveCount() As Byte
        Get
            Return 0
        End Get
    End Property

    Public Overrides Property A_ThrottleDelayEnable() As Boolean
        Get
            ' The flag is stored inverted. The getter returns True when the masked byte differs
            ' from Helper.GetBitValue of the bit, and the setter passes Not value to
            ' Helper.SetBit, so enabling hands False to SetBit.
            Return Not ((Me.Memory(btA_ThrottleDelayEnable) And Helper.GetBitValue(CByte(btA_ThrottleDelayEnableBit))) = Helper.GetBitValue(CByte(btA_ThrottleDelayEnableBit)))
        End Get
        Set(ByVal value As Boolean)
            Me.Memory(btA_ThrottleDelayEnable) = CByte(Helper.SetBit(Me.Memory(btA_ThrottleDelayEnable), btA_ThrottleDelayEnableBit, Not value))
        End Set
    End Property

End Class
