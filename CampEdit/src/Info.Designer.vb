Friend Class Info

    Friend Class Keys

        Friend Const a As String = "a"
        Friend Const AutoUpdate As String = "AutoUpdate"
        Friend Const Info As String = "Info"
        Friend Const LatestVersion As String = "LatestVersion"
        Friend Const NewerVersion As String = "NewerVersion"
        Friend Const Registered As String = "Registered"
        Friend Const SelectModel As String = "SelectModel"
        Friend Const Thanks As String = "Thanks"
        Friend Const TrialMode As String = "TrialMode"
        Friend Const TXType As String = "TXType"
        Friend Const Unlocked As String = "Unlocked"
        Friend Const WriteComplete As String = "WriteComplete"

        Private Shared resourceManager As _
         System.Resources.ResourceManager = New _
         System.Resources.ResourceManager(GetType(Info))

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

    Friend Shared ReadOnly Property a() As String
        Get
            Return Keys.GetString(Keys.a)
        End Get
    End Property

    Friend Shared ReadOnly Property AutoUpdate() As String
        Get
            Return Keys.GetString(Keys.AutoUpdate)
        End Get
    End Property

    Friend Shared ReadOnly Property Info() As String
        Get
            Return Keys.GetString(Keys.Info)
        End Get
    End Property

    Friend Shared ReadOnly Property LatestVersion() As String
        Get
            Return Keys.GetString(Keys.LatestVersion)
        End Get
    End Property

    Friend Shared ReadOnly Property NewerVersion() As String
        Get
            Return Keys.GetString(Keys.NewerVersion)
        End Get
    End Property

    Friend Shared ReadOnly Property Registered() As String
        Get
            Return Keys.GetString(Keys.Registered)
        End Get
    End Property

    Friend Shared ReadOnly Property SelectModel() As String
        Get
            Return Keys.GetString(Keys.SelectModel)
        End Get
    End Property

    Friend Shared ReadOnly Property Thanks() As String
        Get
            Return Keys.GetString(Keys.Thanks)
        End Get
    End Property

    Friend Shared ReadOnly Property TrialMode() As String
        Get
            Return Keys.GetString(Keys.TrialMode)
        End Get
    End Property

    Friend Shared ReadOnly Property TXType() As String
        Get
            Return Keys.GetString(Keys.TXType)
        End Get
    End Property

    Friend Shared ReadOnly Property Unlocked() As String
        Get
            Return Keys.GetString(Keys.Unlocked)
        End Get
    End Property

    Friend Shared ReadOnly Property WriteComplete() As String
        Get
            Return Keys.GetString(Keys.WriteComplete)
        End Get
    End Property

#End Region

End Class
