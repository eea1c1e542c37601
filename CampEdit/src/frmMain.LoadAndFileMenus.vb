' Startup, shutdown, file handling and display refresh for the main editor window, which keeps one
' transmitter memory image in _Memory and the model objects parsed from it in _ModelMemories.
' Load, Open, drag-and-drop and the command line each put a byte image into _Memory and then call
' UpdateDisplay. UpdateDisplay parses the models again, fills the model combo and calls
' EnableIcons to switch menus and toolbar buttons. Edits go the other way: PasteUpdate and the
' convert handler copy model bytes back into _Memory and mark the file dirty. Each model's bytes
' start at txModelStart plus the slot size times the slot index. The registry key opened at load
' holds the settings and the recent-file list, and the list is saved back on close.
Imports System.Runtime.InteropServices
Imports System.IO
Imports CampEdit.TX
Imports CampEdit.TX.Helper
Imports CampEdit.TX.clsMemoryBase.ModelType
Imports System.Drawing.Printing
Imports System.Reflection
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeds the VB Rnd generator once for the session.
        Randomize()

        ' Settings are kept under a per-user key named after the entry assembly. It is opened
        ' writable, or created when absent, before anything below reads or writes settings through
        ' _RegKey.
        _RegKey = Registry.CurrentUser.OpenSubKey("Software\SYSALIX\" & _
            System.Reflection.Assembly.GetEntryAssembly.GetName.Name, True)
        If _RegKey Is Nothing Then
            _RegKey = Registry.CurrentUser.CreateSubKey("Software\SYSALIX\" & _
              System.Reflection.Assembly.GetEntryAssembly.GetName.Name)
        End If
        Init()

        ' The about box is shown modally with its timer running, so loading continues only after
        ' it closes.
        Dim frmAbout As New frmAbout
        frmAbout.Timer1.Enabled = True
        frmAbout.ShowDialog()

        'remove Autoupdate.exe
        Try
            ' A leftover updater executable in the program folder is deleted at each start, and
            ' any failure doing so is ignored.
            Dim AutoUpdateFile As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "AutoUpdate.exe")
            If File.Exists(AutoUpdateFile) Then File.Delete(AutoUpdateFile)
        Catch
        End Try

        ' Each icon's resource name is the entry assembly name plus the icon file name. Each icon
        ' is turned into an Icon through a GDI handle; green and red mark the clean and changed
        ' state in the status bar, as set elsewhere in this file.
        Dim StringData As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name
        Dim MyAssembly As Reflection.Assembly = _
         Reflection.Assembly.LoadFrom(System.Windows.Forms.Application.ExecutablePath)

        Dim ManifestResourceStream As Stream = MyAssembly.GetManifestResourceStream(StringData & ".Green.ico")
        Dim bitmap As Bitmap = Image.FromStream(ManifestResourceStream)
        _Icon_Green = Icon.FromHandle(bitmap.GetHicon)

        ManifestResourceStream = MyAssembly.GetManifestResourceStream(StringData & ".Red.ico")
        bitmap = Image.FromStream(ManifestResourceStream)
        _Icon_Red = Icon.FromHandle(bitmap.GetHicon)

        ManifestResourceStream = MyAssembly.GetManifestResourceStream(StringData & ".TX.ico")
        bitmap = Image.FromStream(ManifestResourceStream)
        _Icon_TX = Icon.FromHandle(bitmap.GetHicon)

        ' Settings missing from the registry default to True. When the update check returns True,
        ' the program ends here at once, before any file is opened.
        If _RegKey.GetValue("AutoUpdate", True) Then
            If AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, False) Then
                End
            End If
        End If

        ShowImages = _RegKey.GetValue("DisplayImages", True)

        ' The recent-file menu is rebuilt from the registry list, and each entry calls
        ' mnuRFHandler.
        _RecentFiles.Restore(_RegKey)
        _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)

        FileAssociation.SetupFileAssociation(".cmp", "CAMPac Editor File", True, 0)
        FileAssociation.SetupFileAssociation(".cml", "CAMPac Model File", False, 0)

        ' Transmitter types are loaded from the program folder before any file is opened below.
        Loader.LoadTXTypes(Application.StartupPath, _RegKey)

        ' Attempt to open file from the command line, as per Win95 docs
        If Environment.GetCommandLineArgs.Length = 2 AndAlso Environment.GetCommandLineArgs(1) <> "*#&**#@!" Then
            ' Only a run with exactly one argument, other than the fixed marker string, opens that
            ' argument as a file, which is also added to the recent list. A failure shows only the
            ' exception message.
            Try
                _FileName = Environment.GetCommandLineArgs(1)
                Dim stream As FileStream = New FileStream(_FileName, FileMode.Open)
                _Memory = MemHelper.LoadMemoryFile(stream, _FileName)
                stream.Close()
                UpdateDisplay()
                _RecentFiles.Add(_FileName)
                _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)
            Catch exc As Exception
                MsgBox(exc.Message, vbCritical, Errors.Critical)
            End Try
        Else
            ' Attempt to open last file
            Try
                ' Without a command-line file, the first recent entry is reopened unless
                ' OpenLastFile is turned off. A failure here shows the full exception text.
                If _RegKey.GetValue("OpenLastFile", True) Then
                    If Not _RecentFiles(0) Is Nothing Then
                        _FileName = _RecentFiles(0)
                        Dim stream As FileStream = New FileStream(_FileName, FileMode.Open)
                        _Memory = MemHelper.LoadMemoryFile(stream, _FileName)
                        stream.Close()
                        UpdateDisplay()
                    End If
                End If
            Catch exc As Exception
                MsgBox(exc.ToString, vbCritical, Errors.Critical)
            End Try
        End If

        Timer1.Enabled = True

        ' A WMI watcher on Win32_DeviceChangeEvent is created and started; no handler is attached
        ' to it in this method.
        Dim wql As String = "SELECT * FROM Win32_DeviceChangeEvent"

        m_MediaConnectWatcher = New System.Management.ManagementEventWatcher(wql)

        m_MediaConnectWatcher.Start()

    End Sub 'Load

    ''' <summary>
    ''' Closing is cancelled when CheckFileChanged(True) returns True. The recent list is saved to
    ''' the registry either way, and an open USB handle is released and closed, with any errors
    ''' ignored.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' called before form closes, to check if things need to be saved

        e.Cancel = CheckFileChanged(True)
        _RecentFiles.Save(_RegKey)

        'USB
        If hhInterface.hhUSB.ToInt32 > 0 Then
            Try
                USBRoutines.usb_release_interface(hhInterface.hhUSB, 0)
                USBRoutines.usb_close(hhInterface.hhUSB)
            Catch ex As Exception

            End Try
        End If

    End Sub 'Closing


    ''' <summary>
    ''' Only file drops are accepted, shown with the copy cursor; anything else is refused.
    ''' </summary>
    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub 'DragEnter


    ''' <summary>
    ''' CheckFileChanged first gives the user the chance to save. The dirty flags and their icons
    ''' are then reset before the dropped file is read.
    ''' </summary>
    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            CheckFileChanged(False)
            _bIsFileDirty = False
            sbpFilename.Icon = _Icon_Green
            _bIsModelDirty = False
            sbpMemories.Icon = _Icon_Green
            Dim arrFiles As String() = e.Data.GetData(DataFormats.FileDrop)
            ' Only the first dropped file is loaded. A file that can't be read is refused as File
            ' Open refuses it, and the open file stays.
            Try
                Using stream As FileStream = New FileStream(arrFiles(0), FileMode.Open)
                    _Memory = MemHelper.LoadMemoryFile(stream, arrFiles(0))
                End Using
                ' _FileName and the recent list change only after the load has succeeded, so a
                ' failed read keeps the previous name.
                _FileName = arrFiles(0)
                _RecentFiles.Add(_FileName)
                _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)
                UpdateDisplay()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, CampEdit.Errors._Error)
            End Try
        End If
    End Sub 'DragDrop

    ''' <summary>
    ''' Runs VerifyMemory on each parsed model and joins every non-empty result, headed by the model
    ''' name, into one message. Nothing is shown when all models pass.
    ''' </summary>
    Private Sub CheckErrors()
        ' check for errors in the models, warn the user
        Dim sErrorString As String = ""
        Dim sErrors As String
        Dim mm As clsMemoryBase
        For Each mm In _ModelMemories
            sErrors = MemHelper.VerifyMemory(mm)
            If sErrors <> "" Then sErrorString &= mm.ModelName & " " & Errors.HasErrors & ":" & ControlChars.NewLine & sErrors
        Next 'mm
        If sErrorString <> "" Then MsgBox(sErrorString & ControlChars.NewLine & Actions.Change, MsgBoxStyle.Information, Errors._Error)
    End Sub


    ''' <summary>
    ''' The bank controls are enabled only for a 256 KB interface that reports bank 1 to 4, and the
    ''' spinner then shows that bank. Any other size or bank disables all three controls.
    ''' </summary>
    Private Sub Enable256k()
        ' bank control for a 256KB memory bank
        If hhInterface.GetSize = 256 Then
            Dim iBank As Integer = hhInterface.GetBank
            If iBank > 0 And iBank < 5 Then
                nud256kBank.Value = iBank
                lbl256kBank.Enabled = True
                nud256kBank.Enabled = True
                btn256kBank.Enabled = True
            Else
                lbl256kBank.Enabled = False
                nud256kBank.Enabled = False
                btn256kBank.Enabled = False
            End If
        Else
            lbl256kBank.Enabled = False
            nud256kBank.Enabled = False
            btn256kBank.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Matching is a case-insensitive substring test, tried in the order ACRO, GLID, HELI. A name
    ''' that matches none reaches End Function and returns Integer's default, 0, the same value as
    ''' ACRO.
    ''' </summary>
    Private Function GetModelIcon(ByVal ModelTypeName As String) As Integer
        'returns an icon based on model type
        If ModelTypeName.ToUpper.IndexOf("ACRO") > -1 Then Return 0 ' "Acro.ico"
        If ModelTypeName.ToUpper.IndexOf("GLID") > -1 Then Return 1 'Glider.ico"
        If ModelTypeName.ToUpper.IndexOf("HELI") > -1 Then Return 2 'Heli.ico"
    End Function


    ''' <summary>
    ''' Returns "ACRO" when no models are loaded. A bad index throws inside the Try and the
    ''' exception is swallowed, so the function then returns Nothing.
    ''' </summary>
    Private Function GetModelType(ByVal index As Integer) As String

        ' Find the type of the Model
        Try
            If Not _ModelMemories Is Nothing Then
                Return CType(_ModelMemories(index), clsMemoryBase).ModelTypeName
            End If
            Return "ACRO"
        Catch
        End Try

    End Function


    ''' <summary>
    ''' The array is sized from Count and filled in enumeration order, so Names(i) is the name of
    ''' the i-th model. With no models loaded the function returns Nothing.
    ''' </summary>
    Private Function GetNames() As String()
        ' returns a string list of model names from the models in _ModelMemories
        If Not _ModelMemories Is Nothing Then
            Dim Names(_ModelMemories.Count - 1) As String
            Dim iIndex As Integer
            Dim mm As clsMemoryBase
            For Each mm In _ModelMemories
                Names(iIndex) = mm.ModelName
                iIndex += 1
            Next
            Return Names
        End If
    End Function


    ''' <summary>
    ''' Handlers are removed before Dispose so the discarded tab controls no longer call back into
    ''' this form. ClearSelect also resets the combo text to the select prompt.
    ''' </summary>
    Private Sub ClearTab(ByVal ClearSelect As Boolean)
        ' frees tab controls from the tab control and from memory

        If Not ctlTabInfo Is Nothing Then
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

        If ClearSelect Then cbMemories.Text = Info.SelectModel
    End Sub


    ''' <summary>
    ''' Parses _Memory into _ModelMemories again on every call, so it must run after any change to
    ''' _Memory or _FileName. A null _Memory clears the status bar and disables commands. A memory
    ''' that yields no model list still keeps the memory map, file view and compare commands
    ''' enabled.
    ''' </summary>
    Private Sub UpdateDisplay()
        ' updates controls for various things.

        Try
            ClearTab(True)
            sbpFilename.Text = _FileName
            sbpFilename.Icon = _Icon_Green
            sbpTXType.Icon = _Icon_TX

            ' ensures buttons are put in the correct enabled/disabled position
            If _Memory Is Nothing Then
                sbpSize.Text = ""
                sbpMemories.Text = ""
                sbpTXType.Text = ""
                sbpSize.Icon = Nothing
                cbMemories.Items.Clear()
                EnableIcons(False)
                sbpModelType.Text = Errors._Error
                sbpModelType.Icon = Nothing
                Return
            End If

            sbpSize.Icon = System.Drawing.Icon.FromHandle((CType(ilToolBar.Images(7), System.Drawing.Bitmap)).GetHicon)
            sbpSize.Text = _Memory.Length.ToString & " " & Words.Bytes
            If b256kModule Then sbpSize.Text &= " (256k " & Words.ModuleWord & ")"
            _ModelMemories = MemHelper.LoadModelMemories(_Memory, _RegKey, _TXHeader)
            sbpTXType.Text = MemHelper.TXTypeName(_Memory)
            If Not _ModelMemories Is Nothing Then
                sbpMemories.Text = _ModelMemories.Count & " " & Words.Memories
                sbpModelType.Text = ""
                sbpModelType.Icon = Nothing
                cbMemories.Items.Clear()

                Dim sName As String

                Dim Model As clsMemoryBase
                For Each Model In _ModelMemories

                    sName = Model.ModelName.Trim

                    ' For ConditionTX models the display name is prefixed with Position minus
                    ' PositionOffset; position 5 with offset 1 gives "4 SPORT".
                    If Model.ConditionTX Then sName = Model.Position - Model.PositionOffset & " " & sName

                    ' Combo entries must be unique, so underscores are appended until the name is
                    ' new. Three models named SPORT show as SPORT, SPORT_ and SPORT__.
                    While cbMemories.Items.Contains(sName)
                        sName &= "_"
                    End While

                    cbMemories.Items.Add(sName)

                Next

                If _ModelMemories.Count > 0 Then
                    EnableIcons(True)
                    Me.PrintDocument1.DocumentName = "CAMPac " & System.IO.Path.GetFileName(_FileName)
                Else
                    EnableIcons(False)
                End If
            Else
                EnableIcons(False)
                mnuViewMemoryMap.Enabled = True
                tbbViewMemoryMap.Enabled = True
                mnuViewFile.Enabled = True
                tbbViewFile.Enabled = True
                mnuCompare.Enabled = True
                tbbCompare.Enabled = True
                sbpMemories.Icon = Nothing
                sbpMemories.ToolTipText = Words.Memories
            End If

            ' The demo file, matched by name in any case, turns on Timer2 and shows the demo
            ' button pushed; any other file hides the button.
            If System.IO.Path.GetFileName(_FileName).ToLower = "demo.cmp" Then
                Timer2.Enabled = True
                tbbDemo.Visible = True
                tbbSepDemo.Visible = True
                tbbDemo.Pushed = True
            Else
                Timer2.Enabled = False
                tbbDemo.Visible = False
                tbbSepDemo.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, Errors._Error)
        End Try
    End Sub


    ''' <summary>
    ''' Show=False also empties the model combo, the status panels and the Convert submenu.
    ''' Show=True rebuilds Convert from every loaded transmitter name, with the current type
    ''' checked.
    ''' </summary>
    Private Sub EnableIcons(ByVal Show As Boolean)
        ' enables or disables the toolbar icons and menus.

        mnuClose.Enabled = Show
        mnuConvert.Enabled = Show
        mnuViewFile.Enabled = Show
        tbbViewFile.Enabled = Show
        cbMemories.Enabled = Show
        If Not Show Then
            sbpMemories.Text = ""
            sbpModelType.Text = ""
            sbpModelType.Icon = Nothing
            cbMemories.Items.Clear()
            sbpMemories.Icon = Nothing
            mnuConvert.MenuItems.Clear()
        Else
            Dim strSelectedTX As String = Nothing
            If Not _Memory Is Nothing Then strSelectedTX = MemHelper.TXTypeName(_Memory)
            BuildDynamicMenu(mnuConvert, Loader.GetTXNames, strSelectedTX, Nothing, _
            AddressOf mnuConvertHandler, "/"c)
        End If

        mnuSave.Enabled = Show
        mnuSaveAs.Enabled = Show
        mnuPrint.Enabled = Show
        mnuPrintPreview.Enabled = Show
        mnuViewMemoryMap.Enabled = Show
        mnuCompare.Enabled = Show

        tbbSave.Enabled = Show
        tbbSaveAs.Enabled = Show
        tbbPrint.Enabled = Show
        tbbViewMemoryMap.Enabled = Show
        tbbCompare.Enabled = Show
    End Sub

    ''' <summary>
    ''' Called after _mmSelected has received pasted data; sOldName is the name the selected model
    ''' had before the paste.
    ''' </summary>
    Private Sub PasteUpdate(ByVal sOldName As String)
        ' updates control after pasting a model
        Dim iCounter As Integer
        Dim iOffset As Integer

        Dim sNewName As String = _mmSelected.ModelName.Trim
        iCounter = 1

        ' check name
        If sOldName <> sNewName Then
            ' While the pasted name clashes with a combo entry, a counter is appended, and each
            ' try starts again from sNewName. A name already at MaxNameLength is cut to make room.
            ' With a maximum of 8 and the name SPORTCUB, counter 1 gives SPORTCU1 and counter 12
            ' gives SPORTC12.
            While cbMemories.Items.Contains(_mmSelected.ModelName.Trim)
                If sNewName.Length = _mmSelected.MaxNameLength Then
                    Dim length As Integer = _mmSelected.MaxNameLength - iCounter.ToString.Length
                    _mmSelected.ModelName = sNewName.Substring(0, length) & iCounter.ToString
                Else
                    _mmSelected.ModelName = sNewName & iCounter.ToString
                End If

                iCounter += 1

            End While
        End If

        _ModelMemories(cbMemories.SelectedIndex) = _mmSelected

        ' Slots sit back to back after the header. With 100-byte models, txModelStart 64 and
        ' selection 2, the bytes go to offset 264.
        iOffset = (_mmSelected.Memory.Length * cbMemories.SelectedIndex) + _
        _TXHeader.txModelStart

        Buffer.BlockCopy(_mmSelected.Memory, 0, _Memory, iOffset, _mmSelected.Memory.Length)

        ' update display
        DisplayModel(True)

        ' update display
        If cbMemories.Items.Contains(sOldName) Then cbMemories.Items(cbMemories.SelectedIndex) = _mmSelected.ModelName.Trim

        ' The combo entry is renamed only when it still holds the old name. The file is then
        ' marked changed and all models are verified again.
        _bIsFileDirty = True
        sbpFilename.Icon = _Icon_Red
        CheckErrors()
    End Sub


    ''' <summary>
    ''' Items is sorted in place, so the caller's array order changes. Each entry passes through
    ''' Replace_Underscores with Replace__With and is trimmed before it is compared with
    ''' SelectedItem and DisabledItems, so both must be given in that display form. An entry that
    ''' throws is skipped without a message.
    ''' </summary>
    Private Sub BuildDynamicMenu(ByVal ParentMenu As Menu, ByVal Items() As String, _
    ByVal SelectedItem As String, ByVal DisabledItems As ArrayList, ByVal Handler As System.EventHandler, _
    Optional ByVal Replace__With As Char = "/"c)
        If ParentMenu Is Nothing Then Throw New ArgumentNullException

        ParentMenu.MenuItems.Clear()
        Array.Sort(Items)

        For Each strFile As String In Items
            Try
                strFile = CampEdit.TX.Helper.Replace_Underscores(strFile, Replace__With).Trim
                Dim newItem As New MenuItem(strFile, Handler)
                If strFile = SelectedItem Then newItem.Checked = True
                If Not DisabledItems Is Nothing Then
                    Dim i As String
                    For Each i In DisabledItems
                        If i = strFile Then
                            newItem.Enabled = False
                        End If
                    Next
                End If
                ParentMenu.MenuItems.Add(newItem)
            Catch
            End Try
        Next

    End Sub


    ''' <summary>
    ''' A checked entry is the current type and is ignored. After confirmation, the menu text is
    ''' mapped back through UnReplace_Underscores with '-' and parsed as a ModelType name, so the
    ''' entry text must match an enum member in that form. The new type byte is then set, the model
    ''' redisplayed and stored.
    ''' </summary>
    Public Sub mnuChangeTypeHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim newItem As MenuItem = CType(sender, MenuItem)
        If newItem.Checked Then Exit Sub

        CheckModelChanged(False)

        If MsgBox(Warnings.LostSettings & ControlChars.Cr & Warnings.Continue, _
        MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Warnings.Warning) = MsgBoxResult.Yes Then
            Try
                Dim bModelType As Byte = Convert.ToByte([Enum].Parse(GetType(clsMemoryBase.ModelType), _
                CampEdit.TX.Helper.UnReplace_Underscores(newItem.Text, "-"c)))

                _mmSelected.ModelTypeValue = bModelType

                DisplayModel(False)

                If StoreModel() Then
                    MsgBox(Warnings.ConvSuccess, MsgBoxStyle.Exclamation)
                Else
                    MsgBox(Warnings.ConvFailure, MsgBoxStyle.Exclamation)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, Errors._Error)
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the whole memory image in another transmitter's layout. Each model is recreated by
    ''' Loader.InvokeTX on a zeroed buffer of the target size. It first takes default settings from
    ''' a clsMemoryEmpty of the same model type, then the original's settings that fit, and is then
    ''' written to its slot. Remaining slots get blank models, the header ID is replaced and the
    ''' file name is cleared, so the next Save goes through SaveAs.
    ''' </summary>
    Public Sub mnuConvertHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        'tries to convert all models to a different transmitter format

        Dim newItem As MenuItem = CType(sender, MenuItem)
        If newItem.Checked Then Exit Sub

        CheckModelChanged()

        MsgBox(Warnings.UnderDevelopment, MsgBoxStyle.Information, Warnings.Warning)

        ' offset the names to avoid duplicates
        Dim iOffset As Integer = 0

        Dim _mmEmpty As New clsMemoryEmpty

        Dim txInfo As Loader.TXInfo = Loader.GetTXInfoByName(newItem.Text)

        ' A zero MemSize stops the conversion with the TXInit message before anything is changed.
        If txInfo.MemSize = 0 Then
            MsgBox(Errors.TXInit & newItem.Text, MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Only the first model's size is compared; when the target needs more bytes per model, the
        ' user may cancel.
        If CType(_ModelMemories(0), clsMemoryBase).MemSize < txInfo.MemSize Then
            If MsgBox(Warnings.InsufficientRoom & ControlChars.CrLf & _
            Warnings.Continue, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim arrBytes() As Byte
        Dim mm As clsMemoryBase

        For Each _mmOriginal As clsMemoryBase In _ModelMemories

            ReDim arrBytes(txInfo.MemSize - 1)

            ' invoke the new interface shared create sub
            mm = Loader.InvokeTX(txInfo.Type, arrBytes)

            ' set model name
            If mm.MaxNameLength < _mmOriginal.MaxNameLength Then
                ' When the target allows shorter names, the original name is cut and the one-based
                ' slot number appended: one digit for the first nine slots and two after that.
                ' With a target maximum of 6, slot index 0 and the name TRAINER, the result is
                ' TRAIN1.
                If iOffset < 9 Then
                    mm.ModelName = String.Concat(_mmOriginal.ModelName.Substring(0, _
                    mm.MaxNameLength - 1), iOffset + 1)
                Else
                    mm.ModelName = String.Concat(_mmOriginal.ModelName.Substring(0, _
                    mm.MaxNameLength - 2), iOffset + 1)
                End If
            Else
                mm.ModelName = _mmOriginal.ModelName
            End If

            ' convert the original model as a clsMemoryEmpty to
            ' set any empty settings.
            _mmEmpty.ModelTypeValue = _mmOriginal.ModelTypeValue
            mm.ModelTypeValue = _mmOriginal.ModelTypeValue

            ' copy the settings from the empty model to the new model
            ' to create a blank model
            Helper.CopyMemoryProperties(mm, _mmEmpty)

            ' then try to copy the individual settings from the original
            ' model to the new model, ignoring any that don't fit
            If (CampEdit.TX.Helper.CopyMemoryProperties(mm, _mmOriginal)) Then

                ' copy the calculated model memory to the _Memory
                Buffer.BlockCopy(mm.Memory, 0, _Memory, txInfo.MemSize * iOffset + _
                txInfo.TXHeader.txModelStart, txInfo.MemSize)

                iOffset += 1
                ' The next slot starts at MemSize * iOffset + txModelStart. With MemSize 100 and
                ' txModelStart 64, slot 2 starts at 264. Conversion stops once a further whole
                ' slot would pass the end of _Memory.
                If ((txInfo.MemSize * (iOffset + 1)) + txInfo.TXHeader.txModelStart) > _Memory.Length Then
                    Exit For
                End If
            End If

        Next

        ' fill the remaining memory with new empty models
        While ((txInfo.MemSize * (iOffset + 1)) + txInfo.TXHeader.txModelStart) <= _Memory.Length
            ' Each leftover slot gets a blank model named MDL plus its one-based number, so slot
            ' index 6 becomes MDL7.
            Dim arrBytes2(txInfo.MemSize - 1) As Byte

            ' convert the new settings to our mOdels
            Dim mm2 As clsMemoryBase = Loader.InvokeTX(txInfo.Type, arrBytes2)
            mm2.ModelName = "MDL" & CStr(iOffset + 1)
            If CampEdit.TX.Helper.CopyMemoryProperties(mm2, _mmEmpty) Then
                Buffer.BlockCopy(mm2.Memory, 0, _Memory, txInfo.MemSize * _
                iOffset + txInfo.TXHeader.txModelStart, txInfo.MemSize)
                iOffset += 1
            End If
        End While

        ' create the new ID
        Dim int16 As Int16Type = New Int16Type
        ' The target's ID is written into header bytes 2 and 3, with Byte1 at index 2 and Byte0 at
        ' index 3.
        int16.IntValue = txInfo.ID
        _Memory(3) = int16.Byte0
        _Memory(2) = int16.Byte1

        ' UpdateDisplay parses the rewritten image, and the file is then marked changed with no
        ' name.
        UpdateDisplay()
        CheckErrors()

        sbpFilename.Icon = _Icon_Red
        sbpFilename.Text = ""
        _FileName = ""
        _bIsFileDirty = True

    End Sub


    ''' <summary>
    ''' Read and write share InterfaceReadWrite, where True selects reading.
    ''' </summary>
    Private Sub mnuReadInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReadInterface.Click
        InterfaceReadWrite(True)
    End Sub


    Private Sub mnuWriteInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWriteInterface.Click
        InterfaceReadWrite(False)
    End Sub


    ''' <summary>
    ''' Open returns the file's bytes, or Nothing when no file was opened, which leaves the current
    ''' file untouched. Old model objects are disposed before _Memory is replaced, and UpdateDisplay
    ''' then parses the new image.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        CheckFileChanged(False)
        Dim sfilename As String
        Dim myPassword As Byte()
        myPassword = Open(sfilename)
        If myPassword Is Nothing Then Exit Sub
        If Not _ModelMemories Is Nothing Then
            Dim mb As clsMemoryBase
            For Each mb In _ModelMemories
                mb.Dispose()
            Next
            _ModelMemories = Nothing
        End If

        ' The 256k flag is cleared, so the size panel shows no module note for this file.
        b256kModule = False
        _FileName = sfilename
        _Memory = myPassword
        _RecentFiles.Add(sfilename)
        _RecentFiles.BuildMenu(mnuRecentFiles, AddressOf mnuRFHandler)

        ' reset file dirty flags
        _bIsFileDirty = False
        _bIsModelDirty = False

        sbpFilename.Text = ""
        sbpFilename.Icon = Nothing
        sbpSize.Text = ""

        _mmSelected = Nothing

        UpdateDisplay()
    End Sub


    ''' <summary>
    ''' Clears all the state a loaded file holds: flags, status panels, tabs, disposed model
    ''' objects, the selection and _Memory. It then disables the commands, Paste included.
    ''' </summary>
    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        CheckFileChanged(False)

        b256kModule = False

        _bIsFileDirty = False
        sbpFilename.Icon = Nothing
        _bIsModelDirty = False

        sbpFilename.Text = ""
        sbpSize.Text = ""

        sbpMemories.Text = ""
        sbpMemories.Icon = Nothing
        sbpTXType.Text = ""

        ClearTab(True)

        Dim mm As clsMemoryBase
        For Each mm In _ModelMemories
            mm.Dispose()
        Next
        _ModelMemories = Nothing
        _mmSelected = Nothing
        _Memory = Nothing

        EnableIcons(False)

        mnuPaste.Enabled = False
        tbbPaste.Enabled = False
    End Sub


    ''' <summary>
    ''' A successful store disables Store until the model changes again. A failed store reports the
    ''' error, clears the model-dirty flag and closes the model view.
    ''' </summary>
    Private Sub mnuStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStore.Click
        ' handles the storing of a model to memory
        If StoreModel() Then
            mnuStore.Enabled = False
            tbbStore.Enabled = False
        Else
            MsgBox(Errors.StoreError, MsgBoxStyle.Critical, Errors._Error)
            _bIsModelDirty = False
            mnuMdlClose_Click(Me, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Without a file name, as after a conversion, Save falls back to SaveAs.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If _FileName <> "" Then
            Save(_FileName)
        Else
            SaveAs()
        End If
    End Sub


    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        SaveAs()
    End Sub


    ''' <summary>
    ''' The page and model counters are reset so each print run starts from zero, and the margins
    ''' come from the registry.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Printing.PageLines = 0
        _ModelNumber = 0
        Me.PrintDocument1.DefaultPageSettings.Margins = Printing.GetMargins(_RegKey)
        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then Me.PrintDocument1.Print()
    End Sub


    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        Printing.PageLines = 0
        _ModelNumber = 0

        Me.ucPrintPreview.Icon = Me.Icon
        Me.ucPrintPreview.Height = 600
        Me.ucPrintPreview.Width = 800
        Me.ucPrintPreview.WindowState = FormWindowState.Maximized

        Me.PrintDocument1.DefaultPageSettings.Margins = Printing.GetMargins(_RegKey)
        ' Mono's preview prints through a PrintControllerWithStatusDialog it finds on the document (File >
        ' Print leaves one) instead of drawing its pages, and leaves its own; File > Print needs the old one.
        Dim controller As PrintController = Me.PrintDocument1.PrintController
        Me.PrintDocument1.PrintController = Nothing
        Try
            Me.ucPrintPreview.ShowDialog(Me)
        Catch exc As Exception
            MsgBox(exc.Message, vbCritical, Errors._Error)
        End Try
        ' The saved controller is restored even when the preview fails, since that failure is
        ' caught just above.
        Me.PrintDocument1.PrintController = controller

    End Sub

End Class 'frmMain
