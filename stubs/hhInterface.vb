' Stand-in for the CAMPac USB interface and the memory module plugged into it (a device). The
' module's memory is kept in the file that the environment variable CAMPEDIT_MODULE names, so
' what the program writes can be read back. No variable or no such file: no interface. An empty
' file: an interface with no module. The file's length gives the module's size: a 32 KiB file is
' a 256k module holding four banks of 8 KiB. The bank, the module's power and the LED are kept
' here. A write the file refuses fails as a write to the module would. A handle closed with
' USBRoutines.usb_close no longer answers until GetUSBDevice opens the interface again.
Imports System.IO

''' <summary>
''' The interface and its module. Every call but GetUSBDevice needs the interface opened (hhUSB
''' set from GetUSBDevice) and its file there; the module answers only while its power is on.
''' </summary>
Friend Class hhInterface

    ''' <summary>
    ''' Handle of the opened interface: the program keeps here what GetUSBDevice returns.
    ''' </summary>
    Friend Shared hhUSB As IntPtr

    Private Const BankSize As Integer = 8192

    ' Set by GetUSBDevice, cleared by Close
    Private Shared _Open As Boolean
    Private Shared _Bank As Integer = 1
    Private Shared _Power As Boolean = True
    ' 0 off; 1 and 2 are the LED's two colours
    Private Shared _LED As Integer

    Private Shared Function FileName() As String
        Return Environment.GetEnvironmentVariable("CAMPEDIT_MODULE")
    End Function

    Private Shared Function Attached() As Boolean
        Return _Open AndAlso hhUSB <> IntPtr.Zero AndAlso File.Exists(FileName)
    End Function

    ''' <summary>
    ''' Bytes of the module's memory, 0 when no module answers.
    ''' </summary>
    Private Shared Function ModuleLength() As Long
        If Not Attached() OrElse Not _Power Then Return 0
        Return New FileInfo(FileName).Length
    End Function

    ''' <summary>
    ''' Where the bank in use starts in the file: only a 256k module has banks.
    ''' </summary>
    Private Shared Function Offset() As Integer
        If GetSize() = 256 Then Return (_Bank - 1) * BankSize
        Return 0
    End Function

    ''' <summary>
    ''' Opens the interface: a handle, or IntPtr.Zero when there is none. Plugging it in powers
    ''' the module on.
    ''' </summary>
    Friend Shared Function GetUSBDevice() As IntPtr
        If Not File.Exists(FileName) Then Return IntPtr.Zero
        _Power = True
        _Open = True
        Return New IntPtr(1)
    End Function

    ''' <summary>
    ''' Closes the interface's handle (USBRoutines.usb_close).
    ''' </summary>
    Friend Shared Sub Close()
        _Open = False
    End Sub

    ''' <summary>
    ''' The module's size in kbits (bytes / 128: 2 KiB is 16k, 4 KiB 32k, 8 KiB 64k, 32 KiB 256k),
    ''' -1 when no module answers.
    ''' </summary>
    Friend Shared Function GetSize() As Integer
        Dim Length As Long = ModuleLength()
        If Length = 0 Then Return -1
        Return CInt(Length \ 128)
    End Function

    ''' <summary>
    ''' Bytes of the bank in use: 8 KiB on a 256k module, the whole memory on the others; -1 when
    ''' no module answers.
    ''' </summary>
    Friend Shared Function GetBitSize() As Integer
        Dim Size As Integer = GetSize()
        If Size = -1 Then Return -1
        If Size = 256 Then Return BankSize
        Return CInt(ModuleLength())
    End Function

    ''' <summary>
    ''' The bank in use, 1 to 4, on a 256k module; -1 otherwise.
    ''' </summary>
    Friend Shared Function GetBank() As Integer
        If GetSize() <> 256 Then Return -1
        Return _Bank
    End Function

    Friend Shared Function SetBank(ByVal Bank As Integer) As Boolean
        If GetSize() <> 256 OrElse Bank < 1 OrElse Bank > 4 Then Return False
        _Bank = Bank
        Return True
    End Function

    ''' <summary>
    ''' Switches the module's power. The bank is kept across a power cycle.
    ''' </summary>
    Friend Shared Function SetI2CPower(ByVal PowerOn As Boolean) As Boolean
        If Not Attached() Then Return False
        _Power = PowerOn
        Return True
    End Function

    ''' <summary>
    ''' False when the interface no longer answers.
    ''' </summary>
    Friend Shared Function UserLED(ByVal Colour As Integer) As Boolean
        If Not Attached() Then Return False
        _LED = Colour
        Return True
    End Function

    ''' <summary>
    ''' Nothing reads the bank in use. An array is written to it, as much as fits, and the bank is
    ''' read back: a module smaller or larger than the array returns fewer or more bytes. Nothing
    ''' when no module answers or the file can't be read or written.
    ''' </summary>
    Friend Shared Function USBReadWrite(ByVal Memory As Byte()) As Byte()
        Dim BitSize As Integer = GetBitSize()
        If BitSize = -1 Then Return Nothing
        Dim Access As FileAccess = FileAccess.Read
        If Memory IsNot Nothing Then Access = FileAccess.ReadWrite
        Try
            Using Stream As New FileStream(FileName, FileMode.Open, Access)
                Stream.Position = Offset()
                If Memory IsNot Nothing Then
                    Stream.Write(Memory, 0, Math.Min(Memory.Length, BitSize))
                    Stream.Position = Offset()
                End If
                Dim Result(BitSize - 1) As Byte
                Stream.Read(Result, 0, BitSize)
                Return Result
            End Using
        Catch ex As IOException
            Return Nothing
        Catch ex As UnauthorizedAccessException
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' A byte of the bank in use. The address wraps at BitSize as a memory chip's does (the
    ''' program's random test address can be BitSize itself). 0 when no module answers.
    ''' </summary>
    Friend Shared Function ReadByte(ByVal Address As Integer, ByVal BitSize As Integer) As Byte
        If GetBitSize() = -1 Then Return 0
        Try
            Using Stream As New FileStream(FileName, FileMode.Open, FileAccess.Read)
                Stream.Position = Offset() + Address Mod BitSize
                Return CByte(Stream.ReadByte)
            End Using
        Catch ex As IOException
            Return 0
        Catch ex As UnauthorizedAccessException
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Writes a byte of the bank in use, the address wrapping as in ReadByte.
    ''' </summary>
    Friend Shared Function WriteByte(ByVal Address As Integer, ByVal Value As Byte) As Boolean
        Dim BitSize As Integer = GetBitSize()
        If BitSize = -1 Then Return False
        Try
            Using Stream As New FileStream(FileName, FileMode.Open, FileAccess.Write)
                Stream.Position = Offset() + Address Mod BitSize
                Stream.WriteByte(Value)
            End Using
            Return True
        Catch ex As IOException
            Return False
        Catch ex As UnauthorizedAccessException
            Return False
        End Try
    End Function

End Class
