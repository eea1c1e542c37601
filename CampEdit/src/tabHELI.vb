''' <summary>
''' Provides the helicopter page of the model editor. FillData copies helicopter settings from a
''' clsMemoryBase into this tab's controls, and GetChanges reads the controls back into a memory
''' object. Both call the base implementation first. GetChanges walks the curve collections that
''' FillData builds and hands to the graph controls, so FillData must have run before it. Optional
''' features are keyed on bt-prefixed values, where -1 marks a feature as absent, so its section is
''' skipped, disabled or its tab page removed. FillData raises Filling on composite controls while
''' it loads them and lowers it afterwards.
''' </summary>
Public Class tabHELI

    ''' <summary>
    ''' Builds the designer controls first and then passes the whole tab to RemoveNAPages. That call
    ''' works on the pages created by InitializeComponent, so it must stay after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        Me.RemoveNAPages(Me)
    End Sub

    ''' <summary>
    ''' Returns False when the base fill fails or any step throws, and True once every section has
    ''' run. Most sections are gated on a bt value being above -1, and the curve loop builds six
    ''' slots: 0 Normal, 1 to 3 idle-ups, 4 the inverted pitch curve and 5 the hold pitch curve.
    ''' </summary>
    Friend Overrides Function FillData(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As Boolean
        ' The base fill runs first; if it fails, no helicopter control is touched.
        If Not MyBase.FillData(ModelMemory) Then Return False
        Try
            'Throttle Cut

            Me.H_ThrottleCut.chkEnable.Checked = ModelMemory.ThrottleCutEnable
            ' A switch is shown as two texts, the switch name from GetTextForSwitchValue and its
            ' position from GetSwitchPositionTextForValue; GetChanges joins them again with
            ' GetSwitchValue.
            Me.H_ThrottleCut.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.ThrottleCutSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
            Me.H_ThrottleCut.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.ThrottleCutSwitch)
            Me.H_ThrottleCut.Switch.StickPos = ModelMemory.ThrottleCutStickPosition
            Me.H_ThrottleCut.nudValue.Value = ModelMemory.ThrottleCutOffset

            'Throttle Hold

            Me.H_ThrottleHold.chkEnable.Checked = ModelMemory.H_IdleUpEnable(5)
            ' Throttle hold shares the idle-up enable array, where slot 5 is its flag. This
            ' matches the Hold pitch curve built for i = 5 and the write-back in GetChanges.
            Me.H_ThrottleHold.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.H_ThrottleHoldSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
            Me.H_ThrottleHold.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.H_ThrottleHoldSwitch)

            Me.H_ThrottleHold.nudValue.Value = ModelMemory.H_ThrottleHoldPosition

            Me.chkRudderOffset.Checked = ModelMemory.H_RudderOFSTEnable
            Me.nudRudderOffset.Value = ModelMemory.H_RudderOFSTValue

            'Hover Throttle
            If ModelMemory.btH_HoverThrottleEnable > -1 Then
                ' Filling stays True until every hover throttle control is loaded. The VR panel is
                ' enabled only when the model also has a hover control value.
                Me.HoverThrottle.Filling = True
                Me.HoverThrottle.chkEnable.Checked = ModelMemory.H_HoverThrottleEnable
                Me.HoverThrottle.nudRate.Value = ModelMemory.H_HoverThrottleRate

                If ModelMemory.btH_HoverThrottleControl > -1 Then
                    Me.HoverThrottle.pnlVR.Enabled = True
                    ' The VR selector is matched by text, so SelectedItem only takes effect when
                    ' the text produced for SwitchTypes.Vr is one of the combo's items.
                    Me.HoverThrottle.cboVR.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.H_HoverThrottleControl, TX.clsMemoryBase.SwitchTypes.Vr)
                    Me.HoverThrottle.chkIdle.Checked = ModelMemory.H_HoverThrottleMode
                End If
                Me.HoverThrottle.Filling = False
            End If

            'Hover Pitch
            If ModelMemory.btH_HoverPitchEnable > -1 Then
                ' Same pattern as hover throttle, using the hover pitch values.
                Me.HoverPitch.Filling = True
                Me.HoverPitch.chkEnable.Checked = ModelMemory.H_HoverPitchEnable
                Me.HoverPitch.nudRate.Value = ModelMemory.H_HoverPitchRate

                If ModelMemory.btH_HoverPitchControl > -1 Then
                    Me.HoverPitch.pnlVR.Enabled = True
                    Me.HoverPitch.cboVR.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.H_HoverPitchControl, TX.clsMemoryBase.SwitchTypes.Vr)
                    Me.HoverPitch.chkIdle.Checked = ModelMemory.H_HoverPitchMode
                End If
                Me.HoverPitch.Filling = False
            End If

            'Swash Aileron to Throttle
            Me.SwashToThrottleMix.Filling = True
            ' The whole mix control is enabled from the presence of its enable value. Its per-slot
            ' values are filled in the curve loop below, which tests this Enabled state.
            Me.SwashToThrottleMix.Enabled = ModelMemory.btH_SwashToThrottleMixEnable > -1
            If Me.SwashToThrottleMix.Enabled Then
                Me.SwashToThrottleMix.chkEnable.Checked = ModelMemory.H_SwashToThrottleMixEnable
            End If
            Me.SwashToThrottleMix.Filling = False

            'Pitch limit
            Me.PitchLimit.Filling = True
            ' The presence of pitch-limit values enables the control; the low and high VR
            ' selectors come from H_PitchLimitControl(False) and H_PitchLimitControl(True).
            Me.PitchLimit.Enabled = ModelMemory.btH_PitchLimitValue > -1
            If Me.PitchLimit.Enabled Then
                Me.PitchLimit.cbSWL.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.H_PitchLimitControl(False), TX.clsMemoryBase.SwitchTypes.Vr)
                Me.PitchLimit.cbSWH.SelectedItem = ModelMemory.GetTextForSwitchValue(ModelMemory.H_PitchLimitControl(True), TX.clsMemoryBase.SwitchTypes.Vr)
            End If
            Me.PitchLimit.Filling = False

            ' Inverted cross is editable only when H_SupportsInverted is set, but its value is
            ' loaded either way.
            Me.gbInvertedCross.Enabled = ModelMemory.H_SupportsInverted
            Me.nudInvertedCross.Value = ModelMemory.H_InvertedCross

            'Pitch/throttle curves
            Dim Colours(5) As Color
            ' One colour per curve slot, indexed by i in the loop below, so the array size must
            ' match the loop bounds.
            Colours(0) = Color.Blue
            Colours(1) = Color.Green
            Colours(2) = Color.Red
            Colours(3) = Color.DarkCyan
            Colours(4) = Color.Purple
            Colours(5) = Color.DarkRed


            ' One collection per graph. Curves are added slot by slot in the loop and handed to
            ' the graph controls afterwards.
            Dim GraphDataT As New clsGraphDataCollection(Words.Throttle)
            Dim GraphDataP As New clsGraphDataCollection(Words.Pitch)
            Dim GraphDataN As New clsGraphDataCollection(Words.Needle)
            Dim GraphDataE As New clsGraphDataCollection(Words.Revo)

            Me.mgThrottleCurve.Filling = True
            Me.mgPitch.Filling = True
            Me.mgH_Needle.Filling = True

            ' Only the needle graph shows acceleration, which each needle curve takes from
            ' H_ThrottleNeedleAccel.
            Me.mgH_Needle.ShowAccelerate = True

            Me.mgRevo.Filling = True

            ' Half-step resolution is switched on for all four graphs when brPointFactor exceeds
            ' 1.
            Me.mgThrottleCurve.SetIncResHalf = ModelMemory.brPointFactor > 1
            Me.mgPitch.SetIncResHalf = ModelMemory.brPointFactor > 1
            Me.mgH_Needle.SetIncResHalf = ModelMemory.brPointFactor > 1
            Me.mgRevo.SetIncResHalf = ModelMemory.brPointFactor > 1

            ' The pitch and throttle graphs each show the other's curves as secondary data, with
            ' check boxes titled using this prefix.
            Me.mgPitch.OtherCheckboxTitlePrefix = "Show"
            Me.mgThrottleCurve.OtherCheckboxTitlePrefix = "Show"

            ' Memory index for the needle and revo curves of the current slot. It starts equal to
            ' i and is lowered for idle-ups when the model lacks the separate idle-up 2 point.
            Dim ThrottleColourC As Integer
            Dim NeedleColourC As Integer

            ' Each slot builds one throttle, pitch, needle and revo curve. Which ones are kept
            ' depends on H_IdleUpCount and the model's features.
            For i As Integer = 0 To 5
                ' Each array holds brIdleUpPointCount points; with a count of 0 the upper bound is
                ' -1 and the arrays are empty.
                Dim ThrotPoints(ModelMemory.brIdleUpPointCount - 1) As Single
                Dim PitchPoints(ModelMemory.brIdleUpPointCount - 1) As Single
                Dim NeedlePoints(ModelMemory.brIdleUpPointCount - 1) As Single
                Dim RevoPoints(ModelMemory.brIdleUpPointCount - 1) As Single

                ' One 2-pixel pen in the slot's colour is shared by all four curves of the slot.
                Dim PenT As New Pen(Colours(i))

                PenT.Width = 2

                Dim gdT1 As New clsGraphData(PenT)
                Dim gdP As New clsGraphData(PenT)
                Dim gdN As New clsGraphData(PenT)
                Dim gdE As New clsGraphData(PenT)

                ThrottleColourC = i
                NeedleColourC = i
                ' Reset ranges are 0 to 100 for throttle, pitch and needle, and -20 to 20 for
                ' revo. The inverted pitch curve reverses its range below.
                gdT1.ResetFirst = 0
                gdP.ResetFirst = 0
                gdT1.ResetLast = 100
                gdP.ResetLast = 100
                gdN.ResetFirst = 0
                gdN.ResetLast = 100
                gdE.ResetFirst = -20
                gdE.ResetLast = 20

                ' Only slot 0 names all four curves; slots 4 and 5 name just the pitch curve.
                Select Case i
                    Case 0
                        gdT1.Name = Words.Normal
                        gdP.Name = Words.Normal
                        gdN.Name = Words.Normal
                        gdE.Name = Words.Normal
                    Case 4
                        gdP.Name = Words.Inverted
                        ' The inverted pitch curve runs its reset range from 100 down to 0, the
                        ' reverse of the other pitch curves.
                        gdP.ResetFirst = 100
                        gdP.ResetLast = 0
                    Case 5
                        gdP.Name = "Hold"
                    Case Else
                        gdT1.Name = Words.IdleUp & " " & i
                        gdP.Name = Words.IdleUp & " " & i
                        ' Without a separate idle-up 2 needle point, idle-ups 1 and 2 share needle
                        ' index 1 and later ones move down by one: i = 1 gives 1, i = 2 gives 1, i
                        ' = 3 gives 2. The shared curve is named 1/2, and the i = 2 curve is not
                        ' added to the needle graph below.
                        If ModelMemory.btH_ThrottleNeedlePoint2 = -1 Then
                            'This model deos not have an additional point for idle up 1
                            If ThrottleColourC > 1 Then ThrottleColourC = ThrottleColourC - 1

                            If i = 1 Then
                                gdN.Name = Words.IdleUp & " 1/2"
                            Else
                                gdN.Name = Words.IdleUp & " " & i
                            End If
                        Else
                            gdN.Name = Words.IdleUp & " " & ThrottleColourC
                        End If
                        ' Same collapse for the revo curves, keyed on btH_RevoPointIdle2 and
                        ' tracked in NeedleColourC.
                        If ModelMemory.btH_RevoPointIdle2 = -1 Then
                            'This model deos not have an additional point for idle up 1
                            If NeedleColourC > 1 Then NeedleColourC = NeedleColourC - 1

                            If i = 1 Then
                                gdE.Name = "Idle Up 1/2"
                            Else
                                gdE.Name = "Idle Up " & i
                            End If
                        Else
                            gdE.Name = "Idle Up " & NeedleColourC
                        End If
                End Select
                ' IdleUp records the memory index each curve is written back to in GetChanges.
                ' That is the slot for throttle and pitch, and the possibly collapsed index for
                ' needle and revo.
                gdT1.IdleUp = i
                gdP.IdleUp = i
                gdN.IdleUp = ThrottleColourC
                gdE.IdleUp = NeedleColourC
                ' Points are read with the same indices, so a collapsed needle or revo curve shows
                ' the shared idle-up 1 data.
                For p As Integer = 0 To ModelMemory.brIdleUpPointCount - 1
                    ThrotPoints(p) = ModelMemory.H_IdleUpPoint(i, p)
                    PitchPoints(p) = ModelMemory.H_PitchPoint(i, p)
                    NeedlePoints(p) = ModelMemory.H_ThrottleNeedlePoint(ThrottleColourC, p)
                    RevoPoints(p) = ModelMemory.H_RevoPoint(NeedleColourC, p)
                Next

                gdT1.Points = ThrotPoints
                gdP.Points = PitchPoints
                gdN.Points = NeedlePoints
                gdE.Points = RevoPoints

                ' The Normal throttle and pitch curves cannot be disabled; every needle and revo
                ' curve can.
                gdT1.CanDisable = (i <> 0)
                gdP.CanDisable = (i <> 0)
                gdN.CanDisable = True
                gdE.CanDisable = True
                ' Throttle and pitch curves take their slot's idle-up enable, while all needle
                ' curves share one model-wide enable and all revo curves another.
                gdT1.Enabled = ModelMemory.H_IdleUpEnable(i)
                gdP.Enabled = ModelMemory.H_IdleUpEnable(i)
                gdN.Enabled = ModelMemory.H_ThrottleNeedleEnable
                gdN.Accel = ModelMemory.H_ThrottleNeedleAccel(ThrottleColourC)
                gdE.Enabled = ModelMemory.H_RevoEnable

                ' Throttle, needle and revo curves are kept only for slots up to H_IdleUpCount,
                ' never for hold. Example with H_IdleUpCount = 3 and no idle-up 2 needle point:
                ' needle curves for slots 0, 1 and 3 are added, with memory indices 0, 1 and 2.
                If i <> 5 AndAlso i <= ModelMemory.H_IdleUpCount Then
                    GraphDataT.Add(gdT1)
                    If i < 2 Or i > 2 Or (i = 2 And ModelMemory.btH_ThrottleNeedlePoint2 > -1) Then
                        GraphDataN.Add(gdN)
                    End If

                    If i < 2 Or i > 2 Or (i = 2 And ModelMemory.btH_RevoPointIdle2 > -1) Then
                        GraphDataE.Add(gdE)
                    End If
                End If

                ' Pitch curves are kept for every slot up to H_IdleUpCount except 4, always for
                ' hold, and for slot 4 only when H_SupportsInverted is set. And binds tighter than
                ' OrElse, which gives this grouping.
                If i <> 4 And (i <= ModelMemory.H_IdleUpCount Or i = 5) OrElse i = 4 And ModelMemory.H_SupportsInverted Then
                    GraphDataP.Add(gdP)
                End If

                'Other things

                If Me.SwashToThrottleMix.Enabled Then
                    ' Mix controls are found by the names nud0, nud1 and so on, and a missing
                    ' control is skipped. The stored value is halved for display, so a stored 30
                    ' shows as 15; GetChanges doubles it back.
                    Dim nud As NumericUpDown = CType(MemHelper.FindControl("nud" & i, Me.SwashToThrottleMix), NumericUpDown)
                    If Not nud Is Nothing Then
                        nud.Value = ModelMemory.H_SwashToThrottleValue(i) / 2
                    End If
                End If

                If Me.PitchLimit.Enabled Then
                    ' Pitch-limit controls are named nudL, nudH, ManL and ManH plus the slot
                    ' number. The empty Catch blocks leave a NumericUpDown unchanged when the
                    ' stored value is outside its range, so one such value does not end the whole
                    ' fill.
                    Dim nud As NumericUpDown = CType(MemHelper.FindControl("nudL" & i, Me.PitchLimit), NumericUpDown)
                    Try
                        If Not nud Is Nothing Then
                            nud.Value = ModelMemory.H_PitchLimitValue(i, False)
                        End If
                    Catch
                    End Try
                    nud = CType(MemHelper.FindControl("nudH" & i, Me.PitchLimit), NumericUpDown)
                    Try

                        If Not nud Is Nothing Then
                            nud.Value = ModelMemory.H_PitchLimitValue(i, True)
                        End If
                    Catch
                    End Try

                    Dim chk As CheckBox = CType(MemHelper.FindControl("ManL" & i, Me.PitchLimit), CheckBox)
                    If Not chk Is Nothing Then
                        chk.Checked = ModelMemory.H_PitchLimitAdjustMode(i, False)
                    End If
                    chk = CType(MemHelper.FindControl("ManH" & i, Me.PitchLimit), CheckBox)
                    If Not chk Is Nothing Then
                        chk.Checked = ModelMemory.H_PitchLimitAdjustMode(i, True)
                    End If
                End If
            Next

            ' Each throttle and pitch collection is given to two graphs, as main data on one and
            ' other data on the other, so both show the same curve objects.
            Me.mgThrottleCurve.GraphData = GraphDataT
            Me.mgThrottleCurve.OtherGraphData = GraphDataP
            Me.mgPitch.OtherGraphData = GraphDataT
            Me.mgPitch.GraphData = GraphDataP
            Me.mgH_Needle.GraphData = GraphDataN
            ' The revo collection's minimum is set to -100 before the collection is assigned.
            GraphDataE.Min = -100
            Me.mgRevo.GraphData = GraphDataE
            Me.mgThrottleCurve.Filling = False
            Me.mgPitch.Filling = False
            Me.mgH_Needle.Filling = False
            Me.mgRevo.Filling = False


            Me.SwashToThrottleMix.Filling = False
            Me.PitchLimit.Filling = False

            'Swash AFR
            If ModelMemory.btH_SwashAFR > -1 Then
                ' Swash AFR needs both its value and a ModelTypeValue above 129; the field
                ' nudSwashAFR1 also needs a value above 130. The three values are found by the
                ' names nudSwashAFR0 to nudSwashAFR2.
                If ModelMemory.ModelTypeValue > 129 Then
                    Me.gbSwashAFR.Enabled = True
                    Me.nudSwashAFR1.Enabled = If(ModelMemory.ModelTypeValue > 130, True, False)
                    For i As Integer = 0 To 2
                        Dim nud As NumericUpDown = DirectCast(MemHelper.FindControl("nudSwashAFR" & i, Me), NumericUpDown)
                        If Not nud Is Nothing Then
                            nud.Value = ModelMemory.H_SwashAFR(CByte(i))
                        End If
                    Next
                Else
                    Me.gbSwashAFR.Enabled = False
                End If
            End If

            'Governor
            If ModelMemory.btH_GovEnable > -1 Then
                Me.Governor.Filling = True
                ' InitSwitches receives the memory object before any governor value is set.
                Me.Governor.InitSwitches(ModelMemory)
                Me.Governor.chkGovEnable.Checked = ModelMemory.H_GovEnable
                ' Index 1 of dudLimit means limit on, while dudChannel works the other way round,
                ' with index 0 meaning H_GovChannel8 is set. GetChanges uses the same mapping.
                If ModelMemory.H_GovLimit Then Me.Governor.dudLimit.SelectedIndex = 1 Else Me.Governor.dudLimit.SelectedIndex = 0
                If ModelMemory.H_GovChannel8 Then Me.Governor.dudChannel.SelectedIndex = 0 Else Me.Governor.dudChannel.SelectedIndex = 1
                Me.Governor.scSwitch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.H_GovSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
                Me.Governor.scCutSwitch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.H_GovCutSwitch, TX.clsMemoryBase.SwitchTypes.Normal)

                For i As Integer = 0 To 4
                    ' The five governor values pass through the control's default indexed
                    ' property.
                    Me.Governor(i) = ModelMemory.H_GovValue(i)
                Next
                Me.Governor.Filling = False
            Else
                Me.Governor.Enabled = False
            End If

            'Heli Offset
            If ModelMemory.btH_OffsetEnable > -1 Then
                ' Without an offset value the control is disabled rather than removed.
                Me.HeliOffset.InitSwitches(ModelMemory)
                Me.HeliOffset.chkOffsetEnable.Checked = ModelMemory.H_OffsetEnable
            Else
                Me.HeliOffset.Enabled = False
            End If

            'Heli Delay
            If ModelMemory.btH_DelayValueAileron > -1 Then
                ' Each delay value is set inside an empty Catch, so a value outside the control's
                ' range leaves the field unchanged. The aileron value decides the whole group, and
                ' the other fields are enabled one by one as their values exist.
                Try
                    Me.HeliDelay.nudAileron.Value = ModelMemory.H_DelayValueAileron
                Catch
                End Try
                Me.HeliDelay.nudAileron.Enabled = True
                If ModelMemory.btH_DelayValueElevator > -1 Then
                    Try
                        Me.HeliDelay.nudElevator.Value = ModelMemory.H_DelayValueElevator
                    Catch
                    End Try
                    Me.HeliDelay.nudElevator.Enabled = True
                End If
                If ModelMemory.btH_DelayValueRudder > -1 Then
                    Try
                        Me.HeliDelay.nudRudder.Value = ModelMemory.H_DelayValueRudder
                    Catch
                    End Try
                    Me.HeliDelay.nudRudder.Enabled = True
                End If
                If ModelMemory.btH_DelayValueThrottle > -1 Then
                    Try
                        Me.HeliDelay.nudThrottle.Value = ModelMemory.H_DelayValueThrottle
                    Catch
                    End Try
                    Me.HeliDelay.nudThrottle.Enabled = True
                End If
                If ModelMemory.btH_DelayValuePitch > -1 Then
                    Try
                        Me.HeliDelay.nudPitch.Value = ModelMemory.H_DelayValuePitch
                    Catch
                    End Try
                    Me.HeliDelay.nudPitch.Enabled = True
                End If
            Else
                Me.HeliDelay.Enabled = False
            End If

            'Gyro
            If ModelMemory.btH_GyroEnable > -1 Then
                Me.ctlGyro.Filling = True
                ' Gyro values are copied for GyroValuesCount entries. A model without the gyro
                ' enable loses the gyro tab page altogether.
                Me.ctlGyro.chkEnable.Checked = ModelMemory.GyroEnable
                Me.ctlGyro(ModelMemory) = True
                Me.ctlGyro.rbGyro.Checked = ModelMemory.GyroGYMode
                Me.ctlGyro.rbStandard.Checked = Not ModelMemory.GyroGYMode
                Me.ctlGyro.Channel = ModelMemory.GyroChannel
                Me.ctlGyro.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.GyroSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
                For x As Integer = 0 To ModelMemory.GyroValuesCount - 1
                    Me.ctlGyro.GyroValue(x) = ModelMemory.GyroValue(x)
                Next
                Me.ctlGyro.Filling = False
            Else
                Me.tcCommon.TabPages.Remove(Me.tpGyro)
            End If

            Return True
        Catch ex As Exception
            ' Any exception ends the fill with a message and False, and controls already set keep
            ' their new values.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the controls back into the memory object returned by the base call and returns that
    ''' object. On an exception the error is shown; that path returns no value, so the caller
    ''' receives Nothing.
    ''' </summary>
    Friend Overloads Overrides Function GetChanges(ByVal ModelMemory As TX.clsMemoryBase) As TX.clsMemoryBase
        Try
            ' The base may return a different object, so everything after this works on the
            ' returned one.
            ModelMemory = MyBase.GetChanges(ModelMemory)
            ' The throttle hold enable goes to idle-up slot 5, as in FillData.
            ModelMemory.H_IdleUpEnable(5) = Me.H_ThrottleHold.chkEnable.Checked
            ModelMemory.H_ThrottleHoldSwitch = ModelMemory.GetSwitchValue(Me.H_ThrottleHold.Switch.Switch, Me.H_ThrottleHold.Switch.SwitchPos, TX.clsMemoryBase.SwitchTypes.Normal, False)
            ModelMemory.H_ThrottleHoldPosition = Convert.ToInt16(Me.H_ThrottleHold.nudValue.Value)

            'Hover Throttle
            ModelMemory.H_HoverThrottleEnable = Me.HoverThrottle.chkEnable.Checked
            ' Rate, control and mode are written only when hover throttle is on; when it is off,
            ' the earlier values stay in memory.
            If ModelMemory.H_HoverThrottleEnable Then
                ModelMemory.H_HoverThrottleRate = Convert.ToInt16(Me.HoverThrottle.nudRate.Value)
                ModelMemory.H_HoverThrottleControl = ModelMemory.GetSwitchValue(Me.HoverThrottle.cboVR.SelectedItem, Nothing, TX.clsMemoryBase.SwitchTypes.Vr, False)
                ModelMemory.H_HoverThrottleMode = Me.HoverThrottle.chkIdle.Checked
            End If

            'Hover Pitch
            ModelMemory.H_HoverPitchEnable = Me.HoverPitch.chkEnable.Checked
            If ModelMemory.H_HoverPitchEnable Then
                ModelMemory.H_HoverPitchRate = Convert.ToInt16(Me.HoverPitch.nudRate.Value)
                ModelMemory.H_HoverPitchControl = ModelMemory.GetSwitchValue(Me.HoverPitch.cboVR.SelectedItem, Nothing, TX.clsMemoryBase.SwitchTypes.Vr, False)
                ModelMemory.H_HoverPitchMode = Me.HoverPitch.chkIdle.Checked
            End If

            'Swash Aileron to Throttle
            If Me.SwashToThrottleMix.Enabled Then
                ModelMemory.H_SwashToThrottleMixEnable = Me.SwashToThrottleMix.chkEnable.Checked
            End If

            Dim idx As Integer
            Dim gd As clsGraphData

            ' Each curve writes back to the index stored in IdleUp during FillData, for as many
            ' points as ReturnPoints holds. Only curves present in the collection are written, so
            ' skipped slots keep their memory values.
            For Each gd In Me.mgThrottleCurve.GraphData
                For rp As Integer = 0 To gd.ReturnPoints.Length - 1
                    ModelMemory.H_IdleUpPoint(gd.IdleUp, rp) = gd.ReturnPoints(rp)
                Next

                ' Idle-up enables are taken from the throttle curves only; the pitch curves write
                ' none.
                ModelMemory.H_IdleUpEnable(gd.IdleUp) = gd.Enabled
            Next

            For Each gd In Me.mgPitch.GraphData

                For rp As Integer = 0 To gd.ReturnPoints.Length - 1
                    ModelMemory.H_PitchPoint(gd.IdleUp, rp) = gd.ReturnPoints(rp)
                Next
            Next

            For Each gd In Me.mgH_Needle.GraphData

                For rp As Integer = 0 To gd.ReturnPoints.Length - 1
                    ModelMemory.H_ThrottleNeedlePoint(gd.IdleUp, rp) = gd.ReturnPoints(rp)
                Next
                ' The needle enable is model-wide, so only the index-0 curve sets it. Acceleration
                ' is stored per index as a byte.
                If gd.IdleUp = 0 Then
                    ModelMemory.H_ThrottleNeedleEnable = gd.Enabled
                End If

                ModelMemory.H_ThrottleNeedleAccel(gd.IdleUp) = CByte(gd.Accel)
            Next

            For Each gd In Me.mgRevo.GraphData
                For rp As Integer = 0 To gd.ReturnPoints.Length - 1
                    ModelMemory.H_RevoPoint(gd.IdleUp, rp) = gd.ReturnPoints(rp)
                Next
                ' Same rule for the model-wide revo enable.
                If gd.IdleUp = 0 Then
                    ModelMemory.H_RevoEnable = gd.Enabled
                End If
            Next


            ' Slot count for the per-slot controls is H_IdleUpCount, plus one with inverted
            ' support. Example: 3 idle-ups with inverted support gives slots 0 to 4, and controls
            ' for slot 5 are not read back.
            idx = ModelMemory.H_IdleUpCount
            If ModelMemory.H_SupportsInverted Then idx = idx + 1
            For i As Integer = 0 To idx
                If Me.SwashToThrottleMix.Enabled Then
                    Dim nud As NumericUpDown = CType(MemHelper.FindControl("nud" & i, Me.SwashToThrottleMix), NumericUpDown)
                    If Not nud Is Nothing Then
                        ' Doubled to undo the halving in FillData. Convert.ToByte throws when the
                        ' result is outside 0 to 255, which sends GetChanges to its Catch.
                        ModelMemory.H_SwashToThrottleValue(i) = Convert.ToByte(nud.Value * 2)
                    End If
                End If

                If Me.PitchLimit.Enabled Then
                    Dim nud As NumericUpDown = CType(MemHelper.FindControl("nudL" & i, Me.PitchLimit), NumericUpDown)
                    If Not nud Is Nothing Then
                        ModelMemory.H_PitchLimitValue(i, False) = Convert.ToByte(nud.Value)
                    End If
                    nud = CType(MemHelper.FindControl("nudH" & i, Me.PitchLimit), NumericUpDown)
                    If Not nud Is Nothing Then
                        ModelMemory.H_PitchLimitValue(i, True) = Convert.ToByte(nud.Value)
                    End If

                    Dim chk As CheckBox = CType(MemHelper.FindControl("ManL" & i, Me.PitchLimit), CheckBox)
                    If Not chk Is Nothing Then
                        ModelMemory.H_PitchLimitAdjustMode(i, False) = chk.Checked
                    End If
                    chk = CType(MemHelper.FindControl("ManH" & i, Me.PitchLimit), CheckBox)
                    If Not chk Is Nothing Then
                        ModelMemory.H_PitchLimitAdjustMode(i, True) = chk.Checked
                    End If
                End If
            Next

            If Me.PitchLimit.Enabled Then
                ' The low and high VR selectors are turned back into switch values with
                ' SwitchTypes.Vr.
                ModelMemory.H_PitchLimitControl(False) = ModelMemory.GetSwitchValue(Me.PitchLimit.cbSWL.SelectedItem, Nothing, TX.clsMemoryBase.SwitchTypes.Vr, False)
                ModelMemory.H_PitchLimitControl(True) = ModelMemory.GetSwitchValue(Me.PitchLimit.cbSWH.SelectedItem, Nothing, TX.clsMemoryBase.SwitchTypes.Vr, False)
            End If

            ModelMemory.ThrottleCutEnable = Me.H_ThrottleCut.chkEnable.Checked
            ' Switch, stick position and offset are written only when throttle cut is on, and the
            ' stick position only when it differs from the stored one.
            If ModelMemory.ThrottleCutEnable Then
                ModelMemory.ThrottleCutSwitch = ModelMemory.GetSwitchValue(Me.H_ThrottleCut.Switch.Switch, Me.H_ThrottleCut.Switch.SwitchPos, TX.clsMemoryBase.SwitchTypes.Normal, False)
                If Me.H_ThrottleCut.Switch.StickPos <> ModelMemory.ThrottleCutStickPosition Then ModelMemory.ThrottleCutStickPosition = Convert.ToByte(Me.H_ThrottleCut.Switch.StickPos)
                ModelMemory.ThrottleCutOffset = Convert.ToInt16(Me.H_ThrottleCut.nudValue.Value)
            End If

            'Rudder Offset
            ModelMemory.H_RudderOFSTEnable = Me.chkRudderOffset.Checked
            If ModelMemory.H_RudderOFSTEnable Then
                ModelMemory.H_RudderOFSTValue = Convert.ToInt16(Me.nudRudderOffset.Value)
            End If

            ' Inverted cross is always written, even when its group is disabled.
            ModelMemory.H_InvertedCross = Convert.ToByte(Me.nudInvertedCross.Value)

            'Swash AFR 
            If ModelMemory.btH_SwashAFR > -1 AndAlso ModelMemory.ModelTypeValue > 129 Then
                For i As Integer = 0 To 2
                    Dim nud As NumericUpDown = DirectCast(MemHelper.FindControl("nudSwashAFR" & i, Me), NumericUpDown)
                    If Not nud Is Nothing Then
                        ModelMemory.H_SwashAFR(CByte(i)) = Convert.ToInt16(nud.Value)
                    End If
                Next
            End If

            'Governor
            If ModelMemory.btH_GovEnable > -1 Then
                ModelMemory.H_GovEnable = Me.Governor.chkGovEnable.Checked
                If ModelMemory.H_GovEnable Then
                    ' Limit and channel use the same index mapping as FillData. Unlike the other
                    ' switches written here, the governor switches pass True as the last
                    ' GetSwitchValue argument.
                    ModelMemory.H_GovLimit = Me.Governor.dudLimit.SelectedIndex = 1
                    ModelMemory.H_GovChannel8 = Me.Governor.dudChannel.SelectedIndex = 0
                    ModelMemory.H_GovSwitch = ModelMemory.GetSwitchValue(Me.Governor.scSwitch.Switch, Nothing, TX.clsMemoryBase.SwitchTypes.Normal, True)
                    ModelMemory.H_GovCutSwitch = ModelMemory.GetSwitchValue(Me.Governor.scCutSwitch.Switch, Nothing, TX.clsMemoryBase.SwitchTypes.Normal, True)
                    For i As Integer = 0 To 4
                        ModelMemory.H_GovValue(i) = Convert.ToByte(Me.Governor(i))
                    Next
                End If
            End If

            'Heli Offset
            ModelMemory.H_OffsetEnable = Me.HeliOffset.chkOffsetEnable.Checked
            ' UpdateMemory takes no argument, so it works from HeliOffset's own state; it runs
            ' only when the offset is enabled.
            If Me.HeliOffset.chkOffsetEnable.Checked Then
                Me.HeliOffset.UpdateMemory()
            End If

            'Heli Delay
            If ModelMemory.btH_DelayValueAileron > -1 Then
                ' Each delay is written whenever its value exists in the model, whether or not its
                ' field was enabled by FillData.
                ModelMemory.H_DelayValueAileron = Convert.ToByte(Me.HeliDelay.nudAileron.Value)
            End If
            If ModelMemory.btH_DelayValueElevator > -1 Then
                ModelMemory.H_DelayValueElevator = Convert.ToByte(Me.HeliDelay.nudElevator.Value)
            End If
            If ModelMemory.btH_DelayValueRudder > -1 Then
                ModelMemory.H_DelayValueRudder = Convert.ToByte(Me.HeliDelay.nudRudder.Value)
            End If
            If ModelMemory.btH_DelayValueThrottle > -1 Then
                ModelMemory.H_DelayValueThrottle = Convert.ToByte(Me.HeliDelay.nudThrottle.Value)
            End If
            If ModelMemory.btH_DelayValuePitch > -1 Then
                ModelMemory.H_DelayValuePitch = Convert.ToByte(Me.HeliDelay.nudPitch.Value)
            End If

            'Gyro
            If ModelMemory.btH_GyroEnable > -1 Then
                ' Gyro mode, channel, switch and values are written only when the gyro is enabled;
                ' GyroGYMode follows the rbGyro button.
                ModelMemory.GyroEnable = Me.ctlGyro.chkEnable.Checked
                If Me.ctlGyro.chkEnable.Checked Then
                    ModelMemory.GyroGYMode = Me.ctlGyro.rbGyro.Checked
                    ModelMemory.GyroChannel = Convert.ToByte(Me.ctlGyro.Channel)
                    ModelMemory.GyroSwitch = ModelMemory.GetSwitchValue(Me.ctlGyro.Switch.Switch, Nothing, TX.clsMemoryBase.SwitchTypes.Normal, False)
                    For x As Integer = 0 To ModelMemory.GyroValuesCount - 1
                        ModelMemory.GyroValue(x) = Convert.ToByte(Me.ctlGyro.GyroValue(x))
                    Next
                End If
            Else
                ' GetChanges also removes the gyro page when the model has no gyro enable, as
                ' FillData does.
                Me.tcCommon.TabPages.Remove(Me.tpGyro)
            End If

            Return ModelMemory
        Catch ex As Exception
            ' The message is shown as critical, and the function then ends without a return value.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, Errors._Error)
        End Try
    End Function

End Class
