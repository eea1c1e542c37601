''' <summary>
''' Shows a note about a TX entry and remembers whether its warning should be suppressed. Set TXInfo
''' and RegKey before the form loads, since Load reads the "Warn" plus NameWithDLL flag from that
''' key. Only the OK button saves the checkbox back.
''' </summary>
Public Class frmNotes

    Private _TXInfo As TX.Loader.TXInfo
    Private _RegKey As Microsoft.Win32.RegistryKey

#Region " Properties "
    Public Property TXInfo() As TX.Loader.TXInfo
        Get
            Return _TXInfo
        End Get
        Set(ByVal Value As TX.Loader.TXInfo)
            _TXInfo = Value
        End Set
    End Property

    Public Property RegKey() As Microsoft.Win32.RegistryKey
        Get
            Return _RegKey
        End Get
        Set(ByVal Value As Microsoft.Win32.RegistryKey)
            _RegKey = Value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal Value As String)
            lblInfo.Text = Value
        End Set
    End Property

    Public WriteOnly Property Author() As String
        Set(ByVal Value As String)
            ' A Nothing author leaves the note unchanged; set Note first, because this appends to
            ' the current label text.
            If Not Value Is Nothing Then
                lblInfo.Text &= " (" & Words.MappedBy & " " & Value & ")"
            End If
        End Set
    End Property

#End Region

    Private Sub frmNotes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkDontShow.Checked = _RegKey.GetValue("Warn" & TXInfo.NameWithDLL, False)
        lblInfoLbl.Text = Words.Notes4TX & " " & TXInfo.NameWithDLL
    End Sub

    Private Sub frmNotes_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Both labels leave room for the picture box plus a 30-pixel margin: a 400-wide form with
        ' a 64-wide picture gives 306.
        lblInfoLbl.Width = Me.Width - PictureBox1.Width - 30
        lblInfo.Width = Me.Width - PictureBox1.Width - 30
        ' Stretches the note down to the top of the button panel.
        lblInfo.Height = pnlControls.Top - lblInfo.Top
    End Sub

    Private Sub lnkContact_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContact.LinkClicked
        Process.Start("mailto:author@mail.example")
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Writes to the same value name Load reads, so the choice applies to this TX entry.
        _RegKey.SetValue("Warn" & TXInfo.NameWithDLL, chkDontShow.Checked)
        Me.Close()
    End Sub


End Class
