''' <summary>
''' View &gt; Memory Map, View &gt; File and Compare, opened from the toolbar of the main window on a
''' made T9CAP file: models "CUB" (Acro) and "ASW28" (glider) of 330 bytes each from address 10, in
''' 672 bytes.
''' </summary>
Public Class ViewsTests
    ''' <summary>
    ''' Paired by index with Types, so model i gets type Types(i); every test builds its image from
    ''' these two arrays, which is what fixes the addresses asserted below.
    ''' </summary>
    Private Shared ReadOnly Models() As String = {"CUB", "ASW28"}
    Private Shared ReadOnly Types() As Byte = {0, 1}

    <Fact>
    Public Sub MemoryMapShowsTheBytesAndNamesTheModelAndSetting()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim name As String = Campac(MemoryOf(&H701, Models, Types))
                   Try
                       OpenFile(f, name)
                       ClickTool(f, f.tbbViewMemoryMap)
                       Dim v As frmMemView = LastView()
                       ' Bytes 2 and 3 hold 07 01 from the &H701 passed to MemoryOf; the first
                       ' model starts at 10 and its name 4 bytes on, so bytes 14 and 15 are "C"
                       ' (&H43) and "U" (&H55) of CUB.
                       Assert.Equal("0000:  00  00  07  01  00  00  00  00  00  00  00  00  00  00  43  55", v.txtMainMemory.Lines(0))
                       ' 672 bytes at 16 a row give 672 / 16 = 42 rows.
                       Assert.Equal(42, v.txtMainMemory.Lines.Length)
                       ' The second model starts at 10 + 330 = &H154; its name 4 bytes on.
                       Assert.Equal("0x0158 = 0x41   Model 2 - ASW28 (ModelName)", StatusAt(v, v.txtMainMemory, &H158))
                       v.Close()
                   Finally
                       ' In Finally so the main window is closed even when an assertion above
                       ' fails.
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BytesOutsideTheModelsOrOfNoSettingOrOfNoKnownLayoutAreSaidSo()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim name As String = Campac(MemoryOf(&H701, Models, Types))
                   Dim image() As Byte = MemoryOf(&H701, Models, Types)
                   ' Byte 2 held the 07 of &H701 (see the first row in the test above); changing
                   ' it to 09 gives an image whose layout the view does not know.
                   image(2) = &H9
                   Dim unknown As String = Campac(image)
                   Try
                       OpenFile(f, name)
                       ClickTool(f, f.tbbViewMemoryMap)
                       Dim v As frmMemView = LastView()
                       ' Address 2 is before the first model at 10, so it is outside every model,
                       ' yet the status still names its setting, TXType.
                       Assert.EndsWith(Warnings.NotWithinModel & " (TXType)", StatusAt(v, v.txtMainMemory, 2))
                       ' The models end at 10 + 2 * 330 = &H29E.
                       Assert.EndsWith(Warnings.NotWithinModel, StatusAt(v, v.txtMainMemory, &H29F))
                       ' 10 + 2 * 330 = 670 = &H29E, so &H29D is the last byte of model 2; it lies
                       ' within the model but has no setting.
                       Assert.EndsWith("Model 2 - ASW28: " & Warnings.UnknownSetting, StatusAt(v, v.txtMainMemory, &H29D))
                       v.Close()

                       OpenFile(f, unknown)
                       ClickTool(f, f.tbbViewMemoryMap)
                       v = LastView()
                       ' With the unknown layout, even byte &H20, which lies within the first
                       ' model, gets only the unknown-format warning.
                       Assert.EndsWith(Warnings.UnknownMemoryFormat, StatusAt(v, v.txtMainMemory, &H20))
                       v.Close()
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ViewFileShowsTheFileAsOnDiskOrNothingWithoutOne()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   ' The name is given here so that the view's title can be checked against it.
                   Dim name As String = Campac(MemoryOf(&H701, Models, Types), "view-file.cmp")
                   Try
                       OpenFile(f, name)
                       ClickTool(f, f.tbbViewFile)
                       Dim v As frmMemView = LastView()
                       Assert.Equal("File: " & Path.GetFileName(name), v.Text)
                       ' The view shows the file's text as read from disk, not a dump of the
                       ' memory.
                       Assert.Equal(File.ReadAllText(name), v.txtMainMemory.Text)
                       v.Close()

                       ' Memory read from a module has no file yet.
                       f.sbpFilename.Text = ""
                       ' With the status bar's file name cleared, the same button finds no file to
                       ' show.
                       ClickTool(f, f.tbbViewFile)
                       v = LastView()
                       Assert.Equal(Warnings.NothingToDisplay, v.txtMainMemory.Text)
                       v.Close()
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CompareShowsBothMemoriesWithTheDifferingBytesMarked()
        UI.Run(Sub()
                   Dim f As frmMain = NewMain()
                   Dim name As String = Campac(MemoryOf(&H701, Models, Types))
                   Dim image() As Byte = MemoryOf(&H701, Models, Types)
                   ' &H21 is the second byte of row 0020 and &H100 the first byte of row 0100, so
                   ' each marked row differs in one byte.
                   image(&H21) = &HFF
                   image(&H100) = &H55
                   Dim other As String = Campac(image)
                   Try
                       OpenFile(f, name)
                       ' Queued before the click so that the file choice made by Compare picks
                       ' other.
                       UI.FileAnswers.Enqueue(other)
                       ClickTool(f, f.tbbCompare)
                       Dim v As frmMemView = LastView()
                       Assert.True(v.txtCompareMemory.Visible)
                       For Each box As TextBox In {v.txtMainMemory, v.txtCompareMemory}
                           ' The first 13 characters of each row containing "*" hold the address
                           ' and the differing byte after its marker; that just these two rows
                           ' match shows no other byte is marked.
                           Assert.Equal(New String() {"0020:  00 *" & If(box Is v.txtMainMemory, "00", "FF"), "0100: *" & If(box Is v.txtMainMemory, "00  00", "55  00")},
                                        box.Lines.Where(Function(l) l.Contains("*")).Select(Function(l) l.Substring(0, 13)).ToArray)
                       Next
                       ' The file compared with is not the one open.
                       Assert.Equal(name, f.sbpFilename.Text)
                       v.Close()
                   Finally
                       CloseMain(f)
                   End Try
               End Sub)
    End Sub
End Class
