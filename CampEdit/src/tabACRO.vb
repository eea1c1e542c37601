''' <summary>
''' Loads a model's acro-page settings from a clsMemoryBase into this page's controls and writes the
''' edited values back. FillData runs the base page's load and then fills the mix, throttle,
''' snap-roll and gyro panels. GetChanges runs the base page's write-back and then copies each
''' panel's values into the same memory object. Each section's enable flag is always copied, but its
''' detail values only when that section is enabled, so a disabled section keeps its old stored
''' values. GetChanges reads the needle graph as GraphData(0), which FillData sets up, so FillData
''' must run first on the same page.
''' </summary>
Public Class tabACRO
#Region "Init"
    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        RemoveNAPages(Me)
    End Sub
#End Region


    ''' <summary>
    ''' Returns False without touching this page's controls when the base load fails. Otherwise it
    ''' fills every section in a fixed order and returns True. Any exception is shown in a message
    ''' box and reported as False.
    ''' </summary>
    Friend Overrides Function FillData(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As Boolean
        ' Mix Management
        If MyBase.FillData(ModelMemory) = False Then
            Return False
        End If
        Try
            ' The base ends its own Filling; the controls set below directly on this page (throttle
            ' delay, engine starter, idle down) are loading too.
            Filling = True
#Region "Mixes"
#Region "Flaperon"
            ' Each panel's Filling flag is raised before its values are set and lowered right
            ' after, so loading is kept apart from user edits on that panel.
            A_Flaperon.Filling = True
            ' The A_MixEnable keys used on this page are 1, 2, 4, 8, 16, 32, 64 and 128, one per
            ' mix. GetChanges writes back to the same keys.
            A_Flaperon.chkFlaperon.Checked = ModelMemory.A_MixEnable(1)
            ' In A_MixValue the first index is the mix key. Where left and right values exist, the
            ' third index is 1 for the L control and 0 for the R control, so Flaperon L1 reads (1,
            ' 0, 1) and R1 reads (1, 0, 0).
            A_Flaperon.nudFlaperonL1.Value = ModelMemory.A_MixValue(1, 0, 1)
            A_Flaperon.nudFlaperonR1.Value = ModelMemory.A_MixValue(1, 0, 0)
            A_Flaperon.nudFlaperonL2.Value = ModelMemory.A_MixValue(1, 8, 1)
            A_Flaperon.nudFlaperonR2.Value = ModelMemory.A_MixValue(1, 8, 0)
            A_Flaperon.nudFlaperonFlap1.Value = ModelMemory.A_MixValue(1, 5, 0)
            A_Flaperon.nudFlaperonFlap2.Value = ModelMemory.A_MixValue(1, 13, 0)
            A_Flaperon.Filling = False
#End Region
#Region "Aileron Diff"
            A_AilDif.Filling = True
            A_AilDif.chkAilDiff.Checked = ModelMemory.A_MixEnable(2)
            A_AilDif.nudAilDiffL1.Value = ModelMemory.A_MixValue(2, 0, 1)
            A_AilDif.nudAilDiffR1.Value = ModelMemory.A_MixValue(2, 0, 0)
            A_AilDif.nudAilDiffL2.Value = ModelMemory.A_MixValue(2, 8, 1)
            A_AilDif.nudAilDiffR2.Value = ModelMemory.A_MixValue(2, 8, 0)
            ' The flap-channel selector is only enabled and set when btA_AileronDiffFlapCh is
            ' above -1. Otherwise it keeps its designer state. Index 1 stands for
            ' A_AilDifFlapChannel True and index 0 for False.
            If ModelMemory.btA_AileronDiffFlapCh > -1 Then
                A_AilDif.dudAilDiffFlapChan.Enabled = True
                If ModelMemory.A_AilDifFlapChannel = True Then
                    A_AilDif.dudAilDiffFlapChan.SelectedIndex = 1
                Else
                    A_AilDif.dudAilDiffFlapChan.SelectedIndex = 0
                End If
            End If
            A_AilDif.Filling = False
#End Region
#Region "Elevon"
            A_Elevon.Filling = True
            A_Elevon.chkElevon.Checked = ModelMemory.A_MixEnable(4)
            A_Elevon.nudElevonL1.Value = ModelMemory.A_MixValue(4, 0, 1)
            A_Elevon.nudElevonR1.Value = ModelMemory.A_MixValue(4, 0, 0)
            A_Elevon.nudElevonL2.Value = ModelMemory.A_MixValue(4, 8, 1)
            A_Elevon.nudElevonR2.Value = ModelMemory.A_MixValue(4, 8, 0)
            A_Elevon.nudElevonEle1.Value = ModelMemory.A_MixValue(4, 1, 0)
            A_Elevon.nudElevonEle2.Value = ModelMemory.A_MixValue(4, 9, 0)
            A_Elevon.Filling = False
#End Region
#Region "VTail"
            A_VTail.Filling = True
            ' VTail uses only third index 0. Its second index pairs elevator at 1 and 9 with
            ' rudder at 3 and 10.
            A_VTail.chkVTail.Checked = ModelMemory.A_MixEnable(8)
            A_VTail.nudVTailEle1.Value = ModelMemory.A_MixValue(8, 1, 0)
            A_VTail.nudVTailEle2.Value = ModelMemory.A_MixValue(8, 9, 0)
            A_VTail.nudVTailRud1.Value = ModelMemory.A_MixValue(8, 3, 0)
            A_VTail.nudVTailRud2.Value = ModelMemory.A_MixValue(8, 10, 0)
            A_VTail.Filling = False
#End Region
#Region "Ailevator"
            A_Ailevator.Filling = True
            A_Ailevator.chkAilevator.Checked = ModelMemory.A_MixEnable(16)
            A_Ailevator.nudAilevatorAil3.Value = ModelMemory.A_MixValue(16, 11, 0)
            A_Ailevator.nudAilevatorAil4.Value = ModelMemory.A_MixValue(16, 12, 0)
            A_Ailevator.nudAilevatorEle1.Value = ModelMemory.A_MixValue(16, 1, 0)
            A_Ailevator.nudAilevatorEle2.Value = ModelMemory.A_MixValue(16, 9, 0)
            A_Ailevator.Filling = False
#End Region
#Region "EleToFlap"
            A_EleToFlap.Filling = True
            A_EleToFlap.chkEle2Flap.Checked = ModelMemory.A_MixEnable(64)
            ' For this mix the up value sits at third index 1 and the down value at 0, both under
            ' second index 1.
            A_EleToFlap.nudEle2FlapUp.Value = ModelMemory.A_MixValue(64, 1, 1)
            A_EleToFlap.nudEle2FlapDown.Value = ModelMemory.A_MixValue(64, 1, 0)
            ' The switch picker is filled and enabled only when btA_EleToFlpSwitch is above -1.
            ' Otherwise it is disabled and left unfilled. The switch name and its position are
            ' both derived as text from the single A_EleToFlpSwitch value.
            If ModelMemory.btA_EleToFlpSwitch > -1 Then
                A_EleToFlap.stkEle2Flap.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.A_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal)
                A_EleToFlap.stkEle2Flap.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.A_EleToFlpSwitch)
                A_EleToFlap.stkEle2Flap.Enabled = True
            Else
                A_EleToFlap.stkEle2Flap.Enabled = False
            End If

            A_EleToFlap.Filling = False
