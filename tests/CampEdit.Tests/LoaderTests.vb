Imports Microsoft.Win32

Public Class LoaderTests
    Private Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub LoadTXTypesFindsTheFiveLayouts()
        Loader.LoadTXTypes(Folder, Nothing)
        Dim found = Loader.arTXs.Cast(Of Loader.TXInfo).Select(Function(t) t.ClassName & " " & t.ID.ToString("X4") & " " & t.MemSize).OrderBy(Function(s) s).ToArray
        Assert.Equal(New String() {"clsMemoryEmpty 0000 0", "clsMemoryT8UAFS 0402 246", "clsMemoryT8UAP 0400 246", "clsMemoryT9CAP 0701 330", "clsMemoryT9CAPS 0702 330"}, found)
    End Sub
End Class
