''' <summary>
''' A user control for elevator-to-flap settings: ticking chkEle2Flap enables its group box and
''' re-raises CheckChanged, and any edit to the checkbox, the numeric boxes or stkEle2Flap sets
''' SetIsDirty. RangeVisible and AileronVisible show or hide parts of the control and resize
''' gbEle2Flap to match.
''' </summary>
Public Class ucEleToFlap

    ''' <summary>
    ''' Shadows any inherited CheckChanged; it is raised with the checkbox's own sender and args.
    ''' </summary>
    Public Shadows Event CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub chkEle2Flap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEle2Flap.CheckedChanged
        SetIsDirty = True
        ' The settings group is editable only while the box is ticked.
        gbEle2Flap.Enabled = (Me.chkEle2Flap.Checked)
        RaiseEvent CheckChanged(sender, e)
    End Sub


    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudEle2FlapUp.ValueChanged, nudEle2FlapDown.ValueChanged, nudRange.ValueChanged, nudAilUp.ValueChanged, nudAilDown.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub stkEle2Flap_Edited() Handles stkEle2Flap.Edited
        SetIsDirty = True
    End Sub

    ''' <summary>
    ''' These flags hold the last applied visibility, so the height changes only on a real switch;
    ''' True matches the DefaultValue and the designer layout.
    ''' </summary>
    Private mRangeVisible As Boolean = True
    Private mAileronVisible As Boolean = True

    <System.ComponentModel.DefaultValue(True)> _
    Public Property RangeVisible() As Boolean
        Get
            With Me
                ' The getter reads the control's live Visible, which can be False while the parent
                ' is hidden even if True was set.
                Return .nudRange.Visible
            End With
        End Get

        Set(ByVal Value As Boolean)
            With Me
                .nudRange.Visible = Value
                .lblRange.Visible = Value
                ' Setting False twice shrinks the group once, not by twice nudRange.Height.
                If Value <> mRangeVisible Then
                    ' Hiding shrinks the height; showing again restores it.
                    If Value Then
                        .gbEle2Flap.Height += .nudRange.Height
                    Else
                        .gbEle2Flap.Height -= .nudRange.Height
                    End If
                    mRangeVisible = Value
                End If
            End With
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)> _
    Public Property AileronVisible() As Boolean
        Get
            With Me
                Return .gbAileron.Visible
            End With
        End Get

        Set(ByVal Value As Boolean)
            With Me
                .gbAileron.Visible = Value
                If Value <> mAileronVisible Then
                    If Value Then
                        ' The group grows or shrinks by gbAileron's height, not by that of a
                        ' control inside it.
                        .gbEle2Flap.Height += .gbAileron.Height
                    Else
                        .gbEle2Flap.Height -= .gbAileron.Height
                    End If
                    mAileronVisible = Value
                End If
            End With
        End Set
    End Property


End Class
