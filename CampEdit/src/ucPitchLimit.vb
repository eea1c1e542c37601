' Any change to the listed combo boxes, check boxes or numeric up-downs sets the inherited
' SetIsDirty to True; no handler reads the new value.
Imports System.Windows.Forms
Public Class ucPitchLimit : Inherits ucBase
    ''' <summary>
    ''' Fires on index changes made from code as well as on user picks.
    ''' </summary>
    Private Sub cbSW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSWH.SelectedIndexChanged, cbSWL.SelectedIndexChanged
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' Runs on both checking and unchecking.
    ''' </summary>
    Private Sub ManL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManL0.CheckedChanged, ManL1.CheckedChanged, ManL2.CheckedChanged, ManL3.CheckedChanged
        SetIsDirty = True
    End Sub
    Private Sub ManH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManH1.CheckedChanged, ManH0.CheckedChanged, ManH2.CheckedChanged, ManH3.CheckedChanged
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' Setting Value from code also raises this.
    ''' </summary>
    Private Sub nudL_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudL0.ValueChanged, nudL1.ValueChanged, nudL2.ValueChanged, nudL3.ValueChanged
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' Follows the same rule as the nudL handler.
    ''' </summary>
    Private Sub nudH_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudH0.ValueChanged, nudH1.ValueChanged, nudH2.ValueChanged, nudH3.ValueChanged
        SetIsDirty = True
    End Sub
End Class