#End Region
#Region "Flaptrim"
            A_FlapTrim.Filling = True
            A_FlapTrim.chkFlapTrim.Checked = ModelMemory.A_MixEnable(128)
            A_FlapTrim.nudFlapTrim.Value = ModelMemory.A_MixValue(128, 5, 0)
            A_FlapTrim.Filling = False
#End Region
#Region "AirBrake"
            A_AirBrake.Filling = True
            A_AirBrake.chkAirBrake.Checked = ModelMemory.A_MixEnable(32)
            A_AirBrake.nudAirBrakeAIl1.Value = ModelMemory.A_MixValue(32, 0, 0)
            A_AirBrake.nudAirBrakeEle.Value = ModelMemory.A_MixValue(32, 1, 0)
            A_AirBrake.nudAirBrakeFlap.Value = ModelMemory.A_MixValue(32, 5, 0)
            A_AirBrake.nudAirBrakeAil2.Value = ModelMemory.A_MixValue(32, 8, 0)
            A_AirBrake.nudAirBrakeDelayEle.Value = ModelMemory.A_AirBrakeEleDelay
            ' Sets the linear radio from memory and enables the stick-position box only in linear
            ' mode. The manual radio is set to the opposite, so exactly one of the pair is
            ' checked.
            A_AirBrake.rbAirBrakeLinear.Checked = ModelMemory.A_AirBrakeLinear
            A_AirBrake.nudAirbrakeLinear.Enabled = A_AirBrake.rbAirBrakeLinear.Checked
            A_AirBrake.rbAirBrakeManual.Checked = Not A_AirBrake.rbAirBrakeLinear.Checked
            A_AirBrake.nudAirbrakeLinear.Value = ModelMemory.A_AirBrakeStickPos
            A_AirBrake.Filling = False
