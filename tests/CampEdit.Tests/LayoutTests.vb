''' <summary>
''' The transmitter layouts' jobs: model settings read from and written to the bytes the layout
''' names, layouts compared, and headers read.
''' (ModelOpsTests carries settings from one layout to another by converting a file.)
''' </summary>
Public Class LayoutTests
    ''' <summary>A T9CAP model memory: glider "SOARER12", channel 2 reversed, trim step 4 on
    ''' channel 1, end point 90 at the high end of channel 3.</summary>
    Private Shared Function Soarer() As clsMemoryT9CAP
        Dim bytes(329) As Byte
        bytes(3) = 1
        System.Text.Encoding.ASCII.GetBytes("SOARER12").CopyTo(bytes, 4)
        bytes(&H36) = &H4
        bytes(&H16 + 1) = 4
        bytes(&H1E + 3 * 2 + 1) = 90
        Return New clsMemoryT9CAP With {.Memory = bytes}
    End Function

    <Fact>
    Public Sub ModelMemoryReadsAndWritesTheBytesTheLayoutNames()
        Dim m As clsMemoryT9CAP = Soarer()
        Assert.Equal("SOARER12", m.ModelName)
        Assert.Equal("Glid 1Flap", m.ModelTypeName)
        Assert.True(m.Reverse(2))
        Assert.False(m.Reverse(1))
        Assert.Equal(4, m.TrimStep(1))
        Assert.Equal(90, m.ATV(3, True))

        Dim before() As Byte = CType(m.Memory.Clone, Byte())
        m.ModelName = "ACRO"
        m.ModelTypeValue = 0
        m.ParamModulationPPM = True
        m.Reverse(5) = True
        m.TrimStep(3) = 7
        m.ATV(0, False) = 100
        Dim changed = Enumerable.Range(0, before.Length).Where(Function(i) before(i) <> m.Memory(i)).ToArray
        Assert.Equal(New Integer() {0, 3, 4, 5, 6, 7, 8, 9, 10, 11, &H19, &H1E, &H36}, changed)
        Assert.Equal("ACRO    ", System.Text.Encoding.ASCII.GetString(m.Memory, 4, 8))
        Assert.Equal(New Byte() {&H80, 0, 7, 100, &H24}, New Byte() {m.Memory(0), m.Memory(3), m.Memory(&H19), m.Memory(&H1E), m.Memory(&H36)})

        ' The acro elevator-to-flap down rate and its switch have a byte each, and the glider 3
        ' elevator-to-flap switch-on reads back as it was written.
        m.A_MixValue(clsMemoryBase.MixerType.EleToFlp, 5, 0) = -20
        m.A_EleToFlpSwitch = &H62
        m.G3_EleToFlpEnable = True
        Assert.Equal(-20S, m.A_MixValue(clsMemoryBase.MixerType.EleToFlp, 5, 0))
        Assert.Equal(&H62, CInt(m.A_EleToFlpSwitch))
        Assert.True(m.G3_EleToFlpEnable)

        ' A heli's needle accel is written at the record the caller names, where it is read.
        Dim t8 As New clsMemoryT8UAP With {.Memory = New Byte(246) {}}
        t8.H_ThrottleNeedleAccel(2) = 33
        Assert.Equal(New Byte() {0, 33}, New Byte() {t8.H_ThrottleNeedleAccel(1), t8.H_ThrottleNeedleAccel(2)})
    End Sub

    ''' <summary>The throttle's own expo byte reads back signed and leaves the rudder's expo alone.</summary>
    <Fact>
    Public Sub ThrottleExpoKeepsToItsOwnByte()
        Dim m As clsMemoryT9CAP = Soarer()
        m.NormalExpoValue(3, 0) = -10
        m.NormalExpoValue(2, 0) = 5
        m.TripleExpoValue(2, 1) = -20
        Assert.Equal(-10S, m.NormalExpoValue(3, 0))
        Assert.Equal(-20S, m.NormalExpoValue(2, 0))
    End Sub

    <Fact>
    Public Sub TestClassesListsTheFieldsThatDiffer()
        Dim name As String = Path.GetTempFileName
        Dim found As ArrayList = Nothing
        UI.Run(Sub() found = Helper.TestClasses(New clsMemoryT8UAP, New clsMemoryT9CAP, name, "T8UAP against T9CAP"))
        Assert.Contains("bt__ModelTypeValue - Class1 Value: &h01, Class2 Value: &h03", found.Cast(Of String))
        Assert.Contains("bt__ModelName - Class1 Value: &h02, Class2 Value: &h04", found.Cast(Of String))
        Assert.DoesNotContain(found.Cast(Of String), Function(s) s.StartsWith("bt__ParamModulationPPM "))
        Assert.Equal(New String() {"T8UAP against T9CAP", ""}.Concat(found.Cast(Of String)), File.ReadAllLines(name))
        File.Delete(name)
    End Sub

    <Fact>
    Public Sub HeadersGiveModelStartAndConditionList()
        Assert.Equal(&HA, New clsTXHeaderNormal(246).txModelStart)
        Assert.Null(New clsTXHeaderNormal(246).ConditionList)
        ' Models 1 and 3 enabled (byte 11), conditions 1 and 2 enabled (byte 17). Condition 2
        ' names model 1's id (&H21) and is dropped.
        Dim bytes(151) As Byte
        bytes(11) = &H5
        bytes(17) = &H3
        bytes(18 + 1) = &H21
        bytes(18 + 2 * 8 + 1) = &H23
        bytes(145 + 1) = &H31 : bytes(145 + 2) = 5 : bytes(145 + 4) = 5
        bytes(139 + 1) = &H21 : bytes(139 + 2) = 5 : bytes(139 + 4) = 5
        Dim h As New clsTXHeaderCond(330) With {.Memory = bytes}
        Assert.Equal(&H98, h.txModelStart)
        Dim list = h.ConditionList.Cast(Of clsCondition).Select(Function(c) c.Index & " " & c.Location & " " & c.Bytes(1).ToString("X2") & " " & c.ModelAddress & " " & c.CondAddress.ToString("X4")).ToArray
        Assert.Equal(New String() {"1 0 21 152 1E98", "3 1 23 482 1D30", "1 0 31 152 1E98"}, list)
    End Sub
End Class
