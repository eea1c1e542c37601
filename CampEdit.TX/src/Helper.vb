''' <summary>
''' Shared helpers for a model-memory editor built on clsMemoryBase objects: reflection over their
''' fields and properties, bit and byte arithmetic for raw memory values, label text translation,
''' and small overlay structures and switch enums. TestClasses diffs two objects field by field, and
''' FindPropertyNameFromMemPos maps a memory position back to the name suffix of a field whose value
''' equals it. GetMemoryProperties reads every writable public property of a source object, scalar
''' or indexed, into a list of ModelProperty records. CopyMemoryProperties replays that list as
''' property sets on a target through InvokeMember and CustomBinder. The converters pair up as
''' inverses (StickPosToByte with ByteToStickPos, FailSafeThrottleValueToByte with
''' ByteToFailSafeThrottleValue, SignedIntToByte with ByteToSignedInt), and several of them show
''' exceptions in a message box and then return the type's default value. Every function of the
''' class is Shared and keeps no state between calls.
''' </summary>
Public Class Helper
    Public Const x86 As String = "A5x6jViXK8miGXDlApvw3g=="
    Public Const DebugValue As String = "wqeNq2qMuzQT8Ys4ZGlO3w=="

#Region "Classes and Debug"
    ''' <summary>
    ''' Tests to see if all memory values are correct by comparing the results of two classes/files
    ''' </summary>
    Public Shared Function TestClasses(ByVal Class1 As clsMemoryBase, ByVal Class2 As clsMemoryBase, ByVal FileName As String, ByVal Header As String) As ArrayList
        ' Both objects get InitVariables before any field is read, so the comparison sees their
        ' fields as they stand after that call, with Class1 initialised first.
        Class1.InitVariables()
        Class2.InitVariables()
        ' __TestClasses returns one text line for each numeric field whose value differs between
        ' the two objects.
        Dim al As ArrayList = __TestClasses(Class1, Class2)
        ' An empty FileName skips the file, but the differences are returned either way. The file
        ' holds Header, a blank line, then one difference per line, and the StreamWriter
        ' constructor creates or overwrites it.
        If FileName <> "" Then
            Dim sw1 As New System.IO.StreamWriter(FileName)
            sw1.WriteLine(Header)
            sw1.WriteLine()
            For Each item As String In al
                sw1.WriteLine(item)
            Next
            sw1.Close()
            MsgBox("File: " & FileName & " saved!", MsgBoxStyle.Exclamation)
        End If
        Return al
    End Function
    Private Shared Function __TestClasses(ByVal clsMem1 As clsMemoryBase, ByVal clsMem2 As clsMemoryBase) As ArrayList
        ' Not DeclaredOnly turns on every BindingFlags bit except DeclaredOnly, so GetFields
        ' returns public and non-public, instance and static fields, including inherited ones
        ' where reflection exposes them.
        Const ALL_FIELDS = Not System.Reflection.BindingFlags.DeclaredOnly
        Dim DifferenceArrayList As New ArrayList
        ' Class1's fields drive the walk. A field that exists only on Class2 is never reported,
        ' and one that exists only on Class1 finds no partner and is skipped.
        Dim masterFields() As System.Reflection.FieldInfo = clsMem1.GetType().GetFields(ALL_FIELDS)
        Dim fields() As System.Reflection.FieldInfo = clsMem2.GetType().GetFields(ALL_FIELDS)
        For Each masterFI As System.Reflection.FieldInfo In masterFields
            ' Fields whose names start with an underscore are left out of the comparison.
            If Not masterFI.Name.StartsWith("_") Then
                For Each fi As System.Reflection.FieldInfo In fields
                    ' Names match case-insensitively, and the Exit For after the match means only
                    ' the first matching Class2 field is used.
                    If masterFI.Name.ToLower = fi.Name.ToLower Then
                        Try
                            ' Both values must print as whole numbers that Integer.Parse accepts.
                            ' A Nothing value, a Boolean, an enum printed by name or a number out
                            ' of Integer range throws, and the empty Catch drops that field
                            ' without a report.
                            Dim Value_str1 As String = masterFI.GetValue(clsMem1).ToString()
                            Dim IntValue_1 As Integer = Integer.Parse(Value_str1)
                            Dim Value_str2 As String = fi.GetValue(clsMem2).ToString()
                            Dim IntValue_2 As Integer = Integer.Parse(Value_str2)
                            ' The test compares the printed strings, while the report shows the
                            ' parsed numbers in hex with at least two digits. For 10 against 255
                            ' the line reads Name - Class1 Value: &h0A, Class2 Value: &hFF, and a
                            ' negative such as -1 prints as &hFFFFFFFF.
                            If Value_str1 <> Value_str2 Then
                                'Difference found
                                DifferenceArrayList.Add(masterFI.Name & " - Class1 Value: &h" & IntValue_1.ToString("X2") & ", Class2 Value: &h" & IntValue_2.ToString("X2"))
                            End If
                        Catch ex As Exception
                        End Try
                        Exit For
                    End If
                Next
            End If
        Next
        Return DifferenceArrayList
    End Function
#End Region

