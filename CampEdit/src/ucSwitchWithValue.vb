''' <summary>
''' Combines an enable checkbox, a switch editor and a labelled number into one editor control whose
''' properties pass straight through to those child controls. A change in any of them marks the base
''' editor dirty, and the checkbox also enables or disables the group that holds the rest.
''' </summary>
Public Class ucSwitchWithValue
    Inherits ucBase

    Public Property Title() As String
        Get
            Return Me.chkEnable.Text
        End Get
        Set(ByVal Value As String)
            Me.chkEnable.Text = Value
        End Set
    End Property

    Public Property LabelTitle() As String
        Get
            Return Me.lblValue.Text
        End Get
        Set(ByVal Value As String)
            Me.lblValue.Text = Value
        End Set
    End Property

    Public Property ShowValue() As Boolean
        Get
            ' Reading this reports only the label's visibility, but the setter shows or hides the
            ' label and the number together so the two stay in step.
            Return Me.lblValue.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.lblValue.Visible = Value
            Me.nudValue.Visible = Value
        End Set
    End Property

    Public Property ShowStickPos() As Boolean
        Get
            Return Me.Switch.StickPositionVisible
        End Get
        Set(ByVal Value As Boolean)
            Me.Switch.StickPositionVisible = Value
        End Set
    End Property

    Private Sub chkEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        MyBase.SetIsDirty = True
        ' Unchecking disables the group rather than hiding it, so the switch and value settings
        ' stay on screen.
        Me.gbControl.Enabled = Me.chkEnable.Checked
    End Sub


    Private Sub Switch_Edited() Handles Switch.Edited
        MyBase.SetIsDirty = True
    End Sub

    Private Sub Offset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudValue.ValueChanged
        MyBase.SetIsDirty = True
    End Sub

End Class
