''' <summary>
''' Returns the current thread's culture through a shared property, read anew on each access.
''' </summary>
Public Class Resources

    Public Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property CultureInfo() As Globalization.CultureInfo
        Get
            Return Globalization.CultureInfo.CurrentCulture
        End Get
    End Property

End Class
