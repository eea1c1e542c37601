' Loads one model's memory into this tab's controls and writes the edited values back to it.
' FillData first sets up the switch combos for the model, then fills the name, PPM/PCM choice,
' reverse and failsafe settings, the ninth aux channel, the timers, the per-channel control
' choices and the trim mapping. GetChanges reads the same controls back into the same memory
' object, using the same bit layouts. The handlers at the end mark the tab dirty when the user
' edits.
Imports CampEdit.TX

Public Class TabCondTX

    Inherits ucBase

    Friend Event SelectedIndexChanged(ByVal sender As Object, ByVal index As Integer)

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Returns True when every control was filled and False after showing the exception text. Any
    ''' control that FindControl cannot find raises an exception inside the Try, so it also ends in
    ''' False.
    ''' </summary>
    Friend Overridable Function FillData(ByVal ModelMemory As clsMemoryBase, ByVal TXHeader As clsTXHeaderBase, ByVal MainMemory() As Byte) As Boolean

        Try


            ' get combos setup
            FillCombos(ModelMemory)

            ' Filling stays True only while the controls are being assigned here, and is cleared
            ' just before the successful return.
            Filling = True

            SetIsDirty = False

            txtModelName.Text = ModelMemory.ModelName.Trim()

            txtModelName.MaxLength = ModelMemory.MaxNameLength

            rbPPM.Checked = ModelMemory.ParamModulationPPM
            rbPCM.Checked = Not ModelMemory.ParamModulationPPM
            ' qad programming at its finest!
            cboCondition.Items.Clear()
            ' Index 0 is always the model's own condition, followed by each condition from
            ' Conditions. The displayed number is CondNumber minus 14, so a CondNumber of 15 shows
            ' as "1 name".
            cboCondition.Items.Add(CStr(ModelMemory.CondNumber - 14) & " " & ModelMemory.CondName.TrimEnd)
            For Each cond As clsMemoryBase In ModelMemory.Conditions(TXHeader, MainMemory)

                cboCondition.Items.Add(CStr(cond.CondNumber - 14) & " " & cond.CondName.TrimEnd)

            Next
            cboCondition.SelectedIndex = 0

            ' failsafe stuff depends on PCM setting
            clbFailsafe.Enabled = rbPCM.Checked
            btnResetFailsafes.Enabled = rbPCM.Checked

            ' Channels 0 to 7 map by name to nudFS0 through nudFS7.
            For count As Integer = 0 To 7

                clbReverse.SetItemChecked(count, ModelMemory.Reverse(CByte(count)))
                clbFailsafe.SetItemChecked(count, ModelMemory.FailSafe(CByte(count)))
                CType(MemHelper.FindControl("nudFS" & CStr(count), Me), NumericUpDown).Value = ModelMemory.FailSafeValue(CByte(count))
            Next

            ' AuxChannelSwitch(8) is the ninth channel, counting from zero. On models with eight
            ' or fewer channels the group is disabled, and its controls keep whatever they held
            ' before.
            If ModelMemory.ChannelCount > 8 Then

                gbAuxChannel9.Enabled = True
                switchCh9.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.AuxChannelSwitch(8), clsMemoryBase.SwitchTypes.Normal)
                switchCh9.SwitchPos = ModelMemory.GetSwitchPositionTextForValue( _
            ModelMemory.AuxChannelSwitch(8))

                rbChannel9Reverse.Checked = ModelMemory.AuxChannel9Reverse

            Else

                gbAuxChannel9.Enabled = False
            End If

            Timer1.chkTimerCountDown.Checked = ModelMemory.TimerCountDown1
            Timer1.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.TimerSwitch1, clsMemoryBase.SwitchTypes.Normal)
            Timer1.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.TimerSwitch1)
            Timer1.Switch.StickPos = CDec(ModelMemory.TimerStickPosition1)
            Timer1.nudTimerMinutes.Value = MemHelper.GetMinutes(ModelMemory.TimerSetting1)
            Timer1.nudTimerSeconds.Value = MemHelper.GetSeconds(ModelMemory.TimerSetting1)
            ' With one timer, Timer2 is neither cleared nor disabled here.
            If ModelMemory.CountOfTimers >= 2 Then
                Timer2.Enabled = True
                Timer2.chkTimerCountDown.Checked = ModelMemory.TimerCountDown2
                Timer2.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.TimerSwitch2, clsMemoryBase.SwitchTypes.Normal)
                Timer2.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.TimerSwitch2)
                Timer2.Switch.StickPos = CDec(ModelMemory.TimerStickPosition2)
                Timer2.nudTimerMinutes.Value = MemHelper.GetMinutes(ModelMemory.TimerSetting2)
                Timer2.nudTimerSeconds.Value = MemHelper.GetSeconds(ModelMemory.TimerSetting2)
            End If
            Dim fnc As ucFNC
            For count As Integer = 0 To 7
                fnc = CType(MemHelper.FindControl("UcFNC" & CStr(count), FNCs), ucFNC)
                If Not fnc Is Nothing Then

                    ' Example: a ChannelCtl of 133 selects combo index 5, and bit 7 being set
                    ' makes CtlPlus False. TrimIndex is reset to 0 so that only the channels named
                    ' by the trim loop below end up with a trim.
                    fnc.cboCtl.SelectedIndex = ModelMemory.ChannelCtl(count) And 31 ' strip off upper 3 bits (ctl+, trim+)
                    fnc.CtlPlus = Not ((ModelMemory.ChannelCtl(count) And 128) = 128)
                    fnc.TrimIndex = 0
                End If
            Next


            Dim chanNum As Integer
            Dim ucFnc0 As ucFNC
            ' Four trim slots are read. TrimIndex is the slot number plus 1, so 0 keeps meaning
            ' "no trim".
            For count As Integer = 0 To 3
                chanNum = ModelMemory.TrimMapToChannel(count)
                ' The low 7 bits hold a 1-based channel, so subtract 1 to get the UcFNC name. Bit
                ' 7 marks trim minus. Example: 130 finds UcFNC1 with TrimPlus False.
                ucFnc0 = CType(MemHelper.FindControl("UcFNC" & CStr(((chanNum And 127) - 1)), FNCs), ucFNC)
                If Not ucFnc0 Is Nothing Then
                    ucFnc0.TrimIndex = count + 1
                    ucFnc0.TrimPlus = Not ((chanNum And 128) = 128)
                End If
            Next


            Filling = False
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Errors._Error)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Writes into the passed object and returns that same object. If an exception occurs, the
    ''' message is shown and the function returns Nothing.
    ''' </summary>
    Friend Overridable Function GetChanges(ByVal ModelMemory As clsMemoryBase) As clsMemoryBase

        Try


            ModelMemory.ModelName = txtModelName.Text

            ModelMemory.ParamModulationPPM = rbPPM.Checked

            For count As Integer = 0 To 7

                ModelMemory.Reverse(CByte(count)) = clbReverse.GetItemChecked(count)
                ModelMemory.FailSafe(CByte(count)) = clbFailsafe.GetItemChecked(count)
                With CType(MemHelper.FindControl("nudFS" & CStr(count), Me), NumericUpDown)

                    ' The failsafe value is only assigned when it differs from what is stored.
                    If Not ModelMemory.FailSafeValue(CByte(count)) = Convert.ToInt16(.Value) Then
                        ModelMemory.FailSafeValue(CByte(count)) = Convert.ToInt16(.Value)
                    End If

                End With

            Next


            If ModelMemory.ChannelCount > 8 Then

                ModelMemory.AuxChannelSwitch(8) = ModelMemory.GetSwitchValue(switchCh9.Switch, switchCh9.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                ModelMemory.AuxChannel9Reverse = rbChannel9Reverse.Checked
            End If

            ModelMemory.TimerCountDown1 = Timer1.chkTimerCountDown.Checked
            ModelMemory.TimerSwitch1 = ModelMemory.GetSwitchValue(Timer1.Switch.Switch, Timer1.Switch.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
            ModelMemory.TimerStickPosition1 = Convert.ToByte(Timer1.Switch.StickPos)
            ' The timer is stored as total seconds, so 2 minutes 30 seconds becomes 150. A total
            ' above the Short range throws, which lands in the Catch.
            ModelMemory.TimerSetting1 = CShort(Timer1.nudTimerMinutes.Value * 60D + Timer1.nudTimerSeconds.Value)
            If ModelMemory.CountOfTimers >= 2 Then
                ModelMemory.TimerCountDown2 = Timer2.chkTimerCountDown.Checked
                ModelMemory.TimerSwitch2 = ModelMemory.GetSwitchValue(Timer2.Switch.Switch, Timer2.Switch.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                ModelMemory.TimerStickPosition2 = Convert.ToByte(Timer2.Switch.StickPos)
                ModelMemory.TimerSetting2 = CShort(Timer2.nudTimerMinutes.Value * 60D + Timer2.nudTimerSeconds.Value)
            End If

            Dim fnc As ucFNC
            For count As Integer = 0 To 7
                fnc = CType(MemHelper.FindControl("UcFNC" & CStr(count), FNCs), ucFNC)
                If Not fnc Is Nothing Then
                    Dim v As Integer = fnc.cboCtl.SelectedIndex
                    ' This reverses the encoding used in FillData. Combo index 5 with CtlPlus
                    ' False gives 133.
                    If Not fnc.CtlPlus Then v = v + 128
                    ModelMemory.ChannelCtl(count) = CByte(v)

                    ' Each function with a trim writes its 1-based channel into slot TrimIndex
                    ' minus 1. Example: UcFNC1 with TrimIndex 2 and TrimPlus False stores 130 in
                    ' slot 1, matching the decoding example in FillData. When two functions share
                    ' a slot, the higher count wins. Slots that no function claims keep their old
                    ' bytes.
                    If fnc.TrimIndex > 0 Then
                        Dim tt As Integer = fnc.TrimIndex - 1
                        Dim ch As Integer = count + 1
                        If Not fnc.TrimPlus Then
                            ch = ch + 128
                        End If
                        ModelMemory.TrimMapToChannel(tt) = CByte(ch)
                    End If
                End If
            Next
            Return ModelMemory
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Errors._Error)
        End Try
    End Function

    Sub DisplayImages()

        If Constants.ShowImages Then


        Else


        End If


    End Sub
    ''' <summary>
    ''' ModelMemory has to be assigned before FillCombos is called on each switch. The timer
    ''' switches get the "STK3" option, and the channel 9 switch passes Nothing instead.
    ''' </summary>
    Private Sub FillCombos(ByVal ModelMemory As clsMemoryBase)

        ' set model on switch control, so it has proper switch ranges
        Me.Timer1.Switch.ModelMemory = ModelMemory
        Me.Timer2.Switch.ModelMemory = ModelMemory
        Me.switchCh9.ModelMemory = ModelMemory

        Me.Timer1.Switch.FillCombos("SWH", "STK3", -1)
        Me.Timer2.Switch.FillCombos("SWH", "STK3", -1)
        Me.switchCh9.FillCombos("SWH", Nothing, -1)
    End Sub

    ''' <summary>
    ''' These Edited events from the child controls go through the same dirty flag as the direct
    ''' handlers below.
    ''' </summary>
    Private Sub Control_Edited() Handles Timer2.Edited, Timer1.Edited, FNCs.Edited, switchCh9.Edited
        Me.SetIsDirty = True
    End Sub
    Private Sub nudFS_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFS0.ValueChanged, nudFS1.ValueChanged, nudFS2.ValueChanged, nudFS3.ValueChanged, nudFS4.ValueChanged, nudFS5.ValueChanged, nudFS6.ValueChanged, nudFS7.ValueChanged
        Me.SetIsDirty = True
    End Sub
    ''' <summary>
    ''' Failsafe editing is tied to PCM, so all eight nudFS boxes, the checklist and the reset
    ''' button follow rbPCM.Checked. A box that cannot be found is skipped.
    ''' </summary>
    Private Sub rbPCM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPCM.CheckedChanged
        Me.SetIsDirty = True

        Dim c As Control
        For count As Integer = 0 To 7
            c = MemHelper.FindControl("nudFS" & CStr(count), Me)
            If Not c Is Nothing Then c.Enabled = rbPCM.Checked
        Next
        clbFailsafe.Enabled = rbPCM.Checked
        btnResetFailsafes.Enabled = rbPCM.Checked
    End Sub

    Private Sub txtModelName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtModelName.TextChanged

        Me.SetIsDirty = True

    End Sub

    Private Sub clb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbReverse.SelectedValueChanged, clbFailsafe.SelectedValueChanged

        Me.SetIsDirty = True

    End Sub


    Private Sub cboAux9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.SetIsDirty = True

    End Sub

    Private Sub btnResetFailsafes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetFailsafes.Click
        ' Resets the eight nudFS boxes to 0. The tab is only marked dirty when ResetNudValues
        ' returns True.
        If MemHelper.ResetNudValues(Me, "nudFS", 8, 0, True) Then SetIsDirty = True
    End Sub

    Private Sub rbChannel9Reverse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbChannel9Reverse.CheckedChanged
        Me.SetIsDirty = True
    End Sub
End Class
