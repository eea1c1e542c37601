' Provides a form tab that edits a model memory's G2 mixer settings. These cover flap trim,
' aileron differential, elevator to flap, V-tail, butterfly, start and speed offsets, aileron to
' flap and flap to aileron. FillData reads each value from a clsMemoryBase into the sub-panel
' controls, and GetChanges writes the controls back into the memory; both call the base class
' first. Most groups are gated on a bt-prefixed field being above -1, and the two offset groups
' also need ModelTypeValue below 3. The same gates appear in both methods, so a panel disabled on
' load is skipped again on save.
Imports CampEdit.TX

Public Class tabGliderType2

#Region "Form Overrides"

    ''' <summary>
    ''' Only after InitializeComponent has created the designer controls is RemoveNAPages called,
    ''' with the form itself as argument, so it works on controls that already exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.RemoveNAPages(Me)

    End Sub

#End Region

#Region "Filling Methods"

    '------------------------------------------------------
    ' Name: FillData
    ' Note: This fills the Form from the Model Memory
    '------------------------------------------------------
    Friend Overrides Function FillData(ByVal ModelMemory As TX.clsMemoryBase) As Boolean

        ' Nothing on the tab is touched when the base fill fails; False is passed straight back to
        ' the caller.
        If MyBase.FillData(ModelMemory) = True Then

            ' Any exception that escapes an inner Try lands in the outer Catch below. That stops
            ' the fill at that point, so later groups keep whatever the controls held before, and
            ' False is returned.
            Try

                'Flap Trim
                G2FlapTrim.Filling = True
                ' Each group sets its panel's Filling flag to True before loading and back to
                ' False afterwards. The False line sits outside the inner Try, so it still runs
                ' when a value load is swallowed.
                G2FlapTrim.chkFlapTrim.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.FlapTrim)
                ' The empty Catch swallows errors from setting Value, such as a stored number
                ' outside the NumericUpDown's Minimum to Maximum range. Values after the failing
                ' one inside the same Try are then left unset.
                Try
                    ' The stored mix value is converted to Int32 and then widened to the Decimal
                    ' Value property. Channel Flap__Pitch with index 0 matches the slot GetChanges
                    ' writes.
                    G2FlapTrim.nudFlapTrim.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.FlapTrim, _
                                                                 clsMemoryBase.MixerChannel.Flap__Pitch, 0), Int32)
                Catch
                End Try
                G2FlapTrim.Filling = False

                'Aileron Differential
                G2AilDif.Filling = True
                ' The enable checkbox is set outside the inner Try, so it is filled even when the
                ' numeric values below fail.
                G2AilDif.chkAilDiff.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.AileronDiff)
                Try
                    ' The third argument of G2_MixValue selects the side: 1 feeds the left boxes
                    ' (L1, L2) and 0 the right ones (R1, R2). For example,
                    ' G2_MixValue(AileronDiff, Aileron2, 1) goes to nudAilDiffL2. GetChanges uses
                    ' the same mapping.
                    G2AilDif.nudAilDiffL1.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                                                clsMemoryBase.MixerChannel.Aileron, 1), Int32)
                    G2AilDif.nudAilDiffR1.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                                                clsMemoryBase.MixerChannel.Aileron, 0), Int32)
                    G2AilDif.nudAilDiffL2.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                                                clsMemoryBase.MixerChannel.Aileron2, 1), Int32)
                    G2AilDif.nudAilDiffR2.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                                                clsMemoryBase.MixerChannel.Aileron2, 0), Int32)
                Catch
                End Try
                G2AilDif.Filling = False

                'Elevator to Flap
                G2EleToFlap.Filling = True
                G2EleToFlap.chkEle2Flap.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.EleToFlp)
                Try
                    ' For elevator to flap, index 1 is the up value and index 0 the down value,
                    ' for both the Flap__Pitch and Aileron channels.
                    G2EleToFlap.nudEle2FlapUp.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                                                    clsMemoryBase.MixerChannel.Flap__Pitch, 1), Int32)
                    G2EleToFlap.nudEle2FlapDown.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                                                      clsMemoryBase.MixerChannel.Flap__Pitch, 0), Int32)
                    G2EleToFlap.nudAilUp.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                                               clsMemoryBase.MixerChannel.Aileron, 1), Int32)
                    G2EleToFlap.nudAilDown.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                                                 clsMemoryBase.MixerChannel.Aileron, 0), Int32)
                    ' The range is read inside the same Try as the four mix values, so an
                    ' out-of-range mix value above also leaves nudRange unfilled.
                    G2EleToFlap.nudRange.Value = CType(ModelMemory.G2_EleToFlpRange, Int32)
                Catch
                End Try
                ' A btG2_EleToFlpSwitch of -1 or lower disables the switch selector instead of
                ' filling it; GetChanges then skips writing the switch.
                If ModelMemory.btG2_EleToFlpSwitch > -1 Then
                    ' One stored switch value is split into two texts, the switch name and its
                    ' position, by two separate lookups on G2_EleToFlpSwitch.
                    G2EleToFlap.stkEle2Flap.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.G2_EleToFlpSwitch)
                    G2EleToFlap.stkEle2Flap.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.G2_EleToFlpSwitch)
                    G2EleToFlap.stkEle2Flap.Enabled = True
                Else
                    G2EleToFlap.stkEle2Flap.Enabled = False
                End If
                G2EleToFlap.Filling = False

                'V-Tail
                G2VTail.Filling = True
                G2VTail.chkVTail.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.VTail)
                Try
                    ' The V-tail uses only index 0; its second surface is addressed through the
                    ' separate Elevator2 and Rudder2 channels rather than through the index.
                    G2VTail.nudVTailEle1.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                                               clsMemoryBase.MixerChannel.Elevator, 0), Int32)
                    G2VTail.nudVTailEle2.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                                               clsMemoryBase.MixerChannel.Elevator2, 0), Int32)
                    G2VTail.nudVTailRud1.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                                               clsMemoryBase.MixerChannel.Rudder, 0), Int32)
                    G2VTail.nudVTailRud2.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                                               clsMemoryBase.MixerChannel.Rudder2, 0), Int32)
                Catch
                End Try
                G2VTail.Filling = False

                ' Butterflies
                G2Butterfly.Filling = True
                ' When btG2_ButterflyEnable is -1 or lower, only the enable checkbox is disabled.
                ' The numeric boxes are neither filled nor disabled and keep their current values.
                If ModelMemory.btG2_ButterflyEnable > -1 Then 'Glider Butterflies
                    G2Butterfly.chkGliderBFEn.Enabled = True
                    G2Butterfly.chkGliderBFEn.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.Butterfly)
                    Try

                        G2Butterfly.nudGliderBFAileron.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                                                                   clsMemoryBase.MixerChannel.Aileron, 0), Int32)
                        G2Butterfly.nudGliderBFElevator.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                                                                    clsMemoryBase.MixerChannel.Elevator, 0), Int32)
                        G2Butterfly.nudGliderBFFlap.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                                                                    clsMemoryBase.MixerChannel.Flap__Pitch, 0), Int32)
                        G2Butterfly.nudGliderBFAileron2.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                                                                    clsMemoryBase.MixerChannel.Aileron2, 0), Int32)
                        ' The elevator delay and preset share the Try with the four mix values, so
                        ' a failure in any earlier butterfly value skips them as well.
                        G2Butterfly.nudGliderBFEleDelay.Value = CType(ModelMemory.G2_ButterflyElevatorDelay, Int32)
                        G2Butterfly.nudGliderBFPreset.Value = CType(ModelMemory.G2_ButterflyPreset, Int32)

                    Catch

                    End Try
                Else
                    G2Butterfly.chkGliderBFEn.Enabled = False
                End If
                G2Butterfly.Filling = False

                'Start Offset
                G2StartOffset.Filling = True
                ' VB's And evaluates both sides. The panel is filled only when the enable field
                ' exists and ModelTypeValue is 0, 1 or 2; with 3 or higher the whole panel is
                ' disabled.
                If ModelMemory.btG2_StartOffsetEnable > -1 And ModelMemory.ModelTypeValue < 3 Then
                    G2StartOffset.Enabled = True
                    G2StartOffset.chkEnable.Checked = ModelMemory.G2_StartOffsetEnable
                    Try
                        G2StartOffset.NudAileron1.Value = CType(ModelMemory.G2_StartOffsetAileron1, Int32)
                        G2StartOffset.nudElevator.Value = CType(ModelMemory.G2_StartOffsetElevator, Int32)
                        G2StartOffset.nudFlap2.Value = CType(ModelMemory.G2_StartOffsetFlap2, Int32)

                        ' Only ModelTypeValue 2 loads Flap1 and Aileron2. With 0 or 1 those two
                        ' boxes are disabled and keep their previous values, which GetChanges then
                        ' ignores.
                        If ModelMemory.ModelTypeValue = 2 Then
                            G2StartOffset.nudFlap1.Value = CType(ModelMemory.G2_StartOffsetFlap1, Int32)
                            G2StartOffset.NudAileron2.Value = CType(ModelMemory.G2_StartOffsetAileron2, Int32)
                        Else
                            G2StartOffset.nudFlap1.Enabled = False
                            G2StartOffset.NudAileron2.Enabled = False
                        End If
                    Catch
                    End Try
                    ' The VR selection is set outside the inner Try, so an exception here goes to
                    ' the outer Catch and ends the fill. The switch text is looked up with
                    ' SwitchTypes.Vr rather than the default type.
                    G2StartOffset.cboVR.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.G2_StartOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                Else
                    G2StartOffset.Enabled = False
                End If
                G2StartOffset.Filling = False

                'Speed Offset
                G2SpeedOffset.Filling = True
                ' The speed offset follows the start offset logic exactly: the same enable and
                ' model-type gate, and the same type-2 rule for Flap1 and Aileron2.
                If ModelMemory.btG2_SpeedOffsetEnable > -1 And ModelMemory.ModelTypeValue < 3 Then
                    G2SpeedOffset.Enabled = True
                    G2SpeedOffset.chkEnable.Checked = ModelMemory.G2_SpeedOffsetEnable
                    Try
                        G2SpeedOffset.NudAileron1.Value = CType(ModelMemory.G2_SpeedOffsetAileron1, Int32)
                        G2SpeedOffset.nudElevator.Value = CType(ModelMemory.G2_SpeedOffsetElevator, Int32)
                        G2SpeedOffset.nudFlap2.Value = CType(ModelMemory.G2_SpeedOffsetFlap2, Int32)

                        If ModelMemory.ModelTypeValue = 2 Then
                            G2SpeedOffset.nudFlap1.Value = CType(ModelMemory.G2_SpeedOffsetFlap1, Int32)
                            G2SpeedOffset.NudAileron2.Value = CType(ModelMemory.G2_SpeedOffsetAileron2, Int32)
                        Else
                            G2SpeedOffset.nudFlap1.Enabled = False
                            G2SpeedOffset.NudAileron2.Enabled = False
                        End If
                    Catch
                    End Try
                    ' As with the start offset, this lookup sits outside the inner Try, so a
                    ' failure here aborts the remaining groups.
                    G2SpeedOffset.cboVR.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.G2_SpeedOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                Else
                    G2SpeedOffset.Enabled = False
                End If
                G2SpeedOffset.Filling = False

                'Aileron to Flap
                If ModelMemory.btG2_AilToFlapEnable > -1 Then
                    ' Unlike the earlier groups, Filling is raised only inside the enabled branch;
                    ' a disabled panel is just switched off.
                    G2AilToFlap.Filling = True
                    G2AilToFlap.chkEnable.Checked = ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.AilToFlap)
                    Try
                        ' Index 1 feeds the left boxes and index 0 the right, on both the
                        ' Flap__Pitch and Flap2 channels.
                        G2AilToFlap.nudFlap1L.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                                                    clsMemoryBase.MixerChannel.Flap__Pitch, 1), Int32)
                        G2AilToFlap.nudFlap1R.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                                                    clsMemoryBase.MixerChannel.Flap__Pitch, 0), Int32)
                        G2AilToFlap.nudFlap2L.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                                                    clsMemoryBase.MixerChannel.Flap2, 1), Int32)
                        G2AilToFlap.nudFlap2R.Value = CType(ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                                                    clsMemoryBase.MixerChannel.Flap2, 0), Int32)
                    Catch
                    End Try
                    ' The switch name and position are filled outside the inner Try, so they are
                    ' loaded even when a mix value could not be shown.
                    G2AilToFlap.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.G2_AilToFlapSwitch)
                    G2AilToFlap.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.G2_AilToFlapSwitch)
                    G2AilToFlap.Filling = False
                Else
                    G2AilToFlap.Enabled = False
                End If

                ' Flap to aileron keeps its enable flag in a dedicated property rather than in
                ' G2_MixEnable, and stores a rate and offset instead of per-channel mix values.
                If ModelMemory.btG2_FlapToAilEnable > -1 Then
                    G2FlapToAil.Filling = True
                    G2FlapToAil.chkFlap2AilEnable.Checked = ModelMemory.G2_FlapToAilEnable
                    Try
                        G2FlapToAil.nudRate.Value = CType(ModelMemory.G2_FlapToAilRate, Int32)
                        G2FlapToAil.nudOffset.Value = CType(ModelMemory.G2_FlapToAilOffset, Int32)
                    Catch
                    End Try
                    G2FlapToAil.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.G2_FlapToAilSwitch)
                    G2FlapToAil.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.G2_FlapToAilSwitch)
                    G2FlapToAil.Filling = False
                Else
                    G2FlapToAil.Enabled = False
                End If

                ' This is reached only when every group has been processed without an exception
                ' escaping to the outer Catch.
                Return (True)

            Catch Ex As Exception
                ' The full exception text, including the stack trace, is shown to the user before
                ' False is returned.
                MsgBox(Ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
                Return (False)
            End Try

        Else
            Return (False)
        End If

    End Function

#End Region

#Region "Update/Save Methods"

    ''' <summary>
    ''' Starts from the base class's result and then overwrites the G2 fields from the controls. The
    ''' object returned is the one the base call handed back.
    ''' </summary>
    Friend Overrides Function GetChanges(ByVal ModelMemory As TX.clsMemoryBase) As TX.clsMemoryBase

        Try

            ' The base result is assigned back to ModelMemory so every write below goes to the
            ' object that will be returned.
            ModelMemory = MyBase.GetChanges(ModelMemory)

            'Flap Trim
            ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.FlapTrim) = G2FlapTrim.chkFlapTrim.Checked
            ' The enable flag is always written, but the value only when checked. Unchecking the
            ' box therefore clears the flag and leaves the stored number unchanged.
            If G2FlapTrim.chkFlapTrim.Checked Then
                ' CType from Decimal to Int16 rounds to the nearest whole number, with halves
                ' going to the even one. It throws OverflowException outside -32768 to 32767,
                ' which the outer Catch handles.
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.FlapTrim, _
                                        clsMemoryBase.MixerChannel.Flap__Pitch, 0) = CType(G2FlapTrim.nudFlapTrim.Value, Int16)
            End If

            'Ailerons
            ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.AileronDiff) = G2AilDif.chkAilDiff.Checked
            ' The four differential values are written only while the box is checked, using index
            ' 1 for left and 0 for right, as in FillData.
            If G2AilDif.chkAilDiff.Checked Then
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                        clsMemoryBase.MixerChannel.Aileron, 1) = CType(G2AilDif.nudAilDiffL1.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                        clsMemoryBase.MixerChannel.Aileron, 0) = CType(G2AilDif.nudAilDiffR1.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                        clsMemoryBase.MixerChannel.Aileron2, 1) = CType(G2AilDif.nudAilDiffL2.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AileronDiff, _
                                        clsMemoryBase.MixerChannel.Aileron2, 0) = CType(G2AilDif.nudAilDiffR2.Value, Int16)
            End If

            'Elevator to Flap
            ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.EleToFlp) = G2EleToFlap.chkEle2Flap.Checked
            ' The range and switch are saved only while the mixer is checked, together with its
            ' four values.
            If G2EleToFlap.chkEle2Flap.Checked Then

                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                        clsMemoryBase.MixerChannel.Flap__Pitch, 1) = CType(G2EleToFlap.nudEle2FlapUp.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                        clsMemoryBase.MixerChannel.Flap__Pitch, 0) = CType(G2EleToFlap.nudEle2FlapDown.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                        clsMemoryBase.MixerChannel.Aileron, 1) = CType(G2EleToFlap.nudAilUp.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.EleToFlp, _
                                        clsMemoryBase.MixerChannel.Aileron, 0) = CType(G2EleToFlap.nudAilDown.Value, Int16)
                ' The range goes through Byte, so a control value below 0 or above 255 raises
                ' OverflowException and ends the save.
                ModelMemory.G2_EleToFlpRange = CType(G2EleToFlap.nudRange.Value, Byte)
                ' The same gate as in FillData: with -1 or lower the selector was disabled and the
                ' stored switch is left alone.
                If ModelMemory.btG2_EleToFlpSwitch > -1 Then
                    ' The Normal switch type is passed here. The aileron-to-flap and
                    ' flap-to-aileron switches below use the call without a type, which means
                    ' Normal too.
                    ModelMemory.G2_EleToFlpSwitch = ModelMemory.GetSwitchValue(G2EleToFlap.stkEle2Flap.Switch, G2EleToFlap.stkEle2Flap.SwitchPos, clsMemoryBase.SwitchTypes.Normal)
                End If

            End If

            'V-Tail
            ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.VTail) = G2VTail.chkVTail.Checked
            ' V-tail values are written only while the box is checked, each to index 0 of its own
            ' channel.
            If G2VTail.chkVTail.Checked Then
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                        clsMemoryBase.MixerChannel.Elevator, 0) = CType(G2VTail.nudVTailEle1.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                        clsMemoryBase.MixerChannel.Elevator2, 0) = CType(G2VTail.nudVTailEle2.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                        clsMemoryBase.MixerChannel.Rudder, 0) = CType(G2VTail.nudVTailRud1.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.VTail, _
                                        clsMemoryBase.MixerChannel.Rudder2, 0) = CType(G2VTail.nudVTailRud2.Value, Int16)
            End If

            'Butterflies
            ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.Butterfly) = G2Butterfly.chkGliderBFEn.Checked
            ' Butterfly values are written whatever the enable checkbox or btG2_ButterflyEnable
            ' holds. When the panel was not filled, its current control values are saved.
            ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                    clsMemoryBase.MixerChannel.Aileron, 0) = CType(G2Butterfly.nudGliderBFAileron.Value, Int16)
            ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                    clsMemoryBase.MixerChannel.Elevator, 0) = CType(G2Butterfly.nudGliderBFElevator.Value, Int16)
            ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                                    clsMemoryBase.MixerChannel.Flap__Pitch, 0) = CType(G2Butterfly.nudGliderBFFlap.Value, Int16)
            ModelMemory.G2_MixValue(clsMemoryBase.MixerType.Butterfly, _
                            clsMemoryBase.MixerChannel.Aileron2, 0) = CType(G2Butterfly.nudGliderBFAileron2.Value, Int16)
            ' The delay and preset are narrowed to Byte, so values outside 0 to 255 raise
            ' OverflowException.
            ModelMemory.G2_ButterflyElevatorDelay = CType(G2Butterfly.nudGliderBFEleDelay.Value, Byte)
            ModelMemory.G2_ButterflyPreset = CType(G2Butterfly.nudGliderBFPreset.Value, Byte)

            'Start Offset
            If ModelMemory.btG2_StartOffsetEnable > -1 And ModelMemory.ModelTypeValue < 3 Then
                ' These fields are written only under the same gate FillData used to enable the
                ' panel, so a disabled panel's controls are never read.
                ModelMemory.G2_StartOffsetEnable = G2StartOffset.chkEnable.Checked
                ModelMemory.G2_StartOffsetAileron1 = CType(G2StartOffset.NudAileron1.Value, Int16)
                ModelMemory.G2_StartOffsetElevator = CType(G2StartOffset.nudElevator.Value, Int16)
                ModelMemory.G2_StartOffsetFlap2 = CType(G2StartOffset.nudFlap2.Value, Int16)

                ' Flap1 and Aileron2 are saved only for ModelTypeValue 2, matching the boxes that
                ' FillData filled and left enabled.
                If ModelMemory.ModelTypeValue = 2 Then
                    ModelMemory.G2_StartOffsetFlap1 = CType(G2StartOffset.nudFlap1.Value, Int16)
                    ModelMemory.G2_StartOffsetAileron2 = CType(G2StartOffset.NudAileron2.Value, Int16)
                End If

                ' The VR combo's SelectedItem is passed as the switch text, with Nothing as the
                ' position and SwitchTypes.Vr as the type, mirroring the lookup in FillData.
                ModelMemory.G2_StartOffsetControl = ModelMemory.GetSwitchValue(G2StartOffset.cboVR.SelectedItem, Nothing, clsMemoryBase.SwitchTypes.Vr)
            End If


            'Speed Offset
            If ModelMemory.btG2_SpeedOffsetEnable > -1 And ModelMemory.ModelTypeValue < 3 Then
                ' The speed offset is saved under the same gate and type-2 rule as the start
                ' offset above.
                ModelMemory.G2_SpeedOffsetEnable = G2SpeedOffset.chkEnable.Checked
                ModelMemory.G2_SpeedOffsetAileron1 = CType(G2SpeedOffset.NudAileron1.Value, Int16)
                ModelMemory.G2_SpeedOffsetElevator = CType(G2SpeedOffset.nudElevator.Value, Int16)
                ModelMemory.G2_SpeedOffsetFlap2 = CType(G2SpeedOffset.nudFlap2.Value, Int16)
                If ModelMemory.ModelTypeValue = 2 Then
                    ModelMemory.G2_SpeedOffsetFlap1 = CType(G2SpeedOffset.nudFlap1.Value, Int16)
                    ModelMemory.G2_SpeedOffsetAileron2 = CType(G2SpeedOffset.NudAileron2.Value, Int16)
                End If
                ' The speed offset control is stored from its VR combo in the same way as the
                ' start offset.
                ModelMemory.G2_SpeedOffsetControl = ModelMemory.GetSwitchValue(G2SpeedOffset.cboVR.SelectedItem, Nothing, clsMemoryBase.SwitchTypes.Vr)
            End If

            'Aileron to Flap
            If ModelMemory.btG2_AilToFlapEnable > -1 Then
                ' Unlike the earlier mixers, the aileron-to-flap values are written whenever the
                ' group exists, whether or not chkEnable is checked.
                ModelMemory.G2_MixEnable(clsMemoryBase.MixerType.AilToFlap) = G2AilToFlap.chkEnable.Checked
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                        clsMemoryBase.MixerChannel.Flap__Pitch, 1) = CType(G2AilToFlap.nudFlap1L.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                        clsMemoryBase.MixerChannel.Flap__Pitch, 0) = CType(G2AilToFlap.nudFlap1R.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                        clsMemoryBase.MixerChannel.Flap2, 1) = CType(G2AilToFlap.nudFlap2L.Value, Int16)
                ModelMemory.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, _
                                        clsMemoryBase.MixerChannel.Flap2, 0) = CType(G2AilToFlap.nudFlap2R.Value, Int16)
                ' The switch name and position texts are recombined into one stored value, the
                ' reverse of the two lookups in FillData.
                ModelMemory.G2_AilToFlapSwitch = ModelMemory.GetSwitchValue(G2AilToFlap.Switch.Switch, G2AilToFlap.Switch.SwitchPos)
            End If

            If ModelMemory.btG2_FlapToAilEnable > -1 Then
                ' Rate and offset are narrowed to Int16 and saved along with the switch whenever
                ' the flap-to-aileron group exists.
                ModelMemory.G2_FlapToAilEnable = G2FlapToAil.chkFlap2AilEnable.Checked
                ModelMemory.G2_FlapToAilRate = CType(G2FlapToAil.nudRate.Value, Int16)
                ModelMemory.G2_FlapToAilOffset = CType(G2FlapToAil.nudOffset.Value, Int16)
                ModelMemory.G2_FlapToAilSwitch = ModelMemory.GetSwitchValue(G2FlapToAil.Switch.Switch, G2FlapToAil.Switch.SwitchPos)
            End If

            ' This is the memory from the base call, now carrying every G2 change.
            Return (ModelMemory)

        Catch Ex As Exception
            ' After the message the function reaches End Function without a Return, so the caller
            ' receives Nothing rather than a memory object.
            MsgBox(Ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
        End Try

    End Function

#End Region

End Class
