''' <summary>
''' Shows Title as the group box caption and sets SetIsDirty whenever any of its four numeric
''' up-down values changes.
''' </summary>
Public Class ucRateControl : Inherits ucBase
    Public Property Title() As String
        Get
            Return gbMain.Text
        End Get
        Set(ByVal Value As String)
            gbMain.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' ValueChanged also fires when code sets a value, so loading values here sets the flag too.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudExpoL.ValueChanged, nudExpoR.ValueChanged, nudRateL.ValueChanged, nudRateR.ValueChanged
        SetIsDirty = True
    End Sub
End Class
