#Region "RecentFiles List Class"

''' <summary>
''' Most-recently-used file list, where index 0 holds the newest entry and name matching ignores
''' character case.
''' </summary>
Public Class RecentFiles

#Region "Nested Classes"

    Public Enum DataFormat As Integer
        FullPath = 0 ' Uses full path of file
        FileName = 1 ' Uses only file name
    End Enum

    ''' <summary>
    ''' ArrayList whose IndexOf ignores case, so Add and Remove treat differently cased spellings of
    ''' one path as the same file.
    ''' </summary>
    Public Class StringList
        Inherits ArrayList

#Region "Constructors"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal c As ICollection)
            MyBase.New(c)
        End Sub

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub

#End Region

#Region "Overridden Methods"

        ''' <summary>
        ''' Both shorter overloads route to the three-argument version so every search is
        ''' case-insensitive.
        ''' </summary>
        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return IndexOf(value, 0, Count)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object, _
         ByVal startindex As Integer) As Integer

            Return IndexOf(value, startindex, Count - startindex)
        End Function

        ' Overloaded implementation of IndexOf() method that ignores
        ' character case.
        Public Overrides Function IndexOf(ByVal value As Object, _
         ByVal startindex As Integer, ByVal count As Integer) As Integer

            If TypeOf value Is String AndAlso count > 0 Then

                ' ToLower uses the current culture on both sides of the comparison.
                Dim s As String = CType(value, String).ToLower
                Dim i As Integer

                For i = startindex To startindex + count - 1
                    If s.Equals(CType(Me(i), String).ToLower) Then _
                     Return i
                Next

                ' String does not exist in the list.
                Return -1
            Else

                ' Parameter value is not a string or no items are
                ' to be compared.
                Return MyBase.IndexOf(value, startindex, count)

            End If

        End Function

#End Region

    End Class

#End Region

#Region "Declarations"

    Private m_Count As Integer
    Private m_MaxCount As Integer
    Private m_FileList As New StringList
    Private m_Format As DataFormat = DataFormat.FileName
    Private m_ShowNumbers As Boolean = True
    Private m_EmptyMessage As String = "NONE"

#End Region

