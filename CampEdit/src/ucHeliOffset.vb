Option Explicit On 
Option Strict On


Public Class ucHeliOffset
    Inherits ucBase

    ''' <summary>
    ''' The model memory given to InitSwitches; the handlers that use it rely on InitSwitches having
    ''' run first.
    ''' </summary>
    Private _ModelMemory As CampEdit.TX.clsMemoryBase
    ''' <summary>
    ''' Holds one OffsetValues per offset condition, indexed like the second argument of
    ''' H_OffsetValue, so edits stay local until UpdateMemory copies them back.
    ''' </summary>
    Dim _Values As New ArrayList

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Title() As String
        Get
            Return chkOffsetEnable.Text
        End Get
        Set(ByVal Value As String)
            chkOffsetEnable.Text = Value
        End Set
    End Property


    ''' <summary>
    ''' Filling is raised for the whole load so that the change events fired by FillCombos and the
    ''' Switch assignment are not taken as user edits.
    ''' </summary>
    Public Sub InitSwitches(ByVal ModelMemory As CampEdit.TX.clsMemoryBase)
        Filling = True
        _ModelMemory = ModelMemory
        For i As Integer = 0 To ModelMemory.brH_OffsetCount - 1
            _Values.Add(New OffsetValues(ModelMemory.H_OffsetValue(0, i), ModelMemory.H_OffsetValue(1, i), ModelMemory.H_OffsetValue(2, i)))
        Next

        SwitchControlOffset.ModelMemory = ModelMemory
        ' A "Cond" choice is offered only when the model stores more than two offset sets.
        If ModelMemory.brH_OffsetCount > 2 Then
            SwitchControlOffset.FillCombos("SWH", "Cond", -1)
        Else
            SwitchControlOffset.FillCombos("SWH", Nothing, -1)
        End If
        SwitchControlOffset.Switch = ModelMemory.GetTextForSwitchValue(ModelMemory.H_OffsetSwitch, CampEdit.TX.clsMemoryBase.SwitchTypes.Normal)
        Filling = False
    End Sub
    Private Sub chkOffsetEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOffsetEnable.CheckedChanged
        SetIsDirty = True
        ' Unchecking greys out the whole offset group but leaves the stored values as they are.
        gbOffset.Enabled = chkOffsetEnable.Checked
    End Sub
    ''' <summary>
    ''' All three spinners share this handler, and each change copies the current values of all
    ''' three into the entry for the selected condition.
    ''' </summary>
    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudOffset0.ValueChanged, nudOffset1.ValueChanged, nudOffset2.ValueChanged
        If Filling Then Exit Sub
        SetIsDirty = True
        Dim i As Integer = GetIndex()
        If i >= 0 Then
            For ctr As Integer = 0 To 2
                Dim nud As NumericUpDown = CType(MemHelper.FindControl("nudOffset" & ctr, Me), NumericUpDown)
                If Not nud Is Nothing Then
                    ' CShort rounds the spinner's decimal to a 16-bit value, and it throws if the
                    ' value falls outside that range.
                    CType(_Values(i), OffsetValues).Value(ctr) = CShort(nud.Value)
                End If
            Next
        End If
    End Sub

    Private Sub SwitchControlOffset_Edited() Handles SwitchControlOffset.Edited
        SetIsDirty = True
    End Sub

    ''' <summary>
    ''' The condition list is rebuilt from the switch's position count: zero positions gives three
    ''' idle entries, up to four gives one entry, and more than four gives two.
    ''' </summary>
    Private Sub SwitchControlOffset_SelectionChanged() Handles SwitchControlOffset.SelectionChanged
        dudOffset.SelectedIndex = -1
        Dim SwPos As Integer = _ModelMemory.GetSwitchPositionCount(SwitchControlOffset.Switch.ToString())
        If SwPos = 0 Then
            dudOffset.Items.Clear()
            dudOffset.Items.Add("Idle 3")
            dudOffset.Items.Add("Idle 2")
            dudOffset.Items.Add("Idle 1")

        ElseIf SwPos <= 4 Then
            dudOffset.Items.Clear()
            dudOffset.Items.Add("1")
        ElseIf SwPos > 4 Then
            dudOffset.Items.Clear()
            dudOffset.Items.Add("2")
            dudOffset.Items.Add("1")
        End If
        ' Selecting the last item puts GetIndex on condition 0. The direct call below then loads
        ' that entry's values into the spinners.
        dudOffset.SelectedIndex = dudOffset.Items.Count - 1
        dudOffset_SelectedItemChanged(Me, Nothing)
    End Sub

    Private Sub dudOffset_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudOffset.SelectedItemChanged
        Filling = True
        Dim i As Integer = GetIndex()
        ' Guards against an index with no stored entry, such as -1 when nothing is selected.
        If _Values.Count > i AndAlso i >= 0 Then
            For ctr As Integer = 0 To 2
                Dim nud As NumericUpDown = CType(MemHelper.FindControl("nudOffset" & ctr, Me), NumericUpDown)
                If Not nud Is Nothing Then
                    nud.Value = CType(_Values(i), OffsetValues).Value(ctr)
                End If
            Next
        End If
        Filling = False
    End Sub

    ''' <summary>
    ''' Maps a list position to a storage index by counting from the bottom when there is more than
    ''' one item. For example, with three idle items, "Idle 1" at position 2 gives 3-2-1 = 0, and
    ''' "Idle 3" at position 0 gives 2. A single item keeps its position.
    ''' </summary>
    Private Function GetIndex() As Integer
        Dim i As Integer = dudOffset.SelectedIndex

        If dudOffset.Items.Count > 1 Then
            i = dudOffset.Items.Count - i - 1
        End If

        Return i
    End Function

    ''' <summary>
    ''' Writes every buffered condition back in full, then stores the switch as chosen in the switch
    ''' control.
    ''' </summary>
    Public Sub UpdateMemory()
        For i As Integer = 0 To _ModelMemory.brH_OffsetCount - 1
            For ctr As Integer = 0 To 2
                _ModelMemory.H_OffsetValue(ctr, i) = CType(_Values(i), OffsetValues).Value(ctr)
            Next
        Next
        _ModelMemory.H_OffsetSwitch = _ModelMemory.GetSwitchValue(SwitchControlOffset.Switch, Nothing, CampEdit.TX.clsMemoryBase.SwitchTypes.Normal, True)
    End Sub
End Class

''' <summary>
''' Holds the aileron, elevator and rudder offsets for one condition.
''' </summary>
Friend Class OffsetValues
    Private _Aileron As Int16
    Private _Elevator As Int16
    Private _Rudder As Int16

    Public Sub New(ByVal Aileron As Int16, ByVal Elevator As Int16, ByVal Rudder As Int16)
        _Aileron = Aileron
        _Elevator = Elevator
        _Rudder = Rudder
    End Sub
    ''' <summary>
    ''' Channel 0 is aileron and channel 1 is elevator; every other channel number, negative ones
    ''' included, maps to rudder.
    ''' </summary>
    Default Public Property Value(ByVal Channel As Integer) As Int16
        Get
            Select Case Channel
                Case 0
                    Return _Aileron
                Case 1
                    Return _Elevator
                Case Else
                    Return _Rudder
            End Select
        End Get
        Set(ByVal value As Int16)
            Select Case Channel
                Case 0
                    _Aileron = value
                Case 1
                    _Elevator = value
                Case Else
                    _Rudder = value
            End Select
        End Set
    End Property

    Public Property Aileron() As Int16
        Get
            Return _Aileron
        End Get
        Set(ByVal value As Int16)
            _Aileron = value
        End Set
    End Property

    Public Property Elevator() As Int16
        Get
            Return _Elevator
        End Get
        Set(ByVal value As Int16)
            _Elevator = value
        End Set
    End Property

    Public Property Rudder() As Int16
        Get
            Return _Rudder
        End Get
        Set(ByVal value As Int16)
            _Rudder = value
        End Set
    End Property

End Class
