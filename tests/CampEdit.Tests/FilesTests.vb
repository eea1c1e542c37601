''' <summary>
''' The file jobs of the main window: open, recent files, drop, save, close, demo,
''' exit, and the files it refuses.
''' </summary>
Public Class FilesTests
    Private Shared ReadOnly Names() As String = {"CUB", "GLIDER", "HELI"}
    Private Shared ReadOnly Types() As Byte = {0, 1, &H81}

    ''' <summary>
    ''' Each layout's file, and a .rom file, fills the model list and the status bar; the toolbar
    ''' button opens as the menu does, and the filter picked is kept for the next Open.
    ''' </summary>
    <Fact>
    Public Sub OpenFillsModelListAndStatusBar()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   ' the .rom file's one model ends where the file ends
                   Dim romFile As String = Rom(MemoryOf(&H701S, {"ROM"}, {0}, &HA + 330))
                   Try
                       For Each id As Short In {&H400S, &H402S, &H701S, &H702S}
                           Key.SetValue("Warn" & Loader.GetTXInfoWithID(id).NameWithDLL, True)
                           Dim name As String = Campac(MemoryOf(id, Names, Types))
                           OpenFile(f, name)
                           Assert.Equal(Names, Models(f))
                           Assert.Equal(name, f.sbpFilename.Text)
                           Assert.Equal(MemoryOf(id, Names, Types).Length & " " & Words.Bytes, f.sbpSize.Text)
                           Assert.Equal("3 " & Words.Memories, f.sbpMemories.Text)
                           Assert.Equal(Loader.GetTXInfoWithID(id).Name, f.sbpTXType.Text)
                           ' the icon drawn beside each model: Acro, Glider, Heli
                           Assert.Equal({0, 1, 2}, Enumerable.Range(0, 3).Select(Function(i) CInt(UI.Invoke(f, "GetModelIcon", UI.Invoke(f, "GetModelType", i)))).ToArray)
                       Next
                       UI.FileAnswers.Enqueue(romFile)
                       UI.FilterAnswers.Enqueue(4)
                       UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(f.tbbOpen))
                       Assert.Equal({"ROM"}, Models(f))
                       Assert.Equal(romFile, f.sbpFilename.Text)
                   Finally
                       CloseMain(f)
                   End Try
                   f = NewMain()
                   Try
                       OpenFile(f, romFile)
                       Assert.Equal(4, f.OpenFileDialog1.FilterIndex)
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Files opened and saved go first in the recent-files menu, and its items open them.
    ''' </summary>
    <Fact>
    Public Sub RecentFilesMenuOpensOpenedAndSavedFiles()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       Dim first As String = Campac(MemoryOf(&H701S, {"FIRST"}, {0}))
                       Dim saved As String = Path.Combine(Path.GetDirectoryName(first), "saved.cmp")
                       OpenFile(f, first)
                       UI.FileAnswers.Enqueue(saved)
                       f.mnuSaveAs.PerformClick()
                       Assert.Equal({"1. " & saved, "2. " & first}, f.mnuRecentFiles.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).Take(2).ToArray)
                       f.mnuRecentFiles.MenuItems(1).PerformClick()
                       Assert.Equal(first, f.sbpFilename.Text)
                       Assert.Equal({"FIRST"}, Models(f))
                       Assert.Equal("1. " & first, f.mnuRecentFiles.MenuItems(0).Text)
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The recent files are kept in the registry when the window closes; at the next start the
    ''' menu lists them and, with OpenLastFile on, the last one is opened.
    ''' </summary>
    <Fact>
    Public Sub RecentFilesAndLastFileKeptAcrossStarts()
        UI.Run(Sub()
                   Dim name As String = Campac(MemoryOf(&H701S, Names, Types))
                   Dim f As frmMain = NewMain()
                   OpenFile(f, name)
                   f.Close()
                   Assert.Equal(name, Key.GetValue("File0"))
                   f = NewMain(OpenLastFile:=True)
                   Try
                       Assert.Equal("1. " & name, f.mnuRecentFiles.MenuItems(0).Text)
                       Assert.Equal(name, f.sbpFilename.Text)
                       Assert.Equal(Names, Models(f))
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A file dropped on the window is taken (copy) and opened; one that can't be read gives the
    ''' error, and the open file stays.
    ''' </summary>
    <Fact>
    Public Sub DroppedFileIsOpened()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       Dim name As String = Campac(MemoryOf(&H702S, Names, Types))
                       Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {name}), 0, 10, 10, DragDropEffects.All, DragDropEffects.None)
                       UI.Invoke(f, "frmMain_DragEnter", f, drop)
                       Assert.Equal(DragDropEffects.Copy, drop.Effect)
                       UI.Invoke(f, "frmMain_DragDrop", f, drop)
                       Assert.Equal(name, f.sbpFilename.Text)
                       Assert.Equal(Names, Models(f))

                       UI.Messages.Clear()
                       Dim bad As String = TempFile(".rom", "1", "2", "3", "4", "5", "256")
                       UI.Invoke(f, "frmMain_DragDrop", f, New DragEventArgs(New DataObject(DataFormats.FileDrop, {bad}), 0, 10, 10, DragDropEffects.All, DragDropEffects.None))
                       Dim overflow As String = Assert.Throws(Of OverflowException)(Function() Byte.Parse("256")).Message
                       Assert.Equal({Errors._Error & ": " & overflow}, UI.Messages)
                       Assert.Equal(name, UI.Field(f, "_FileName"))
                       Assert.Equal(Names, Models(f))
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Save As asks for a name and writes the CAMPac text format there; opened again it gives the
    ''' same bytes and models. Save then writes to that name without asking.
    ''' </summary>
    <Fact>
    Public Sub SaveAsWritesCampacFormatThatOpensTheSame()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       Dim original As String = Rom(MemoryOf(&H701S, Names, Types))
                       Dim saved As String = Path.Combine(Path.GetDirectoryName(original), "saved.cmp")
                       OpenFile(f, original)
                       UI.FileAnswers.Enqueue(saved)
                       f.mnuSaveAs.PerformClick()
                       Assert.Equal(saved, f.sbpFilename.Text)
                       Dim lines() As String = File.ReadAllLines(saved)
                       Assert.StartsWith("CAMPac Editor File - CampEdit.Tests Version ", lines(0))
                       Assert.Equal("*BEGIN* CLONE/CAMPAC DATA", lines(1))
                       Assert.Equal(" 0000:  00  00  07  01  00  00  00  00  00  00  00  00  00  00  43  55  ", lines(2))
                       Assert.Equal({"*END* CLONE/CAMPAC DATA", "", "The following model set-ups were found on the Clone/CAMPac:", "  1) CUB      PCM  Acro", "  2) GLIDER   PCM  Glid 1Flap", "  3) HELI     PCM  Heli SWH1"}, lines.Skip(lines.Length - 6).ToArray)
                       Dim bytes() As Byte = MemHelper.LoadMemoryFile(File.OpenRead(original), original)
                       OpenFile(f, saved)
                       Assert.Equal(bytes, UI.Field(f, "_Memory"))
                       Assert.Equal(Names, Models(f))
                       File.Delete(saved)
                       f.mnuSave.PerformClick()
                       Assert.Equal(bytes, MemHelper.LoadMemoryFile(File.OpenRead(saved), saved))
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Memory read from a module has no file name: Save goes through Save As.</summary>
    <Fact>
    Public Sub ModuleMemorySavesThroughSaveAs()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim saved As String = Plug(MemoryOf(&H701S, Names, Types, 2048)) & ".cmp"
                   Try
                       hhInterface.hhUSB = hhInterface.GetUSBDevice
                       f.mnuReadInterface.PerformClick()
                       Assert.Equal("", f.sbpFilename.Text)
                       Assert.Equal(Names, Models(f).Take(3).ToArray)
                       Assert.True(f.mnuSave.Enabled)
                       UI.FileAnswers.Enqueue(saved)
                       f.mnuSave.PerformClick()
                       Assert.Equal(saved, f.sbpFilename.Text)
                       Assert.Equal(MemoryOf(&H701S, Names, Types, 2048), MemHelper.LoadMemoryFile(File.OpenRead(saved), saved))
                   Finally
                       Environment.SetEnvironmentVariable("CAMPEDIT_MODULE", Nothing)
                       hhInterface.hhUSB = IntPtr.Zero
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Close asks to store a changed model and to save the changed file, then empties the window
    ''' and turns off what needs a memory: Save and the memory views.
    ''' </summary>
    <Fact>
    Public Sub CloseAsksThenEmptiesTheWindow()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       Dim name As String = Campac(MemoryOf(&H701S, Names, Types))
                       Dim before As String = File.ReadAllText(name)
                       OpenFile(f, name)
                       f.cbMemories.SelectedIndex = 0
                       UI.Invoke(f, "tcCommon_Edited")
                       UI.Messages.Clear()
                       UI.Answers.Enqueue(DialogResult.Yes)
                       UI.Answers.Enqueue(DialogResult.No)
                       f.mnuClose.PerformClick()
                       Assert.Equal({Warnings.Warning & ": " & Warnings.AskStore, "CampEdit: " & Warnings.AskFileSave}, UI.Messages)
                       Assert.Empty(Models(f))
                       Assert.Equal("", f.sbpFilename.Text & f.sbpSize.Text & f.sbpMemories.Text & f.sbpTXType.Text)
                       Assert.False(f.mnuClose.Enabled Or f.mnuSave.Enabled Or f.mnuViewMemoryMap.Enabled Or f.tbbViewMemoryMap.Enabled Or f.mnuCompare.Enabled Or f.tbbCompare.Enabled)
                       Assert.Equal(before, File.ReadAllText(name))
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A file named demo.cmp starts the tour: Timer2 selects a model, then steps through its tabs.
    ''' The Demo button stops and restarts it.
    ''' </summary>
    <Fact>
    Public Sub DemoFileRunsTheTourAndDemoButtonStopsIt()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       OpenFile(f, Campac(MemoryOf(&H701S, Names, Types), "demo.cmp"))
                       Assert.True(f.tbbDemo.Visible)
                       Assert.True(f.Timer2.Enabled)
                       ' The tour's ticks are given one at a time, so a slow machine can't skip past a step.
                       f.Timer2.Enabled = False
                       UI.Invoke(f, "Timer2_Tick", f.Timer2, EventArgs.Empty)
                       Assert.Equal(0, f.cbMemories.SelectedIndex)
                       UI.Invoke(f, "Timer2_Tick", f.Timer2, EventArgs.Empty)
                       Assert.Equal(1, f.ctlTabInfo.tcCommon.SelectedIndex)
                       f.Timer2.Enabled = True
                       UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(f.tbbDemo))
                       Assert.False(f.Timer2.Enabled)
                       UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(f.tbbDemo))
                       Assert.True(f.Timer2.Enabled)
                   Finally
                       f.Timer2.Enabled = False
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Exit asks to save the changed file, saves it, and closes the main window.</summary>
    <Fact>
    Public Sub ExitAsksToSaveThenEnds()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim name As String = Campac(MemoryOf(&H701S, Names, Types))
                   OpenFile(f, name)
                   f.cbMemories.SelectedIndex = 0
                   UI.Invoke(f, "tcCommon_Edited")
                   f.mnuStore.PerformClick()
                   UI.Messages.Clear()
                   UI.Answers.Enqueue(DialogResult.Yes)
                   f.mnuExit.PerformClick()
                   Assert.Equal({"CampEdit: " & Warnings.AskFileSave}, UI.Messages)
                   Assert.StartsWith("CAMPac Editor File - CampEdit.Tests", File.ReadAllLines(name)(0))
                   Assert.True(f.IsDisposed)
                   CloseMain(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Files Open refuses: a transmitter ID no layout knows (the "not supported" message, no
    ''' models), a file too short for a header (the "wrong file" message), and a .rom file with a
    ''' value out of a byte's range (the error, and the open file stays).
    ''' </summary>
    <Fact>
    Public Sub OpenRefusesUnknownShortAndBadFiles()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       UI.Messages.Clear()
                       Dim unknown() As Byte = MemoryOf(&H701S, Names, Types)
                       unknown(2) = &H12
                       unknown(3) = &H34
                       OpenFile(f, Campac(unknown))
                       Assert.Empty(Models(f))
                       Assert.Equal("Unknown TX", f.sbpTXType.Text)
                       Assert.Equal({"CampEdit: " & Info.TXType & " 1234 " & Warnings.NotSupportedOrDisabled}, UI.Messages)

                       UI.Messages.Clear()
                       Dim tooShort As String = TempFile(".cmp", " 0000:  00  00  07")
                       OpenFile(f, tooShort)
                       Assert.Equal(tooShort, f.sbpFilename.Text)
                       Assert.Empty(Models(f))
                       Assert.Equal({Errors._Error & ": " & Errors.WrongFile & vbCr & Errors.NoModelInfo}, UI.Messages)

                       Dim good As String = Campac(MemoryOf(&H701S, Names, Types))
                       OpenFile(f, good)
                       UI.Messages.Clear()
                       Dim lines() As String = File.ReadAllLines(Rom(MemoryOf(&H701S, Names, Types)))
                       lines(9) = "256"
                       OpenFile(f, TempFile(".rom", lines))
                       Dim overflow As String = Assert.Throws(Of OverflowException)(Function() Byte.Parse("256")).Message
                       Assert.Equal({Errors._Error & ": " & overflow}, UI.Messages)
                       Assert.Equal(good, f.sbpFilename.Text)
                       Assert.Equal(Names, Models(f))
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub
End Class
