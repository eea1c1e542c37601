' Edits four camber presets, each holding a VR switch assignment plus aileron up/down and flap
' up/down values, held in a model memory object. InitSwitches reads all four presets from memory
' into _Values. dudOffset picks which preset is shown, and the four nudOffset controls plus
' cboSwitch edit that preset in place. UpdateMemory writes all four presets back, turning switch
' text into its stored byte value. The Filling flag stops the numeric handlers from copying values
' into the list while controls are being loaded from it.
Imports CampEdit.TX
Partial Public Class ucGlid3Camber

  Public Sub New()
    InitializeComponent()
  End Sub

#Region " Properties "
  Public Property Title() As String
    Get
      Return gbCamber.Text
    End Get
    Set(ByVal Value As String)
      gbCamber.Text = Value
    End Set
  End Property
#End Region

#Region " Member-Variables "
  ''' <summary>
  ''' Memory object set by InitSwitches; UpdateMemory writes back to it, so InitSwitches must run
  ''' first.
  ''' </summary>
  Private _MM As clsMemoryBase
  ''' <summary>
  ''' Holds one Glid3Camber per preset, in memory order 0 to 3; position matches
  ''' dudOffset.SelectedIndex.
  ''' </summary>
  Private _Values As New ArrayList
#End Region

#Region " Public Methods "
  ''' <summary>
  ''' Loads the switch list and all four presets. It then shows preset 0.
  ''' </summary>
  Public Sub InitSwitches(ByRef ModelMemory As clsMemoryBase)
    Dim Values As Glid3Camber
    Filling = True
    Try
      _MM = ModelMemory
      MemHelper.FillVRSwitchItemsFromMemClass(_MM, cboSwitch, Nothing, Nothing)
      dudOffset.SelectedIndex = 0
      ' When this member is -1 or less, no presets are read and the control disables itself, which
      ' also makes UpdateMemory do nothing.
      If _MM.btG3_Camber0AilDown > -1 Then
        Values = New Glid3Camber
        ' The stored byte is turned into switch text so it can be matched against the items in
        ' cboSwitch.
        Values.VRControl = _MM.GetTextForSwitchValue(_MM.ByteValue(_MM.btG3_Camber0VRControl), clsMemoryBase.SwitchTypes.Vr)
        Values.AileronUp = _MM.ShortValue(_MM.btG3_Camber0AilUp)
        Values.AileronDown = _MM.ShortValue(_MM.btG3_Camber0AilDown)
        Values.FlapUp = _MM.ShortValue(_MM.btG3_Camber0FlapUp)
        Values.FlapDown = _MM.ShortValue(_MM.btG3_Camber0FlapDown)
        _Values.Add(Values)

        Values = New Glid3Camber
        Values.VRControl = _MM.GetTextForSwitchValue(_MM.ByteValue(_MM.btG3_Camber1VRControl), clsMemoryBase.SwitchTypes.Vr)
        Values.AileronUp = _MM.ShortValue(_MM.btG3_Camber1AilUp)
        Values.AileronDown = _MM.ShortValue(_MM.btG3_Camber1AilDown)
        Values.FlapUp = _MM.ShortValue(_MM.btG3_Camber1FlapUp)
        Values.FlapDown = _MM.ShortValue(_MM.btG3_Camber1FlapDown)
        _Values.Add(Values)

        Values = New Glid3Camber
        Values.VRControl = _MM.GetTextForSwitchValue(_MM.ByteValue(_MM.btG3_Camber2VRControl), clsMemoryBase.SwitchTypes.Vr)
        Values.AileronUp = _MM.ShortValue(_MM.btG3_Camber2AilUp)
        Values.AileronDown = _MM.ShortValue(_MM.btG3_Camber2AilDown)
        Values.FlapUp = _MM.ShortValue(_MM.btG3_Camber2FlapUp)
        Values.FlapDown = _MM.ShortValue(_MM.btG3_Camber2FlapDown)
        _Values.Add(Values)

        Values = New Glid3Camber
        Values.VRControl = _MM.GetTextForSwitchValue(_MM.ByteValue(_MM.btG3_Camber3VRControl), clsMemoryBase.SwitchTypes.Vr)
        Values.AileronUp = _MM.ShortValue(_MM.btG3_Camber3AilUp)
        Values.AileronDown = _MM.ShortValue(_MM.btG3_Camber3AilDown)
        Values.FlapUp = _MM.ShortValue(_MM.btG3_Camber3FlapUp)
        Values.FlapDown = _MM.ShortValue(_MM.btG3_Camber3FlapDown)
        _Values.Add(Values)

        dudOffset_ValueChanged(Me, Nothing)
      Else
        Me.Enabled = False
      End If
    Catch
    End Try
    ' Reached even when the Try block throws, because the empty Catch swallows the exception.
    Filling = False
  End Sub
#End Region

#Region " Events "
  Private Sub cboSwitch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSwitch.SelectedIndexChanged
    SetIsDirty = True
    Dim CurSelect As Integer = dudOffset.SelectedIndex
    ' Only writes when the selected index points at a loaded preset, so nothing is stored before
    ' InitSwitches fills the list.
    If CurSelect > -1 AndAlso _Values.Count > CurSelect Then
      CType(_Values.Item(CurSelect), Glid3Camber).VRControl = cboSwitch.SelectedItem
    End If
  End Sub

  ''' <summary>
  ''' Copies all four numeric boxes into the shown preset, not just the one that changed.
  ''' </summary>
  Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudOffset0.ValueChanged, nudOffset1.ValueChanged, nudOffset2.ValueChanged, nudOffset3.ValueChanged
    ' Skips the copy while dudOffset_ValueChanged is loading values, so the loop cannot write
    ' half-loaded values back.
    If Filling = True Then Exit Sub
    SetIsDirty = True
    Dim CurSelect As Integer = dudOffset.SelectedIndex
    If CurSelect >= 0 AndAlso _Values.Count > CurSelect Then
      Dim AddOn As Integer = 0
      Dim AddText As String
      For AddOn = 0 To 3
        AddText = "nudOffset" & CStr(AddOn)
        Dim ctl As NumericUpDown = CType(MemHelper.FindControl(AddText, Me), NumericUpDown)
        If Not IsNothing(ctl) Then
          ' The box number is the channel index of Glid3Camber.Value. For example, with preset 2
          ' selected, nudOffset1 sets AileronDown of _Values(2), which UpdateMemory later stores
          ' at btG3_Camber2AilDown.
          CType(_Values(CurSelect), Glid3Camber).Value(AddOn) = CType(ctl.Value, Int16)
        End If
      Next
    End If
  End Sub

  ''' <summary>
  ''' Shows the selected preset. The four boxes and the combo are filled from its values.
  ''' </summary>
  Private Sub dudOffset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dudOffset.SelectedItemChanged
    ' Set before writing the boxes, because each write raises nud_ValueChanged.
    Filling = True
    Dim CurSelect As Integer = dudOffset.SelectedIndex
    If CurSelect > -1 AndAlso _Values.Count > CurSelect Then
      Dim AddOn As Integer = 0
      Dim AddText As String
      For AddOn = 0 To 3
        AddText = "nudOffset" & CStr(AddOn)
        Dim ctl As NumericUpDown = CType(MemHelper.FindControl(AddText, Me), NumericUpDown)
        If Not IsNothing(ctl) Then
          ctl.Value = CType(_Values.Item(CurSelect), Glid3Camber).Value(AddOn)
        End If
      Next
      cboSwitch.SelectedItem = CType(_Values.Item(CurSelect), Glid3Camber).VRControl
    End If
    Filling = False
  End Sub


  ''' <summary>
  ''' Writes every preset back to memory in the same order InitSwitches read them, so _Values must
  ''' hold all four entries.
  ''' </summary>
  Public Sub UpdateMemory()
    If Not Me.Enabled _
    Then Exit Sub

    Dim Values As Glid3Camber

    Values = CType(_Values(0), Glid3Camber)
    ' Turns the combo text back into its stored byte value, the reverse of the lookup in
    ' InitSwitches.
    _MM.ByteValue(_MM.btG3_Camber0VRControl) = _MM.GetSwitchValue(Values.VRControl, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
    _MM.ShortValue(_MM.btG3_Camber0AilUp) = Values.AileronUp
    _MM.ShortValue(_MM.btG3_Camber0AilDown) = Values.AileronDown
    _MM.ShortValue(_MM.btG3_Camber0FlapUp) = Values.FlapUp
    _MM.ShortValue(_MM.btG3_Camber0FlapDown) = Values.FlapDown

    Values = CType(_Values(1), Glid3Camber)
    _MM.ByteValue(_MM.btG3_Camber1VRControl) = _MM.GetSwitchValue(Values.VRControl, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
    _MM.ShortValue(_MM.btG3_Camber1AilUp) = Values.AileronUp
    _MM.ShortValue(_MM.btG3_Camber1AilDown) = Values.AileronDown
    _MM.ShortValue(_MM.btG3_Camber1FlapUp) = Values.FlapUp
    _MM.ShortValue(_MM.btG3_Camber1FlapDown) = Values.FlapDown

    Values = CType(_Values(2), Glid3Camber)
    _MM.ByteValue(_MM.btG3_Camber2VRControl) = _MM.GetSwitchValue(Values.VRControl, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
    _MM.ShortValue(_MM.btG3_Camber2AilUp) = Values.AileronUp
    _MM.ShortValue(_MM.btG3_Camber2AilDown) = Values.AileronDown
    _MM.ShortValue(_MM.btG3_Camber2FlapUp) = Values.FlapUp
    _MM.ShortValue(_MM.btG3_Camber2FlapDown) = Values.FlapDown

    Values = CType(_Values(3), Glid3Camber)
    _MM.ByteValue(_MM.btG3_Camber3VRControl) = _MM.GetSwitchValue(Values.VRControl, Nothing, clsMemoryBase.SwitchTypes.Vr, False)
    _MM.ShortValue(_MM.btG3_Camber3AilUp) = Values.AileronUp
    _MM.ShortValue(_MM.btG3_Camber3AilDown) = Values.AileronDown
    _MM.ShortValue(_MM.btG3_Camber3FlapUp) = Values.FlapUp
    _MM.ShortValue(_MM.btG3_Camber3FlapDown) = Values.FlapDown
  End Sub

#End Region

End Class

''' <summary>
''' One camber preset. Its four Short fields can be reached either by name or through the channel
''' indexer.
''' </summary>
Friend Class Glid3Camber
  Private _AileronUp As Short
  Private _AileronDown As Short
  Private _VRControl As Object
  Private _FlapUp As Short
  Private _FlapDown As Short
  ''' <summary>
  ''' Channels 0 to 3 map to AileronUp, AileronDown, FlapUp and FlapDown. Any other channel reads as
  ''' 0, because the getter ends without a return, and writing to it changes nothing.
  ''' </summary>
  Default Public Property Value(ByVal Channel As Integer) As Short
    Get
      Select Case Channel
        Case 0
          Return _AileronUp
        Case 1
          Return _AileronDown
        Case 2
          Return _FlapUp
        Case 3
          Return _FlapDown
      End Select
    End Get
    Set(ByVal Value As Short)
      Select Case Channel
        Case 0
          _AileronUp = Value
        Case 1
          _AileronDown = Value
        Case 2
          _FlapUp = Value
        Case 3
          _FlapDown = Value
      End Select
    End Set
  End Property
  ''' <summary>
  ''' Holds the selected cboSwitch item as an Object. InitSwitches fills it with the switch text.
  ''' </summary>
  Public Property VRControl() As Object
    Get
      Return _VRControl
    End Get
    Set(ByVal Value As Object)
      _VRControl = Value
    End Set
  End Property
  Public Property AileronUp() As Short
    Get
      Return _AileronUp
    End Get
    Set(ByVal Value As Short)
      _AileronUp = Value
    End Set
  End Property
  Public Property AileronDown() As Short
    Get
      Return _AileronDown
    End Get
    Set(ByVal Value As Short)
      _AileronDown = Value
    End Set
  End Property
  Public Property FlapUp() As Short
    Get
      Return _FlapUp
    End Get
    Set(ByVal Value As Short)
      _FlapUp = Value
    End Set
  End Property
  Public Property FlapDown() As Short
    Get
      Return _FlapDown
    End Get
    Set(ByVal Value As Short)
      _FlapDown = Value
    End Set
  End Property
End Class
