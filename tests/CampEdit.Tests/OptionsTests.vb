Imports Microsoft.Win32

''' <summary>
''' View &gt; Options, the notes of a layout, Help &gt; About and Contents, and the file associations,
''' from the main window as the program starts it. The settings key is the test host's
''' (FilesHelper.Key); each test takes out again what it wrote there.
''' </summary>
Public Class OptionsTests
    ''' <summary>
    ''' The text under which the T9CAP layout appears in the Options list of layouts; the first test
    ''' also deletes a setting of this name in its Finally, next to the Settings, so that unticking
    ''' the layout does not outlast the test.
    ''' </summary>
    Private Const T9CAP As String = "T9CAP/T9CHP, ID=0701, DLL=CampEdit.TX.Base"
    ''' <summary>
    ''' The names of the values the Options dialog may write to the settings key; tests delete each
    ''' of them afterwards so that later tests start from the program's defaults.
    ''' </summary>
    Private Shared ReadOnly Settings() As String = {"AutoUpdate", "OpenLastFile", "DisplayImages", "TestModule", "PrintGraphs", "PrintMarginL", "PrintMarginR", "PrintMarginT", "PrintMarginB", "Landscape"}

    ''' <summary>
    ''' OK in Options writes the chosen values, and the next Options shows them again; Cancel writes
    ''' nothing; a file of a layout left unticked loads no models.
    ''' </summary>
    <Fact>
    Public Sub OptionsRoundTripThroughTheRegistryAndAnUntickedLayoutOpensNoFile()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim name As String = Campac(MemoryOf(&H701, {"CUB"}, {0}))
                   Try
                       ' The queued handler gets the frmOptions that mnuOptions_Click opens, turns
                       ' images off, sets the left margin to 40, picks portrait, unticks T9CAP and
                       ' presses OK.
                       UI.FormAnswers.Enqueue(Sub(d As frmOptions)
                                                  d.chkImages.Checked = False
                                                  d.nudMarginL.Value = 40
                                                  d.rbPortrait.Checked = True
                                                  d.clbTXs.SetItemChecked(d.clbTXs.Items.IndexOf(T9CAP), False)
                                                  d.btnOkay.PerformClick()
                                              End Sub)
                       UI.Invoke(f, "mnuOptions_Click", f, EventArgs.Empty)
                       ' Constants.ShowImages is already False once the dialog closes, so OK
                       ' applies this option at once.
                       Assert.False(Constants.ShowImages)

                       Dim shown As String = Nothing
                       Dim autoUpdate As Object = Key.GetValue("AutoUpdate")
                       UI.FormAnswers.Enqueue(Sub(d As frmOptions)
                                                  ' shown reads back what the first dialog stored:
                                                  ' images False, margin 40, landscape False (portrait
                                                  ' was picked) and T9CAP unticked, which gives "False
                                                  ' 40 False False".
                                                  shown = d.chkImages.Checked & " " & d.nudMarginL.Value & " " & d.rbLandscape.Checked & " " & d.clbTXs.GetItemChecked(d.clbTXs.Items.IndexOf(T9CAP))
                                                  ' AutoUpdate is toggled only to prove that Cancel
                                                  ' drops it: the registry value read before the
                                                  ' dialog must still be there afterwards.
                                                  d.chkAutoUpdate.Checked = Not d.chkAutoUpdate.Checked
                                                  d.btnCancel.PerformClick()
                                              End Sub)
                       UI.Invoke(f, "mnuOptions_Click", f, EventArgs.Empty)
                       Assert.Equal("False 40 False False", shown)
                       Assert.Equal(autoUpdate, Key.GetValue("AutoUpdate"))

                       ' The CUB file is a T9CAP (&H701) memory, so with that layout unticked the
                       ' last message names type 0701 as not supported or disabled, and cbMemories
                       ' stays empty.
                       OpenFile(f, name)
                       Assert.Contains(Info.TXType & " 0701 " & Warnings.NotSupportedOrDisabled, UI.Messages.Last)
                       Assert.Equal(0, f.cbMemories.Items.Count)
                   Finally
                       CloseMain(f)
                       For Each value As String In Settings.Concat({T9CAP})
                           Key.DeleteValue(value, False)
                       Next
                       ' The layouts are loaded again from the key after the values are deleted,
                       ' so T9CAP is enabled again for other tests.
                       Loader.LoadTXTypes(Application.StartupPath, Key)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenLastFileOffOpensNothingAtStart()
        UI.Run(Sub()
                   ' The main window starts with OpenLastFile on. Opening CUB, closing and showing
                   ' a new frmMain brings the same file back, as sbpFilename shows.
                   Dim f As frmMain = NewMain(OpenLastFile:=True)
                   Dim name As String = Campac(MemoryOf(&H701, {"CUB"}, {0}))
                   Try
                       OpenFile(f, name)
                       f.Close()
                       f = New frmMain
                       f.Show()
                       Assert.Equal(name, f.sbpFilename.Text)
                       ' Unticking Open Last File and pressing OK is enough for the next new
                       ' frmMain to show no file name and to hold no _Memory.
                       UI.FormAnswers.Enqueue(Sub(d As frmOptions)
                                                  d.chkOpenLast.Checked = False
                                                  d.btnOkay.PerformClick()
                                              End Sub)
                       UI.Invoke(f, "mnuOptions_Click", f, EventArgs.Empty)
                       f.Close()
                       f = New frmMain
                       f.Show()
                       Assert.Equal("", f.sbpFilename.Text)
                       Assert.Null(UI.Field(f, "_Memory"))
                   Finally
                       CloseMain(f)
                       For Each value As String In Settings
                           Key.DeleteValue(value, False)
                       Next
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The T8UAP and T8UAFS layouts carry notes, the T9CAP none. In Options, Notes opens a layout's
    ''' notes; told there not to show them again, they no longer come up when a file of that
    ''' layout is opened, while another layout's still do, before its models load.
    ''' </summary>
    <Fact>
    Public Sub NotesOfALayoutShowUntilToldNotTo()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim t8uap As String = Campac(MemoryOf(&H400, {"CUB"}, {0}))
                   Dim t8uafs As String = Campac(MemoryOf(&H402, {"CUB"}, {0}))
                   ' forget deletes every setting whose name starts with "Warn". It runs before
                   ' and after the test, so a don't-show choice made here or in an earlier run
                   ' cannot hide the notes.
                   Dim forget As Action = Sub()
                                              For Each value As String In Key.GetValueNames.Where(Function(v) v.StartsWith("Warn"))
                                                  Key.DeleteValue(value)
                                              Next
                                          End Sub
                   forget()
                   Try
                       Dim notes As New List(Of String)
                       UI.FormAnswers.Enqueue(Sub(d As frmOptions)
                                                  ' With T9CAP selected the Notes button is disabled,
                                                  ' recorded as "T9CAP False". Selecting T8UAP and
                                                  ' pressing Notes opens a frmNotes, which the next
                                                  ' queued handler answers.
                                                  d.clbTXs.SelectedIndex = d.clbTXs.Items.IndexOf(T9CAP)
                                                  notes.Add("T9CAP " & d.btnNotes.Enabled)
                                                  d.clbTXs.SelectedIndex = d.clbTXs.Items.IndexOf("T8UAP, ID=0400, DLL=CampEdit.TX.Base")
                                                  d.btnNotes.PerformClick()
                                                  d.btnCancel.PerformClick()
                                              End Sub)
                       UI.FormAnswers.Enqueue(Sub(d As frmNotes)
                                                  notes.Add(d.lblInfoLbl.Text & ": " & d.Note)
                                                  ' Ticking chkDontShow for the T8UAP notes is what
                                                  ' keeps them from coming up when the T8UAP file is
                                                  ' opened below.
                                                  d.chkDontShow.Checked = True
                                                  d.btnOk.PerformClick()
                                              End Sub)
                       UI.Invoke(f, "mnuOptions_Click", f, EventArgs.Empty)

                       Dim opened As New List(Of String)
                       UI.FormAnswers.Enqueue(Sub(d As frmNotes)
                                                  ' Only one frmNotes is expected, for the T8UAFS
                                                  ' file; the T8UAP file opens without one.
                                                  ' Models(f).Length is 0 at that moment, which shows
                                                  ' that the notes come before the models load.
                                                  opened.Add(d.Note & " " & Models(f).Length)
                                                  d.btnOk.PerformClick()
                                              End Sub)
                       OpenFile(f, t8uafs)
                       OpenFile(f, t8uap)
                       Assert.Equal({"T9CAP False", Words.Notes4TX & " T8UAP, ID=0400, DLL=CampEdit.TX.Base: Glider routines incomplete"}, notes)
                       Assert.Equal({"Dual rates and expo values may be incorrect, glider routines incomplete 0"}, opened)
                   Finally
                       UI.FormAnswers.Clear()
                       CloseMain(f)
                       forget()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The update server is a folder here, named by UpdateURL; the setup in it is Mono's makecert, a
    ''' small managed program that writes a certificate to the file it is started with.
    ''' </summary>
    <Fact>
    Public Sub UpdateCheckAsksTheServerInUpdateURLAndStartsANewerSetup()
        ' The info file starts as "no version", which the update check cannot read. Its folder
        ' acts as the server, and setup.exe is copied into it from the runtime's makecert.exe.
        Dim infoFile As String = TempFile("CampEdit.txt", "no version")
        Dim server As String = Path.GetDirectoryName(infoFile)
        ' A newer setup is expected to land here, beside the program, as AutoUpdate.exe; the
        ' Finally deletes it.
        Dim setup As String = Path.Combine(Application.StartupPath, "AutoUpdate.exe")
        Dim started As String = Path.Combine(server, "started.cer")
        File.Copy(Path.Combine(Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory, "makecert.exe"), Path.Combine(server, "setup.exe"))
        UI.Run(Sub()
                   Try
                       UI.Messages.Clear()
                       ' With no UpdateURL the check returns False and shows no message.
                       Key.DeleteValue("UpdateURL", False)
                       Assert.False(AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, False))
                       Assert.Empty(UI.Messages)
                       Key.SetValue("UpdateURL", New Uri(server).AbsoluteUri)
                       Assert.False(AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, False))
                       ' With the URL set but the info unreadable, the check returns False and
                       ' shows exactly one error.
                       Assert.Equal({Errors._Error & ": " & Errors.UpdateInfo}, UI.Messages)
                       File.WriteAllLines(infoFile, {Application.ProductVersion, "setup.exe"})
                       ' An info file giving the program's own version is not newer: the check
                       ' adds no message, and nothing is copied to AutoUpdate.exe.
                       Assert.False(AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, False))
                       Assert.Single(UI.Messages)
                       Assert.False(File.Exists(setup))
                       File.WriteAllLines(infoFile, {"99.0", "setup.exe"})
                       ' For version 99.0 two messages come up, answered in order: OK to the
                       ' newer-version notice and Yes to the question whether to update.
                       UI.Answers.Enqueue(DialogResult.OK)
                       UI.Answers.Enqueue(DialogResult.Yes)
                       ' The command line passed on is the quoted path of started.cer. The setup,
                       ' once started, writes its certificate there, which PumpUntil waits for
                       ' while the setup runs as its own process.
                       Assert.True(AutoUpdate.CheckForUpdate("""" & started & """", False))
                       ' Skip(1) passes over the single error message left from the unreadable
                       ' info file.
                       Assert.Equal({Info.AutoUpdate & ": " & Info.NewerVersion, Info.AutoUpdate & ": " & Warnings.AskUpdate}, UI.Messages.Skip(1))
                       Assert.Equal(File.ReadAllBytes(Path.Combine(server, "setup.exe")), File.ReadAllBytes(setup))
                       Assert.True(PumpUntil(Function() File.Exists(started)))
                   Finally
                       Key.DeleteValue("UpdateURL", False)
                       File.Delete(setup)
                   End Try
               End Sub)
        Directory.Delete(server, True)
    End Sub

    <Fact>
    Public Sub AboutFromTheHelpMenuStaysUntilOK()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Try
                       Dim timer As Boolean = True
                       UI.FormAnswers.Enqueue(Sub(d As frmAbout)
                                                  timer = d.Timer1.Enabled
                                                  d.btnOk.PerformClick()
                                              End Sub)
                       UI.Invoke(f, "mnuAbout_Click", f, EventArgs.Empty)
                       Assert.False(timer)
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Mono starts the viewer MONO_HELP_VIEWER names with the help file as its argument; here the
    ''' viewer writes down what it was given. The test runs in another folder than the program's.
    ''' </summary>
    <Fact>
    Public Sub HelpContentsOpensTheHelpFileBesideTheProgram()
        Dim viewer As String = Path.Combine(Path.GetTempPath, "campedit-help-viewer")
        Dim given As String = viewer & ".out"
        File.Delete(given)
        ' The viewer is a shell script that writes its first argument and a line feed to the .out
        ' file. chmod makes it executable so that it can be started.
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > " & given & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' The earlier MONO_HELP_VIEWER value is kept and put back after the window is closed, so
        ' other tests get the viewer they had.
        Dim before As String = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   UI.Invoke(f, "mnuHelpContents_Click", f, EventArgs.Empty)
                   CloseMain(f)
               End Sub)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", before)
        Dim until As Date = Date.Now.AddSeconds(10)
        ' The viewer runs on its own, so this waits up to ten seconds until its output ends with a
        ' line feed, that is, until the whole line has been written.
        Do Until File.Exists(given) AndAlso File.ReadAllText(given).EndsWith(vbLf) OrElse Date.Now > until
            Threading.Thread.Sleep(100)
        Loop
        Dim help As String = File.ReadAllText(given).Trim
        File.Delete(given)
        File.Delete(viewer)
        ' The argument must be CampEdit.htm in the test's base directory, and that file must be
        ' the real help page.
        Assert.Equal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CampEdit.htm"), help)
        Assert.Contains("<title>CampEdit Help</title>", File.ReadAllText(help))
    End Sub

    ''' <summary>
    ''' Start writes the .cmp and .cml associations into HKEY_CLASSES_ROOT, which Mono keeps in the
    ''' folder MONO_REGISTRY_PATH names: tests/run gives each run a new one.
    ''' </summary>
    <Fact>
    Public Sub StartWritesTheFileAssociations()
        ' The association keys are deleted first, so that what is checked below can only have come
        ' from starting the main window.
        For Each k As String In {".cmp", ".cml", "CAMpEditFilecmp", "CAMpEditFilecml"}
            Registry.ClassesRoot.DeleteSubKeyTree(k, False)
        Next
        UI.Run(Sub() CloseMain(NewMain()))
        Dim exe As String = """" & Application.ExecutablePath & """"
        ' hkcr gives the default value of a key under HKEY_CLASSES_ROOT, or Nothing when the key
        ' is missing.
        Dim hkcr As Func(Of String, Object) = Function(k) Registry.ClassesRoot.OpenSubKey(k)?.GetValue("")
        Assert.Equal(New Object() {"CAMpEditFilecmp", "CAMPac Editor File", "Open", exe & " ""%1""", exe & ",0"},
                     New Object() {hkcr(".cmp"), hkcr("CAMpEditFilecmp"), hkcr("CAMpEditFilecmp\Shell"), hkcr("CAMpEditFilecmp\Shell\Open\Command"), hkcr("CAMpEditFilecmp\DefaultIcon")})
        ' The .cml type gets a name and an icon but no Shell default, so that entry is expected to
        ' be Nothing.
        Assert.Equal(New Object() {"CAMpEditFilecml", "CAMPac Model File", Nothing, exe & ",0"},
                     New Object() {hkcr(".cml"), hkcr("CAMpEditFilecml"), hkcr("CAMpEditFilecml\Shell"), hkcr("CAMpEditFilecml\DefaultIcon")})
    End Sub
End Class
