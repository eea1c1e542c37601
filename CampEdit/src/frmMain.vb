' Declares the application's main window: Main starts a Windows Forms message loop on a new
' instance, and the constructor builds the form's controls. The fields hold the menu, toolbar,
' status bar, dialog, timer and printing controls, plus the form's private state. Controls and
' several state fields are declared WithEvents, so their events can be wired to handler methods
' through Handles clauses. Dispose releases the component container before handing off to the base
' form.
Imports System
Imports System.Threading
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports CampEdit.TX

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Field initializers such as fmTest, _RecentFiles and _ModelTypeIcons run right after
    ''' MyBase.New and before InitializeComponent, so those objects already exist when the controls
    ''' are built.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overrides the form's Dispose(Boolean). disposing is True on an explicit Dispose and False
    ''' from the finalizer, where managed objects such as components must not be touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no container was created, so this check avoids a
        ' NullReferenceException on that path.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' Called last and unconditionally, so the base form still frees its window handle and
        ' child controls whichever way disposing is set.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Container that owns non-control components, so that Dispose can release them all in one
    ''' call.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handler methods can attach through Handles clauses. Each field stays
    ''' Nothing until something assigns it, so nothing may touch these controls before
    ''' InitializeComponent has run in the constructor.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    Friend WithEvents sbpFilename As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMemories As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tbbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbTop As System.Windows.Forms.ToolBar
    Friend WithEvents cbMemories As System.Windows.Forms.ComboBox
    Friend WithEvents ilToolBar As System.Windows.Forms.ImageList
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblMemory As System.Windows.Forms.Label
    Friend WithEvents tbbSaveAs As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents pblTop As System.Windows.Forms.Panel
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents tbbSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSepDemo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDemo As System.Windows.Forms.ToolBarButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents mnuTestModule As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpModule As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuInitZeros As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents nud256kBank As System.Windows.Forms.NumericUpDown
    Friend WithEvents btn256kBank As System.Windows.Forms.Button
    Friend WithEvents lbl256kBank As System.Windows.Forms.Label
    Friend WithEvents ucPrintPreview As ucPrintPreview
    Friend WithEvents mnuMdlClose As System.Windows.Forms.MenuItem
    Friend WithEvents ilModelTypes As System.Windows.Forms.ImageList
    Friend WithEvents HelpProvider2 As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuHelpSearch As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpIndex As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpContents As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuImport As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuExport As System.Windows.Forms.MenuItem
    Friend WithEvents tbbSep4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbIntWrite As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbIntRead As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuResetModel As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConvert As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewMemoryMap As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChange As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents tbbCompare As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuCompare As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWriteInterface As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReadInterface As System.Windows.Forms.MenuItem
    Friend WithEvents tbbViewMemoryMap As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuInterface As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tbbStore As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuStore As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFile As System.Windows.Forms.MenuItem
    Friend WithEvents tbbViewFile As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents sbpModelType As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuRecentFiles As System.Windows.Forms.MenuItem
    Friend WithEvents sbpTXType As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tbbPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and the open, save and print dialogs declared above.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run shows the form and pumps messages until the form closes, so Main returns only after
        ' the main window is gone.
        System.Windows.Forms.Application.Run(New frmMain())
    End Sub

    Private Sub Init()


    End Sub

#Region "..Vars.."

    Private Const TEST_DELAY As Integer = 100

    Private bAbortTimer As Boolean = False
    Private objDemoControl As System.Windows.Forms.Control

    ''' <summary>
    ''' Created as soon as frmMain is constructed rather than on first use. WithEvents lets its
    ''' events bind to Handles clauses in this class.
    ''' </summary>
    Private WithEvents fmTest As New frmTest

    ''' <summary>
    ''' Starts as Nothing. Assigning a new watcher to a WithEvents field detaches the Handles-bound
    ''' handlers from the previous object and attaches them to the new one.
    ''' </summary>
    Private WithEvents m_MediaConnectWatcher As System.Management.ManagementEventWatcher

    Private _FileName As String
    Private _Memory As Byte()

    Private _ModelMemories As ArrayList

    Private _TXHeader As clsTXHeaderBase

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string methods can be called on it before
    ''' any assignment.
    ''' </summary>
    Private _SelectedTab As String = ""


    Private _RecentFiles As New RecentFiles

    Private _RegKey As Microsoft.Win32.RegistryKey

    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can reach these two tab
    ''' controls directly.
    ''' </summary>
    Friend ctlTabInfo As TabCommon
    Friend ctlTabCond As TabCondTX

    Private _Icon_Green As Icon
    Private _Icon_Red As Icon
    Private _Icon_TX As Icon

    Private _bIsModelDirty As Boolean = False
    Private _bIsFileDirty As Boolean = False

    Private _mmSelected As TX.clsMemoryBase


    Private _mmClipboard As TX.clsMemoryBase

    Private b256kModule As Boolean = False

    Private _ModelNumber As Integer
    ''' <summary>
    ''' Explicitly Nothing, unlike _SelectedTab, so code must test for Nothing before calling string
    ''' methods on it.
    ''' </summary>
    Private _PMIXTab As String = Nothing

    ''' <summary>
    ''' A non-generic Hashtable: keys and values are typed as Object, so every lookup needs a cast
    ''' back to the stored type, and a missing key returns Nothing instead of throwing.
    ''' </summary>
    Private _ModelTypeIcons As New Hashtable
#End Region

End Class
