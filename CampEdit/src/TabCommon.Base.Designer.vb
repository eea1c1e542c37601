Partial Public Class TabCommon
    Inherits CampEdit.ucBase

End Class
