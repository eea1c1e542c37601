Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Windows.Forms.PrintPreviewControl
Imports System.Reflection

Public Class ucPrintPreview
    Private _RegKey As RegistryKey
    ''' <summary>
    ''' Hides the Update, TX and History tabs; the flag, which Cancel clears, tells whether to
    ''' refresh once the modal dialog closes.
    ''' </summary>
    Private Sub btnSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetup.Click
        'open the printer setup dialog thru the options dialog
        If _RegKey IsNot Nothing Then _RegKey.Close()
        _RegKey = Registry.CurrentUser.OpenSubKey("Software\SYSALIX\" & _
                                                  Assembly.GetEntryAssembly.GetName.Name, True)
        _bSetupOpened = True 'set this global var so we know if the options screen was opened from the print preview screen
        Dim frm As New frmOptions
        With frm
            .RegKey = _RegKey
            .tcOptions.TabPages.Remove(.tpUpdate)
            .tcOptions.TabPages.Remove(.tpTX)
            .tcOptions.TabPages.Remove(.tpHistory)
            .ShowDialog()
        End With
        frm.Dispose()
        If _bSetupOpened Then OptionsClosed()

    End Sub

    ''' <summary>
    ''' Activated fires again when the modal options dialog closes and focus returns here, on
    ''' Windows; Mono raises none then, so btnSetup_Click refreshes as well.
    ''' </summary>
    Private Sub ucPrintPreview_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If _bSetupOpened Then 'if setup was opened, then printer settings may have changed
            OptionsClosed() 'so reload the print preview screen
        End If
    End Sub
    ''' <summary>
    ''' Clearing the flag stops later activations, such as switching windows, from reloading
    ''' margins.
    ''' </summary>
    Private Sub OptionsClosed()
        'we need to refresh the print preview page as the user may have changed the printer on the 
        'setup screen and we may need to reset the margins to reflect the new printer's hard margins
        _bSetupOpened = False
        Document.DefaultPageSettings.Margins = GetMargins(_RegKey)
        PrintPreviewControl.InvalidatePreview()
    End Sub
End Class
