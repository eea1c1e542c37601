' Describes the header at the start of the transmitter memory. It maps named tx fields to byte
' offsets and, for the condition-capable header only, decodes which models and conditions are
' enabled. Derived classes supply the memory array and set the offsets in InitVariables, which the
' base constructor calls first. ConditionList reads the model map forward and the condition map
' backward and returns clsCondition entries whose addresses locate each block. LocationName
' reverses the offset map to label any byte position.
Option Explicit On
Option Strict On
Imports System
Imports System.Reflection
<System.Serializable()> _
Public MustInherit Class clsTXHeaderBase
    Public txCAMPacSize As Integer = 1
    Public txTXType As Integer = 2
    Public txTXSubType As Integer = 3
    Public txUnknown As Integer = 4
    ''' <summary>
    ''' A value of -1 means the header has no such field; LocationName labels position -1 "Unknown"
    ''' directly.
    ''' </summary>
    Public txConditionMap As Integer = -1

    Public rxCondHdrSize As Integer = -1
    Public rxModelHdrSize As Integer = -1
    Public txUnknown1 As Integer = -1
    Public txUnknown2 As Integer = -1
    Public txModelStart As Integer = &HA

    Public txModelEnable9to16 As Integer = -1
    Public txModelEnable1to8 As Integer = -1
    Public txCondLocation17to24 As Integer = -1
    Public txCondLocation9to16 As Integer = -1
    Public txCondLocation1to8 As Integer = -1
    Public trModelSize As Integer = -1
    Public MustOverride Sub InitVariables()
    Public Overloads MustOverride Property Memory() As Byte()
    Private _ConditionList As ArrayList
    ''' <summary>
    ''' The base field initializers have already run, so InitVariables replaces those defaults.
    ''' Derived field initializers have not run yet, so an override must not read its own class's
    ''' fields.
    ''' </summary>
    Sub New(ByVal ModelSize As Integer)
        InitVariables()
        trModelSize = ModelSize
    End Sub
    Public ReadOnly Property ConditionList() As ArrayList
        Get
            ' The type test is exact, so any other header type, including a subclass of
            ' clsTXHeaderCond, gets Nothing.
            If Me.GetType() Is GetType(clsTXHeaderCond) Then
                If _ConditionList Is Nothing Then
                    _ConditionList = New ArrayList
                    Dim MdlIdx As Integer = 0
                    Dim CondIdx As Integer = 0
                    Dim MdlCondLoc As Integer = txConditionMap
                    ' With the 152-byte condition header, this reads 8-byte entries at 18, 26, and
                    ' so on up to 138, which is 16 models, so MdlIdx runs from 1 to 16.
                    Do While MdlCondLoc <= Memory.Length - rxModelHdrSize
                        Dim mdl(rxModelHdrSize - 1) As Byte
                        Dim i16 As New Helper.Int16Type
                        MdlIdx += 1
                        System.Buffer.BlockCopy(Memory, MdlCondLoc, mdl, 0, rxModelHdrSize)
                        ' Bytes 11 and 10 are the offsets InitVariables gives txModelEnable1to8
                        ' and txModelEnable9to16, so each model's enable bit is tested in this
                        ' pair.
                        i16.Byte0 = Memory(11)
                        i16.Byte1 = Memory(10)
                        ' Location is the count of enabled models found so far, so enabled models
                        ' get consecutive slots from txModelStart even when disabled ones lie
                        ' between them.
                        Dim ModelCondition As New clsCondition( _
                            MdlIdx, CondIdx, mdl, i16, New Helper.Int32Type, txModelStart, trModelSize)
                        If ModelCondition.ModelEnabled Then
                            CondIdx += 1
                            _ConditionList.Add(ModelCondition)
                        End If
                        MdlCondLoc += rxModelHdrSize
                    Loop
                    ' Starts at 152 - 6 - 1 = 145 and steps down by 6 while above 18, from 145
                    ' down to 19, which is 22 condition entries.
                    MdlCondLoc = txModelStart - rxCondHdrSize - 1
                    MdlIdx = 0
                    CondIdx = 0
                    Do While MdlCondLoc > txConditionMap
                        Dim cond((rxCondHdrSize - 1)) As Byte
                        Dim i32 As New Helper.Int32Type
                        MdlIdx += 1
                        System.Buffer.BlockCopy(Memory, MdlCondLoc, cond, 0, rxCondHdrSize)
                        ' Bytes 17, 16 and 15 are the txCondLocation1to8, 9to16 and 17to24
                        ' offsets, so ConditionEnabled tests bit MdlIdx - 1 across these three
                        ' bytes.
                        i32.Byte0 = Memory(17)
                        i32.Byte1 = Memory(16)
                        i32.Byte2 = Memory(15)
                        Dim CondOnlyCondition As New clsCondition( _
                            MdlIdx, CondIdx, cond, New Helper.Int16Type, i32, txModelStart, trModelSize)
                        If CondOnlyCondition.ConditionEnabled Then
                            Dim ConditionIsFound As Boolean = False
                            For Each model As clsCondition In _ConditionList
                                ' A condition whose number equals the second or third byte of a
                                ' model entry is already covered by that model and is not added
                                ' twice.
                                If model.Bytes(1) = cond(1) Or model.Bytes(2) = cond(1) Then
                                    'Condition is already defined..
                                    ConditionIsFound = True
                                    Exit For
                                End If
                            Next
                            ' CondIdx counts every enabled condition, even one skipped here, so
                            ' the Location and the CondAddress of the next condition stay in step
                            ' with the memory layout.
                            CondIdx += 1
                            If ConditionIsFound = False AndAlso cond(2) = cond(4) Then
                                _ConditionList.Add(CondOnlyCondition)
                            End If
                        End If
                        MdlCondLoc -= rxCondHdrSize
                    Loop
                End If
                Return _ConditionList
            End If
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Finds a tx-prefixed field whose value equals Pos and returns its name without the prefix.
    ''' When none matches, it moves one byte lower and adds one to Iter, so the label becomes the
    ''' nearest lower field plus an offset.
    ''' </summary>
    Default Public ReadOnly Property LocationName(ByVal Pos As Integer, Optional ByVal Iter As Integer = 0) As String
        Get
            If Pos = -1 Then Return "Unknown"
            Dim TypeFields() As FieldInfo = Me.GetType().GetFields(Not BindingFlags.DeclaredOnly)
            Dim i As FieldInfo
            Dim fName As String
            For Each i In TypeFields
                ' Errors while reading or converting a field are ignored, and that field is
                ' treated as not matching.
                Try
                    If i.Name.ToLower.StartsWith("tx") Then
                        fName = i.Name.Substring(2).Replace("__", "??")
                        If CInt(i.GetValue(Me)) = Pos Then
                            If fName = "ConditionMap" Then
                                If Iter > 0 Then
                                    ' Iter is split into an entry number and a byte within that
                                    ' entry of rxModelHdrSize bytes. For example, Iter 10 with
                                    ' 8-byte entries gives Int(10 / 8) + 1 = 2 and 10 Mod 8 + 1 =
                                    ' 3, so "ConditionMap2/3".
                                    Return fName & ((Int(Iter / rxModelHdrSize) + 1)).ToString & "/" & ((Iter Mod rxModelHdrSize) + 1).ToString
                                Else
                                    Return fName & "1/1"
                                End If
                            Else
                                If Iter > 0 Then
                                    Return fName & Iter.ToString
                                Else
                                    ' Only an exact match drops the numeric suffix, so Unknown1
                                    ' and Unknown2 both show as "Unknown".
                                    If fName.StartsWith("Unknown") Then fName = "Unknown"
                                    Return fName
                                End If
                            End If
                        End If
                    End If
                Catch
                End Try
            Next i
            ' Each step lowers Pos by one, so the search ends at the first named field below, or
            ' at -1 with "Unknown".
            Return Me(Pos - 1, Iter + 1)
        End Get
    End Property
