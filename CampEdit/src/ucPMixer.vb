''' <summary>
''' Edits one programmable mixer. InitSwitches must run first: it binds the embedded switch selector
''' to a model memory and fills both channel lists from the same mixer-channel set. The typed
''' properties then read and write the controls directly, and most setters raise Filling around the
''' control write. Every change handler, including the switch selector's Edited event, sets
''' SetIsDirty. The enabled flag also switches the panel holding the other controls on or off.
''' </summary>
Public Class ucPMixer

    Public Sub InitSwitches(ByVal ModelMemory As TX.clsMemoryBase)
        switchSwitchControl.ModelMemory = ModelMemory
        switchSwitchControl.FillCombos("SWH", "STK3", -1)
        ' Both lists are cleared first so that calling InitSwitches again for another model does
        ' not leave duplicate channels.
        cboMaster.Items.Clear()
        cboSlave.Items.Clear()

        Dim sTmp As String
        ' The same channel list feeds both combos, so master and slave always offer identical
        ' choices in the same order.
        For Each sTmp In ModelMemory.GetMixerChannels(-1)
            cboMaster.Items.Add(sTmp)
            cboSlave.Items.Add(sTmp)
        Next
    End Sub

    Friend Property MasterChannel() As Object
        Get
            Return cboMaster.SelectedItem
        End Get
        Set(ByVal Value As Object)
            Filling = True
            cboMaster.SelectedItem = Value
            Filling = False
        End Set
    End Property

    Friend Property SlaveChannel() As Object
        Get
            Return cboSlave.SelectedItem
        End Get
        Set(ByVal Value As Object)
            Filling = True
            cboSlave.SelectedItem = Value
            Filling = False
        End Set
    End Property

    Friend Property Offset() As Decimal
        Get
            Return nudOffset.Value
        End Get
        Set(ByVal Value As Decimal)
            Filling = True
            ' NumericUpDown.Value throws ArgumentOutOfRangeException when the value falls outside
            ' the control's Minimum..Maximum, so callers must pass values already within range;
            ' the same applies to RateL and RateR.
            nudOffset.Value = Value
            Filling = False
        End Set
    End Property

    Friend Property RateL() As Decimal
        Get
            Return nudRateL.Value
        End Get
        Set(ByVal Value As Decimal)
            Filling = True
            nudRateL.Value = Value
            Filling = False
        End Set
    End Property

    Friend Property RateR() As Decimal
        Get
            Return nudRateR.Value
        End Get
        Set(ByVal Value As Decimal)
            Filling = True
            nudRateR.Value = Value
            Filling = False
        End Set
    End Property

    Friend Property Link() As Boolean
        Get
            Return chkLink.Checked
        End Get
        Set(ByVal Value As Boolean)
            Filling = True
            chkLink.Checked = Value
            Filling = False
        End Set
    End Property

    Friend Property Trim() As Boolean
        Get
            Return chkTrim.Checked
        End Get
        Set(ByVal Value As Boolean)
            Filling = True
            chkTrim.Checked = Value
            Filling = False
        End Set
    End Property

    Friend Property PMixEnabled() As Boolean
        Get
            Return chkEnabled.Checked
        End Get
        Set(ByVal Value As Boolean)
            ' Filling is not raised here; FillData raises it around this call, so a change made
            ' while loading runs chkEnable_CheckedChanged without marking the model edited.
            chkEnabled.Checked = Value
            ' The panel is set here as well because CheckedChanged fires only when the value
            ' actually changes, so assigning the current value would otherwise leave the panel out
            ' of step.
            pnlControls.Enabled = Value
        End Set
    End Property

    Private Sub chkEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnabled.CheckedChanged
        SetIsDirty = True
        ' Keeps the panel's enabled state tied to the checkbox when the user toggles it.
        pnlControls.Enabled = chkEnabled.Checked
    End Sub

    ''' <summary>
    ''' One handler serves both combos, so a change to either channel marks the mixer as edited.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMaster.SelectedIndexChanged, cboSlave.SelectedIndexChanged
        SetIsDirty = True
    End Sub

    Private Sub nudOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOffset.ValueChanged, _
                        nudRateL.ValueChanged, nudRateR.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub chkLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLink.CheckedChanged, chkTrim.CheckedChanged
        SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Edits made inside the embedded switch selector count as edits to this mixer.
    ''' </summary>
    Private Sub switchSwitchControl_Edited() Handles switchSwitchControl.Edited
        SetIsDirty = True
    End Sub

End Class
