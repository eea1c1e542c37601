''' <summary>
''' Holds a single string constant, k2, visible only within this assembly.
''' </summary>
Friend Module SaveAs

    Friend Const k2 As String = "YOUR_KEY_HERE"

End Module
