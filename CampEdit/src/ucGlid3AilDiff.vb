''' <summary>
''' Edits four sets of aileron differential values stored in a model memory object, where each set
''' holds four short values, two per aileron. Init reads all four sets into a list of Glid3AilDiff
''' objects when the memory reports a valid address, and otherwise disables the control. The
''' dudOffset selector chooses which set the four numeric editors show, and user edits are copied
''' back into that set. UpdateMemory then writes every set, plus the mix enable flag, back to
''' memory. The Filling flag stops editor changes made by code from being treated as user edits.
''' </summary>
Public Class ucGlid3AilDiff
    Inherits ucBase

    ''' <summary>
    ''' Memory object assigned in Init, which reads from it; UpdateMemory writes back to it.
    ''' </summary>
    Private _MM As TX.clsMemoryBase

    ''' <summary>
    ''' Holds the four sets in address order 0 to 3, and the index matches dudOffset.SelectedIndex;
    ''' it stays empty when Init finds no address.
    ''' </summary>
    Private _Values As New System.Collections.ArrayList

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Init"

    Public Sub Init(ByRef ModelMemory As TX.clsMemoryBase)

        Filling = True

        _MM = ModelMemory

        ' Setting the index here can raise SelectedItemChanged before any sets are loaded; the
        ' handler then sees an empty list and does nothing, so the explicit call after loading is
        ' what fills the editors.
        dudOffset.SelectedIndex = 0

        ' A negative address means the model has no such mix; disabling the control also makes
        ' UpdateMemory skip writing.
        If ModelMemory.btG3_AileronDiff0Ail1 > -1 Then
            chkAilDiff.Checked = ModelMemory.G3_MixEnable(2)

            Dim p0 As New Glid3AilDiff
            ' Each aileron uses two consecutive short slots: the right value at the base address
            ' and the left value at base + 1.
            p0.Aileron1R = _MM.ShortValue(_MM.btG3_AileronDiff0Ail1)
            p0.Aileron1L = _MM.ShortValue(_MM.btG3_AileronDiff0Ail1 + 1)
            p0.Aileron2R = _MM.ShortValue(_MM.btG3_AileronDiff0Ail2)
            p0.Aileron2L = _MM.ShortValue(_MM.btG3_AileronDiff0Ail2 + 1)
            _Values.Add(p0)

            Dim p1 As New Glid3AilDiff
            p1.Aileron1R = _MM.ShortValue(_MM.btG3_AileronDiff1Ail1)
            p1.Aileron1L = _MM.ShortValue(_MM.btG3_AileronDiff1Ail1 + 1)
            p1.Aileron2R = _MM.ShortValue(_MM.btG3_AileronDiff1Ail2)
            p1.Aileron2L = _MM.ShortValue(_MM.btG3_AileronDiff1Ail2 + 1)
            _Values.Add(p1)

            Dim p2 As New Glid3AilDiff
            p2.Aileron1R = _MM.ShortValue(_MM.btG3_AileronDiff2Ail1)
            p2.Aileron1L = _MM.ShortValue(_MM.btG3_AileronDiff2Ail1 + 1)
            p2.Aileron2R = _MM.ShortValue(_MM.btG3_AileronDiff2Ail2)
            p2.Aileron2L = _MM.ShortValue(_MM.btG3_AileronDiff2Ail2 + 1)
            _Values.Add(p2)

            Dim p3 As New Glid3AilDiff
            p3.Aileron1R = _MM.ShortValue(_MM.btG3_AileronDiff3Ail1)
            p3.Aileron1L = _MM.ShortValue(_MM.btG3_AileronDiff3Ail1 + 1)
            p3.Aileron2R = _MM.ShortValue(_MM.btG3_AileronDiff3Ail2)
            p3.Aileron2L = _MM.ShortValue(_MM.btG3_AileronDiff3Ail2 + 1)
            _Values.Add(p3)

            dudOffset_ValueChanged(Me, Nothing)
        Else
            Enabled = False
        End If

        Filling = False
    End Sub

    ''' <summary>
    ''' Copies all four editors into the selected set, not only the editor that changed. Editors
    ''' nudAilDiff0 to nudAilDiff3 map to channels 0 to 3 (1R, 1L, 2R, 2L).
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudAilDiff3.ValueChanged, nudAilDiff2.ValueChanged, nudAilDiff1.ValueChanged, nudAilDiff0.ValueChanged
        If Not Filling Then
            SetIsDirty = True
            Dim p As Integer = dudOffset.SelectedIndex
            If p >= 0 Then
                If _Values.Count > p Then
                    For n As Integer = 0 To 3
                        Dim nud As NumericUpDown = MemHelper.FindControl("nudAilDiff" & n, Me)
                        If nud IsNot Nothing Then
                            ' Glid3AilDiff is a class, so c refers to the stored entry and the
                            ' assignment changes the list in place.
                            Dim c As Glid3AilDiff = _Values(p)
                            c.Value(n) = nud.Value
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filling must be True while editors are reloaded: when editor 0 takes the new set's value,
    ''' editors 1 to 3 still show the old set, and nud_ValueChanged would otherwise copy those old
    ''' values into the new set and mark it dirty.
    ''' </summary>
    Private Sub dudOffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudOffset.SelectedItemChanged
        Filling = True
        Dim p As Integer = dudOffset.SelectedIndex
        If p > -1 Then
            If _Values.Count > p Then
                For n As Integer = 0 To 3
                    Dim nud As NumericUpDown = MemHelper.FindControl("nudAilDiff" & n, Me)
                    If nud IsNot Nothing Then
                        Dim c As Glid3AilDiff = _Values(p)
                        nud.Value = c.Value(n)
                    End If
                Next
            End If
        End If
        Filling = False
    End Sub

#End Region

#Region "UpdateMemory"

    Public Sub UpdateMemory()
        If Enabled Then
            ' Fixed indexes 0 to 3 rely on Init having loaded four sets, which happens exactly
            ' when the control stayed enabled.
            Dim o As Glid3AilDiff = _Values(0)

            _MM.ShortValue(_MM.btG3_AileronDiff0Ail1) = o.Aileron1R
            _MM.ShortValue(_MM.btG3_AileronDiff0Ail1 + 1) = o.Aileron1L
            _MM.ShortValue(_MM.btG3_AileronDiff0Ail2) = o.Aileron2R
            _MM.ShortValue(_MM.btG3_AileronDiff0Ail2 + 1) = o.Aileron2L

            o = _Values(1)

            _MM.ShortValue(_MM.btG3_AileronDiff1Ail1) = o.Aileron1R
            _MM.ShortValue(_MM.btG3_AileronDiff1Ail1 + 1) = o.Aileron1L
            _MM.ShortValue(_MM.btG3_AileronDiff1Ail2) = o.Aileron2R
            _MM.ShortValue(_MM.btG3_AileronDiff1Ail2 + 1) = o.Aileron2L

            o = _Values(2)

            _MM.ShortValue(_MM.btG3_AileronDiff2Ail1) = o.Aileron1R
            _MM.ShortValue(_MM.btG3_AileronDiff2Ail1 + 1) = o.Aileron1L
            _MM.ShortValue(_MM.btG3_AileronDiff2Ail2) = o.Aileron2R
            _MM.ShortValue(_MM.btG3_AileronDiff2Ail2 + 1) = o.Aileron2L

            o = _Values(3)

            _MM.ShortValue(_MM.btG3_AileronDiff3Ail1) = o.Aileron1R
            _MM.ShortValue(_MM.btG3_AileronDiff3Ail1 + 1) = o.Aileron1L
            _MM.ShortValue(_MM.btG3_AileronDiff3Ail2) = o.Aileron2R
            _MM.ShortValue(_MM.btG3_AileronDiff3Ail2 + 1) = o.Aileron2L

            ' Mix index 2 is the same flag Init reads into chkAilDiff.
            _MM.G3_MixEnable(2) = chkAilDiff.Checked
        End If
    End Sub

#End Region

    Private Sub chkAilDiff_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAilDiff.CheckedChanged
        SetIsDirty = True
    End Sub
End Class

''' <summary>
''' Holds one differential set of four shorts, reachable by name or by channel index through the
''' default property.
''' </summary>
Friend Class Glid3AilDiff
    Private _Aileron1R As Short
    Private _Aileron1L As Short
    Private _Aileron2R As Short
    Private _Aileron2L As Short
    ''' <summary>
    ''' Channels 0 to 3 map to 1R, 1L, 2R and 2L; for any other channel no case matches, so the
    ''' getter returns 0 and the setter changes nothing.
    ''' </summary>
    Default Public Property Value(ByVal Channel As Integer) As Short
        Get
            Select Case Channel
                Case 0 : Return _Aileron1R
                Case 1 : Return _Aileron1L
                Case 2 : Return _Aileron2R
                Case 3 : Return _Aileron2L
            End Select
        End Get
        Set(ByVal Value As Short)
            Select Case Channel
                Case 0 : _Aileron1R = Value
                Case 1 : _Aileron1L = Value
                Case 2 : _Aileron2R = Value
                Case 3 : _Aileron2L = Value
            End Select
        End Set
    End Property
    Public Property Aileron1R() As Short
        Get
            Return _Aileron1R
        End Get
        Set(ByVal Value As Short)
            _Aileron1R = Value
        End Set
    End Property
    Public Property Aileron1L() As Short
        Get
            Return _Aileron1L
        End Get
        Set(ByVal Value As Short)
            _Aileron1L = Value
        End Set
    End Property
    Public Property Aileron2R() As Short
        Get
            Return _Aileron2R
        End Get
        Set(ByVal Value As Short)
            _Aileron2R = Value
        End Set
    End Property
    Public Property Aileron2L() As Short
        Get
            Return _Aileron2L
        End Get
        Set(ByVal Value As Short)
            _Aileron2L = Value
        End Set
    End Property
End Class
