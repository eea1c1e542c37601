Imports Microsoft.Win32

Public Class StartTests
    ''' <summary>
    ''' frmMain_Load runs to its end: the splash closes by its own timer, the layouts are loaded,
    ''' Timer1 and the device watcher started, and the menus carry the texts of the resources (the
    ''' file associations it writes: OptionsTests).
    ''' </summary>
    <Fact>
    Public Sub MainWindowLoadsToItsEnd()
        UI.Run(Sub()
                   UI.CloseSplash = False
                   Dim f As New frmMain
                   Try
                       Dim started As Date = Date.Now
                       f.Show()
                       UI.CloseSplash = True
                       Assert.True((Date.Now - started).TotalSeconds >= 1, "the About splash was shown")
                       Assert.Equal("&File", f.MenuItem1.Text)
                       Assert.Equal("&Open...", f.mnuOpen.Text)
                       Assert.Equal(5, Loader.arTXs.Count)
                       Assert.True(f.Timer1.Enabled)
                       Assert.NotNull(UI.Field(f, "_m_MediaConnectWatcher"))
                       Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\SYSALIX\CampEdit.Tests"))
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Started as a user starts it, with a file as its argument: the file is opened, and on Exit
    ''' (clicked in the File menu) it is kept as the first recent file.
    ''' </summary>
    <Fact>
    Public Sub FileOnTheCommandLineIsOpened()
        Dim bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim memory(8191) As Byte
        memory(2) = &H7 : memory(3) = &H1
        Dim name As String = FilesHelper.Campac(memory)

        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(bin, "CampEdit.exe") & """ """ & name & """") With {.UseShellExecute = False})
        Try
            ' Load has run to its end once the About splash, which it shows, has come and gone.
            Dim until As Date = Date.Now.AddSeconds(60)
            For Each shown As Boolean In {True, False}
                Do While (Xdotool("search --onlyvisible --name ^About") <> "") <> shown AndAlso Date.Now < until
                    Threading.Thread.Sleep(200)
                Loop
            Next
            Threading.Thread.Sleep(1000)
            Dim w As String = Xdotool("search --onlyvisible --name ^CampEdit$").Split(ControlChars.Lf)(0)
            ' No window manager runs under Xvfb, so the window and its File menu stand at fixed
            ' places: File at (12, 10), Exit at (27, 230).
            Xdotool("mousemove --window " & w & " 12 10 click 1")
            Threading.Thread.Sleep(1000)
            Xdotool("mousemove --window " & w & " 27 230 click 1")
            Assert.True(p.WaitForExit(10000), "the program ended on Exit")
        Finally
            If Not p.HasExited Then p.Kill()
            Directory.Delete(Path.GetDirectoryName(name), True)
        End Try
        Assert.Equal(name, Registry.CurrentUser.OpenSubKey("Software\SYSALIX\CampEdit").GetValue("File0"))
    End Sub

    Private Function Xdotool(ByVal args As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd
        p.WaitForExit()
        Return output.Trim
    End Function
End Class
