Imports System.IO

''' <summary>
''' Reads and writes .cml model files. A model file holds one model: a first line naming the
''' transmitter layout and its ID, a line with the model's name and type for the reader, and the
''' model's memory as rows of hex bytes in the same form as a .cmp file:
''' <code>
''' CAMPac Model File - T9CAP/T9CHP, ID=0701
''' Model: CUB, Acro
''' *BEGIN* MODEL DATA
'''  0000:  00  00  00  00  43  55  42 ...
''' *END* MODEL DATA
''' </code>
''' The memory carries the model's type, name and settings; the ID finds its layout on import.
''' </summary>
Friend Class clsImportExport

    Private Const FILE_TITLE As String = "CAMPac Model File"

    ''' <summary>
    ''' Writes the model to FileName. A failure is shown and nothing more is done.
    ''' </summary>
    Friend Shared Sub Export(ByVal ModelMemory As clsMemoryBase, ByVal FileName As String)
        Dim ModelFile As StreamWriter = Nothing
        Try
            ModelFile = New StreamWriter(FileName)
            With ModelFile
                .WriteLine(FILE_TITLE & " - " & ModelMemory.TXName & ", ID=" & ModelMemory.IDInfo.ToString("X4"))
                .WriteLine("Model: " & ModelMemory.ModelName.Trim & ", " & ModelMemory.ModelTypeName)
                .WriteLine("*BEGIN* MODEL DATA")
                Dim Memory() As Byte = ModelMemory.Memory
                Dim sLine As String
                For i As Integer = 0 To Memory.Length - 1 Step 16
                    sLine = " " & i.ToString("X4") & ":  "
                    For j As Integer = i To Math.Min(i + 15, Memory.Length - 1)
                        sLine = sLine & Memory(j).ToString("X2") & "  "
                    Next
                    .WriteLine(sLine)
                Next
                .WriteLine("*END* MODEL DATA")
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Errors._Error)
        Finally
            If Not ModelFile Is Nothing Then ModelFile.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads a model file into a model of the layout it was written from, and closes the stream.
    ''' Throws with ImportError for a file that is not a model file, and with TXInit when the
    ''' file's layout is not loaded or is disabled.
    ''' </summary>
    Friend Shared Function Import(ByVal File As Stream) As clsMemoryBase
        Dim Reader As New StreamReader(File)
        Dim Title As String = Reader.ReadLine
        If Title Is Nothing OrElse Not Title.StartsWith(FILE_TITLE) OrElse Title.LastIndexOf(", ID=") = -1 Then
            Reader.Close()
            Throw New Exception(Warnings.ImportError)
        End If
        Dim ID As Short = Short.Parse(Title.Substring(Title.LastIndexOf(", ID=") + 5).Trim, Globalization.NumberStyles.HexNumber)
        Dim TXInfo As Loader.TXInfo = Loader.GetTXInfoWithID(ID)
        If TXInfo.Type Is Nothing Then
            Reader.Close()
            Throw New Exception(Errors.TXInit & Title.Substring(FILE_TITLE.Length + 3))
        End If

        ' The byte rows are read as a .cmp file's are, from the start; the other lines are not
        ' rows and are passed over. This closes the stream.
        File.Position = 0
        Dim Memory() As Byte = MemHelper.LoadMemoryFile(File, "")
        If Memory.Length < TXInfo.MemSize Then Throw New Exception(Warnings.ImportError)

        Return Loader.InvokeTX(TXInfo.Type, Memory)
    End Function

End Class
