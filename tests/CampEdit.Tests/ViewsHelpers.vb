''' <summary>
''' For the tests of the memory views: toolbar buttons of the main window clicked as a user does,
''' the view they open, and the byte at the caret of a dump. (The window and the files to open are
''' FilesHelper's.)
''' </summary>
Public Module ViewsHelpers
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
End Module
