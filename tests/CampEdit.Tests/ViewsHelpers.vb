''' <summary>
''' For the tests of the views, options, notes and help: the main window started as the program
''' starts it, files opened and toolbar buttons clicked as a user does, and CAMPac files to open.
''' </summary>
Public Module ViewsHelpers
    ''' <summary>The main window, shown: frmMain_Load has run (the splash is closed at once).</summary>
    Public Function StartMain() As frmMain
        Dim f As New frmMain
        f.Show()
        Return f
    End Function

    ''' <summary>File &gt; Open, with the file chosen in the dialog.</summary>
    Public Sub OpenFile(ByVal f As frmMain, ByVal name As String)
        UI.FileAnswers.Enqueue(name)
        UI.Invoke(f, "mnuOpen_Click", f, EventArgs.Empty)
    End Sub

    ''' <summary>A click on a button of the main window's toolbar.</summary>
    Public Sub ClickTool(ByVal f As frmMain, ByVal button As ToolBarButton)
        UI.Invoke(f, "tbTop_ButtonClick", f.tbTop, New ToolBarButtonClickEventArgs(button))
    End Sub

    ''' <summary>The view window opened last.</summary>
    Public Function LastView() As frmMemView
        Return Application.OpenForms.OfType(Of frmMemView).Last
    End Function

    ''' <summary>
    ''' What the view's status line says when the caret is put on the byte at Address of the dump
    ''' in Box (each row is "0010:" and four characters a byte, the value in the last two).
    ''' </summary>
    Public Function StatusAt(ByVal v As frmMemView, ByVal Box As TextBox, ByVal Address As Integer) As String
        Dim row As Integer = Box.Text.IndexOf(((Address \ 16) * 16).ToString("X4") & ":")
        Box.SelectionStart = row + 5 + (Address Mod 16) * 4 + 2
        UI.Invoke(v, "Memory_CaretMoved", Box, EventArgs.Empty)
        Return v.lblStatus.Text
    End Function

    ''' <summary>
    ''' The folder of the made files, emptied once a run. The open dialog lists the folder of the
    ''' file chosen last, and Mono's dialog fails to paint a folder of some thousands of files
    ''' (GDI+ GenericError), as the temp folder can hold.
    ''' </summary>
    Private ReadOnly Folder As New Lazy(Of String)(Function()
                                                       Dim f As String = Path.Combine(Path.GetTempPath, "campedit-views")
                                                       If Directory.Exists(f) Then Directory.Delete(f, True)
                                                       Return Directory.CreateDirectory(f).FullName
                                                   End Function)

    ''' <summary>
    ''' A CAMPac file of the layout with this ID holding one model per name, of the model type at
    ''' the same index, in the program's Save format; the memory ends on a whole row after the
    ''' last model. Change() may alter the memory before it is written.
    ''' </summary>
    Public Function Campac(ByVal ID As Short, ByVal Names() As String, ByVal Types() As Byte, Optional ByVal Change As Action(Of Byte()) = Nothing) As String
        Dim m As clsMemoryBase = Nothing
        For Each t As Type In GetType(clsMemoryBase).Assembly.GetTypes
            If t.IsSubclassOf(GetType(clsMemoryBase)) AndAlso Not t.IsAbstract Then
                m = CType(Activator.CreateInstance(t), clsMemoryBase)
                If m.IDInfo = ID Then Exit For
            End If
        Next
        Dim start As Integer = CType(Activator.CreateInstance(m.TXHeaderType, m.MemSize), clsTXHeaderBase).txModelStart
        Dim image(((start + Names.Length * m.MemSize) \ 16) * 16 + 15) As Byte
        image(2) = CByte((ID >> 8) And &HFF)
        image(3) = CByte(ID And &HFF)
        For i As Integer = 0 To Names.Length - 1
            m.Memory = New Byte(m.MemSize - 1) {}
            m.ModelTypeValue = Types(i)
            m.ModelName = Names(i)
            Array.Copy(m.Memory, 0, image, start + i * m.MemSize, m.MemSize)
        Next
        If Change IsNot Nothing Then Change(image)
        Dim name As String = Path.Combine(Folder.Value, Guid.NewGuid.ToString("N") & ".cmp")
        Using w As New StreamWriter(name)
            w.WriteLine("CAMPac Editor File - CampEdit.Tests")
            w.WriteLine("*BEGIN* CLONE/CAMPAC DATA")
            For i As Integer = 0 To image.Length - 1 Step 16
                w.WriteLine(" " & i.ToString("X4") & ":  " & String.Join("  ", image.Skip(i).Take(16).Select(Function(b) b.ToString("X2"))))
            Next
            w.WriteLine("*END* CLONE/CAMPAC DATA")
        End Using
        Return name
    End Function
End Module
