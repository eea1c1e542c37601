' Lays out the tab's illustration panels, fills its switch and dial selectors from a model memory,
' and reacts to edits on the three glider setups. DisplayImages sizes each picture to the room
' left beside or below its settings group, and only shows it when there is room. FillCombos first
' gives every switch control the same model memory and then builds its item list. The glider
' handlers mark the tab dirty on any edit, and keep the G1 flaperon, aileron differential and
' elevon options from being on together.
Imports CampEdit.TX
Partial Public Class TabCommon
    Inherits CampEdit.ucBase

    Public Delegate Sub SelectedIndexChangedEventHandler(sender As Object, index As Integer)

    ''' <summary>
    ''' Sizes and shows the pictures when Constants.ShowImages is set, and otherwise hides them all.
    ''' Each picture gets the width or height left after its settings group plus a margin. It is
    ''' shown only when that space is positive, so a visible picture never has a negative size.
    ''' </summary>
    Public Sub DisplayImages()
        ' Control pictures
        If Constants.ShowImages Then
            ' These two are switched purely on a fixed control height, with no resizing. For
            ' example, picH_Throttle appears only once the tab is taller than 600.
            picH_Throttle.Visible = Me.Height > 600
            pnlServoPic.Visible = Me.Height > 520

            ' Example: with gbEngineStarter 400 wide and the tab 450 wide, the width becomes 20
            ' but the picture stays hidden because 450 is not above 480. At 600 wide it is 170
            ' wide and visible.
            picEngine.Width = Me.Width - gbEngineStarter.Width - 30
            picEngine.Visible = Me.Width > gbEngineStarter.Width + 80

            picDial.Width = Me.Width - pnlGeneral.Width - 30
            picDial.Visible = Me.Width > pnlGeneral.Width + 30

            pnlGyroPic.Width = Me.Width - ctlGyro.Width - 30
            pnlGyroPic.Visible = Me.Width > ctlGyro.Width + 30

            pnlFSPic.Width = Me.Width - pnlFailSafe.Width - 30
            pnlFSPic.Visible = Me.Width > pnlFailSafe.Width + 30

            pnlAdvPic.Visible = Me.Height > pnlAdvanced.Height + 30
            pnlAdvPic.Height = Me.Height - pnlAdvanced.Height - 30
            pnlMixesPic.Visible = Me.Height > pnlMixes.Height + 30
            pnlMixesPic.Height = Me.Height - pnlMixes.Height - 30
            pnlSRPic.Visible = Me.Height > SnapRolls.Height + 40
            pnlSRPic.Height = Me.Height - SnapRolls.Height - 40
            pnlGliderPic.Visible = Me.Height > pnlGlider1Flap.Height + 30
            pnlGliderPic.Height = Me.Height - pnlGlider1Flap.Height - 30

            ' Unlike the others, both Campac pictures are always shown when images are on. Their
            ' heights are not guarded by a visibility test.
            picCampac.Height = Me.Height - 300
            picCampac.Visible = True
            picCampac2.Height = Me.Height - pnlA_Throttle.Height - 30
            picCampac2.Visible = True
        Else
            ' Only visibility is reset here. Sizes keep whatever the last ShowImages pass gave
            ' them.
            picEngine.Visible = False
            picH_Throttle.Visible = False
            pnlServoPic.Visible = False
            picDial.Visible = False
            pnlAdvPic.Visible = False
            pnlMixesPic.Visible = False
            pnlSRPic.Visible = False
            pnlGliderPic.Visible = False
            pnlGyroPic.Visible = False
            pnlFSPic.Visible = False
            picCampac.Visible = False
            picCampac2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Gives every stick and switch sub-control the model memory, then fills each selector list.
    ''' </summary>
    Private Sub FillCombos(ModelMemory As clsMemoryBase)
        ' First set all ModelMemorys
        A_ThrottleCut.Switch.ModelMemory = ModelMemory
        H_ThrottleCut.Switch.ModelMemory = ModelMemory
        A_IdleDown.Switch.ModelMemory = ModelMemory
        Timer1.Switch.ModelMemory = ModelMemory
        Timer2.Switch.ModelMemory = ModelMemory
        Timer3.Switch.ModelMemory = ModelMemory
        SnapRolls.stkSnapRoll1.ModelMemory = ModelMemory
        SnapRolls.stkSnapRoll2.ModelMemory = ModelMemory
        A_EleToFlap.stkEle2Flap.ModelMemory = ModelMemory
        G1EleToFlap.stkEle2Flap.ModelMemory = ModelMemory
        G2EleToFlap.stkEle2Flap.ModelMemory = ModelMemory
        G3EleToFlap.stkEle2Flap.ModelMemory = ModelMemory
        G2AilToFlap.Switch.ModelMemory = ModelMemory
        G2FlapToAil.Switch.ModelMemory = ModelMemory
        G3AilToFlap.Switch.ModelMemory = ModelMemory
        H_ThrottleHold.Switch.ModelMemory = ModelMemory

        ' Now fill them
        A_ThrottleCut.Switch.FillCombos("SWH", "STK3", -1)
        H_ThrottleCut.Switch.FillCombos("SWH", "STK3", -1)
        A_IdleDown.Switch.FillCombos("SWH", Nothing, -1)
        Timer1.Switch.FillCombos("SWH", "STK3", -1)
        Timer2.Switch.FillCombos("SWH", "STK3", -1)
        Timer3.Switch.FillCombos("SWH", "STK3", -1)
        SnapRolls.stkSnapRoll1.FillCombos("SWH", Nothing, -1)
        SnapRolls.stkSnapRoll2.FillCombos("SWH", Nothing, -1)
        A_EleToFlap.stkEle2Flap.FillCombos("SWH", Nothing, -1)
        G1EleToFlap.stkEle2Flap.FillCombos("SWH", Nothing, -1)
        G2EleToFlap.stkEle2Flap.FillCombos("SWH", Nothing, -1)
        G3EleToFlap.stkEle2Flap.FillCombos("SWH", Nothing, -1)
        G2AilToFlap.Switch.FillCombos("SWH", Nothing, -1)
        G3AilToFlap.Switch.FillCombos("SWH", Nothing, -1)
        G2FlapToAil.Switch.FillCombos("SWH", Nothing, -1)
        G3AilToFlap.Switch.FillCombos("SWH", Nothing, -1)
        H_ThrottleHold.Switch.FillCombos("SWH", Nothing, -1)


        ' These selectors are filled straight from ModelMemory through MemHelper rather than
        ' through a sub-control. Among the aux combos, only cboAux9 passes "SWH".
        MemHelper.FillSwitchItemsFromMemClass(ModelMemory, cboEngineStarterSwitch, "SWH", Nothing)
        MemHelper.FillAuxSwitchItemsFromMemClass(ModelMemory, cboAux5, Nothing, Nothing)
        MemHelper.FillAuxSwitchItemsFromMemClass(ModelMemory, cboAux6, Nothing, Nothing)
        MemHelper.FillAuxSwitchItemsFromMemClass(ModelMemory, cboAux7, Nothing, Nothing)
        MemHelper.FillAuxSwitchItemsFromMemClass(ModelMemory, cboAux8, Nothing, Nothing)
        MemHelper.FillAuxSwitchItemsFromMemClass(ModelMemory, cboAux9, "SWH", Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, HoverPitch.cboVR, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, HoverThrottle.cboVR, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, PitchLimit.cbSWL, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, PitchLimit.cbSWH, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, G1StartOffset.cboVR, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, G1SpeedOffset.cboVR, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, G2StartOffset.cboVR, Nothing, Nothing)
        MemHelper.FillVRSwitchItemsFromMemClass(ModelMemory, G2SpeedOffset.cboVR, Nothing, Nothing)

        ' These display flags are set on every fill, after the lists are built. This turns on the
        ' flap channel for A_AilDif and the range and aileron parts for G2EleToFlap.
        A_AilDif.FlapChannelVisible = True
        G2EleToFlap.RangeVisible = True
        G2EleToFlap.AileronVisible = True

    End Sub

