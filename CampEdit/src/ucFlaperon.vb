' A user control where ticking the checkbox enables the flaperon group box and re-raises the
' change as CheckChanged, while any checkbox or numeric edit sets SetIsDirty.
Option Explicit On 

Imports TX.Helper

Public Class ucFlaperon

    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub chkFlaperon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFlaperon.CheckedChanged
        Me.SetIsDirty = True
        ' The group box is updated before CheckChanged is raised, so listeners already see it
        ' enabled or disabled.
        Me.gbFlaperon.Enabled = chkFlaperon.Checked
        RaiseEvent CheckChanged(sender, e)
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFlaperonFlap1.ValueChanged, nudFlaperonR1.ValueChanged, nudFlaperonR2.ValueChanged, nudFlaperonL1.ValueChanged, nudFlaperonL2.ValueChanged, nudFlaperonFlap2.ValueChanged
        Me.SetIsDirty = True
    End Sub

End Class
