''' <summary>
''' Exposes a title label and two plus/minus toggle and combo box pairs, one for trim and one for
''' ctl, as typed properties that read and write the controls directly. Any toggle or selection
''' change on either pair sets the inherited dirty flag.
''' </summary>
Public Class ucFNC
    Inherits CampEdit.ucBase

    Public Property Title() As String
        Get
            Return lblInfo.Text
        End Get
        Set(ByVal Value As String)
            lblInfo.Text = Value
        End Set
    End Property

    Public Property TrimPlus() As Boolean
        Get
            ' Any text other than "+" reads as False, not only "-".
            Return tbTrim.Text = "+"
        End Get
        Set(ByVal Value As Boolean)
            If Value Then tbTrim.Text = "+" Else tbTrim.Text = "-"
        End Set
    End Property

    Public Property CtlPlus() As Boolean
        Get
            Return tbCtl.Text = "+"
        End Get
        Set(ByVal Value As Boolean)
            If Value Then tbCtl.Text = "+" Else tbCtl.Text = "-"
        End Set
    End Property

    Public Property TrimIndex() As Integer
        Get
            ' Returns -1 when nothing is selected.
            Return cboTrim.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            cboTrim.SelectedIndex = Value
        End Set
    End Property

    Public Property CtlIndex() As Integer
        Get
            Return cboCtl.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            cboCtl.SelectedIndex = Value
        End Set
    End Property

    ''' <summary>
    ''' ShowPlus is ignored, so toggling in either direction marks the control dirty.
    ''' </summary>
    Private Sub tb_Toggled(ByVal ShowPlus As Boolean) Handles tbCtl.Toggled, tbTrim.Toggled
        SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Assigning a different index through TrimIndex or CtlIndex also raises this, so setting those
    ''' properties marks the control dirty.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCtl.SelectedIndexChanged, cboTrim.SelectedIndexChanged
        SetIsDirty = True
    End Sub

End Class
