Imports System.Drawing.Printing
Imports System.Threading
Imports System.Environment
Imports CampEdit.TX

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnuInterface = New System.Windows.Forms.MenuItem
        Me.mnuReadInterface = New System.Windows.Forms.MenuItem
        Me.mnuWriteInterface = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuInitZeros = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuTestModule = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuConvert = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuPrintPreview = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuRecentFiles = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuCopy = New System.Windows.Forms.MenuItem
        Me.mnuPaste = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuViewMemoryMap = New System.Windows.Forms.MenuItem
        Me.mnuViewFile = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuCompare = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuMdlClose = New System.Windows.Forms.MenuItem
        Me.mnuStore = New System.Windows.Forms.MenuItem
        Me.mnuResetModel = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuChange = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuImport = New System.Windows.Forms.MenuItem
        Me.MnuExport = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuHelpContents = New System.Windows.Forms.MenuItem
        Me.mnuHelpIndex = New System.Windows.Forms.MenuItem
        Me.mnuHelpSearch = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.sbMain = New System.Windows.Forms.StatusBar
        Me.sbpFilename = New System.Windows.Forms.StatusBarPanel
        Me.sbpModule = New System.Windows.Forms.StatusBarPanel
        Me.sbpTXType = New System.Windows.Forms.StatusBarPanel
        Me.sbpSize = New System.Windows.Forms.StatusBarPanel
        Me.sbpMemories = New System.Windows.Forms.StatusBarPanel
        Me.sbpModelType = New System.Windows.Forms.StatusBarPanel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.tbTop = New System.Windows.Forms.ToolBar
        Me.tbbSep0 = New System.Windows.Forms.ToolBarButton
        Me.tbbOpen = New System.Windows.Forms.ToolBarButton
        Me.tbbStore = New System.Windows.Forms.ToolBarButton
        Me.tbbSave = New System.Windows.Forms.ToolBarButton
        Me.tbbSaveAs = New System.Windows.Forms.ToolBarButton
        Me.tbbPrint = New System.Windows.Forms.ToolBarButton
        Me.tbbSep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbCopy = New System.Windows.Forms.ToolBarButton
        Me.tbbPaste = New System.Windows.Forms.ToolBarButton
        Me.tbbSep2 = New System.Windows.Forms.ToolBarButton
        Me.tbbIntRead = New System.Windows.Forms.ToolBarButton
        Me.tbbIntWrite = New System.Windows.Forms.ToolBarButton
        Me.tbbSep4 = New System.Windows.Forms.ToolBarButton
        Me.tbbViewMemoryMap = New System.Windows.Forms.ToolBarButton
        Me.tbbViewFile = New System.Windows.Forms.ToolBarButton
        Me.tbbCompare = New System.Windows.Forms.ToolBarButton
        Me.tbbSep3 = New System.Windows.Forms.ToolBarButton
        Me.ilToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.cbMemories = New System.Windows.Forms.ComboBox
        Me.lblMemory = New System.Windows.Forms.Label
        Me.pblTop = New System.Windows.Forms.Panel
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ucPrintPreview = New CampEdit.ucPrintPreview
        Me.lbl256kBank = New System.Windows.Forms.Label
        Me.btn256kBank = New System.Windows.Forms.Button
        Me.nud256kBank = New System.Windows.Forms.NumericUpDown
        Me.HelpProvider2 = New System.Windows.Forms.HelpProvider
        Me.ilModelTypes = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.tbbDemo = New System.Windows.Forms.ToolBarButton
        Me.tbbSepDemo = New System.Windows.Forms.ToolBarButton
        CType(Me.sbpFilename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpModule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpTXType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMemories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpModelType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud256kBank, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem13, Me.MenuItem4})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.mnuClose, Me.mnuSave, Me.mnuSaveAs, Me.MenuItem9, Me.mnuInterface, Me.MenuItem10, Me.mnuConvert, Me.MenuItem14, Me.mnuPrint, Me.mnuPrintPreview, Me.MenuItem7, Me.mnuRecentFiles, Me.MenuItem6, Me.mnuExit})
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnuOpen
        '
        Me.mnuOpen.Enabled = CType(resources.GetObject("mnuOpen.Enabled"), Boolean)
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Shortcut = CType(resources.GetObject("mnuOpen.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpen.ShowShortcut = CType(resources.GetObject("mnuOpen.ShowShortcut"), Boolean)
        Me.mnuOpen.Text = resources.GetString("mnuOpen.Text")
        Me.mnuOpen.Visible = CType(resources.GetObject("mnuOpen.Visible"), Boolean)
        '
        'mnuClose
        '
        Me.mnuClose.Enabled = CType(resources.GetObject("mnuClose.Enabled"), Boolean)
        Me.mnuClose.Index = 1
        Me.mnuClose.Shortcut = CType(resources.GetObject("mnuClose.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuClose.ShowShortcut = CType(resources.GetObject("mnuClose.ShowShortcut"), Boolean)
        Me.mnuClose.Text = resources.GetString("mnuClose.Text")
        Me.mnuClose.Visible = CType(resources.GetObject("mnuClose.Visible"), Boolean)
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = CType(resources.GetObject("mnuSave.Enabled"), Boolean)
        Me.mnuSave.Index = 2
        Me.mnuSave.Shortcut = CType(resources.GetObject("mnuSave.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSave.ShowShortcut = CType(resources.GetObject("mnuSave.ShowShortcut"), Boolean)
        Me.mnuSave.Text = resources.GetString("mnuSave.Text")
        Me.mnuSave.Visible = CType(resources.GetObject("mnuSave.Visible"), Boolean)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Enabled = CType(resources.GetObject("mnuSaveAs.Enabled"), Boolean)
        Me.mnuSaveAs.Index = 3
        Me.mnuSaveAs.Shortcut = CType(resources.GetObject("mnuSaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveAs.ShowShortcut = CType(resources.GetObject("mnuSaveAs.ShowShortcut"), Boolean)
        Me.mnuSaveAs.Text = resources.GetString("mnuSaveAs.Text")
        Me.mnuSaveAs.Visible = CType(resources.GetObject("mnuSaveAs.Visible"), Boolean)
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
        Me.MenuItem9.Index = 4
        Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
        Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
        Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
        '
        'mnuInterface
        '
        Me.mnuInterface.Enabled = CType(resources.GetObject("mnuInterface.Enabled"), Boolean)
        Me.mnuInterface.Index = 5
        Me.mnuInterface.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuReadInterface, Me.mnuWriteInterface, Me.MenuItem16, Me.mnuInitZeros, Me.MenuItem11, Me.mnuTestModule})
        Me.mnuInterface.Shortcut = CType(resources.GetObject("mnuInterface.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInterface.ShowShortcut = CType(resources.GetObject("mnuInterface.ShowShortcut"), Boolean)
        Me.mnuInterface.Text = resources.GetString("mnuInterface.Text")
        Me.mnuInterface.Visible = CType(resources.GetObject("mnuInterface.Visible"), Boolean)
        '
        'mnuReadInterface
        '
        Me.mnuReadInterface.Enabled = CType(resources.GetObject("mnuReadInterface.Enabled"), Boolean)
        Me.mnuReadInterface.Index = 0
        Me.mnuReadInterface.Shortcut = CType(resources.GetObject("mnuReadInterface.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuReadInterface.ShowShortcut = CType(resources.GetObject("mnuReadInterface.ShowShortcut"), Boolean)
        Me.mnuReadInterface.Text = resources.GetString("mnuReadInterface.Text")
        Me.mnuReadInterface.Visible = CType(resources.GetObject("mnuReadInterface.Visible"), Boolean)
        '
        'mnuWriteInterface
        '
        Me.mnuWriteInterface.Enabled = CType(resources.GetObject("mnuWriteInterface.Enabled"), Boolean)
        Me.mnuWriteInterface.Index = 1
        Me.mnuWriteInterface.Shortcut = CType(resources.GetObject("mnuWriteInterface.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuWriteInterface.ShowShortcut = CType(resources.GetObject("mnuWriteInterface.ShowShortcut"), Boolean)
        Me.mnuWriteInterface.Text = resources.GetString("mnuWriteInterface.Text")
        Me.mnuWriteInterface.Visible = CType(resources.GetObject("mnuWriteInterface.Visible"), Boolean)
        '
        'MenuItem16
        '
        Me.MenuItem16.Enabled = CType(resources.GetObject("MenuItem16.Enabled"), Boolean)
        Me.MenuItem16.Index = 2
        Me.MenuItem16.Shortcut = CType(resources.GetObject("MenuItem16.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem16.ShowShortcut = CType(resources.GetObject("MenuItem16.ShowShortcut"), Boolean)
        Me.MenuItem16.Text = resources.GetString("MenuItem16.Text")
        Me.MenuItem16.Visible = CType(resources.GetObject("MenuItem16.Visible"), Boolean)
        '
        'mnuInitZeros
        '
        Me.mnuInitZeros.Enabled = CType(resources.GetObject("mnuInitZeros.Enabled"), Boolean)
        Me.mnuInitZeros.Index = 3
        Me.mnuInitZeros.Shortcut = CType(resources.GetObject("mnuInitZeros.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuInitZeros.ShowShortcut = CType(resources.GetObject("mnuInitZeros.ShowShortcut"), Boolean)
        Me.mnuInitZeros.Text = resources.GetString("mnuInitZeros.Text")
        Me.mnuInitZeros.Visible = CType(resources.GetObject("mnuInitZeros.Visible"), Boolean)
        '
        'MenuItem11
        '
        Me.MenuItem11.Enabled = CType(resources.GetObject("MenuItem11.Enabled"), Boolean)
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Shortcut = CType(resources.GetObject("MenuItem11.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem11.ShowShortcut = CType(resources.GetObject("MenuItem11.ShowShortcut"), Boolean)
        Me.MenuItem11.Text = resources.GetString("MenuItem11.Text")
        Me.MenuItem11.Visible = CType(resources.GetObject("MenuItem11.Visible"), Boolean)
        '
        'mnuTestModule
        '
        Me.mnuTestModule.Enabled = CType(resources.GetObject("mnuTestModule.Enabled"), Boolean)
        Me.mnuTestModule.Index = 5
        Me.mnuTestModule.Shortcut = CType(resources.GetObject("mnuTestModule.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuTestModule.ShowShortcut = CType(resources.GetObject("mnuTestModule.ShowShortcut"), Boolean)
        Me.mnuTestModule.Text = resources.GetString("mnuTestModule.Text")
        Me.mnuTestModule.Visible = CType(resources.GetObject("mnuTestModule.Visible"), Boolean)
        '
        'MenuItem10
        '
        Me.MenuItem10.Enabled = CType(resources.GetObject("MenuItem10.Enabled"), Boolean)
        Me.MenuItem10.Index = 6
        Me.MenuItem10.Shortcut = CType(resources.GetObject("MenuItem10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem10.ShowShortcut = CType(resources.GetObject("MenuItem10.ShowShortcut"), Boolean)
        Me.MenuItem10.Text = resources.GetString("MenuItem10.Text")
        Me.MenuItem10.Visible = CType(resources.GetObject("MenuItem10.Visible"), Boolean)
        '
        'mnuConvert
        '
        Me.mnuConvert.Enabled = CType(resources.GetObject("mnuConvert.Enabled"), Boolean)
        Me.mnuConvert.Index = 7
        Me.mnuConvert.Shortcut = CType(resources.GetObject("mnuConvert.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuConvert.ShowShortcut = CType(resources.GetObject("mnuConvert.ShowShortcut"), Boolean)
        Me.mnuConvert.Text = resources.GetString("mnuConvert.Text")
        Me.mnuConvert.Visible = CType(resources.GetObject("mnuConvert.Visible"), Boolean)
        '
        'MenuItem14
        '
        Me.MenuItem14.Enabled = CType(resources.GetObject("MenuItem14.Enabled"), Boolean)
        Me.MenuItem14.Index = 8
        Me.MenuItem14.Shortcut = CType(resources.GetObject("MenuItem14.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem14.ShowShortcut = CType(resources.GetObject("MenuItem14.ShowShortcut"), Boolean)
        Me.MenuItem14.Text = resources.GetString("MenuItem14.Text")
        Me.MenuItem14.Visible = CType(resources.GetObject("MenuItem14.Visible"), Boolean)
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = CType(resources.GetObject("mnuPrint.Enabled"), Boolean)
        Me.mnuPrint.Index = 9
        Me.mnuPrint.Shortcut = CType(resources.GetObject("mnuPrint.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPrint.ShowShortcut = CType(resources.GetObject("mnuPrint.ShowShortcut"), Boolean)
        Me.mnuPrint.Text = resources.GetString("mnuPrint.Text")
        Me.mnuPrint.Visible = CType(resources.GetObject("mnuPrint.Visible"), Boolean)
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Enabled = CType(resources.GetObject("mnuPrintPreview.Enabled"), Boolean)
        Me.mnuPrintPreview.Index = 10
        Me.mnuPrintPreview.Shortcut = CType(resources.GetObject("mnuPrintPreview.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPrintPreview.ShowShortcut = CType(resources.GetObject("mnuPrintPreview.ShowShortcut"), Boolean)
        Me.mnuPrintPreview.Text = resources.GetString("mnuPrintPreview.Text")
        Me.mnuPrintPreview.Visible = CType(resources.GetObject("mnuPrintPreview.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 11
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'mnuRecentFiles
        '
        Me.mnuRecentFiles.Enabled = CType(resources.GetObject("mnuRecentFiles.Enabled"), Boolean)
        Me.mnuRecentFiles.Index = 12
        Me.mnuRecentFiles.Shortcut = CType(resources.GetObject("mnuRecentFiles.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuRecentFiles.ShowShortcut = CType(resources.GetObject("mnuRecentFiles.ShowShortcut"), Boolean)
        Me.mnuRecentFiles.Text = resources.GetString("mnuRecentFiles.Text")
        Me.mnuRecentFiles.Visible = CType(resources.GetObject("mnuRecentFiles.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 13
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'mnuExit
        '
        Me.mnuExit.Enabled = CType(resources.GetObject("mnuExit.Enabled"), Boolean)
        Me.mnuExit.Index = 14
        Me.mnuExit.Shortcut = CType(resources.GetObject("mnuExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExit.ShowShortcut = CType(resources.GetObject("mnuExit.ShowShortcut"), Boolean)
        Me.mnuExit.Text = resources.GetString("mnuExit.Text")
        Me.mnuExit.Visible = CType(resources.GetObject("mnuExit.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCopy, Me.mnuPaste})
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnuCopy
        '
        Me.mnuCopy.Enabled = CType(resources.GetObject("mnuCopy.Enabled"), Boolean)
        Me.mnuCopy.Index = 0
        Me.mnuCopy.Shortcut = CType(resources.GetObject("mnuCopy.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCopy.ShowShortcut = CType(resources.GetObject("mnuCopy.ShowShortcut"), Boolean)
        Me.mnuCopy.Text = resources.GetString("mnuCopy.Text")
        Me.mnuCopy.Visible = CType(resources.GetObject("mnuCopy.Visible"), Boolean)
        '
        'mnuPaste
        '
        Me.mnuPaste.Enabled = CType(resources.GetObject("mnuPaste.Enabled"), Boolean)
        Me.mnuPaste.Index = 1
        Me.mnuPaste.Shortcut = CType(resources.GetObject("mnuPaste.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPaste.ShowShortcut = CType(resources.GetObject("mnuPaste.ShowShortcut"), Boolean)
        Me.mnuPaste.Text = resources.GetString("mnuPaste.Text")
        Me.mnuPaste.Visible = CType(resources.GetObject("mnuPaste.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewMemoryMap, Me.mnuViewFile, Me.MenuItem12, Me.mnuCompare, Me.MenuItem5, Me.mnuOptions})
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'mnuViewMemoryMap
        '
        Me.mnuViewMemoryMap.Enabled = CType(resources.GetObject("mnuViewMemoryMap.Enabled"), Boolean)
        Me.mnuViewMemoryMap.Index = 0
        Me.mnuViewMemoryMap.Shortcut = CType(resources.GetObject("mnuViewMemoryMap.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewMemoryMap.ShowShortcut = CType(resources.GetObject("mnuViewMemoryMap.ShowShortcut"), Boolean)
        Me.mnuViewMemoryMap.Text = resources.GetString("mnuViewMemoryMap.Text")
        Me.mnuViewMemoryMap.Visible = CType(resources.GetObject("mnuViewMemoryMap.Visible"), Boolean)
        '
        'mnuViewFile
        '
        Me.mnuViewFile.Enabled = CType(resources.GetObject("mnuViewFile.Enabled"), Boolean)
        Me.mnuViewFile.Index = 1
        Me.mnuViewFile.Shortcut = CType(resources.GetObject("mnuViewFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewFile.ShowShortcut = CType(resources.GetObject("mnuViewFile.ShowShortcut"), Boolean)
        Me.mnuViewFile.Text = resources.GetString("mnuViewFile.Text")
        Me.mnuViewFile.Visible = CType(resources.GetObject("mnuViewFile.Visible"), Boolean)
        '
        'MenuItem12
        '
        Me.MenuItem12.Enabled = CType(resources.GetObject("MenuItem12.Enabled"), Boolean)
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Shortcut = CType(resources.GetObject("MenuItem12.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem12.ShowShortcut = CType(resources.GetObject("MenuItem12.ShowShortcut"), Boolean)
        Me.MenuItem12.Text = resources.GetString("MenuItem12.Text")
        Me.MenuItem12.Visible = CType(resources.GetObject("MenuItem12.Visible"), Boolean)
        '
        'mnuCompare
        '
        Me.mnuCompare.Enabled = CType(resources.GetObject("mnuCompare.Enabled"), Boolean)
        Me.mnuCompare.Index = 3
        Me.mnuCompare.Shortcut = CType(resources.GetObject("mnuCompare.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuCompare.ShowShortcut = CType(resources.GetObject("mnuCompare.ShowShortcut"), Boolean)
        Me.mnuCompare.Text = resources.GetString("mnuCompare.Text")
        Me.mnuCompare.Visible = CType(resources.GetObject("mnuCompare.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'mnuOptions
        '
        Me.mnuOptions.Enabled = CType(resources.GetObject("mnuOptions.Enabled"), Boolean)
        Me.mnuOptions.Index = 5
        Me.mnuOptions.Shortcut = CType(resources.GetObject("mnuOptions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOptions.ShowShortcut = CType(resources.GetObject("mnuOptions.ShowShortcut"), Boolean)
        Me.mnuOptions.Text = resources.GetString("mnuOptions.Text")
        Me.mnuOptions.Visible = CType(resources.GetObject("mnuOptions.Visible"), Boolean)
        '
        'MenuItem13
        '
        Me.MenuItem13.Enabled = CType(resources.GetObject("MenuItem13.Enabled"), Boolean)
        Me.MenuItem13.Index = 3
        Me.MenuItem13.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMdlClose, Me.mnuStore, Me.mnuResetModel, Me.MenuItem17, Me.mnuChange, Me.MenuItem8, Me.mnuImport, Me.MnuExport})
        Me.MenuItem13.Shortcut = CType(resources.GetObject("MenuItem13.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem13.ShowShortcut = CType(resources.GetObject("MenuItem13.ShowShortcut"), Boolean)
        Me.MenuItem13.Text = resources.GetString("MenuItem13.Text")
        Me.MenuItem13.Visible = CType(resources.GetObject("MenuItem13.Visible"), Boolean)
        '
        'mnuMdlClose
        '
        Me.mnuMdlClose.Enabled = CType(resources.GetObject("mnuMdlClose.Enabled"), Boolean)
        Me.mnuMdlClose.Index = 0
        Me.mnuMdlClose.Shortcut = CType(resources.GetObject("mnuMdlClose.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuMdlClose.ShowShortcut = CType(resources.GetObject("mnuMdlClose.ShowShortcut"), Boolean)
        Me.mnuMdlClose.Text = resources.GetString("mnuMdlClose.Text")
        Me.mnuMdlClose.Visible = CType(resources.GetObject("mnuMdlClose.Visible"), Boolean)
        '
        'mnuStore
        '
        Me.mnuStore.Enabled = CType(resources.GetObject("mnuStore.Enabled"), Boolean)
        Me.mnuStore.Index = 1
        Me.mnuStore.Shortcut = CType(resources.GetObject("mnuStore.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStore.ShowShortcut = CType(resources.GetObject("mnuStore.ShowShortcut"), Boolean)
        Me.mnuStore.Text = resources.GetString("mnuStore.Text")
        Me.mnuStore.Visible = CType(resources.GetObject("mnuStore.Visible"), Boolean)
        '
        'mnuResetModel
        '
        Me.mnuResetModel.Enabled = CType(resources.GetObject("mnuResetModel.Enabled"), Boolean)
        Me.mnuResetModel.Index = 2
        Me.mnuResetModel.Shortcut = CType(resources.GetObject("mnuResetModel.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuResetModel.ShowShortcut = CType(resources.GetObject("mnuResetModel.ShowShortcut"), Boolean)
        Me.mnuResetModel.Text = resources.GetString("mnuResetModel.Text")
        Me.mnuResetModel.Visible = CType(resources.GetObject("mnuResetModel.Visible"), Boolean)
        '
        'MenuItem17
        '
        Me.MenuItem17.Enabled = CType(resources.GetObject("MenuItem17.Enabled"), Boolean)
        Me.MenuItem17.Index = 3
        Me.MenuItem17.Shortcut = CType(resources.GetObject("MenuItem17.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem17.ShowShortcut = CType(resources.GetObject("MenuItem17.ShowShortcut"), Boolean)
        Me.MenuItem17.Text = resources.GetString("MenuItem17.Text")
        Me.MenuItem17.Visible = CType(resources.GetObject("MenuItem17.Visible"), Boolean)
        '
        'mnuChange
        '
        Me.mnuChange.Enabled = CType(resources.GetObject("mnuChange.Enabled"), Boolean)
        Me.mnuChange.Index = 4
        Me.mnuChange.Shortcut = CType(resources.GetObject("mnuChange.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuChange.ShowShortcut = CType(resources.GetObject("mnuChange.ShowShortcut"), Boolean)
        Me.mnuChange.Text = resources.GetString("mnuChange.Text")
        Me.mnuChange.Visible = CType(resources.GetObject("mnuChange.Visible"), Boolean)
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
        Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
        Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
        '
        'mnuImport
        '
        Me.mnuImport.Enabled = CType(resources.GetObject("mnuImport.Enabled"), Boolean)
        Me.mnuImport.Index = 6
        Me.mnuImport.Shortcut = CType(resources.GetObject("mnuImport.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuImport.ShowShortcut = CType(resources.GetObject("mnuImport.ShowShortcut"), Boolean)
        Me.mnuImport.Text = resources.GetString("mnuImport.Text")
        Me.mnuImport.Visible = CType(resources.GetObject("mnuImport.Visible"), Boolean)
        '
        'MnuExport
        '
        Me.MnuExport.Enabled = CType(resources.GetObject("MnuExport.Enabled"), Boolean)
        Me.MnuExport.Index = 7
        Me.MnuExport.Shortcut = CType(resources.GetObject("MnuExport.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuExport.ShowShortcut = CType(resources.GetObject("MnuExport.ShowShortcut"), Boolean)
        Me.MnuExport.Text = resources.GetString("MnuExport.Text")
        Me.MnuExport.Visible = CType(resources.GetObject("MnuExport.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 4
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpContents, Me.mnuHelpIndex, Me.mnuHelpSearch, Me.MenuItem15, Me.mnuAbout})
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Enabled = CType(resources.GetObject("mnuHelpContents.Enabled"), Boolean)
        Me.mnuHelpContents.Index = 0
        Me.mnuHelpContents.Shortcut = CType(resources.GetObject("mnuHelpContents.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelpContents.ShowShortcut = CType(resources.GetObject("mnuHelpContents.ShowShortcut"), Boolean)
        Me.mnuHelpContents.Text = resources.GetString("mnuHelpContents.Text")
        Me.mnuHelpContents.Visible = CType(resources.GetObject("mnuHelpContents.Visible"), Boolean)
        '
        'mnuHelpIndex
        '
        Me.mnuHelpIndex.Enabled = CType(resources.GetObject("mnuHelpIndex.Enabled"), Boolean)
        Me.mnuHelpIndex.Index = 1
        Me.mnuHelpIndex.Shortcut = CType(resources.GetObject("mnuHelpIndex.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelpIndex.ShowShortcut = CType(resources.GetObject("mnuHelpIndex.ShowShortcut"), Boolean)
        Me.mnuHelpIndex.Text = resources.GetString("mnuHelpIndex.Text")
        Me.mnuHelpIndex.Visible = CType(resources.GetObject("mnuHelpIndex.Visible"), Boolean)
        '
        'mnuHelpSearch
        '
        Me.mnuHelpSearch.Enabled = CType(resources.GetObject("mnuHelpSearch.Enabled"), Boolean)
        Me.mnuHelpSearch.Index = 2
        Me.mnuHelpSearch.Shortcut = CType(resources.GetObject("mnuHelpSearch.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelpSearch.ShowShortcut = CType(resources.GetObject("mnuHelpSearch.ShowShortcut"), Boolean)
        Me.mnuHelpSearch.Text = resources.GetString("mnuHelpSearch.Text")
        Me.mnuHelpSearch.Visible = CType(resources.GetObject("mnuHelpSearch.Visible"), Boolean)
        '
        'MenuItem15
        '
        Me.MenuItem15.Enabled = CType(resources.GetObject("MenuItem15.Enabled"), Boolean)
        Me.MenuItem15.Index = 3
        Me.MenuItem15.Shortcut = CType(resources.GetObject("MenuItem15.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem15.ShowShortcut = CType(resources.GetObject("MenuItem15.ShowShortcut"), Boolean)
        Me.MenuItem15.Text = resources.GetString("MenuItem15.Text")
        Me.MenuItem15.Visible = CType(resources.GetObject("MenuItem15.Visible"), Boolean)
        '
        'mnuAbout
        '
        Me.mnuAbout.Enabled = CType(resources.GetObject("mnuAbout.Enabled"), Boolean)
        Me.mnuAbout.Index = 4
        Me.mnuAbout.Shortcut = CType(resources.GetObject("mnuAbout.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAbout.ShowShortcut = CType(resources.GetObject("mnuAbout.ShowShortcut"), Boolean)
        Me.mnuAbout.Text = resources.GetString("mnuAbout.Text")
        Me.mnuAbout.Visible = CType(resources.GetObject("mnuAbout.Visible"), Boolean)
        '
        'sbMain
        '
        Me.sbMain.AccessibleDescription = resources.GetString("sbMain.AccessibleDescription")
        Me.sbMain.AccessibleName = resources.GetString("sbMain.AccessibleName")
        Me.sbMain.Anchor = CType(resources.GetObject("sbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.sbMain.BackgroundImage = CType(resources.GetObject("sbMain.BackgroundImage"), System.Drawing.Image)
        Me.sbMain.Dock = CType(resources.GetObject("sbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.sbMain.Enabled = CType(resources.GetObject("sbMain.Enabled"), Boolean)
        Me.sbMain.Font = CType(resources.GetObject("sbMain.Font"), System.Drawing.Font)
        Me.HelpProvider2.SetHelpKeyword(Me.sbMain, resources.GetString("sbMain.HelpKeyword"))
        Me.HelpProvider1.SetHelpKeyword(Me.sbMain, resources.GetString("sbMain.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.sbMain, CType(resources.GetObject("sbMain.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.sbMain, CType(resources.GetObject("sbMain.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.sbMain, resources.GetString("sbMain.HelpString"))
        Me.HelpProvider2.SetHelpString(Me.sbMain, resources.GetString("sbMain.HelpString1"))
        Me.sbMain.ImeMode = CType(resources.GetObject("sbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.sbMain.Location = CType(resources.GetObject("sbMain.Location"), System.Drawing.Point)
        Me.sbMain.Name = "sbMain"
        Me.sbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpFilename, Me.sbpModule, Me.sbpTXType, Me.sbpSize, Me.sbpMemories, Me.sbpModelType})
        Me.sbMain.RightToLeft = CType(resources.GetObject("sbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider2.SetShowHelp(Me.sbMain, CType(resources.GetObject("sbMain.ShowHelp"), Boolean))
        Me.HelpProvider1.SetShowHelp(Me.sbMain, CType(resources.GetObject("sbMain.ShowHelp1"), Boolean))
        Me.sbMain.ShowPanels = True
        Me.sbMain.Size = CType(resources.GetObject("sbMain.Size"), System.Drawing.Size)
        Me.sbMain.TabIndex = CType(resources.GetObject("sbMain.TabIndex"), Integer)
        Me.sbMain.Text = resources.GetString("sbMain.Text")
        Me.sbMain.Visible = CType(resources.GetObject("sbMain.Visible"), Boolean)
        '
        'sbpFilename
        '
        Me.sbpFilename.Alignment = CType(resources.GetObject("sbpFilename.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpFilename.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpFilename.Icon = CType(resources.GetObject("sbpFilename.Icon"), System.Drawing.Icon)
        Me.sbpFilename.MinWidth = CType(resources.GetObject("sbpFilename.MinWidth"), Integer)
        Me.sbpFilename.Text = resources.GetString("sbpFilename.Text")
        Me.sbpFilename.ToolTipText = resources.GetString("sbpFilename.ToolTipText")
        Me.sbpFilename.Width = CType(resources.GetObject("sbpFilename.Width"), Integer)
        '
        'sbpModule
        '
        Me.sbpModule.Alignment = CType(resources.GetObject("sbpModule.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpModule.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpModule.Icon = CType(resources.GetObject("sbpModule.Icon"), System.Drawing.Icon)
        Me.sbpModule.MinWidth = CType(resources.GetObject("sbpModule.MinWidth"), Integer)
        Me.sbpModule.Text = resources.GetString("sbpModule.Text")
        Me.sbpModule.ToolTipText = resources.GetString("sbpModule.ToolTipText")
        Me.sbpModule.Width = CType(resources.GetObject("sbpModule.Width"), Integer)
        '
        'sbpTXType
        '
        Me.sbpTXType.Alignment = CType(resources.GetObject("sbpTXType.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpTXType.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpTXType.Icon = CType(resources.GetObject("sbpTXType.Icon"), System.Drawing.Icon)
        Me.sbpTXType.MinWidth = CType(resources.GetObject("sbpTXType.MinWidth"), Integer)
        Me.sbpTXType.Text = resources.GetString("sbpTXType.Text")
        Me.sbpTXType.ToolTipText = resources.GetString("sbpTXType.ToolTipText")
        Me.sbpTXType.Width = CType(resources.GetObject("sbpTXType.Width"), Integer)
        '
        'sbpSize
        '
        Me.sbpSize.Alignment = CType(resources.GetObject("sbpSize.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpSize.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpSize.Icon = CType(resources.GetObject("sbpSize.Icon"), System.Drawing.Icon)
        Me.sbpSize.MinWidth = CType(resources.GetObject("sbpSize.MinWidth"), Integer)
        Me.sbpSize.Text = resources.GetString("sbpSize.Text")
        Me.sbpSize.ToolTipText = resources.GetString("sbpSize.ToolTipText")
        Me.sbpSize.Width = CType(resources.GetObject("sbpSize.Width"), Integer)
        '
        'sbpMemories
        '
        Me.sbpMemories.Alignment = CType(resources.GetObject("sbpMemories.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMemories.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpMemories.Icon = CType(resources.GetObject("sbpMemories.Icon"), System.Drawing.Icon)
        Me.sbpMemories.MinWidth = CType(resources.GetObject("sbpMemories.MinWidth"), Integer)
        Me.sbpMemories.Text = resources.GetString("sbpMemories.Text")
        Me.sbpMemories.ToolTipText = resources.GetString("sbpMemories.ToolTipText")
        Me.sbpMemories.Width = CType(resources.GetObject("sbpMemories.Width"), Integer)
        '
        'sbpModelType
        '
        Me.sbpModelType.Alignment = CType(resources.GetObject("sbpModelType.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpModelType.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpModelType.Icon = CType(resources.GetObject("sbpModelType.Icon"), System.Drawing.Icon)
        Me.sbpModelType.MinWidth = CType(resources.GetObject("sbpModelType.MinWidth"), Integer)
        Me.sbpModelType.Text = resources.GetString("sbpModelType.Text")
        Me.sbpModelType.ToolTipText = resources.GetString("sbpModelType.ToolTipText")
        Me.sbpModelType.Width = CType(resources.GetObject("sbpModelType.Width"), Integer)
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = resources.GetString("OpenFileDialog1.Filter")
        Me.OpenFileDialog1.Title = resources.GetString("OpenFileDialog1.Title")
        '
        'tbTop
        '
        Me.tbTop.AccessibleDescription = resources.GetString("tbTop.AccessibleDescription")
        Me.tbTop.AccessibleName = resources.GetString("tbTop.AccessibleName")
        Me.tbTop.Anchor = CType(resources.GetObject("tbTop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbTop.Appearance = CType(resources.GetObject("tbTop.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.tbTop.AutoSize = CType(resources.GetObject("tbTop.AutoSize"), Boolean)
        Me.tbTop.BackgroundImage = CType(resources.GetObject("tbTop.BackgroundImage"), System.Drawing.Image)
        Me.tbTop.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSep0, Me.tbbOpen, Me.tbbStore, Me.tbbSave, Me.tbbSaveAs, Me.tbbPrint, Me.tbbSep1, Me.tbbCopy, Me.tbbPaste, Me.tbbSep2, Me.tbbIntRead, Me.tbbIntWrite, Me.tbbSep4, Me.tbbViewMemoryMap, Me.tbbViewFile, Me.tbbCompare, Me.tbbSep3, Me.tbbDemo, Me.tbbSepDemo})
        Me.tbTop.ButtonSize = CType(resources.GetObject("tbTop.ButtonSize"), System.Drawing.Size)
        Me.tbTop.Dock = CType(resources.GetObject("tbTop.Dock"), System.Windows.Forms.DockStyle)
        Me.tbTop.DropDownArrows = CType(resources.GetObject("tbTop.DropDownArrows"), Boolean)
        Me.tbTop.Enabled = CType(resources.GetObject("tbTop.Enabled"), Boolean)
        Me.tbTop.Font = CType(resources.GetObject("tbTop.Font"), System.Drawing.Font)
        Me.HelpProvider2.SetHelpKeyword(Me.tbTop, resources.GetString("tbTop.HelpKeyword"))
        Me.HelpProvider1.SetHelpKeyword(Me.tbTop, resources.GetString("tbTop.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.tbTop, CType(resources.GetObject("tbTop.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.tbTop, CType(resources.GetObject("tbTop.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpString(Me.tbTop, resources.GetString("tbTop.HelpString"))
        Me.HelpProvider1.SetHelpString(Me.tbTop, resources.GetString("tbTop.HelpString1"))
        Me.tbTop.ImageList = Me.ilToolBar
        Me.tbTop.ImeMode = CType(resources.GetObject("tbTop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbTop.Location = CType(resources.GetObject("tbTop.Location"), System.Drawing.Point)
        Me.tbTop.Name = "tbTop"
        Me.tbTop.RightToLeft = CType(resources.GetObject("tbTop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.tbTop, CType(resources.GetObject("tbTop.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.tbTop, CType(resources.GetObject("tbTop.ShowHelp1"), Boolean))
        Me.tbTop.ShowToolTips = CType(resources.GetObject("tbTop.ShowToolTips"), Boolean)
        Me.tbTop.Size = CType(resources.GetObject("tbTop.Size"), System.Drawing.Size)
        Me.tbTop.TabIndex = CType(resources.GetObject("tbTop.TabIndex"), Integer)
        Me.tbTop.TextAlign = CType(resources.GetObject("tbTop.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.tbTop.Visible = CType(resources.GetObject("tbTop.Visible"), Boolean)
        Me.tbTop.Wrappable = CType(resources.GetObject("tbTop.Wrappable"), Boolean)
        '
        'tbbSep0
        '
        Me.tbbSep0.Enabled = CType(resources.GetObject("tbbSep0.Enabled"), Boolean)
        Me.tbbSep0.ImageIndex = CType(resources.GetObject("tbbSep0.ImageIndex"), Integer)
        Me.tbbSep0.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSep0.Text = resources.GetString("tbbSep0.Text")
        Me.tbbSep0.ToolTipText = resources.GetString("tbbSep0.ToolTipText")
        Me.tbbSep0.Visible = CType(resources.GetObject("tbbSep0.Visible"), Boolean)
        '
        'tbbOpen
        '
        Me.tbbOpen.Enabled = CType(resources.GetObject("tbbOpen.Enabled"), Boolean)
        Me.tbbOpen.ImageIndex = CType(resources.GetObject("tbbOpen.ImageIndex"), Integer)
        Me.tbbOpen.Tag = "open"
        Me.tbbOpen.Text = resources.GetString("tbbOpen.Text")
        Me.tbbOpen.ToolTipText = resources.GetString("tbbOpen.ToolTipText")
        Me.tbbOpen.Visible = CType(resources.GetObject("tbbOpen.Visible"), Boolean)
        '
        'tbbStore
        '
        Me.tbbStore.Enabled = CType(resources.GetObject("tbbStore.Enabled"), Boolean)
        Me.tbbStore.ImageIndex = CType(resources.GetObject("tbbStore.ImageIndex"), Integer)
        Me.tbbStore.Tag = "store"
        Me.tbbStore.Text = resources.GetString("tbbStore.Text")
        Me.tbbStore.ToolTipText = resources.GetString("tbbStore.ToolTipText")
        Me.tbbStore.Visible = CType(resources.GetObject("tbbStore.Visible"), Boolean)
        '
        'tbbSave
        '
        Me.tbbSave.Enabled = CType(resources.GetObject("tbbSave.Enabled"), Boolean)
        Me.tbbSave.ImageIndex = CType(resources.GetObject("tbbSave.ImageIndex"), Integer)
        Me.tbbSave.Tag = "save"
        Me.tbbSave.Text = resources.GetString("tbbSave.Text")
        Me.tbbSave.ToolTipText = resources.GetString("tbbSave.ToolTipText")
        Me.tbbSave.Visible = CType(resources.GetObject("tbbSave.Visible"), Boolean)
        '
        'tbbSaveAs
        '
        Me.tbbSaveAs.Enabled = CType(resources.GetObject("tbbSaveAs.Enabled"), Boolean)
        Me.tbbSaveAs.ImageIndex = CType(resources.GetObject("tbbSaveAs.ImageIndex"), Integer)
        Me.tbbSaveAs.Tag = "saveas"
        Me.tbbSaveAs.Text = resources.GetString("tbbSaveAs.Text")
        Me.tbbSaveAs.ToolTipText = resources.GetString("tbbSaveAs.ToolTipText")
        Me.tbbSaveAs.Visible = CType(resources.GetObject("tbbSaveAs.Visible"), Boolean)
        '
        'tbbPrint
        '
        Me.tbbPrint.Enabled = CType(resources.GetObject("tbbPrint.Enabled"), Boolean)
        Me.tbbPrint.ImageIndex = CType(resources.GetObject("tbbPrint.ImageIndex"), Integer)
        Me.tbbPrint.Tag = "print"
        Me.tbbPrint.Text = resources.GetString("tbbPrint.Text")
        Me.tbbPrint.ToolTipText = resources.GetString("tbbPrint.ToolTipText")
        Me.tbbPrint.Visible = CType(resources.GetObject("tbbPrint.Visible"), Boolean)
        '
        'tbbSep1
        '
        Me.tbbSep1.Enabled = CType(resources.GetObject("tbbSep1.Enabled"), Boolean)
        Me.tbbSep1.ImageIndex = CType(resources.GetObject("tbbSep1.ImageIndex"), Integer)
        Me.tbbSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSep1.Text = resources.GetString("tbbSep1.Text")
        Me.tbbSep1.ToolTipText = resources.GetString("tbbSep1.ToolTipText")
        Me.tbbSep1.Visible = CType(resources.GetObject("tbbSep1.Visible"), Boolean)
        '
        'tbbCopy
        '
        Me.tbbCopy.Enabled = CType(resources.GetObject("tbbCopy.Enabled"), Boolean)
        Me.tbbCopy.ImageIndex = CType(resources.GetObject("tbbCopy.ImageIndex"), Integer)
        Me.tbbCopy.Tag = "copy"
        Me.tbbCopy.Text = resources.GetString("tbbCopy.Text")
        Me.tbbCopy.ToolTipText = resources.GetString("tbbCopy.ToolTipText")
        Me.tbbCopy.Visible = CType(resources.GetObject("tbbCopy.Visible"), Boolean)
        '
        'tbbPaste
        '
        Me.tbbPaste.Enabled = CType(resources.GetObject("tbbPaste.Enabled"), Boolean)
        Me.tbbPaste.ImageIndex = CType(resources.GetObject("tbbPaste.ImageIndex"), Integer)
        Me.tbbPaste.Tag = "paste"
        Me.tbbPaste.Text = resources.GetString("tbbPaste.Text")
        Me.tbbPaste.ToolTipText = resources.GetString("tbbPaste.ToolTipText")
        Me.tbbPaste.Visible = CType(resources.GetObject("tbbPaste.Visible"), Boolean)
        '
        'tbbSep2
        '
        Me.tbbSep2.Enabled = CType(resources.GetObject("tbbSep2.Enabled"), Boolean)
        Me.tbbSep2.ImageIndex = CType(resources.GetObject("tbbSep2.ImageIndex"), Integer)
        Me.tbbSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSep2.Text = resources.GetString("tbbSep2.Text")
        Me.tbbSep2.ToolTipText = resources.GetString("tbbSep2.ToolTipText")
        Me.tbbSep2.Visible = CType(resources.GetObject("tbbSep2.Visible"), Boolean)
        '
        'tbbIntRead
        '
        Me.tbbIntRead.Enabled = CType(resources.GetObject("tbbIntRead.Enabled"), Boolean)
        Me.tbbIntRead.ImageIndex = CType(resources.GetObject("tbbIntRead.ImageIndex"), Integer)
        Me.tbbIntRead.Tag = "read"
        Me.tbbIntRead.Text = resources.GetString("tbbIntRead.Text")
        Me.tbbIntRead.ToolTipText = resources.GetString("tbbIntRead.ToolTipText")
        Me.tbbIntRead.Visible = CType(resources.GetObject("tbbIntRead.Visible"), Boolean)
        '
        'tbbIntWrite
        '
        Me.tbbIntWrite.Enabled = CType(resources.GetObject("tbbIntWrite.Enabled"), Boolean)
        Me.tbbIntWrite.ImageIndex = CType(resources.GetObject("tbbIntWrite.ImageIndex"), Integer)
        Me.tbbIntWrite.Tag = "write"
        Me.tbbIntWrite.Text = resources.GetString("tbbIntWrite.Text")
        Me.tbbIntWrite.ToolTipText = resources.GetString("tbbIntWrite.ToolTipText")
        Me.tbbIntWrite.Visible = CType(resources.GetObject("tbbIntWrite.Visible"), Boolean)
        '
        'tbbSep4
        '
        Me.tbbSep4.Enabled = CType(resources.GetObject("tbbSep4.Enabled"), Boolean)
        Me.tbbSep4.ImageIndex = CType(resources.GetObject("tbbSep4.ImageIndex"), Integer)
        Me.tbbSep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSep4.Text = resources.GetString("tbbSep4.Text")
        Me.tbbSep4.ToolTipText = resources.GetString("tbbSep4.ToolTipText")
        Me.tbbSep4.Visible = CType(resources.GetObject("tbbSep4.Visible"), Boolean)
        '
        'tbbViewMemoryMap
        '
        Me.tbbViewMemoryMap.Enabled = CType(resources.GetObject("tbbViewMemoryMap.Enabled"), Boolean)
        Me.tbbViewMemoryMap.ImageIndex = CType(resources.GetObject("tbbViewMemoryMap.ImageIndex"), Integer)
        Me.tbbViewMemoryMap.Tag = "viewmemory"
        Me.tbbViewMemoryMap.Text = resources.GetString("tbbViewMemoryMap.Text")
        Me.tbbViewMemoryMap.ToolTipText = resources.GetString("tbbViewMemoryMap.ToolTipText")
        Me.tbbViewMemoryMap.Visible = CType(resources.GetObject("tbbViewMemoryMap.Visible"), Boolean)
        '
        'tbbViewFile
        '
        Me.tbbViewFile.Enabled = CType(resources.GetObject("tbbViewFile.Enabled"), Boolean)
        Me.tbbViewFile.ImageIndex = CType(resources.GetObject("tbbViewFile.ImageIndex"), Integer)
        Me.tbbViewFile.Tag = "viewfile"
        Me.tbbViewFile.Text = resources.GetString("tbbViewFile.Text")
        Me.tbbViewFile.ToolTipText = resources.GetString("tbbViewFile.ToolTipText")
        Me.tbbViewFile.Visible = CType(resources.GetObject("tbbViewFile.Visible"), Boolean)
        '
        'tbbCompare
        '
        Me.tbbCompare.Enabled = CType(resources.GetObject("tbbCompare.Enabled"), Boolean)
        Me.tbbCompare.ImageIndex = CType(resources.GetObject("tbbCompare.ImageIndex"), Integer)
        Me.tbbCompare.Tag = "compare"
        Me.tbbCompare.Text = resources.GetString("tbbCompare.Text")
        Me.tbbCompare.ToolTipText = resources.GetString("tbbCompare.ToolTipText")
        Me.tbbCompare.Visible = CType(resources.GetObject("tbbCompare.Visible"), Boolean)
        '
        'tbbSep3
        '
        Me.tbbSep3.Enabled = CType(resources.GetObject("tbbSep3.Enabled"), Boolean)
        Me.tbbSep3.ImageIndex = CType(resources.GetObject("tbbSep3.ImageIndex"), Integer)
        Me.tbbSep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSep3.Text = resources.GetString("tbbSep3.Text")
        Me.tbbSep3.ToolTipText = resources.GetString("tbbSep3.ToolTipText")
        Me.tbbSep3.Visible = CType(resources.GetObject("tbbSep3.Visible"), Boolean)
        '
        'ilToolBar
        '
        Me.ilToolBar.ImageSize = CType(resources.GetObject("ilToolBar.ImageSize"), System.Drawing.Size)
        Me.ilToolBar.ImageStream = CType(resources.GetObject("ilToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilToolBar.TransparentColor = System.Drawing.Color.Transparent
        '
        'cbMemories
        '
        Me.cbMemories.AccessibleDescription = resources.GetString("cbMemories.AccessibleDescription")
        Me.cbMemories.AccessibleName = resources.GetString("cbMemories.AccessibleName")
        Me.cbMemories.Anchor = CType(resources.GetObject("cbMemories.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cbMemories.BackgroundImage = CType(resources.GetObject("cbMemories.BackgroundImage"), System.Drawing.Image)
        Me.cbMemories.Dock = CType(resources.GetObject("cbMemories.Dock"), System.Windows.Forms.DockStyle)
        Me.cbMemories.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbMemories.Enabled = CType(resources.GetObject("cbMemories.Enabled"), Boolean)
        Me.cbMemories.Font = CType(resources.GetObject("cbMemories.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.cbMemories, resources.GetString("cbMemories.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.cbMemories, resources.GetString("cbMemories.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.cbMemories, CType(resources.GetObject("cbMemories.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.cbMemories, CType(resources.GetObject("cbMemories.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpString(Me.cbMemories, resources.GetString("cbMemories.HelpString"))
        Me.HelpProvider1.SetHelpString(Me.cbMemories, resources.GetString("cbMemories.HelpString1"))
        Me.cbMemories.ImeMode = CType(resources.GetObject("cbMemories.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cbMemories.IntegralHeight = CType(resources.GetObject("cbMemories.IntegralHeight"), Boolean)
        Me.cbMemories.ItemHeight = CType(resources.GetObject("cbMemories.ItemHeight"), Integer)
        Me.cbMemories.Location = CType(resources.GetObject("cbMemories.Location"), System.Drawing.Point)
        Me.cbMemories.MaxDropDownItems = CType(resources.GetObject("cbMemories.MaxDropDownItems"), Integer)
        Me.cbMemories.MaxLength = CType(resources.GetObject("cbMemories.MaxLength"), Integer)
        Me.cbMemories.Name = "cbMemories"
        Me.cbMemories.RightToLeft = CType(resources.GetObject("cbMemories.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider2.SetShowHelp(Me.cbMemories, CType(resources.GetObject("cbMemories.ShowHelp"), Boolean))
        Me.HelpProvider1.SetShowHelp(Me.cbMemories, CType(resources.GetObject("cbMemories.ShowHelp1"), Boolean))
        Me.cbMemories.Size = CType(resources.GetObject("cbMemories.Size"), System.Drawing.Size)
        Me.cbMemories.TabIndex = CType(resources.GetObject("cbMemories.TabIndex"), Integer)
        Me.cbMemories.Text = resources.GetString("cbMemories.Text")
        Me.cbMemories.Visible = CType(resources.GetObject("cbMemories.Visible"), Boolean)
        '
        'lblMemory
        '
        Me.lblMemory.AccessibleDescription = resources.GetString("lblMemory.AccessibleDescription")
        Me.lblMemory.AccessibleName = resources.GetString("lblMemory.AccessibleName")
        Me.lblMemory.Anchor = CType(resources.GetObject("lblMemory.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMemory.AutoSize = CType(resources.GetObject("lblMemory.AutoSize"), Boolean)
        Me.lblMemory.Dock = CType(resources.GetObject("lblMemory.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMemory.Enabled = CType(resources.GetObject("lblMemory.Enabled"), Boolean)
        Me.lblMemory.Font = CType(resources.GetObject("lblMemory.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.lblMemory, resources.GetString("lblMemory.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.lblMemory, resources.GetString("lblMemory.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.lblMemory, CType(resources.GetObject("lblMemory.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.lblMemory, CType(resources.GetObject("lblMemory.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.lblMemory, resources.GetString("lblMemory.HelpString"))
        Me.HelpProvider2.SetHelpString(Me.lblMemory, resources.GetString("lblMemory.HelpString1"))
        Me.lblMemory.Image = CType(resources.GetObject("lblMemory.Image"), System.Drawing.Image)
        Me.lblMemory.ImageAlign = CType(resources.GetObject("lblMemory.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMemory.ImageIndex = CType(resources.GetObject("lblMemory.ImageIndex"), Integer)
        Me.lblMemory.ImeMode = CType(resources.GetObject("lblMemory.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMemory.Location = CType(resources.GetObject("lblMemory.Location"), System.Drawing.Point)
        Me.lblMemory.Name = "lblMemory"
        Me.lblMemory.RightToLeft = CType(resources.GetObject("lblMemory.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.lblMemory, CType(resources.GetObject("lblMemory.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.lblMemory, CType(resources.GetObject("lblMemory.ShowHelp1"), Boolean))
        Me.lblMemory.Size = CType(resources.GetObject("lblMemory.Size"), System.Drawing.Size)
        Me.lblMemory.TabIndex = CType(resources.GetObject("lblMemory.TabIndex"), Integer)
        Me.lblMemory.Text = resources.GetString("lblMemory.Text")
        Me.lblMemory.TextAlign = CType(resources.GetObject("lblMemory.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMemory.Visible = CType(resources.GetObject("lblMemory.Visible"), Boolean)
        '
        'pblTop
        '
        Me.pblTop.AccessibleDescription = resources.GetString("pblTop.AccessibleDescription")
        Me.pblTop.AccessibleName = resources.GetString("pblTop.AccessibleName")
        Me.pblTop.Anchor = CType(resources.GetObject("pblTop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pblTop.AutoScroll = CType(resources.GetObject("pblTop.AutoScroll"), Boolean)
        Me.pblTop.AutoScrollMargin = CType(resources.GetObject("pblTop.AutoScrollMargin"), System.Drawing.Size)
        Me.pblTop.AutoScrollMinSize = CType(resources.GetObject("pblTop.AutoScrollMinSize"), System.Drawing.Size)
        Me.pblTop.BackgroundImage = CType(resources.GetObject("pblTop.BackgroundImage"), System.Drawing.Image)
        Me.pblTop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pblTop.Dock = CType(resources.GetObject("pblTop.Dock"), System.Windows.Forms.DockStyle)
        Me.pblTop.Enabled = CType(resources.GetObject("pblTop.Enabled"), Boolean)
        Me.pblTop.Font = CType(resources.GetObject("pblTop.Font"), System.Drawing.Font)
        Me.HelpProvider2.SetHelpKeyword(Me.pblTop, resources.GetString("pblTop.HelpKeyword"))
        Me.HelpProvider1.SetHelpKeyword(Me.pblTop, resources.GetString("pblTop.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.pblTop, CType(resources.GetObject("pblTop.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.pblTop, CType(resources.GetObject("pblTop.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpString(Me.pblTop, resources.GetString("pblTop.HelpString"))
        Me.HelpProvider1.SetHelpString(Me.pblTop, resources.GetString("pblTop.HelpString1"))
        Me.pblTop.ImeMode = CType(resources.GetObject("pblTop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pblTop.Location = CType(resources.GetObject("pblTop.Location"), System.Drawing.Point)
        Me.pblTop.Name = "pblTop"
        Me.pblTop.RightToLeft = CType(resources.GetObject("pblTop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.pblTop, CType(resources.GetObject("pblTop.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.pblTop, CType(resources.GetObject("pblTop.ShowHelp1"), Boolean))
        Me.pblTop.Size = CType(resources.GetObject("pblTop.Size"), System.Drawing.Size)
        Me.pblTop.TabIndex = CType(resources.GetObject("pblTop.TabIndex"), Integer)
        Me.pblTop.Text = resources.GetString("pblTop.Text")
        Me.pblTop.Visible = CType(resources.GetObject("pblTop.Visible"), Boolean)
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = resources.GetString("SaveFileDialog1.Filter")
        Me.SaveFileDialog1.Title = resources.GetString("SaveFileDialog1.Title")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = resources.GetString("HelpProvider1.HelpNamespace")
        '
        'ucPrintPreview
        '
        Me.ucPrintPreview.AccessibleDescription = resources.GetString("ucPrintPreview.AccessibleDescription")
        Me.ucPrintPreview.AccessibleName = resources.GetString("ucPrintPreview.AccessibleName")
        Me.ucPrintPreview.Anchor = CType(resources.GetObject("ucPrintPreview.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ucPrintPreview.AutoScaleBaseSize = CType(resources.GetObject("ucPrintPreview.AutoScaleBaseSize"), System.Drawing.Size)
        Me.ucPrintPreview.AutoScroll = CType(resources.GetObject("ucPrintPreview.AutoScroll"), Boolean)
        Me.ucPrintPreview.AutoScrollMargin = CType(resources.GetObject("ucPrintPreview.AutoScrollMargin"), System.Drawing.Size)
        Me.ucPrintPreview.AutoScrollMinSize = CType(resources.GetObject("ucPrintPreview.AutoScrollMinSize"), System.Drawing.Size)
        Me.ucPrintPreview.BackgroundImage = CType(resources.GetObject("ucPrintPreview.BackgroundImage"), System.Drawing.Image)
        Me.ucPrintPreview.ClientSize = CType(resources.GetObject("ucPrintPreview.ClientSize"), System.Drawing.Size)
        Me.ucPrintPreview.Dock = CType(resources.GetObject("ucPrintPreview.Dock"), System.Windows.Forms.DockStyle)
        Me.ucPrintPreview.Document = Me.PrintDocument1
        Me.ucPrintPreview.Enabled = CType(resources.GetObject("ucPrintPreview.Enabled"), Boolean)
        Me.ucPrintPreview.Font = CType(resources.GetObject("ucPrintPreview.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.ucPrintPreview, resources.GetString("ucPrintPreview.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.ucPrintPreview, resources.GetString("ucPrintPreview.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.ucPrintPreview, CType(resources.GetObject("ucPrintPreview.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.ucPrintPreview, CType(resources.GetObject("ucPrintPreview.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.ucPrintPreview, resources.GetString("ucPrintPreview.HelpString"))
        Me.HelpProvider2.SetHelpString(Me.ucPrintPreview, resources.GetString("ucPrintPreview.HelpString1"))
        Me.ucPrintPreview.Icon = CType(resources.GetObject("ucPrintPreview.Icon"), System.Drawing.Icon)
        Me.ucPrintPreview.ImeMode = CType(resources.GetObject("ucPrintPreview.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ucPrintPreview.Location = CType(resources.GetObject("ucPrintPreview.Location1"), System.Drawing.Point)
        Me.ucPrintPreview.MaximumSize = CType(resources.GetObject("ucPrintPreview.MaximumSize"), System.Drawing.Size)
        Me.ucPrintPreview.MinimumSize = CType(resources.GetObject("ucPrintPreview.MinimumSize"), System.Drawing.Size)
        Me.ucPrintPreview.Name = "ucPrintPreview"
        Me.ucPrintPreview.RightToLeft = CType(resources.GetObject("ucPrintPreview.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider2.SetShowHelp(Me.ucPrintPreview, CType(resources.GetObject("ucPrintPreview.ShowHelp"), Boolean))
        Me.HelpProvider1.SetShowHelp(Me.ucPrintPreview, CType(resources.GetObject("ucPrintPreview.ShowHelp1"), Boolean))
        Me.ucPrintPreview.StartPosition = CType(resources.GetObject("ucPrintPreview.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.ucPrintPreview.Text = resources.GetString("ucPrintPreview.Text")
        Me.ucPrintPreview.TransparencyKey = System.Drawing.Color.Empty
        Me.ucPrintPreview.Visible = CType(resources.GetObject("ucPrintPreview.Visible"), Boolean)
        '
        'lbl256kBank
        '
        Me.lbl256kBank.AccessibleDescription = resources.GetString("lbl256kBank.AccessibleDescription")
        Me.lbl256kBank.AccessibleName = resources.GetString("lbl256kBank.AccessibleName")
        Me.lbl256kBank.Anchor = CType(resources.GetObject("lbl256kBank.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl256kBank.AutoSize = CType(resources.GetObject("lbl256kBank.AutoSize"), Boolean)
        Me.lbl256kBank.Dock = CType(resources.GetObject("lbl256kBank.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl256kBank.Enabled = CType(resources.GetObject("lbl256kBank.Enabled"), Boolean)
        Me.lbl256kBank.Font = CType(resources.GetObject("lbl256kBank.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.lbl256kBank, resources.GetString("lbl256kBank.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.lbl256kBank, resources.GetString("lbl256kBank.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.lbl256kBank, CType(resources.GetObject("lbl256kBank.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.lbl256kBank, CType(resources.GetObject("lbl256kBank.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.lbl256kBank, resources.GetString("lbl256kBank.HelpString"))
        Me.HelpProvider2.SetHelpString(Me.lbl256kBank, resources.GetString("lbl256kBank.HelpString1"))
        Me.lbl256kBank.Image = CType(resources.GetObject("lbl256kBank.Image"), System.Drawing.Image)
        Me.lbl256kBank.ImageAlign = CType(resources.GetObject("lbl256kBank.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl256kBank.ImageIndex = CType(resources.GetObject("lbl256kBank.ImageIndex"), Integer)
        Me.lbl256kBank.ImeMode = CType(resources.GetObject("lbl256kBank.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl256kBank.Location = CType(resources.GetObject("lbl256kBank.Location"), System.Drawing.Point)
        Me.lbl256kBank.Name = "lbl256kBank"
        Me.lbl256kBank.RightToLeft = CType(resources.GetObject("lbl256kBank.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.lbl256kBank, CType(resources.GetObject("lbl256kBank.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.lbl256kBank, CType(resources.GetObject("lbl256kBank.ShowHelp1"), Boolean))
        Me.lbl256kBank.Size = CType(resources.GetObject("lbl256kBank.Size"), System.Drawing.Size)
        Me.lbl256kBank.TabIndex = CType(resources.GetObject("lbl256kBank.TabIndex"), Integer)
        Me.lbl256kBank.Text = resources.GetString("lbl256kBank.Text")
        Me.lbl256kBank.TextAlign = CType(resources.GetObject("lbl256kBank.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl256kBank.Visible = CType(resources.GetObject("lbl256kBank.Visible"), Boolean)
        '
        'btn256kBank
        '
        Me.btn256kBank.AccessibleDescription = resources.GetString("btn256kBank.AccessibleDescription")
        Me.btn256kBank.AccessibleName = resources.GetString("btn256kBank.AccessibleName")
        Me.btn256kBank.Anchor = CType(resources.GetObject("btn256kBank.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btn256kBank.BackgroundImage = CType(resources.GetObject("btn256kBank.BackgroundImage"), System.Drawing.Image)
        Me.btn256kBank.Dock = CType(resources.GetObject("btn256kBank.Dock"), System.Windows.Forms.DockStyle)
        Me.btn256kBank.Enabled = CType(resources.GetObject("btn256kBank.Enabled"), Boolean)
        Me.btn256kBank.FlatStyle = CType(resources.GetObject("btn256kBank.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btn256kBank.Font = CType(resources.GetObject("btn256kBank.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.btn256kBank, resources.GetString("btn256kBank.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.btn256kBank, resources.GetString("btn256kBank.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.btn256kBank, CType(resources.GetObject("btn256kBank.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.btn256kBank, CType(resources.GetObject("btn256kBank.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.btn256kBank, resources.GetString("btn256kBank.HelpString"))
        Me.HelpProvider2.SetHelpString(Me.btn256kBank, resources.GetString("btn256kBank.HelpString1"))
        Me.btn256kBank.Image = CType(resources.GetObject("btn256kBank.Image"), System.Drawing.Image)
        Me.btn256kBank.ImageAlign = CType(resources.GetObject("btn256kBank.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btn256kBank.ImageIndex = CType(resources.GetObject("btn256kBank.ImageIndex"), Integer)
        Me.btn256kBank.ImeMode = CType(resources.GetObject("btn256kBank.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btn256kBank.Location = CType(resources.GetObject("btn256kBank.Location"), System.Drawing.Point)
        Me.btn256kBank.Name = "btn256kBank"
        Me.btn256kBank.RightToLeft = CType(resources.GetObject("btn256kBank.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.btn256kBank, CType(resources.GetObject("btn256kBank.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.btn256kBank, CType(resources.GetObject("btn256kBank.ShowHelp1"), Boolean))
        Me.btn256kBank.Size = CType(resources.GetObject("btn256kBank.Size"), System.Drawing.Size)
        Me.btn256kBank.TabIndex = CType(resources.GetObject("btn256kBank.TabIndex"), Integer)
        Me.btn256kBank.Text = resources.GetString("btn256kBank.Text")
        Me.btn256kBank.TextAlign = CType(resources.GetObject("btn256kBank.TextAlign"), System.Drawing.ContentAlignment)
        Me.btn256kBank.Visible = CType(resources.GetObject("btn256kBank.Visible"), Boolean)
        '
        'nud256kBank
        '
        Me.nud256kBank.AccessibleDescription = resources.GetString("nud256kBank.AccessibleDescription")
        Me.nud256kBank.AccessibleName = resources.GetString("nud256kBank.AccessibleName")
        Me.nud256kBank.Anchor = CType(resources.GetObject("nud256kBank.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nud256kBank.Dock = CType(resources.GetObject("nud256kBank.Dock"), System.Windows.Forms.DockStyle)
        Me.nud256kBank.Enabled = CType(resources.GetObject("nud256kBank.Enabled"), Boolean)
        Me.nud256kBank.Font = CType(resources.GetObject("nud256kBank.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.nud256kBank, resources.GetString("nud256kBank.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me.nud256kBank, resources.GetString("nud256kBank.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me.nud256kBank, CType(resources.GetObject("nud256kBank.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me.nud256kBank, CType(resources.GetObject("nud256kBank.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpString(Me.nud256kBank, resources.GetString("nud256kBank.HelpString"))
        Me.HelpProvider1.SetHelpString(Me.nud256kBank, resources.GetString("nud256kBank.HelpString1"))
        Me.nud256kBank.ImeMode = CType(resources.GetObject("nud256kBank.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nud256kBank.Location = CType(resources.GetObject("nud256kBank.Location"), System.Drawing.Point)
        Me.nud256kBank.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nud256kBank.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud256kBank.Name = "nud256kBank"
        Me.nud256kBank.RightToLeft = CType(resources.GetObject("nud256kBank.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.nud256kBank, CType(resources.GetObject("nud256kBank.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me.nud256kBank, CType(resources.GetObject("nud256kBank.ShowHelp1"), Boolean))
        Me.nud256kBank.Size = CType(resources.GetObject("nud256kBank.Size"), System.Drawing.Size)
        Me.nud256kBank.TabIndex = CType(resources.GetObject("nud256kBank.TabIndex"), Integer)
        Me.nud256kBank.TextAlign = CType(resources.GetObject("nud256kBank.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nud256kBank.ThousandsSeparator = CType(resources.GetObject("nud256kBank.ThousandsSeparator"), Boolean)
        Me.nud256kBank.UpDownAlign = CType(resources.GetObject("nud256kBank.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nud256kBank.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud256kBank.Visible = CType(resources.GetObject("nud256kBank.Visible"), Boolean)
        '
        'HelpProvider2
        '
        Me.HelpProvider2.HelpNamespace = resources.GetString("HelpProvider2.HelpNamespace")
        '
        'ilModelTypes
        '
        Me.ilModelTypes.ImageSize = CType(resources.GetObject("ilModelTypes.ImageSize"), System.Drawing.Size)
        Me.ilModelTypes.ImageStream = CType(resources.GetObject("ilModelTypes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilModelTypes.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'tbbDemo
        '
        Me.tbbDemo.Enabled = CType(resources.GetObject("tbbDemo.Enabled"), Boolean)
        Me.tbbDemo.ImageIndex = CType(resources.GetObject("tbbDemo.ImageIndex"), Integer)
        Me.tbbDemo.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbDemo.Tag = "demo"
        Me.tbbDemo.Text = resources.GetString("tbbDemo.Text")
        Me.tbbDemo.ToolTipText = resources.GetString("tbbDemo.ToolTipText")
        Me.tbbDemo.Visible = CType(resources.GetObject("tbbDemo.Visible"), Boolean)
        '
        'tbbSepDemo
        '
        Me.tbbSepDemo.Enabled = CType(resources.GetObject("tbbSepDemo.Enabled"), Boolean)
        Me.tbbSepDemo.ImageIndex = CType(resources.GetObject("tbbSepDemo.ImageIndex"), Integer)
        Me.tbbSepDemo.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbSepDemo.Text = resources.GetString("tbbSepDemo.Text")
        Me.tbbSepDemo.ToolTipText = resources.GetString("tbbSepDemo.ToolTipText")
        Me.tbbSepDemo.Visible = CType(resources.GetObject("tbbSepDemo.Visible"), Boolean)
        '
        'frmMain
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AllowDrop = True
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.nud256kBank)
        Me.Controls.Add(Me.btn256kBank)
        Me.Controls.Add(Me.lbl256kBank)
        Me.Controls.Add(Me.lblMemory)
        Me.Controls.Add(Me.cbMemories)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me.tbTop)
        Me.Controls.Add(Me.pblTop)
        Me.DockPadding.Bottom = 2
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword"))
        Me.HelpProvider2.SetHelpKeyword(Me, resources.GetString("$this.HelpKeyword1"))
        Me.HelpProvider1.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator1"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider2.SetHelpString(Me, resources.GetString("$this.HelpString"))
        Me.HelpProvider1.SetHelpString(Me, resources.GetString("$this.HelpString1"))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmMain"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.HelpProvider2.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp1"), Boolean))
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.sbpFilename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpModule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpTXType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMemories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpModelType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud256kBank, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
