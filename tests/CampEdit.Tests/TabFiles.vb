''' <summary>
''' Test data for the model tabs: one model of a layout with chosen values (FilesHelper.MemoryOf
''' puts models into a memory image), and the main window that opens it as the user does.
''' </summary>
Public Module TabFiles
    ''' <summary>A model of the layout with this ID, model type and name, its memory otherwise empty.</summary>
    Public Function Model(ByVal ID As Short, ByVal Type As Byte, Optional ByVal Name As String = "TAB") As clsMemoryBase
        Dim t As Type = GetType(clsMemoryBase).Assembly.GetTypes.First(Function(x) x.IsSubclassOf(GetType(clsMemoryBase)) AndAlso Not x.IsAbstract AndAlso CType(Activator.CreateInstance(x), clsMemoryBase).IDInfo = ID)
        Return Typed(CType(Activator.CreateInstance(t), clsMemoryBase), Type, Name)
    End Function

    ''' <summary>Gives the model an empty memory of its layout's size (as the layouts hold it), the type and a name.</summary>
    Public Function Typed(ByVal m As clsMemoryBase, ByVal Type As Byte, Optional ByVal Name As String = "TAB") As clsMemoryBase
        m.Memory = New Byte(m.MemSize) {}
        m.ModelTypeValue = Type
        m.ModelName = Name
        Return m
    End Function

    ''' <summary>Where the first model starts in the file's memory, after the layout's header.</summary>
    Public Function Start(ByVal m As clsMemoryBase) As Integer
        Return CType(Activator.CreateInstance(m.TXHeaderType, m.MemSize), clsTXHeaderBase).txModelStart
    End Function

    ''' <summary>Shows the main window; layout notes are marked as read so no notes dialog waits.</summary>
    Public Function Main() As frmMain
        Dim f As frmMain = FilesHelper.NewMain()
        For Each ti As Loader.TXInfo In Loader.arTXs
            UI.Field(f, "_RegKey").SetValue("Warn" & ti.NameWithDLL, True)
        Next
        Return f
    End Function

    ''' <summary>Opens the file through File &gt; Open and chooses the model in the model list.</summary>
    Public Sub Open(ByVal f As frmMain, ByVal FileName As String, Optional ByVal Index As Integer = 0)
        FilesHelper.OpenFile(f, FileName)
        f.cbMemories.SelectedIndex = Index
    End Sub

    ''' <summary>
    ''' A layout with flight conditions: T9CAP's model layout behind a header with conditions, its
    ''' condition, channel function and trim bytes in the space T9CAP leaves unused, its memory of
    ''' 680 bytes room for a condition's 360 bytes from the condition name on.
    ''' </summary>
    <Serializable>
    Public Class CondLayout
        Inherits clsMemoryT9CAP

        Public Overrides ReadOnly Property IDInfo As Short
            Get
                Return &H7F1
            End Get
        End Property

        Public Overrides ReadOnly Property MemSize As Integer
            Get
                Return 680
            End Get
        End Property

        Public Overrides ReadOnly Property TXHeaderType As Type
            Get
                Return GetType(clsTXHeaderCond)
            End Get
        End Property

        Public Overrides Sub InitVariables()
            MyBase.InitVariables()
            bt__ChannelCtl = &H130
            bt__TrimMapToChannel = &H138
            bt__CondPos = &H13C
            br__CondOffset = 1
            br__CondCount = 1
            bt__CondName = &H140
        End Sub

        ''' <summary>The layout as the loader lists it, so the program finds it by its ID.</summary>
        Public Shared Function Info() As Loader.TXInfo
            Return New Loader.TXInfo With {.Type = GetType(CondLayout), .ID = &H7F1, .MemSize = 680, .Name = "Cond", .FileName = "CampEdit.Tests", .TXHeader = New clsTXHeaderCond(680), .Enabled = True}
        End Function
    End Class
End Module
