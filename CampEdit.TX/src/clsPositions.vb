' Describes a named position with a byte value, and a list that accepts only clsPosition instances
' and finds them by name. clsControl uses the collection to hold a control's positions, and
' clsControlsCollection.ToArray counts them.
Option Explicit On
Option Strict On
<System.Serializable()> _
Public Class clsPosition
    Private _Name As String
    Private _Value As Byte
    Sub New(ByVal Name As String, ByVal Value As Byte)
        _Name = Name
        _Value = Value
    End Sub
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property Value() As Byte
        Get
            Return _Value
        End Get
        Set(ByVal Value As Byte)
            _Value = Value
        End Set
    End Property
End Class
<System.Serializable()> Public Class clsPositionsCollection
    Inherits CollectionBase
    Implements System.IDisposable
    Sub New()
    End Sub
    Default Public Property Item(ByVal index As Integer) As clsPosition
        Get
            Return CType(List(index), clsPosition)
        End Get
        Set(ByVal Value As clsPosition)
            List(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the first position whose name matches, comparing lowercased text when IgnoreCase is
    ''' set; a Nothing name returns Nothing.
    ''' </summary>
    Public Function Find(ByVal Name As Object, Optional ByVal IgnoreCase As Boolean = False) As clsPosition
        If Name Is Nothing Then
            Return Nothing
        End If
        Dim Text As String = CType(Name, String)
        For Each obj As clsPosition In List
            If IgnoreCase Then
                If obj.Name.ToLower = Text.ToLower Then
                    Return obj
                End If
            Else
                If obj.Name = Text Then
                    Return obj
                End If
            End If
        Next
        Return Nothing
    End Function
    Function Add(ByVal value As clsPosition) As Integer
        Return (List.Add(value))
    End Function
    Function IndexOf(ByVal value As clsPosition) As Integer
        Return (List.IndexOf(value))
    End Function
    Sub Insert(ByVal index As Integer, ByVal value As clsPosition)
        List.Insert(index, value)
    End Sub
    Sub Remove(ByVal value As clsPosition)
        List.Remove(value)
    End Sub
    Function Contains(ByVal value As clsPosition) As Boolean
        Return (List.Contains(value))
    End Function
    ''' <summary>
    ''' The type check is exact, so subclasses of clsPosition are rejected.
    ''' </summary>
    Protected Overrides Sub OnInsert(ByVal index As Integer, ByVal value As [Object])

        If (value.GetType IsNot GetType(clsPosition)) Then
            Throw New ArgumentException("value must be of type clsPosition.", "value")
        End If
    End Sub
    Protected Overrides Sub OnRemove(ByVal index As Integer, ByVal value As [Object])
        If (value.GetType IsNot GetType(clsPosition)) Then
            Throw New ArgumentException("value must be of type clsPosition.", "value")
        End If
    End Sub
    Protected Overrides Sub OnSet(ByVal index As Integer, ByVal oldValue As [Object], ByVal newValue As [Object])
        If (newValue.GetType IsNot GetType(clsPosition)) Then
            Throw New ArgumentException("newValue must be of type clsPosition.", "newValue")
        End If
    End Sub
    Protected Overrides Sub OnValidate(ByVal value As [Object])
        If (value.GetType IsNot GetType(clsPosition)) Then
            Throw New ArgumentException("value must be of type clsPosition.")
        End If
    End Sub
    ''' <summary>
    ''' Loops over a copied ArrayList, because removing items from List while enumerating it
    ''' directly would make the enumerator throw. Each removal still goes through OnRemove.
    ''' </summary>
    Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        For Each obj As clsPosition In New ArrayList(List)
            List.Remove(obj)
            obj = Nothing
        Next
    End Sub
End Class
