''' <summary>
''' Shows a memory as a hex dump (memory map), two memories side by side with their differing
''' bytes marked (compare), or a saved file's text (view file). In a dump, the status line names
''' the byte at the caret: its address and value, and the model and setting it belongs to.
''' </summary>
Public Class frmMemView

    Private _RegKey As Microsoft.Win32.RegistryKey
    Private _FileName As String
    Private _MainMemory() As Byte
    Private _CompareMemory() As Byte
    Private _TXHeader As TX.clsTXHeaderBase
    Private _ModelClass As TX.clsMemoryBase
    Private _Names() As String
    Private _Capacity As Integer

#Region " Properties "
    Public Property RegKey() As Microsoft.Win32.RegistryKey
        Get
            Return _RegKey
        End Get
        Set(ByVal Value As Microsoft.Win32.RegistryKey)
            _RegKey = Value
        End Set
    End Property

    ''' <summary>
    ''' The file ShowFile reads.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal Value As String)
            _FileName = Value
        End Set
    End Property

    ''' <summary>
    ''' The bytes shown in txtMainMemory.
    ''' </summary>
    Public Property MainMemory() As Byte()
        Get
            Return _MainMemory
        End Get
        Set(ByVal Value As Byte())
            _MainMemory = Value
        End Set
    End Property

    ''' <summary>
    ''' The bytes shown in txtCompareMemory. Once set, each dump marks the bytes that differ from
    ''' the other memory.
    ''' </summary>
    Public Property CompareMemory() As Byte()
        Get
            Return _CompareMemory
        End Get
        Set(ByVal Value As Byte())
            _CompareMemory = Value
        End Set
    End Property

    ''' <summary>
    ''' The header of the memory's transmitter: where the models start, and the names of the
    ''' header bytes.
    ''' </summary>
    Public Property TXHeader() As TX.clsTXHeaderBase
        Get
            Return _TXHeader
        End Get
        Set(ByVal Value As TX.clsTXHeaderBase)
            _TXHeader = Value
        End Set
    End Property

    ''' <summary>
    ''' A model of the memory's layout, whose byte positions name the settings.
    ''' </summary>
    Public Property ModelClass() As TX.clsMemoryBase
        Get
            Return _ModelClass
        End Get
        Set(ByVal Value As TX.clsMemoryBase)
            _ModelClass = Value
        End Set
    End Property

    ''' <summary>
    ''' The model names, in the order the models lie in the memory.
    ''' </summary>
    Public Property Names() As String()
        Get
            Return _Names
        End Get
        Set(ByVal Value As String())
            _Names = Value
        End Set
    End Property

    ''' <summary>
    ''' The size of one model in bytes.
    ''' </summary>
    Public Property Capacity() As Integer
        Get
            Return _Capacity
        End Get
        Set(ByVal Value As Integer)
            _Capacity = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Writes the memory into the text box, 16 bytes a row after the row's address:
    ''' "0010:  AB  CD *EF ...". While both memories are set, a byte that differs from the other
    ''' memory, or that the other memory lacks, is marked with a star.
    ''' </summary>
    Friend Sub ShowMemory(ByVal Memory() As Byte, ByVal Box As TextBox)
        If Memory Is Nothing OrElse Memory.Length = 0 Then
            Box.Text = Warnings.NothingToDisplay
            Return
        End If
        Dim Other() As Byte = Nothing
        If Box Is txtMainMemory Then Other = _CompareMemory
        If Box Is txtCompareMemory Then Other = _MainMemory

        Dim Text As New System.Text.StringBuilder
        For i As Integer = 0 To Memory.Length - 1 Step 16
            If i > 0 Then Text.Append(vbCrLf)
            Text.Append(i.ToString("X4") & ":")
            For j As Integer = i To Math.Min(i + 15, Memory.Length - 1)
                If Not Other Is Nothing AndAlso (j >= Other.Length OrElse Other(j) <> Memory(j)) Then
                    Text.Append(" *")
                Else
                    Text.Append("  ")
                End If
                Text.Append(Memory(j).ToString("X2"))
            Next
        Next
        Box.Text = Text.ToString
    End Sub

    ''' <summary>
    ''' Shows the compare memory beside the main one, and marks the main memory's differing bytes
    ''' too, now that both are known.
    ''' </summary>
    Friend Sub SetDualView()
        Me.Text = "Compare"
        txtCompareMemory.Width = Me.ClientSize.Width \ 2
        txtCompareMemory.Visible = True
        ShowMemory(_MainMemory, txtMainMemory)
    End Sub

    ''' <summary>
    ''' Shows the file's text as it is on disk.
    ''' </summary>
    Friend Sub ShowFile()
        If IO.File.Exists(_FileName) Then
            txtMainMemory.Text = IO.File.ReadAllText(_FileName)
        Else
            txtMainMemory.Text = Warnings.NothingToDisplay
        End If
    End Sub

    Private Sub frmMemView_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        txtCompareMemory.Width = Me.ClientSize.Width \ 2
    End Sub

    ''' <summary>
    ''' The caret was moved in a dump, by mouse or key: names the byte it stands on.
    ''' </summary>
    Private Sub Memory_CaretMoved(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMainMemory.MouseUp, txtMainMemory.KeyUp, txtCompareMemory.MouseUp, txtCompareMemory.KeyUp
        Dim Box As TextBox = CType(sender, TextBox)
        Dim Memory() As Byte = _MainMemory
        If Box Is txtCompareMemory Then Memory = _CompareMemory
        ' A file's text is not a dump.
        If Memory Is Nothing Then Exit Sub

        ' Every row ShowMemory writes has the same length, so the caret's row and column follow
        ' from its position (Mono's GetLineFromCharIndex counts lines from 1, not 0).
        Dim RowLength As Integer = 5 + 16 * 4 + vbCrLf.Length
        Dim Line As Integer = Box.SelectionStart \ RowLength
        Dim Column As Integer = Box.SelectionStart Mod RowLength
        ' A row is 5 characters of address and 4 for each byte: a caret on a byte or just after
        ' it picks that byte.
        Dim Address As Integer = Line * 16 + Math.Min(Math.Max((Column - 6) \ 4, 0), 15)
        If Address >= Memory.Length Then Exit Sub

        lblStatus.Text = "0x" & Address.ToString("X4") & " = 0x" & Memory(Address).ToString("X2") & "   " & DescribeAddress(Address)
    End Sub

    ''' <summary>
    ''' The model and setting at an address, or why there is none.
    ''' </summary>
    Private Function DescribeAddress(ByVal Address As Integer) As String
        If _TXHeader Is Nothing OrElse _ModelClass Is Nothing Then Return Warnings.UnknownMemoryFormat

        If Address < _TXHeader.txModelStart Then
            Return Warnings.NotWithinModel & " (" & _TXHeader.LocationName(Address) & ")"
        End If

        ' Where each model starts: one after the other from txModelStart, or, for a transmitter
        ' with conditions, at the address the header gives each enabled model.
        Dim Starts As New ArrayList
        If _TXHeader.ConditionList Is Nothing Then
            If Not _Names Is Nothing Then
                For i As Integer = 0 To _Names.Length - 1
                    Starts.Add(_TXHeader.txModelStart + i * _Capacity)
                Next
            End If
        Else
            For Each Cond As TX.clsCondition In _TXHeader.ConditionList
                If Cond.ModelEnabled Then Starts.Add(Cond.ModelAddress)
            Next
        End If

        For i As Integer = 0 To Starts.Count - 1
            If Address >= Starts(i) AndAlso Address < Starts(i) + _Capacity Then
                ' Gives e.g. " (Reverse)", " (Trim2)" for the second byte of Trim, and "?" or ""
                ' when no setting lies at or up to seven bytes before the position.
                Dim Setting As String = TX.Helper.FindPropertyNameFromMemPos(_ModelClass, Address - Starts(i))
                If Setting = "" Or Setting = "?" Then Setting = ": " & Warnings.UnknownSetting
                Return Words.Model & " " & (i + 1).ToString & " - " & _Names(i).Trim & Setting
            End If
        Next
        Return Warnings.NotWithinModel
    End Function

End Class
