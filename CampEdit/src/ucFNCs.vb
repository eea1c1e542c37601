''' <summary>
''' The FNC panel of TabCondTX: one ucFNC per channel, named UcFNC0 to UcFNC7 so that TabCondTX
''' finds them by name. An edit in any of them is passed on as this control's Edited.
''' </summary>
Public Class ucFNCs
    Inherits CampEdit.ucBase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub UcFNC_Edited() Handles UcFNC0.Edited, UcFNC1.Edited, UcFNC2.Edited, UcFNC3.Edited, _
                                       UcFNC4.Edited, UcFNC5.Edited, UcFNC6.Edited, UcFNC7.Edited
        SetIsDirty = True
    End Sub

End Class
