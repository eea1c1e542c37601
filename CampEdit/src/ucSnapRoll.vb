''' <summary>
''' User control that shows its Title as the group box caption and raises the inherited SetIsDirty
''' flag when its numbers are edited.
''' </summary>
Public Class ucSnapRoll
    Inherits ucBase

    Public Property Title() As String
        Get
            Return gbSnapRoll.Text
        End Get
        Set(ByVal Value As String)
            gbSnapRoll.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' All three up-down controls share this handler, so changing any one sets the flag, and
    ''' changing it back does not clear it.
    ''' </summary>
    Private Sub nudSR_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSR2.ValueChanged, nudSR1.ValueChanged, nudSR0.ValueChanged
        SetIsDirty = True
    End Sub

End Class
