' Converts a saved transmitter dump into per-model memory objects and supplies small conversion
' and form helpers for the editor. LoadMemoryFile reads either a .rom file of decimal bytes, one
' per line after five skipped lines, or a hex dump of "AAAA: xx xx" lines into a byte array.
' TXTypeValue takes the transmitter ID from bytes 2 and 3; LoadModelMemories matches it against
' the enabled entries of TX.Loader.arTXs, copies the header bytes and clones one memory object per
' model block. The remaining helpers turn raw bytes into display values, fill combo boxes from
' switch lists or enums, and find or reset controls by name.
Imports CampEdit.TX.Helper
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Helper functions for CAMpEdit
''' </summary>
Friend Class MemHelper
    Friend Const x86 As String = "A5x6jViXK8miGXDlApvw3g=="
    Friend Const DebugValue As String = "wqeNq2qMuzQT8Ys4ZGlO3w=="

    Friend Shared Function LoadMemoryFile(ByVal File As Stream, ByVal FileName As String) As Byte()
        ' Writes into a fixed 65,536-byte buffer; more data than that raises
        ' IndexOutOfRangeException.
        Dim Memory(65535) As Byte 'Load a maximum of 64K in memory
        Dim Reader As StreamReader = New StreamReader(File)
        Dim LineText As String
        Dim LineCount As Integer
        Dim idx As Integer

        LineCount = 0
        ' The extension is lower-cased first, so .ROM and .Rom take this branch too.
        If Path.GetExtension(FileName.ToLower) = ".rom" Then
            ' Do not add the first 5 lines to the memory
            For idx = 1 To 5
                LineText = Reader.ReadLine
            Next
            Do
                LineText = Reader.ReadLine
                If Not LineText Is Nothing Then
                    ' Each remaining line must be a decimal 0 to 255; anything else, including a
                    ' blank line, makes Byte.Parse throw out of this method.
                    Memory(LineCount) = Byte.Parse(LineText)
                    LineCount += 1
                End If
            Loop Until LineText Is Nothing
        Else
            Do
                LineText = Reader.ReadLine
                If Not LineText Is Nothing Then
                    ' Example: "0010:  AB CD " becomes "0010: AB CD".
                    LineText = LineText.Trim.Replace("  ", " ")
                    ' Only lines starting with four hex digits, a colon and whitespace carry data;
                    ' all other lines are ignored.
                    If Regex.IsMatch(LineText, "^[0-9a-fA-F]{4}:\s") Then
                        ' The six characters are the address, the colon and one space.
                        Dim Data As String = LineText.Substring(6) ' remove the address from the line
                        Dim Values() As String = Data.Split(" "c)

                        For idx = 0 To Values.Length - 1
                            ' The address itself is not used: bytes are appended in the order
                            ' read, so "0000: 01 02" followed by "0100: 03" stores 01 02 03 back
                            ' to back.
                            Memory(LineCount + idx) = Byte.Parse(Values(idx), NumberStyles.HexNumber)
                        Next
                        LineCount += Values.Length
                    End If
                End If
            Loop Until LineText Is Nothing
        End If
        Reader.Close()
        ' Trimmed to the bytes actually read; a file with no data gives an empty array.
        Dim Result(LineCount - 1) As Byte
        Array.Copy(Memory, 0, Result, 0, LineCount)

        Return Result
    End Function

    Public Shared Function TXTypeName(ByVal Memory() As Byte) As String
        Dim name As String = GetTXName(TXTypeValue(Memory))

        If Not String.IsNullOrEmpty(name) Then
            Return name
        End If

        Return "Unknown TX"
    End Function

    Friend Shared Function TXTypeValue(ByVal Memory() As Byte) As Int16
        If Memory.Length < 4 Then Return 0

        Dim ID As Int16Type

        ' Byte 3 goes into Byte0 and byte 2 into Byte1 of Int16Type, whose IntValue is the ID
        ' matched against TX.Loader.arTXs.
        ID.Byte0 = Memory(3)
        ID.Byte1 = Memory(2)

        Return ID.IntValue
    End Function

    Friend Shared Function GetTXName(ByVal TXID As Int16) As String
        ' The first enabled entry with the same ID wins; the empty result lets TXTypeName fall
        ' back to "Unknown TX".
        For Each Item As TX.Loader.TXInfo In TX.Loader.arTXs
            If Item.Enabled AndAlso Item.ID = TXID Then
                Return Item.Name
            End If
        Next

        Return ""
    End Function

    ''' <summary>
    ''' Returns Nothing after a message box when the dump has under four bytes, no enabled type
    ''' matches, the type cannot be created, or it reports zero memory size; otherwise TXHeader is
    ''' replaced with a header sized for the matched type.
    ''' </summary>
    Friend Shared Function LoadModelMemories(ByVal Memory() As Byte, ByVal RegKey As Microsoft.Win32.RegistryKey, ByRef TXHeader As TX.clsTXHeaderBase) As Collections.ArrayList
        If Memory.Length < 4 Then
            MsgBox(Errors.WrongFile & vbCr & Errors.NoModelInfo, MsgBoxStyle.Exclamation, Errors._Error)
            Return Nothing
        End If

        Dim Result As New Collections.ArrayList
        Dim TXID As Int16 = TXTypeValue(Memory)
        Dim idx As Integer
        Dim MM As TX.clsMemoryBase
        Dim Item As TX.Loader.TXInfo

        For Each Item In TX.Loader.arTXs
            If Item.Enabled AndAlso Item.ID = TXID Then
                ' A blank buffer of the type's size only serves to create the template object MM,
                ' whose clones later receive the real data.
                Dim mmemory(Item.MemSize - 1) As Byte
                MM = TX.Loader.InvokeTX(Item.Type, mmemory)
                If Not MM Is Nothing AndAlso Not MM.Notes Is Nothing Then
                    ' The type's notes are shown unless the registry value named Warn plus
                    ' NameWithDLL is true; a missing value reads as False.
                    If CBool(RegKey.GetValue("Warn" & Item.NameWithDLL, False)) = False Then
                        Dim frmN As New frmNotes
                        frmN.TXInfo = Item
                        frmN.RegKey = RegKey
                        frmN.Note = MM.Notes
                        frmN.ShowDialog()
                        frmN.Dispose()
                    End If
                End If

                If MM Is Nothing Then
                    ' MM is Nothing here, so the check after the loop reports the type as
                    ' unsupported.
                    Exit For
                End If

                If MM.TXHeaderType Is GetType(TX.clsTXHeaderNormal) Then
                    TXHeader = New TX.clsTXHeaderNormal(MM.MemSize)
                Else
                    TXHeader = New TX.clsTXHeaderCond(MM.MemSize)
                End If

                idx = TXHeader.txModelStart

                'the TXID has been found so we can stop
                Exit For
            End If
        Next

        If MM Is Nothing Then
            MsgBox(Info.TXType & " " & TXID.ToString("X4") & " " & Warnings.NotSupportedOrDisabled, MsgBoxStyle.Information, Nothing)
            Return Nothing
        End If

        If MM.MemSize = 0 Then
            MsgBox(Errors.TXInit & vbCrLf & Errors.MemCapacity, MsgBoxStyle.Critical, Errors._Error)
            Return Nothing
        End If
        ' The first txModelStart bytes of the dump form the header; a dump shorter than that makes
        ' Array.Copy throw.
        Array.Copy(Memory, 0, TXHeader.Memory, 0, TXHeader.txModelStart)

        If Not MM.ConditionTX Then
            ' Only whole blocks are taken: with txModelStart 100, MemSize 50 and a 260-byte dump,
            ' blocks start at 100, 150 and 200, and the one at 250 would end at 300, so the loop
            ' stops.
            Do While idx + MM.MemSize <= Memory.Length
                'we have to clone here to create a new memory block for this class
                'otherwise all memory classes would point to the same memory block
                Dim newMM As TX.clsMemoryBase = MM.Clone
                Array.Copy(Memory, idx, newMM.Memory, 0, newMM.MemSize)

                'add the block to the arraylist which handles the TX
                Result.Add(newMM)
                idx += MM.MemSize
            Loop
        Else
            ' Condition transmitters place blocks by each condition's ModelAddress instead of back
            ' to back, in ConditionList order.
            For Each Cond As TX.clsCondition In TXHeader.ConditionList
                'disabled models will not be in the list, we have to create only those which are enabled
                If Cond.ModelEnabled Then
                    Dim newMM As TX.clsMemoryBase = MM.Clone
                    Array.Copy(Memory, Cond.ModelAddress, newMM.Memory, 0, newMM.MemSize)

                    Result.Add(newMM)
                End If
            Next
        End If
        ' The template is no longer needed once the clones exist; only the clones are returned.
        MM.Dispose()
        MM = Nothing

        Return Result
    End Function

    Friend Shared Function ByteToSignedInt(ByVal Value As Byte, Optional ByVal Factor As Double = 1.0) As Int16
        Dim Result As Int16
        Try
            Dim bytes(1) As Byte
            Dim sbytes(1) As SByte
            Dim DVal As Double
            bytes(0) = Value
            ' BlockCopy reinterprets the byte as two's complement, so 200 becomes -56 and 56 stays
            ' 56.
            Buffer.BlockCopy(bytes, 0, sbytes, 0, 1)
            DVal = CType(sbytes(0), Double) * Factor
            ' Positive results are truncated by Int while negative ones are rounded by CType: with
            ' Factor 0.3, byte 56 gives 16 but byte 200 gives -17. Any exception, such as an Int16
            ' overflow from a large Factor, shows a message box and returns 0.
            If DVal > 0 Then
                Result = CType(Int(DVal), Int16)
            Else
                Result = CType(DVal, Int16)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
        End Try
        Return Result
    End Function

    Friend Shared Function ByteToStickPos(ByVal Value As Byte) As Byte
        Dim Result As Double
        Dim tmp As Integer

        ' Signed value minus 88, halved and scaled by -100/88: byte 0 gives 50, byte 176 (signed
        ' -80) gives 95, and anything signed at or above 88 ends at 0 after clamping.
        tmp = ByteToSignedInt(Value) - 88
        Result = tmp / 2 * -100.0 / 88
        If Result < 0 Then Result = 0
        Return CType(Int(Result), Byte)
    End Function

    Friend Shared Function ByteToBinaryString(ByVal Value As Byte) As String
        Dim Result As String

        Try
            Result = ""
            Dim BitMask As Byte
            ' Bits are emitted most significant first with a space after the high nibble, so 165
            ' gives "1010 0101".
            For idx As Integer = 7 To 0 Step -1
                BitMask = CByte(2 ^ idx)
                If (Value And BitMask) = BitMask Then
                    Result &= "1"
                Else
                    Result &= "0"
                End If
                If idx = 4 Then Result &= " "
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
        End Try
        Return Result
    End Function

    Friend Shared Function GetMinutes(ByVal Seconds As Integer) As Integer
        ' With 125, GetMinutes gives 2 and GetSeconds gives 5; the Int16 conversion throws once
        ' the minutes exceed 32,767.
        Return CType(Seconds \ 60, Int16)
    End Function

    Friend Shared Function GetSeconds(ByVal Seconds As Integer) As Integer
        Return CType(Seconds Mod 60, Int16)
    End Function

    Friend Shared Function GetChannelValue(ByVal Channel As Object) As Byte
        Dim Result As Byte
        If Not Channel Is Nothing Then
            ' Turns display text back into a MixerChannel member name, so "A/B C" becomes
            ' "A__B_C"; an unknown name makes Enum.Parse throw, and Nothing yields 0.
            Dim ChannelName As String = CStr(Channel).Replace("/", "__").Replace(" "c, "_"c)
            Result = CByte([Enum].Parse(GetType(TX.clsMemoryBase.MixerChannel), ChannelName))
        End If
        Return Result
    End Function

    Friend Shared Function GetEnumEntryFromValue(ByVal aType As System.Type, ByVal Value As Object, Optional ByVal ReplaceUnderscores As Boolean = True) As String
        Dim Result As String

        Result = [Enum].GetName(aType, Value)
        ' Values not defined in the enum return the Errors._Error text instead of a name.
        If Not Result Is Nothing Then
            If ReplaceUnderscores Then
                Result = TX.Helper.Replace_Underscores(Result, "/"c)
            End If
        Else
            Return Errors._Error
        End If
        Return Result
    End Function

    Friend Shared Sub FillSwitchItemsFromMemClass(ByVal ModelMemory As TX.clsMemoryBase, ByRef Combo As ComboBox, Optional ByVal MaxValue As String = Nothing, Optional ByVal AdditionalValue As String = Nothing)
        Dim Item As String

        Combo.Items.Clear()
        ' Items are added up to and including MaxValue; if MaxValue is Nothing or never matches,
        ' the whole list is added, and AdditionalValue always goes last.
        For Each Item In ModelMemory.GetSwitchNames(-1)
            Combo.Items.Add(Item)
            If MaxValue IsNot Nothing AndAlso Item = MaxValue Then
                Exit For
            End If
        Next
        If AdditionalValue IsNot Nothing Then
            Combo.Items.Add(AdditionalValue)
        End If
    End Sub

    Friend Shared Sub FillAuxSwitchItemsFromMemClass(ByVal ModelMemory As TX.clsMemoryBase, ByRef Combo As ComboBox, Optional ByVal MaxValue As String = Nothing, Optional ByVal AdditionalValue As String = Nothing)
        Dim Item As String

        Combo.Items.Clear()
        ' Same inclusive cut-off and trailing AdditionalValue, over the auxiliary switch list.
        For Each Item In ModelMemory.GetAuxSwitchNames(-1)
            Combo.Items.Add(Item)
            If MaxValue IsNot Nothing AndAlso Item = MaxValue Then
                Exit For
            End If
        Next
        If AdditionalValue IsNot Nothing Then
            Combo.Items.Add(AdditionalValue)
        End If
    End Sub

    Friend Shared Sub FillVRSwitchItemsFromMemClass(ByVal ModelMemory As TX.clsMemoryBase, ByRef Combo As ComboBox, Optional ByVal MaxValue As String = Nothing, Optional ByVal AdditionalValue As String = Nothing)
        Dim Item As String

        Combo.Items.Clear()
        For Each Item In ModelMemory.GetVRSwitchNames(-1)
            Combo.Items.Add(Item)
            If MaxValue IsNot Nothing AndAlso Item = MaxValue Then
                Exit For
            End If
        Next
        If AdditionalValue IsNot Nothing Then
            Combo.Items.Add(AdditionalValue)
        End If
    End Sub

    Friend Shared Sub FillComboItemsFromEnum(ByVal aType As System.Type, ByRef Combo As ComboBox)
        Dim List() As String = [Enum].GetNames(aType)
        Dim Item As String

        Combo.Items.Clear()
        For Each Item In List
            Item = TX.Helper.Replace_Underscores(Item, "/"c)
            Combo.Items.Add(Item)
        Next
    End Sub

    Friend Shared Sub FillComboItemsFromEnum(ByVal aType As System.Type, ByRef Combo As ComboBox, ByVal MaxValue As Integer)
        Dim List() As String = [Enum].GetNames(aType)
        Dim Item As String

        Combo.Items.Clear()
        For Each Item In List
            ' Filters by numeric value, not by position in the name list.
            If CInt([Enum].Parse(aType, Item)) <= MaxValue Then
                Item = TX.Helper.Replace_Underscores(Item, "/"c)
                Combo.Items.Add(Item)
            End If
        Next
    End Sub

    Friend Shared Function ResetNudValues(ByVal Parent As Control, ByVal ControlName As String, ByVal Count As Integer, ByVal Value As Integer, ByVal Confirm As Boolean) As Boolean
        ' Returns False only when the user declines the confirmation; with Confirm False the reset
        ' always happens.
        If Confirm = False OrElse MsgBox(Warnings.Continue, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing) = MsgBoxResult.Yes Then
            Dim NUD As NumericUpDown
            For idx As Integer = 0 To Count - 1
                ' Targets controls named ControlName followed by 0 to Count-1, so "nud" with Count
                ' 3 sets nud0, nud1 and nud2; missing ones are skipped, and a same-named control
                ' of another type throws InvalidCastException.
                NUD = CType(FindControl(ControlName & idx.ToString, Parent), NumericUpDown)
                If Not NUD Is Nothing Then
                    NUD.Value = Value
                End If
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Friend Shared Function FindControl(ByVal Name As String, ByVal InControl As Control) As Control
        Dim item As Control
        For Each item In InControl.Controls
            ' Depth-first and case-insensitive: each child's descendants are searched before the
            ' child itself, and InControl's own name is never compared.
            Dim SubItem As Control = FindControl(Name, item)
            If Not SubItem Is Nothing Then
                Return SubItem
            End If
            If item.Name.ToLower = Name.ToLower Then
                Return item
            End If
        Next
        Return Nothing
    End Function

    Friend Shared Function SupportsModel(ByVal mm As TX.clsMemoryBase) As Boolean
        For Each item As TX.clsModelType In mm.SupportedModelTypes
            If mm.ModelTypeValue = item.Value Then
                Return True
            End If
        Next
        Return False
    End Function

    Friend Shared Function VerifyMemory(ByVal mm As TX.clsMemoryBase) As String
        Dim Result As String

        Result = ""

        ' Empty when the model type is supported; otherwise one message line ending in vbCrLf.
        If Not SupportsModel(mm) Then
            Result = mm.ModelTypeName & " " & Errors.NotAvail & vbCrLf
        End If
        Return Result
    End Function
End Class
