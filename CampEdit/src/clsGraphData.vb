''' <summary>
''' One line of a ucMultiGraph. Points keeps the values the line was loaded with and ReturnPoints
''' the edited ones, which callers write back to the model. ResetFirst and ResetLast are
''' Single.MinValue until set, which means the line has no default to reset to.
''' </summary>
Public Class clsGraphData
    Private _Name As String
    Private _Pen As Pen
    Private _Points() As Single
    Private _ReturnPoints() As Single
    Private _ResetPoints() As Single
    Private _ResetFirst As Single = Single.MinValue
    Private _ResetLast As Single = Single.MinValue
    Private _CurveGraph As Boolean = False
    Private _Enabled As Boolean = True
    Private _Hidden As Boolean = False
    Private _CanDisable As Boolean = True
    Private _IdleUp As Integer = 0
    Private _Accel As Integer = -1

    Public Sub New(ByVal Pen As Pen)
        _Pen = Pen
    End Sub

    Public Sub New(ByVal Name As String, ByVal Pen As Pen)
        _Name = Name
        _Pen = Pen
    End Sub

    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property

    Public ReadOnly Property Pen() As Pen
        Get
            Return _Pen
        End Get
    End Property

    ''' <summary>
    ''' The values are copied, both into Points and into a fresh ReturnPoints, so a caller may
    ''' reuse its array for the next line, and Revert can copy Points back over the edits.
    ''' </summary>
    Public Property Points() As Single()
        Get
            Return _Points
        End Get
        Set(ByVal Value As Single())
            _Points = CType(Value.Clone, Single())
            _ReturnPoints = CType(Value.Clone, Single())
        End Set
    End Property

    ''' <summary>
    ''' The edited values. The graph changes the elements in place.
    ''' </summary>
    Public ReadOnly Property ReturnPoints() As Single()
        Get
            Return _ReturnPoints
        End Get
    End Property

    ''' <summary>
    ''' The array a paste is copied into: the edited values themselves.
    ''' </summary>
    Public ReadOnly Property CopyPoints() As Single()
        Get
            Return _ReturnPoints
        End Get
    End Property

    ''' <summary>
    ''' The model's default line. Nothing until the graph makes it from ResetFirst and ResetLast.
    ''' </summary>
    Public Property ResetPoints() As Single()
        Get
            Return _ResetPoints
        End Get
        Set(ByVal Value As Single())
            _ResetPoints = Value
        End Set
    End Property

    Public Property ResetFirst() As Single
        Get
            Return _ResetFirst
        End Get
        Set(ByVal Value As Single)
            _ResetFirst = Value
        End Set
    End Property

    Public Property ResetLast() As Single
        Get
            Return _ResetLast
        End Get
        Set(ByVal Value As Single)
            _ResetLast = Value
        End Set
    End Property

    ''' <summary>
    ''' A curve line is only drawn, through Points with its own pen, and can't be edited.
    ''' </summary>
    Public Property CurveGraph() As Boolean
        Get
            Return _CurveGraph
        End Get
        Set(ByVal Value As Boolean)
            _CurveGraph = Value
        End Set
    End Property

    Public Property Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal Value As Boolean)
            _Enabled = Value
        End Set
    End Property

    Public Property Hidden() As Boolean
        Get
            Return _Hidden
        End Get
        Set(ByVal Value As Boolean)
            _Hidden = Value
        End Set
    End Property

    Public Property CanDisable() As Boolean
        Get
            Return _CanDisable
        End Get
        Set(ByVal Value As Boolean)
            _CanDisable = Value
        End Set
    End Property

    ''' <summary>
    ''' The condition slot the line belongs to: 0 normal, 1 to 3 idle ups, 4 inverted, 5 hold.
    ''' </summary>
    Public Property IdleUp() As Integer
        Get
            Return _IdleUp
        End Get
        Set(ByVal Value As Integer)
            _IdleUp = Value
        End Set
    End Property

    ''' <summary>
    ''' Needle acceleration, -1 for a line that has none.
    ''' </summary>
    Public Property Accel() As Integer
        Get
            Return _Accel
        End Get
        Set(ByVal Value As Integer)
            _Accel = Value
        End Set
    End Property
End Class