#Region "Conversion"
    ''' <summary>
    ''' 2 ^ Value is computed as a Double and narrowed with CByte, so Value 0 to 7 gives 1 to 128.
    ''' Value 8 gives 256, and CByte throws OverflowException, which this method does not catch.
    ''' </summary>
    Public Shared Function GetBitValue(ByVal Value As Byte) As Byte
        Return CByte(2 ^ Value)
    End Function

    ''' <summary>
    ''' Uses the same power-of-two mask as GetBitValue, taking the enum's numeric value as the bit
    ''' number, so only channel values 0 to 7 fit in the returned byte.
    ''' </summary>
    Public Shared Function GetChannelBit(ByVal Channel As clsMemoryBase.Channel) As Byte
        Return CByte(2 ^ CInt(Channel))
    End Function
    Public Shared Function GetChannelBit(ByVal Channel As Integer) As Byte
        Return CByte(2 ^ Channel)
    End Function

    ''' <summary>
    ''' Convert.ToByte throws OverflowException for a negative BitNumber or one above 255, before
    ''' the Byte overload and its Catch are reached.
    ''' </summary>
    Public Shared Function SetBit(ByVal Number As Byte, ByVal BitNumber As Integer, ByVal value As Boolean) As Byte
        Return SetBit(Number, Convert.ToByte(BitNumber), value)
    End Function

    ''' <summary>
    ''' Builds the mask 2 ^ BitNumber and sets or clears that single bit. Number &amp;H05 with bit 1
    ''' turned on gives &amp;H07, and with bit 2 turned off gives &amp;H01.
    ''' </summary>
    Public Shared Function SetBit(ByVal Number As Byte, ByVal BitNumber As Byte, ByVal value As Boolean) As Byte
        Try
            Dim Mask As Byte = CByte(2 ^ BitNumber)
            If value Then
                Return CByte(Number Or Mask) 'TurnOnBits
            Else
                Return CByte(Number And Not Mask) 'TurnOffBits
            End If
        Catch ex As Exception
            ' Reached when BitNumber is 8 or more and the mask overflows CByte. After the message
            ' the function ends without a Return, so it yields 0 rather than Number.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function
    ''' <summary>
    ''' Unlike the other overloads, this one uses BitMask as the mask itself, not as a bit number,
    ''' so the MixerType value must already hold the bit pattern to set or clear.
    ''' </summary>
    Public Shared Function SetBit(ByVal Number As Byte, ByVal BitMask As clsMemoryBase.MixerType, ByVal value As Boolean) As Byte
        If value Then
            Return CByte(Number Or BitMask) 'TurnOnBits
        Else
            Return CByte(Number And Not BitMask) 'TurnOffBits
        End If
    End Function


    'SetBits performs a two way action. It first resets the selected bits in Number to zero before performing a "or" on the result with (value*factor). The later step means that even if value is zero it will reset the selected bits in Number to zero.
    Public Shared Function SetBits(ByVal Number As Byte, ByVal Mask As Byte, ByVal Factor As Integer, ByVal Value As Byte) As Byte
        ' Worked case: Number &HFF, Mask &H30, Factor 16 and Value 2 give NewVal &H20, OldVal &HCF
        ' and result &HEF. NewVal is not masked, so Value * Factor must stay inside Mask or it
        ' also sets bits outside it. A product above 255 throws OverflowException, with no handler
        ' here.
        Dim NewVal As Byte = CByte(Value * Factor)
        Dim OldVal As Byte = CByte(Number And Not Mask)
        Return CByte(OldVal Or NewVal)
    End Function

    '''<summary>
    '''Converts a single byte from the memory to a signed int using the factor provided.
    '''</summary>
    '''<param name="Value">The byte to convert to int.</param>
    '''<param name="Factor">The divisor/multiplier to apply to the value once converted to int.</param>
    '''<returns>A signed 16 bit integer (short) only. Do not expect the returned value to have the same range as a full signed integer.</returns>
    '''<remarks>Values less than zero will always be negative.</remarks>
    Public Shared Function ByteToSignedInt(ByVal Value As Byte, Optional ByVal Factor As Double = 1) As Int16
        Try
            ' Only element 0 of each two-element array is used. BlockCopy copies that one byte's
            ' bits unchanged, so 200 is read back as the signed byte -56 and 5 stays 5.
            Dim bVal() As Byte = New Byte() {Value, 0}
            Dim sBVal() As SByte = New SByte() {0, 0}
            Buffer.BlockCopy(bVal, 0, sBVal, 0, 1)

            ' The signed value, -128 to 127, is scaled by Factor before rounding.
            Dim o As Double = CDbl(sBVal(0)) * CDbl(Factor)
            ' Positive products are truncated by Int, and others are rounded by CShort with
            ' banker's rounding. Value 5 with Factor 0.5 gives 2.5 and returns 2, while Value 251
            ' (signed -5) gives -2.5 and returns -2. A product outside Int16 range throws, the
            ' Catch shows it, and the function returns 0.
            If o > 0 Then
                Return Int(o)
            Else
                Return CShort(o)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function

    Public Shared Function ByteToStickPos(ByVal Value As Byte) As Byte
        ' The raw byte is read as signed and shifted so that signed 88 becomes 0, then scaled by
        ' -100/176. Signed 88 gives 0, signed 0 gives 50, and -88 (byte 168) gives 100.
        Dim o As Integer = ByteToSignedInt(Value, 1) - 88
        Dim p As Double = ((CDbl(o) / 2) * -100 / 88)
        ' Signed values above 88 would give a negative percentage and are clamped to 0. Byte 200
        ' (signed -56) gives o = -144 and p = 81.8, returned as 81 because Int truncates. The
        ' lowest signed value, -128, gives 122, so the result always fits a byte.
        If p < 0 Then
            p = 0
        End If
        Return CByte(Int(p))
    End Function

    Public Shared Function ByteToFailSafeThrottleValue(ByVal Value As Byte) As Byte
        Try
            ' A Byte cannot be negative, so this test only catches 0, which maps straight to 0.
            If Value <= 0 Then Return 0
            ' Inverts the FailSafeThrottleValueToByte formula. Signed 88 gives 15, and byte 200
            ' (signed -56) gives 15 + 144 / 2.5142857... = 72.27, truncated to 72.
            Dim o As Double = 15 + (((88 - ByteToSignedInt(Value, 1)) / 2.5142857142857142))
            Dim i As Byte = CByte(Int(o))

            ' Runs the candidate back through FailSafeThrottleValueToByte, because the truncation
            ' in each direction can make the round trip land on a different byte.
            Dim check As Byte = FailSafeThrottleValueToByte(i)

            ' If the round trip lands more than one byte away, i moves by half the gap. Byte 128
            ' (signed -128) first gives 100, which maps back to 130, so the gap of 2 moves i to
            ' 101. Byte 1 gives 49, which maps back to 2, and that gap of 1 is left alone.
            If Math.Abs(CShort(check) - CShort(Value)) > 1 Then
                i = CByte(i + (CShort(check) - CShort(Value)) / 2)
            End If

            Return i

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function

    Public Shared Function FailSafeThrottleValueToByte(ByVal Value As Byte) As Byte
        Try
            ' 0 maps to 0 without the formula.
            If Value <= 0 Then Return 0
            ' 50 is returned as 254 directly instead of through the formula, and
            ' ByteToFailSafeThrottleValue(254) gives 50 back.
            If Value = 50 Then Return CByte(254)
            ' Each step of Value above 15 lowers the signed result by 2.5142857.... Value 15 gives
            ' 88, and 72 gives -55.3, which Int floors to -56 and SignedIntToByte stores as byte
            ' 200. Only Value 1 to 100 keeps the floored result within -128 to 127. Value 101
            ' gives -129, CSByte overflows inside SignedIntToByte, its Catch shows the error, and
            ' 0 comes back.
            Dim o As Double = ((88) - ((CInt(Value) - 15) * (2.5142857142857142)))
            Dim l As Short = CShort(Int(o))
            Return SignedIntToByte(l, 1)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function

    Public Shared Function StickPosToByte(ByVal Value As Byte) As Byte
        Try
            Dim q As Double
            Dim k As Short
            ' q = 88 - 1.76 * Value, the inverse of ByteToStickPos. Value 25 gives 44, and Value
            ' 80 gives -52.8.
            q = (((CInt(Value) * -88) / 100) * 2)
            q = q + 88
            ' Select Case takes the first matching case, so 0 and 50 bypass the formula and give
            ' 88 and 0. Every other byte falls into exactly one of the two range cases.
            Select Case Value
                Case 0
                    k = 88
                Case 50
                    k = 0
                Case Is < 75
                    ' Below 75, one is subtracted before CShort rounds. Value 25 gives 43, which
                    ' ByteToStickPos reads back as 25. Value 60 gives -18.6, rounded to -19 and
                    ' stored as 237, which reads back as 60.
                    k = CShort(SignedIntToByte(CShort(q - 1), 1))
                Case Is >= 75
                    ' From 75 up, q is rounded as it is: Value 80 gives -53, stored as 203 and
                    ' read back as 80, and Value 100 gives -88, stored as 168. From 124 up, q
                    ' rounds below -128, SignedIntToByte reports the overflow, and 0 is returned.
                    k = CShort(SignedIntToByte(CShort(q), 1))
            End Select
            Return CByte(k)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function

    '''<summary>
    '''Converts an SignedInt to a byte.
    '''</summary>
    '''<param name="Value">The value to convert.</param>
    '''<param name="Factor">The divisor/multiplier to apply to the value before converting to byte.</param>
    '''<remarks>The int should be in the range of -128 to 127.
    '''The returned byte represents the byte value of a signed byte. So if the original Value was a -ve number the output byte will be >= 128 and if the original Value was a +ve number the output byte will be <128.</remarks>
    Public Shared Function SignedIntToByte(ByVal Value As Int16, Optional ByVal Factor As Double = 1) As Byte
        Try
            ' Value is scaled by Factor, and CSByte rounds the result to a signed byte with
            ' banker's rounding. Anything outside -128 to 127 after rounding throws, the Catch
            ' shows it, and the function returns 0.
            Dim o As Double = (CDbl(Value) * CDbl(Factor))
            Dim bVal() As Byte = New Byte() {0, 0}
            Dim sBVal() As SByte = New SByte() {CSByte(o), 0}
            ' BlockCopy copies the signed byte's bits unchanged, so -56 comes back as 200 and 5 as
            ' 5, the reverse of ByteToSignedInt.
            Buffer.BlockCopy(sBVal, 0, bVal, 0, 1)
            Return bVal(0)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function

    Public Shared Function ByteToBinaryString(ByVal Value As Byte) As String
        Try
            Dim rString As String = ""
            Dim BV As Byte
            ' Bits are written from bit 7 down to bit 0, with a space after bit 4, so &HA5 gives
            ' 1010 0101.
            For PowerCount As Integer = 7 To 0 Step -1
                BV = CByte(2 ^ PowerCount)
                If (Value And BV) = BV Then
                    rString &= "1"
                Else
                    rString &= "0"
                End If
                If PowerCount = 4 Then rString &= " "
            Next
            Return rString
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Function
#End Region
#Region "Label Translations"
    Public Shared Function Replace_Underscores(ByVal objString As String, Optional ByVal chReplaceWith As Char = "/"c) As String
        If objString Is Nothing Then Return Nothing
        ' Double underscores must be replaced before single ones, or __ would become two spaces.
        ' With the default character, Up__Down_Rate becomes Up/Down Rate.
        objString = objString.Replace("__", CStr(chReplaceWith))
        Return objString.Replace("_"c, " "c)
    End Function

    Public Shared Function UnReplace_Underscores(ByVal objString As String, Optional ByVal chReplaceDouble__With As Char = "/"c) As String
        If objString Is Nothing Then Return Nothing
        ' Spaces go back to underscores first, then the replacement character goes back to __,
        ' reversing Replace_Underscores. A label that held a real space or the replacement
        ' character before translation comes back with underscores in its place.
        objString = objString.Replace(" "c, "_"c)
        Return objString.Replace(CStr(chReplaceDouble__With), "__")
    End Function
