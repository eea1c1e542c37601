' Handles a CAMPac memory image: saving it as a hex-dump text file, loading it from disk, reading
' it from or writing it to a module through a USB interface, testing a module by reading and
' writing random bytes, owner-drawing the memory list and stepping through a tour of the tabs.
' _Memory holds the image shared by all of these. _bIsModelDirty and _bIsFileDirty trigger the
' store and save prompts, so CheckModelChanged must run before the image is saved or replaced.
' While bAbortTimer is set, the Timer1 polling skips its ticks, so every interface operation sets
' it first and clears it on each exit path.
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Management
Imports CampEdit.TX
Imports System.Threading
Imports System.Reflection

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The chosen name is stored in _FileName before the save is attempted. Only a successful save
    ''' turns the status icon green and adds the name to the recent-files menu.
    ''' </summary>
    Private Sub SaveAs()
        SaveFileDialog1.Filter = "CAMPac Files (*.cmp)|*.cmp|Toolpack Files (*.c??)|*.c??|Dat Files (*.dat)|*.dat|ROM Files (*.rom)|*.rom|TXT Files (*.txt)|*.txt|All Files (*.*)|*.*"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            _FileName = SaveFileDialog1.FileName
            If Save(_FileName) Then
                sbpFilename.Icon = _Icon_Green
                sbpFilename.Text = _FileName
                _RecentFiles.Add(_FileName)
                _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty name hands off to SaveAs and returns True without checking whether that dialog
    ''' saved. Otherwise it writes a header line, the hex dump between the BEGIN and END markers,
    ''' and one summary line per model memory. It returns False after reporting any exception.
    ''' </summary>
    Private Function Save(ByVal Filename As String) As Boolean
        Dim CampFile As StreamWriter = Nothing
        If Filename = "" Then
            SaveAs()
            Return True
        End If
        ' Pending model edits are offered for storing first, so the dump below contains them.
        CheckModelChanged()
        Try
            Dim sDllName As String = Assembly.GetEntryAssembly.GetName.Name
            CampFile = New StreamWriter(Filename)
            With CampFile
                ' The header line holds the entry assembly's name, the product version and today's
                ' short date.
                .WriteLine("CAMPac Editor File - " & sDllName & " Version " & Application.ProductVersion.ToString & " " & Now.ToShortDateString & ", Sam Porter (sam@mailhost.example)")
                .WriteLine("*BEGIN* CLONE/CAMPAC DATA")

                Dim i As Integer
                Dim sLine As String
                Dim J As Integer
                ' Each row covers 16 bytes: the offset as four hex digits, then each byte as two
                ' hex digits followed by two spaces. For example, i = 32 gives " 0020:  " and then
                ' 16 values. The length of _Memory must be a multiple of 16. Otherwise _Memory(i +
                ' J) runs past the end, and the Catch below reports the exception.
                For i = 0 To _Memory.Length - 1 Step 16
                    sLine = " " & i.ToString("X4") & ":  "
                    For J = 0 To 15
                        sLine = sLine & _Memory(i + J).ToString("X2") & "  "
                    Next
                    .WriteLine(sLine)
                Next
                .WriteLine("*END* CLONE/CAMPAC DATA")

                .WriteLine()
                .WriteLine("The following model set-ups were found on the Clone/CAMPac:")
                Dim MM As TX.clsMemoryBase
                ' Model numbers in the listing are 1-based, so memory 0 prints as "  1)".
                If _ModelMemories IsNot Nothing Then
                    For i = 0 To _ModelMemories.Count - 1
                        MM = CType(_ModelMemories(i), TX.clsMemoryBase)
                        .WriteLine(FormatInfoLine(i + 1, MM.ModelName, MM.ParamModulationPPM, MM.ModelTypeName))
                    Next
                End If
            End With
            ' The file is marked clean only after the whole file has been written without an
            ' exception.
            _bIsFileDirty = False
            sbpFilename.Icon = _Icon_Green
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, CampEdit.Errors._Error)
            Return False
        Finally
            ' CampFile is still Nothing if the StreamWriter constructor threw. The Close call then
            ' fails, and the empty Catch absorbs that.
            Try
                CampFile.Close()
            Catch
                'might not be open
            End Try
        End Try

        ' View and compare need a file on disk, so they are enabled only after a successful save.
        mnuViewFile.Enabled = True
        tbbViewFile.Enabled = True
        mnuCompare.Enabled = True
        tbbCompare.Enabled = True
        Return True

    End Function

    ''' <summary>
    ''' Right-aligns the number in three characters and pads the name to nine. For example, 7 and
    ''' "HELI" with PPM False give "  7) HELI     PCM  " followed by the type. The loop runs 0 To 8
    ''' - 4, giving five spaces. Names of nine or more characters get no padding.
    ''' </summary>
    Private Function FormatInfoLine(ByVal ModelNumber As Integer, ByVal ModelName As String, ByVal PPM As Boolean, ByVal ModelType As String) As String
        Dim sOut As String = ""
        Dim sInt As String
        sInt = ModelNumber.ToString
        For i As Integer = 0 To 2 - sInt.Length
            sOut = sOut & " "
        Next
        sOut = sOut & sInt & ") " & ModelName
        For i As Integer = 0 To 8 - ModelName.Length
            sOut = sOut & " "
        Next
        If PPM Then
            sOut = sOut & "PPM  "
        Else
            sOut = sOut & "PCM  "
        End If
        sOut = sOut & ModelType
        Return sOut

    End Function

    ''' <summary>
    ''' Returns the loaded bytes, or Nothing if the dialog is cancelled or loading throws. FileName
    ''' is updated only on success.
    ''' </summary>
    Private Function Open(ByRef FileName As String) As Byte()
        Dim retVal() As Byte = Nothing
        Dim fileChooser As OpenFileDialog = OpenFileDialog1
        fileChooser.Filter = "CAMPac Files (*.cmp)|*.cmp|Toolpack Files (*.c??)|*.c??|Dat Files (*.dat)|*.dat|ROM Files (*.rom)|*.rom|TXT Files (*.txt)|*.txt|All Files (*.*)|*.*"
        ' The filter index last used for a successful open is kept under the registry value
        ' "Extension", with 1 as the default.
        fileChooser.FilterIndex = CInt(_RegKey.GetValue("Extension", "1"))
        fileChooser.RestoreDirectory = True
        If fileChooser.ShowDialog() = DialogResult.OK Then
            Try
                retVal = MemHelper.LoadMemoryFile(fileChooser.OpenFile, fileChooser.FileName)
                fileChooser.OpenFile.Close()
                FileName = fileChooser.FileName
                _bIsFileDirty = False
                sbpFilename.Icon = _Icon_Green
                _RegKey.SetValue("Extension", fileChooser.FilterIndex.ToString)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, CampEdit.Errors._Error)
            End Try
        End If
        fileChooser = Nothing
        Return retVal

    End Function

    ''' <summary>
    ''' Returns True only when the user picks Cancel, which callers treat as "abort". It returns
    ''' False (the default) when the model is clean, or when the answer is Yes or No. Yes stores the
    ''' model first. Cancel is offered only when ShowCancel is True.
    ''' </summary>
    Private Function CheckModelChanged(Optional ByVal ShowCancel As Boolean = False) As Boolean
        If _bIsModelDirty Then
            Dim x As MsgBoxStyle = MsgBoxStyle.YesNo
            If ShowCancel Then x = MsgBoxStyle.YesNoCancel
            Select Case MsgBox(Warnings.AskStore, MsgBoxStyle.Question Or x, Warnings.Warning)
                Case MsgBoxResult.Cancel
                    Return True
                Case MsgBoxResult.Yes
                    StoreModel()
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns True to abort if either the model prompt or the file prompt is cancelled. A Yes
    ''' saves to _FileName. If that name is empty, Save routes through the Save As dialog.
    ''' </summary>
    Private Function CheckFileChanged(ByVal AllowCancel As Boolean) As Boolean
        If CheckModelChanged(True) Then Return True
        If _bIsFileDirty Then
            Dim x As MsgBoxStyle = MsgBoxStyle.YesNo
            If AllowCancel Then x = MsgBoxStyle.YesNoCancel
            Select Case MsgBox(Warnings.AskFileSave, MsgBoxStyle.Question Or x)
                Case MsgBoxResult.Cancel
                    Return True
                Case MsgBoxResult.Yes
                    Save(_FileName)
            End Select
        End If
    End Function

    ''' <summary>
    ''' Read replaces _Memory with the image fetched from the module. Write sends _Memory and then
    ''' reconciles it with the image the interface returns. If no USB handle exists, x stays Nothing
    ''' and the operation ends quietly.
    ''' </summary>
    Private Sub InterfaceReadWrite(ByVal Read As Boolean)
        Dim x() As Byte

        ' Stops Timer1's polling from talking to the interface during the transfer.
        bAbortTimer = True
        Enable256k()
        If Read Then
            ' No Cancel is offered here, and the result is ignored. The read therefore goes ahead
            ' after the prompts.
            CheckFileChanged(False)
            hhInterface.UserLED(1)
            If hhInterface.hhUSB.ToInt32 > 0 Then
                x = hhInterface.USBReadWrite(Nothing)
            End If
            If x IsNot Nothing Then
                _Memory = x
                ' Records whether the module just read reports 256k, which the rest of the form
                ' uses for bank handling.
                b256kModule = (hhInterface.GetSize = 256)
            Else
                hhInterface.UserLED(0)
                bAbortTimer = False
                Exit Sub
            End If
            ' A freshly read image has no file behind it. The filename is cleared, the icon turns
            ' red, and View is disabled until it is saved.
            _bIsModelDirty = False
            _mmSelected = Nothing
            _FileName = ""
            UpdateDisplay()
            sbpFilename.Text = ""
            sbpFilename.Icon = _Icon_Red
            EnableIcons(True)
            mnuViewFile.Enabled = False
            tbbViewFile.Enabled = False
            mnuCompare.Enabled = True
            tbbCompare.Enabled = True
        Else
            If _Memory Is Nothing Then
                bAbortTimer = False
                Exit Sub
            End If
            If MsgBox(Warnings.ModuleWrite & vbCr & Warnings.Continue, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Warnings.Warning) = MsgBoxResult.No Then
                hhInterface.UserLED(0)
                bAbortTimer = False
                Exit Sub
            End If
            hhInterface.UserLED(2)
            If hhInterface.hhUSB.ToInt32 > 0 Then
                x = hhInterface.USBReadWrite(_Memory)
            End If
            If x IsNot Nothing Then
                hhInterface.UserLED(0)
                MsgBox(Info.WriteComplete, MsgBoxStyle.Information, Info.a)
                ' A shorter returned image shrinks _Memory to that length and sets byte 1 to 3. It
                ' then resets the display exactly as a read does. A longer one is re-fetched in
                ' full through the read path.
                If x.Length < _Memory.Length Then
                    ReDim Preserve _Memory(x.Length - 1)
                    _Memory(1) = 3
                    _mmSelected = Nothing
                    _FileName = ""
                    UpdateDisplay()
                    sbpFilename.Text = ""
                    sbpFilename.Icon = _Icon_Red
                    EnableIcons(True)
                    mnuViewFile.Enabled = False
                    tbbViewFile.Enabled = False
                    mnuCompare.Enabled = True
                    tbbCompare.Enabled = True
                ElseIf x.Length > _Memory.Length Then
                    InterfaceReadWrite(True)
                End If
            End If
        End If
        ' Normal exit: polling resumes and the LED is switched off.
        bAbortTimer = False
        hhInterface.UserLED(0)
    End Sub

    ''' <summary>
    ''' Item height is the larger of the icon height and the text height, plus 5%. For example, a
    ''' 16-pixel icon and 13-pixel text give 16 * 1.05 = 16.8, which Convert.ToInt32 rounds to 17.
    ''' The combo's ItemHeight is also set so all rows match.
    ''' </summary>
    Private Sub CBMemories_MeasureItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles cbMemories.MeasureItem
        If e.Index < 0 Then Exit Sub

        Dim iHeight As Integer
        Dim sDisplay As String
        Dim thisImage As Image

        sDisplay = cbMemories.Items(e.Index).ToString
        thisImage = ilModelTypes.Images(GetModelIcon(GetModelType(e.Index)))
        iHeight = Convert.ToInt32((Math.Max(CType(thisImage.Height, Single), (e.Graphics.MeasureString(sDisplay, cbMemories.Font).Height))) * 1.05)

        e.ItemHeight = iHeight
        cbMemories.ItemHeight = iHeight
        e.ItemWidth = cbMemories.Width
    End Sub

    ''' <summary>
    ''' Draws the model-type icon at x = 3, centred vertically, with the item text to its right. For
    ''' example, a 17-pixel row and a 16-pixel icon give a top offset of (17 - 16) \ 2 = 0.
    ''' </summary>
    Private Sub cbMemories_DrawItem(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cbMemories.DrawItem
        If e.Index < 0 Then Exit Sub

        Dim sDisplay As String
        sDisplay = cbMemories.Items(e.Index).ToString

        Dim sb As New SolidBrush(cbMemories.ForeColor)

        e.DrawBackground()

        Dim thisImage As Image
        thisImage = ilModelTypes.Images(GetModelIcon(GetModelType(e.Index)))

        e.Graphics.DrawImage(thisImage, 3, e.Bounds.Top + (e.Bounds.Height - thisImage.Height) \ 2)

        e.Graphics.DrawString(sDisplay, cbMemories.Font, sb, e.Bounds.Left + thisImage.Width + 8, CSng(e.Bounds.Top + (thisImage.Height / 2) - (cbMemories.Font.Size / 2) - 4))

        e.DrawFocusRectangle()
        ' The brush is created on each draw, so it is disposed here to release the GDI handle.
        sb.Dispose()
        sb = Nothing

    End Sub

    ''' <summary>
    ''' The WMI event arrives on a background thread. BeginInvoke runs the poll on the UI thread
    ''' instead. The watcher is passed as sender, and its type name is not "Timer", so this poll
    ''' runs even while bAbortTimer is set.
    ''' </summary>
    Private Sub Arrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs) Handles m_MediaConnectWatcher.EventArrived
        BeginInvoke(New EventHandler(AddressOf Timer1_Tick), sender, Nothing)
    End Sub

    ''' <summary>
    ''' Polls the interface and module. It updates the menus, toolbar and status text, and can start
    ''' the module test automatically.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only genuine timer ticks are suppressed while an interface operation is running.
        If sender.GetType.Name = "Timer" And bAbortTimer Then Exit Sub
        If hhInterface.hhUSB.ToInt32 > 0 Then
            mnuInterface.Enabled = True
            tbbIntRead.Enabled = mnuInterface.Enabled
            tbbIntWrite.Enabled = mnuInterface.Enabled
            ' UserLED(1) doubles as a liveness check. If it fails, the device is enumerated again.
            ' Either branch exits, so the module size is checked on a later tick.
            If Not hhInterface.UserLED(1) Then
                bAbortTimer = True
                hhInterface.hhUSB = hhInterface.GetUSBDevice
                If hhInterface.hhUSB.ToInt32 = 0 Then
                    sbpModule.Text = Words.IFace & " " & Words.NotFound & "!"
                    mnuInterface.Enabled = False
                    tbbIntRead.Enabled = mnuInterface.Enabled
                    tbbIntWrite.Enabled = mnuInterface.Enabled
                    Enable256k()
                    Exit Sub
                Else
                    bAbortTimer = False
                    sbpModule.Text = Words.IFace & " " & Words.Found & "!"
                    Exit Sub
                End If
            End If
        Else
            bAbortTimer = True
            hhInterface.hhUSB = hhInterface.GetUSBDevice
            If hhInterface.hhUSB.ToInt32 = 0 Then
                sbpModule.Text = Words.IFace & " " & Words.NotFound & "!"
                mnuInterface.Enabled = False
                tbbIntRead.Enabled = mnuInterface.Enabled
                tbbIntWrite.Enabled = mnuInterface.Enabled
                Enable256k()
                Exit Sub
            Else
                bAbortTimer = False
                sbpModule.Text = Words.IFace & " " & Words.Found & "!"
                Exit Sub
            End If
        End If

        ' The old status text is captured before it is overwritten. The automatic test then runs
        ' only when the status moves from blank, "no module" or "interface found" to a detected
        ' module.
        Dim sCurrent As System.String = sbpModule.Text
        Dim x As Integer = hhInterface.GetSize

        ' A positive size enables the read and write commands. A negative size means no module is
        ' present.
        mnuInterface.Enabled = x > 0
        tbbIntRead.Enabled = mnuInterface.Enabled
        tbbIntWrite.Enabled = mnuInterface.Enabled
        If x < 0 Then
            sbpModule.Text = Words.No & " " & Words.ModuleWord & " " & Words.Found & "!"
            If lbl256kBank.Enabled Then Enable256k()
        Else
            sbpModule.Text = x.ToString & "k " & Words.ModuleWord & " " & Words.Found & "!"
            ' Enable256k is called only when the label's enabled state does not match whether a
            ' 256k module is present.
            If x = 256 Then
                If Not lbl256kBank.Enabled Then Enable256k()
            Else
                If lbl256kBank.Enabled Then Enable256k()
            End If
            ' The registry value "TestModule" turns the automatic test on or off, and it defaults
            ' to True.
            If CBool(_RegKey.GetValue("TestModule", True)) Then
                If sCurrent = "" Or _
                    sCurrent = Words.No & " " & Words.ModuleWord & " " & Words.Found & "!" Or _
                    sCurrent = Words.IFace & " " & Words.Found & "!" Then
                    mnuTestModule_Click(Me, Nothing)
                End If
            End If
        End If

        hhInterface.UserLED(0)
    End Sub

    ''' <summary>
    ''' Runs the module test and logs each step to fmTest. The final LED is 1 on a pass and 2 on a
    ''' failure. The DoEvents calls let the test window paint before the blocking, sleep-padded
    ''' hardware calls.
    ''' </summary>
    Private Sub mnuTestModule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestModule.Click
        bAbortTimer = True

        fmTest.Show()
        fmTest.LeaveGap()
        Application.DoEvents()

        Dim currentText As String = sbpFilename.Text
        sbpFilename.Text = "Please wait... Testing in progress"
        fmTest.Status = "Please wait... Testing in progress"
        Application.DoEvents()

        Thread.Sleep(TEST_DELAY)

        Dim bPassed As Boolean = True
        Dim x As Integer = hhInterface.GetSize
        ' A size of -1 ends the test immediately as a failure.
        If x = -1 Then
            fmTest.AddAndScroll("Getting module size FAILED!")
            fmTest.AddAndScroll("Testing complete - MODULE FAILED!")
            fmTest.Status = "Testing complete - MODULE FAILED!"
            sbpFilename.Text = currentText
            hhInterface.UserLED(2)
            bAbortTimer = False
            Exit Sub
        Else
            fmTest.AddAndScroll("Getting module size, " & x.ToString & "kbits")
        End If

        Dim i As Integer

        ' A 256k module tests banks 1 to 4. For each bank it switches, power-cycles the module,
        ' confirms the bank survived the power cycle, and then checks four random addresses (j
        ' runs 0 To 3). Any failure leaves the loop.
        If x = 256 Then
            Dim Bank As Integer = hhInterface.GetBank
            fmTest.AddAndScroll("Testing 256k routines")
            For i = 1 To 4
                Const MAX_TEST As Integer = 3
                Dim j As Integer
                Dim Address As Integer
                fmTest.AddAndScroll("")
                sbpFilename.Text = "Please wait... Testing bank " & i.ToString
                fmTest.AddAndScroll("Please wait... Testing bank " & i.ToString)
                If Not hhInterface.SetBank(i) Then
                    fmTest.AddAndScroll("Switching to bank " & i.ToString & " FAILED!")
                    TestFailed()
                    bPassed = False
                    Exit For
                Else
                    fmTest.AddAndScroll("Switching to bank " & i.ToString)
                End If
                If Not hhInterface.SetI2CPower(False) Then
                    fmTest.AddAndScroll("Powering module off - FAILED")
                    TestFailed()
                    bPassed = False
                    Exit For
                Else
                    fmTest.AddAndScroll("Powering module off - Passed")
                End If
                Thread.Sleep(TEST_DELAY)

                If Not hhInterface.SetI2CPower(True) Then
                    fmTest.AddAndScroll("Powering module on - FAILED")
                    TestFailed()
                    bPassed = False
                    Exit For
                Else
                    fmTest.AddAndScroll("Powering module on - Passed")
                End If
                Thread.Sleep(TEST_DELAY)
                If hhInterface.GetBank = i Then
                    fmTest.AddAndScroll("Bank change to " & i & " - Verified and Passed")
                Else
                    fmTest.AddAndScroll("Bank change verification to " & i & " - FAILED! Bank selected = " & hhInterface.GetBank.ToString)
                    TestFailed()
                    bPassed = False
                    Exit For
                End If

                fmTest.AddAndScroll("")
                For j = 0 To MAX_TEST
                    Address = CInt(Rnd() * hhInterface.GetBitSize)
                    ReadWriteTest(bPassed, Address)
                    If Not bPassed Then Exit For
                Next
                Thread.Sleep(TEST_DELAY)
                If Not bPassed Then Exit For
            Next
            ' The bank that was active before the test is restored, followed by a power cycle, on
            ' both pass and failure.
            hhInterface.SetBank(Bank)
            hhInterface.SetI2CPower(False)
            Thread.Sleep(TEST_DELAY)
            hhInterface.SetI2CPower(True)
        Else
            fmTest.AddAndScroll("")
            ' Smaller modules get the same four random-address checks without bank switching.
            For i = 0 To 3
                Dim Address As Integer = CInt(Rnd() * hhInterface.GetBitSize)
                ReadWriteTest(bPassed, Address)
                If Not bPassed Then Exit For
            Next
            Thread.Sleep(TEST_DELAY)
        End If
        If bPassed Then
            fmTest.AddAndScroll("Testing complete - Module Passed!")
            fmTest.Status = "Testing complete - Module Passed!"
            hhInterface.UserLED(1)
        Else
            fmTest.AddAndScroll("Testing complete - MODULE FAILED!")
            fmTest.Status = "Testing complete - MODULE FAILED!"
            hhInterface.UserLED(2)
        End If
        sbpFilename.Text = currentText
        Thread.Sleep(TEST_DELAY)
        Enable256k()
        bAbortTimer = False
    End Sub

    ''' <summary>
    ''' Reads the byte, writes a different value, verifies it, and then writes the original back and
    ''' verifies that. bPassed is only ever set to False, so the caller must start it at True.
    ''' </summary>
    Private Sub ReadWriteTest(ByRef bPassed As Boolean, ByVal Address As Integer)
        Dim x As Byte
        Dim y As Byte
        Dim z As Byte

        z = hhInterface.ReadByte(Address, hhInterface.GetBitSize)
        fmTest.AddAndScroll("Reading byte at address 0x" & Address.ToString("X4") & " - value: 0x" & z.ToString("X2") & " returned")

        ' The test value always differs from the original, so a write that did nothing cannot
        ' pass. For example, original 0xFF gives 0x00, and original 0x3A gives 0xFF.
        x = &HFF
        If x = z Then x = 0
        If hhInterface.WriteByte(Address, x) Then
            fmTest.AddAndScroll("Writing 0x" & x.ToString("X2") & " to address 0x" & Address.ToString("X4") & " - Passed")
        Else
            fmTest.AddAndScroll("Writing 0x" & x.ToString("X2") & " to address 0x" & Address.ToString("X4") & " - FAILED!")
            bPassed = False
            Exit Sub
        End If

        y = hhInterface.ReadByte(Address, hhInterface.GetBitSize)
        If y = x Then
            fmTest.AddAndScroll("Verifying contents at address 0x" & Address.ToString("X4") & " = 0x" & x.ToString("X2") & " - Passed")
        Else
            fmTest.AddAndScroll("Verifying contents at address 0x" & Address.ToString("X4") & " = 0x" & x.ToString("X2") & " - FAILED!")
            bPassed = False
            Exit Sub
        End If

        If hhInterface.WriteByte(Address, z) Then
            If z = hhInterface.ReadByte(Address, hhInterface.GetBitSize) Then
                fmTest.AddAndScroll("Resetting value at 0x" & Address.ToString("X4") & " to 0x" & z.ToString("X2") & " - Verfied and Passed")
            Else
                fmTest.AddAndScroll("Resetting value at 0x" & Address.ToString("X4") & " to 0x" & z.ToString("X2") & " - FAILED!")
                bPassed = False
                Exit Sub
            End If
        Else
            fmTest.AddAndScroll("Resetting value at 0x" & Address.ToString("X4") & " to 0x" & z.ToString("X2") & " - FAILED!")
            bPassed = False
            Exit Sub
        End If
        fmTest.AddAndScroll("")

    End Sub

    ''' <summary>
    ''' Gives an audible failure cue and sets the LED to 2, the same state a failed test ends in.
    ''' </summary>
    Private Sub TestFailed()
        Beep()
        hhInterface.UserLED(2)
    End Sub

    ''' <summary>
    ''' The test window's Retest event reruns the whole test. The sender is Nothing, which the test
    ''' does not use.
    ''' </summary>
    Private Sub RetestEvent() Handles fmTest.Retest
        mnuTestModule_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Each tick advances the tour one step. With no memory selected, it selects the first one and
    ''' stops there.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If cbMemories.SelectedIndex = -1 Then
            cbMemories.SelectedIndex = 0
            cbMemories.Text = cbMemories.SelectedItem
            Exit Sub
        End If
        If ctlTabInfo Is Nothing Then Exit Sub
        ' On the last top-level tab, the tour moves to the next memory (wrapping to 0) and returns
        ' to the first tab.
        If ctlTabInfo.tcCommon.SelectedIndex < ctlTabInfo.tcCommon.TabPages.Count - 1 Then
            ' The "pmixes" tab steps through its inner pages first. After the last inner page, the
            ' inner tab resets to 0 and the outer tab moves on.
            If ctlTabInfo.tcCommon.TabPages.Item(ctlTabInfo.tcCommon.SelectedIndex).Name.ToLower.EndsWith("pmixes") Then
                If ctlTabInfo.tcPMixes.SelectedIndex < ctlTabInfo.tcPMixes.TabPages.Count - 1 Then
                    ctlTabInfo.tcPMixes.SelectedIndex += 1
                Else
                    ctlTabInfo.tcPMixes.SelectedIndex = 0
                    ctlTabInfo.tcCommon.SelectedIndex += 1
                End If
            ElseIf ctlTabInfo.tcCommon.TabPages.Item(ctlTabInfo.tcCommon.SelectedIndex).Name.ToLower.EndsWith("pitch") Then
                ' The pitch tab takes two ticks: the first checks "chkShowOther", and the next
                ' advances. If the checkbox is not found, the tour stays on this tab.
                Dim x As CheckBox = MemHelper.FindControl("chkShowOther", ctlTabInfo.mgPitch)
                If x IsNot Nothing Then
                    If x.Checked Then
                        ctlTabInfo.tcCommon.SelectedIndex += 1
                    Else
                        x.Checked = True
                    End If
                End If
            ElseIf ctlTabInfo.tcCommon.TabPages.Item(ctlTabInfo.tcCommon.SelectedIndex).Name.ToLower.EndsWith("helithrottle") Then
                ' The throttle-curve tab uses the same two-tick pattern with its own
                ' "chkShowOther" checkbox.
                Dim x As CheckBox = MemHelper.FindControl("chkShowOther", ctlTabInfo.mgThrottleCurve)
                If x IsNot Nothing Then
                    If x.Checked Then
                        ctlTabInfo.tcCommon.SelectedIndex += 1
                    Else
                        x.Checked = True
                    End If
                End If
            Else
                ctlTabInfo.tcCommon.SelectedIndex += 1
            End If
        Else
            If cbMemories.SelectedIndex < cbMemories.Items.Count - 1 Then
                cbMemories.SelectedIndex += 1
            Else
                cbMemories.SelectedIndex = 0
            End If
            cbMemories.Text = cbMemories.SelectedItem
            ctlTabInfo.tcCommon.SelectedIndex = 0
        End If
    End Sub


End Class