#End Region
#End Region
            ' Throttle
#Region "Throttle"
#Region "Cut"
            A_ThrottleCut.Filling = True
            A_ThrottleCut.chkEnable.Checked = ModelMemory.ThrottleCutEnable
            ' Switch name and switch position both come from ThrottleCutSwitch. The stick position
            ' is stored separately in ThrottleCutStickPosition.
            A_ThrottleCut.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.ThrottleCutSwitch, clsMemoryBase.SwitchTypes.Normal)
            A_ThrottleCut.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.ThrottleCutSwitch)
            A_ThrottleCut.Switch.StickPos = ModelMemory.ThrottleCutStickPosition
            A_ThrottleCut.nudValue.Value = ModelMemory.ThrottleCutOffset
            A_ThrottleCut.Filling = False
#End Region
#Region "Delay"
            ' These two controls sit directly on this page, not on a child panel, so they are
            ' covered by the page-level Filling set above.
            chkThrottleDelayEnable.Checked = ModelMemory.A_ThrottleDelayEnable
            nudThrottleDelay.Value = ModelMemory.A_ThrottleDelayValue
#End Region
#Region "EngineStarter"
            ' Without an engine starter, the engine-start tab is removed from tcCommon. When the
            ' model type name contains "glid" in any case, the starter controls are left
            ' untouched.
            If ModelMemory.blHasEngineStarter = True Then
                If ModelMemory.ModelTypeName.ToLower.IndexOf("glid") = -1 Then
                    ' The radio button is found by name, built from the stored channel. Channel 3,
                    ' for example, looks up "rbEGS3". If no control has that name, no radio is
                    ' checked.
                    Dim blTempCtl As Windows.Forms.RadioButton = MemHelper.FindControl("rbEGS" & CStr(ModelMemory.A_EngineStarterChannel), Me)
                    If blTempCtl Is Nothing = False Then
                        blTempCtl.Checked = True
                    End If
                    cboEngineStarterSwitch.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.A_EngineStarterSwitch, clsMemoryBase.SwitchTypes.Normal)
                End If
            Else
                tcCommon.TabPages.Remove(tpEngineStart)
            End If
