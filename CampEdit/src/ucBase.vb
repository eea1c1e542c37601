''' <summary>
''' Base of the setting panels (TabCommon, TabCondTX and the uc* controls). A panel reports a
''' change by setting SetIsDirty, and its parent, or frmMain for the tab controls, hears it through
''' Edited. Values assigned while Filling is True are loading, not editing, so they raise nothing.
''' </summary>
Public Class ucBase
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by SetIsDirty = True outside Filling. A derived control can't raise a base class
    ''' event itself, so it sets SetIsDirty instead.
    ''' </summary>
    Public Event Edited()

    Private _Filling As Boolean = False

    ''' <summary>
    ''' True while code loads values into the controls. Derived controls override it to pass the
    ''' state on to their child controls, and keep the flag here through MyBase.
    ''' </summary>
    Friend Overridable Property Filling() As Boolean
        Get
            Return _Filling
        End Get
        Set(ByVal Value As Boolean)
            _Filling = Value
        End Set
    End Property

    ''' <summary>
    ''' True marks a user edit and raises Edited, unless Filling is set. False has nothing to
    ''' undo, since a raised Edited can't be taken back.
    ''' </summary>
    Friend WriteOnly Property SetIsDirty() As Boolean
        Set(ByVal Value As Boolean)
            If Value AndAlso Not Filling Then RaiseEvent Edited()
        End Set
    End Property

End Class
