Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Modules for the interface stand-in (stubs/hhInterface.vb: the module's memory is the file that
''' CAMPEDIT_MODULE names), and a frmMain to run the interface jobs on.
''' </summary>
Public Module ModuleFiles
    ''' <summary>
    ''' Size bytes of a T9CAP memory holding the models SOARER and CUB; the bytes after the models
    ''' are Fill.
    ''' </summary>
    Public Function Image(ByVal Size As Integer, Optional ByVal Fill As Byte = 0) As Byte()
        Dim models() As Byte = TestFiles.Memory(&H701, New String() {"SOARER", "CUB"}, New Byte() {1, 0})
        Dim result() As Byte = Enumerable.Repeat(Fill, Size).ToArray
        Array.Copy(models, result, models.Length)
        Return result
    End Function

    ''' <summary>
    ''' Plugs in the interface with a module holding Memory (an empty one for a zero-length array):
    ''' writes a new module file and names it in CAMPEDIT_MODULE. With Nothing the named file is
    ''' not there, so there is no interface. Returns the file's name.
    ''' </summary>
    Public Function Plug(ByVal Memory() As Byte) As String
        Dim name As String = Path.Combine(Path.GetTempPath, "campedit-module-" & Guid.NewGuid.ToString("N") & ".bin")
        If Memory IsNot Nothing Then File.WriteAllBytes(name, Memory)
        Environment.SetEnvironmentVariable("CAMPEDIT_MODULE", name)
        Return name
    End Function

    ''' <summary>
    ''' A frmMain as its Load leaves it for the interface jobs (a settings key, the file name's
    ''' icons, the layouts loaded), with the interface opened as Timer1 opens it. Load itself is not
    ''' run: it reads the icons from the running exe, which in tests is the test runner. Call on
    ''' the UI thread, after Plug.
    ''' </summary>
    Public Function Main(Optional ByVal TestModule As Boolean = True) As frmMain
        Loader.LoadTXTypes(AppDomain.CurrentDomain.BaseDirectory, Nothing)
        Dim f As New frmMain
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SYSALIX\CampEdit.Tests")
        key.SetValue("TestModule", TestModule.ToString)
        SetField(f, "_RegKey", key)
        SetField(f, "_Icon_Green", Drawing.SystemIcons.Information)
        SetField(f, "_Icon_Red", Drawing.SystemIcons.Error)
        hhInterface.hhUSB = hhInterface.GetUSBDevice
        Return f
    End Function

    ''' <summary>The lines of f's module test window.</summary>
    Public Function Steps(ByVal f As frmMain) As String()
        Return CType(UI.Field(f, "_fmTest"), frmTest).lstSteps.Items.Cast(Of String).ToArray
    End Function

    ''' <summary>Closes f and its module test window, and removes the module file.</summary>
    Public Sub Done(ByVal f As frmMain)
        CType(UI.Field(f, "_fmTest"), frmTest).Dispose()
        f.Dispose()
        File.Delete(Environment.GetEnvironmentVariable("CAMPEDIT_MODULE"))
    End Sub

    Public Sub SetField(ByVal o As Object, ByVal name As String, ByVal value As Object)
        o.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(o, value)
    End Sub
End Module
