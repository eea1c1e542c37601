' Edits a transmitter memory image held in _Memory, together with the list of per-model memories
' in _ModelMemories, through menu, toolbar and display handlers on the main form. Choosing an
' entry in cbMemories sets _mmSelected and calls DisplayModel, which builds a new tab control for
' that model type and hooks its Edited and SelectedIndexChanged events. Edits raise the
' model-dirty flag. StoreModel then pulls the changes back from the tab and copies the model's
' bytes into _Memory, which raises the file-dirty flag. Paste, import and reset fill _mmSelected
' through CopyMemoryProperties and then refresh the display, while printing walks every model
' across pages when no model is selected.
Imports CampEdit.TX

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menu Handlers"

#Region "New XP Version Therefore Needed"

    ''' <summary>
    ''' Asks for confirmation, then passes a new byte buffer to USBReadWrite, but only when the
    ''' interface handle is positive. A new VB byte array starts with every element zero. Its size
    ''' comes from GetBitSize, or is 8192 bytes when GetBitSize returns a negative value.
    ''' </summary>
    Private Sub mnuInitZeros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInitZeros.Click
        If MsgBox(Warnings.Continue, MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        If hhInterface.hhUSB.ToInt32 > 0 Then
            Dim iBitSize As Integer = hhInterface.GetBitSize
            If iBitSize > -1 Then
                ' VB array bounds give the top index, so iBitSize - 1 yields exactly iBitSize
                ' bytes; for example, 32768 gives indices 0 to 32767, and 0 gives an empty array.
                Dim Memory(iBitSize - 1) As Byte
                hhInterface.USBReadWrite(Memory)
            Else
                ' An upper bound of 8191 makes 8192 bytes.
                Dim Memory(8191) As Byte
                hhInterface.USBReadWrite(Memory)
            End If
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' The clipboard becomes a clone of the selected model with its properties copied across. Any
    ''' exception is swallowed, and paste is enabled after the attempt.
    ''' </summary>
    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        Try
            _mmClipboard = _mmSelected.Clone
            Helper.CopyMemoryProperties(_mmClipboard, _mmSelected)
        Catch
        End Try
        mnuPaste.Enabled = True
        tbbPaste.Enabled = True
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        If MsgBox(Warnings.Paste & vbCr & Warnings.Continue, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Warnings.Warning) = MsgBoxResult.No Then Exit Sub
        ' The selected model first takes the clipboard's type and is filled from an empty model of
        ' that type. It is then overwritten with the clipboard's properties.
        _mmSelected.ModelTypeValue = _mmClipboard.ModelTypeValue
        Dim mem As New clsMemoryEmpty
        mem.ModelTypeValue = _mmSelected.ModelTypeValue
        CopyMemoryProperties(_mmSelected, mem)
        ' The name is taken over and PasteUpdate is called only when the copy from the clipboard
        ' succeeds. PasteUpdate gets the old trimmed name, captured before the rename.
        If Helper.CopyMemoryProperties(_mmSelected, _mmClipboard) Then
            Dim name As String = _mmSelected.ModelName.Trim
            _mmSelected.ModelName = _mmClipboard.ModelName
            PasteUpdate(name)
        End If
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Dim f As New frmOptions()
        Dim CurrentTX As String = Nothing
        f.RegKey = _RegKey
        f.ShowDialog()
        ' The current TX type name is read before the types are reloaded, and stays Nothing when
        ' no file is loaded. It marks the current entry when the Convert menu is rebuilt with "/"
        ' as separator.
        If Not _Memory Is Nothing Then CurrentTX = MemHelper.TXTypeName(_Memory)
        Loader.LoadTXTypes(Application.StartupPath, _RegKey)
        BuildDynamicMenu(mnuConvert, Loader.GetTXNames, CurrentTX, Nothing, AddressOf mnuConvertHandler, "/"c)
        ' The DisplayImages registry value defaults to True. It is applied to whichever tab
        ' control currently exists.
        ShowImages = _RegKey.GetValue("DisplayImages", True)
        If Not ctlTabInfo Is Nothing Then ctlTabInfo.DisplayImages()
        If Not ctlTabCond Is Nothing Then ctlTabCond.DisplayImages()
    End Sub

    Private Sub mnuViewMemoryMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewMemoryMap.Click
        ' Opens a non-modal memory view over the same main memory, header and names. Its capacity
        ' comes from the loaded file's TX type.
        Dim f As New frmMemView()
        f.RegKey = _RegKey
        f.FileName = sbpFilename.Text
        f.MainMemory = _Memory
        f.TXHeader = _TXHeader
        ' ModelClass is set from the first model only when at least one model exists.
        If Not _ModelMemories Is Nothing AndAlso _ModelMemories.Count > 0 Then f.ModelClass = _ModelMemories(0)
        f.ShowMemory(_Memory, f.txtMainMemory)
        f.Names = Me.GetNames
        f.Capacity = TX.Loader.GetTXMemCapacity(MemHelper.TXTypeValue(Me._Memory))
        f.Show()
    End Sub

    Private Sub mnuCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompare.Click
        ' Open may change the file-dirty flag. The saved value is put back afterwards, so loading
        ' a file for comparison leaves the current file's dirty state unchanged.
        Dim bIsFileDirty As Boolean = _bIsFileDirty
        Dim File() As Byte = Open(Nothing)
        _bIsFileDirty = bIsFileDirty
        If Not File Is Nothing Then
            Me.Cursor = Cursors.WaitCursor
            Dim f As New frmMemView()
            f.RegKey = _RegKey
            f.FileName = sbpFilename.Text
            f.Names = Me.GetNames
            f.MainMemory = _Memory
            f.TXHeader = _TXHeader
            If Not _ModelMemories Is Nothing AndAlso _ModelMemories.Count > 0 Then f.ModelClass = _ModelMemories(0)
            ' Lets the form process pending messages, so the wait cursor shows before both memory
            ' views are filled.
            Application.DoEvents()
            f.ShowMemory(_Memory, f.txtMainMemory)
            f.CompareMemory = File
            f.ShowMemory(File, f.txtCompareMemory)
            f.Capacity = TX.Loader.GetTXMemCapacity(MemHelper.TXTypeValue(Me._Memory))
            ' Both memories are shown side by side, and the window is then stretched to the full
            ' working-area width and maximized.
            f.SetDualView()
            f.Show()
            f.Left = 0
            f.Width = Screen.PrimaryScreen.WorkingArea.Width
            f.WindowState = FormWindowState.Maximized
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub mnuViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewFile.Click
        ' Shows the file named in the status bar in a memory view, with its bare file name in the
        ' title.
        Dim f As New frmMemView()
        f.RegKey = _RegKey
        f.Text = "File: " & IO.Path.GetFileName(sbpFilename.Text)
        f.FileName = sbpFilename.Text
        f.Names = Me.GetNames
        f.ShowFile()
        f.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim f As New frmAbout
        ' Timer1 is switched off before the About box is shown modally.
        f.Timer1.Enabled = False
        f.ShowDialog()
    End Sub

    Private Sub mnuResetModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetModel.Click
        If _mmSelected Is Nothing Then Exit Sub
        If MsgBox(Warnings.Reset & vbCr & Warnings.Continue, MsgBoxStyle.YesNo + MsgBoxStyle.Question, Warnings.Warning) = MsgBoxResult.No Then Exit Sub
        Dim mem As New clsMemoryEmpty
        mem.ModelTypeValue = _mmSelected.ModelTypeValue
        ' Resetting copies every property from an empty model of the same type.
        ' DisplayModel(False) refreshes the tabs without clearing the selection.
        If CopyMemoryProperties(_mmSelected, mem) Then
            ' The reset model is shown, then stored into _Memory, which marks the file changed.
            DisplayModel(False)
            StoreModel()
        Else
            MsgBox(Warnings.ResetFailed, MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, Warnings.Warning)
        End If
    End Sub

    Private Sub mnuMdlClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMdlClose.Click
        ' Pending model changes are checked while the model is still selected. The model commands
        ' are then disabled, the tab cleared and _mmSelected set to Nothing. With nothing
        ' selected, printing switches to whole-file mode.
        CheckModelChanged(False)
        mnuChange.Enabled = False
        mnuStore.Enabled = False
        tbbStore.Enabled = False
        mnuResetModel.Enabled = False
        mnuMdlClose.Enabled = False
        mnuImport.Enabled = False
        mnuExport.Enabled = False
        mnuCopy.Enabled = False
        tbbCopy.Enabled = False
        mnuPaste.Enabled = False
        tbbPaste.Enabled = False
        ClearTab(True)
        _mmSelected = Nothing
    End Sub

    Public Sub mnuRFHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Unsaved file changes are checked first. After that, both dirty flags are cleared and the
        ' status icon turns green before the new file is loaded.
        CheckFileChanged(False)
        _bIsModelDirty = False
        _bIsFileDirty = False
        sbpFilename.Icon = _Icon_Green
        _mmSelected = Nothing
        ' The clicked menu item's Index picks the path from _RecentFiles, so menu order must match
        ' the list order that BuildMenu produced.
        _FileName = _RecentFiles(CType(sender, MenuItem).Index)
        ' FileMode.Open throws when the file is missing. Using closes the stream even if
        ' LoadMemoryFile throws.
        Using fs As New IO.FileStream(_FileName, IO.FileMode.Open)
            _Memory = MemHelper.LoadMemoryFile(fs, _FileName)
        End Using
        UpdateDisplay()
        ' The path is added again and the recent-files menu rebuilt with this same handler.
        _RecentFiles.Add(_FileName)
        _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)
    End Sub

    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExport.Click
        If _mmSelected Is Nothing Then Exit Sub
        SaveFileDialog1.Filter = "Campac Model Files (*.cml)|*.cml|All Files (*.*)|*.*"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.RestoreDirectory = True
        ' The export dialog suggests the model's name as the file name and filters on .cml files.
        SaveFileDialog1.FileName = _mmSelected.ModelName
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then clsImportExport.Export(_mmSelected, SaveFileDialog1.FileName)
    End Sub

    Private Sub mnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
        OpenFileDialog1.Filter = "Campac Model Files (*.cml)|*.cml|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        With OpenFileDialog1
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    Dim mem As clsMemoryBase = clsImportExport.Import(.OpenFile)
                    ' Compares feature levels before copying. A file from a higher level warns
                    ' that settings will be lost, and one from a lower level warns that defaults
                    ' will be used.
                    If mem.FeatureLevel > _mmSelected.FeatureLevel Then
                        MsgBox(Warnings.HiToLower & vbCrLf & Warnings.LostSettings, MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, Warnings.Warning)
                    ElseIf mem.FeatureLevel < _mmSelected.FeatureLevel Then
                        MsgBox(Warnings.LowToHigher & vbCrLf & Warnings.SetDefault, MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, Warnings.Warning)
                    End If
                    Dim name As String = _mmSelected.ModelName.Trim
                    ' The selected model takes the imported type first, so CopyMemoryProperties
                    ' works on matching types. On success the name is taken over, PasteUpdate gets
                    ' the old trimmed name, and the imported object is disposed.
                    _mmSelected.ModelTypeValue = mem.ModelTypeValue
                    If CopyMemoryProperties(_mmSelected, mem) Then
                        _mmSelected.ModelName = mem.ModelName
                        PasteUpdate(name)
                        mem.Dispose()
                        mem = Nothing
                    End If
                Catch ex As Exception
                    ' Any failure while reading or applying the file shows the full exception
                    ' text.
                    MsgBox(ex.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.OKOnly, Errors._Error)
                End Try
            End If
        End With
    End Sub

    Private Sub mnuHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContents.Click
        ' The help file lies beside the program. Mono hands a relative name to its viewer as it
        ' stands, which finds it only when the program was started from its own folder.
        Help.ShowHelp(Me, IO.Path.Combine(Application.StartupPath, HelpProvider1.HelpNamespace))
    End Sub

    Private Sub mnuHelpIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpIndex.Click
        ' Index and search pass HelpNamespace unchanged, without the startup-folder path that
        ' Contents adds.
        Help.ShowHelpIndex(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub mnuHelpSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpSearch.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Find, "")
    End Sub

#End Region

#End Region

#Region "Special Handlers"

    Private Sub tbTop_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbTop.ButtonClick
        ' Routes toolbar buttons by their Tag string to the matching menu handler, passing Nothing
        ' as event arguments. "read" and "write" call InterfaceReadWrite with True and False.
        ' "demo" toggles Timer2, and unknown tags do nothing.
        Dim tag As Object = e.Button.Tag
        Select Case tag
            Case "open"
                mnuOpen_Click(Me, Nothing)
            Case "store"
                mnuStore_Click(Me, Nothing)
            Case "save"
                mnuSave_Click(Me, Nothing)
            Case "saveas"
                mnuSaveAs_Click(Me, Nothing)
            Case "print"
                mnuPrint_Click(Me, Nothing)
            Case "copy"
                mnuCopy_Click(Me, Nothing)
            Case "paste"
                mnuPaste_Click(Me, Nothing)
            Case "read"
                InterfaceReadWrite(True)
            Case "write"
                InterfaceReadWrite(False)
            Case "viewmemory"
                mnuViewMemoryMap_Click(Me, Nothing)
            Case "viewfile"
                mnuViewFile_Click(Me, Nothing)
            Case "compare"
                mnuCompare_Click(Me, Nothing)
            Case "demo"
                Timer2.Enabled = Not Timer2.Enabled
            Case Else
        End Select

    End Sub

    Private Sub btn256kBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn256kBank.Click
        ' bAbortTimer is raised for the whole bank switch and lowered at the end, whether or not
        ' the switch worked.
        bAbortTimer = True
        Dim filename As String = sbpFilename.Text
        Dim bank As Integer = nud256kBank.Value
        If hhInterface.SetBank(bank) Then
            ' The module's power is cycled, one second off and one second on, on the UI thread.
            ' DoEvents before each sleep lets the status text paint, and the original file name is
            ' restored afterwards.
            sbpFilename.Text = "Powering module off"
            Application.DoEvents()
            hhInterface.SetI2CPower(0)
            Threading.Thread.Sleep(1000)
            sbpFilename.Text = "Powering module on"
            Application.DoEvents()
            hhInterface.SetI2CPower(1)
            Threading.Thread.Sleep(1000)
            sbpFilename.Text = filename
            Enable256k()
            ' After Enable256k, a spinner value that differs from the requested bank is reported
            ' as a failed switch.
            If bank <> nud256kBank.Value Then
                MsgBox(Warnings.BankFail & vbCrLf & Warnings.UnplugModule, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Warnings.Warning)
                Enable256k()
            End If
        Else
            MsgBox(Errors.BankChange, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Errors._Error)
        End If
        bAbortTimer = False
    End Sub

#End Region

#Region "Model Display Routine"

#Region "Display Routines"

    ''' <summary>
    ''' Rebuilds the model tab for _mmSelected. The old tab control is unhooked and disposed, and a
    ''' new one is chosen by ConditionTX and model type and then filled. The previously selected
    ''' page is restored by its text, and the model commands are enabled. ClearSelect is passed on
    ''' to ClearTab.
    ''' </summary>
    Private Sub DisplayModel(ByVal ClearSelect As Boolean)
        Try
            Me.Cursor = Cursors.WaitCursor
            tbbStore.Enabled = False
            mnuStore.Enabled = False
            ' Showing a model always starts it clean, so Store stays disabled until the new tab
            ' raises Edited.
            _bIsModelDirty = False
            sbpModelType.Text = _mmSelected.ModelTypeName
            ' Each image's icon is made once and kept, since the handle GetHicon makes is never freed.
            Dim iconIndex As Integer = GetModelIcon(_mmSelected.ModelTypeName)
            If Not _ModelTypeIcons.Contains(iconIndex) Then _ModelTypeIcons(iconIndex) = Icon.FromHandle(CType(ilModelTypes.Images.Item(iconIndex), Bitmap).GetHicon())
            sbpModelType.Icon = CType(_ModelTypeIcons(iconIndex), Icon)
            ' For example, SelectedIndex 2 with ten models shows "3 of 10" followed by the trimmed
            ' model name.
            sbpMemories.Text = Words.Memory & ": " & cbMemories.SelectedIndex + 1 & " of " & _ModelMemories.Count & " (" & _mmSelected.ModelName.Trim & ")"
            If Not ctlTabInfo Is Nothing Then
                Try
                    ' The selected PMix page's text is saved before the control is disposed, so it
                    ' can be reselected. Any exception here is ignored.
                    If Not ctlTabInfo.tcPMixes Is Nothing Then If ctlTabInfo.tcPMixes.SelectedIndex > -1 Then _PMIXTab = ctlTabInfo.tcPMixes.SelectedTab.Text
                Catch
                End Try
                ' Handlers are removed before disposal, so the old control no longer calls back
                ' into this form.
                RemoveHandler ctlTabInfo.SelectedIndexChanged, AddressOf tcCommon_SelectedIndexChanged
                RemoveHandler ctlTabInfo.Edited, AddressOf tcCommon_Edited
                ctlTabInfo.Dispose()
                ctlTabInfo = Nothing
            End If
            If Not ctlTabCond Is Nothing Then
                RemoveHandler ctlTabCond.SelectedIndexChanged, AddressOf tcCommon_SelectedIndexChanged
                RemoveHandler ctlTabCond.Edited, AddressOf tcCommon_Edited
                ctlTabCond.Dispose()
                ctlTabCond = Nothing
            End If
            ClearTab(ClearSelect)
            ' A model type with no name leaves no tab and no model commands enabled. The status
            ' shows the error and the user is warned.
            If _mmSelected.ModelTypeName Is Nothing Then
                sbpModelType.Text = Errors._Error
                sbpModelType.Icon = Nothing
                Me.Cursor = Cursors.Default
                MsgBox(Warnings.ModelType & " '" & _mmSelected.ModelTypeValue & "' " & Warnings.NotSupported, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Warnings.Warning)
                Exit Sub
            Else
                If Not _mmSelected.ConditionTX Then
                    Select Case CType(_mmSelected.ModelTypeValue, clsMemoryBase.ModelType)
                        Case clsMemoryBase.ModelType.Acro
                            ctlTabInfo = New tabACRO
                        ' Every enum value from HELI_SWH1 to HELI_SR__3s gets the heli tab, so
                        ' reordering the enum changes which types land here.
                        Case clsMemoryBase.ModelType.HELI_SWH1 To clsMemoryBase.ModelType.HELI_SR__3s
                            ctlTabInfo = New tabHELI
                        Case clsMemoryBase.ModelType.GLID_1FLAP
                            ctlTabInfo = New tabGliderType1
                        Case clsMemoryBase.ModelType.GLID_2FLAP
                            ctlTabInfo = New tabGliderType2
                        Case clsMemoryBase.ModelType.GLID_2FLAP__C
                            ctlTabInfo = New tabGliderType3
                        ' Unlisted types also leave without a tab and without enabling the model
                        ' commands.
                        Case Else
                            Me.Cursor = Cursors.Default
                            MsgBox(Warnings.ModelType & " '" & _mmSelected.ModelTypeValue & "' " & Warnings.NotSupported, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Warnings.Warning)
                            Exit Sub
                    End Select
                    ' The new tab stays hidden while it is filled and wired, and is shown only at
                    ' the end after DoEvents.
                    ctlTabInfo.Visible = False
                    ctlTabInfo.Name = "tabInfo"
                    Me.pblTop.Controls.Add(ctlTabInfo)
                    ctlTabInfo.FillData(_mmSelected)
                    AddHandler ctlTabInfo.SelectedIndexChanged, AddressOf tcCommon_SelectedIndexChanged
                    AddHandler ctlTabInfo.Edited, AddressOf tcCommon_Edited
                    ctlTabInfo.Dock = DockStyle.Fill
                    Dim bound As Boolean = False
                    ' Reselects the page whose text matches _SelectedTab. For example, with pages
                    ' Info, Mix and Trim and a saved "Mix", c ends at 1.
                    If _SelectedTab <> "" Then
                        Dim c As Integer = 0
                        For Each tb As TabPage In ctlTabInfo.tcCommon.TabPages
                            If tb.Text = _SelectedTab Then
                                bound = True
                                Exit For
                            End If
                            c += 1
                        Next
                        If bound Then
                            ctlTabInfo.tcCommon.SelectedIndex = c
                            If Not _PMIXTab Is Nothing Then
                                ' c2 counts the PMix pages before the one whose text matches
                                ' _PMIXTab.
                                Dim c2 As Integer = 0
                                For Each tb2 As TabPage In ctlTabInfo.tcPMixes.TabPages
                                    If tb2.Text = _PMIXTab Then Exit For
                                    c2 += 1
                                Next
                                ctlTabInfo.tcPMixes.SelectedIndex = c2
                            End If
                        Else
                            'something is very wrong as default pages should be present
                            ctlTabInfo.tcCommon.SelectedIndex = 0
                        End If
                    Else
                        ctlTabInfo.tcCommon.SelectedIndex = 0
                    End If
                Else
                    ctlTabCond = New TabCondTX
                    ctlTabCond.Visible = False
                    ctlTabCond.Name = "tabInfo"
                    Me.pblTop.Controls.Add(ctlTabCond)
                    ' The condition tab also gets the TX header and the whole file memory, not
                    ' only the model.
                    ctlTabCond.FillData(_mmSelected, _TXHeader, _Memory)
                    AddHandler ctlTabCond.SelectedIndexChanged, AddressOf tcCommon_SelectedIndexChanged
                    AddHandler ctlTabCond.Edited, AddressOf tcCommon_Edited
                    ctlTabCond.Dock = DockStyle.Fill
                    Dim bound As Boolean = False
                    If _SelectedTab <> "" Then
                        Dim c As Integer = 0
                        For Each tb As TabPage In ctlTabCond.tcCommon.TabPages
                            If tb.Text = _SelectedTab Then
                                bound = True
                                Exit For
                            End If
                            c += 1
                        Next
                        If bound Then
                            ctlTabCond.tcCommon.SelectedIndex = c
                        Else
                            'something is very wrong as default pages should be present
                            ctlTabCond.tcCommon.SelectedIndex = 0
                        End If
                    Else
                        ctlTabCond.tcCommon.SelectedIndex = 0
                    End If
                End If
                tbbCopy.Enabled = True
                mnuChange.Enabled = True
                mnuResetModel.Enabled = True
                mnuMdlClose.Enabled = True
                mnuImport.Enabled = True
                mnuExport.Enabled = True
                ' The Change menu lists every ModelType enum name, marks the current type, and is
                ' given the model's unsupported types, with "-" as separator.
                BuildDynamicMenu(mnuChange, [Enum].GetNames(GetType(clsMemoryBase.ModelType)), _mmSelected.ModelTypeName, _mmSelected.UnSupportedModels, AddressOf mnuChangeTypeHandler, "-"c)
                mnuCopy.Enabled = True
                sbpMemories.Icon = _Icon_Green
                sbpMemories.ToolTipText = Words.Memories
                Application.DoEvents()
                If Not ctlTabInfo Is Nothing Then ctlTabInfo.Visible = True
                If Not ctlTabCond Is Nothing Then ctlTabCond.Visible = True
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.OKOnly, Errors._Error)
        End Try
    End Sub

    Private Sub cbMemories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMemories.SelectedIndexChanged
        ' Unsaved edits are checked before _mmSelected moves to the new entry, so StoreModel finds
        ' the model being left by its own list position.
        CheckModelChanged(False)
        ' The index must lie within _ModelMemories. Otherwise, such as with no selection or no
        ' list, the model commands are disabled and the icon cleared.
        If cbMemories.SelectedIndex >= 0 AndAlso Not _ModelMemories Is Nothing AndAlso _ModelMemories.Count >= cbMemories.SelectedIndex + 1 Then
            _mmSelected = _ModelMemories(cbMemories.SelectedIndex)
            ' The chosen name stays in the box. (Windows put it back after this event even when
            ' the text was cleared here; Mono keeps a text set now.)
            DisplayModel(False)
        Else
            tbbCopy.Enabled = False
            mnuCopy.Enabled = False
            mnuChange.Enabled = False
            mnuResetModel.Enabled = False
            mnuMdlClose.Enabled = False
            mnuImport.Enabled = False
            mnuExport.Enabled = False
            sbpMemories.Icon = Nothing
            sbpMemories.ToolTipText = Words.Memories
        End If
    End Sub

    Private Sub tcCommon_SelectedIndexChanged(ByVal sender As Object, ByVal index As Integer)
        ' Records the selected page text of whichever tab control exists. DisplayModel uses it to
        ' open the next model on the same page.
        If Not ctlTabInfo Is Nothing Then _SelectedTab = ctlTabInfo.tcCommon.SelectedTab.Text
        If Not ctlTabCond Is Nothing Then _SelectedTab = ctlTabCond.tcCommon.SelectedTab.Text
    End Sub

    Private Sub tcCommon_Edited()
        ' Any edit marks the model dirty, turns its icon red and enables Store.
        sbpMemories.Icon = _Icon_Red
        sbpMemories.ToolTipText = Warnings.ModelEdited
        _bIsModelDirty = True
        tbbStore.Enabled = True
        mnuStore.Enabled = True
    End Sub

#End Region

#Region "Print Routine"

    Private Sub PrintDocument1_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument1.QueryPageSettings
        ' The Landscape registry value defaults to True and is applied only when a registry key is
        ' set.
        If Not _RegKey Is Nothing Then e.PageSettings.Landscape = _RegKey.GetValue("Landscape", True)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' With no model selected, each call prints part of _ModelMemories(_ModelNumber). A
            ' _ModelNumber equal to Count wraps to 0, so a new print job starts at the first
            ' model.
            If _mmSelected Is Nothing Then   'print whole file
                If _ModelNumber = _ModelMemories.Count Then _ModelNumber = 0
                Dim mmPrint As clsMemoryBase = _ModelMemories(_ModelNumber)
                Dim imgIcon As Image = ilModelTypes.Images.Item(GetModelIcon(mmPrint.ModelTypeName))
                PrintModel(e, mmPrint, imgIcon, _FileName, _RegKey.GetValue("PrintGraphs", True))
                ' PrintModel sets PageComplete. The next model is taken only after the current one
                ' finished, and PageLines is cleared for it.
                If PageComplete Then
                    _ModelNumber += 1
                    PageLines = 0
                End If
                ' For example, three models that each fit on one page print models 0, 1 and 2.
                ' After the third page, _ModelNumber is 3 and printing stops.
                e.HasMorePages = _ModelNumber < _ModelMemories.Count Or Not PageComplete
            Else
                ' PageLines is cleared only when the previous page finished the model, so a
                ' continuation page keeps its count.
                If PageComplete Then PageLines = 0
                Dim imgIcon As Image = ilModelTypes.Images.Item(GetModelIcon(_mmSelected.ModelTypeName))
                PrintModel(e, _mmSelected, imgIcon, _FileName, _RegKey.GetValue("PrintGraphs", True))
                e.HasMorePages = Not PageComplete
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical Or MsgBoxStyle.OKOnly, Errors._Error)
        End Try
    End Sub

#End Region

#Region "File IO Routines"

    ''' <summary>
    ''' Returns False when no model is selected or a tab's GetChanges returns Nothing. Otherwise it
    ''' copies the changed model into _Memory and marks the file dirty.
    ''' </summary>
    Private Function StoreModel() As Boolean
        If _mmSelected Is Nothing Then Return False
        Dim MemoryIndex As Integer
        Dim name As String = _mmSelected.ModelName.Trim
        If Not ctlTabInfo Is Nothing Then _mmSelected = ctlTabInfo.GetChanges(_mmSelected)
        If Not ctlTabCond Is Nothing Then _mmSelected = ctlTabCond.GetChanges(_mmSelected)
        If _mmSelected Is Nothing Then Return False 'something went wrong
        _bIsModelDirty = False
        ' On a rename, only the first combo entry equal to the old trimmed name is replaced with
        ' the new one.
        If name <> _mmSelected.ModelName.Trim Then
            If cbMemories.Items.Contains(name) Then cbMemories.Items(cbMemories.Items.IndexOf(name)) = _mmSelected.ModelName.Trim
        End If
        sbpMemories.Icon = _Icon_Green
        sbpMemories.ToolTipText = Words.Memories
        ' The slot offset assumes every model has the same length as this one and that list
        ' position equals slot order. For example, a 256-byte model at index 2 with txModelStart
        ' 64 starts at 576. The model's own place in the list is used, since the combo already
        ' shows the next model when a switch asks to store this one.
        MemoryIndex = (_mmSelected.Memory.Length * _ModelMemories.IndexOf(_mmSelected)) + _TXHeader.txModelStart
        ' The model's bytes overwrite their slot in the file image in place, and the file icon
        ' turns red.
        Buffer.BlockCopy(_mmSelected.Memory, 0, _Memory, MemoryIndex, _mmSelected.Memory.Length)
        _bIsFileDirty = True
        sbpFilename.Icon = _Icon_Red
        Return True
    End Function

#End Region

#End Region

End Class
