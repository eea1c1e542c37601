Friend Class Errors

    Friend Class Keys

        Friend Const AutoUpdate As String = "AutoUpdate"
        Friend Const BankChange As String = "BankChange"
        Friend Const CheckModule As String = "CheckModule"
        Friend Const Critical As String = "Critical"
        Friend Const DownloadFailed As String = "DownloadFailed"
        Friend Const _Error As String = "Error"
        Friend Const ErrSecFileMissing As String = "ErrSecFileMissing"
        Friend Const HasErrors As String = "HasErrors"
        Friend Const KeyError As String = "KeyError"
        Friend Const MemCapacity As String = "MemCapacity"
        Friend Const ModuleAbsent As String = "ModuleAbsent"
        Friend Const ModuleComms As String = "ModuleComms"
        Friend Const NoModelInfo As String = "NoModelInfo"
        Friend Const NotAvail As String = "NotAvail"
        Friend Const StoreError As String = "StoreError"
        Friend Const TXInit As String = "TXInit"
        Friend Const UpdateInfo As String = "UpdateInfo"
        Friend Const WrongFile As String = "WrongFile"

        Private Shared resourceManager As _
         System.Resources.ResourceManager = New _
         System.Resources.ResourceManager(GetType(Errors))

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

    Friend Shared ReadOnly Property AutoUpdate() As String
        Get
            Return Keys.GetString(Keys.AutoUpdate)
        End Get
    End Property

    Friend Shared ReadOnly Property BankChange() As String
        Get
            Return Keys.GetString(Keys.BankChange)
        End Get
    End Property

    Friend Shared ReadOnly Property CheckModule() As String
        Get
            Return Keys.GetString(Keys.CheckModule)
        End Get
    End Property

    Friend Shared ReadOnly Property Critical() As String
        Get
            Return Keys.GetString(Keys.Critical)
        End Get
    End Property

    Friend Shared ReadOnly Property DownloadFailed() As String
        Get
            Return Keys.GetString(Keys.DownloadFailed)
        End Get
    End Property

    Friend Shared ReadOnly Property _Error() As String
        Get
            Return Keys.GetString(Keys._Error)
        End Get
    End Property

    Friend Shared ReadOnly Property ErrSecFileMissing() As String
        Get
            Return Keys.GetString(Keys.ErrSecFileMissing)
        End Get
    End Property

    Friend Shared ReadOnly Property HasErrors() As String
        Get
            Return Keys.GetString(Keys.HasErrors)
        End Get
    End Property

    Friend Shared ReadOnly Property KeyError() As String
        Get
            Return Keys.GetString(Keys.KeyError)
        End Get
    End Property

    Friend Shared ReadOnly Property MemCapacity() As String
        Get
            Return Keys.GetString(Keys.MemCapacity)
        End Get
    End Property

    Friend Shared ReadOnly Property ModuleAbsent() As String
        Get
            Return Keys.GetString(Keys.ModuleAbsent)
        End Get
    End Property

    Friend Shared ReadOnly Property ModuleComms() As String
        Get
            Return Keys.GetString(Keys.ModuleComms)
        End Get
    End Property

    Friend Shared ReadOnly Property NoModelInfo() As String
        Get
            Return Keys.GetString(Keys.NoModelInfo)
        End Get
    End Property

    Friend Shared ReadOnly Property NotAvail() As String
        Get
            Return Keys.GetString(Keys.NotAvail)
        End Get
    End Property

    Friend Shared ReadOnly Property StoreError() As String
        Get
            Return Keys.GetString(Keys.StoreError)
        End Get
    End Property

    Friend Shared ReadOnly Property TXInit() As String
        Get
            Return Keys.GetString(Keys.TXInit)
        End Get
    End Property

    Friend Shared ReadOnly Property UpdateInfo() As String
        Get
            Return Keys.GetString(Keys.UpdateInfo)
        End Get
    End Property

    Friend Shared ReadOnly Property WrongFile() As String
        Get
            Return Keys.GetString(Keys.WrongFile)
        End Get
    End Property

#End Region

End Class
