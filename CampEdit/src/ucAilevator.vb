Imports System.Diagnostics.Debug
Imports System.Math

Public Class ucAilevator

    Inherits CampEdit.ucBase

    '* Events
    Public Event CheckChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    '* Checked changed
    Private Sub chkAilevator_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkAilevator.CheckedChanged

        ' Also fires when code sets Checked, including the designer's initial True, so loading
        ' settings sets SetIsDirty too.
        SetIsDirty = True

        '* Enable group box
        gbAilevator.Enabled = chkAilevator.Checked

        '* Notify
        RaiseEvent CheckChanged(sender, e)

    End Sub

    '* Value changed
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            nudAilevatorAil3.ValueChanged, nudAilevatorAil4.ValueChanged, _
            nudAilevatorEle1.ValueChanged, nudAilevatorEle2.ValueChanged

        ' Programmatic Value assignments, such as loading saved settings, also raise this.
        SetIsDirty = True
    End Sub

End Class
