Imports Microsoft.Win32

''' <summary>
''' Each test reloads the shared list in Loader.arTXs itself, so no test depends on the order they
''' run in.
''' </summary>
Public Class LoaderTests
    Private Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory

    <Fact>
    Public Sub LoadTXTypesFindsTheFiveLayouts()
        Loader.LoadTXTypes(Folder, Nothing)
        ' Each layout becomes "class id name size" and the list is sorted, so load order doesn't
        ' matter; T9CAP gives "clsMemoryT9CAP 0701 T9CAP/T9CHP 330".
        Dim found = Loader.arTXs.Cast(Of Loader.TXInfo).Select(Function(t) t.ClassName & " " & t.ID.ToString("X4") & " " & t.Name & " " & t.MemSize).OrderBy(Function(s) s).ToArray
        Assert.Equal(New String() {"clsMemoryEmpty 0000 Empty 0", "clsMemoryT8UAFS 0402 T8UAFS 246", "clsMemoryT8UAP 0400 T8UAP 246", "clsMemoryT9CAP 0701 T9CAP/T9CHP 330", "clsMemoryT9CAPS 0702 T9CAPS/T9CHPS 330"}, found)
    End Sub

    <Fact>
    Public Sub LookupsAnswerFromTheListAndTheFolder()
        Loader.LoadTXTypes(Folder, Nothing)
        Assert.Equal("T9CAP/T9CHP", Loader.GetTXInfoWithID(&H701).Name)
        ' The lower-case name still finds ID &H702, so name lookup ignores case.
        Assert.Equal(&H702S, Loader.GetTXInfoByName("t9caps/t9chps").ID)
        Assert.Equal(246, Loader.GetTXMemCapacity("T8UAFS"))
        Assert.Equal(330, Loader.GetTXMemCapacity(&H702S))
        Assert.Equal(New String() {"T8UAFS", "T8UAP", "T9CAP/T9CHP", "T9CAPS/T9CHPS"}, Loader.GetTXNames.OrderBy(Function(n) n).ToArray)
        Dim bytes(329) As Byte
        ' InvokeTX takes a position in arTXs rather than an ID, so the T9CAP entry's index is
        ' looked up first.
        Dim index As Integer = Loader.arTXs.Cast(Of Loader.TXInfo).ToList.FindIndex(Function(t) t.ID = &H701)
        Dim m As clsMemoryBase = Nothing
        Dim a As System.Reflection.Assembly = Nothing
        ' Both show a message box when they fail.
        UI.Run(Sub()
                   m = Loader.InvokeTX(index, bytes)
                   a = Loader.GetTXAssembly(Folder.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar)
               End Sub)
        Assert.IsType(Of clsMemoryT9CAP)(m)
        ' The model wraps the very array passed in, not a copy.
        Assert.Same(bytes, m.Memory)
        Assert.Contains(GetType(clsMemoryT8UAP), a.GetTypes)
    End Sub

    <Fact>
    Public Sub LayoutDisabledInTheRegistryIsNotFound()
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\CampEditTests\Loader")
        Loader.LoadTXTypes(Folder, Nothing)
        ' The value is named by the T8UAP entry's NameWithDLL; set to False, it keeps that layout
        ' out of the next load.
        key.SetValue(Loader.GetTXInfoWithID(&H400).NameWithDLL, False)
        UI.Run(Sub() Loader.LoadTXTypes(Folder, key))
        ' A layout that isn't listed comes back as an empty entry: ID 0, no name, capacity 0.
        Assert.Equal(0, Loader.GetTXInfoWithID(&H400).ID)
        Assert.Null(Loader.GetTXInfoByName("T8UAP").Name)
        Assert.Equal(0, Loader.GetTXMemCapacity("T8UAP"))
        Assert.Equal("T8UAFS", Loader.GetTXInfoWithID(&H402).Name)
        ' Loading again without the key restores the full list for later tests.
        Loader.LoadTXTypes(Folder, Nothing)
    End Sub
End Class