#End Region
#Region "Needle"
            rcThrottle.Filling = True
            ' Reading the expo value and the triple-rate field is wrapped so that any exception
            ' leaves rcThrottle partly set instead of aborting the whole load. The graph is
            ' redrawn afterwards in either case.
            Try
                rcThrottle.NormalExpoLeftDown = ModelMemory.NormalExpoValue(2, 1)
                ' The throttle curve control is only enabled when bt__TripleRateValue is above -1.
                rcThrottle.Enabled = ModelMemory.bt__TripleRateValue > -1
            Catch
            End Try
            rcThrottle.Filling = False
            rcThrottle.DrawGraph()
            mgA_Needle.Filling = True
            mgA_Needle.ShowAccelerate = True
            ' The half increment is used when brPointFactor is greater than 1.
            mgA_Needle.SetIncResHalf = ModelMemory.brPointFactor > 1
            Dim Pen As New System.Drawing.Pen(System.Drawing.Color.Blue)
            Pen.Width = 2
            Dim Throttle As clsGraphData = New clsGraphData("Needle", Pen)
            Dim collection As clsGraphDataCollection = New clsGraphDataCollection("Needle")
            ' valueArray(4) declares five elements, indices 0 to 4, one per stored needle point.
            Dim valueArray(4) As Single
            For i As Integer = 0 To 4
                valueArray(i) = CType(ModelMemory.A_ThrottleNeedlePoint(i), Single)
            Next
            Throttle.Points = valueArray
            Throttle.ResetFirst = 0
            Throttle.ResetLast = 100
            Throttle.Enabled = ModelMemory.A_ThrottleNeedleEnable
            Throttle.Accel = ModelMemory.A_ThrottleNeedleAccel
            ' The collection holds exactly one graph. GetChanges reads it back as GraphData(0).
            collection.Add((Throttle))
            mgA_Needle.GraphData = collection
            mgA_Needle.Filling = False
#End Region
#Region "Idle Down"
            ' Idle down has no Filling guard of its own here and relies on the page-level Filling
            ' flag.
            A_IdleDown.chkEnable.Checked = ModelMemory.A_IdleDownEnable
            A_IdleDown.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.A_IdleDownSwitch, clsMemoryBase.SwitchTypes.Normal)
            A_IdleDown.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.A_IdleDownSwitch)
            A_IdleDown.nudValue.Value = ModelMemory.A_IdleDownValue
#End Region
#End Region
            ' Snap Roll
#Region "Snap Roll"
            SnapRolls.Filling = True
            SnapRolls.chkSnapRoll.Checked = ModelMemory.A_SnapRollEnable
            ' If A_SnapRollSafety matches none of the three options, no safety radio is changed.
            Select Case ModelMemory.A_SnapRollSafety
                Case clsMemoryBase.SnapRollSafetyOptions.Free
                    SnapRolls.rbSRFree.Checked = True
                Case clsMemoryBase.SnapRollSafetyOptions.Off
                    SnapRolls.rbSROff.Checked = True
                Case clsMemoryBase.SnapRollSafetyOptions.On
                    SnapRolls.rbSROn.Checked = True
            End Select

            Dim tempsr As ucSnapRoll
            Dim temptxtBox As Windows.Forms.NumericUpDown
            ' Looks up four snap-roll panels, SnapRoll1 to SnapRoll4, each with three boxes,
            ' NudSR0 to NudSR2. Panel twoR and box o map to A_SnapRollValue(twoR - 1, o), so
            ' SnapRoll2's NudSR1 shows A_SnapRollValue(1, 1). A panel or box that is not found is
            ' skipped without error.
            For twoR As Integer = 1 To 4
                tempsr = MemHelper.FindControl("SnapRoll" & CStr(twoR), Me)
                For o As Integer = 0 To 2
                    If (tempsr Is Nothing = False) Then
                        temptxtBox = MemHelper.FindControl("NudSR" & CStr(o), tempsr)
                        If (temptxtBox Is Nothing = False) Then
                            temptxtBox.Value = CType(ModelMemory.A_SnapRollValue((twoR - 1), o),
                           Integer)
                        End If
                    End If
                Next
            Next
            ' Each switch picker is enabled according to its own bt field being above -1. Both are
            ' still filled from memory either way.
            SnapRolls.stkSnapRoll1.Enabled = ModelMemory.btA_SnapRollSafety > -1
            SnapRolls.stkSnapRoll2.Enabled = ModelMemory.btA_SnapRollSafetyOn > -1
            SnapRolls.stkSnapRoll1.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.A_SnapRollSwitch1, clsMemoryBase.SwitchTypes.Normal)
            SnapRolls.stkSnapRoll2.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.A_SnapRollSwitch2, clsMemoryBase.SwitchTypes.Normal)
            SnapRolls.Filling = False

