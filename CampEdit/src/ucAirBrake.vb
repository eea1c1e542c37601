''' <summary>
''' A user control that flags itself dirty whenever any air-brake setting changes, enables the
''' air-brake group only while its checkbox is ticked, and forwards that checkbox change through
''' CheckChanged.
''' </summary>
Public Class ucAirBrake
    Inherits ucBase

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub chkAirBrake_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAirBrake.CheckedChanged
        SetIsDirty = True
        gbAirBrake.Enabled = chkAirBrake.Checked
        ' Listeners receive chkAirBrake as sender, not this control.
        RaiseEvent CheckChanged(sender, e)
    End Sub

    ''' <summary>
    ''' One handler serves all six numeric inputs.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAirBrakeAIl1.ValueChanged, nudAirBrakeAil2.ValueChanged, nudAirBrakeDelayEle.ValueChanged, nudAirBrakeEle.ValueChanged, nudAirBrakeFlap.ValueChanged, nudAirbrakeLinear.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub rbAirBrakeManual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAirBrakeManual.CheckedChanged
        SetIsDirty = True
        nudAirbrakeLinear.Enabled = rbAirBrakeLinear.Checked
    End Sub
End Class
