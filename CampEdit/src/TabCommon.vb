' Adapts a shared model-settings panel to the kind of memory being edited, then copies a memory
' object's values into its controls. RemoveNAPages drops the tab pages whose Tag does not match
' the sender's type name. FillData reads each setting from a clsMemoryBase object into the panel's
' controls. It raises the Filling flags of the panel and its sub-controls during the copy and
' restores them afterwards. Optional features are detected through -1 byte markers, counts and
' flags on the memory object, and the mixer tabs are rebuilt from scratch on each fill.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports CampEdit.TX

Partial Public Class TabCommon
    Inherits CampEdit.ucBase

    ''' <summary>
    ''' Keeps only the tab pages that apply to the sender. The sender's type name, minus its first
    ''' three characters and lowercased, is the key s. For keys starting with "acro" or "heli" the
    ''' shorter key v is just those four letters; otherwise v equals s. A Tag containing a space is
    ''' kept if it contains v anywhere. A Tag without a space is kept only if it contains all of s.
    ''' Pages with an empty or missing Tag always stay. Example: a sender type named "abcHeliX"
    ''' gives s = "helix" and v = "heli", so a tag "acro heli" stays and a tag "acro" is removed.
    ''' </summary>
    Friend Sub RemoveNAPages(ByVal Sender As Object)
        Dim s As String = Sender.GetType.Name.Substring(3).ToLower
        Dim v As String
        If s.StartsWith("acro") Or s.StartsWith("heli") Then
            v = s.Substring(0, 4)
        Else
            v = s
        End If
        ' A copy is walked, since Remove changes the collection (under Mono the page after a
        ' removed one would be skipped).
        For Each tp As TabPage In New ArrayList(tcCommon.TabPages)
            Dim ss As String = tp.Tag
            If ss Is Nothing Then ss = ""
            ' The space and no-space tests exclude each other, so a page is removed at most once
            ' per pass.
            If ss <> "" And ss.IndexOf(" "c) > -1 And ss.ToLower.IndexOf(v) = -1 Then
                tcCommon.TabPages.Remove(tp)
            End If
            If ss <> "" And ss.IndexOf(" "c) = -1 And ss.ToLower.IndexOf(s) = -1 Then
                tcCommon.TabPages.Remove(tp)
            End If
        Next
        ' After pruning, the first remaining page is selected so the current tab is one that is
        ' still present.
        tcCommon.SelectedTab = tcCommon.TabPages(0)
    End Sub

    ''' <summary>
    ''' Returns True when the copy completes. If any step throws outside the inner Try blocks, it
    ''' shows the error and returns False. The previous Filling value is kept in oldFilling and
    ''' restored on both paths, so a call made while already filling leaves the flag as it found it.
    ''' </summary>
    Friend Overridable Function FillData(ByVal ModelMemory As clsMemoryBase) As Boolean
        Dim i As Integer
        Dim oldFilling As Boolean = Me.Filling
        Try
            ' FillCombos runs before Filling is raised, so anything it triggers happens under the
            ' caller's Filling value.
            FillCombos(ModelMemory)
            Me.Filling = True
            ' Clears the dirty state before loading, so the freshly copied values start out as
            ' unmodified.
            Me.SetIsDirty = False
            txtModelName.Text = ModelMemory.ModelName.Trim
            ' MaxLength follows the memory's name limit; the Trim above drops surrounding spaces
            ' from the stored name.
            txtModelName.MaxLength = ModelMemory.MaxNameLength

            chkATL.Checked = ModelMemory.ParamATL
            rbPPM.Checked = ModelMemory.ParamModulationPPM
            ' PPM and PCM are two buttons of one choice, so both are set from the single
            ' ParamModulationPPM flag.
            rbPCM.Checked = Not ModelMemory.ParamModulationPPM
            gbTrimDisplay.Enabled = ModelMemory.HasReverseDisplayTrims

            ' A value of -1 means the memory has no aileron-2 setting (GetChanges and printing test
            ' the same field). In that case the aileron-2 group is left as it is.
            If ModelMemory.bt__ParamAil2 > -1 Then
                ' Heli memories get the aileron-2 group disabled with its buttons untouched. Other
                ' memories enable the group and pick Ch5 or normal from ParamAil2.
                If False = ModelMemory.IsHeli Then
                    gbAileron2Channel.Enabled = True
                    If ModelMemory.ParamAil2 Then
                        rbParamAil2Ch5.Checked = True
                    Else
                        rbParamAil2Norm.Checked = True
                    End If
                Else
                    gbAileron2Channel.Enabled = False
                End If

            End If
            ' Fail-safe settings are editable only under PCM; under PPM the label is shown
            ' instead.
            tpFailSafe.Enabled = rbPCM.Checked
            clbFailsafe.Enabled = rbPCM.Checked
            lblFailSafe.Visible = rbPPM.Checked

            rbTrimNormal.Checked = ModelMemory.TrimDisp
            rbTrimReversed.Checked = Not ModelMemory.TrimDisp

            ' Covers eight channels, index 0 to 7. The per-channel boxes are found by name; for
            ' example, i = 3 reads "nudFS3", "nudATVL3", "nudATVH3" and "nudSubTrim3". ATV(i,
            ' False) goes to the ATVL box and ATV(i, True) to the ATVH box. A name with no
            ' matching control makes CType yield Nothing, and the .Value access then throws into
            ' the outer Catch.
            For i = 0 To 7
                clbReverse.SetItemChecked(i, ModelMemory.Reverse(i))
                clbFailsafe.SetItemChecked(i, ModelMemory.FailSafe(i))
                CType(MemHelper.FindControl("nudFS" & CStr(i), Me), NumericUpDown).Value = _
                    ModelMemory.FailSafeValue(i)
                CType(MemHelper.FindControl("nudATVL" & CStr(i), Me), NumericUpDown).Value = _
                    ModelMemory.ATV(i, False)
                CType(MemHelper.FindControl("nudATVH" & CStr(i), Me), NumericUpDown).Value = _
                    ModelMemory.ATV(i, True)
                CType(MemHelper.FindControl("nudSubTrim" & CStr(i), Me), NumericUpDown).Value = _
                    ModelMemory.SubTrim(i)
            Next

            ' Runs only when the memory has an aux-channel-5 setting. Index i is zero-based while
            ' the combo names are one-based, so i = 4 fills cboAux5 from AuxChannelSwitch(4) and i
            ' = 7 fills cboAux8. A combo that is not found is skipped.
            If ModelMemory.bt__AuxChannel5 > -1 Then
                For i = 4 To 7
                    Dim cboSwitch As ComboBox = CType(MemHelper.FindControl("cboAux" & CStr(i + 1), Me), ComboBox)
                    If Not cboSwitch Is Nothing Then
                        ' On heli memories, cboAux6 (i = 5) is disabled and keeps its current
                        ' selection.
                        If i = 5 AndAlso ModelMemory.IsHeli Then
                            cboSwitch.Enabled = False
                        Else
                            cboSwitch.SelectedItem = _
                                        ModelMemory.GetTextForSwitchValue( _
                                CInt(ModelMemory.AuxChannelSwitch(i)), clsMemoryBase.SwitchTypes.Aux)
                            cboSwitch.Enabled = True
                        End If
                    End If

                Next
            End If
            ' A ninth channel exists only when ChannelCount exceeds 8. Its switch is
            ' AuxChannelSwitch(8), the zero-based index of channel 9.
            If ModelMemory.ChannelCount > 8 Then
                gbAuxChannel9.Enabled = True
                cboAux9.SelectedItem = _
                            ModelMemory.GetTextForSwitchValue( _
                    CInt(ModelMemory.AuxChannelSwitch(8)), clsMemoryBase.SwitchTypes.Aux)
                rbChannel9Reverse.Checked = ModelMemory.AuxChannel9Reverse
            Else
                gbAuxChannel9.Enabled = False
            End If

            ' The rate controls are flagged as filling before their channel and switches are set.
            ' They are lowered again only after all rates, expos and switches are in place.
            rcAileron.Filling = True
            rcElevator.Filling = True
            rcThrottle.Filling = True
            rcRudder.Filling = True
            rcAileron.Channel = clsMemoryBase.Channel.Aileron
            rcElevator.Channel = clsMemoryBase.Channel.Elevator
            rcThrottle.Channel = clsMemoryBase.Channel.Throttle
            rcRudder.Channel = clsMemoryBase.Channel.Rudder

            rcAileron.InitSwitches(ModelMemory, "STK8")
            rcElevator.InitSwitches(ModelMemory, "STK8")
            rcThrottle.InitSwitches(ModelMemory, "STK8")
            rcRudder.InitSwitches(ModelMemory, "STK8")

            ' The second dual-rate switch exists only when its byte marker is not -1. Memory index
            ' 0 is aileron, 1 is elevator and 3 is rudder. Index 2 (throttle) is never read here,
            ' and rcThrottle is disabled below.
            If ModelMemory.btA_DRSwitchValue2 > -1 Then
                rcAileron.Switch2 = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.A_G_DRSwitch2Value(0)), clsMemoryBase.SwitchTypes.Normal)
                rcElevator.Switch2 = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.A_G_DRSwitch2Value(1)), clsMemoryBase.SwitchTypes.Normal)
                rcRudder.Switch2 = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.A_G_DRSwitch2Value(3)), clsMemoryBase.SwitchTypes.Normal)
            End If
            ' The second index picks the side, and it is flipped for the elevator. Aileron and
            ' rudder take Left/Down from sub-index 1, while the elevator takes it from sub-index
            ' 0. An exception here is swallowed: assignments before the failing one keep their
            ' values and those after it stay unset.
            Try
                rcAileron.NormalRateLeftDown = ModelMemory.NormalRateValue(0, 1)
                rcAileron.DualRateLeftDown = ModelMemory.DualRateValue(0, 1)
                rcElevator.NormalRateLeftDown = ModelMemory.NormalRateValue(1, 0)
                rcElevator.DualRateLeftDown = ModelMemory.DualRateValue(1, 0)
                rcRudder.NormalRateLeftDown = ModelMemory.NormalRateValue(3, 1)
                rcRudder.DualRateLeftDown = ModelMemory.DualRateValue(3, 1)
            Catch
            End Try

            ' With single-valued rates, only the Left/Down fields are filled and the Right/Up
            ' fields keep what they held.
            If ModelMemory.DualRateDualValues Then
                Try
                    rcAileron.NormalRateRightUp = ModelMemory.NormalRateValue(0, 0)
                    rcAileron.DualRateRightUp = ModelMemory.DualRateValue(0, 0)
                    rcElevator.NormalRateRightUp = ModelMemory.NormalRateValue(1, 1)
                    rcElevator.DualRateRightUp = ModelMemory.DualRateValue(1, 1)
                    rcRudder.NormalRateRightUp = ModelMemory.NormalRateValue(3, 0)
                    rcRudder.DualRateRightUp = ModelMemory.DualRateValue(3, 0)
                Catch
                End Try
            End If
            ' Triple rates are read only when their marker is not -1. Unlike the dual rates they
            ' are not wrapped in a Try, so a failure here ends the whole fill through the outer
            ' Catch.
            If ModelMemory.bt__TripleRateValue > -1 Then
                rcAileron.TripleRateLeftDown = ModelMemory.TripleRateValue(0, 1)
                rcElevator.TripleRateLeftDown = ModelMemory.TripleRateValue(1, 0)
                rcRudder.TripleRateLeftDown = ModelMemory.TripleRateValue(3, 1)
                If ModelMemory.DualRateDualValues Then
                    rcAileron.TripleRateRightUp = ModelMemory.TripleRateValue(0, 0)
                    rcElevator.TripleRateRightUp = ModelMemory.TripleRateValue(1, 1)
                    rcRudder.TripleRateRightUp = ModelMemory.TripleRateValue(3, 0)
                End If
            End If

            ' Expos use the same channel and side indices as the rates.
            rcAileron.NormalExpoLeftDown = ModelMemory.NormalExpoValue(0, 1)
            rcElevator.NormalExpoLeftDown = ModelMemory.NormalExpoValue(1, 0)
            rcRudder.NormalExpoLeftDown = ModelMemory.NormalExpoValue(3, 1)
            rcAileron.DualExpoLeftDown = ModelMemory.DualExpoValue(0, 1)
            rcElevator.DualExpoLeftDown = ModelMemory.DualExpoValue(1, 0)
            rcRudder.DualExpoLeftDown = ModelMemory.DualExpoValue(3, 1)

            If ModelMemory.DualRateDualValues Then
                rcAileron.NormalExpoRightUp = ModelMemory.NormalExpoValue(0, 0)
                rcAileron.DualExpoRightUp = ModelMemory.DualExpoValue(0, 0)
                rcElevator.NormalExpoRightUp = ModelMemory.NormalExpoValue(1, 1)
                rcElevator.DualExpoRightUp = ModelMemory.DualExpoValue(1, 1)
                rcRudder.NormalExpoRightUp = ModelMemory.NormalExpoValue(3, 0)
                rcRudder.DualExpoRightUp = ModelMemory.DualExpoValue(3, 0)
            End If
            If ModelMemory.bt__TripleRateValue > -1 Then
                rcAileron.TripleExpoLeftDown = ModelMemory.TripleExpoValue(0, 1)
                rcElevator.TripleExpoLeftDown = ModelMemory.TripleExpoValue(1, 0)
                rcRudder.TripleExpoLeftDown = ModelMemory.TripleExpoValue(3, 1)
                If ModelMemory.DualRateDualValues Then
                    rcAileron.TripleExpoRightUp = ModelMemory.TripleExpoValue(0, 0)
                    rcElevator.TripleExpoRightUp = ModelMemory.TripleExpoValue(1, 1)
                    rcRudder.TripleExpoRightUp = ModelMemory.TripleExpoValue(3, 0)
                End If
            End If

            rcThrottle.Enabled = False

            ' The same stored value feeds both the switch name and its position text; StickPos is
            ' read separately from DRStickPos.
            rcAileron.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.DRSwitchValue(0)), clsMemoryBase.SwitchTypes.Normal)
            rcAileron.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.DRSwitchValue(0)))
            rcAileron.StickPos = ModelMemory.DRStickPos(0)

            rcElevator.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.DRSwitchValue(1)), clsMemoryBase.SwitchTypes.Normal)
            rcElevator.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.DRSwitchValue(1)))
            rcElevator.StickPos = ModelMemory.DRStickPos(1)

            rcRudder.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.DRSwitchValue(3)), clsMemoryBase.SwitchTypes.Normal)
            rcRudder.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.DRSwitchValue(3)))
            rcRudder.StickPos = ModelMemory.DRStickPos(3)

            rcAileron.Filling = False
            rcElevator.Filling = False
            rcThrottle.Filling = False
            rcRudder.Filling = False

            Dim nud As NumericUpDown
            ' The trim range is set before Value because assigning a NumericUpDown value outside
            ' Minimum..Maximum throws. Two-byte trims allow ±32767 and one-byte trims allow ±120.
            For i = 0 To 3
                nud = CType(MemHelper.FindControl("nudTrim" & i, Me), NumericUpDown)
                If ModelMemory.blTrimTwoBytes Then
                    nud.Minimum = -32767
                    nud.Maximum = 32767
                Else
                    nud.Minimum = -120
                    nud.Maximum = 120
                End If
                nud.Value = ModelMemory.TrimValue(i)
                ' The trim-step boxes are searched inside the TrimStep container, not in Me.
                CType(MemHelper.FindControl("nudTrS" & i, TrimStep), NumericUpDown).Value = _
                    ModelMemory.TrimStep(i)
            Next
            Timer1.chkTimerCountDown.Checked = ModelMemory.TimerCountDown1
            Timer1.Switch.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.TimerSwitch1), clsMemoryBase.SwitchTypes.Normal)
            Timer1.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.TimerSwitch1))
            Timer1.Switch.StickPos = ModelMemory.TimerStickPosition1
            ' MemHelper splits TimerSetting into the minutes and seconds boxes.
            Timer1.nudTimerMinutes.Value = MemHelper.GetMinutes(ModelMemory.TimerSetting1)
            Timer1.nudTimerSeconds.Value = MemHelper.GetSeconds(ModelMemory.TimerSetting1)
            ' Timers 2 and 3 are filled only when CountOfTimers reaches 2 or 3; otherwise their
            ' controls are left as they were.
            If ModelMemory.CountOfTimers >= 2 Then
                Timer2.Enabled = True

                Timer2.chkTimerCountDown.Checked = ModelMemory.TimerCountDown2
                Timer2.Switch.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.TimerSwitch2), clsMemoryBase.SwitchTypes.Normal)
                Timer2.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.TimerSwitch2))
                Timer2.Switch.StickPos = ModelMemory.TimerStickPosition2
                Timer2.nudTimerMinutes.Value = MemHelper.GetMinutes(ModelMemory.TimerSetting2)
                Timer2.nudTimerSeconds.Value = MemHelper.GetSeconds(ModelMemory.TimerSetting2)
            End If
            If ModelMemory.CountOfTimers >= 3 Then
                Timer3.Enabled = True
                ' Timer 3 has three modes: 0 checks the up button, 1 the down button and 2 the
                ' model button. Any other value leaves the buttons unchanged.
                Select Case ModelMemory.TimerCountDown3
                    Case 0
                        Timer3.rbTimerUp.Checked = True
                    Case 1
                        Timer3.rbTimerDown.Checked = True
                    Case 2
                        Timer3.rbTimerModel.Checked = True
                End Select
                Timer3.Switch.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.TimerSwitch3), clsMemoryBase.SwitchTypes.Normal)
                Timer3.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.TimerSwitch3))
                Timer3.Switch.StickPos = ModelMemory.TimerStickPosition3
                Timer3.nudTimerMinutes.Value = MemHelper.GetMinutes(ModelMemory.TimerSetting3)
                Timer3.nudTimerSeconds.Value = MemHelper.GetSeconds(ModelMemory.TimerSetting3)
            End If

            ' Mixer tabs are rebuilt on every fill. Linear mixers are numbered from 1 to
            ' PMIXCount. Each control is placed on its page and wired to SubControl_Edited before
            ' its Filling flag is raised and its values are loaded.
            tcPMixes.TabPages.Clear()
            Dim tp As TabPage
            Dim pMix As ucPMixer
            For i = 1 To ModelMemory.PMIXCount
                pMix = New ucPMixer
                pMix.InitSwitches(ModelMemory)
                pMix.Name = "PMix" & CStr(i)
                tp = New TabPage("PMix " & CStr(i))
                AddHandler pMix.Edited, AddressOf Me.SubControl_Edited
                tp.Controls.Add(pMix)
                tcPMixes.TabPages.Add(tp)
                pMix.Filling = True

                pMix.PMixEnabled = ModelMemory.PMIXEnabled(i)
                pMix.MasterChannel = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXMaster(i)), clsMemoryBase.SwitchTypes.Mixer)
                pMix.SlaveChannel = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXSlave(i)), clsMemoryBase.SwitchTypes.Mixer)
                pMix.switchSwitchControl.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXSwitch(i)), clsMemoryBase.SwitchTypes.Normal)
                pMix.switchSwitchControl.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.PMIXSwitch(i)))
                pMix.switchSwitchControl.StickPos = ModelMemory.PMIXSwitchStickPos(i)

                ' Errors in these values are reported per mixer, and the loop goes on to the next
                ' mixer.
                Try
                    pMix.Offset = ModelMemory.PMIXOffset(i)
                    pMix.RateL = ModelMemory.PMIXRateL(i)
                    pMix.RateR = ModelMemory.PMIXRateR(i)
                    pMix.Link = ModelMemory.PMIXLink(i)
                    pMix.Trim = ModelMemory.PMIXTrim(i)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, Errors._Error & ": PMIX " & CStr(i).ToString)
                End Try
                pMix.Filling = False
            Next

            ' Curve mixers continue the numbering after PMIXActualCount. With PMIXActualCount = 5,
            ' i = 1 becomes "PMix6" on a tab titled "PMix 6".
            For i = 1 To ModelMemory.PMIXCurveCount
                Dim pmc As ucPMixerCurve = New ucPMixerCurve
                pmc.InitSwitches(ModelMemory)
                pmc.Name = "PMix" & CStr(CInt(i) + CInt(ModelMemory.PMIXActualCount))
                Dim tp2 As TabPage = New TabPage("PMix " & CStr(CInt(i) + CInt(ModelMemory.PMIXActualCount)))
                AddHandler pmc.Edited, AddressOf Me.SubControl_Edited
                pmc.Dock = DockStyle.Fill
                tp2.Controls.Add(pmc)
                tcPMixes.TabPages.Add(tp2)
                pmc.Filling = True

                pmc.PMixEnabled = ModelMemory.PMIXCurveEnabled(i)
                pmc.MasterChannel = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXCurveMaster(i)), clsMemoryBase.SwitchTypes.Mixer)
                pmc.SlaveChannel = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXCurveSlave(i)), clsMemoryBase.SwitchTypes.Mixer)
                pmc.switchSwitchControl.Switch = ModelMemory.GetTextForSwitchValue(CInt(ModelMemory.PMIXCurveSwitch(i)), clsMemoryBase.SwitchTypes.Normal)
                pmc.switchSwitchControl.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(CInt(ModelMemory.PMIXCurveSwitch(i)))
                pmc.switchSwitchControl.StickPos = ModelMemory.PMIXCurveSwitchStickPos(i)

                Try
                    Dim cpd As clsGraphData
                    Dim pen As System.Drawing.Pen = New System.Drawing.Pen(Color.Blue)
                    pen.Width = 2
                    cpd = New clsGraphData("PMix " & CStr(CInt(i) + CInt(ModelMemory.PMIXActualCount)), pen)
                    pmc.Link = ModelMemory.PMIXCurveLink(i)
                    ' Dim vals(n - 1) gives n elements, one per curve point, so with
                    ' brPMIXesCurvePointCount = 5 the points 0 to 4 are read. The graph shows them
                    ' on a -100..100 scale as one blue line of width 2.
                    Dim vals(ModelMemory.brPMIXesCurvePointCount - 1) As Single
                    For j As Integer = 0 To ModelMemory.brPMIXesCurvePointCount - 1
                        vals(j) = ModelMemory.PMIXCurvePoint(i, j)
                    Next
                    cpd.Points = vals
                    cpd.Enabled = ModelMemory.PMIXCurveEnabled(i)
                    Dim cdc As clsGraphDataCollection = _
                        New clsGraphDataCollection("PMix")
                    cdc.Min = -100.0F : cdc.Max = 100.0F
                    cdc.Add(cpd)
                    pmc.mgGraph.GraphData = cdc
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error & ": PMIX " & CStr(CInt(i) + CInt(ModelMemory.PMIXActualCount)).ToString)
                End Try
                pmc.Filling = False
            Next


            ' Only the panel's own flag is restored here; the rate controls were lowered above,
            ' and each mixer lowered its own.
            Filling = oldFilling
            Return True
        Catch ex As Exception
            ' On failure the four rate controls are released too, since the exception may have
            ' come while they were still flagged as filling.
            rcAileron.Filling = False
            rcElevator.Filling = False
            rcThrottle.Filling = False
            rcRudder.Filling = False
            Me.Filling = oldFilling
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try
    End Function

End Class
