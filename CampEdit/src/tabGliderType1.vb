' Moves glider mixer settings between a model memory object and the panels of a settings tab.
' FillData copies flaperon, flap trim, aileron differential, elevator-to-flap, V-tail, elevon,
' butterfly, start offset and speed offset values into their panels, and GetChanges copies them
' back. Both call the base implementation first, so only the glider-specific settings are handled
' here. Each panel's Filling flag is raised while its controls are set and lowered afterward. The
' btG1_ fields act as availability markers: a value not above -1 disables the matching controls on
' load and skips the matching write on save, and the start and speed offsets also need
' ModelTypeValue below 3.
Imports CampEdit.TX

''' <summary>
''' After the designer builds the controls, the constructor passes the tab to RemoveNAPages before
''' any data is filled in.
''' </summary>
Public Class tabGliderType1
    ''' <summary>
    ''' I used this class as the 'base' model for tx.
    ''' </summary>
    ''' <remarks>It includes most of the 'standard' values to be set</remarks>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        RemoveNAPages(Me)
    End Sub

    ''' <summary>
    ''' Returns False without touching the glider panels if the base fill fails, True once every
    ''' panel is loaded, and False after showing the exception message if anything escapes the inner
    ''' handlers.
    ''' </summary>
    Friend Overrides Function FillData(ByVal ModelMemory As clsMemoryBase) As Boolean
        If MyBase.FillData(ModelMemory) = False Then
            Return False
        End If

        Try
            With ModelMemory
                'Fill the flaperon
                G1Flaperon.Filling = True
                ' Each enable checkbox is set outside the inner Try, so an error reading it goes
                ' to the outer Catch and aborts the whole load.
                G1Flaperon.chkFlaperon.Checked = .G1_MixEnable(clsMemoryBase.MixerType.Flaperon)
                ' The inner Try swallows any error in this group, such as a value outside a
                ' NumericUpDown's Minimum..Maximum range. The first failing assignment skips the
                ' rest of the group, those controls keep their previous values, and the next panel
                ' still loads.
                Try
                    ' G1_MixValue takes the mixer type, an index and a side. Third argument 1
                    ' feeds the L control and 0 the R control for the same index. GetChanges
                    ' writes back with the same argument pairs, so changing one side requires
                    ' changing the other.
                    G1Flaperon.nudFlaperonL1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 0, 1))
                    G1Flaperon.nudFlaperonR1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 0, 0))
                    G1Flaperon.nudFlaperonL2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 8, 1))
                    G1Flaperon.nudFlaperonR2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 8, 0))
                    G1Flaperon.nudFlaperonFlap1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 5, 0))
                    G1Flaperon.nudFlaperonFlap2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 13, 0))
                Catch
                End Try
                G1Flaperon.Filling = False
                'Fill the flap trim
                G1FlapTrim.Filling = True
                G1FlapTrim.chkFlapTrim.Checked = .G1_MixEnable(clsMemoryBase.MixerType.FlapTrim)
                Try
                    G1FlapTrim.nudFlapTrim.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.FlapTrim, 5, 0))
                Catch
                End Try
                G1FlapTrim.Filling = False
                'Fill the aildiff
                G1AilDif.Filling = True
                G1AilDif.chkAilDiff.Checked = .G1_MixEnable(clsMemoryBase.MixerType.AileronDiff)
                Try
                    G1AilDif.nudAilDiffL1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 0, 1))
                    G1AilDif.nudAilDiffR1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 0, 0))
                    G1AilDif.nudAilDiffL2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 8, 1))
                    G1AilDif.nudAilDiffR2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 8, 0))
                Catch
                End Try
                G1AilDif.Filling = False
                'Fill the elevator to flap
                G1EleToFlap.Filling = True
                G1EleToFlap.chkEle2Flap.Checked = .G1_MixEnable(clsMemoryBase.MixerType.EleToFlp)
                Try
                    G1EleToFlap.nudEle2FlapUp.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 1))
                    G1EleToFlap.nudEle2FlapDown.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 0))
                    ' Range is a separate property, not a mix table entry, and is saved back as a
                    ' byte.
                    G1EleToFlap.nudRange.Value = CDec(.G1_EleToFlpRange)
                Catch
                End Try
                'Fill the switch for the elevator to flap
                If (.btG1_EleToFlpSwitch > -1) Then
                    ' The stored switch value becomes two texts, a switch name read as a Normal
                    ' switch and a position, which GetChanges recombines with GetSwitchValue.
                    ' These lines sit outside the inner Try, so an error here aborts the load.
                    G1EleToFlap.stkEle2Flap.Switch = .GetTextForSwitchValue(.G1_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal)
                    G1EleToFlap.stkEle2Flap.SwitchPos = .GetSwitchPositionTextForValue(.G1_EleToFlpSwitch)
                    G1EleToFlap.stkEle2Flap.Enabled = True
                Else
                    ' With no switch available the selector is disabled, and GetChanges likewise
                    ' leaves the stored switch untouched.
                    G1EleToFlap.stkEle2Flap.Enabled = False
                End If
                G1EleToFlap.Filling = False
                'Fill the vtail
                G1VTail.Filling = True
                G1VTail.chkVTail.Checked = .G1_MixEnable(clsMemoryBase.MixerType.VTail)
                Try
                    ' V-tail and elevon elevator and rudder entries use only side 0, with indices
                    ' 1, 9, 3 and 10.
                    G1VTail.nudVTailEle1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.VTail, 1, 0))
                    G1VTail.nudVTailEle2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.VTail, 9, 0))
                    G1VTail.nudVTailRud1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.VTail, 3, 0))
                    G1VTail.nudVTailRud2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.VTail, 10, 0))
                Catch
                End Try
                G1VTail.Filling = False
                'Fill the elevons
                G1Elevon.Filling = True
                G1Elevon.chkElevon.Checked = .G1_MixEnable(clsMemoryBase.MixerType.Elevon)
                Try
                    G1Elevon.nudElevonL1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 0, 1))
                    G1Elevon.nudElevonR1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 0, 0))
                    G1Elevon.nudElevonL2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 8, 1))
                    G1Elevon.nudElevonR2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 8, 0))
                    G1Elevon.nudElevonEle1.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 1, 0))
                    G1Elevon.nudElevonEle2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Elevon, 9, 0))
                Catch
                End Try
                G1Elevon.Filling = False
                'Fill the butterfly
                G1Butterfly.Filling = True
                ' When butterfly is unavailable only the checkbox is disabled and the values are
                ' not loaded. GetChanges still writes the value controls back regardless of this
                ' marker.
                If (.btG1_ButterflyEnable > -1) Then
                    G1Butterfly.chkGliderBFEn.Enabled = True
                    G1Butterfly.chkGliderBFEn.Checked = .G1_MixEnable(clsMemoryBase.MixerType.Butterfly)
                    Try
                        G1Butterfly.nudGliderBFAileron.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 0, 0))
                        G1Butterfly.nudGliderBFElevator.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 1, 0))
                        G1Butterfly.nudGliderBFFlap.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 5, 0))
                        G1Butterfly.nudGliderBFAileron2.Value = CDec(.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 8, 0))
                        ' Elevator delay and preset come from dedicated properties rather than the
                        ' mix table.
                        G1Butterfly.nudGliderBFEleDelay.Value = CDec(.G1_ButterflyElevatorDelay)
                        G1Butterfly.nudGliderBFPreset.Value = CDec(.G1_ButterflyPreset)
                    Catch
                    End Try
                Else
                    G1Butterfly.chkGliderBFEn.Enabled = False
                End If
                G1Butterfly.Filling = False
                'Fill the start offset
                G1StartOffset.Filling = True
                ' VB's And evaluates both sides. ModelTypeValue 2 loads all five values; 0 or 1
                ' loads three and disables Flap1 and Aileron2; 3 or more disables the whole panel.
                If (.btG1_StartOffsetEnable > -1) And (.ModelTypeValue < 3) Then
                    G1StartOffset.Enabled = True
                    G1StartOffset.chkEnable.Checked = .G1_StartOffsetEnable
                    Try
                        G1StartOffset.NudAileron1.Value = CDec(.G1_StartOffsetAileron1)
                        G1StartOffset.nudElevator.Value = CDec(.G1_StartOffsetElevator)
                        G1StartOffset.nudFlap2.Value = CDec(.G1_StartOffsetFlap2)
                        If (.ModelTypeValue = 2) Then
                            G1StartOffset.nudFlap1.Value = CDec(.G1_StartOffsetFlap1)
                            G1StartOffset.NudAileron2.Value = CDec(.G1_StartOffsetAileron2)
                        Else
                            ' These controls are not loaded for other model types, and GetChanges
                            ' does not write them back either.
                            G1StartOffset.nudFlap1.Enabled = False
                            G1StartOffset.NudAileron2.Enabled = False
                        End If
                        ' The combo box is selected by the text of the stored control value read
                        ' as a Vr switch. Here this is inside the inner Try, so a failure only
                        ' skips it.
                        G1StartOffset.cboVR.SelectedItem = .GetTextForSwitchValue(.G1_StartOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                    Catch
                    End Try
                Else
                    G1StartOffset.Enabled = False
                End If
                G1StartOffset.Filling = False
                'Fill speed offset.
                G1SpeedOffset.Filling = True
                ' Same gating as the start offset: availability marker plus ModelTypeValue below
                ' 3.
                If (.btG1_SpeedOffsetEnable > -1) And (.ModelTypeValue < 3) Then
                    G1SpeedOffset.Enabled = True
                    G1SpeedOffset.chkEnable.Checked = .G1_SpeedOffsetEnable
                    Try
                        G1SpeedOffset.NudAileron1.Value = CDec(.G1_SpeedOffsetAileron1)
                        G1SpeedOffset.nudElevator.Value = CDec(.G1_SpeedOffsetElevator)
                        G1SpeedOffset.nudFlap2.Value = CDec(.G1_SpeedOffsetFlap2)
                        If (.ModelTypeValue = 2) Then
                            G1SpeedOffset.nudFlap1.Value = CDec(.G1_SpeedOffsetFlap1)
                            G1SpeedOffset.NudAileron2.Value = CDec(.G1_SpeedOffsetAileron2)
                        Else
                            G1SpeedOffset.nudFlap1.Enabled = False
                            G1SpeedOffset.NudAileron2.Enabled = False
                        End If
                    Catch
                    End Try
                    ' Unlike the start offset, this assignment is outside the inner Try, so an
                    ' error here goes to the outer Catch and the load returns False.
                    G1SpeedOffset.cboVR.SelectedItem = .GetTextForSwitchValue(.G1_SpeedOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                Else
                    G1SpeedOffset.Enabled = False
                End If
                G1SpeedOffset.Filling = False

                ' Reached only after every panel has been processed; the Return sits inside the
                ' With block.
                Return True
            End With
        Catch ex As Exception
            ' Only the exception message is shown here, while GetChanges shows the full exception
            ' text.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes the glider panels into the object returned by the base GetChanges and returns it. If
    ''' an exception is caught, the error is shown and the function falls off its end, so it returns
    ''' Nothing and callers must check for that.
    ''' </summary>
    Friend Overrides Function GetChanges(ByVal ModelMemory As clsMemoryBase) As clsMemoryBase
        Try
            ' ModelMemory is reassigned to the base result, so every write below goes to that
            ' object.
            ModelMemory = MyBase.GetChanges(ModelMemory)

            'Save the flaparon
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.Flaperon) = G1Flaperon.chkFlaperon.Checked
            ' Mixer values are written only while the mixer is checked. Unchecking keeps the
            ' stored values as they were, while the enable flag itself is always written.
            If G1Flaperon.chkFlaperon.Checked Then
                ' CShort rounds the decimal to the nearest even on ties (2.5 gives 2, 3.5 gives 4)
                ' and throws OverflowException outside -32768..32767, which lands in the Catch
                ' below.
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 0, 1) = CShort(G1Flaperon.nudFlaperonL1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 0, 0) = CShort(G1Flaperon.nudFlaperonR1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 8, 1) = CShort(G1Flaperon.nudFlaperonL2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 8, 0) = CShort(G1Flaperon.nudFlaperonR2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 5, 0) = CShort(G1Flaperon.nudFlaperonFlap1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Flaperon, 13, 0) = CShort(G1Flaperon.nudFlaperonFlap2.Value)
            End If
            'Save the flap trim
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.FlapTrim) = G1FlapTrim.chkFlapTrim.Checked
            If G1FlapTrim.chkFlapTrim.Checked Then
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.FlapTrim, 5, 0) = CShort(G1FlapTrim.nudFlapTrim.Value)
            End If
            'Save the aildiff
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.AileronDiff) = G1AilDif.chkAilDiff.Checked
            If G1AilDif.chkAilDiff.Checked Then
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 0, 1) = CShort(G1AilDif.nudAilDiffL1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 0, 0) = CShort(G1AilDif.nudAilDiffR1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 8, 1) = CShort(G1AilDif.nudAilDiffL2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.AileronDiff, 8, 0) = CShort(G1AilDif.nudAilDiffR2.Value)
            End If
            'Save the elevator to flap
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.EleToFlp) = G1EleToFlap.chkEle2Flap.Checked
            If G1EleToFlap.chkEle2Flap.Checked Then
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 1) = CShort(G1EleToFlap.nudEle2FlapUp.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 0) = CShort(G1EleToFlap.nudEle2FlapDown.Value)
                ' CByte accepts 0..255 after rounding; anything else throws and aborts the save.
                ModelMemory.G1_EleToFlpRange = CByte(G1EleToFlap.nudRange.Value)
                ' Mirrors FillData: the switch is saved only when the memory reports one is
                ' available. The false last argument is passed unchanged to GetSwitchValue.
                If (ModelMemory.btG1_EleToFlpSwitch > -1) Then
                    ModelMemory.G1_EleToFlpSwitch = ModelMemory.GetSwitchValue(G1EleToFlap.stkEle2Flap.Switch, G1EleToFlap.stkEle2Flap.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                End If
            End If
            'Save the v tail
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.VTail) = G1VTail.chkVTail.Checked
            If G1VTail.chkVTail.Checked Then
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.VTail, 1, 0) = CShort(G1VTail.nudVTailEle1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.VTail, 9, 0) = CShort(G1VTail.nudVTailEle2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.VTail, 3, 0) = CShort(G1VTail.nudVTailRud1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.VTail, 10, 0) = CShort(G1VTail.nudVTailRud2.Value)
            End If
            'Save the elevons
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.Elevon) = G1Elevon.chkElevon.Checked
            If G1Elevon.chkElevon.Checked Then
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 0, 1) = CShort(G1Elevon.nudElevonL1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 0, 0) = CShort(G1Elevon.nudElevonR1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 8, 1) = CShort(G1Elevon.nudElevonL2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 8, 0) = CShort(G1Elevon.nudElevonR2.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 1, 0) = CShort(G1Elevon.nudElevonEle1.Value)
                ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Elevon, 9, 0) = CShort(G1Elevon.nudElevonEle2.Value)
            End If
            'Save the butterfly
            ModelMemory.G1_MixEnable(clsMemoryBase.MixerType.Butterfly) = G1Butterfly.chkGliderBFEn.Checked
            ' Butterfly values are written unconditionally, whether or not the mixer is checked or
            ' available, unlike the other mixers above.
            ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 0, 0) = CShort(G1Butterfly.nudGliderBFAileron.Value)
            ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 1, 0) = CShort(G1Butterfly.nudGliderBFElevator.Value)
            ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 5, 0) = CShort(G1Butterfly.nudGliderBFFlap.Value)
            ModelMemory.G1_MixValue(clsMemoryBase.MixerType.Butterfly, 8, 0) = CShort(G1Butterfly.nudGliderBFAileron2.Value)
            ' Delay and preset go to byte properties, so values above 255 or below 0 throw.
            ModelMemory.G1_ButterflyElevatorDelay = CByte(G1Butterfly.nudGliderBFEleDelay.Value)
            ModelMemory.G1_ButterflyPreset = CByte(G1Butterfly.nudGliderBFPreset.Value)
            'Save the start offset
            If (ModelMemory.btG1_StartOffsetEnable > -1) And (ModelMemory.ModelTypeValue < 3) Then
                ModelMemory.G1_StartOffsetEnable = G1StartOffset.chkEnable.Checked
                ModelMemory.G1_StartOffsetAileron1 = CShort(G1StartOffset.NudAileron1.Value)
                ModelMemory.G1_StartOffsetElevator = CShort(G1StartOffset.nudElevator.Value)
                ModelMemory.G1_StartOffsetFlap2 = CShort(G1StartOffset.nudFlap2.Value)
                ' Flap1 and Aileron2 are saved only for ModelTypeValue 2, matching the controls
                ' that FillData loads.
                If (ModelMemory.ModelTypeValue = 2) Then
                    ModelMemory.G1_StartOffsetFlap1 = CShort(G1StartOffset.nudFlap1.Value)
                    ModelMemory.G1_StartOffsetAileron2 = CShort(G1StartOffset.NudAileron2.Value)
                End If
                ' A Vr control needs only its text, so Nothing is passed in place of a switch
                ' position.
                ModelMemory.G1_StartOffsetControl = ModelMemory.GetSwitchValue(G1StartOffset.cboVR.SelectedItem, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
            End If
            'Save speed offset
            If (ModelMemory.btG1_SpeedOffsetEnable > -1) And (ModelMemory.ModelTypeValue < 3) Then
                ' Speed offset follows the same rules as the start offset, including the model
                ' type 2 check for Flap1 and Aileron2.
                ModelMemory.G1_SpeedOffsetEnable = G1SpeedOffset.chkEnable.Checked
                ModelMemory.G1_SpeedOffsetAileron1 = CShort(G1SpeedOffset.NudAileron1.Value)
                ModelMemory.G1_SpeedOffsetElevator = CShort(G1SpeedOffset.nudElevator.Value)
                ModelMemory.G1_SpeedOffsetFlap2 = CShort(G1SpeedOffset.nudFlap2.Value)
                If (ModelMemory.ModelTypeValue = 2) Then
                    ModelMemory.G1_SpeedOffsetFlap1 = CShort(G1SpeedOffset.nudFlap1.Value)
                    ModelMemory.G1_SpeedOffsetAileron2 = CShort(G1SpeedOffset.NudAileron2.Value)
                End If
                ModelMemory.G1_SpeedOffsetControl = ModelMemory.GetSwitchValue(G1SpeedOffset.cboVR.SelectedItem, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
            End If

            ' Returned only when every write succeeded.
            Return ModelMemory
        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace, more detail than FillData
            ' shows.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
        End Try
    End Function

End Class
