Imports System.Net
Imports Microsoft.Win32

''' <summary>
''' The update check. The server's address is the value UpdateURL in the program's key, a folder
''' (file:///...) or a web address; it holds CampEdit.txt, whose line 1 is the newest version and
''' line 2 the name of its setup, which lies beside it.
''' </summary>
Friend Class AutoUpdate

    ''' <summary>
    ''' The command line the setup is started with, so that it can start the program again.
    ''' </summary>
    Friend Shared ReadOnly CommandLine As String = Environment.CommandLine

    ''' <summary>
    ''' Offers a newer version than the program's and, when the user takes it (or with Download,
    ''' whatever the version), downloads its setup to AutoUpdate.exe beside the program, which
    ''' frmMain_Load deletes at the next start, and starts it. True when the setup was started, so
    ''' the caller ends the program. With no UpdateURL there is nothing to ask: False, no message.
    ''' </summary>
    Friend Shared Function CheckForUpdate(ByVal CommandLine As String, ByVal Download As Boolean) As Boolean
        Dim URL As String = Registry.CurrentUser.OpenSubKey("Software\SYSALIX\" & _
            System.Reflection.Assembly.GetEntryAssembly.GetName.Name).GetValue("UpdateURL", "")
        If URL = "" Then Return False
        URL = URL.TrimEnd("/"c) & "/"

        Dim Client As New WebClient
        Dim Lines() As String
        Dim Newest As Version
        Try
            Lines = Client.DownloadString(URL & "CampEdit.txt").Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            Newest = New Version(Lines(0).Trim)
            Lines(1) = Lines(1).Trim
        Catch
            MsgBox(Errors.UpdateInfo, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try

        If Newest > New Version(Application.ProductVersion) Then
            MsgBox(Info.NewerVersion, MsgBoxStyle.Information, Info.AutoUpdate)
            If MsgBox(Warnings.AskUpdate, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Info.AutoUpdate) = MsgBoxResult.No Then Return False
        ElseIf Not Download Then
            Return False
        End If

        Dim Setup As String = IO.Path.Combine(Application.StartupPath, "AutoUpdate.exe")
        Try
            Client.DownloadFile(URL & Lines(1), Setup)
            Process.Start(Setup, CommandLine)
        Catch
            MsgBox(Errors.AutoUpdate, MsgBoxStyle.Exclamation, Errors._Error)
            Return False
        End Try
        Return True
    End Function

End Class
