''' <summary>
''' Tab page for the G3 glider mixes: FillData copies each mix's enable flag, rates and switch from
''' a clsMemoryBase into the tab's child controls, and GetChanges copies the controls back into the
''' memory and returns it. Both methods walk the same sections in the same order and address each
''' mix by the same key passed to G3_MixEnable and G3_MixValue, so a key changed in one method must
''' change in the other. FillData is meant to run before GetChanges, because the
''' Butterfly-to-Elevator panel's Enabled state, set while filling, decides whether its values are
''' written back.
''' </summary>
Public Class tabGliderType3
  Inherits CampEdit.TabCommon

  Sub New()

    ' Der Aufruf ist für den Designer erforderlich.
    InitializeComponent()


    ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    RemoveNAPages(Me)
  End Sub

  Friend Overrides Function FillData(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As Boolean
    ' If the base class fill fails, none of the G3 controls are touched and False is returned.
    If MyBase.FillData(ModelMemory) Then
      Try
#Region "Flap Trim"
        ' Each section raises Filling before its controls are written and lowers it afterwards.
        G3FlapTrim.Filling = True
        G3FlapTrim.chkFlapTrim.Checked = ModelMemory.G3_MixEnable(128)
        ' Setting a NumericUpDown Value outside its Minimum..Maximum throws
        ' ArgumentOutOfRangeException. The empty Catch swallows it, so an out-of-range stored
        ' value leaves the box at its old value instead of aborting the whole fill.
        Try
          G3FlapTrim.nudFlapTrim.Value = ModelMemory.G3_MixValue(128, 5, 0)
        Catch
        End Try
        G3FlapTrim.Filling = False
#End Region
#Region "Aileron Difference"
        G3AilDiff.Init(ModelMemory)
#End Region
#Region "Aileron To Flap"
        G3AilToFlap.Filling = True
        G3AilToFlap.chkEnable.Checked = ModelMemory.G3_MixEnable(512)
        ' One Try covers all four boxes, so the first out-of-range value skips the rest. For
        ' example, if nudFlap1R throws, nudFlap2L and nudFlap2R keep their previous values.
        Try
          G3AilToFlap.nudFlap1L.Value = ModelMemory.G3_MixValue(512, 5, 1)
          G3AilToFlap.nudFlap1R.Value = ModelMemory.G3_MixValue(512, 5, 0)
          G3AilToFlap.nudFlap2L.Value = ModelMemory.G3_MixValue(512, 13, 1)
          G3AilToFlap.nudFlap2R.Value = ModelMemory.G3_MixValue(512, 13, 0)
        Catch
        End Try
        ' A switch byte of -1 means this mix has no switch. The selector is then disabled, and
        ' GetChanges skips writing the switch back under the same test.
        If ModelMemory.btG3_AilToFlapSwitch > -1 Then
          G3AilToFlap.Switch.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.G3_AilToFlpSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
          G3AilToFlap.Switch.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.G3_AilToFlpSwitch)
          G3AilToFlap.Switch.Enabled = True
        Else
          G3AilToFlap.Switch.Enabled = False
        End If
        G3AilToFlap.Filling = False
#End Region
#Region "Elevator To Flap"
        G3EleToFlap.Filling = True
        G3EleToFlap.chkEle2Flap.Checked = ModelMemory.G3_MixEnable(64)
        Try
          G3EleToFlap.nudEle2FlapUp.Value = ModelMemory.G3_MixValue(64, 5, 1)
          G3EleToFlap.nudEle2FlapDown.Value = ModelMemory.G3_MixValue(64, 5, 0)
          G3EleToFlap.nudAilUp.Value = ModelMemory.G3_MixValue(64, 0, 1)
          G3EleToFlap.nudAilDown.Value = ModelMemory.G3_MixValue(64, 0, 0)
          G3EleToFlap.nudRange.Value = ModelMemory.G3_ElevToFlapRange
        Catch
        End Try
        If ModelMemory.btG3_EleToFlpSwitch > -1 Then
          G3EleToFlap.stkEle2Flap.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.G3_EleToFlpSwitch, TX.clsMemoryBase.SwitchTypes.Normal)
          G3EleToFlap.stkEle2Flap.SwitchPos = ModelMemory.GetSwitchPositionTextForValue(ModelMemory.G3_EleToFlpSwitch)
          G3EleToFlap.stkEle2Flap.Enabled = True
        Else
          G3EleToFlap.stkEle2Flap.Enabled = False
        End If
        G3EleToFlap.Filling = False
#End Region
#Region "V Tail"
        G3VTail.Filling = True
        G3VTail.chkVTail.Checked = ModelMemory.G3_MixEnable(8)
        Try
          G3VTail.nudVTailEle1.Value = ModelMemory.G3_MixValue(8, 1, 0)
          G3VTail.nudVTailEle2.Value = ModelMemory.G3_MixValue(8, 9, 0)
          G3VTail.nudVTailRud1.Value = ModelMemory.G3_MixValue(8, 3, 0)
          G3VTail.nudVTailRud2.Value = ModelMemory.G3_MixValue(8, 10, 0)
        Catch
        End Try
        G3VTail.Filling = False
#End Region
#Region "Butterfly"
        G3Butterfly.Filling = True
        ' When btG3_ButterflyEnable is -1, only the checkbox is disabled; the rate boxes keep
        ' whatever values they already had.
        If ModelMemory.btG3_ButterflyEnable > -1 Then
          G3Butterfly.chkGliderBFEn.Enabled = True
          G3Butterfly.chkGliderBFEn.Checked = ModelMemory.G3_MixEnable(256)
          Try
            G3Butterfly.nudGliderBFAileron.Value = ModelMemory.G3_MixValue(256, 0, 0)
            ' The elevator and elevator-delay boxes are disabled rather than filled, and
            ' GetChanges never reads them.
            G3Butterfly.nudGliderBFElevator.Enabled = False
            G3Butterfly.nudGliderBFFlap.Value = ModelMemory.G3_MixValue(256, 5, 0)
            G3Butterfly.nudGliderBFAileron2.Value = ModelMemory.G3_MixValue(256, 8, 0)
            G3Butterfly.nudGliderBFEleDelay.Enabled = False
            G3Butterfly.nudGliderBFPreset.Value = ModelMemory.G3_ButterflyPreset
          Catch
          End Try
        Else
          G3Butterfly.chkGliderBFEn.Enabled = False
        End If
        G3Butterfly.Filling = False
#End Region
#Region "Butterfly to Elevator"
        G3BFlyToEle.Filling = True
        If ModelMemory.btG3_BFlyToElePMidRate > -1 Then
          ' Copies the butterfly checkbox state as just loaded. GetChanges later uses this Enabled
          ' flag to decide whether to write the panel back.
          G3BFlyToEle.Enabled = G3Butterfly.chkGliderBFEn.Checked
          Try
            G3BFlyToEle.nudPMidRate.Value = ModelMemory.G3_BFlyToElePMidRate
            G3BFlyToEle.nudPMidPos.Value = ModelMemory.G3_BFlyToElePMidPos
            G3BFlyToEle.nudPEndRate.Value = ModelMemory.G3_BFlyToElePEndRate
            G3BFlyToEle.nudPEndPos.Value = ModelMemory.G3_BFlyToElePEndPos
            G3BFlyToEle.nudDelay.Value = ModelMemory.G3_BFlyToEleDelay
          Catch
          End Try
        Else
          G3BFlyToEle.Enabled = False
        End If
        G3BFlyToEle.Filling = False
#End Region
        ' These controls receive ModelMemory only here; their UpdateMemory calls in GetChanges
        ' take no argument.
        G3Offset.Init(ModelMemory)
        G3Camber.InitSwitches(ModelMemory)
        Return True
      Catch exx As Exception
        MsgBox(exx.ToString, MsgBoxStyle.Exclamation, Errors._Error)
        Return False
      End Try
    Else
      Return False
    End If
  End Function

  Friend Overrides Function GetChanges(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As CampEdit.TX.clsMemoryBase
    Try
      ' The base class changes are applied first, and its result replaces ModelMemory for all
      ' writes below.
      ModelMemory = MyBase.GetChanges(ModelMemory)
      ModelMemory.G3_MixEnable(128) = G3FlapTrim.chkFlapTrim.Checked
      ' Values are written only while the mix is checked, so unchecking it leaves the previously
      ' stored rate in memory.
      If G3FlapTrim.chkFlapTrim.Checked Then ModelMemory.G3_MixValue(128, 5, 0) = G3FlapTrim.nudFlapTrim.Value
      G3AilDiff.UpdateMemory()
      ModelMemory.G3_MixEnable(512) = G3AilToFlap.chkEnable.Checked
      If G3AilToFlap.chkEnable.Checked Then
        ModelMemory.G3_MixValue(512, 5, 1) = G3AilToFlap.nudFlap1L.Value
        ModelMemory.G3_MixValue(512, 5, 0) = G3AilToFlap.nudFlap1R.Value
        ModelMemory.G3_MixValue(512, 13, 1) = G3AilToFlap.nudFlap2L.Value
        ModelMemory.G3_MixValue(512, 13, 0) = G3AilToFlap.nudFlap2R.Value
        If ModelMemory.btG3_AilToFlapSwitch > -1 Then ModelMemory.G3_AilToFlpSwitch = ModelMemory.GetSwitchValue(G3AilToFlap.Switch.Switch, G3AilToFlap.Switch.SwitchPos, TX.clsMemoryBase.SwitchTypes.Normal, False)
      End If
      ModelMemory.G3_MixEnable(64) = G3EleToFlap.chkEle2Flap.Checked
      If G3EleToFlap.chkEle2Flap.Checked Then
        ModelMemory.G3_MixValue(64, 5, 1) = G3EleToFlap.nudEle2FlapUp.Value
        ModelMemory.G3_MixValue(64, 5, 0) = G3EleToFlap.nudEle2FlapDown.Value
        ModelMemory.G3_MixValue(64, 0, 1) = G3EleToFlap.nudAilUp.Value
        ModelMemory.G3_MixValue(64, 0, 0) = G3EleToFlap.nudAilDown.Value
        ModelMemory.G3_ElevToFlapRange = G3EleToFlap.nudRange.Value
        If ModelMemory.btG3_EleToFlpSwitch > -1 Then ModelMemory.G3_EleToFlpSwitch = ModelMemory.GetSwitchValue(G3EleToFlap.stkEle2Flap.Switch, G3EleToFlap.stkEle2Flap.SwitchPos, TX.clsMemoryBase.SwitchTypes.Normal, False)
      End If
      ModelMemory.G3_MixEnable(8) = G3VTail.chkVTail.Checked
      If G3VTail.chkVTail.Checked Then
        ModelMemory.G3_MixValue(8, 1, 0) = G3VTail.nudVTailEle1.Value
        ModelMemory.G3_MixValue(8, 9, 0) = G3VTail.nudVTailEle2.Value
        ModelMemory.G3_MixValue(8, 3, 0) = G3VTail.nudVTailRud1.Value
        ModelMemory.G3_MixValue(8, 10, 0) = G3VTail.nudVTailRud2.Value
      End If
      ' The butterfly rates and preset are written whether or not the checkbox is checked, unlike
      ' the mixes above.
      ModelMemory.G3_MixEnable(256) = G3Butterfly.chkGliderBFEn.Checked
      ModelMemory.G3_MixValue(256, 0, 0) = G3Butterfly.nudGliderBFAileron.Value
      ModelMemory.G3_MixValue(256, 5, 0) = G3Butterfly.nudGliderBFFlap.Value
      ModelMemory.G3_MixValue(256, 8, 0) = G3Butterfly.nudGliderBFAileron2.Value
      ModelMemory.G3_ButterflyPreset = G3Butterfly.nudGliderBFPreset.Value
      ' FillData enabled this panel only when the mid-rate byte was not -1 and the butterfly was
      ' checked. Otherwise these five values are left as they were.
      If G3BFlyToEle.Enabled Then
        ' CByte rounds a fractional Value to the nearest whole number, with halves going to even,
        ' and throws OverflowException outside 0..255, which lands in the Catch below.
        ModelMemory.G3_BFlyToElePMidRate = CByte(G3BFlyToEle.nudPMidRate.Value)
        ModelMemory.G3_BFlyToElePMidPos = G3BFlyToEle.nudPMidPos.Value
        ModelMemory.G3_BFlyToElePEndRate = CByte(G3BFlyToEle.nudPEndRate.Value)
        ModelMemory.G3_BFlyToElePEndPos = G3BFlyToEle.nudPEndPos.Value
        ModelMemory.G3_BFlyToEleDelay = G3BFlyToEle.nudDelay.Value
      End If
      G3Offset.UpdateMemory()
      G3Camber.UpdateMemory()
      Return ModelMemory
    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Exclamation, Errors._Error)
    End Try
  End Function
End Class