End Class
<System.Serializable()> _
Public Class clsCondition
    Private _Index As Integer
    Private _Location As Integer
    Private _Bytes(7) As Byte
    Private _MdlFlags As Helper.Int16Type
    Private _CondFlags As Helper.Int32Type
    Private _ModelStart As Integer
    Private _ModelSize As Integer

    ''' <summary>
    ''' The Bytes array is kept by reference, so later changes to the caller's array show through;
    ''' ConditionList passes a fresh array for each entry.
    ''' </summary>
    Sub New(ByVal Index As Integer, ByVal Location As Integer, ByVal Bytes() As Byte, ByVal MdlFlags As Helper.Int16Type, ByVal CondFlags As Helper.Int32Type, ByVal ModelStart As Integer, ByVal ModelSize As Integer)
        _Index = Index
        _Location = Location
        _MdlFlags = MdlFlags
        _CondFlags = CondFlags
        If _Bytes.Length <> Bytes.Length Then
            ReDim _Bytes(Bytes.Length - 1)
        End If
        _Bytes = Bytes
        _ModelStart = ModelStart
        _ModelSize = ModelSize
    End Sub
    Public Property Index() As Integer
        Get
            Return (CInt(_Index))
        End Get
        Set(ByVal Value As Integer)
            _Index = Value
        End Set
    End Property
    Public Property Location() As Integer
        Get
            Return (CInt(_Location))
        End Get
        Set(ByVal Value As Integer)
            _Location = Value
        End Set
    End Property
    Public Property Bytes() As Byte()
        Get
            Return _Bytes
        End Get
        Set(ByVal Value() As Byte)
            _Bytes = Value
        End Set
    End Property
    Public ReadOnly Property ModelEnabled() As Boolean
        Get
            ' Index counts from 1, so Index 1 tests bit 1 and Index 9 tests bit 256.
            Dim ModelBit As Integer = CInt(Math.Pow(2, _Index - 1))
            Return (_MdlFlags.IntValue And ModelBit) = ModelBit
        End Get
    End Property
    Public ReadOnly Property ConditionEnabled() As Boolean
        Get
            Dim CondBit As Integer = CInt(Math.Pow(2, _Index - 1))
            Return (_CondFlags.IntValue And CondBit) = CondBit
        End Get
    End Property
    Public ReadOnly Property ModelAddress() As Integer
        Get
            ' Packs models back to back: with ModelStart 152 and a model size of 100, Location 2
            ' gives 352.
            Return _ModelStart + (_Location * _ModelSize)
        End Get
    End Property
    Public ReadOnly Property CondAddress() As Integer
        Get
            ' Conditions grow downward from &H1E98 in 360-byte steps; Location 0 gives 7832 and
            ' Location 1 gives 7472.
            Return &H1E98 - (_Location * &H168)
        End Get
    End Property

End Class
