''' <summary>
''' One model type a layout supports: its display name and the value stored in the model's
''' ModelTypeValue byte.
''' </summary>
<Serializable()> _
Public Class clsModelType
    Private _Name As String
    Private _Value As Integer

    Public Sub New(ByVal Name As String, ByVal Value As Integer)
        _Name = Name
        _Value = Value
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _Name
        End Get
    End Property

    Public ReadOnly Property Value() As Integer
        Get
            Return _Value
        End Get
    End Property
End Class

''' <summary>
''' The model types of a layout, looked up by their stored value.
''' </summary>
<Serializable()> _
Public Class clsModelTypeCollection
    Inherits CollectionBase

    Public Sub Add(ByVal ModelType As clsModelType)
        List.Add(ModelType)
    End Sub

    Public Function Contains(ByVal Value As Integer) As Boolean
        Return Not Find(Value) Is Nothing
    End Function

    ''' <summary>
    ''' Nothing when no entry has this value.
    ''' </summary>
    Public Function Find(ByVal Value As Integer) As clsModelType
        For Each item As clsModelType In List
            If item.Value = Value Then Return item
        Next
        Return Nothing
    End Function
End Class