#End Region
#Region "Helper Structs, Enums etc"
    ''' <summary>
    ''' IntValue and the two bytes share storage through explicit field offsets, so writing one
    ''' changes the others. Which byte is low follows the platform's byte order, Byte0 being the low
    ''' byte on little-endian systems.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Explicit)> _
    Public Structure Int16Type
        <Runtime.InteropServices.FieldOffset(0)> Public IntValue As Short
        <Runtime.InteropServices.FieldOffset(0)> Public Byte0 As Byte
        <Runtime.InteropServices.FieldOffset(1)> Public Byte1 As Byte
        ''' <summary>
        ''' LowByte and HighByte write Value into IntValue and read one overlaid byte, so they
        ''' overwrite the structure's contents. On little-endian hardware, &amp;H1234 gives &amp;H34
        ''' from LowByte and &amp;H12 from HighByte. Because this is a structure, a call on a copy
        ''' does not change the original variable.
        ''' </summary>
        Public Function LowByte(ByVal Value As Short) As Byte
            Me.IntValue = Value
            Return Me.Byte0
        End Function

        Public Function HighByte(ByVal Value As Short) As Byte
            Me.IntValue = Value
            Return Me.Byte1
        End Function
    End Structure

    ''' <summary>
    ''' Byte0 to Byte3 overlay the four bytes of IntValue, Byte0 the low byte, as in Int16Type.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Explicit)> _
    Public Structure Int32Type
        <Runtime.InteropServices.FieldOffset(0)> Public IntValue As Integer
        <Runtime.InteropServices.FieldOffset(0)> Public Byte0 As Byte
        <Runtime.InteropServices.FieldOffset(1)> Public Byte1 As Byte
        <Runtime.InteropServices.FieldOffset(2)> Public Byte2 As Byte
        <Runtime.InteropServices.FieldOffset(3)> Public Byte3 As Byte
    End Structure

    ''' <summary>
    ''' Holds one property's name and the values read from it. For an indexed property, params
    ''' holds, at the same position as each value, the array of index arguments used to read it. The
    ''' two arrays stay aligned only while every Add on an instance uses the same overload, since
    ''' Add(Value) grows values but not params.
    ''' </summary>
    Public Structure ModelProperty
        Dim Name As String
        Dim values() As Object
        Dim params() As Object
        ''' <summary>
        ''' When values is Nothing, the first Add creates a one-element array; each later Add grows
        ''' it by one and puts the new value last.
        ''' </summary>
        Public Sub Add(ByVal Value As Object)
            Dim i As Integer = 0
            If Not Me.values Is Nothing Then
                i = Me.values.Length
            End If
            ReDim Preserve Me.values(i)
            Me.values(i) = Value
            i = 0
        End Sub
        ''' <summary>
        ''' Param is stored by reference and must be an array, since it is cast to Array below. A
        ''' caller that changes the same array after Add also changes the stored entry.
        ''' </summary>
        Public Sub Add(ByVal Value As Object, ByVal Param As Object)
            Dim i As Integer = 0
            If Not Me.values Is Nothing Then
                i = Me.values.Length
            End If
            ReDim Preserve Me.values(i)
            Me.values(i) = Value
            i = 0
            If Not Me.params Is Nothing Then
                i = Me.params.Length
            End If
            ReDim Preserve Me.params(i)
            Me.params(i) = Param
            Dim p() As Object = New Object(CType(params(i), Array).Length - 1) {}
            Dim types As Object() = New Object(CType(params(i), Array).Length - 1) {}
            CType(params(i), Array).CopyTo(p, 0)
            i = 0
            For Each o As Object In p
                types(i) = o.GetType.FullName
                i += 1
            Next
        End Sub
        ''' <summary>
        ''' True only when two or more values are stored.
        ''' </summary>
        Public Function MultiValues() As Boolean
            If Me.values Is Nothing Then Return False
            If Me.values.Length <= 1 Then Return False
            Return True
        End Function

        Public Function FirstValueString() As String
            If Not values Is Nothing Then Return CStr(values(0))
            Return ""
        End Function

        Public Function ValueCount() As Integer
            If Me.values Is Nothing Then Return 0
            Return values.Length
        End Function

        ''' <summary>
        ''' Values come back through CStr, so numbers and Booleans are returned as text, and
        ''' CopyMemoryProperties passes that text on. With no values the result is an empty string.
        ''' </summary>
        Public Function GetValue(ByVal index As Integer) As String
            If Not Me.values Is Nothing Then
                If index <= Me.values.Length Then Return CStr(Me.values(index))
            End If
            Return ""
        End Function

        ''' <summary>
        ''' Joins the elements of the stored index array with single spaces, so {3, True} gives 3
        ''' True. A missing params array gives ?.
        ''' </summary>
        Public Function GetParam(ByVal index As Integer) As String
            If Not Me.params Is Nothing Then
                If index <= Me.params.Length Then
                    Dim p() As Object = New Object(CType(params(index), Array).Length - 1) {}
                    Dim s As String
                    CType(params(index), Array).CopyTo(p, 0)
                    For Each o As Object In p
                        s &= CStr(o) & " "
                    Next
                    Return s.TrimEnd(" "c)
                End If
            End If
            Return "?"
        End Function
    End Structure

    Public Enum SwitchType As Byte
        SWA = 0
        SWB = 1
        SWC = 2
        SWD = 3
        SWE = 4
        SWF = 5
        SWG = 6
        SWH = 7
        STK1 = 8
        STK2 = 9
        STK3 = 10
        STK4 = 11
        STK5 = 12
        STK6 = 13
        STK7 = 14
        STK8 = 15
        None = 16
    End Enum

    ''' <summary>
    ''' Here VrA to VrE come first, so a switch such as SWA is 5, not the 0 it has in SwitchType and
    ''' GyroSwitchType. Values cannot be cast between these enums without remapping.
    ''' </summary>
    Public Enum AuxSwitchType As Byte
        VrA = 0
        VrB = 1
        VrC = 2
        VrD = 3
        VrE = 4
        SWA = 5
        SWB = 6
        SWC = 7
        SWD = 8
        SWE = 9
        SWF = 10
        SWG = 11
        SWH = 12
    End Enum

    Public Enum GyroSwitchType As Byte
        SWA = 0
        SWB = 1
        SWC = 2
        SWD = 3
        SWE = 4
        SWF = 5
        SWG = 6
        SWH = 7
        ''' <summary>
        ''' Cond sets bit 7, outside the 0 to 7 range of the switch entries.
        ''' </summary>
        Cond = 128
    End Enum

    ''' <summary>
    ''' Values use only the high four bits, and each combined position is an OR of single ones:
    ''' Down_or_Centre 48 is 16 + 32, Up_or_Down 80 is 64 + 16, Up_or_Centre 96 is 64 + 32, and
    ''' Null_Always 112 is all three. Below_Stick_Pos 144 and Above_Stick_Pos 192 add bit 7 to Down
    ''' and Up.
    ''' </summary>
    Public Enum SwitchPosition As Byte
        Null = 0
        Down = 16
        Centre = 32
        Down_or_Centre = 48
        Up = 64
        Up_or_Down = 80
        Up_or_Centre = 96
        Null_Always = 112
        Below_Stick_Pos = 144
        Above_Stick_Pos = 192
    End Enum
