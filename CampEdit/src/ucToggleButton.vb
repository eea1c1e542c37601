''' <summary>
''' Wraps one button whose caption flips between "-" and "+" on each click, raising Toggled with
''' True once it shows "+", and makes Toggled the designer's default event. Text reads and writes
''' that caption directly.
''' </summary>
<System.ComponentModel.DefaultEvent("Toggled")> _
Public Class ucToggleButton
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Custom Properties"
    Public Overrides Property Text() As String
        Get
            Return btnToggle.Text
        End Get
        Set(ByVal Value As String)
            btnToggle.Text = Value
        End Set
    End Property
#End Region

#Region "Custom Events"
    Public Delegate Sub ToggledEventHandler(ByVal ShowPlus As Boolean)

    Public Event Toggled As ToggledEventHandler
#End Region

    Private Sub btnToggle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToggle.Click
        ' Any caption other than "-", such as one set through Text, becomes "-" and raises False.
        If btnToggle.Text = "-" Then
            btnToggle.Text = "+"
            RaiseEvent Toggled(True)
        Else
            btnToggle.Text = "-"
            RaiseEvent Toggled(False)
        End If
    End Sub
End Class
