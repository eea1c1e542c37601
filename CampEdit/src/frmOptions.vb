Public Class frmOptions

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Must be set to a writable key before the form is shown, since Okay writes every value here.
    ''' The form never closes or disposes it, and the notes dialog is handed the same key.
    ''' </summary>
    Friend Property RegKey() As Microsoft.Win32.RegistryKey

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' ------------------------------------------------------------
        ' - handle the Cancel button's Click event
        ' -  just close this form w/o saving any changes
        Constants._bSetupOpened = False
        Me.Close()

    End Sub

    Private Sub btnOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkay.Click

        ' --------------------------------------------------------------------
        ' - take the updated information and re-write it back to the
        ' -  registry as necessarry
        RegKey.SetValue("AutoUpdate", chkAutoUpdate.Checked.ToString)
        RegKey.SetValue("OpenLastFile", chkOpenLast.Checked.ToString)
        RegKey.SetValue("DisplayImages", chkImages.Checked.ToString)
        RegKey.SetValue("TestModule", chkTest.Checked.ToString)
        RegKey.SetValue("PrintGraphs", chkPrintGraphs.Checked.ToString)
        ' Decimal values are stored as text, which is why the load converts them back with
        ' Convert.ToDecimal.
        RegKey.SetValue("PrintMarginL", nudMarginL.Value)
        RegKey.SetValue("PrintMarginR", nudMarginR.Value)
        RegKey.SetValue("PrintMarginT", nudMarginT.Value)
        RegKey.SetValue("PrintMarginB", nudMarginB.Value)
        RegKey.SetValue("Landscape", rbLandscape.Checked.ToString)

        ' -- look for enabled & disabled transmitters
        Dim i As Integer
        For i = 0 To clbTXs.Items.Count - 1
            Dim s As String
            Dim bEnabled As Boolean
            s = clbTXs.Items(i)
            bEnabled = clbTXs.GetItemChecked(i)
            ' Each transmitter is saved under its NameWithDLL text as the value name, in the same
            ' key as the options above.
            RegKey.SetValue(s, bEnabled.ToString)
        Next

        ' -- the rest of the form objects don't need to be saved
        ' --  simply close the form
        Me.Close()


    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' -------------------------------------------------------------------------------------------
        ' - each time the form loads, we want to check the runtime values
        ' -  as stored in the registry to see if any differ from the current
        ' -  defaults as stored in the form.  This way, the current runtime
        ' -  value will always be displayed and/or acted upon -- not something
        ' -  outdated from a previous pass.
        Try
            ' Booleans are stored as the strings "True"/"False" and converted back on assignment.
            ' Any other text throws, and the Catch then skips every later line, leaving designer
            ' defaults and an empty transmitter list.
            chkAutoUpdate.Checked = RegKey.GetValue("AutoUpdate", True)
            chkOpenLast.Checked = RegKey.GetValue("OpenLastFile", True)
            chkImages.Checked = RegKey.GetValue("DisplayImages", True)
            chkPrintGraphs.Checked = RegKey.GetValue("PrintGraphs", True)
            chkTest.Checked = RegKey.GetValue("TestModule", True)
            ' Margins are hundredths of an inch (30 = 0.3 in) and must lie within 0 to 300, the
            ' controls' range, or the assignment throws and the rest of the load is skipped.
            nudMarginL.Value = Convert.ToDecimal(RegKey.GetValue("PrintMarginL", 30))
            nudMarginR.Value = Convert.ToDecimal(RegKey.GetValue("PrintMarginR", 30))
            nudMarginT.Value = Convert.ToDecimal(RegKey.GetValue("PrintMarginT", 50))
            nudMarginB.Value = Convert.ToDecimal(RegKey.GetValue("PrintMarginB", 50))
            rbLandscape.Checked = RegKey.GetValue("Landscape", True)
            ' Unchecking one radio button does not check the other, so Portrait is set explicitly.
            rbPortrait.Checked = Not rbLandscape.Checked

            ' -- populate the transmitter list box
            Dim t As TX.Loader.TXInfo
            For Each t In CampEdit.TX.Loader.arTXs
                ' Names starting with "empty" in any case are hidden, so Okay never writes their
                ' registry values.
                If t.Name.ToLower.StartsWith("empty") Then
                    ' don't display 'empty' modules
                Else
                    clbTXs.Items.Add(t.NameWithDLL, t.Enabled)
                End If
            Next
            Dim oHistory As History
            oHistory = New History
            txtHistory.Text = oHistory.GetHistory
        Catch
            ' -- nothing really to catch here
        End Try
    End Sub

    Private Sub cmdCheckUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckUpdate.Click

        ' ---------------------------------
        ' - if a newer version is found
        ' -  quit the program and
        ' -  run the Command Line, Launch
        ' -  the download, and run Setup
        If AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, False) Then
            End
        Else
            MsgBox(Info.LatestVersion, MsgBoxStyle.Information, Info.a)
        End If
    End Sub

    Private Sub chkAutoUpdate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoUpdate.CheckedChanged

        ' -----------------------------------------------------------------------
        ' - warn the user if they disable Auto Update
        If chkAutoUpdate.Checked = False Then
            MsgBox(Warnings.DisableAutoUpdate, MsgBoxStyle.Information, Warnings.Warning)
        End If
    End Sub

    Private Sub cmdDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownload.Click

        If MsgBox(Warnings.Continue, MsgBoxStyle.Question + MsgBoxStyle.OKCancel) = MsgBoxResult.Ok Then
            If AutoUpdate.CheckForUpdate(AutoUpdate.CommandLine, True) Then
                End
            Else
                MsgBox(Errors.DownloadFailed, MsgBoxStyle.Exclamation, Errors._Error)
            End If
        End If

    End Sub

    Private _SelTXInfo As CampEdit.TX.Loader.TXInfo
    Private _Notes As String
    Private _Author As String

    Private Sub clbTXs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbTXs.SelectedIndexChanged

        ' ----------------------------------------------------------------
        ' - when the user clicks on an item in the transmitter checkbox
        ' -  save a public property of the selected item and reload it
        ' -  to retrieve any note or author
        Dim t As TX.Loader.TXInfo
        Dim abBuffer() As Byte
        Dim oTX As TX.clsMemoryBase

        ReDim abBuffer(2047)
        For Each t In CampEdit.TX.Loader.arTXs
            If t.NameWithDLL = clbTXs.SelectedItem.ToString() Then
                _SelTXInfo = t
                ' The instance is built only to read Notes and Author, then disposed straight
                ' away. Only the first entry with a matching name is used.
                oTX = TX.Loader.InvokeTX(t.Type, abBuffer)
                btnNotes.Enabled = (Not oTX.Notes Is Nothing Or Not oTX.Author Is Nothing)
                _Notes = oTX.Notes
                _Author = oTX.Author
                oTX.Dispose()
                oTX = Nothing
                Exit For
            End If
        Next
    End Sub

    Private Sub btnNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotes.Click

        Dim f As frmNotes

        f = New frmNotes
        f.TXInfo = _SelTXInfo
        f.RegKey = RegKey
        f.Note = _Notes
        f.Author = _Author
        f.ShowDialog()
        f.Dispose()

    End Sub

    Private Sub tcOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcOptions.SelectedIndexChanged
        ' A tab page reports Visible only while it is the selected tab, so Notes shows only on the
        ' transmitters tab.
        btnNotes.Visible = tpTX.Visible
    End Sub
End Class
