' Copies the user's edits from this tab's controls back into a model memory object and marks the
' tab dirty whenever one of its controls changes. GetChanges reads each control and writes the
' value into the clsMemoryBase it is given, skipping settings that memory does not have, such as
' the third timer or triple rates. It then returns that same object. Controls for each channel are
' found by name through MemHelper.FindControl, so the numbered names ("nudFS0" to "nudFS7",
' "PMix1" and so on) must keep matching the loop bounds. The event handlers set SetIsDirty, stop
' flaperon, aileron differential and elevon from being on together, keep the enabled state of
' throttle-curve and pitch-curve lines in step, and resize and redraw the graphs.
Imports CampEdit.TX.clsMemoryBase
Imports CampEdit.TX

Partial Public Class TabCommon
    Inherits ucBase

    ''' <summary>
    ''' Fills ModelMemory in place, section by section, and returns the same instance. Any exception
    ''' stops the copy part-way: fields already assigned keep their new values, a message box is
    ''' shown, and the function then returns Nothing because the Catch has no Return.
    ''' </summary>
    Friend Overridable Function GetChanges(ByVal ModelMemory As clsMemoryBase) As clsMemoryBase
        Try
            'basic model info
            ModelMemory.ModelName = txtModelName.Text
            ' ATL and PPM flags come straight from the check box and the radio button. PCM is the
            ' unchecked PPM state.
            ModelMemory.ParamATL = chkATL.Checked
            ModelMemory.ParamModulationPPM = rbPPM.Checked
            ' ParamAil2 is written only when bt__ParamAil2 is not negative and the model is not a
            ' helicopter; otherwise the stored value stays as it is.
            If ModelMemory.bt__ParamAil2 > -1 AndAlso Not ModelMemory.IsHeli Then ModelMemory.ParamAil2 = rbParamAil2Ch5.Checked

            ' TrimDisp is True for the normal trim display and False for the other radio button.
            ModelMemory.TrimDisp = rbTrimNormal.Checked

            'reverse/failsafe
            For chanCurr As Integer = 0 To 7
                ' Eight channels, 0 to 7, each with its own set of numbered controls. The cast and
                ' .Value assume every name resolves to a NumericUpDown. A failed lookup or cast
                ' throws and lands in the Catch.
                ModelMemory.Reverse(chanCurr) = clbReverse.GetItemChecked(chanCurr)
                ModelMemory.FailSafe(chanCurr) = clbFailsafe.GetItemChecked(chanCurr)
                ' The value is compared before writing, so a channel the user did not touch keeps
                ' its stored value exactly and is not rewritten.
                If ModelMemory.FailSafeValue(chanCurr) <> CShort(CType(MemHelper.FindControl("nudFS" & chanCurr, Me), NumericUpDown).Value) Then
                    ModelMemory.FailSafeValue(chanCurr) = CShort(CType(MemHelper.FindControl("nudFS" & chanCurr, Me), NumericUpDown).Value)
                End If
                'atv
                ModelMemory.ATV(chanCurr, False) = CByte(CType(MemHelper.FindControl("nudATVL" & chanCurr, Me), NumericUpDown).Value)
                ' ATV takes False for the low side ("nudATVL") and True for the high side
                ' ("nudATVH"). CByte rounds the decimal value half to even and throws outside
                ' 0..255.
                ModelMemory.ATV(chanCurr, True) = CByte(CType(MemHelper.FindControl("nudATVH" & chanCurr, Me), NumericUpDown).Value)
                'subtrim
                ModelMemory.SubTrim(chanCurr) = CShort(CType(MemHelper.FindControl("nudSubTrim" & chanCurr, Me), NumericUpDown).Value)
            Next chanCurr

            'aux switches
            If ModelMemory.bt__AuxChannel5 > -1 Then
                ' n is the zero-based channel index, while the combo names are one-based. For
                ' example, n = 4 reads "cboAux5" into AuxChannelSwitch(4), and n = 7 reads
                ' "cboAux8".
                For n As Integer = 4 To 7
                    Dim cboCurr As ComboBox = CType(MemHelper.FindControl("cboAux" & (n + 1), Me), ComboBox)
                    ' Missing combos are skipped. For a helicopter, n = 5 ("cboAux6") is never
                    ' written.
                    If Not cboCurr Is Nothing AndAlso (n <> 5 OrElse Not ModelMemory.IsHeli) Then
                        ModelMemory.AuxChannelSwitch(n) = ModelMemory.GetSwitchValue(cboCurr.SelectedItem, Nothing, SwitchTypes.Aux, False)
                    End If
                Next
            End If
            ' The ninth channel (index 8) is checked on its own, independent of the
            ' bt__AuxChannel5 test above. It needs more than eight channels and writes both the
            ' switch and the reverse flag.
            If ModelMemory.ChannelCount > 8 Then
                ModelMemory.AuxChannelSwitch(8) = ModelMemory.GetSwitchValue(cboAux9.SelectedItem, Nothing, SwitchTypes.Aux, False)
                ModelMemory.AuxChannel9Reverse = rbChannel9Reverse.Checked
            End If

            'dual rate
            ' Side indexes as FillData reads them: left/down is index 1 for aileron and rudder but
            ' index 0 for elevator.
            ModelMemory.NormalRateValue(0, 1) = CByte(rcAileron.NormalRateLeftDown)
            ' Rates are written only for channel indexes 0, 1 and 3. Index 2 is left alone here,
            ' and rcThrottle is not read.
            ModelMemory.NormalRateValue(1, 0) = CByte(rcElevator.NormalRateLeftDown)
            ModelMemory.NormalRateValue(3, 1) = CByte(rcRudder.NormalRateLeftDown)
            ModelMemory.DualRateValue(0, 1) = CByte(rcAileron.DualRateLeftDown)
            ModelMemory.DualRateValue(1, 0) = CByte(rcElevator.DualRateLeftDown)
            ModelMemory.DualRateValue(3, 1) = CByte(rcRudder.DualRateLeftDown)
            ' Right/up values are written only when the memory keeps separate values per side.
            If ModelMemory.DualRateDualValues Then
                ModelMemory.NormalRateValue(0, 0) = CByte(rcAileron.NormalRateRightUp)
                ModelMemory.NormalRateValue(1, 1) = CByte(rcElevator.NormalRateRightUp)
                ModelMemory.NormalRateValue(3, 0) = CByte(rcRudder.NormalRateRightUp)
                ModelMemory.DualRateValue(0, 0) = CByte(rcAileron.DualRateRightUp)
                ModelMemory.DualRateValue(1, 1) = CByte(rcElevator.DualRateRightUp)
                ModelMemory.DualRateValue(3, 0) = CByte(rcRudder.DualRateRightUp)
            End If
            ' Triple rates exist only when bt__TripleRateValue is not negative. Their right/up
            ' side is still controlled by DualRateDualValues, just like the normal and dual rates.
            If ModelMemory.bt__TripleRateValue > -1 Then
                ModelMemory.TripleRateValue(0, 1) = CByte(rcAileron.TripleRateLeftDown)
                ModelMemory.TripleRateValue(1, 0) = CByte(rcElevator.TripleRateLeftDown)
                ModelMemory.TripleRateValue(3, 1) = CByte(rcRudder.TripleRateLeftDown)
                If ModelMemory.DualRateDualValues Then
                    ModelMemory.TripleRateValue(0, 0) = CByte(rcAileron.TripleRateRightUp)
                    ModelMemory.TripleRateValue(1, 1) = CByte(rcElevator.TripleRateRightUp)
                    ModelMemory.TripleRateValue(3, 0) = CByte(rcRudder.TripleRateRightUp)
                End If
            End If

            'normal / dual rate expo
            ModelMemory.NormalExpoValue(0, 1) = CShort(rcAileron.NormalExpoLeftDown)
            ' Expo values go through CShort, not CByte, so they take the signed 16-bit range
            ' rather than 0..255. The side indexes match the rate writes above.
            ModelMemory.NormalExpoValue(1, 0) = CShort(rcElevator.NormalExpoLeftDown)
            ModelMemory.NormalExpoValue(3, 1) = CShort(rcRudder.NormalExpoLeftDown)
            ModelMemory.DualExpoValue(0, 1) = CShort(rcAileron.DualExpoLeftDown)
            ModelMemory.DualExpoValue(1, 0) = CShort(rcElevator.DualExpoLeftDown)
            ModelMemory.DualExpoValue(3, 1) = CShort(rcRudder.DualExpoLeftDown)
            If ModelMemory.DualRateDualValues Then
                ModelMemory.NormalExpoValue(0, 0) = CShort(rcAileron.NormalExpoRightUp)
                ModelMemory.NormalExpoValue(1, 1) = CShort(rcElevator.NormalExpoRightUp)
                ModelMemory.NormalExpoValue(3, 0) = CShort(rcRudder.NormalExpoRightUp)
                ModelMemory.DualExpoValue(0, 0) = CShort(rcAileron.DualExpoRightUp)
                ModelMemory.DualExpoValue(1, 1) = CShort(rcElevator.DualExpoRightUp)
                ModelMemory.DualExpoValue(3, 0) = CShort(rcRudder.DualExpoRightUp)
            End If
            ' The same two conditions as for the triple rates apply to the triple expo values.
            If ModelMemory.bt__TripleRateValue > -1 Then
                ModelMemory.TripleExpoValue(0, 1) = CShort(rcAileron.TripleExpoLeftDown)
                ModelMemory.TripleExpoValue(1, 0) = CShort(rcElevator.TripleExpoLeftDown)
                ModelMemory.TripleExpoValue(3, 1) = CShort(rcRudder.TripleExpoLeftDown)
                If ModelMemory.DualRateDualValues Then
                    ModelMemory.TripleExpoValue(0, 0) = CShort(rcAileron.TripleExpoRightUp)
                    ModelMemory.TripleExpoValue(1, 1) = CShort(rcElevator.TripleExpoRightUp)
                    ModelMemory.TripleExpoValue(3, 0) = CShort(rcRudder.TripleExpoRightUp)
                End If
            End If

            'dr switch
            ModelMemory.DRSwitchValue(0) = ModelMemory.GetSwitchValue(rcAileron.Switch, rcAileron.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
            ' DR switches are written at the same indexes 0, 1 and 3 as the rates, each built from
            ' the switch and position chosen in that channel's rate control.
            ModelMemory.DRSwitchValue(1) = ModelMemory.GetSwitchValue(rcElevator.Switch, rcElevator.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
            ModelMemory.DRSwitchValue(3) = ModelMemory.GetSwitchValue(rcRudder.Switch, rcRudder.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)

            'trims
            For n As Integer = 0 To 3
                ' Trim values are looked up on this tab, but the trim step controls
                ' ("nudTrS0".."nudTrS3") are looked up inside the TrimStep sub-control.
                ModelMemory.TrimValue(n) = CShort(CType(MemHelper.FindControl("nudTrim" & n, Me), NumericUpDown).Value)
                ModelMemory.TrimStep(n) = CByte(CType(MemHelper.FindControl("nudTrS" & n, TrimStep), NumericUpDown).Value)
            Next n

            'the first 2 timers are normal, the 3rd timer is different
            ModelMemory.TimerCountDown1 = Timer1.chkTimerCountDown.Checked
            ModelMemory.TimerSwitch1 = ModelMemory.GetSwitchValue(Timer1.Switch.Switch, Timer1.Switch.SwitchPos, SwitchTypes.Normal, False)
            ModelMemory.TimerStickPosition1 = CByte(Timer1.Switch.StickPos)
            ' The setting is stored in seconds: for example, 5 minutes and 30 seconds gives 5 * 60
            ' + 30 = 330. CShort throws once the total passes 32767.
            ModelMemory.TimerSetting1 = CShort(Timer1.nudTimerMinutes.Value * 60 + Timer1.nudTimerSeconds.Value)
            ' Timer 1 is always written. Timers 2 and 3 are written only when CountOfTimers
            ' reaches 2 or 3.
            If ModelMemory.CountOfTimers >= 2 Then
                ModelMemory.TimerCountDown2 = Timer2.chkTimerCountDown.Checked
                ModelMemory.TimerSwitch2 = ModelMemory.GetSwitchValue(Timer2.Switch.Switch, Timer2.Switch.SwitchPos, SwitchTypes.Normal, False)
                ModelMemory.TimerStickPosition2 = CByte(Timer2.Switch.StickPos)
                ModelMemory.TimerSetting2 = CShort(Timer2.nudTimerMinutes.Value * 60 + Timer2.nudTimerSeconds.Value)
            End If
            If ModelMemory.CountOfTimers >= 3 Then
                ' Timer 3 stores a mode number instead of a flag: down is 1, up is 0, model is 2.
                ' If none of the three buttons is checked, TimerCountDown3 keeps its previous
                ' value.
                If Timer3.rbTimerDown.Checked Then
                    ModelMemory.TimerCountDown3 = 1
                ElseIf Timer3.rbTimerUp.Checked Then
                    ModelMemory.TimerCountDown3 = 0
                ElseIf Timer3.rbTimerModel.Checked Then
                    ModelMemory.TimerCountDown3 = 2
                End If
                ModelMemory.TimerSwitch3 = ModelMemory.GetSwitchValue(Timer3.Switch.Switch, Timer3.Switch.SwitchPos, SwitchTypes.Normal, False)
                ModelMemory.TimerStickPosition3 = CByte(Timer3.Switch.StickPos)
                ModelMemory.TimerSetting3 = CShort(Timer3.nudTimerMinutes.Value * 60 + Timer3.nudTimerSeconds.Value)
            End If

            'engine starter switch (not for gliders)
            If ModelMemory.ModelTypeName.ToLower.IndexOf("glid") = -1 Then
                ' This is the only GetSwitchValue call here that passes True as its last argument.
                ModelMemory.A_EngineStarterSwitch = ModelMemory.GetSwitchValue(cboEngineStarterSwitch.SelectedItem, Nothing, SwitchTypes.Normal, True)
            End If

            'pmixes
            For n As Integer = 1 To 5
                ' Plain mixers are named "PMix1" to "PMix5". A name that does not resolve is
                ' skipped. For a disabled mixer only the enabled flag is written, and its master,
                ' slave, switch, rates and other fields keep their stored values.
                Dim ucpmCurr As ucPMixer = CType(MemHelper.FindControl("PMix" & n, Me), ucPMixer)
                If Not ucpmCurr Is Nothing Then
                    ModelMemory.PMIXEnabled(n) = ucpmCurr.PMixEnabled
                    If ucpmCurr.PMixEnabled Then
                        ModelMemory.PMIXMaster(n) = ModelMemory.GetSwitchValue(ucpmCurr.MasterChannel, Nothing, SwitchTypes.Mixer, False)
                        ModelMemory.PMIXSlave(n) = ModelMemory.GetSwitchValue(ucpmCurr.SlaveChannel, Nothing, SwitchTypes.Mixer, False)
                        ModelMemory.PMIXSwitch(n) = ModelMemory.GetSwitchValue(ucpmCurr.switchSwitchControl.Switch, ucpmCurr.switchSwitchControl.SwitchPos, SwitchTypes.Normal, False)
                        ModelMemory.PMIXSwitchStickPos(n) = CByte(ucpmCurr.switchSwitchControl.StickPos)
                        ' Like the fail-safe values, written only when changed: the offset reads
                        ' back scaled and truncated, so rewriting an untouched one would lower it.
                        If ModelMemory.PMIXOffset(n) <> CShort(ucpmCurr.Offset) Then ModelMemory.PMIXOffset(n) = CShort(ucpmCurr.Offset)
                        ' Rates, link and trim are written every time, unlike the offset just
                        ' above.
                        ModelMemory.PMIXRateL(n) = CShort(ucpmCurr.RateL)
                        ModelMemory.PMIXRateR(n) = CShort(ucpmCurr.RateR)
                        ModelMemory.PMIXLink(n) = ucpmCurr.Link
                        ModelMemory.PMIXTrim(n) = ucpmCurr.Trim
                    End If
                End If
            Next
            'pmix curves
            For n As Integer = 1 To ModelMemory.PMIXCurveCount
                ' Curve mixer controls continue the "PMix" numbering after the plain ones. For
                ' example, with PMIXActualCount = 5, curve n = 1 is found as "PMix6".
                Dim ucpmCurr As CampEdit.ucPMixerCurve = CType(MemHelper.FindControl("PMix" & (n + ModelMemory.PMIXActualCount), Me), CampEdit.ucPMixerCurve)
                If Not ucpmCurr Is Nothing Then
                    ModelMemory.PMIXCurveEnabled(n) = ucpmCurr.PMixEnabled
                    If ucpmCurr.PMixEnabled Then
                        ModelMemory.PMIXCurveMaster(n) = ModelMemory.GetSwitchValue(ucpmCurr.MasterChannel, Nothing, SwitchTypes.Mixer, False)
                        ModelMemory.PMIXCurveSlave(n) = ModelMemory.GetSwitchValue(ucpmCurr.SlaveChannel, Nothing, SwitchTypes.Mixer, False)
                        ModelMemory.PMIXCurveSwitch(n) = ModelMemory.GetSwitchValue(ucpmCurr.switchSwitchControl.Switch, ucpmCurr.switchSwitchControl.SwitchPos, SwitchTypes.Normal, False)
                        ModelMemory.PMIXCurveSwitchStickPos(n) = CByte(ucpmCurr.switchSwitchControl.StickPos)
                        ModelMemory.PMIXCurveLink(n) = ucpmCurr.Link
                        ' Point p of the first graph line goes to PMIXCurvePoint(n, p). The number
                        ' of points written is the length of ReturnPoints, not a fixed count.
                        For p As Integer = 0 To ucpmCurr.Graph.GraphData(0).ReturnPoints.Length - 1
                            ModelMemory.PMIXCurvePoint(n, p) = CShort(ucpmCurr.Graph.GraphData(0).ReturnPoints(p))
                        Next p
                    End If
                End If
            Next n


            ' Returns the caller's own instance. This is not a copy.
            Return ModelMemory
        Catch ex As Exception
            ' The error text includes the full exception, stack trace included.
            MsgBox("Error: " & ex.ToString, MsgBoxStyle.Critical, Errors._Error)
        End Try
    End Function


    ''' <summary>
    ''' Each graph fills the tab's width minus its side panel and a 25-pixel margin. When a toggle
    ''' has collapsed a panel to 0, its graph gets the whole width minus 25.
    ''' </summary>
    Private Sub TabCommon_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        'resize graphs
        mgA_Needle.Width = Me.Width - A_ThrottleCut.Width - 25
        mgThrottleCurve.Width = Me.Width - pnlHeliThrottle.Width - 25
        mgPitch.Width = Me.Width - pnlPitch.Width - 25
        DisplayImages()
    End Sub

    ''' <summary>
    ''' Switch selectors are shown only on the aileron, elevator and rudder rate controls, the three
    ''' whose switch GetChanges reads. The throttle's is hidden.
    ''' </summary>
    Private Sub TabCommon_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'set subcontrol switch labels visible (normally hidden)
        rcAileron.SwitchVisible = True
        rcElevator.SwitchVisible = True
        rcRudder.SwitchVisible = True
        rcThrottle.SwitchVisible = False
        picCampac.Visible = Constants.ShowImages
    End Sub

    ''' <summary>
    ''' One shared handler marks the tab dirty for every sub-control that raises Edited without
    ''' parameters.
    ''' </summary>
    Private Sub SubControl_Edited() Handles rcAileron.Edited, rcElevator.Edited, rcThrottle.Edited, rcRudder.Edited, ctlGyro.Edited, SwashToThrottleMix.Edited, PitchLimit.Edited, HoverThrottle.Edited, HoverPitch.Edited, mgA_Needle.Edited, SnapRolls.Edited, HeliDelay.Edited, Governor.Edited, HeliOffset.Edited, Timer1.Edited, Timer2.Edited, Timer3.Edited, TrimStep.Edited, A_ThrottleCut.Edited, A_IdleDown.Edited, H_ThrottleHold.Edited, H_ThrottleCut.Edited
        SetIsDirty = True
    End Sub
    Private Sub A_Mixer_Edited() Handles A_Flaperon.Edited, A_AilDif.Edited, A_Elevon.Edited, A_VTail.Edited, A_Ailevator.Edited, A_EleToFlap.Edited, A_FlapTrim.Edited, A_AirBrake.Edited
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' The event is raised first. The multigraphs on the newly shown tab are then resized and
    ''' redrawn, since they may have been laid out while hidden.
    ''' </summary>
    Private Sub tcCommon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcCommon.SelectedIndexChanged

        RaiseEvent SelectedIndexChanged(sender, tcCommon.SelectedIndex)
        'loop through controls on new tab. for all multigraph controls, calc size and draw
        For Each ctlCurr As Control In tcCommon.SelectedTab.Controls
            ' The test is an exact type match, so a control of a class derived from ucMultiGraph
            ' is not redrawn here.
            If ctlCurr.GetType Is GetType(ucMultiGraph) Then
                CType(ctlCurr, ucMultiGraph).CalcSize()
                CType(ctlCurr, ucMultiGraph).DrawGraph(False)
            End If
        Next

    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when PCM becomes checked and when it becomes unchecked, so the
    ''' fail-safe page follows PCM either way. The label is shown only while the fail-safes are
    ''' disabled.
    ''' </summary>
    Private Sub rbPCM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPCM.CheckedChanged
        SetIsDirty = True
        'enable/disable failsafes
        tpFailSafe.Enabled = rbPCM.Checked
        clbFailsafe.Enabled = rbPCM.Checked
        lblFailSafe.Visible = Not rbPCM.Checked
    End Sub
    Private Sub CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkATL.CheckedChanged
        SetIsDirty = True
    End Sub
    Private Sub rbEGS0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbEGS0.CheckedChanged, rbEGS1.CheckedChanged, rbEGS2.CheckedChanged, rbEGS3.CheckedChanged, rbEGS4.CheckedChanged, rbEGS5.CheckedChanged, rbEGS6.CheckedChanged, rbEGS7.CheckedChanged
        ' Every channel button marks the edit, so a move between two channels counts too.
        SetIsDirty = True
        ' The starter switch combo is usable only when a channel other than rbEGS0 is selected.
        cboEngineStarterSwitch.Enabled = Not rbEGS0.Checked
    End Sub
    Private Sub btnResetATVs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetATVs.Click
        ' The high-side ATVs are reset only when the low-side reset returns True. That call also
        ' passes False as its last argument, where every other reset passes True.
        If MemHelper.ResetNudValues(Me, "nudATVL", 8, 100, True) Then
            SetIsDirty = True
            MemHelper.ResetNudValues(Me, "nudATVH", 8, 100, False)
        End If
    End Sub
    Private Sub btnResetTrims_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetTrims.Click
        ' The trim reset covers four controls and uses 0 as the value, against eight controls and
        ' 100 for the ATVs.
        If MemHelper.ResetNudValues(Me, "nudTrim", 4, 0, True) Then SetIsDirty = True
    End Sub
    Private Sub btnResetSubtrims_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetSubtrims.Click
        If MemHelper.ResetNudValues(Me, "nudSubTrim", 8, 0, True) Then SetIsDirty = True
    End Sub
    Private Sub btnResetFailsafes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetFailsafes.Click
        ' Fail-safes are reset to 0 across all eight channels. The handler marks the tab dirty
        ' only when the reset reports True.
        If MemHelper.ResetNudValues(Me, "nudFS", 8, 0, True) Then SetIsDirty = True
    End Sub
    Private Sub rbTrimNormal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTrimNormal.CheckedChanged
        SetIsDirty = True
    End Sub
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' SelectedValueChanged follows the selected row, so it is raised when the selection moves, not
    ''' by each change to a check mark alone.
    ''' </summary>
    Private Sub clb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles clbReverse.SelectedValueChanged, clbFailsafe.SelectedValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudFS_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudFS0.ValueChanged, nudFS1.ValueChanged, nudFS2.ValueChanged, nudFS3.ValueChanged, nudFS4.ValueChanged, nudFS5.ValueChanged, nudFS6.ValueChanged, nudFS7.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudATVL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudATVL0.ValueChanged, nudATVL1.ValueChanged, nudATVL2.ValueChanged, nudATVL3.ValueChanged, nudATVL4.ValueChanged, nudATVL5.ValueChanged, nudATVL6.ValueChanged, nudATVL7.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudATVH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudATVH0.ValueChanged, nudATVH1.ValueChanged, nudATVH2.ValueChanged, nudATVH3.ValueChanged, nudATVH4.ValueChanged, nudATVH5.ValueChanged, nudATVH6.ValueChanged, nudATVH7.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudTrim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTrim0.ValueChanged, nudTrim1.ValueChanged, nudTrim2.ValueChanged, nudTrim3.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudSubtrim_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSubTrim0.ValueChanged, nudSubTrim1.ValueChanged, nudSubTrim2.ValueChanged, nudSubTrim3.ValueChanged, nudSubTrim4.ValueChanged, nudSubTrim5.ValueChanged, nudSubTrim6.ValueChanged, nudSubTrim7.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub nudThrottle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetIsDirty = True
    End Sub
    Private Sub cboEngineStarterSwitch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEngineStarterSwitch.SelectedIndexChanged
        SetIsDirty = True
    End Sub
    Private Sub txtModelName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtModelName.TextChanged
        SetIsDirty = True
    End Sub
    Private Sub nudIdleDown_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetIsDirty = True
    End Sub
    Private Sub A_Flaperon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A_Flaperon.CheckChanged
        ' Flaperon cannot be combined with aileron differential or elevon. If either is on, the
        ' new check is undone. After the first undo the second test fails, so at most one warning
        ' is shown.
        If A_Flaperon.chkFlaperon.Checked AndAlso A_AilDif.chkAilDiff.Checked Then
            MsgBox(Warnings.FlapAilDif, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_Flaperon.chkFlaperon.Checked = False
        End If
        If A_Flaperon.chkFlaperon.Checked AndAlso A_Elevon.chkElevon.Checked Then
            MsgBox(Warnings.FlapElevon, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_Flaperon.chkFlaperon.Checked = False
        End If
        SetIsDirty = True
    End Sub
    Private Sub A_chkAilDiff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A_AilDif.CheckChanged
        ' The same exclusion seen from aileron differential: the option that was already on wins,
        ' and the one just checked is turned back off.
        If A_AilDif.chkAilDiff.Checked AndAlso A_Flaperon.chkFlaperon.Checked Then
            MsgBox(Warnings.AilDifFlap, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_AilDif.chkAilDiff.Checked = False
        End If
        If A_AilDif.chkAilDiff.Checked AndAlso A_Elevon.chkElevon.Checked Then
            MsgBox(Warnings.AilDifElevon, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_AilDif.chkAilDiff.Checked = False
        End If
        SetIsDirty = True
    End Sub
    Private Sub A_chkElevon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A_Elevon.CheckChanged
        ' Elevon is refused while flaperon or aileron differential is on. The order of the two
        ' tests decides which warning appears if both are on.
        If A_Elevon.chkElevon.Checked AndAlso A_Flaperon.chkFlaperon.Checked Then
            MsgBox(Warnings.ElevonFlaperon, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_Elevon.chkElevon.Checked = False
        End If
        If A_Elevon.chkElevon.Checked AndAlso A_AilDif.chkAilDiff.Checked Then
            MsgBox(Warnings.ElevonAilDif, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Warnings.Warning)
            A_Elevon.chkElevon.Checked = False
        End If
        SetIsDirty = True
    End Sub
    Private Sub chkVTail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles A_VTail.CheckChanged
        SetIsDirty = True
        ' The V-tail settings group can be edited only while V-tail is checked.
        A_VTail.gbVTail.Enabled = A_VTail.chkVTail.Checked
    End Sub
    Private Sub HeliEdited()
        SetIsDirty = True
    End Sub
    Private Sub nudInvertedCross_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudInvertedCross.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub hcPitchIdle4_Enable_Changed(ByVal Enabled As Boolean)
        SetIsDirty = True
        ' The inverted-cross number and its label are enabled or disabled together with the flag
        ' this handler receives.
        nudInvertedCross.Enabled = Enabled
        lblInvertedCross.Enabled = Enabled
    End Sub
    Private Sub chkRudderOffset_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRudderOffset.CheckedChanged
        SetIsDirty = True
        ' The rudder offset group follows its check box.
        gbRudderOffset.Enabled = chkRudderOffset.Checked
    End Sub
    Private Sub nudRudderOffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudRudderOffset.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub rbParamAil2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbParamAil2Norm.CheckedChanged, rbParamAil2Ch5.CheckedChanged
        SetIsDirty = True
    End Sub
    Private Sub cboAuxSw_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAux5.SelectedIndexChanged, cboAux6.SelectedIndexChanged, cboAux7.SelectedIndexChanged, cboAux8.SelectedIndexChanged, cboAux9.SelectedIndexChanged
        SetIsDirty = True
    End Sub
    Private Sub rbChannel9Normal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbChannel9Normal.CheckedChanged, rbChannel9Reverse.CheckedChanged
        SetIsDirty = True
    End Sub
    Private Sub nudHover_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SetIsDirty = True
    End Sub
    Private Sub nudHeliThrottle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SetIsDirty = True
    End Sub
    Private Sub nudSwashAFR_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSwashAFR0.ValueChanged, nudSwashAFR1.ValueChanged, nudSwashAFR2.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub chkThrottleDelayEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkThrottleDelayEnable.CheckedChanged
        SetIsDirty = True
        ' The throttle delay group follows its check box.
        gbThrottleDelay.Enabled = chkThrottleDelayEnable.Checked
    End Sub
    Private Sub nudThrottleDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudThrottleDelay.ValueChanged
        SetIsDirty = True
    End Sub
    Private Sub mgThrottleCurve_EnableChanged(ByVal index As Integer, ByVal enabled As Boolean) Handles mgThrottleCurve.EnableChanged
        'find matching line on mgPitch and sync checkbox
        Dim gdCurr As clsGraphData = mgPitch.GraphData.Find(index)
        If Not gdCurr Is Nothing Then
            gdCurr.Enabled = enabled
            ' The line combo is moved to the matching line before its check box is set, so the
            ' check box reflects that line.
            mgPitch.cboLine.SelectedIndex = mgPitch.GraphData.IndexOf(gdCurr)
            mgPitch.chkEnabled.Checked = enabled
        End If
    End Sub
    Private Sub mgPitch_EnableChanged(ByVal index As Integer, ByVal enabled As Boolean) Handles mgPitch.EnableChanged
        'find matching line on mgThrottleCurve and sync checkbox
        Dim gdCurr As clsGraphData = mgThrottleCurve.GraphData.Find(index)
        If Not gdCurr Is Nothing Then
            gdCurr.Enabled = enabled
            mgThrottleCurve.cboLine.SelectedIndex = mgThrottleCurve.GraphData.IndexOf(gdCurr)
            mgThrottleCurve.chkEnabled.Checked = enabled
        End If
    End Sub
    ''' <summary>
    ''' The index is ignored. Toggling any revo line sets every revo line to the same state, and the
    ''' graph is redrawn once afterwards.
    ''' </summary>
    Private Sub mgRevo_EnableChanged(ByVal index As Integer, ByVal enabled As Boolean) Handles mgRevo.EnableChanged
        'sync all
        For n As Integer = 0 To mgRevo.GraphData.Count - 1
            mgRevo.GraphData(n).Enabled = enabled
        Next
        mgRevo.DrawGraph(False)
    End Sub
    ''' <summary>
    ''' The needle graph works the same way: all its lines follow the one that was toggled, then it
    ''' is redrawn.
    ''' </summary>
    Private Sub mgNeedle_EnableChanged(ByVal index As Integer, ByVal enabled As Boolean) Handles mgH_Needle.EnableChanged
        'sync all
        For n As Integer = 0 To mgH_Needle.GraphData.Count - 1
            mgH_Needle.GraphData(n).Enabled = enabled
        Next
        mgH_Needle.DrawGraph(False)
    End Sub
    Private Sub mgRevo_Edited() Handles mgRevo.Edited
        SetIsDirty = True
    End Sub
    Private Sub mgA_Needle_Edited() Handles mgA_Needle.Edited
        SetIsDirty = True
    End Sub
    Private Sub mgH_Needle_Edited() Handles mgH_Needle.Edited
        SetIsDirty = True
    End Sub
    ''' <summary>
    ''' Editing the pitch curve also repaints the throttle curve, so both graphs are redrawn
    ''' whenever either one changes.
    ''' </summary>
    Private Sub mgPitch_Edited() Handles mgPitch.Edited
        SetIsDirty = True
        mgThrottleCurve.DrawGraph(False)
    End Sub
    ''' <summary>
    ''' This is the reverse of the pitch handler: a throttle-curve edit also repaints the pitch
    ''' graph.
    ''' </summary>
    Private Sub mgThrottle_Edited() Handles mgThrottleCurve.Edited
        SetIsDirty = True
        mgPitch.DrawGraph(False)
    End Sub
    Private Sub tbPitch_Toggled(ByVal ShowPlus As Boolean) Handles tbPitch.Toggled
        ' ShowPlus means the panel is collapsed: width 0 hides it, and 328 restores it. The graph
        ' width uses the same formula as the resize handler.
        If ShowPlus Then
            'plus showing. set width to 0
            pnlPitch.Width = 0
        Else
            'minus showing. restore width
            pnlPitch.Width = 328
        End If
        mgPitch.Width = Me.Width - pnlPitch.Width - 25
        mgPitch.DrawGraph(False)
    End Sub
    Private Sub tbThrottle_Toggled(ByVal ShowPlus As Boolean) Handles tbThrottle.Toggled
        ' The same collapse and restore for the throttle panel, which restores to 232 instead.
        If ShowPlus Then
            'plus showing. set width to 0
            pnlHeliThrottle.Width = 0
        Else
            'minus showing. restore width
            pnlHeliThrottle.Width = 232
        End If
        mgThrottleCurve.Width = Me.Width - pnlHeliThrottle.Width - 25
        mgThrottleCurve.DrawGraph(False)
    End Sub

    Private Sub tcPMixes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcPMixes.SelectedIndexChanged
        ' Nothing is done when no tab is selected or the control has no tabs. Because Or evaluates
        ' both sides, both conditions are always checked.
        If tcPMixes.SelectedIndex = -1 Or tcPMixes.TabCount = 0 Then Exit Sub
        ' Each mixer tab is searched for a control named "mgGraph". Tabs without one are skipped.
        ' A found graph is resized and redrawn once its tab is shown.
        Dim mgCurr As ucMultiGraph = CType(MemHelper.FindControl("mgGraph", tcPMixes.SelectedTab), ucMultiGraph)
        If Not mgCurr Is Nothing Then
            mgCurr.CalcSize()
            mgCurr.DrawGraph(False)
        End If
    End Sub

End Class
