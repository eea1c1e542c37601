Friend Class Actions

    Friend Class Keys

        Friend Const Change As String = "Change"
        Friend Const Open As String = "Open"

        Private Shared resourceManager As _
         System.Resources.ResourceManager = New _
         System.Resources.ResourceManager(GetType(Actions))

        Friend Shared Function GetString(ByVal key As String) As String
            Return resourceManager.GetString(key, Resources.CultureInfo)
        End Function

        Friend Shared Function GetString(ByVal key As String,  _
         ByVal args As Object()) As String

            Dim s As String = resourceManager.GetString(key,  _
             Resources.CultureInfo)
            s = String.Format(s, args)
            Return s
        End Function

    End Class

#Region "Subclass Accessors"

    Friend Shared ReadOnly Property Change() As String
        Get
            Return Keys.GetString(Keys.Change)
        End Get
    End Property

    Friend Shared ReadOnly Property Open() As String
        Get
            Return Keys.GetString(Keys.Open)
        End Get
    End Property

#End Region

End Class
