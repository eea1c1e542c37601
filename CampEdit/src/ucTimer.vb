''' <summary>
''' Edits a timer made of minutes, seconds, a count direction, a countdown option, a switch and a
''' model option, with its caption shown on the group box. Every change to any of these marks the
''' base editor dirty. ShowModel shows the model panel exactly when it hides the countdown checkbox,
''' and choosing the model option locks the switch and time fields.
''' </summary>
Public Class ucTimer
    Inherits ucBase

    Public Property Title() As String
        Get
            Return Me.gbTimer.Text
        End Get
        Set(ByVal Value As String)
            Me.gbTimer.Text = Value
        End Set
    End Property

    Public Property ShowModel() As Boolean
        Get
            Return Me.pnlMod.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.pnlMod.Visible = Value
            Me.chkTimerCountDown.Visible = Not Value
        End Set
    End Property


    Private Sub nudTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTimerSeconds.ValueChanged, nudTimerMinutes.ValueChanged
        MyBase.SetIsDirty = True
    End Sub

    Private Sub rbTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTimerDown.CheckedChanged, rbTimerUp.CheckedChanged
        MyBase.SetIsDirty = True
    End Sub


    Private Sub chkTimerCountDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimerCountDown.CheckedChanged
        MyBase.SetIsDirty = True
    End Sub

    Private Sub Switch_Edited() Handles Switch.Edited
        MyBase.SetIsDirty = True
    End Sub

    Private Sub rbTimerModel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTimerModel.CheckedChanged
        MyBase.SetIsDirty = True
        Me.Switch.Enabled = Not Me.rbTimerModel.Checked
        Me.nudTimerMinutes.Enabled = Not Me.rbTimerModel.Checked
        Me.nudTimerSeconds.Enabled = Not Me.rbTimerModel.Checked
        ' The minutes reset to 10 only when the model option becomes unchecked, and the seconds
        ' keep their value.
        If Not Me.rbTimerModel.Checked Then
            Me.nudTimerMinutes.Value = 10
        End If

    End Sub

End Class