#End Region
#Region "Property Info"
    Public Shared Function FieldExists(ByVal clsMem As clsMemoryBase, ByVal PropertyName As String) As Boolean
        ' Uses the same flag set as __TestClasses and matches names case-insensitively. When no
        ' field matches, the loop ends and the function returns False, the Boolean default.
        Dim fields() As System.Reflection.FieldInfo = clsMem.GetType().GetFields(Not System.Reflection.BindingFlags.DeclaredOnly)
        For Each fi As System.Reflection.FieldInfo In fields
            If fi.Name.ToLower = PropertyName.ToLower Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the same field list, built with every BindingFlags bit except DeclaredOnly, that
    ''' FieldExists and the class comparison search.
    ''' </summary>
    Public Shared Function GetFields(ByVal clsMem As clsMemoryBase) As System.Reflection.FieldInfo()
        Dim fields() As System.Reflection.FieldInfo = clsMem.GetType().GetFields(Not System.Reflection.BindingFlags.DeclaredOnly)
        Return fields
    End Function

    Public Shared Function FindPropertyNameFromMemPos(ByVal clsMem As clsMemoryBase, ByVal Pos As Integer, Optional ByVal Iter As Integer = 0) As String
        Const ALL_FIELDS = Not System.Reflection.BindingFlags.DeclaredOnly
        ' A Nothing object and Pos -1 both give an empty string. The downward search below can
        ' reach -1 from position 0, so that path ends with an empty string rather than ?.
        If clsMem Is Nothing Then Return ""
        If Pos = -1 Then Return ""
        Dim fields() As System.Reflection.FieldInfo = clsMem.GetType().GetFields(ALL_FIELDS)
        For Each fi As System.Reflection.FieldInfo In fields
            Try
                ' Only fields whose lower-case name starts with bt and does not end in bit are
                ' candidates, and AndAlso makes CInt read the value only when both name tests
                ' pass. A value CInt cannot convert throws, and the Catch moves on to the next
                ' field.
                If fi.Name.ToLower.StartsWith("bt") And Not fi.Name.ToLower.EndsWith("bit") AndAlso CInt(fi.GetValue(clsMem)) = Pos Then
                    ' The returned label is the text after the last underscore in the field name,
                    ' so a field named btX_Rate holding Pos gives " (Rate)".
                    Dim p As Integer = fi.Name.LastIndexOf("_"c) + 1
                    ' Above an IDInfo of 1026, fields are filtered by model type with
                    ' case-sensitive prefixes: heli models skip btA_ fields and all others skip
                    ' btH_ fields, the GoTo jumping to the label that ends the loop body. At or
                    ' below that value, the first matching field is used unfiltered.
                    If clsMem.IDInfo > 1026 Then 'frsky module
                        If clsMem.IsHeli Then
                            If fi.Name.StartsWith("btA_") Then GoTo NEXT_ONE
                            If Iter > 0 Then
                                Return " (" & fi.Name.Substring(p) & CStr(Iter) & ")"
                            Else
                                Return " (" & fi.Name.Substring(p) & ")"
                            End If
                        Else
                            If fi.Name.StartsWith("btH_") Then GoTo NEXT_ONE
                            If Iter > 0 Then
                                Return " (" & fi.Name.Substring(p) & CStr(Iter) & ")"
                            Else
                                Return " (" & fi.Name.Substring(p) & ")"
                            End If
                        End If
                    Else
                        If Iter > 0 Then
                            Return " (" & fi.Name.Substring(p) & CStr(Iter) & ")"
                        Else
                            Return " (" & fi.Name.Substring(p) & ")"
                        End If

                    End If
                End If
