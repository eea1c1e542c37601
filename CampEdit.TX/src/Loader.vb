' Finds transmitter classes in the CampEdit*.DLL files in the startup folder and creates each one
' to read its ID, memory size, name and header kind, keeping the results in a shared list.
' LoadTXTypes must run first, because every lookup, name list and index-based InvokeTX call reads
' that list. Lookups match only enabled entries and return a default TXInfo when nothing matches,
' so callers then see ID 0, MemSize 0 and a Nothing Type.
Option Strict On

Imports CampEdit.TX, System.Reflection, System.IO
Imports Microsoft.Win32

Public Class Loader
    ''' <summary>
    ''' Holds boxed TXInfo structures, so For Each hands out copies and changing a found entry
    ''' leaves the stored one unchanged.
    ''' </summary>
    Public Shared arTXs As New ArrayList

    Public Structure TXInfo
        Public ReadOnly Property ClassName() As String
            Get
                Return Type.Name
            End Get
        End Property
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal Value As String)
                _Name = Value
            End Set
        End Property
        Public ReadOnly Property NameWithDLL() As String
            Get
                ' For Name "Foo", ID 26 and FileName "CampEdit.A" this gives "Foo, ID=001A,
                ' DLL=CampEdit.A", which is the registry value name LoadTXTypes reads to get the
                ' enabled flag.
                Return Name & ", ID=" & ID.ToString("X4") & _
                    ", DLL=" & FileName
            End Get
        End Property

        'holds the "Type" from the class
        Public Type As System.Type
        'holds the ID of this instance of the TX
        Public ID As Short
        'holds the Filename of the DLL that contains
        '   the TX class
        Public FileName As String
        'holds the Memory size of the TX
        Public MemSize As Integer
        'holds the TX's Header
        Public TXHeader As clsTXHeaderBase
        'holds whether or not it is enabled
        Public Enabled As Boolean
        'holds the Name
        Public _Name As String
    End Structure

    Public Shared Function GetTXInfoByName(ByVal Name As String) As TXInfo
        Dim ti As TXInfo
        For Each ti In arTXs
            ' Both sides are lowercased, so the match ignores case, and the first enabled entry in
            ' load order wins.
            If ti.Enabled AndAlso ti.Name.ToLower = Name.ToLower Then
                Return ti
            End If
        Next

        Return New TXInfo
    End Function

    Public Shared Function GetTXInfoWithID(ByVal TXID As Short) As TXInfo
        Dim ti As TXInfo
        For Each ti In arTXs
            If ti.Enabled AndAlso ti.ID = TXID Then
                Return ti
            End If
        Next

        Return New TXInfo
    End Function

    Public Shared Function GetTXMemCapacity(ByVal Name As String) As Integer
        ' Gives 0 when no enabled entry has this name, because the lookup then returns a default
        ' TXInfo.
        Return GetTXInfoByName(Name).MemSize
    End Function

    Public Shared Function GetTXMemCapacity(ByVal TXID As Short) As Integer
        Return GetTXInfoWithID(TXID).MemSize
    End Function

    Public Shared Function GetTXAssembly(ByVal Path As String) As System.Reflection.Assembly
        Try
            ' Path is joined without a separator, so it must already end in one; on failure a
            ' message box is shown and Nothing is returned.
            Return System.Reflection.Assembly.LoadFrom(Path & "CampEdit.TX.Base.DLL")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Function

    Public Shared Sub LoadTXTypes(ByVal StartupPath As String, ByVal RegKey As RegistryKey)
        ' One 2049-byte buffer (upper bound 2048) is shared by every probed instance, and only
        ' instances whose MemSize fits are given it.
        Dim ar(2048) As Byte
        arTXs.Clear()

        For Each tDLL As String In System.IO.Directory.GetFiles(StartupPath, "CampEdit*.DLL")
            Try
                ' An exception here skips the rest of this DLL's types after the message box, and
                ' the loop goes on to the next file.
                For Each t As System.Type In System.Reflection.Assembly.LoadFrom(tDLL).GetTypes
                    If t.BaseType.Name.StartsWith("clsMemory") Then
                        Dim mempack As clsMemoryBase = InvokeTX(t, ar)

                        If Not mempack Is Nothing Then
                            Dim ti As New TXInfo
                            ti.Type = t
                            ti.FileName = System.IO.Path.GetFileNameWithoutExtension(tDLL)
                            ti.ID = mempack.IDInfo
                            ' Any header type other than clsTXHeaderCond, Nothing included, gets a
                            ' normal header.
                            If mempack.TXHeaderType Is GetType(clsTXHeaderCond) Then _
                                ti.TXHeader = New clsTXHeaderCond(mempack.MemSize) Else _
                                ti.TXHeader = New clsTXHeaderNormal(mempack.MemSize)
                            ti.MemSize = mempack.MemSize
                            ti.Name = mempack.TXName
                            If RegKey Is Nothing Then
                                ti.Enabled = True
                            Else
                                ' A missing registry value counts as enabled.
                                ti.Enabled = CBool(RegKey.GetValue(ti.NameWithDLL, True))

                                If ti.Enabled Then
                                    ' This only checks entries already added, so the earlier DLL
                                    ' keeps the ID and the later one is disabled; IDs of zero or
                                    ' below are never flagged as duplicates.
                                    Dim ti2 As TXInfo = GetTXInfoWithID(mempack.IDInfo)
                                    If mempack.IDInfo > 0 AndAlso ti2.Enabled AndAlso ti2.ID = mempack.IDInfo Then
                                        MsgBox("Multiple transmitters found with an ID of " & mempack.IDInfo.ToString("X4") & _
                                            " (" & ti2.Name & ")" & vbNewLine & "Duplicate has been disabled. To enable, see View Options.", MsgBoxStyle.Exclamation)
                                        ti.Enabled = False
                                    End If
                                End If
                            End If

                            ' Disabled entries are stored as well, and the lookups skip them.
                            arTXs.Add(ti)
                        End If
                    End If
                Next
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical)
            End Try
        Next
    End Sub

    Public Shared Function InvokeTX(ByVal t As System.Type, ByVal MemoryArray() As Byte) As clsMemoryBase
        Try
            Dim mempack As clsMemoryBase = DirectCast(System.Activator.CreateInstance(t), clsMemoryBase)

            If Not mempack Is Nothing Then
                ' When MemSize is larger than the buffer, Memory keeps whatever the new instance
                ' set for itself.
                If mempack.MemSize <= MemoryArray.Length Then mempack.Memory = MemoryArray
                Return mempack
            End If
        Catch ex As Exception
            MsgBox(ex.ToString & vbNewLine + vbNewLine & _
                "TX Name: " + t.Name, MsgBoxStyle.Critical)
        End Try
    End Function

    Public Shared Function InvokeTX(ByVal index As Integer, ByVal MemoryArray() As Byte) As clsMemoryBase
        Try
            ' The index counts every entry in arTXs, disabled ones included; a bad index shows a
            ' message and returns Nothing.
            Return InvokeTX(DirectCast(arTXs(index), TXInfo).Type, MemoryArray)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function

    Public Shared Function GetTXNames() As String()
        ' Sized for every entry, then trimmed to the enabled, non-"empty" names.
        Dim n(arTXs.Count - 1) As String
        Dim ti As TXInfo, i As Integer

        i = 0
        For Each ti In arTXs
            ' Any class name that contains "empty", in any case, is left out.
            If ti.Enabled AndAlso ti.ClassName.ToLower.IndexOf("empty") = -1 Then
                n(i) = ti.Name
                i += 1
            End If
        Next

        ' With no matches i stays 0, so the bound of -1 gives an empty array.
        ReDim Preserve n(i - 1)
        Return n
    End Function
End Class
