''' <summary>
''' Makes CAMPac memory images and files for tests, as the program writes them (frmMain.Save):
''' the layout's ID in bytes 2 and 3, the models back to back from the header's txModelStart, each
''' written through the layout's own class, and the whole dumped 16 bytes a line in hex.
''' </summary>
Public Module TestFiles
    ''' <summary>A new model memory of the layout with this ID (clsMemoryT9CAP for &amp;H701, ...).</summary>
    Public Function Layout(ByVal ID As Short) As clsMemoryBase
        For Each t As Type In GetType(clsMemoryBase).Assembly.GetTypes
            If t.IsSubclassOf(GetType(clsMemoryBase)) AndAlso Not t.IsAbstract Then
                Dim m As clsMemoryBase = CType(Activator.CreateInstance(t), clsMemoryBase)
                If m.IDInfo = ID Then Return m
            End If
        Next
        Throw New ArgumentException("No layout with ID " & ID.ToString("X4"))
    End Function

    ''' <summary>
    ''' The memory image of layout ID holding one model per name, of the model type at the same
    ''' index (0 Acro, 1..3 gliders, &amp;H81.. helis). It ends on a whole line of 16 bytes, at
    ''' least one byte past the last model, as the program's model loop needs.
    ''' </summary>
    Public Function Memory(ByVal ID As Short, ByVal Names() As String, ByVal Types() As Byte) As Byte()
        Dim m As clsMemoryBase = Layout(ID)
        Dim start As Integer = CType(Activator.CreateInstance(m.TXHeaderType, m.MemSize), clsTXHeaderBase).txModelStart
        Dim image(((start + Names.Length * m.MemSize) \ 16) * 16 + 15) As Byte
        image(2) = CByte((ID >> 8) And &HFF)
        image(3) = CByte(ID And &HFF)
        For i As Integer = 0 To Names.Length - 1
            m.Memory = New Byte(m.MemSize - 1) {}
            m.ModelTypeValue = Types(i)
            m.ModelName = Names(i)
            Array.Copy(m.Memory, 0, image, start + i * m.MemSize, m.MemSize)
        Next
        Return image
    End Function

    ''' <summary>
    ''' Writes Memory(ID, Names, Types) as a CAMPac file (.cmp) in the program's Save format and
    ''' returns its path.
    ''' </summary>
    Public Function Campac(ByVal ID As Short, ByVal Names() As String, ByVal Types() As Byte) As String
        Dim image() As Byte = Memory(ID, Names, Types)
        Dim name As String = Path.Combine(Path.GetTempPath, "campedit-" & Guid.NewGuid.ToString("N") & ".cmp")
        Using w As New StreamWriter(name)
            w.WriteLine("CAMPac Editor File - CampEdit.Tests")
            w.WriteLine("*BEGIN* CLONE/CAMPAC DATA")
            For i As Integer = 0 To image.Length - 1 Step 16
                Dim line As String = " " & i.ToString("X4") & ":  "
                For j As Integer = 0 To 15
                    line &= image(i + j).ToString("X2") & "  "
                Next
                w.WriteLine(line)
            Next
            w.WriteLine("*END* CLONE/CAMPAC DATA")
            w.WriteLine()
            w.WriteLine("The following model set-ups were found on the Clone/CAMPac:")
            For i As Integer = 0 To Names.Length - 1
                w.WriteLine((i + 1).ToString.PadLeft(3) & ") " & Names(i))
            Next
        End Using
        Return name
    End Function
End Module
