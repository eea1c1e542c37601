' Describes named controls, each with a byte value and a hidden flag, and optionally marked as a
' stick and given a collection of positions. clsControlsCollection holds them in a list that
' accepts only clsControl instances. Callers look controls up by name with Find, or with ToArray
' get the names of visible controls, optionally only those with a given number of positions.
Option Explicit On
Option Strict On

<System.Serializable()> _
Public Class clsControl
    Private _Name As String
    Private _Value As Byte
    ''' <summary>
    ''' Starts as an empty collection so the three-argument constructor still gives a non-null
    ''' Positions; the five-argument constructor replaces it with the caller's collection object,
    ''' which both then share.
    ''' </summary>
    Private _Positions As New clsPositionsCollection
    Private _Hidden As Boolean = False
    Private _IsStick As Boolean = False
    Sub New(ByVal Name As String, ByVal Value As Byte, ByVal Hidden As Boolean)
        _Name = Name
        _Value = Value
        _Hidden = Hidden
    End Sub
    'Constructor for clsControl object allows stick positions to be associated with the object
    'Implemented primarily for H6 XT, which needs to be able to verify only stick positions are
    'classified as "Throttle" 'controls.  This is used for clsIdleUpModeAC to deal with H6
    'TLA of "THRO" for idle-up conditions
    Sub New(ByVal Name As String, ByVal Value As Byte, ByVal Hidden As Boolean, ByVal IsStick As Boolean, ByVal Positions As clsPositionsCollection)
        _Name = Name
        _Value = Value
        _Hidden = Hidden
        _IsStick = IsStick
        _Positions = Positions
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
    Public ReadOnly Property Positions() As clsPositionsCollection
        Get
            Return _Positions
        End Get
    End Property
    Public ReadOnly Property Hidden() As Boolean
        Get
            Return _Hidden
        End Get
    End Property
    Public ReadOnly Property IsStick() As Boolean
        Get
            Return _IsStick
        End Get
    End Property
End Class
<System.Serializable()> Public Class clsControlsCollection
    Inherits CollectionBase
    Implements System.IDisposable
    Sub New()

    End Sub
    Default Public Property Item(ByVal index As Integer) As clsControl
        Get
            Return CType(List(index), clsControl)
        End Get
        Set(ByVal Value As clsControl)
            List(index) = Value
        End Set
    End Property
    ''' <summary>
    ''' A PositionCount of -1 turns off the position filter, so the result is every visible name in
    ''' list order; otherwise, for example, 3 keeps only visible controls with exactly three
    ''' positions.
    ''' </summary>
    Public Function ToArray(Optional ByVal PositionCount As Integer = -1) As String()
        Dim result As New ArrayList
        For Each obj As clsControl In List
            If obj.Hidden = False AndAlso (PositionCount = -1 Or obj.Positions.Count = PositionCount) Then result.Add(obj.Name)
        Next
        ' When nothing matched, result.Count - 1 is -1 and New String(-1) {} gives a zero-length
        ' array, not Nothing.
        ToArray = New String(result.Count - 1) {}
        result.CopyTo(ToArray)
        result = Nothing
    End Function
    ''' <summary>
    ''' Returns the first control whose name matches, so duplicate names hide later entries. With
    ''' IgnoreCase both sides are lowercased before comparing; without it the comparison is exact. A
    ''' Nothing name returns Nothing without scanning.
    ''' </summary>
    Public Function Find(ByVal Name As Object, Optional ByVal IgnoreCase As Boolean = False) As clsControl
        If Name Is Nothing Then
            Return Nothing
        End If
        Dim Text As String = CType(Name, String)
        For Each obj As clsControl In List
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
    Function Add(ByVal value As clsControl) As Integer
        Return (List.Add(value))
    End Function
    Function IndexOf(ByVal value As clsControl) As Integer
        Return (List.IndexOf(value))
    End Function
    Sub Insert(ByVal index As Integer, ByVal value As clsControl)
        List.Insert(index, value)
    End Sub
    Sub Remove(ByVal value As clsControl)
        List.Remove(value)
    End Sub
    Function Contains(ByVal value As clsControl) As Boolean
        Return (List.Contains(value))
    End Function
    ''' <summary>
    ''' The check compares exact runtime types, so a subclass of clsControl is rejected as well as
    ''' unrelated objects.
    ''' </summary>
    Protected Overrides Sub OnInsert(ByVal index As Integer, ByVal value As [Object])
        If (value.GetType IsNot GetType(clsControl)) Then
            Throw New ArgumentException("value must be of type clsControl.", "value")
        End If
    End Sub
    Protected Overrides Sub OnRemove(ByVal index As Integer, ByVal value As [Object])
        If (value.GetType IsNot GetType(clsControl)) Then
            Throw New ArgumentException("value must be of type clsControl.", "value")
        End If
    End Sub
    Protected Overrides Sub OnSet(ByVal index As Integer, ByVal oldValue As [Object], ByVal newValue As [Object])
        If (newValue.GetType IsNot GetType(clsControl)) Then
            Throw New ArgumentException("newValue must be of type clsControl.", "newValue")
        End If
    End Sub
    ''' <summary>
    ''' CollectionBase calls OnValidate before insert, remove and set as well, so every list change
    ''' passes this type test.
    ''' </summary>
    Protected Overrides Sub OnValidate(ByVal value As [Object])
        If (value.GetType IsNot GetType(clsControl)) Then
            Throw New ArgumentException("value must be of type clsControl.")
        End If
    End Sub
    Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        For Each obj As clsControl In List
            obj = Nothing
        Next
    End Sub
End Class
