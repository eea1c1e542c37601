''' <summary>
''' Model operations, each from the Model, Edit or File menu on a model of a T9CAP file
''' (layout &amp;H701): copy and paste, reset, change type, close model, convert, export and
''' import; each result saved and opened again. Then the error paths: a file that is no model file,
''' a model file or a conversion for a layout that isn't loaded.
''' </summary>
Public Class ModelOpsTests
    ''' <summary>
    ''' The Acro model CUB with channel 2 reversed and end point 90 (no default of the empty
    ''' layout), the glider GLIDER and the heli HELI, as a T9CAP CAMPac file.
    ''' </summary>
    Private Shared Function T9File() As String
        Dim cub As clsMemoryBase = TabFiles.Model(&H701, 0)
        cub.ModelName = "CUB"
        cub.Reverse(2) = True
        cub.ATV(0, True) = 90
        Dim glider As clsMemoryBase = TabFiles.Model(&H701, 1)
        glider.ModelName = "GLIDER"
        Dim heli As clsMemoryBase = TabFiles.Model(&H701, &H81)
        heli.ModelName = "HELI"
        Return FilesHelper.Campac(FilesHelper.MemoryOf({cub, glider, heli}))
    End Function

    ''' <summary>Clicks the menu item as a user does; it must be enabled.</summary>
    Private Shared Sub Click(ByVal item As MenuItem)
        Assert.True(item.Enabled, item.Text & " is enabled")
        item.PerformClick()
    End Sub

    Private Shared Function Selected(ByVal f As frmMain) As clsMemoryBase
        Return CType(UI.Field(f, "_mmSelected"), clsMemoryBase)
    End Function

    ''' <summary>File &gt; Save (to Name when the memory has no file yet), then opens the saved file and chooses model Index.</summary>
    Private Shared Function SaveAndReopen(ByVal f As frmMain, ByVal Name As String, ByVal Index As Integer) As clsMemoryBase
        UI.FileAnswers.Enqueue(Name)
        Click(f.mnuSave)
        UI.FileAnswers.Clear()
        TabFiles.Open(f, Name, Index)
        Return Selected(f)
    End Function

    Private Shared Function Menu(ByVal Parent As MenuItem, ByVal Text As String) As MenuItem
        Return Parent.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = Text)
    End Function

    ''' <summary>
    ''' Copy on CUB, Paste on GLIDER: GLIDER becomes an Acro model with CUB's settings, named CUB1
    ''' (its own name being taken), the file marked changed; saved and opened, the slot holds it and
    ''' the next model is untouched.
    ''' </summary>
    <Fact>
    Public Sub CopyThenPasteCarriesTheModelToAnother()
        Dim name As String = T9File()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       Click(f.mnuCopy)
                       f.cbMemories.SelectedIndex = 1
                       UI.Messages.Clear()
                       Click(f.mnuPaste)
                       Assert.Equal({Warnings.Warning & ": " & Warnings.Paste & vbCr & Warnings.Continue}, UI.Messages)
                       Assert.Equal({"CUB", "CUB1", "HELI"}, FilesHelper.Models(f))
                       Assert.IsType(Of tabACRO)(f.ctlTabInfo)
                       Assert.Same(UI.Field(f, "_Icon_Red"), f.sbpFilename.Icon)

                       Dim m As clsMemoryBase = SaveAndReopen(f, name, 1)
                       Assert.Equal({"CUB", "CUB1", "HELI"}, FilesHelper.Models(f))
                       Assert.Equal("Acro", m.ModelTypeName)
                       Assert.True(m.Reverse(2))
                       Assert.Equal(90, m.ATV(0, True))
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>Reset model gives CUB the empty layout's Acro defaults, kept through save and open.</summary>
    <Fact>
    Public Sub ResetGivesTheModelTheDefaultsOfItsType()
        Dim name As String = T9File()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       Click(f.mnuResetModel)
                       Assert.False(Selected(f).Reverse(2))
                       Assert.Equal(100, f.ctlTabInfo.nudATVH0.Value)
                       Assert.Same(UI.Field(f, "_Icon_Red"), f.sbpFilename.Icon)

                       Dim m As clsMemoryBase = SaveAndReopen(f, name, 0)
                       Assert.Equal("CUB", m.ModelName.Trim)
                       Assert.Equal("Acro", m.ModelTypeName)
                       Assert.False(m.Reverse(2))
                       Assert.Equal(100, m.ATV(0, True))
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>
    ''' The Change menu lists the model types, the layout's unsupported greyed; a type chosen (after
    ''' the warning) becomes the model's, its tabs open and the change is stored.
    ''' </summary>
    <Fact>
    Public Sub ChangeTypeGivesTheModelTheNewTypeAndItsTabs()
        Dim name As String = T9File()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       Assert.False(Menu(f.mnuChange, "HELI SR-3s").Enabled)
                       UI.Messages.Clear()
                       Click(Menu(f.mnuChange, "GLID 1FLAP"))
                       Assert.Equal({Warnings.Warning & ": " & Warnings.LostSettings & vbCr & Warnings.Continue, "CampEdit: " & Warnings.ConvSuccess}, UI.Messages)
                       Assert.Equal("Glid 1Flap", Selected(f).ModelTypeName)
                       Assert.IsType(Of tabGliderType1)(f.ctlTabInfo)

                       Assert.Equal("Glid 1Flap", SaveAndReopen(f, name, 0).ModelTypeName)
                       Assert.IsType(Of tabGliderType1)(f.ctlTabInfo)
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>Close model with an edit pending asks to store it, stores on Yes, and closes the tabs and the model menus.</summary>
    <Fact>
    Public Sub CloseModelAsksToStoreThenClosesTheTabs()
        Dim name As String = T9File()
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       f.ctlTabInfo.nudATVH0.Value = 77
                       UI.Messages.Clear()
                       UI.Answers.Enqueue(DialogResult.Yes)
                       Click(f.mnuMdlClose)
                       Assert.Equal({Warnings.Warning & ": " & Warnings.AskStore}, UI.Messages)
                       Assert.Null(f.ctlTabInfo)
                       Assert.Null(Selected(f))
                       Assert.False(f.mnuMdlClose.Enabled Or f.mnuResetModel.Enabled Or f.mnuCopy.Enabled Or f.MnuExport.Enabled)

                       Assert.Equal(77, SaveAndReopen(f, name, 0).ATV(0, True))
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>
    ''' Convert to T8UAP: every model moved with its settings (no error shown), names cut to six
    ''' letters and numbered, the room left filled with MDL4, the T8UAP ID in bytes 2 and 3; with no
    ''' file name, Save asks for one, and the file opens as T8UAP.
    ''' </summary>
    <Fact>
    Public Sub ConvertMovesEveryModelIntoTheChosenLayout()
        Dim name As String = T9File()
        Dim saved As String = Path.Combine(Path.GetDirectoryName(name), "t8.cmp")
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       UI.Messages.Clear()
                       Click(Menu(f.mnuConvert, "T8UAP"))
                       Assert.Equal({Warnings.Warning & ": " & Warnings.UnderDevelopment}, UI.Messages)
                       Dim expected() As String = {"CUB  1", "GLIDE2", "HELI 3", "MDL4"}
                       Assert.Equal(expected, FilesHelper.Models(f))
                       Assert.Equal("T8UAP", f.sbpTXType.Text)
                       Assert.Equal(New Byte() {4, 0}, CType(UI.Field(f, "_Memory"), Byte()).Skip(2).Take(2).ToArray)
                       Assert.Equal("", f.sbpFilename.Text)

                       Dim m As clsMemoryBase = SaveAndReopen(f, saved, 0)
                       Assert.Equal(expected, FilesHelper.Models(f))
                       Assert.Equal("T8UAP", f.sbpTXType.Text)
                       Assert.IsType(Of clsMemoryT8UAP)(m)
                       Assert.True(m.Reverse(2))
                       Assert.Equal(90, m.ATV(0, True))
                       Assert.Equal("Glid 1Flap", CType(CType(UI.Field(f, "_ModelMemories"), ArrayList)(1), clsMemoryBase).ModelTypeName)
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
    End Sub

    ''' <summary>
    ''' Export writes CUB to a .cml file; Import reads it into the second of two T8UAP models both
    ''' named TAB, warning that it comes from a layout with more features; the list and, saved and
    ''' opened, the file hold CUB with its settings in that second place.
    ''' </summary>
    <Fact>
    Public Sub ExportThenImportCarriesTheModel()
        Dim name As String = T9File()
        Dim cml As String = Path.Combine(Path.GetDirectoryName(name), "cub.cml")
        Dim t8 As String = FilesHelper.Campac(FilesHelper.MemoryOf({TabFiles.Model(&H400, 0), TabFiles.Model(&H400, 0)}))
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       UI.FileAnswers.Enqueue(cml)
                       Click(f.MnuExport)
                       Assert.Equal("CAMPac Model File - T9CAP/T9CHP, ID=0701", File.ReadLines(cml).First)

                       TabFiles.Open(f, t8, 1)
                       UI.Messages.Clear()
                       UI.FileAnswers.Enqueue(cml)
                       Click(f.mnuImport)
                       Assert.Contains(Warnings.Warning & ": " & Warnings.HiToLower & vbCrLf & Warnings.LostSettings, UI.Messages)
                       Assert.Equal({"TAB", "CUB"}, FilesHelper.Models(f))

                       Dim m As clsMemoryBase = SaveAndReopen(f, t8, 1)
                       Assert.Equal({"TAB", "CUB"}, FilesHelper.Models(f))
                       Assert.Equal("Acro", m.ModelTypeName)
                       Assert.True(m.Reverse(2))
                       Assert.Equal(90, m.ATV(0, True))
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
        Directory.Delete(Path.GetDirectoryName(t8), True)
    End Sub

    ''' <summary>
    ''' Importing a CAMPac file (no model file) shows ImportError, a model file of a layout not
    ''' loaded and a conversion to one show TXInit; the model and the file stay as they were.
    ''' </summary>
    <Fact>
    Public Sub ImportAndConvertErrorsLeaveTheFileAlone()
        Dim name As String = T9File()
        Dim cml As String = FilesHelper.TempFile(".cml", "CAMPac Model File - T7X, ID=0999", " 0000:  00  00  00  00")
        UI.Run(Sub()
                   Dim f As frmMain = TabFiles.Main()
                   Try
                       TabFiles.Open(f, name, 0)
                       Dim before() As Byte = CType(CType(UI.Field(f, "_Memory"), Byte()).Clone, Byte())
                       UI.Messages.Clear()
                       UI.FileAnswers.Enqueue(name)
                       Click(f.mnuImport)
                       UI.FileAnswers.Enqueue(cml)
                       Click(f.mnuImport)
                       f.mnuConvertHandler(New MenuItem("T7X"), EventArgs.Empty)
                       Assert.Equal(4, UI.Messages.Count)
                       Assert.Contains(Warnings.ImportError, UI.Messages(0))
                       Assert.Contains(Errors.TXInit & "T7X, ID=0999", UI.Messages(1))
                       Assert.Equal("CampEdit: " & Errors.TXInit & "T7X", UI.Messages(3))
                       Assert.Equal("CUB", Selected(f).ModelName.Trim)
                       Assert.True(Selected(f).Reverse(2))
                       Assert.Equal(before, UI.Field(f, "_Memory"))
                       Assert.Equal(name, f.sbpFilename.Text)
                       Assert.Same(UI.Field(f, "_Icon_Green"), f.sbpFilename.Icon)
                   Finally
                       FilesHelper.CloseMain(f)
                   End Try
               End Sub)
        Directory.Delete(Path.GetDirectoryName(name), True)
        Directory.Delete(Path.GetDirectoryName(cml), True)
    End Sub
End Class
