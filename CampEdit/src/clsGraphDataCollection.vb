''' <summary>
''' The lines of one graph with its value range. Min and Max default to 0 and 100, the range of
''' throttle, pitch and needle curves; XAxisPoint is the point index the vertical axis is drawn at.
''' </summary>
Public Class clsGraphDataCollection
    Inherits CollectionBase
    Implements IDisposable

    Private _Name As String
    Private _Min As Single = 0.0F
    Private _Max As Single = 100.0F
    Private _XAxisPoint As Integer = 0

    Public Sub New(ByVal Name As String)
        _Name = Name
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _Name
        End Get
    End Property

    Public Property Min() As Single
        Get
            Return _Min
        End Get
        Set(ByVal Value As Single)
            _Min = Value
        End Set
    End Property

    Public Property Max() As Single
        Get
            Return _Max
        End Get
        Set(ByVal Value As Single)
            _Max = Value
        End Set
    End Property

    Public Property XAxisPoint() As Integer
        Get
            Return _XAxisPoint
        End Get
        Set(ByVal Value As Integer)
            _XAxisPoint = Value
        End Set
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As clsGraphData
        Get
            Return CType(List(index), clsGraphData)
        End Get
    End Property

    Public Function Add(ByVal value As clsGraphData) As Integer
        Return List.Add(value)
    End Function

    Public Function IndexOf(ByVal value As clsGraphData) As Integer
        Return List.IndexOf(value)
    End Function

    ''' <summary>
    ''' The line of the given idle-up slot, or Nothing when the graph has none.
    ''' </summary>
    Public Function Find(ByVal IdleUp As Integer) As clsGraphData
        For Each item As clsGraphData In List
            If item.IdleUp = IdleUp Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Frees the lines' pens and empties the collection, for the graph being disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each item As clsGraphData In List
            item.Pen.Dispose()
        Next
        List.Clear()
    End Sub
End Class
