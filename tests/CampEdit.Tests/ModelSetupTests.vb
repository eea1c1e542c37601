''' <summary>
''' Model setup: a model chosen in the list opens its tabs filled from its memory, an edit
''' marks it changed, Store writes it back into the file's memory at its slot; and the rules the
''' tabs rest on: switch and position bytes, signed and scaled values, curve points.
''' </summary>
Public Class ModelSetupTests
    ''' <summary>Where T9CAP models start in the file's memory, and their size.</summary>
    Private Const Start As Integer = &HA, Size As Integer = 330

    ''' <summary>
    ''' The Acro model EXTRA of a T9CAP memory (layout &amp;H701) with values on its tabs: end
    ''' point 90, elevator rates 100 down / 80 up, p-mix 1 on with offset byte 6 (read as 6.8, shown
    ''' as 6, so not to be written back untouched), sub trim -5, fail-safe -50, rate switch SWC
    ''' "Up or Centre", timer on STK3 above stick position 25, throttle delay and idle down on,
    ''' needle point 2 at 10.5, curve mixer 1 (PMix 6) from -100 to 100.
    ''' </summary>
    Private Shared Function Extra() As clsMemoryBase
        Dim m As clsMemoryBase = TabFiles.Model(&H701, 0)
        m.ModelName = "EXTRA"
        m.ATV(0, True) = 90
        m.NormalRateValue(1, 0) = 100
        m.NormalRateValue(1, 1) = 80
        m.PMIXEnabled(1) = True
        m.Memory(132) = 6
        m.SubTrim(0) = -5
        m.FailSafeValue(1) = -50
        m.DRSwitchValue(0) = &H62
        m.TimerSwitch1 = &HCA
        m.TimerStickPosition1 = 25
        m.A_ThrottleNeedleEnable = True
        m.A_ThrottleDelayEnable = True
        m.A_IdleDownEnable = True
        m.A_ThrottleNeedlePoint(1) = 10.5D
        m.PMIXCurveEnabled(1) = True
        For p As Integer = 0 To 4
            m.PMIXCurvePoint(1, p) = CShort(-100 + p * 50)
        Next
        Return m
    End Function

    ''' <summary>
    ''' A CAMPac file holding the Acro models CUB and EXTRA, and BAD, a model of type 7, which no
    ''' layout supports.
    ''' </summary>
    Private Shared Function AcroFile() As String
        Dim cub As clsMemoryBase = TabFiles.Model(&H701, 0)
        cub.ModelName = "CUB"
        Dim bad As clsMemoryBase = TabFiles.Model(&H701, 7)
        bad.ModelName = "BAD"
        Return FilesHelper.Campac(FilesHelper.MemoryOf({cub, Extra(), bad}))
    End Function

    Private Shared Function Memory(ByVal f As frmMain) As Byte()
        Return CType(CType(UI.Field(f, "_Memory"), Byte()).Clone, Byte())
    End Function

    Private Shared Function Changed(ByVal before() As Byte, ByVal after() As Byte) As Integer()
        Return Enumerable.Range(0, before.Length).Where(Function(i) before(i) <> after(i)).ToArray
    End Function

    ''' <summary>
    ''' The Acro model opens its tab set showing its values and its needle curve; an edit marks it
    ''' changed (red icon, Store on); the toolbar's Store puts that one byte into the model's slot
    ''' (the rates and offsets left alone stay as they were); saved and opened again, the tab shows
    ''' the new value.
    ''' </summary>
    <Fact>
    Public Sub AcroModelShowsItsValuesAndStoresAnEdit()
        Dim name As String = AcroFile()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 1)
                       Dim tab As tabACRO = Assert.IsType(Of tabACRO)(f.ctlTabInfo)
                       Assert.Equal("EXTRA", f.cbMemories.Text)
                       Assert.Equal(New String() {"General", "Servo", "FailSafe", "Rates", "Throttle", "Mixes", "Prog Mixes", "Snap Roll"}, tab.tcCommon.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                       Assert.Equal("EXTRA", tab.txtModelName.Text)
                       Assert.Equal(90D, tab.nudATVH0.Value)
                       tab.tcCommon.SelectedTab = tab.tpACROThrottle
                       UI.Pump()
                       Assert.Same(tab.mgA_Needle.Image, tab.mgA_Needle.pctGraph.Image)
                       Assert.False(f.mnuStore.Enabled)

                       Dim before() As Byte = Memory(f)
                       tab.nudATVH0.Value = 77
                       Assert.True(f.mnuStore.Enabled)
                       Assert.True(f.tbbStore.Enabled)
                       Assert.Same(UI.Field(f, "_Icon_Red"), f.sbpMemories.Icon)
                       UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(f.tbbStore))
                       Assert.Equal(New Integer() {Start + Size + &H1E + 1}, Changed(before, Memory(f)))
                       Assert.Equal(77, Memory(f)(Start + Size + &H1E + 1))
                       Assert.False(f.mnuStore.Enabled)

                       UI.Invoke(f, "mnuSave_Click", f.mnuSave, EventArgs.Empty)
                       TabFiles.Open(f, name, 1)
                       Assert.Equal(77D, f.ctlTabInfo.nudATVH0.Value)
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>
    ''' Choosing another model with an edit pending asks to store it, and Yes stores it into its own
    ''' slot, not the slot of the model chosen; a model of a type no layout supports shows the
    ''' message and no tabs; the next model opens on the tab and p-mix tab chosen last.
    ''' </summary>
    <Fact>
    Public Sub SwitchingModelsStoresTheEditInItsSlotAndKeepsTheChosenTab()
        Dim name As String = AcroFile()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 1)
                       Dim tab As TabCommon = f.ctlTabInfo
                       tab.tcCommon.SelectedTab = tab.tpPMixes
                       tab.tcPMixes.SelectedIndex = 6
                       tab.nudATVL0.Value = 60
                       Dim before() As Byte = Memory(f)

                       UI.Messages.Clear()
                       UI.Answers.Enqueue(DialogResult.Yes)
                       f.cbMemories.SelectedIndex = 2
                       Assert.Equal(New String() {Warnings.Warning & ": " & Warnings.AskStore, Warnings.Warning & ": " & Warnings.ModelType & " '7' " & Warnings.NotSupported}, UI.Messages)
                       Assert.Equal(New Integer() {Start + Size + &H1E}, Changed(before, Memory(f)))
                       Assert.Null(f.ctlTabInfo)
                       Assert.Empty(f.pblTop.Controls.OfType(Of TabCommon))

                       f.cbMemories.SelectedIndex = 0
                       Assert.Equal("Prog Mixes", f.ctlTabInfo.tcCommon.SelectedTab.Text)
                       Assert.Equal("PMix 7", f.ctlTabInfo.tcPMixes.SelectedTab.Text)
                   Finally
                       UI.Answers.Enqueue(DialogResult.No)
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>
    ''' A switch byte is control plus position: SWC "Up or Centre" is &amp;H62, SWE "Down" &amp;H14;
    ''' a stick switch keeps its stick position apart, 25 % shown from the byte StickPosToByte(25),
    ''' 75 % stored as 212 (signed -44).
    ''' </summary>
    <Fact>
    Public Sub SwitchesAreStoredAsControlPlusPositionAndStickPositionsApart()
        UI.Run(Sub()
                   Dim m As clsMemoryBase = Extra()
                   Dim tab As New tabACRO
                   tab.FillData(m)
                   Assert.Equal(New Object() {"SWC", "Up or Centre"}, {tab.rcAileron.Switch, tab.rcAileron.SwitchPos})
                   Assert.Equal(New Object() {"STK3", "Above Stick Pos", 25D}, {tab.Timer1.Switch.Switch, tab.Timer1.Switch.SwitchPos, tab.Timer1.Switch.StickPos})

                   tab.rcAileron.Switch = "SWE"
                   tab.rcAileron.SwitchPos = "Down"
                   tab.Timer1.Switch.StickPos = 75
                   tab.GetChanges(m)
                   Assert.Equal(&H14, m.Memory(82))
                   Assert.Equal(&HCA, m.Memory(13))
                   Assert.Equal(212, m.Memory(14))
                   tab.Dispose()
               End Sub)
    End Sub

    ''' <summary>
    ''' Signed bytes and their factors: sub trim -20 is 236; fail-safe -50 % is read from -64 counts
    ''' (× 0.78125) and -25 % stored as -32 (× 1.28, byte 224); p-mix offset 50 stored × 0.88 as 44.
    ''' Curve points: the needle's are stored × 2 (10.5 read from 21, 37.5 stored as 75), the curve
    ''' mixer's as they are; filling the tab is no edit, a point edited on the graph is one.
    ''' </summary>
    <Fact>
    Public Sub SignedValuesFactorsAndCurvePointsAreStoredAsTheTransmitterKeepsThem()
        UI.Run(Sub()
                   Dim m As clsMemoryBase = Extra()
                   Dim tab As New tabACRO
                   Dim edits As Integer = 0
                   AddHandler tab.Edited, Sub() edits += 1
                   tab.FillData(m)
                   Assert.Equal(0, edits)
                   Dim pmix As ucPMixer = tab.tcPMixes.TabPages(0).Controls(0)
                   Dim curve As ucMultiGraph = CType(tab.tcPMixes.TabPages(5).Controls(0), ucPMixerCurve).Graph
                   Assert.Equal(New Decimal() {-5, -50}, {tab.nudSubTrim0.Value, tab.nudFS1.Value})
                   Assert.Equal(New Single() {0, 10.5, 0, 0, 0}, tab.mgA_Needle.GraphData(0).ReturnPoints)
                   Assert.Equal(New Single() {-100, -50, 0, 50, 100}, curve.GraphData(0).ReturnPoints)

                   tab.nudSubTrim0.Value = -20
                   tab.nudFS1.Value = -25
                   pmix.Offset = 50
                   tab.mgA_Needle.nudPoint.Value = 2
                   tab.mgA_Needle.nudValue.Value = 37.5D
                   edits = 0
                   curve.nudPoint.Value = 3
                   curve.nudValue.Value = 30
                   Assert.Equal(1, edits)
                   tab.GetChanges(m)
                   Assert.Equal(New Byte() {236, 224, 44, 75, 30}, {m.Memory(46), m.Memory(57), m.Memory(132), m.Memory(263), m.Memory(164)})
                   tab.Dispose()
               End Sub)
    End Sub
End Class
