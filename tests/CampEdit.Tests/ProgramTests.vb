''' <summary>
''' The program's names joined to the layouts' enums: each model type value opens its tab, and a
''' tab writes the byte the layout names. (FilesTests checks that a file becomes its models.)
''' </summary>
Public Class ProgramTests
    ''' <summary>
    ''' A started frmMain that has opened a T9CAP file with these models through File > Open.
    ''' Call inside UI.Run.
    ''' </summary>
    Private Shared Function Opened(ByVal Names() As String, ByVal Types() As Byte) As frmMain
        Dim f As frmMain = FilesHelper.NewMain
        FilesHelper.OpenFile(f, FilesHelper.Campac(FilesHelper.MemoryOf(&H701, Names, Types)))
        Return f
    End Function

    <Fact>
    Public Sub EachModelTypeOpensItsTab()
        Dim tabs As New List(Of String)
        UI.Messages.Clear()
        UI.Run(Sub()
                   Dim f As frmMain = Opened({"ACRO", "GLID1", "GLID2", "GLID3C", "HELI"}, {0, 1, 2, 3, &H81})
                   For i As Integer = 0 To 4
                       f.cbMemories.SelectedIndex = i
                       tabs.Add(f.ctlTabInfo.GetType.Name)
                   Next
                   FilesHelper.CloseMain(f)
               End Sub)
        Assert.Empty(UI.Messages)
        Assert.Equal({"tabACRO", "tabGliderType1", "tabGliderType2", "tabGliderType3", "tabHELI"}, tabs)
    End Sub

    <Fact>
    Public Sub GliderTabWritesTheBytesTheLayoutNames()
        Dim model(329) As Byte
        UI.Messages.Clear()
        UI.Run(Sub()
                   Dim f As frmMain = Opened({"GLID1"}, {1})
                   f.cbMemories.SelectedIndex = 0
                   Dim tab As tabGliderType1 = CType(f.ctlTabInfo, tabGliderType1)
                   tab.G1AilDif.chkAilDiff.Checked = True
                   tab.G1AilDif.nudAilDiffL1.Value = 30
                   tab.G1StartOffset.cboVR.SelectedItem = "-VrC"
                   f.mnuStore.PerformClick()
                   Array.Copy(CType(UI.Field(f, "_Memory"), Byte()), &HA, model, 0, 330)
                   Assert.Empty(UI.Messages)
                   UI.Answers.Enqueue(DialogResult.No) ' save the changed file?
                   FilesHelper.CloseMain(f)
               End Sub)
        ' T9CAP: aileron differential enable is bit 6 of &H4F, its left aileron 1 value &HB5 + 1,
        ' the start offset's VR &HCD (-VrC is &H12 among the VR controls).
        Assert.Equal(&H40, model(&H4F) And &H40)
        Assert.Equal(30, CInt(model(&HB6)))
        Assert.Equal(&H12, CInt(model(&HCD)))
    End Sub
End Class
