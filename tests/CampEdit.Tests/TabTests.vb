''' <summary>
''' The glider and heli tabs and the editor for transmitters with conditions: a model's values are
''' shown, an edit marks the model changed, and Store puts the edited bytes into the file's memory.
''' </summary>
Public Class TabTests
    Private Const T8UAP As Short = &H400, T9CAP As Short = &H701

    ''' <summary>
    ''' Opens a file holding the model, chooses it, lets Edit check what is shown and change it,
    ''' then clicks Model &gt; Store, which the edit must have enabled. Every byte that Expect
    ''' changes in the model must then be in the file's memory.
    ''' </summary>
    Private Sub EditAndStore(ByVal Model As clsMemoryBase, ByVal Edit As Action(Of frmMain), ByVal Expect As Action(Of clsMemoryBase), Optional ByVal Layout As Loader.TXInfo? = Nothing, Optional ByVal Image() As Byte = Nothing)
        Dim name As String = FilesHelper.Campac(If(Image, FilesHelper.MemoryOf({Model})))
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       If Layout.HasValue Then Loader.arTXs.Add(Layout.Value)
                       TabFiles.Open(f, name)
                       Edit(f)
                       Assert.True(f.mnuStore.Enabled, "the edit marked the model changed")
                       f.mnuStore.PerformClick()
                       Dim before() As Byte = CType(Model.Memory.Clone, Byte())
                       Expect(Model)
                       Dim memory() As Byte = UI.Field(f, "_Memory")
                       Dim changed As Integer() = Enumerable.Range(0, Model.MemSize).Where(Function(i) Model.Memory(i) <> before(i)).ToArray
                       Assert.NotEmpty(changed)
                       Assert.Equal(changed.Select(Function(i) Model.Memory(i)), changed.Select(Function(i) memory(TabFiles.Start(Model) + i)))
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub Glider1FlapStoresElevatorToFlapAndTheStartOffsetVR()
        Dim m As clsMemoryBase = TabFiles.Model(T9CAP, clsMemoryBase.ModelType.GLID_1FLAP)
        m.G1_MixEnable(clsMemoryBase.MixerType.EleToFlp) = True
        m.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 1) = 30
        EditAndStore(m, Sub(f)
                            Assert.Equal(30D, f.ctlTabInfo.G1EleToFlap.nudEle2FlapUp.Value)
                            f.ctlTabInfo.G1EleToFlap.nudEle2FlapUp.Value = -20
                            f.ctlTabInfo.G1StartOffset.cboVR.SelectedItem = "-VrC"
                        End Sub,
                     Sub(x)
                         x.G1_MixValue(clsMemoryBase.MixerType.EleToFlp, 1, 1) = -20
                         x.Memory(&HCD) = &H12 ' T9CAP's start offset VR: -VrC is &H12 among the VR controls
                     End Sub)
    End Sub

    <Fact>
    Public Sub Glider2FlapStoresAileronToSecondFlap()
        Dim m As clsMemoryBase = TabFiles.Model(T9CAP, clsMemoryBase.ModelType.GLID_2FLAP)
        m.G2_MixEnable(clsMemoryBase.MixerType.AilToFlap) = True
        m.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, clsMemoryBase.MixerChannel.Flap2, 1) = 40
        EditAndStore(m, Sub(f)
                            Assert.Equal(40D, f.ctlTabInfo.G2AilToFlap.nudFlap2L.Value)
                            f.ctlTabInfo.G2AilToFlap.nudFlap2L.Value = -35
                        End Sub,
                     Sub(x) x.G2_MixValue(clsMemoryBase.MixerType.AilToFlap, clsMemoryBase.MixerChannel.Flap2, 1) = -35)
    End Sub

    ''' <summary>A camber offset position is stored signed, and a negative one is shown again.</summary>
    <Fact>
    Public Sub Glider2FlapCStoresANegativeCamberOffset()
        Dim m As clsMemoryBase = TabFiles.Model(T9CAP, clsMemoryBase.ModelType.GLID_2FLAP__C)
        m.ShortValue(m.btG3_Camber1AilUp) = -10
        EditAndStore(m, Sub(f)
                            f.ctlTabInfo.G3Camber.dudOffset.SelectedIndex = 1
                            Assert.Equal(-10D, f.ctlTabInfo.G3Camber.nudOffset0.Value)
                            f.ctlTabInfo.G3Camber.nudOffset0.Value = -25
                        End Sub,
                     Sub(x) x.ShortValue(x.btG3_Camber1AilUp) = -25)
    End Sub

    ''' <summary>Pitch limit high ends have bytes of their own, apart from the next low end.</summary>
    <Fact>
    Public Sub HeliStoresAPitchLimitHighEnd()
        Dim m As clsMemoryBase = TabFiles.Model(T9CAP, clsMemoryBase.ModelType.HELI_SWH1)
        For i As Integer = 0 To 3
            m.H_PitchLimitValue(i, False) = 70
            m.H_PitchLimitValue(i, True) = 90
        Next
        EditAndStore(m, Sub(f)
                            Assert.Equal(90D, f.ctlTabInfo.PitchLimit.nudH0.Value)
                            f.ctlTabInfo.PitchLimit.nudH0.Value = 95
                        End Sub,
                     Sub(x) x.H_PitchLimitValue(0, True) = 95)
    End Sub

    ''' <summary>Heli types above SWH2 edit all three swash AFR values.</summary>
    <Fact>
    Public Sub HeliSR3StoresSwashAFR()
        Dim m As clsMemoryBase = TabFiles.Model(T9CAP, clsMemoryBase.ModelType.HELI_SR__3)
        m.H_SwashAFR(1) = 50
        EditAndStore(m, Sub(f)
                            Assert.True(f.ctlTabInfo.nudSwashAFR1.Enabled)
                            Assert.Equal(50D, f.ctlTabInfo.nudSwashAFR1.Value)
                            f.ctlTabInfo.nudSwashAFR1.Value = -60
                        End Sub,
                     Sub(x) x.H_SwashAFR(1) = -60)
    End Sub

    ''' <summary>
    ''' A T9CAPS heli stores a negative hold position and rudder offset (signed bytes), and timer 3
    ''' shows its stored mode (Model) on its buttons and stores Down as 1.
    ''' </summary>
    <Fact>
    Public Sub HeliStoresNegativeHoldAndRudderOffsetAndTimer3Mode()
        Dim m As clsMemoryBase = TabFiles.Model(&H702, clsMemoryBase.ModelType.HELI_SWH1)
        m.H_ThrottleHoldPosition = -10
        m.H_RudderOFSTEnable = True
        m.TimerCountDown3 = 2
        EditAndStore(m, Sub(f)
                            Assert.True(f.ctlTabInfo.Timer3.rbTimerModel.Visible AndAlso f.ctlTabInfo.Timer3.rbTimerModel.Checked)
                            f.ctlTabInfo.Timer3.rbTimerDown.PerformClick()
                            f.ctlTabInfo.H_ThrottleHold.nudValue.Value = -20
                            f.ctlTabInfo.nudRudderOffset.Value = -5
                        End Sub,
                     Sub(x)
                         x.H_ThrottleHoldPosition = -20
                         x.H_RudderOFSTValue = -5
                         x.TimerCountDown3 = 1
                     End Sub)
    End Sub

    ''' <summary>A layout with inverted flight shows and stores the inverted cross value.</summary>
    <Fact>
    Public Sub HeliWithInvertedStoresInvertedCross()
        Dim m As clsMemoryBase = TabFiles.Model(T8UAP, clsMemoryBase.ModelType.HELI_SWH2)
        m.H_InvertedCross = 12
        EditAndStore(m, Sub(f)
                            Assert.Equal(12D, f.ctlTabInfo.nudInvertedCross.Value)
                            f.ctlTabInfo.nudInvertedCross.Value = 20
                        End Sub,
                     Sub(x) x.H_InvertedCross = 20)
    End Sub

    ''' <summary>
    ''' Each pitch curve has a row of its own, read where it is written: inverted (where the layout
    ''' has it) and hold come after the idle-ups.
    ''' </summary>
    <Fact>
    Public Sub PitchCurvesKeepARowEach()
        For Each m As clsMemoryBase In {TabFiles.Model(T9CAP, clsMemoryBase.ModelType.HELI_SWH1), TabFiles.Model(T8UAP, clsMemoryBase.ModelType.HELI_SWH1)}
            Dim curves As Integer() = Enumerable.Range(0, 6).Where(Function(i) i <= m.H_IdleUpCount OrElse i = 5 OrElse (i = 4 AndAlso m.H_SupportsInverted)).ToArray
            For Each i As Integer In curves
                m.H_PitchPoint(i, 2) = 10 + i
            Next
            Assert.Equal(curves.Select(Function(i) CDec(10 + i)), curves.Select(Function(i) m.H_PitchPoint(i, 2)))
        Next
    End Sub

    ''' <summary>
    ''' Each glider and heli type opens its tab with no message (but the one asking to save the file
    ''' edited before); every number and check box on its pages marks the model changed: Store
    ''' becomes enabled after each change.
    ''' </summary>
    <Fact>
    Public Sub EveryGliderAndHeliControlMarksTheModelChanged()
        Dim types As Byte() = {1, 2, 3, &H83}
        Dim name As String = FilesHelper.Campac(FilesHelper.MemoryOf(types.Select(Function(t) TabFiles.Model(T9CAP, t)).ToArray))
        Dim common As String() = {"General", "Servo", "FailSafe", "Rates", "Prog Mixes"}
        Dim tabs As New List(Of String)
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       For i As Integer = 0 To types.Length - 1
                           UI.Messages.Clear()
                           TabFiles.Open(f, name, i)
                           tabs.Add(f.ctlTabInfo.GetType.Name & String.Concat(UI.Messages.Where(Function(m) Not m.EndsWith(Warnings.AskFileSave))))
                           For Each page As TabPage In f.ctlTabInfo.tcCommon.TabPages.Cast(Of TabPage).Where(Function(p) Not common.Contains(p.Text)).ToArray
                               f.ctlTabInfo.tcCommon.SelectedTab = page
                               For Each c As Control In Inputs(page)
                                   If Not c.Enabled OrElse Not c.Visible OrElse c.Name = "nudOffset" Then Continue For
                                   If TypeOf c Is CheckBox Then
                                       CType(c, CheckBox).Checked = Not CType(c, CheckBox).Checked
                                   Else
                                       Dim n As NumericUpDown = CType(c, NumericUpDown)
                                       n.Value = If(n.Value + n.Increment <= n.Maximum, n.Value + n.Increment, n.Value - n.Increment)
                                   End If
                                   Assert.True(f.mnuStore.Enabled, types(i) & " " & page.Text & " " & c.Parent.Name & "." & c.Name)
                                   f.mnuStore.PerformClick()
                               Next
                           Next
                       Next
                   Finally
                       f.Close()
                   End Try
               End Sub)
        Assert.Equal({"tabGliderType1", "tabGliderType2", "tabGliderType3", "tabHELI"}, tabs)
    End Sub

    ''' <summary>Number and check boxes on the control, not looking into the graphs.</summary>
    Private Function Inputs(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).Where(Function(k) Not TypeOf k Is ucMultiGraph).SelectMany(Function(k) If(TypeOf k Is NumericUpDown OrElse TypeOf k Is CheckBox, {k}, Inputs(k)))
    End Function

    ''' <summary>
    ''' A model of a transmitter with conditions opens in TabCondTX: its channel functions and its
    ''' condition (id 1 in the model's position byte and in condition entry 1, which byte 17 of the
    ''' 8K memory's header enables) are shown, and a fail-safe value and a function edited there
    ''' are stored.
    ''' </summary>
    <Fact>
    Public Sub ConditionEditorStoresFailSafeAndFunction()
        Dim m As clsMemoryBase = TabFiles.Typed(New TabFiles.CondLayout, clsMemoryBase.ModelType.ACRO)
        m.ChannelCtl(2) = 5
        m.TrimMapToChannel(0) = 8
        m.Memory(&H13C) = 1
        Dim image() As Byte = FilesHelper.MemoryOf({m}, &H2000)
        image(17) = 1
        image(146) = 1
        EditAndStore(m, Sub(f)
                            Assert.Equal(2, f.ctlTabCond.cboCondition.Items.Count)
                            Dim fnc As ucFNC = f.ctlTabCond.FNCs.UcFNC2
                            Assert.Equal(5, fnc.CtlIndex)
                            Assert.Equal(1, f.ctlTabCond.FNCs.UcFNC7.TrimIndex) ' trim 1 on channel 8
                            f.ctlTabCond.nudFS3.Value = 40
                            Assert.True(f.mnuStore.Enabled, "the fail-safe edit marked the model changed")
                            f.mnuStore.PerformClick()
                            fnc.tbCtl.btnToggle.PerformClick()
                        End Sub,
                     Sub(x)
                         x.FailSafeValue(3) = 40
                         x.ChannelCtl(2) = 5 + 128
                     End Sub, TabFiles.CondLayout.Info, image)
    End Sub
End Class
