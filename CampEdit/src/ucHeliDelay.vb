''' <summary>
''' User control whose five numeric inputs (aileron, elevator, rudder, pitch, throttle) set
''' SetIsDirty whenever any value changes.
''' </summary>
Public Class ucHeliDelay

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One shared handler covers all five inputs, so any new input must be added to this Handles
    ''' list.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAileron.ValueChanged, nudElevator.ValueChanged, nudRudder.ValueChanged, nudPitch.ValueChanged, nudThrottle.ValueChanged
        SetIsDirty = True
    End Sub

End Class
