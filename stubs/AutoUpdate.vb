' Stand-in for the update server: AutoUpdate asks it for a newer version of the program and
' downloads its setup. The server can't be reached here, so there is never a newer version and
' never a download, and the program goes on.

Friend Class AutoUpdate

    ''' <summary>
    ''' The command line the program would be started again with after an update.
    ''' </summary>
    Friend Shared ReadOnly CommandLine As String = Environment.CommandLine

    ''' <summary>
    ''' True when an update was found (and, with Download, fetched) and started, so the caller
    ''' ends the program. Here always False.
    ''' </summary>
    Friend Shared Function CheckForUpdate(ByVal CommandLine As String, ByVal Download As Boolean) As Boolean
        Return False
    End Function

End Class