#Region "Constructors"

    ' Constructor for a maximum of 4 files.
    Public Sub New()

        ' Set maximum of files to track.
        MaxCount = 4

    End Sub

    ''' <summary>
    ''' A count of zero or less throws ArgumentException.
    ''' </summary>
    Public Sub New(ByVal MaxCount As Integer)

        If MaxCount > 0 Then
            Me.MaxCount = MaxCount
        Else
            Me.MaxCount = 4
            Throw New ArgumentException
        End If

    End Sub

#End Region

#Region "Public Properties"

    ' Get/set maximum size of the list.
    Public Property MaxCount() As Integer
        Get
            MaxCount = m_MaxCount
        End Get
        Set(ByVal Value As Integer)
            ' Lowering MaxCount does not trim entries already in the list.
            If Value > 0 Then
                m_MaxCount = Value
            Else
                Throw New ArgumentException
            End If
        End Set
    End Property

    ' Get/set formatting option for file history items,
    ' which is defined by the RecentFiles.DataFormat enumeration.
    Public Property Format() As DataFormat
        Get
            Format = m_Format
        End Get
        Set(ByVal Value As DataFormat)
            m_Format = Value
        End Set
    End Property

    ' Specifies whether or not to show numbers in the file
    ' history list; default is True.
    Public Property ShowNumbers() As Boolean
        Get
            ShowNumbers = m_ShowNumbers
        End Get
        Set(ByVal Value As Boolean)
            m_ShowNumbers = Value
        End Set
    End Property

#End Region

#Region "Public Read-Only Properties"

    ' Get number of items in the list.
    Public ReadOnly Property Count() As Integer
        Get
            Count = FileList.Count
        End Get
    End Property

    ' Get file list item for specified index number.
    Default Public ReadOnly Property Item(ByVal Index As Integer) As String
        Get
            ' An out-of-range index returns Nothing instead of throwing.
            Try
                Item = CType(FileList(Index), String)
            Catch
            End Try
        End Get
    End Property

    ' Get/set string to show when there are no items in the list
    ' ("NONE" by default).
    Public Property EmptyMessage() As String
        Get
            EmptyMessage = m_EmptyMessage
        End Get
        Set(ByVal Value As String)
            If Value Is Nothing Then Throw New ArgumentNullException
            m_EmptyMessage = Value
        End Set
    End Property

#End Region

#Region "Private Properties"

    Private ReadOnly Property FileList() As StringList
        Get
            FileList = m_FileList
        End Get
    End Property

#End Region

#Region "Public Methods"

    ' Add specified full path file name.
    Public Sub Add(ByVal Filename As String)

        Dim HistoryIndex As Integer ' Index of file name in the history list

        ' Check parameter validity.
        If Filename Is Nothing Then Throw New ArgumentNullException
        If Filename = "" Then Throw New ArgumentException

        ' Check to see if the file name is already in the list.
        HistoryIndex = FileList.IndexOf(Filename)
        ' With MaxCount 4 and list A,B,C,D, adding E gives E,A,B,C; adding C gives C,A,B,D.
        If HistoryIndex = -1 Then
            ' File name is not in the list, so make sure we haven't 
            ' maxed out.
            If Count >= MaxCount Then
                ' List is full, so remove oldest items to make room for 
                ' the new file.
                FileList.RemoveRange(MaxCount - 1, Count - MaxCount + 1)
            End If
        Else
            ' File already exists in the list, so just move it to the 
            ' top of the list, without changing the current count.
            FileList.RemoveAt(HistoryIndex)
        End If
        FileList.Insert(0, Filename) ' Add to the top of the list.

    End Sub

    ' Remove specific filename from the list.
    Public Sub Remove(ByVal Filename As String)

        Dim Index As Integer ' Location in the list

        ' Check parameter validity.
        If Filename Is Nothing Then Throw New ArgumentNullException
        If Filename = "" Then Throw New ArgumentException

        ' The lookup ignores case, so an entry stored as "A.DAT" is removed by "a.dat".
        Index = FileList.IndexOf(Filename) ' Get location in list.

        ' Make sure the requested file name is in the list before
        ' attempting to remove it.
        If Index = -1 Then
            ' Removing a name that is not listed throws rather than being ignored.
            Throw New ArgumentException
        Else
            RemoveAt(Index) ' Remove file from the list.
        End If

    End Sub

    ' Remove the filename at specific location in the list.
    Public Sub RemoveAt(ByVal Index As Integer)

        ' An invalid index throws from the underlying ArrayList.
        FileList.RemoveAt(Index)

    End Sub

    ' Empty the file history list.
    Public Sub Clear()

        FileList.Clear()

    End Sub


    ' Build and update specified parent menu object from the 
    ' current file history list and assign the specified event handler 
    ' to each menu item.
    Public Sub BuildMenu(ByVal ParentMenu As Menu, _
     ByVal Handler As EventHandler)

        Dim MenuItem As MenuItem ' Menu item object.
        Dim ItemText As String ' Text of the menu item
        Dim i As Integer

        ' Check parameter validity.
        If ParentMenu Is Nothing Then Throw New ArgumentNullException

        ' Remove existing items on the parent menu.
        ParentMenu.MenuItems.Clear()

        ' Add menu item for each item in the list.
        For i = 0 To Count - 1
            ' A failure on one entry skips only that menu item, and the numbers of the others stay
            ' as they were, so gaps can appear.
            Try

                ' Build the display text based on the formatting options.
                If ShowNumbers Then
                    ' Numbers start at 1, so the newest entry reads "1. ".
                    ItemText = (i + 1).ToString & ". "
                Else
                    ItemText = ""
                End If
                If Format = DataFormat.FullPath Then
                    ItemText &= Item(i)
                Else
                    ItemText &= GetFileTitle(Item(i))
                End If

                ' Add the menu display item for this history file list.
                ParentMenu.MenuItems.Add(New MenuItem(ItemText, Handler))

            Catch e As Exception

                ' Ignore any error.

            End Try

        Next

        ' If there were no items in the history list, then add a 
        ' placeholder.
        If Count = 0 Then
            ' The empty message is added as a disabled placeholder on the
            ' menu if there are no files to show.
            MenuItem = New MenuItem(EmptyMessage)
            MenuItem.Enabled = False
            ParentMenu.MenuItems.Add(MenuItem)
        End If

    End Sub

    ' Save the file history list to the specified registry key.
    Public Sub Save(ByVal RegKey As Microsoft.Win32.RegistryKey)

        Dim i As Integer

        ' Check parameter validity.
        If RegKey Is Nothing Then Throw New ArgumentNullException

        ' Write the individual history files to the registry.
        For i = 0 To Count - 1
            Try
                ' Values are named File0, File1 and so on, with File0 holding the newest entry.
                RegKey.SetValue("File" & i.ToString, Item(i))
            Catch e As Exception

                ' One value failed so try the rest.

            End Try

        Next

        ' Assign value to "FileCount" to track the numbers of items 
        ' written.
        Try
            ' File values left from an earlier, longer list stay in the key, but Restore reads
            ' only the first FileCount of them.
            RegKey.SetValue("FileCount", Count)
        Catch

        End Try

    End Sub

    ' Load the saved file history list from the specified registry key.
    Public Sub Restore(ByVal RegKey As Microsoft.Win32.RegistryKey)

        Dim i As Integer
        Dim FileCount As Integer

        ' Check parameter validity.
        If RegKey Is Nothing Then Throw New ArgumentNullException

        ' Load the size of the file history.
        Try
            ' A missing FileCount reads as 0, so nothing is loaded; a value that cannot convert to
            ' Integer ends the restore.
            FileCount = CType(RegKey.GetValue("FileCount", 0), Integer)
        Catch
            ' Something went wrong, so just go home.
            Exit Sub
        End Try

        ' Load the individual history files from the registry.
        For i = FileCount - 1 To 0 Step -1
            ' Going from the oldest value back to File0 lets each Add push older names down,
            ' rebuilding the saved order. Existing entries are kept, and past MaxCount the oldest
            ' are dropped.
            Try
                ' A missing value comes back as an empty string, which Add rejects, so that slot
                ' is skipped.
                Add(CType(RegKey.GetValue("File" & i.ToString, ""), _
                 String))
            Catch e As Exception

                ' One value failed so try the rest.

            End Try

        Next

    End Sub

#End Region

#Region "Private Methods"

    ' Return filename given a full path file name.
    Private Function GetFileTitle(ByVal Filename As String) As String

        Dim Components() As String ' Temporary storage for components

        ' Return empty string when passed a null string.
        If Filename Is Nothing Then Return ""

        ' Break apart full Pathname and return only Filename portion.
        Components = Filename.Split(New Char() {"\"c})
        ' Only backslash splits the path: "C:\Models\a.dat" gives "a.dat", a name without one is
        ' returned whole, and a trailing backslash gives an empty title.
        Return Components(Components.Length - 1)

    End Function

#End Region

End Class

#End Region
