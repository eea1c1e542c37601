''' <summary>
''' Runs xunit's console runner (its path is the first argument) inside this process, with the
''' tests in this AppDomain, so this assembly is the entry assembly: frmMain_Load names its
''' registry key after the entry assembly and reads the program's icons from its resources.
''' </summary>
Module TestHost
    Function Main(ByVal args() As String) As Integer
        Dim runner As Reflection.Assembly = Reflection.Assembly.LoadFrom(args(0))
        Return CInt(runner.EntryPoint.Invoke(Nothing, New Object() {args.Skip(1).ToArray}))
    End Function
End Module
