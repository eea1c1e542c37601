Friend Class Warnings

    Friend Class Keys

        Friend Const AilDifElevon As String = "AilDifElevon"
        Friend Const AilDifFlap As String = "AilDifFlap"
        Friend Const AskFileSave As String = "AskFileSave"
        Friend Const AskStore As String = "AskStore"
        Friend Const AskUpdate As String = "AskUpdate"
        Friend Const BankFail As String = "BankFail"
        Friend Const ClockBack As String = "ClockBack"
        Friend Const [Continue] As String = "Continue"
        Friend Const ConvFailure As String = "ConvFailure"
        Friend Const ConvSuccess As String = "ConvSuccess"
        Friend Const DisableAutoUpdate As String = "DisableAutoUpdate"
        Friend Const ElevonAilDif As String = "ElevonAilDif"
        Friend Const ElevonFlaperon As String = "ElevonFlaperon"
        Friend Const ExpiredCantSave As String = "ExpiredCantSave"
        Friend Const FlapAilDif As String = "FlapAilDif"
        Friend Const FlapElevon As String = "FlapElevon"
        Friend Const HiToLower As String = "HiToLower"
        Friend Const ImportError As String = "ImportError"
        Friend Const InsufficientRoom As String = "InsufficientRoom"
        Friend Const LostSettings As String = "LostSettings"
        Friend Const LowToHigher As String = "LowToHigher"
        Friend Const ModelEdited As String = "ModelEdited"
        Friend Const ModelType As String = "ModelType"
        Friend Const ModuleWrite As String = "ModuleWrite"
        Friend Const NothingToDisplay As String = "NothingToDisplay"
        Friend Const NotSupported As String = "NotSupported"
        Friend Const NotSupportedOrDisabled As String = "NotSupportedOrDisabled"
        Friend Const NotWithinModel As String = "NotWithinModel"
        Friend Const Paste As String = "Paste"
        Friend Const Reset As String = "Reset"
        Friend Const ResetFailed As String = "ResetFailed"
        Friend Const SetDefault As String = "SetDefault"
        Friend Const UnderDevelopment As String = "UnderDevelopment"
        Friend Const UnknownMemoryFormat As String = "UnknownMemoryFormat"
        Friend Const UnknownSetting As String = "UnknownSetting"
        Friend Const UnplugModule As String = "UnplugModule"
        Friend Const Warning As String = "Warning"

        Private Shared resourceManager As _
         System.Resources.ResourceManager = New _
         System.Resources.ResourceManager(GetType(Warnings))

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

    Friend Shared ReadOnly Property AilDifElevon() As String
        Get
            Return Keys.GetString(Keys.AilDifElevon)
        End Get
    End Property

    Friend Shared ReadOnly Property AilDifFlap() As String
        Get
            Return Keys.GetString(Keys.AilDifFlap)
        End Get
    End Property

    Friend Shared ReadOnly Property AskFileSave() As String
        Get
            Return Keys.GetString(Keys.AskFileSave)
        End Get
    End Property

    Friend Shared ReadOnly Property AskStore() As String
        Get
            Return Keys.GetString(Keys.AskStore)
        End Get
    End Property

    Friend Shared ReadOnly Property AskUpdate() As String
        Get
            Return Keys.GetString(Keys.AskUpdate)
        End Get
    End Property

    Friend Shared ReadOnly Property BankFail() As String
        Get
            Return Keys.GetString(Keys.BankFail)
        End Get
    End Property

    Friend Shared ReadOnly Property ClockBack() As String
        Get
            Return Keys.GetString(Keys.ClockBack)
        End Get
    End Property

    Friend Shared ReadOnly Property [Continue]() As String
        Get
            Return Keys.GetString(Keys.Continue)
        End Get
    End Property

    Friend Shared ReadOnly Property ConvFailure() As String
        Get
            Return Keys.GetString(Keys.ConvFailure)
        End Get
    End Property

    Friend Shared ReadOnly Property ConvSuccess() As String
        Get
            Return Keys.GetString(Keys.ConvSuccess)
        End Get
    End Property

    Friend Shared ReadOnly Property DisableAutoUpdate() As String
        Get
            Return Keys.GetString(Keys.DisableAutoUpdate)
        End Get
    End Property

    Friend Shared ReadOnly Property ElevonAilDif() As String
        Get
            Return Keys.GetString(Keys.ElevonAilDif)
        End Get
    End Property

    Friend Shared ReadOnly Property ElevonFlaperon() As String
        Get
            Return Keys.GetString(Keys.ElevonFlaperon)
        End Get
    End Property

    Friend Shared ReadOnly Property ExpiredCantSave() As String
        Get
            Return Keys.GetString(Keys.ExpiredCantSave)
        End Get
    End Property

    Friend Shared ReadOnly Property FlapAilDif() As String
        Get
            Return Keys.GetString(Keys.FlapAilDif)
        End Get
    End Property

    Friend Shared ReadOnly Property FlapElevon() As String
        Get
            Return Keys.GetString(Keys.FlapElevon)
        End Get
    End Property

    Friend Shared ReadOnly Property HiToLower() As String
        Get
            Return Keys.GetString(Keys.HiToLower)
        End Get
    End Property

    Friend Shared ReadOnly Property ImportError() As String
        Get
            Return Keys.GetString(Keys.ImportError)
        End Get
    End Property

    Friend Shared ReadOnly Property InsufficientRoom() As String
        Get
            Return Keys.GetString(Keys.InsufficientRoom)
        End Get
    End Property

    Friend Shared ReadOnly Property LostSettings() As String
        Get
            Return Keys.GetString(Keys.LostSettings)
        End Get
    End Property

    Friend Shared ReadOnly Property LowToHigher() As String
        Get
            Return Keys.GetString(Keys.LowToHigher)
        End Get
    End Property

    Friend Shared ReadOnly Property ModelEdited() As String
        Get
            Return Keys.GetString(Keys.ModelEdited)
        End Get
    End Property

    Friend Shared ReadOnly Property ModelType() As String
        Get
            Return Keys.GetString(Keys.ModelType)
        End Get
    End Property

    Friend Shared ReadOnly Property ModuleWrite() As String
        Get
            Return Keys.GetString(Keys.ModuleWrite)
        End Get
    End Property

    Friend Shared ReadOnly Property NothingToDisplay() As String
        Get
            Return Keys.GetString(Keys.NothingToDisplay)
        End Get
    End Property

    Friend Shared ReadOnly Property NotSupported() As String
        Get
            Return Keys.GetString(Keys.NotSupported)
        End Get
    End Property

    Friend Shared ReadOnly Property NotSupportedOrDisabled() As String
        Get
            Return Keys.GetString(Keys.NotSupportedOrDisabled)
        End Get
    End Property

    Friend Shared ReadOnly Property NotWithinModel() As String
        Get
            Return Keys.GetString(Keys.NotWithinModel)
        End Get
    End Property

    Friend Shared ReadOnly Property Paste() As String
        Get
            Return Keys.GetString(Keys.Paste)
        End Get
    End Property

    Friend Shared ReadOnly Property Reset() As String
        Get
            Return Keys.GetString(Keys.Reset)
        End Get
    End Property

    Friend Shared ReadOnly Property ResetFailed() As String
        Get
            Return Keys.GetString(Keys.ResetFailed)
        End Get
    End Property

    Friend Shared ReadOnly Property SetDefault() As String
        Get
            Return Keys.GetString(Keys.SetDefault)
        End Get
    End Property

    Friend Shared ReadOnly Property UnderDevelopment() As String
        Get
            Return Keys.GetString(Keys.UnderDevelopment)
        End Get
    End Property

    Friend Shared ReadOnly Property UnknownMemoryFormat() As String
        Get
            Return Keys.GetString(Keys.UnknownMemoryFormat)
        End Get
    End Property

    Friend Shared ReadOnly Property UnknownSetting() As String
        Get
            Return Keys.GetString(Keys.UnknownSetting)
        End Get
    End Property

    Friend Shared ReadOnly Property UnplugModule() As String
        Get
            Return Keys.GetString(Keys.UnplugModule)
        End Get
    End Property

    Friend Shared ReadOnly Property Warning() As String
        Get
            Return Keys.GetString(Keys.Warning)
        End Get
    End Property

#End Region

End Class
