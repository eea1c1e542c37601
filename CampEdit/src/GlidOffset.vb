' Shows and edits three sets of five channel offsets, each with an enable flag, held as GlidOffset
' objects in _Values. Init copies the three sets from the memory object. The nudOffset box picks
' one set, and the five boxes nudOffset0 to nudOffset4 and the checkbox show and edit only that
' set. UpdateMemory copies all three sets back, so Init must run first. The Filling flag stops the
' change handlers from writing values back while the display is being loaded.
Partial Public Class ucGlid3Offset

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Set by Init and read again by UpdateMemory, so changes in the boxes reach it only when
    ''' UpdateMemory is called.
    ''' </summary>
    Private _MM As TX.clsMemoryBase
    ''' <summary>
    ''' Holds the sets in order 1, 2, 3, and handlers index it with the nudOffset value minus 1.
    ''' </summary>
    Private _Values As New ArrayList
    Public Property Title() As String
        Get
            Return gbOffset.Text
        End Get
        Set(ByVal Value As String)
            gbOffset.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Filling stays true for the whole load, so changes raised while the boxes are filled do not
    ''' mark the control dirty or copy values back. A negative btG3_Offset1Enable disables the
    ''' control, and then UpdateMemory writes nothing. Any exception is swallowed, and Filling is
    ''' still reset afterwards.
    ''' </summary>
    Public Sub Init(ByRef ModelMemory As TX.clsMemoryBase)
        Me.Filling = True
        _MM = ModelMemory
        Try
            If ModelMemory.btG3_Offset1Enable > -1 Then
                Dim oGlid As GlidOffset
                oGlid = New GlidOffset
                oGlid.Enabled = _MM.G3_Offset1Enable
                oGlid.Aileron1 = _MM.G3_Offset1Value(0)
                oGlid.Elevator = _MM.G3_Offset1Value(1)
                oGlid.Flap2 = _MM.G3_Offset1Value(2)
                oGlid.Flap1 = _MM.G3_Offset1Value(3)
                oGlid.Aileron2 = _MM.G3_Offset1Value(4)
                _Values.Add(oGlid)
                oGlid = New GlidOffset
                oGlid.Enabled = _MM.G3_Offset2Enable
                oGlid.Aileron1 = _MM.G3_Offset2Value(0)
                oGlid.Elevator = _MM.G3_Offset2Value(1)
                oGlid.Flap2 = _MM.G3_Offset2Value(2)
                oGlid.Flap1 = _MM.G3_Offset2Value(3)
                oGlid.Aileron2 = _MM.G3_Offset2Value(4)
                _Values.Add(oGlid)
                oGlid = New GlidOffset
                oGlid.Enabled = _MM.G3_Offset3Enable
                oGlid.Aileron1 = _MM.G3_Offset3Value(0)
                oGlid.Elevator = _MM.G3_Offset3Value(1)
                oGlid.Flap2 = _MM.G3_Offset3Value(2)
                oGlid.Flap1 = _MM.G3_Offset3Value(3)
                oGlid.Aileron2 = _MM.G3_Offset3Value(4)
                _Values.Add(oGlid)
                ' Puts the currently selected set into the boxes as soon as the data is loaded.
                Call nudOffset_ValueChanged(Me, Nothing)
            Else
                Me.Enabled = False
            End If
        Catch
        End Try
        Me.Filling = False
    End Sub
    ''' <summary>
    ''' Any one box changing copies all five boxes into the selected set, not only the changed one.
    ''' For example, nudOffset at 2 gives index 1, so the second set is rewritten. A nudOffset value
    ''' of 0 or less gives a negative index and is skipped.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOffset0.ValueChanged, nudOffset1.ValueChanged, nudOffset2.ValueChanged, nudOffset3.ValueChanged, nudOffset4.ValueChanged
        If Filling = False Then
            Me.SetIsDirty = True
            Dim index As Integer = Convert.ToInt32(nudOffset.Value) - 1
            If index >= 0 Then
                Dim i As Integer
                For i = 0 To 4
                    Dim nud As NumericUpDown = MemHelper.FindControl("nudOffset" & i, Me)
                    If nud IsNot Nothing And _Values.Count > 0 Then
                        CType(_Values(index), GlidOffset).Value(i) = Convert.ToInt16(nud.Value)
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filling must be true here. Setting box 0 would otherwise run nud_ValueChanged, which would
    ''' copy boxes 1 to 4, still holding the old set's values, over the newly selected set.
    ''' </summary>
    Private Sub nudOffset_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOffset.ValueChanged
        Filling = True
        Dim index As Integer = Convert.ToInt32(nudOffset.Value) - 1
        If _Values.Count > index Then
            Dim i As Integer
            For i = 0 To 4
                Dim nud As NumericUpDown = MemHelper.FindControl("nudOffset" & i, Me)
                If (nud IsNot Nothing) Then nud.Value = CType(_Values(index), GlidOffset).Value(i)
            Next
            chkOffsetEnable.Checked = CType(_Values(index), GlidOffset).Enabled
        End If
        Filling = False
    End Sub
    ''' <summary>
    ''' The gbRates line sits outside the Filling test, so the group also follows the checkbox while
    ''' a set is being loaded.
    ''' </summary>
    Private Sub chkOffsetEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOffsetEnable.CheckedChanged
        If Filling = False Then
            Me.SetIsDirty = True
            Dim index As Integer = Convert.ToInt32(nudOffset.Value) - 1
            If index > -1 Then
                If _Values.Count > index Then
                    CType(_Values(index), GlidOffset).Enabled = chkOffsetEnable.Checked
                End If
            End If
        End If
        gbRates.Enabled = chkOffsetEnable.Checked
    End Sub
    ''' <summary>
    ''' Writes back only when the control is enabled, meaning Init found offset support and filled
    ''' all three entries of _Values.
    ''' </summary>
    Public Sub UpdateMemory()
        If Me.Enabled Then
            _MM.G3_Offset1Enable = CType(_Values(0), GlidOffset).Enabled
            _MM.G3_Offset2Enable = CType(_Values(1), GlidOffset).Enabled
            _MM.G3_Offset3Enable = CType(_Values(2), GlidOffset).Enabled
            Dim i As Integer
            For i = 0 To 4
                _MM.G3_Offset1Value(i) = CType(_Values(0), GlidOffset).Value(i)
                _MM.G3_Offset2Value(i) = CType(_Values(1), GlidOffset).Value(i)
                _MM.G3_Offset3Value(i) = CType(_Values(2), GlidOffset).Value(i)
            Next
        End If

    End Sub
End Class
''' <summary>
''' Holds one set of five channel offsets plus its enable flag.
''' </summary>
Friend Class GlidOffset
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Maps channel numbers to fields in the same order that Init and UpdateMemory use for the
    ''' memory arrays: 0 Aileron1, 1 Elevator, 2 Flap2, 3 Flap1, 4 Aileron2. A channel outside 0 to
    ''' 4 reads as 0 and is ignored when set.
    ''' </summary>
    Default Public Property Value(ByVal Channel As Integer) As Short
        Get
            Select Case Channel
                Case 0
                    Return _Aileron1
                Case 1
                    Return _Elevator
                Case 2
                    Return _Flap2
                Case 3
                    Return _Flap1
                Case 4
                    Return _Aileron2
            End Select
        End Get
        Set(ByVal Value As Short)
            Select Case Channel
                Case 0
                    _Aileron1 = Value
                Case 1
                    _Elevator = Value
                Case 2
                    _Flap2 = Value
                Case 3
                    _Flap1 = Value
                Case 4
                    _Aileron2 = Value
            End Select
        End Set
    End Property
    Private _Enabled As Boolean
    Property Enabled() As Boolean
        Get
            Return _Enabled
        End Get
        Set(ByVal Value As Boolean)
            _Enabled = Value
        End Set
    End Property
    Private _Aileron1 As Short
    Property Aileron1() As Short
        Get
            Return _Aileron1
        End Get
        Set(ByVal Value As Short)
            _Aileron1 = Value
        End Set
    End Property
    Private _Elevator As Short
    Property Elevator() As Short
        Get
            Return _Elevator
        End Get
        Set(ByVal Value As Short)
            _Elevator = Value
        End Set
    End Property
    Private _Flap2 As Short
    Property Flap2() As Short
        Get
            Return _Flap2
        End Get
        Set(ByVal Value As Short)
            _Flap2 = Value
        End Set
    End Property
    Private _Flap1 As Short
    Property Flap1() As Short
        Get
            Return _Flap1
        End Get
        Set(ByVal Value As Short)
            _Flap1 = Value
        End Set
    End Property
    Private _Aileron2 As Short
    Property Aileron2() As Short
        Get
            Return _Aileron2
        End Get
        Set(ByVal Value As Short)
            _Aileron2 = Value
        End Set
    End Property
End Class
