' Stand-in for System.Management's ManagementEventWatcher, the WMI watcher (a Windows host
' service) that tells the program a USB device came or went. Mono's System.Management does not
' work (its constructor throws and its finalizer ends the process), so the program does not
' reference it. Here the device is the module file that the environment variable
' CAMPEDIT_MODULE names (see hhInterface.vb): after Start, EventArrived is raised when that file
' appears or goes. As WMI does, the event comes on a worker thread, and an exception thrown by a
' handler is dropped.
Imports System.IO

Namespace Global.System.Management

    Public Class EventArrivedEventArgs
        Inherits EventArgs

        Friend Sub New()
        End Sub

    End Class

    Public Class ManagementEventWatcher

        Public Event EventArrived(ByVal sender As Object, ByVal e As EventArrivedEventArgs)

        Private Const Interval As Integer = 1000

        Private _Timer As Global.System.Threading.Timer
        Private _Present As Boolean

        ''' <summary>
        ''' The query (device change events) is not read: the module file is the only device.
        ''' </summary>
        Public Sub New(ByVal query As String)
        End Sub

        Public Sub Start()
            _Present = File.Exists(Environment.GetEnvironmentVariable("CAMPEDIT_MODULE"))
            _Timer = New Global.System.Threading.Timer(AddressOf Poll, Nothing, Interval, Global.System.Threading.Timeout.Infinite)
        End Sub

        ''' <summary>
        ''' Looks for the file once a second, one look at a time, so handlers never run side by
        ''' side.
        ''' </summary>
        Private Sub Poll(ByVal state As Object)
            Dim Present As Boolean = File.Exists(Environment.GetEnvironmentVariable("CAMPEDIT_MODULE"))
            If Present <> _Present Then
                _Present = Present
                Try
                    RaiseEvent EventArrived(Me, New EventArrivedEventArgs)
                Catch
                End Try
            End If
            _Timer.Change(Interval, Global.System.Threading.Timeout.Infinite)
        End Sub

    End Class

End Namespace
