' Header for transmitters that store conditions: it sets the offsets of the model map, the enable
' bytes and the condition location bytes, and holds 152 bytes of memory, the only header type for
' which ConditionList is built.
Option Explicit On
Option Strict On
Imports System

<System.Serializable()> _
Public Class clsTXHeaderCond
    Inherits clsTXHeaderBase
    Private _Memory(151) As Byte
    Sub New(ByVal ModelSize As Integer)
        MyBase.New(ModelSize)
    End Sub
    Public Overrides Sub InitVariables()
        txConditionMap = 18
        rxCondHdrSize = 6
        rxModelHdrSize = 8
        txModelEnable9to16 = 10
        txModelEnable1to8 = 11
        txUnknown1 = 12
        txCondLocation17to24 = 15
        txCondLocation9to16 = 16
        txCondLocation1to8 = 17
        txUnknown2 = 18
        ' &H98 is 152, so model data starts right after the 152-byte header.
        txModelStart = &H98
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
