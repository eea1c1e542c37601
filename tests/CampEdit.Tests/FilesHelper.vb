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

    ''' <summary>A memory image of layout ID with one model per name, of the type at the same index.</summary>
    Public Function MemoryOf(ByVal ID As Short, ByVal Names() As String, ByVal Types() As Byte) As Byte()
        Dim tx As Loader.TXInfo = Loader.GetTXInfoWithID(ID)
        Dim m As clsMemoryBase = Loader.InvokeTX(tx.Type, New Byte(tx.MemSize) {})
        Dim start As Integer = tx.TXHeader.txModelStart
        Dim result(((start + Names.Length * m.MemSize) \ 16) * 16 + 15) As Byte
        result(2) = CByte(ID >> 8)
        result(3) = CByte(ID And &HFF)
        For i As Integer = 0 To Names.Length - 1
            m.Memory = New Byte(m.MemSize) {}
            m.ModelTypeValue = Types(i)
            m.ModelName = Names(i)
            Array.Copy(m.Memory, 0, result, start + i * m.MemSize, m.MemSize)
        Next
        Return result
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
