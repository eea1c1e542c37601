Imports System.Reflection

''' <summary>
''' Modules for the interface stand-in (stubs/hhInterface.vb: the module's memory is the file that
''' CAMPEDIT_MODULE names), and a frmMain to run the interface jobs on.
''' </summary>
Public Module ModuleFiles
    ''' <summary>
    ''' Plugs in the interface with a module holding Memory (an empty one for a zero-length array):
    ''' writes a new module file and names it in CAMPEDIT_MODULE. Returns the file's name.
    ''' </summary>
    Public Function Plug(ByVal Memory() As Byte) As String
        Dim name As String = Path.Combine(Path.GetTempPath, "campedit-module-" & Guid.NewGuid.ToString("N") & ".bin")
        File.WriteAllBytes(name, Memory)
        Environment.SetEnvironmentVariable("CAMPEDIT_MODULE", name)
        Return name
    End Function

    ''' <summary>
    ''' A frmMain started as the program starts it (its Load starts Timer1 and the device watcher),
    ''' with the TestModule option as given, Timer1 stopped so that the test ticks it itself, and
    ''' the interface opened as a tick opens it. Call on the UI thread, after Plug.
    ''' </summary>
    Public Function Started(Optional ByVal TestModule As Boolean = True) As frmMain
        FilesHelper.Key.SetValue("TestModule", TestModule.ToString)
        Dim f As frmMain = FilesHelper.NewMain()
        hhInterface.hhUSB = hhInterface.GetUSBDevice
        Return f
    End Function

    ''' <summary>Timer1's tick.</summary>
    Public Sub Tick(ByVal f As frmMain)
        UI.Invoke(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
    End Sub

    ''' <summary>The lines of f's module test window.</summary>
    Public Function Steps(ByVal f As frmMain) As String()
        Return CType(UI.Field(f, "_fmTest"), frmTest).lstSteps.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>
    ''' Ends f and its module test window; removes the module file and the TestModule setting.
    ''' </summary>
    Public Sub Done(ByVal f As frmMain)
        CType(UI.Field(f, "_fmTest"), frmTest).Dispose()
        f.Dispose()
        File.Delete(Environment.GetEnvironmentVariable("CAMPEDIT_MODULE"))
        FilesHelper.Key.DeleteValue("TestModule", False)
    End Sub

    Public Sub SetField(ByVal o As Object, ByVal name As String, ByVal value As Object)
        o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(o, value)
    End Sub
End Module
