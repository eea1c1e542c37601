Imports System.Drawing.Printing

''' <summary>
''' Printing's jobs: File > Print and File > Print preview draw the file's models through
''' Printing.PrintModel, page after page, with the margins, orientation and graphs set in Options.
''' The pages go to a PreviewPrintController, and the preview test prints to the PDF queue too;
''' Mono needs an installed printer for both (README, "Printing").
''' </summary>
Public Class PrintingTests
    ''' <summary>Every model type of the T9CAP layout: Acro, the three gliders, five helis.</summary>
    Private Shared ReadOnly Types() As Byte = {0, 1, 2, 3, &H81, &H82, &H83, &H84, &H85}

    ''' <summary>One printed page: PageComplete as the page handler left it, the page's settings, and the picture.</summary>
    Private Class Page
        Public Complete As Boolean
        Public MarginBounds As Drawing.Rectangle
        Public Landscape As Boolean
        Public Picture() As Byte
    End Class

    ''' <summary>
    ''' frmMain started (Timer1, which polls the interface, stopped), with a T9CAP file of one model
    ''' per type opened through File > Open.
    ''' </summary>
    Private Shared Function Open(ByVal Types() As Byte) As CampEdit.frmMain
        Dim f As CampEdit.frmMain = NewMain()
        OpenFile(f, Campac(MemoryOf(Types.Select(Function(t) TabFiles.Model(&H701, t)).ToArray)))
        Return f
    End Function

    ''' <summary>
    ''' File > Print with Print pressed in the print dialog (UI does), into a new PreviewPrintController.
    ''' </summary>
    Private Shared Function Print(ByVal f As CampEdit.frmMain) As List(Of Page)
        Dim pages As New List(Of Page)
        Dim h As PrintPageEventHandler = Sub(o, e) pages.Add(New Page With {.Complete = Printing.PageComplete, .MarginBounds = e.MarginBounds, .Landscape = e.PageSettings.Landscape})
        Dim pc As New PreviewPrintController
        f.PrintDocument1.PrintController = pc
        AddHandler f.PrintDocument1.PrintPage, h
        UI.Invoke(f, "mnuPrint_Click", f, EventArgs.Empty)
        RemoveHandler f.PrintDocument1.PrintPage, h
        Dim infos() As PreviewPageInfo = pc.GetPreviewPageInfo
        For i As Integer = 0 To pages.Count - 1
            pages(i).Picture = Picture(infos(i))
        Next
        Return pages
    End Function

    Private Shared Function Picture(ByVal page As PreviewPageInfo) As Byte()
        Using m As New MemoryStream
            page.Image.Save(m, Drawing.Imaging.ImageFormat.Png)
            Return m.ToArray
        End Using
    End Function

    ''' <summary>The pages the preview shows, once it has drawn them (it draws them when painted).</summary>
    Private Shared Function Shown(ByVal d As Form) As PreviewPageInfo()
        Dim c As PrintPreviewControl = CType(d, PrintPreviewDialog).PrintPreviewControl
        Dim until As Date = Date.Now.AddSeconds(10)
        Do While UI.Field(c, "page_infos") Is Nothing AndAlso Date.Now < until
            UI.Pump(50)
        Loop
        Return CType(UI.Field(c, "page_infos"), PreviewPageInfo())
    End Function

    ''' <summary>
    ''' With no model chosen, File > Print draws every model, of every type: each ends on the page
    ''' where PageComplete turns True and the next starts on a new page. With one chosen, only its
    ''' pages.
    ''' </summary>
    <Fact>
    Public Sub PrintDrawsEveryModelPageAfterPageOrTheChosenOne()
        Dim whole, chosen, portrait As List(Of Page)
        Key.SetValue("Landscape", "True")
        Key.SetValue("PrintGraphs", "True")
        UI.Messages.Clear()
        UI.Run(Sub()
                   Dim f As CampEdit.frmMain = Open(Types)
                   whole = Print(f)
                   f.cbMemories.SelectedIndex = 4
                   chosen = Print(f)
                   Key.SetValue("Landscape", "False")
                   portrait = Print(f)
                   f.Dispose()
               End Sub)
        Assert.Empty(UI.Messages)
        Assert.Equal(Types.Length, whole.Where(Function(p) p.Complete).Count)
        Assert.True(whole.Last.Complete)
        ' The pages of the fifth model in the whole file: after the fourth complete page, up to the fifth.
        Dim ends() As Integer = Enumerable.Range(0, whole.Count).Where(Function(i) whole(i).Complete).ToArray
        Dim fifth = whole.Skip(ends(3) + 1).Take(ends(4) - ends(3)).ToList
        Assert.True(fifth.Count > 1, "the model goes on over pages")
        Assert.Equal(fifth.Select(Function(p) p.Picture), chosen.Select(Function(p) p.Picture))
        Assert.True(chosen.Last.Complete)
        ' In portrait the heli's curve graphs are shrunk to fit the foot of its first page; its
        ' next page still starts its table at the top, as in landscape.
        Assert.Equal(TableTop(chosen(1).Picture), TableTop(portrait(1).Picture))
    End Sub

    ''' <summary>The height of the first line drawn across the page, where its table starts.</summary>
    Private Shared Function TableTop(ByVal Picture() As Byte) As Integer
        Using bmp As New Drawing.Bitmap(New MemoryStream(Picture))
            Return Enumerable.Range(0, bmp.Height).First(Function(y) Enumerable.Range(0, bmp.Width \ 4).Count(Function(x) bmp.GetPixel(x * 4, y).GetBrightness < 0.3) > bmp.Width \ 5)
        End Using
    End Function

    ''' <summary>
    ''' The settings Options keeps reach the page: the margins (GetMargins), portrait or landscape,
    ''' and whether the rate graphs are drawn.
    ''' </summary>
    <Fact>
    Public Sub OptionsSetMarginsOrientationAndGraphs()
        Dim without, withGraphs As List(Of Page)
        ' As frmOptions' Okay stores them.
        Key.SetValue("PrintMarginL", 100D)
        Key.SetValue("PrintMarginT", 80D)
        Key.SetValue("Landscape", "True")
        UI.Run(Sub()
                   Dim f As CampEdit.frmMain = Open({0})
                   Key.SetValue("PrintGraphs", "False")
                   without = Print(f)
                   Key.SetValue("PrintGraphs", "True")
                   withGraphs = Print(f)
                   f.Dispose()
               End Sub)
        Key.DeleteValue("PrintMarginL")
        Key.DeleteValue("PrintMarginT")
        Assert.True(without(0).Landscape)
        Assert.Equal(New Drawing.Point(100, 80), without(0).MarginBounds.Location)
        Assert.NotEqual(without(0).Picture, withGraphs(0).Picture)
    End Sub

    ''' <summary>
    ''' File > Print preview shows the file's pages, also after File > Print to the PDF queue, and
    ''' writes no PDF. Its Setup button opens Options with the Printing page alone, and after Okay the
    ''' preview draws the pages again with the new margins. File > Print afterwards writes a PDF again
    ''' and prints those pages.
    ''' </summary>
    <Fact>
    Public Sub PrintPreviewShowsThePagesAndSetupRedrawsThem()
        Dim before, after As PreviewPageInfo()
        Dim beforePicture, afterPicture As Byte()
        Dim tabs As String() = Nothing
        Dim first, printed As List(Of Page)
        Dim pdfs As New List(Of Integer)
        ' File > Print to the queue; cups-pdf writes into PDF in the home /etc/passwd gives (not the
        ' tests' HOME). The files are counted once the queue holds no job.
        Dim toPdf As Action(Of CampEdit.frmMain) = Sub(f)
                                                       UI.Invoke(f, "mnuPrint_Click", f, EventArgs.Empty)
                                                       FilesHelper.PumpUntil(Function() Process.Start(New ProcessStartInfo("lpstat", "-o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd = "")
                                                       pdfs.Add(Directory.GetFiles(Path.Combine(File.ReadLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5), "PDF")).Length)
                                                   End Sub
        Key.SetValue("Landscape", "True")
        Key.SetValue("PrintGraphs", "True")
        UI.Messages.Clear()
        UI.Run(Sub()
                   Dim f As CampEdit.frmMain = Open({0, &H81})
                   first = Print(f)
                   ' The controller the document starts with, which the print dialog's OK wraps in its own.
                   f.PrintDocument1.PrintController = New StandardPrintController
                   toPdf(f)
                   ' A page that fails shows a message, and the preview, repainted under it, prints
                   ' again: the preview is closed at the first message.
                   Dim guard As New System.Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                   AddHandler guard.Tick, Sub() If UI.Messages.Count > 0 Then f.ucPrintPreview.Close()
                   WhenShown(Of ucPrintPreview)(Sub(d)
                                                   before = Shown(d)
                                                   beforePicture = Picture(before(0))
                                                   WhenShown(Of frmOptions)(Sub(o)
                                                                               Dim options As frmOptions = CType(o, frmOptions)
                                                                               tabs = options.tcOptions.TabPages.Cast(Of TabPage).Select(Function(p) p.Text).ToArray
                                                                               options.nudMarginL.Value = 200
                                                                               options.btnOkay.PerformClick()
                                                                           End Sub)
                                                   f.ucPrintPreview.btnSetup.PerformClick()
                                                   after = Shown(d)
                                                   afterPicture = Picture(after(0))
                                                   d.Close()
                                               End Sub)
                   UI.Invoke(f, "mnuPrintPreview_Click", f, EventArgs.Empty)
                   guard.Dispose()
                   toPdf(f)
                   printed = Print(f)
                   f.Dispose()
               End Sub)
        Key.DeleteValue("PrintMarginL", False)
        Assert.Empty(UI.Messages)
        Assert.Equal(pdfs(0) + 1, pdfs(1))
        Assert.Equal(first.Count, before.Length)
        Assert.Equal(first(0).Picture, beforePicture)
        Assert.Equal({"Printing"}, tabs)
        Assert.NotEqual(beforePicture, afterPicture)
        Assert.Equal(after.Length, printed.Count)
        Assert.Equal(afterPicture, printed(0).Picture)
        Assert.Equal(200, printed(0).MarginBounds.Left)
    End Sub
End Class