#End Region
            'GYRO
#Region "GYRO"
            ' When btA_GyroEnable is -1 the gyro tab is removed and none of the gyro controls are
            ' filled.
            If ModelMemory.btA_GyroEnable > -1 Then
                ctlGyro.Filling = True
                ctlGyro.chkEnable.Checked = ModelMemory.GyroEnable
                ctlGyro(ModelMemory) = False
                ' The two radios are set as complements, so exactly one mode is selected.
                ctlGyro.rbGyro.Checked = ModelMemory.GyroGYMode
                ctlGyro.rbStandard.Checked = Not ModelMemory.GyroGYMode
                ctlGyro.Channel = ModelMemory.GyroChannel
                ctlGyro.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.GyroSwitch, clsMemoryBase.SwitchTypes.Normal)
                ' GyroValuesCount from the memory object sets how many values are copied to the
                ' control.
                For m As Integer = 0 To ModelMemory.GyroValuesCount - 1
                    ctlGyro.GyroValue(m) = ModelMemory.GyroValue(m)
                Next
                ctlGyro.Filling = False
            Else
                tcCommon.TabPages.Remove(tpGyro)
            End If

#End Region
            ' The page-level Filling flag is cleared only on this success path.
            Filling = False
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try
    End Function

  
#Region "Daten zusätzlich in den clsMemoryBase Speicher eintragen"
    ''' <summary>
    ''' Starts from the object returned by the base write-back and adds this page's settings to it.
    ''' The same object is returned, so callers see all changes in one memory object. On an
    ''' exception an error box is shown.
    ''' </summary>
    Friend Overrides Function GetChanges(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As CampEdit.TX.clsMemoryBase

        Try


            ModelMemory = MyBase.GetChanges(ModelMemory)


#Region "Mixes"
#Region "Flaperon"
            ' The enable flag is always stored. The six values are written only while the mix is
            ' checked, so unchecking a mix keeps its last stored values.
            ModelMemory.A_MixEnable(1) = A_Flaperon.chkFlaperon.Checked
            If A_Flaperon.chkFlaperon.Checked = True Then
                ModelMemory.A_MixValue(1, 0, 1) = A_Flaperon.nudFlaperonL1.Value
                ModelMemory.A_MixValue(1, 0, 0) = A_Flaperon.nudFlaperonR1.Value
                ModelMemory.A_MixValue(1, 8, 1) = A_Flaperon.nudFlaperonL2.Value
                ModelMemory.A_MixValue(1, 8, 0) = A_Flaperon.nudFlaperonR2.Value
                ModelMemory.A_MixValue(1, 5, 0) = A_Flaperon.nudFlaperonFlap1.Value
                ModelMemory.A_MixValue(1, 13, 0) = A_Flaperon.nudFlaperonFlap2.Value
            End If
#End Region
#Region "Aileron Diff"
            ModelMemory.A_MixEnable(2) = A_AilDif.chkAilDiff.Checked
            If A_AilDif.chkAilDiff.Checked = True Then
                ModelMemory.A_MixValue(2, 0, 1) = A_AilDif.nudAilDiffL1.Value
                ModelMemory.A_MixValue(2, 0, 0) = A_AilDif.nudAilDiffR1.Value
                ModelMemory.A_MixValue(2, 8, 1) = A_AilDif.nudAilDiffL2.Value
                ModelMemory.A_MixValue(2, 8, 0) = A_AilDif.nudAilDiffR2.Value
                If ModelMemory.btA_AileronDiffFlapCh > -1 Then
                    ' Stored as a Boolean from the selector: index 1 gives True and index 0 gives
                    ' False. It is only written when btA_AileronDiffFlapCh is above -1, matching
                    ' the load.
                    ModelMemory.A_AilDifFlapChannel = A_AilDif.dudAilDiffFlapChan.SelectedIndex = 1
                End If
            End If
#End Region
#Region "Elevon"
            ModelMemory.A_MixEnable(4) = A_Elevon.chkElevon.Checked
            If A_Elevon.chkElevon.Checked = True Then
                ModelMemory.A_MixValue(4, 0, 1) = A_Elevon.nudElevonL1.Value
                ModelMemory.A_MixValue(4, 0, 0) = A_Elevon.nudElevonR1.Value
                ModelMemory.A_MixValue(4, 8, 1) = A_Elevon.nudElevonL2.Value
                ModelMemory.A_MixValue(4, 8, 0) = A_Elevon.nudElevonR2.Value
                ModelMemory.A_MixValue(4, 1, 0) = A_Elevon.nudElevonEle1.Value
                ModelMemory.A_MixValue(4, 9, 0) = A_Elevon.nudElevonEle2.Value
            End If
#End Region
#Region "VTail"
            ModelMemory.A_MixEnable(8) = A_VTail.chkVTail.Checked
            If A_VTail.chkVTail.Checked = True Then
                ModelMemory.A_MixValue(8, 1, 0) = A_VTail.nudVTailEle1.Value
                ModelMemory.A_MixValue(8, 9, 0) = A_VTail.nudVTailEle2.Value
                ModelMemory.A_MixValue(8, 3, 0) = A_VTail.nudVTailRud1.Value
                ModelMemory.A_MixValue(8, 10, 0) = A_VTail.nudVTailRud2.Value
            End If
#End Region
#Region "Ailevator"
            ModelMemory.A_MixEnable(16) = A_Ailevator.chkAilevator.Checked
            If A_Ailevator.chkAilevator.Checked = True Then
                ModelMemory.A_MixValue(16, 11, 0) = A_Ailevator.nudAilevatorAil3.Value
                ModelMemory.A_MixValue(16, 12, 0) = A_Ailevator.nudAilevatorAil4.Value
                ModelMemory.A_MixValue(16, 1, 0) = A_Ailevator.nudAilevatorEle1.Value
                ModelMemory.A_MixValue(16, 9, 0) = A_Ailevator.nudAilevatorEle2.Value
            End If
#End Region
#Region "EleToFlap"
            ModelMemory.A_MixEnable(64) = A_EleToFlap.chkEle2Flap.Checked
            If A_EleToFlap.chkEle2Flap.Checked = True Then
                ModelMemory.A_MixValue(64, 1, 1) = A_EleToFlap.nudEle2FlapUp.Value
                ModelMemory.A_MixValue(64, 1, 0) = A_EleToFlap.nudEle2FlapDown.Value
                If ModelMemory.btA_EleToFlpSwitch > -1 Then
                    ' Switch name and position text are turned back into a single switch value
                    ' with the Normal switch type. The same pattern is used for throttle cut and
                    ' idle down.
                    ModelMemory.A_EleToFlpSwitch = ModelMemory.GetSwitchValue(A_EleToFlap.stkEle2Flap.Switch, A_EleToFlap.stkEle2Flap.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                End If

            End If
#End Region
#Region "FlapTrim"
            ModelMemory.A_MixEnable(128) = A_FlapTrim.chkFlapTrim.Checked
            If A_FlapTrim.chkFlapTrim.Checked = True Then
                ModelMemory.A_MixValue(128, 5, 0) = A_FlapTrim.nudFlapTrim.Value
            End If
#End Region
#Region "AirBrake"
            ModelMemory.A_MixEnable(32) = A_AirBrake.chkAirBrake.Checked
            If A_AirBrake.chkAirBrake.Checked = True Then
                ModelMemory.A_MixValue(32, 0, 0) = A_AirBrake.nudAirBrakeAIl1.Value
                ModelMemory.A_MixValue(32, 8, 0) = A_AirBrake.nudAirBrakeAil2.Value
                ModelMemory.A_MixValue(32, 1, 0) = A_AirBrake.nudAirBrakeEle.Value
                ModelMemory.A_MixValue(32, 5, 0) = A_AirBrake.nudAirBrakeFlap.Value

                ' The delay, linear flag and stick position are saved together with the mix
                ' values, and only while air brake is checked.
                ModelMemory.A_AirBrakeEleDelay = A_AirBrake.nudAirBrakeDelayEle.Value
                ModelMemory.A_AirBrakeLinear = A_AirBrake.rbAirBrakeLinear.Checked
                ModelMemory.A_AirBrakeStickPos = A_AirBrake.nudAirbrakeLinear.Value
            End If
#End Region
#End Region
            ' Throttle
#Region "Throttle"
#Region "Throttle Cut"
            ModelMemory.ThrottleCutEnable = A_ThrottleCut.chkEnable.Checked
            If ModelMemory.ThrottleCutEnable = True Then
                ModelMemory.ThrottleCutSwitch = ModelMemory.GetSwitchValue(A_ThrottleCut.Switch.Switch, A_ThrottleCut.Switch.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                ' The stick position is compared after conversion to Byte and written only when it
                ' differs from the stored value.
                If ModelMemory.ThrottleCutStickPosition <> CByte(A_ThrottleCut.Switch.StickPos) Then
                    ModelMemory.ThrottleCutStickPosition = A_ThrottleCut.Switch.StickPos
                End If
                ModelMemory.ThrottleCutOffset = A_ThrottleCut.nudValue.Value
            End If
#End Region
#Region "Throttle Delay"
            ModelMemory.A_ThrottleDelayEnable = chkThrottleDelayEnable.Checked
            If ModelMemory.A_ThrottleDelayEnable = True Then
                ModelMemory.A_ThrottleDelayValue = nudThrottleDelay.Value
            End If
#End Region
#Region "EngineStarter"
            ' Scans radios rbEGS0 to rbEGS7 and stores the first checked index. If none is checked
            ' or found, A_EngineStarterChannel keeps its old value.
            If ModelMemory.blHasEngineStarter = True Then
                For ckin As Integer = 0 To 7
                    Dim blTempCtl As Windows.Forms.RadioButton = MemHelper.FindControl("rbEGS" & CStr(ckin), Me)
                    If blTempCtl Is Nothing = False AndAlso blTempCtl.Checked = True Then
                        ModelMemory.A_EngineStarterChannel = ckin
                        Exit For
                    End If
                Next
            End If
#End Region
#Region "Needle"
            ' The throttle expo value is written back only when DualRateDualValues is True, unlike
            ' the load, which always reads it.
            If ModelMemory.DualRateDualValues = True Then
                ModelMemory.NormalExpoValue(2, 1) = rcThrottle.NormalExpoLeftDown
            End If
            ModelMemory.A_ThrottleNeedleEnable = mgA_Needle.GraphData(0).Enabled
            If ModelMemory.A_ThrottleNeedleEnable = True Then
                ModelMemory.A_ThrottleNeedleAccel = mgA_Needle.GraphData(0).Accel
                ' The number of points written follows the length of ReturnPoints, not a fixed
                ' count of five.
                For i As Integer = 0 To mgA_Needle.GraphData(0).ReturnPoints.Length - 1
                    ModelMemory.A_ThrottleNeedlePoint(i) = mgA_Needle.GraphData(0).ReturnPoints(i)
                Next
            End If
#End Region
#Region "Idle Down"
            ModelMemory.A_IdleDownEnable = A_IdleDown.chkEnable.Checked
            If ModelMemory.A_IdleDownEnable = True Then
                ModelMemory.A_IdleDownSwitch = ModelMemory.GetSwitchValue(A_IdleDown.Switch.Switch, A_IdleDown.Switch.SwitchPos, clsMemoryBase.SwitchTypes.Normal, False)
                ModelMemory.A_IdleDownValue = A_IdleDown.nudValue.Value
            End If
#End Region
#End Region
            ' Snap Roll
#Region "Snap Roll"

            ModelMemory.A_SnapRollEnable = SnapRolls.chkSnapRoll.Checked
            ' Free and Off are tested in turn, and any other state, including no radio checked, is
            ' stored as On.
            If SnapRolls.rbSRFree.Checked Then
                ModelMemory.A_SnapRollSafety = clsMemoryBase.SnapRollSafetyOptions.Free
            ElseIf SnapRolls.rbSROff.Checked = True Then
                ModelMemory.A_SnapRollSafety = clsMemoryBase.SnapRollSafetyOptions.Off
            Else
                ModelMemory.A_SnapRollSafety = clsMemoryBase.SnapRollSafetyOptions.On
            End If
            ' Snap-roll values and switches are saved only while snap roll is enabled. The safety
            ' option above is saved in every case.
            If SnapRolls.chkSnapRoll.Checked = True Then
                Dim tempsr As ucSnapRoll
                Dim temptxtBox As Windows.Forms.NumericUpDown
                For twoR As Integer = 1 To 4
                    tempsr = MemHelper.FindControl("SnapRoll" & CStr(twoR), Me)
                    For o As Integer = 0 To 2
                        If (tempsr Is Nothing = False) Then
                            temptxtBox = MemHelper.FindControl("NudSR" & CStr(o), tempsr)
                            If (temptxtBox Is Nothing = False) Then
                                ' Same panel and box mapping as in the load, with each box value
                                ' converted to Int16 for storage.
                                ModelMemory.A_SnapRollValue((twoR - 1), o) = CType(temptxtBox.Value, Int16)
                            End If
                        End If
                    Next
                Next
                ' These switches are converted without a position and with the last argument True,
                ' unlike the other switch conversions on this page.
                ModelMemory.A_SnapRollSwitch1 = CType(ModelMemory.GetSwitchValue(SnapRolls.stkSnapRoll1.Switch, Nothing, clsMemoryBase.SwitchTypes.Normal, True), Integer)
                ModelMemory.A_SnapRollSwitch2 = CType(ModelMemory.GetSwitchValue(SnapRolls.stkSnapRoll2.Switch, Nothing, clsMemoryBase.SwitchTypes.Normal, True), Integer)
            End If
#End Region
            'GYRO
#Region "GYRO"
            ' Gyro settings are written only when btA_GyroEnable is above -1, and the detail
            ' values only while the gyro is enabled.
            If ModelMemory.btA_GyroEnable > -1 Then
                ModelMemory.GyroEnable = ctlGyro.chkEnable.Checked
                If ctlGyro.chkEnable.Checked = True Then
                    ModelMemory.GyroGYMode = ctlGyro.rbGyro.Checked
                    ModelMemory.GyroChannel = ctlGyro.Channel
                    ' Only the switch name is converted, with no position, and the last argument
                    ' is False.
                    ModelMemory.GyroSwitch = ModelMemory.GetSwitchValue(ctlGyro.Switch.Switch, Nothing, clsMemoryBase.SwitchTypes.Normal, False)
                    For m As Integer = 0 To ModelMemory.GyroValuesCount - 1
                        ModelMemory.GyroValue(m) = ctlGyro.GyroValue(m)
                    Next
                End If
            Else
                tcCommon.TabPages.Remove(tpGyro)
            End If
#End Region


            ' Returns the same memory object that the base call returned, now also holding this
            ' page's changes.
            Return ModelMemory
        Catch x As Exception
            MsgBox(x.ToString, MsgBoxStyle.Critical, Errors._Error)
        End Try
    End Function
#End Region
End Class