#Region " Glider "

    ''' <summary>
    ''' Any edit in a G1 group marks the tab as changed, so it will be offered for saving.
    ''' </summary>
    Private Sub G1Control_Edited() Handles G1Flaperon.Edited, _
                                           G1FlapTrim.Edited, _
                                           G1AilDif.Edited, _
                                           G1EleToFlap.Edited, _
                                           G1Elevon.Edited, _
                                           G1VTail.Edited, _
                                           G1SpeedOffset.Edited, _
                                           G1StartOffset.Edited, _
                                           G1Butterfly.Edited
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Flaperon cannot be on together with aileron differential or elevon. If either is already on,
    ''' the flaperon box is switched back off after the warning. Once it is off, the second test
    ''' fails, so at most one warning appears. The tab is marked dirty even when the change was
    ''' reverted.
    ''' </summary>
    Private Sub G1_Flaperon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles G1Flaperon.CheckChanged
        If G1Flaperon.chkFlaperon.Checked AndAlso G1AilDif.chkAilDiff.Checked Then
            MsgBox(Warnings.FlapAilDif, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1Flaperon.chkFlaperon.Checked = False
        End If
        If G1Flaperon.chkFlaperon.Checked AndAlso G1Elevon.chkElevon.Checked Then
            MsgBox(Warnings.FlapElevon, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1Flaperon.chkFlaperon.Checked = False
        End If
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Mirrors the flaperon rule. The box the user just ticked is the one that is undone, and the
    ''' option already on stays on.
    ''' </summary>
    Private Sub G1_chkAilDiff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles G1AilDif.CheckChanged
        If G1AilDif.chkAilDiff.Checked AndAlso G1Flaperon.chkFlaperon.Checked Then
            MsgBox(Warnings.AilDifFlap, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1AilDif.chkAilDiff.Checked = False
        End If
        If G1AilDif.chkAilDiff.Checked AndAlso G1Elevon.chkElevon.Checked Then
            MsgBox(Warnings.AilDifElevon, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1AilDif.chkAilDiff.Checked = False
        End If
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Completes the three-way exclusion. Across these three handlers, at most one of flaperon,
    ''' aileron differential and elevon stays checked in G1.
    ''' </summary>
    Private Sub G1_chkElevon_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles G1Elevon.CheckChanged
        If G1Elevon.chkElevon.Checked AndAlso G1Flaperon.chkFlaperon.Checked Then
            MsgBox(Warnings.ElevonFlaperon, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1Elevon.chkElevon.Checked = False
        End If
        If G1Elevon.chkElevon.Checked AndAlso G1AilDif.chkAilDiff.Checked Then
            MsgBox(Warnings.ElevonAilDif, MsgBoxStyle.Exclamation, Warnings.Warning)
            G1Elevon.chkElevon.Checked = False
        End If
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Any edit in a G2 group only sets the dirty flag; no cross-checks are made.
    ''' </summary>
    Private Sub G2Control_Edited() Handles G2VTail.Edited, _
                                           G2EleToFlap.Edited, _
                                           G2FlapTrim.Edited, _
                                           G2AilDif.Edited, _
                                           G2SpeedOffset.Edited, _
                                           G2StartOffset.Edited, _
                                           G2FlapToAil.Edited, _
                                           G2AilToFlap.Edited, _
                                           G2Butterfly.Edited
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Same dirty marking for the G3 groups, including the butterfly-to-elevator and camber
    ''' controls.
    ''' </summary>
    Private Sub G3Control_Edited() Handles G3VTail.Edited, _
                                           G3EleToFlap.Edited, _
                                           G3FlapTrim.Edited, _
                                           G3Butterfly.Edited, _
                                           G3AilToFlap.Edited, _
                                           G3BFlyToEle.Edited, _
                                           G3Offset.Edited, _
                                           G3Camber.Edited
        Me.SetIsDirty = True
    End Sub

    ''' <summary>
    ''' Butterfly-to-elevator can be edited only while butterfly is enabled. This handler does not
    ''' set the dirty flag itself; that comes from G3Butterfly.Edited above.
    ''' </summary>
    Private Sub G3_chkButterfly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles G3Butterfly.CheckChanged
        G3BFlyToEle.Enabled = G3Butterfly.chkGliderBFEn.Checked
    End Sub

#End Region

    ''' <summary>
    ''' Handled outside the glider region, but it marks the tab dirty in the same way as the other
    ''' G3 edits.
    ''' </summary>
    Private Sub G3AilDiff_Edited() Handles G3AilDiff.Edited
        Me.SetIsDirty = True
    End Sub
End Class
