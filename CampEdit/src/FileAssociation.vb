' Registers a file extension with the Windows shell under HKEY_CLASSES_ROOT. SetupFileAssociation
' adds a missing leading dot, derives the file-type key name and then calls the helpers in a fixed
' order: link the extension to the type, describe the type, optionally add an Open verb with its
' command line and make it the default, and set the icon. Later helpers open keys that earlier
' ones created, and every helper swallows all exceptions, so a failed step, such as lacking write
' access, leaves a partial association without any error.
Imports Microsoft.Win32

Module FileAssociation
    Friend Sub SetupFileAssociation(ByVal Extension As String, ByVal Description As String, ByVal bAddAction As Boolean, Optional ByVal IconNumber As Integer = 0)
        If Not Extension.StartsWith(".") Then
            Extension = "." & Extension
        End If
        ' Example: "rom" becomes ".rom" above, giving the type key CAMpEditFilerom.
        Dim FileType As String = "CAMpEditFile" & Extension.Substring(1)
        ' Both the executable path and %1 are quoted so paths containing spaces survive; the shell
        ' puts the opened file's path in place of %1.
        Dim ActionOpen As String = Chr(34) & Application.ExecutablePath & Chr(34) & " " & Chr(34) & "%1" & Chr(34)

        SetFileType(Extension, FileType)
        SetFileDescription(FileType, Description)
        If bAddAction Then
            AddAction(FileType, "Open", Actions.Open)
            SetExtensionCommandLine("Open", FileType, ActionOpen, "")
            SetDefaultAction(FileType, "Open")
        End If
        SetDefaultIcon(FileType, Application.ExecutablePath, IconNumber)
    End Sub

    Friend Sub SetFileType(ByVal extension As String, ByVal FileType As String)
        Try
            Dim rkClasses, rkAssoc As RegistryKey

            rkClasses = Registry.ClassesRoot
            rkAssoc = rkClasses.CreateSubKey(extension)
            rkAssoc.SetValue("", FileType)
            rkAssoc.Close()
        Catch
        End Try
    End Sub

    Friend Sub SetFileDescription(ByVal FileType As String, ByVal Description As String)
        Try
            Dim rkClasses, rkPlayer As RegistryKey

            rkClasses = Registry.ClassesRoot
            rkPlayer = rkClasses.CreateSubKey(FileType)
            rkPlayer.SetValue("", Description)
            rkPlayer.Close()
        Catch
        End Try
    End Sub

    Friend Sub AddAction(ByVal FileType As String, ByVal Verb As String, ByVal ActionDescription As String)
        Try
            Dim rkClasses, rkPlayer, rkShell, rkVerb As RegistryKey

            rkClasses = Registry.ClassesRoot
            ' Opened for writing and must already exist, so SetFileDescription has to run first;
            ' otherwise OpenSubKey returns Nothing and the verb is silently skipped.
            rkPlayer = rkClasses.OpenSubKey(FileType, True)
            rkShell = rkPlayer.CreateSubKey("Shell")
            rkVerb = rkShell.CreateSubKey(Verb)
            rkVerb.SetValue("", ActionDescription)
            rkVerb.Close()
            rkShell.Close()
            rkPlayer.Close()
        Catch
        End Try
    End Sub

    Friend Sub SetExtensionCommandLine(ByVal Command As String, ByVal FileType As String, ByVal CommandLine As String, Optional ByVal Name As String = "")
        Try
            Dim rkClasses, rkPlayer, rkShell, rkVerbs, rkCmd As RegistryKey

            rkClasses = Registry.ClassesRoot

            rkPlayer = rkClasses.OpenSubKey(FileType)
            rkShell = rkPlayer.OpenSubKey("Shell")
            ' Only the verb key is opened writable, since only it gets a new Command subkey.
            rkVerbs = rkShell.OpenSubKey(Command, True)

            rkCmd = rkVerbs.CreateSubKey("Command")
            ' An empty Name writes the key's default value, which is where the shell reads the
            ' command line.
            rkCmd.SetValue(Name, CommandLine)
            rkCmd.Close()
            rkVerbs.Close()
            rkShell.Close()
            rkPlayer.Close()
        Catch
        End Try
    End Sub

    Friend Sub SetDefaultAction(ByVal FileType As String, ByVal Verb As String)
        Try
            Dim rkClasses, rkPlayer, rkShell As RegistryKey

            rkClasses = Registry.ClassesRoot

            rkPlayer = rkClasses.OpenSubKey(FileType, True)
            rkShell = rkPlayer.OpenSubKey("Shell", True)
            rkShell.SetValue("", Verb)
            rkShell.Close()
            rkPlayer.Close()
        Catch
        End Try
    End Sub

    Friend Sub SetDefaultIcon(ByVal FileType As String, ByVal Icon As String, ByVal IconNumber As Integer)
        Try
            Dim rkClasses, rkPlayer, rkIcon As RegistryKey

            rkClasses = Registry.ClassesRoot
            rkPlayer = rkClasses.OpenSubKey(FileType, True)
            rkIcon = rkPlayer.CreateSubKey("DefaultIcon")
            ' The value is the quoted path, a comma and the icon index, so index 0 selects the
            ' first icon in the executable.
            rkIcon.SetValue("", Chr(34) & Icon & Chr(34) & "," & IconNumber.ToString)
            rkIcon.Close()
            rkPlayer.Close()
        Catch
        End Try
    End Sub
End Module
