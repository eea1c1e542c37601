Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the program's forms on one thread for the whole test run, as the program runs on its one
''' UI thread, and answers the message boxes, file dialogs and print dialogs (Print) the code
''' shows, so a test never waits for a person. Every text a message box showed is kept in Messages.
''' </summary>
Public Module UI
    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UIThread As Thread
    Private WithEvents Watcher As System.Windows.Forms.Timer

    ''' <summary>Texts of the message boxes shown, as "caption: text".</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Buttons to press in the next message boxes; when empty, the first button.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>When True, the About splash that frmMain_Load shows is closed at once.</summary>
    Public CloseSplash As Boolean = True
    ''' <summary>Names to give the next file dialogs; when empty, the dialog is cancelled.</summary>
    Public ReadOnly FileAnswers As New Queue(Of String)
    ''' <summary>Filters (1 the first) to pick in the next file dialogs that get a name; when empty, the dialog's own.</summary>
    Public ReadOnly FilterAnswers As New Queue(Of Integer)
    ''' <summary>
    ''' What to do in the next modal forms of the program's own (frmOptions, frmNotes, ...): each
    ''' action is run once, on the next one shown, and ends by closing it. When empty, such a form
    ''' waits.
    ''' </summary>
    Public ReadOnly FormAnswers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)

    ''' <summary>Runs the action on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Run(ByVal action As Action)
        SyncLock Work
            If UIThread Is Nothing Then
                UIThread = New Thread(AddressOf Loop_)
                UIThread.IsBackground = True
                UIThread.SetApartmentState(ApartmentState.STA)
                UIThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.WaitOne()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Loop_()
        Watcher = New System.Windows.Forms.Timer With {.Interval = 50}
        Watcher.Start()
        For Each a As Action In Work.GetConsumingEnumerable
            a()
        Next
    End Sub

    ''' <summary>Lets queued window messages, timers and invokes run, for about the given time.</summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim until As Date = Date.Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not f.Visible Then Continue For
            Dim t As Type = f.GetType
            If t.Name = "MessageBoxForm" Then
                Messages.Add(f.Text & ": " & CStr(Field(f, "msgbox_text")))
                If Answers.Count > 0 Then
                    f.DialogResult = Answers.Dequeue
                Else
                    CType(Field(f, "buttons"), Button()).First(Function(b) b IsNot Nothing).PerformClick()
                End If
            ElseIf t.Name = "frmAbout" AndAlso CloseSplash AndAlso CType(f, frmAbout).Timer1.Enabled Then
                f.Close()
            ElseIf t.Name = "DialogForm" AndAlso TypeOf Field(f, "owner") Is FileDialog Then
                Dim fd As FileDialog = CType(Field(f, "owner"), FileDialog)
                ' Mono lists the folder on a thread that then posts to the dialog: a dialog closed
                ' before that ends the whole process (InvalidOperationException on that thread).
                Dim lister As Thread = CType(Field(Field(Field(fd, "mwfFileView"), "vfs"), "worker"), Thread)
                If lister IsNot Nothing AndAlso lister.IsAlive Then Continue For
                If FileAnswers.Count > 0 Then
                    If FilterAnswers.Count > 0 Then CType(Field(fd, "fileTypeComboBox"), ComboBox).SelectedIndex = FilterAnswers.Dequeue - 1
                    CType(Field(fd, "fileNameComboBox"), ComboBox).Text = FileAnswers.Dequeue
                    CType(Field(fd, "openSaveButton"), Button).PerformClick()
                Else
                    CType(Field(fd, "cancelButton"), Button).PerformClick()
                End If
            ElseIf t.Name = "DialogForm" AndAlso TypeOf Field(f, "owner") Is PrintDialog Then
                CType(Field(Field(f, "owner"), "accept_button"), Button).PerformClick()
            ElseIf f.Modal AndAlso FormAnswers.Count > 0 AndAlso Answered.Add(f) Then
                ' Run from the message loop, not in this tick, so that the message boxes the
                ' action brings up are answered by the next ticks.
                f.BeginInvoke(FormAnswers.Dequeue, f)
            End If
        Next
    End Sub

    ''' <summary>Reads a field of any visibility, also from base classes.</summary>
    Public Function Field(ByVal o As Object, ByVal name As String) As Object
        Dim t As Type = o.GetType
        Do While t IsNot Nothing
            Dim fi As FieldInfo = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        Loop
        Throw New MissingFieldException(o.GetType.Name, name)
    End Function

    ''' <summary>Calls a method of any visibility, such as a form's event handler.</summary>
    Public Function Invoke(ByVal o As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim mi As MethodInfo = o.GetType.GetMethods(BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).First(Function(m) m.Name = name AndAlso m.GetParameters.Length = args.Length)
        Try
            Return mi.Invoke(o, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function
End Module
