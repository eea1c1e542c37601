Partial Class TabCommon
    Inherits ucBase

End Class