NEXT_ONE:
            Catch
            End Try
        Next
        ' When no field holds Pos, the search retries one position lower with Iter raised by one,
        ' so a position two bytes past a matching field reports a suffix such as " (Rate2)".
        ' Positions Pos down to Pos - 7 are tried, and once Iter reaches 7 without a match the
        ' result is ?.
        If Iter > 6 Then Return "?"
        Return FindPropertyNameFromMemPos(clsMem, Pos - 1, Iter + 1)
    End Function

    ''' <summary>
    ''' Deep-copies obj by serializing it to an in-memory stream with BinaryFormatter and reading it
    ''' back, so every object in its graph must be serializable. A serialization error is not caught
    ''' here and reaches the caller.
    ''' </summary>
    Public Shared Function CloneObject(ByVal obj As Object) As Object
        Dim ms As New System.IO.MemoryStream(1000)
        ' The Clone streaming context is passed to any serialization callbacks the cloned types
        ' define. The 1000-byte capacity is only a starting size, and the stream grows as needed.
        Dim sc As New System.Runtime.Serialization.StreamingContext(Runtime.Serialization.StreamingContextStates.Clone)
        Dim bf As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter(Nothing, sc)
        bf.Serialize(ms, obj)
        ' The stream must be rewound before Deserialize, or reading would start at the end of what
        ' was just written.
        ms.Seek(0, System.IO.SeekOrigin.Begin)
        CloneObject = bf.Deserialize(ms)
        ms.Close()
    End Function

    ''' <summary>
    ''' Gets Unique Model Properties used to compare two model classes.
    ''' </summary>
    Public Shared Function GetMemoryProperties(ByVal ModelMemory As clsMemoryBase) As ArrayList
        Dim changeList As New ArrayList
        ' Only public instance properties are listed, whether or not they are declared on a base
        ' class.
        Dim flags As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance

        ' Get the type information.
        Dim t As Type = ModelMemory.GetType()
        For Each pi As System.Reflection.PropertyInfo In t.GetProperties(flags)
            Dim mp As New Helper.ModelProperty
            ' A property with no index parameters is read once. One with index parameters is read
            ' for each index combination set out in the Select Case below.
            Dim pd As System.Reflection.ParameterInfo() = pi.GetIndexParameters
            ' Read-only properties are left out because CopyMemoryProperties replays every entry
            ' as a property set, and the four names below are left out as well.
            If pi.CanWrite Then
                If pi.Name <> "Position" Then
                    If pi.Name <> "Memory" Then
                        If pi.Name <> "ModelName" Then
                            If pi.Name <> "ModelTypeValue" Then
                                Dim t_str As String = pi.Name
                                ' mp is created for every property but reaches the list only if at
                                ' least one value was added.
                                mp.Name = pi.Name
                                If pd.Length = 0 Then
                                    ' A Nothing value adds nothing, so that property is dropped
                                    ' from the list.
                                    Dim o As Object = pi.GetValue(ModelMemory, Nothing)
                                    If o IsNot Nothing Then

                                        ' Prefixes tie a scalar property to a model type: H_ needs
                                        ' IsHeli, A_ needs IsAcro, G1_ to G3_ need their glider
                                        ' flags, and names starting with Gyro or Throttle need a
                                        ' non-glider model. Any other name is always kept.
                                        If pi.Name.StartsWith("H_") Then
                                            If ModelMemory.IsHeli Then
                                                mp.Add(o)
                                            End If
                                        ElseIf pi.Name.StartsWith("A_") Then
                                            If ModelMemory.IsAcro Then
                                                mp.Add(o)
                                            End If
                                        ElseIf pi.Name.StartsWith("G1_") Then
                                            If ModelMemory.IsGlider1 Then
                                                mp.Add(o)
                                            End If
                                        ElseIf pi.Name.StartsWith("G2_") Then
                                            If ModelMemory.IsGlider2 Then
                                                mp.Add(o)
                                            End If
                                        ElseIf pi.Name.StartsWith("G3_") Then
                                            If ModelMemory.IsGlider3 Then
                                                mp.Add(o)
                                            End If
                                        ElseIf pi.Name.StartsWith("Gyro") Or pi.Name.StartsWith("Throttle") Then
                                            If Not ModelMemory.IsGlider Then
                                                mp.Add(o)
                                            End If
                                        Else
                                            mp.Add(o)
                                        End If
                                    End If
                                Else
                                    ' Each indexed property has its own index ranges, and every
                                    ' read is stored with the argument array used for it, so the
                                    ' same arguments can be replayed when setting. Each loop
                                    ' declares a fresh params array per read because mp keeps the
                                    ' array itself.
                                    Select Case pi.Name
                                        Case "ATV" 'ATV A/B,Up/Down
                                            ' ATV is read for 8 channels times both Boolean
                                            ' settings, 16 values in all.
                                            For Channel As Integer = 0 To 7
                                                For ABorUpDown As Integer = 0 To 1
                                                    Dim params(1) As Object
                                                    params(0) = Channel
                                                    params(1) = (CBool(ABorUpDown))
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            Next
                                        Case "DRStickPos", "DRSwitchValue", "FailSafe", "FailSafeValue", "Reverse", "SubTrim", "TrimStep", "TrimValue" 'Channel
                                            For Channel As Integer = 0 To 7
                                                Dim params(0) As Object
                                                params(0) = (Channel)
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        Case "A_G_DRSwitch2Value" 'SwitchPos
                                            If Not ModelMemory.IsHeli Then
                                                For SwitchPos As Integer = 0 To 2
                                                    Dim params(0) As Object
                                                    params(0) = (SwitchPos)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        ' Rates and expos cover channels 0 to 3 with AFR 0 and 1,
                                        ' giving 8 values per property.
                                        Case "NormalRateValue", "DualRateValue", "TripleRateValue", "NormalExpoValue", "DualExpoValue", "TripleExpoValue" 'Channel,AFR
                                            For Channel As Integer = 0 To 3
                                                For AFR As Integer = 0 To 1
                                                    Dim params(1) As Object
                                                    params(0) = (Channel)
                                                    params(1) = (AFR)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            Next
                                        Case "H_IdleUpEnable", "H_IdleUpStickPos", "H_IdleUpSwitch", "H_SwashToThrottleValue" 'idleup count
                                            If ModelMemory.IsHeli Then
                                                For IdleUpMode As Integer = 0 To 5
                                                    Dim params(0) As Object
                                                    params(0) = (IdleUpMode)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "H_PitchLimitValue", "H_PitchLimitAdjustMode" 'idleup char values
                                            If ModelMemory.IsHeli Then
                                                For IdleUpMode As Integer = 0 To 5
                                                    Dim params(1) As Object
                                                    params(0) = (IdleUpMode)
                                                    params(1) = (False)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    ' A new array is built for the True read instead of
                                                    ' changing params(1), because the False read's array
                                                    ' is already stored in mp and would change along
                                                    ' with it.
                                                    params = New Object() {IdleUpMode, True}
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "H_PitchLimitControl"
                                            If ModelMemory.IsHeli Then
                                                mp.Add(pi.GetValue(ModelMemory, New Object() {False}), New Object() {False})
                                                mp.Add(pi.GetValue(ModelMemory, New Object() {True}), New Object() {True})
                                            End If
                                        Case "H_IdleUpPoint", "H_PitchPoint" 'idleup count,point count
                                            If ModelMemory.IsHeli Then
                                                For IdleUpMode As Integer = 0 To 5
                                                    ' Each of the 6 idle-up modes has 5 points, giving
                                                    ' 30 values per property.
                                                    For StickOrSwash As Integer = 0 To 4
                                                        Dim params(1) As Object
                                                        params(0) = (IdleUpMode)
                                                        params(1) = (StickOrSwash)
                                                        mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    Next
                                                Next
                                            End If
                                        Case "A_MixEnable"
                                            If ModelMemory.IsAcro Then
                                                ' The mixer argument is a single-bit flag, 2 ^
                                                ' MixerType, so acro mixers use 1 to 128 and the
                                                ' glider loops below use 1 to 1024.
                                                For MixerType As Integer = 0 To 7
                                                    Dim params(0) As Object
                                                    params(0) = CInt(2 ^ MixerType)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params) 'no value type yet
                                                Next
                                            End If
                                        Case "G1_MixEnable"
                                            If ModelMemory.IsGlider1 Then
                                                For MixerType As Integer = 0 To 10
                                                    Dim params(0) As Object
                                                    params(0) = CInt(2 ^ MixerType)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params) 'no value type yet
                                                Next
                                            End If
                                        Case "G2_MixEnable"
                                            If ModelMemory.IsGlider2 Then
                                                For MixerType As Integer = 0 To 10
                                                    Dim params(0) As Object
                                                    params(0) = CInt(2 ^ MixerType)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params) 'no value type yet
                                                Next
                                            End If
                                        Case "G3_MixEnable"
                                            If ModelMemory.IsGlider3 Then
                                                For MixerType As Integer = 0 To 10
                                                    Dim params(0) As Object
                                                    params(0) = CInt(2 ^ MixerType)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params) 'no value type yet
                                                Next
                                            End If
                                        Case "A_MixValue"
                                            If ModelMemory.IsAcro Then
                                                For MixerType As Integer = 0 To 7
                                                    For Channel As Integer = 0 To 13
                                                        For StickOrSwash As Integer = 0 To 1
                                                            Dim params(2) As Object
                                                            params(0) = CInt(2 ^ MixerType)
                                                            params(1) = (Channel)
                                                            params(2) = (StickOrSwash)
                                                            ' Each acro mixer is read for 14 channels and two
                                                            ' stick-or-swash settings, 224 reads in all, and a
                                                            ' read returning Int16.MinValue is not stored.
                                                            ' Values and params are added together, so they stay
                                                            ' aligned when entries are skipped.
                                                            Dim v As Short = CShort(pi.GetValue(ModelMemory, params))
                                                            If Not v = Int16.MinValue Then
                                                                mp.Add(v, params)
                                                            End If
                                                        Next
                                                    Next
                                                Next

                                            End If
                                        Case "G1_MixValue"
                                            If ModelMemory.IsGlider1 Then
                                                For MixerType As Integer = 0 To 10
                                                    For Channel As Integer = 0 To 13
                                                        For StickOrSwash As Integer = 0 To 1
                                                            Dim params(2) As Object
                                                            params(0) = CInt(2 ^ MixerType)
                                                            params(1) = (Channel)
                                                            params(2) = (StickOrSwash)
                                                            Dim v As Short = CShort(pi.GetValue(ModelMemory, params))
                                                            If Not v = Int16.MinValue Then
                                                                mp.Add(v, params)
                                                            End If
                                                        Next
                                                    Next
                                                Next
                                            End If
                                        Case "G2_MixValue"
                                            If ModelMemory.IsGlider2 Then
                                                For MixerType As Integer = 0 To 10
                                                    For Channel As Integer = 0 To 13
                                                        For StickOrSwash As Integer = 0 To 1
                                                            Dim params(2) As Object
                                                            params(0) = CInt(2 ^ MixerType)
                                                            params(1) = (Channel)
                                                            params(2) = (StickOrSwash)
                                                            Dim v As Short = CShort(pi.GetValue(ModelMemory, params))
                                                            If Not v = Int16.MinValue Then
                                                                mp.Add(v, params)
                                                            End If
                                                        Next
                                                    Next
                                                Next
                                            End If
                                        Case "G3_MixValue"
                                            If ModelMemory.IsGlider3 Then
                                                For MixerType As Integer = 0 To 10
                                                    For Channel As Integer = 0 To 13
                                                        For StickOrSwash As Integer = 0 To 1
                                                            Dim params(2) As Object
                                                            params(0) = CInt(2 ^ MixerType)
                                                            params(1) = (Channel)
                                                            params(2) = (StickOrSwash)
                                                            Dim v As Short = CShort(pi.GetValue(ModelMemory, params))
                                                            If Not v = Int16.MinValue Then
                                                                mp.Add(v, params)
                                                            End If
                                                        Next
                                                    Next
                                                Next
                                            End If
                                        Case "PMIXEnabled", "PMIXLink", "PMIXMaster", "PMIXOffset", "PMIXRateL", "PMIXRateR", "PMIXSlave", "PMIXSwitch", "PMIXSwitchStickPos", "PMIXTrim"
                                            ' PMIX indexes start at 1 and run up to
                                            ' PMIXActualCount inclusive, unlike the zero-based
                                            ' loops elsewhere.
                                            For PMIXChannel As Integer = 1 To ModelMemory.PMIXActualCount
                                                Dim params(0) As Object
                                                params(0) = PMIXChannel
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        Case "PMIXCurveEnabled", "PMIXCurveMaster", "PMIXCurveSlave", "PMIXCurveSwitch", "PMIXCurveSwitchStickPos", "PMIXCurveLink"
                                            For PMIXCurveChannel As Integer = 1 To ModelMemory.PMIXCurveCount
                                                Dim params(0) As Object
                                                params(0) = (PMIXCurveChannel)
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        Case "PMIXCurvePoint"
                                            For PMIXCurveChannel As Integer = 1 To ModelMemory.PMIXCurveCount
                                                ' Curve points are zero-based, up to
                                                ' brPMIXesCurvePointCount - 1, for each curve from 1
                                                ' to PMIXCurveCount.
                                                For PMIXCurvePoint As Integer = 0 To ModelMemory.brPMIXesCurvePointCount - 1
                                                    Dim params(1) As Object
                                                    params(0) = (PMIXCurveChannel)
                                                    params(1) = (PMIXCurvePoint)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            Next
                                        Case "A_SnapRollValue" 'direction,add values
                                            If ModelMemory.IsAcro Then
                                                For Direction As Integer = 0 To 3
                                                    For AddValue_NoType As Integer = 0 To 2
                                                        Dim params(1) As Object
                                                        params(0) = (Direction)
                                                        params(1) = (AddValue_NoType)
                                                        mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    Next
                                                Next
                                            End If
                                        Case "A_ThrottleNeedlePoint" 'throttle needle point
                                            If ModelMemory.IsAcro Then
                                                For Needleposition As Integer = 0 To 4
                                                    Dim params(0) As Object
                                                    params(0) = (Needleposition)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "H_ThrottleNeedleAccel" 'idle up
                                            If ModelMemory.IsHeli Then
                                                For IdleUpMode As Integer = 0 To 3
                                                    Dim params(0) As Object
                                                    params(0) = (IdleUpMode)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "H_ThrottleNeedlePoint" 'idle up, needle position
                                            If ModelMemory.IsHeli Then
                                                For IdleUpMode As Integer = 0 To 3
                                                    For Needleposition As Integer = 0 To 4
                                                        Dim params(1) As Object
                                                        params(0) = (IdleUpMode)
                                                        params(1) = (Needleposition)
                                                        mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    Next
                                                Next

                                            End If
                                        Case "AuxChannelSwitch"
                                            ' Auxiliary switches start at channel 4 and include
                                            ' ChannelCount itself.
                                            For ChannelCount As Integer = 4 To ModelMemory.ChannelCount
                                                Dim params(0) As Object
                                                params(0) = (ChannelCount)
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        Case "H_OffsetValue"
                                            If ModelMemory.IsHeli Then
                                                For OffsetType As Integer = 0 To ModelMemory.brH_OffsetCount - 1
                                                    For Position As Integer = 0 To 2
                                                        Dim params(1) As Object
                                                        ' The loops run over OffsetType outside and Position
                                                        ' inside, but the arguments go in the order
                                                        ' Position, OffsetType.
                                                        params(0) = (Position)
                                                        params(1) = (OffsetType)
                                                        mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    Next
                                                Next
                                            End If
                                        Case "H_RevoPoint"
                                            If ModelMemory.IsHeli Then
                                                ' Both loops include their upper bound, giving
                                                ' H_IdleUpCount + 1 modes and brH_RevoPointCount + 1
                                                ' points. The point is passed as a Byte rather than
                                                ' an Integer.
                                                For IdleUpMode As Integer = 0 To ModelMemory.H_IdleUpCount
                                                    For RevoSwashPoint As Integer = 0 To ModelMemory.brH_RevoPointCount
                                                        Dim params(1) As Object
                                                        params(0) = IdleUpMode
                                                        params(1) = CByte(RevoSwashPoint)
                                                        mp.Add(pi.GetValue(ModelMemory, params), params)
                                                    Next
                                                Next
                                            End If
                                        Case "H_SwashAFR" 'Groups AB,E1,E2
                                            If ModelMemory.IsHeli Then
                                                For Group As Integer = 0 To 2
                                                    Dim params(0) As Object
                                                    params(0) = Group
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "GyroValue"
                                            If Not ModelMemory.IsGlider Then
                                                For Model As Integer = 0 To ModelMemory.brGyroValuesCount - 1
                                                    Dim params(0) As Object
                                                    params(0) = (Model)
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "H_GovValue"
                                            If ModelMemory.IsHeli Then
                                                For Value As Integer = 0 To 2
                                                    Dim params(0) As Object
                                                    params(0) = Value
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "G3_Offset1Value", "G3_Offset2Value", "G3_Offset3Value"
                                            If ModelMemory.ModelTypeValue = 3 Then 'Glider-2Aile
                                                For Col As Integer = 0 To 5
                                                    Dim params(0) As Object
                                                    params(0) = Col
                                                    mp.Add(pi.GetValue(ModelMemory, params), params)
                                                Next
                                            End If
                                        Case "TrimMapToChannel"
                                            For TrimChannel As Integer = 0 To 3
                                                Dim params(0) As Object
                                                params(0) = TrimChannel
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        Case "ChannelCtl"
                                            For ChannelCount As Integer = 0 To 7
                                                Dim params(0) As Object
                                                params(0) = ChannelCount
                                                mp.Add(pi.GetValue(ModelMemory, params), params)
                                            Next
                                        ' ByteValue and ShortValue match an empty case, so they
                                        ' add no values and never reach the list.
                                        Case "ByteValue", "ShortValue"
                                        Case Else
                                            ' Any other indexed property shows a message naming it
                                            ' and adds nothing, so a new indexed property needs
                                            ' its own case here before it can be copied.
                                            MsgBox("Property: " & pi.Name & " not reset, routine not present!")
                                    End Select
                                End If
                                ' A scalar entry ends up with one value and params set to Nothing.
                                ' An indexed entry has one params array per value.
                                If mp.ValueCount > 0 Then
                                    changeList.Add(mp)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        Return changeList
    End Function

    ''' <summary>
    ''' Copy properties from one model to another.
    ''' </summary>
    ''' <param name="ModelMemory">target memory</param>
    ''' <param name="SourceMemory">source memory</param>
    ''' <returns>True if no errors</returns>
    Public Shared Function CopyMemoryProperties(ByRef ModelMemory As clsMemoryBase, ByVal SourceMemory As clsMemoryBase) As Boolean
        ' Any runtime error jumps to ERROR_HANDLER, which reports it, clears memoryFlag and
        ' resumes at the statement after the failing one. Later properties are still copied, and
        ' the Return below then yields False.
        On Error GoTo ERROR_HANDLER
        Dim memoryFlag As Boolean = True
        ' The list is built from the source's properties and model type, then applied to the
        ' target by property name.
        Dim changeList As ArrayList = GetMemoryProperties(SourceMemory)

        ' Members are looked up on the target's own type, so a name the target does not have fails
        ' in InvokeMember and goes to the error handler.
        Dim t As Type = ModelMemory.GetType()
        For Each p As ModelProperty In changeList
            If p.params Is Nothing Then 'No params required
                Dim args(0) As Object
                ' GetValue returns the stored value through CStr, so the single argument handed to
                ' InvokeMember is a String whatever the property's type.
                args(0) = p.GetValue(0)
                t.InvokeMember(p.Name, System.Reflection.BindingFlags.Public Or _
                    System.Reflection.BindingFlags.NonPublic Or _
                    System.Reflection.BindingFlags.Instance Or _
                    System.Reflection.BindingFlags.SetProperty, _
                    New CustomBinder, ModelMemory, args)
            Else
                ' For an indexed entry, params and values line up by position. Each set gets the
                ' index arguments followed by the value, so an ATV entry with index {3, True} and
                ' value 100 becomes {3, True, "100"}.
                For ValueIndex As Integer = 0 To p.params.Length - 1
                    Dim pLength As Integer = CType(p.params(ValueIndex), Array).Length
                    ' Dim args(pLength) gives pLength + 1 slots, and the extra last slot holds the
                    ' new value, which is where SetProperty expects it.
                    Dim args(pLength) As Object
                    CType(p.params(ValueIndex), Array).CopyTo(args, 0)
                    args(pLength) = p.GetValue(ValueIndex)
                    t.InvokeMember(p.Name, System.Reflection.BindingFlags.Public Or _
                        System.Reflection.BindingFlags.NonPublic Or _
                        System.Reflection.BindingFlags.Instance Or _
                        System.Reflection.BindingFlags.SetProperty, _
                        New CustomBinder, ModelMemory, args)
                Next
            End If
        Next
        ' The Return keeps normal flow from falling into the handler below.
        Return memoryFlag
ERROR_HANDLER:
        MsgBox("Error: " + Err.GetException.ToString, MsgBoxStyle.Exclamation)
        memoryFlag = False
        ' Resume Next continues with the statement after the one that raised the error, inside the
        ' loops, rather than leaving the function.
        Resume Next
    End Function

#End Region
End Class
