Imports Microsoft.Win32

''' <summary>
''' The main window as the file tests start it, and the files they open.
''' </summary>
Public Module FilesHelper
    ''' <summary>
    ''' The program's registry key as frmMain_Load names it, after the entry assembly (CampEdit in
    ''' the program, the test host CampEdit.Tests here).
    ''' </summary>
    Public Function Key() As RegistryKey
        Return Registry.CurrentUser.CreateSubKey("Software\SYSALIX\" & Reflection.Assembly.GetEntryAssembly.GetName.Name)
    End Function

    ''' <summary>
    ''' A new frmMain, shown (its Load runs), with OpenLastFile off unless asked for. Its Timer1,
    ''' which polls the USB interface, is stopped: no file job needs it.
    ''' </summary>
    Public Function NewMain(Optional ByVal OpenLastFile As Boolean = False) As frmMain
        Key.SetValue("OpenLastFile", OpenLastFile)
        Dim f As New frmMain
        f.Show()
        f.Timer1.Enabled = False
        Return f
    End Function

    ''' <summary>Closes the window and forgets the recent files it kept, so no later start opens them.</summary>
    Public Sub CloseMain(ByVal f As frmMain)
        f.Close()
        Key.DeleteValue("FileCount", False)
        Key.DeleteValue("OpenLastFile", False)
    End Sub

    ''' <summary>Opens the file through File > Open, as a user picks it in the dialog.</summary>
    Public Sub OpenFile(ByVal f As frmMain, ByVal Name As String)
        UI.FileAnswers.Enqueue(Name)
        f.mnuOpen.PerformClick()
    End Sub

    ''' <summary>The texts of the model list.</summary>
    Public Function Models(ByVal f As frmMain) As String()
        Return f.cbMemories.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>
    ''' Runs Action on the first form of type T that shows (a modal one too) while the returned timer
    ''' runs; disposing it stops the watch.
    ''' </summary>
    Public Function WhenShown(Of T As Form)(ByVal Action As Action(Of T)) As Timer
        Dim watch As New Timer With {.Interval = 20}
        AddHandler watch.Tick, Sub()
                                   Dim shown As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible)
                                   If shown Is Nothing Then Return
                                   watch.Stop()
                                   Action(shown)
                               End Sub
        watch.Start()
        Return watch
    End Function

    ''' <summary>Lets timers and messages run until Done is true (True) or ten seconds pass (False).</summary>
    Public Function PumpUntil(ByVal Done As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until Done()
            If Date.Now > until Then Return False
            UI.Pump(20)
        Loop
        Return True
    End Function

    ''' <summary>Writes the lines to a new temporary file with the given name or extension; returns its path.</summary>
    Public Function TempFile(ByVal Name As String, ByVal ParamArray Lines() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath, "campedit-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        If Name.StartsWith(".") Then Name = "file" & Name
        File.WriteAllLines(Path.Combine(folder, Name), Lines)
        Return Path.Combine(folder, Name)
    End Function

    ''' <summary>The image as a .rom file: five header lines, then one decimal line a byte.</summary>
    Public Function Rom(ByVal Image() As Byte) As String
        Return TempFile(".rom", {"1", "2", "3", "4", "5"}.Concat(Image.Select(Function(b) b.ToString)).ToArray)
    End Function

    ''' <summary>
    ''' A memory image of the models (made by TabFiles.Model, so no layout need be loaded): one
    ''' after the other from their layout's header's end, the layout's ID in bytes 2 and 3 (and for
    ''' a header with conditions, model 1 enabled in byte 11); Size bytes long when given, the bytes
    ''' after the models Fill.
    ''' </summary>
    Public Function MemoryOf(ByVal Models() As clsMemoryBase, Optional ByVal Size As Integer = 0, Optional ByVal Fill As Byte = 0) As Byte()
        Dim m As clsMemoryBase = Models(0)
        Dim start As Integer = TabFiles.Start(m)
        Dim used As Integer = start + Models.Length * m.MemSize
        Dim result() As Byte = Enumerable.Repeat(Fill, If(Size > 0, Size, (used \ 16) * 16 + 16)).ToArray
        Array.Clear(result, 0, used)
        result(2) = CByte((m.IDInfo >> 8) And &HFF)
        result(3) = CByte(m.IDInfo And &HFF)
        If m.ConditionTX Then result(11) = 1
        For i As Integer = 0 To Models.Length - 1
            Array.Copy(Models(i).Memory, 0, result, start + i * m.MemSize, m.MemSize)
        Next
        Return result
    End Function

    ''' <summary>The image of layout ID with one model per name, of the type at the same index.</summary>
    Public Function MemoryOf(ByVal ID As Short, ByVal Names() As String, ByVal Types() As Byte, Optional ByVal Size As Integer = 0, Optional ByVal Fill As Byte = 0) As Byte()
        Return MemoryOf(Enumerable.Range(0, Names.Length).Select(Function(i) TabFiles.Model(ID, Types(i), Names(i))).ToArray, Size, Fill)
    End Function

    ''' <summary>The image as a CAMPac file (hex dump between *BEGIN* and *END*) with the given name or extension.</summary>
    Public Function Campac(ByVal Image() As Byte, Optional ByVal Name As String = ".cmp") As String
        Dim lines As New List(Of String) From {"CAMPac Editor File", "*BEGIN* CLONE/CAMPAC DATA"}
        For i As Integer = 0 To Image.Length - 1 Step 16
            lines.Add(" " & i.ToString("X4") & ":  " & String.Join("  ", Image.Skip(i).Take(16).Select(Function(b) b.ToString("X2"))))
        Next
        lines.Add("*END* CLONE/CAMPAC DATA")
        Return TempFile(Name, lines.ToArray)
    End Function
End Module
