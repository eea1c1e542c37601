' Plain header of 11 bytes that keeps the base class offsets, so it has no condition map and
' ConditionList returns Nothing for it.
Option Explicit On
Option Strict On
Imports System

<System.Serializable()> _
Public Class clsTXHeaderNormal
    Inherits clsTXHeaderBase
    Private _Memory(10) As Byte
    Sub New(ByVal ModelSize As Integer)
        MyBase.New(ModelSize)
    End Sub
    Public Overrides Sub InitVariables()
        'Do nothing....
    End Sub
    Overrides Property Memory() As Byte()
        Get
            Return _Memory
        End Get
        Set(ByVal Value As Byte())
            _Memory = Value
        End Set
    End Property
End Class
