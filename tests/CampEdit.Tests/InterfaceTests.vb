''' <summary>
''' The USB interface and its CAMPac module, through frmMain's handlers, on the stand-in's module
''' file (ModuleFiles.Plug): status bar and Interface menu, read, write, init, test, banks, close.
''' </summary>
Public Class InterfaceTests
    Private Shared ReadOnly Passed As String = "Testing complete - Module Passed!"
    Private Shared ReadOnly Failed As String = "Testing complete - MODULE FAILED!"
    Private Shared ReadOnly IFace As String = Words.IFace & " "
    Private Shared ReadOnly ModuleFound As String = " " & Words.ModuleWord & " " & Words.Found & "!"
    ''' <summary>The models of the modules' T9CAP memory: the glider SOARER and the acro CUB.</summary>
    Private Shared ReadOnly Names() As String = {"SOARER", "CUB"}, Types() As Byte = {1, 0}

    ''' <summary>Size bytes of their memory; the bytes after the models are Fill.</summary>
    Private Shared Function Image(ByVal Size As Integer, Optional ByVal Fill As Byte = 0) As Byte()
        Return MemoryOf(&H701, Names, Types, Size, Fill)
    End Function

    ''' <summary>A 256k module: four banks of 8 KiB, each filled after the models with its number.</summary>
    Private Shared Function Banks() As Byte()
        Return Enumerable.Range(1, 4).SelectMany(Function(b) Image(8192, CByte(b))).ToArray
    End Function

    ''' <summary>
    ''' No interface stops Timer1's polling until the watcher sees the interface come. TestModule
    ''' off: a module that appears is not tested.
    ''' </summary>
    <Fact>
    Public Sub Timer1AndTheWatcherKeepTheStatusBarAndInterfaceMenuRight()
        Dim name As String = Plug(New Byte() {})
        File.Delete(name)
        UI.Run(Sub()
                   Dim f As frmMain = Started(TestModule:=False)
                   Dim State = Function() As String
                                   Return f.sbpModule.Text & " " & f.mnuInterface.Enabled & " " & f.btn256kBank.Enabled
                               End Function
                   Tick(f)
                   Assert.Equal(IFace & Words.NotFound & "! False False", State())
                   File.WriteAllBytes(name, New Byte() {})
                   Tick(f)
                   Assert.Equal(IFace & Words.NotFound & "! False False", State())
                   UI.Pump(1500)
                   Assert.Equal(IFace & Words.Found & "! False False", State())
                   Tick(f)
                   Assert.Equal(Words.No & ModuleFound & " False False", State())
                   File.WriteAllBytes(name, New Byte(4095) {})
                   Tick(f)
                   Assert.Equal("32k" & ModuleFound & " True False", State())
                   File.WriteAllBytes(name, New Byte(32767) {})
                   Tick(f)
                   Assert.Equal("256k" & ModuleFound & " True True", State())
                   Assert.Empty(Steps(f))
                   Done(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' The watcher raises EventArrived on a worker thread; the form changes only on its own thread,
    ''' when that thread takes its messages. TestModule on: the module that came back is tested.
    ''' </summary>
    <Fact>
    Public Sub WatcherEventsAreHandledOnTheUIThread()
        Dim name As String = Plug(Image(4096))
        Dim f As frmMain = Nothing
        UI.Run(Sub()
                   f = Started()
                   hhInterface.hhUSB = IntPtr.Zero
                   Tick(f)
                   File.Move(name, name & ".away")
               End Sub)
        Threading.Thread.Sleep(2000)
        UI.Run(Sub()
                   Assert.Equal(IFace & Words.Found & "!", f.sbpModule.Text)
                   UI.Pump(300)
                   Assert.Equal(IFace & Words.NotFound & "!", f.sbpModule.Text)
                   File.Move(name & ".away", name)
                   UI.Pump(1500)
                   Assert.Equal(IFace & Words.Found & "!", f.sbpModule.Text)
                   Tick(f)
                   Assert.Equal(Passed, Steps(f).Last)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadMakesTheModulesBankTheOpenMemory()
        Plug(Banks)
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   hhInterface.SetBank(2)
                   f.mnuReadInterface.PerformClick()
                   Assert.Equal(Image(8192, 2), CType(UI.Field(f, "_Memory"), Byte()))
                   Assert.Equal(Names, f.cbMemories.Items.Cast(Of String).Take(2))
                   Assert.Equal("", f.sbpFilename.Text)
                   Assert.Same(UI.Field(f, "_Icon_Red"), f.sbpFilename.Icon)
                   Assert.EndsWith("(256k " & Words.ModuleWord & ")", f.sbpSize.Text)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteSendsTheOpenMemoryToTheModuleAfterTheWarning()
        Dim name As String = Plug(New Byte(4095) {})
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   SetField(f, "_Memory", Image(4096))
                   UI.Messages.Clear()
                   UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(f.tbbIntWrite))
                   Assert.Equal(Image(4096), File.ReadAllBytes(name))
                   Done(f)
               End Sub)
        Assert.Equal(New String() {Warnings.Warning & ": " & Warnings.ModuleWrite & vbCr & Warnings.Continue, Info.a & ": " & Info.WriteComplete}, UI.Messages)
    End Sub

    ''' <summary>
    ''' A smaller module: the memory is cut to the module's size and marked (byte 1 = 3); a larger
    ''' one is read back whole.
    ''' </summary>
    <Fact>
    Public Sub WriteToASmallerOrLargerModuleTakesTheModulesSize()
        Dim name As String = Plug(New Byte(4095) {})
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   SetField(f, "_Memory", Image(8192))
                   f.mnuWriteInterface.PerformClick()
                   Assert.Equal(Image(4096), File.ReadAllBytes(name))
                   Dim cut() As Byte = Image(4096)
                   cut(1) = 3
                   Assert.Equal(cut, CType(UI.Field(f, "_Memory"), Byte()))

                   File.WriteAllBytes(name, New Byte(8191) {})
                   SetField(f, "_Memory", Image(4096))
                   f.mnuWriteInterface.PerformClick()
                   Assert.Equal(Image(8192), CType(UI.Field(f, "_Memory"), Byte()))
                   Done(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' Declined, refused by the module, no interface: the module is left as it was. With no open
    ''' memory nothing is written and Timer1 goes on watching the module.
    ''' </summary>
    <Fact>
    Public Sub WriteThatIsDeclinedOrFailsLeavesTheModule()
        Dim name As String = Plug(New Byte(4095) {})
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   SetField(f, "_Memory", Image(4096))
                   UI.Messages.Clear()
                   UI.Answers.Enqueue(DialogResult.No)
                   f.mnuWriteInterface.PerformClick()
                   Using held As New FileStream(name, FileMode.Open, FileAccess.Read, FileShare.Read)
                       f.mnuWriteInterface.PerformClick()
                   End Using
                   hhInterface.hhUSB = IntPtr.Zero
                   f.mnuWriteInterface.PerformClick()
                   Assert.Equal(New Byte(4095) {}, File.ReadAllBytes(name))
                   Assert.DoesNotContain(Info.a & ": " & Info.WriteComplete, UI.Messages)

                   hhInterface.hhUSB = hhInterface.GetUSBDevice
                   SetField(f, "_Memory", Nothing)
                   f.mnuWriteInterface.PerformClick()
                   File.WriteAllBytes(name, New Byte() {})
                   Tick(f)
                   Assert.Equal(Words.No & ModuleFound, f.sbpModule.Text)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub InitZerosFillsTheModuleWithZerosAfterTheWarning()
        Dim name As String = Plug(Image(4096, &H55))
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   UI.Messages.Clear()
                   f.mnuInitZeros.PerformClick()
                   Assert.Equal(New Byte(4095) {}, File.ReadAllBytes(name))
                   Done(f)
               End Sub)
        Assert.Single(UI.Messages, Function(m) m.EndsWith(Warnings.Continue))
    End Sub

    ''' <summary>
    ''' Each bank of a 256k module is switched to, power-cycled and read, written, verified and
    ''' restored; the bank in use before and the memory are as they were. Retest in the test window
    ''' runs it again.
    ''' </summary>
    <Fact>
    Public Sub TestModuleChecksEachBankAndRetestRunsItAgain()
        Dim name As String = Plug(Banks)
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   hhInterface.SetBank(2)
                   f.mnuTestModule.PerformClick()
                   For i As Integer = 1 To 4
                       Assert.Contains("Bank change to " & i & " - Verified and Passed", Steps(f))
                   Next
                   Assert.Equal(Passed, Steps(f).Last)
                   Assert.Equal(2, hhInterface.GetBank)
                   Assert.Equal(Banks, File.ReadAllBytes(name))
                   Dim window As frmTest = CType(UI.Field(f, "_fmTest"), frmTest)
                   window.btnRetest.PerformClick()
                   Assert.Equal(2, Steps(f).Count(Function(s) s = Passed))
                   ' Closed by the user, the window comes back with the next test.
                   window.Close()
                   f.mnuTestModule.PerformClick()
                   Assert.True(window.Visible)
                   Assert.Equal(3, Steps(f).Count(Function(s) s = Passed))
                   Done(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' The test fails on a module that refuses a write, and on no module; reading no module or no
    ''' interface leaves the open memory as it was.
    ''' </summary>
    <Fact>
    Public Sub TestAndReadWithAFailingModuleOrNone()
        Dim name As String = Plug(Image(4096))
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   Using held As New FileStream(name, FileMode.Open, FileAccess.Read, FileShare.Read)
                       f.mnuTestModule.PerformClick()
                   End Using
                   Assert.Contains(Steps(f), Function(s) s.StartsWith("Writing 0x") AndAlso s.EndsWith("- FAILED!"))
                   Assert.Equal(Failed, Steps(f).Last)

                   File.WriteAllBytes(name, New Byte() {})
                   Dim before As Integer = Steps(f).Length
                   f.mnuTestModule.PerformClick()
                   Assert.Equal(New String() {"", "Getting module size FAILED!", Failed}, Steps(f).Skip(before))

                   Dim memory As Object = UI.Field(f, "_Memory")
                   f.mnuReadInterface.PerformClick()
                   hhInterface.hhUSB = IntPtr.Zero
                   f.mnuReadInterface.PerformClick()
                   Assert.Same(memory, UI.Field(f, "_Memory"))
                   Done(f)
               End Sub)
    End Sub

    ''' <summary>
    ''' The bank controls, enabled for a 256k module, switch it with a power cycle; a module that
    ''' can't switch shows BankChange.
    ''' </summary>
    <Fact>
    Public Sub BankSwitchPowerCyclesTheModuleToTheChosenBank()
        Dim name As String = Plug(Banks)
        UI.Run(Sub()
                   Dim f As frmMain = Started(TestModule:=False)
                   hhInterface.SetBank(1)
                   Tick(f)
                   UI.Messages.Clear()
                   f.nud256kBank.Value = 3
                   f.btn256kBank.PerformClick()
                   Assert.Equal(3, hhInterface.GetBank)
                   f.mnuReadInterface.PerformClick()
                   Assert.Equal(Image(8192, 3), CType(UI.Field(f, "_Memory"), Byte()))
                   Assert.Empty(UI.Messages)

                   File.WriteAllBytes(name, New Byte(4095) {})
                   f.btn256kBank.PerformClick()
                   Assert.Equal(New String() {Errors._Error & ": " & Errors.BankChange}, UI.Messages)
                   Done(f)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheProgramReleasesTheInterface()
        Plug(Image(4096))
        UI.Run(Sub()
                   Dim f As frmMain = Started()
                   Assert.True(hhInterface.UserLED(0))
                   f.Close()
                   Assert.False(hhInterface.UserLED(0))
                   Done(f)
               End Sub)
    End Sub
End Class
