' Shows the normal, dual and triple rate and expo settings for a channel next to one or two switch
' selectors, and plots the resulting response curves. InitSwitches must run first: it stores the
' model memory in _MM and fills both switch combos, and until then DrawGraph draws nothing and the
' triple panel is never toggled by switch changes. Each rate or expo setter writes a sub-control's
' numeric box and enables it, and an enabled left rate box is what puts that curve on the graph.
' Any sub-control edit marks the control dirty and redraws, while Filling suppresses drawing until
' it is set back to False.
Option Explicit On

Imports System.ComponentModel
Imports CampEdit.TX

Public Class ucRatesControl
  Inherits ucBase

  Public Sub New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Stays Nothing until InitSwitches; the switch setter, the edit handler and DrawGraph check it
  ''' before use.
  ''' </summary>
  Private _MM As clsMemoryBase
  'adds the switch info
  Public Sub InitSwitches( _
    ByVal ModelMemory As clsMemoryBase, _
    ByVal MaxValue As String)

    _MM = ModelMemory
    SwitchControl.ModelMemory = ModelMemory
    ' The first selector is filled with the caller's MaxValue argument, while the second below
    ' always gets the fixed "SWH" argument.
    SwitchControl.FillCombos(MaxValue, Nothing, -1)
    Switch2Control.ModelMemory = ModelMemory
    Switch2Control.FillCombos("SWH", Nothing, -1)
  End Sub

  <Description("Title displayed on the control")> _
  Public Property Title() As String
    Get
      Return gbTitle.Text
    End Get
    Set(ByVal Value As String)
      gbTitle.Text = Value
    End Set
  End Property

  <Description("Determines if the selection switch is displayed")> _
  Public Property SwitchVisible() As Boolean
    Get
      Return SwitchControl.Visible
    End Get
    Set(ByVal Value As Boolean)
      ' Both selectors are shown or hidden together, but the getter reports only the first one.
      SwitchControl.Visible = Value
      Switch2Control.Visible = Value
    End Set
  End Property

  Public Property Switch() As Object
    Get
      Return SwitchControl.Switch
    End Get
    Set(ByVal Value As Object)
      SwitchControl.Switch = Value
      ' The triple panel is enabled only when the chosen switch has more than four positions: a
      ' count of 4 disables it and a count of 5 enables it.
      If Not _MM Is Nothing Then rcTriple.Enabled = _MM.GetSwitchPositionCount(CStr(Value)) > 4
    End Set
  End Property

  Public Property Switch2() As Object
    Get
      Return Switch2Control.Switch
    End Get
    Set(ByVal Value As Object)
      Switch2Control.Switch = Value
    End Set
  End Property

  Public Property Switch2Enabled() As Boolean
    Get
      Return Switch2Control.Enabled
    End Get
    Set(ByVal Value As Boolean)
      Switch2Control.Enabled = Value
    End Set
  End Property

  Public Property SwitchPos() As Object
    Get
      Return SwitchControl.SwitchPos
    End Get
    Set(ByVal Value As Object)
      SwitchControl.SwitchPos = Value
    End Set
  End Property

  Friend Property SwitchPosEnabled() As Boolean
    Get
      Return SwitchControl.SwitchPosEnabled
    End Get
    Set(ByVal Value As Boolean)
      SwitchControl.SwitchPosEnabled = Value
    End Set
  End Property

  Public Property StickPos() As Decimal
    Get
      Return SwitchControl.StickPos
    End Get
    Set(ByVal Value As Decimal)
      SwitchControl.StickPos = Value
    End Set
  End Property

  Friend Property NormalRateLeftDown() As Decimal
    Get
      Return rcNormal.nudRateL.Value
    End Get
    Set(ByVal Value As Decimal)
      ' Writing a value also enables its box, and for the left rate box this is what makes
      ' DrawGraph add the curve.
      rcNormal.nudRateL.Value = Value
      rcNormal.nudRateL.Enabled = True
    End Set
  End Property

  Friend Property NormalRateRightUp() As Decimal
    Get
      Return rcNormal.nudRateR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcNormal.nudRateR.Value = Value
      rcNormal.nudRateR.Enabled = True
    End Set
  End Property

  Friend Property DualRateLeftDown() As Decimal
    Get
      Return rcDual.nudRateL.Value
    End Get
    Set(ByVal Value As Decimal)
      rcDual.nudRateL.Value = Value
      rcDual.nudRateL.Enabled = True
    End Set
  End Property

  Friend Property DualRateRightUp() As Decimal
    Get
      Return rcDual.nudRateR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcDual.nudRateR.Value = Value
      rcDual.nudRateR.Enabled = True
    End Set
  End Property

  Friend Property TripleRateLeftDown() As Decimal
    Get
      Return rcTriple.nudRateL.Value
    End Get
    Set(ByVal Value As Decimal)
      rcTriple.nudRateL.Value = Value
      ' Triple setters also enable the whole triple panel, regardless of the switch's position
      ' count, until the next edit or Switch assignment re-evaluates it.
      rcTriple.Enabled = True
      rcTriple.nudRateL.Enabled = True
    End Set
  End Property

  Friend Property TripleRateRightUp() As Decimal
    Get
      Return rcTriple.nudRateR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcTriple.nudRateR.Value = Value
      rcTriple.Enabled = True
      rcTriple.nudRateR.Enabled = True
    End Set
  End Property

  Friend Property NormalExpoLeftDown() As Decimal
    Get
      Return rcNormal.nudExpoL.Value
    End Get
    Set(ByVal Value As Decimal)
      rcNormal.nudExpoL.Value = Value
      rcNormal.nudExpoL.Enabled = True
    End Set
  End Property

  Friend Property NormalExpoRightUp() As Decimal
    Get
      Return rcNormal.nudExpoR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcNormal.nudExpoR.Value = Value
      rcNormal.nudExpoR.Enabled = True
    End Set
  End Property

  Friend Property DualExpoLeftDown() As Decimal
    Get
      Return rcDual.nudExpoL.Value
    End Get
    Set(ByVal Value As Decimal)
      rcDual.nudExpoL.Value = Value
      rcDual.nudExpoL.Enabled = True
    End Set
  End Property

  Friend Property DualExpoRightUp() As Decimal
    Get
      Return rcDual.nudExpoR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcDual.nudExpoR.Value = Value
      rcDual.nudExpoR.Enabled = True
    End Set
  End Property

  Friend Property TripleExpoLeftDown() As Decimal
    Get
      Return rcTriple.nudExpoL.Value
    End Get
    Set(ByVal Value As Decimal)
      rcTriple.nudExpoL.Value = Value
      rcTriple.Enabled = True
      rcTriple.nudExpoL.Enabled = True
    End Set
  End Property

  Friend Property TripleExpoRightUp() As Decimal
    Get
      Return rcTriple.nudExpoR.Value
    End Get
    Set(ByVal Value As Decimal)
      rcTriple.nudExpoR.Value = Value
      rcTriple.Enabled = True
      rcTriple.nudExpoR.Enabled = True
    End Set
  End Property

  Friend Overrides Property Filling() As Boolean
    Get
      Return MyBase.Filling
    End Get
    Set(ByVal Value As Boolean)
      ' Propagates to the sub-controls, then calls DrawGraph, which does nothing while Filling is
      ' True, so setting it to False produces the single redraw after loading.
      MyBase.Filling = Value
      rcNormal.Filling = Value
      rcDual.Filling = Value
      rcTriple.Filling = Value
      SwitchControl.Filling = Value
      DrawGraph()
    End Set
  End Property

  Private _Channel As clsMemoryBase.Channel
  Property Channel() As clsMemoryBase.Channel
    Get
      Return _Channel
    End Get
    Set(ByVal Value As clsMemoryBase.Channel)
      _Channel = Value
    End Set
  End Property

  Private Sub SubControl_Edited() Handles SwitchControl.Edited, _
      rcNormal.Edited, rcDual.Edited, rcTriple.Edited, Switch2Control.Edited
    ' Re-evaluates the triple panel on every edit from the currently selected switch, using the
    ' same more-than-four-positions rule as the Switch setter.
    If Not _MM Is Nothing Then rcTriple.Enabled = _MM.GetSwitchPositionCount(CStr(SwitchControl.Switch)) > 4
    SetIsDirty = True
    DrawGraph()
  End Sub

  Private Sub SwitchControl_SelectionChanged() Handles SwitchControl.SelectionChanged
    ' The second selector is enabled only when btA_DRSwitchValue2 is not negative and the first
    ' selector's switch is a stick.
    If (_MM.btA_DRSwitchValue2 > -1) Then
      Switch2Enabled = _MM.SwitchIsStick(Switch)
    Else
      Switch2Enabled = False
    End If
  End Sub

  ''' <summary>
  ''' Builds five curve heights for evenly spaced inputs; expo pulls the quarter points off the
  ''' straight line, e.g. rate 100 with expo 30 gives -100, min(0, max(-100, -50-10)) = -60, 0, then
  ''' 60 and 100 on the right.
  ''' </summary>
  Private Function GetGraphPoints(ByVal rcControl As ucRateControl) As Single()
    Dim MidPoints() As Single
    'init the middle points
    MidPoints = New Single() {-100, -50, 0, 50, 100}
    'left side
    If rcControl.nudRateL.Enabled Then
      MidPoints(0) = -rcControl.nudRateL.Value
      MidPoints(1) = Math.Min(0, Math.Max(MidPoints(0), (MidPoints(0) / 2) - (rcControl.nudExpoL.Value / 3)))
    Else
      ' With the left rate disabled, only three points are returned: -100, half the left expo, and
      ' 100.
      MidPoints = New Single() {-100, rcControl.nudExpoL.Value / 2, 100}
      Return MidPoints
    End If
    'right side
    If _MM.IsHeli Or Not _MM.DualRateDualValues Then
      'right side same as left
      MidPoints(4) = CSng(rcControl.nudRateL.Value)
      ' Heli models and models without separate right values mirror the left rate and expo onto
      ' the right side, with the quarter point clamped between 0 and the rate.
      MidPoints(3) = Math.Min(MidPoints(4), (MidPoints(4) / 2) + (rcControl.nudExpoL.Value / 3))
      If MidPoints(3) < 0 Then MidPoints(3) = 0
    Else
      If rcControl.nudRateL.Enabled Then
        ' Otherwise the right side uses its own rate and expo boxes with the same clamping.
        MidPoints(4) = CSng(rcControl.nudRateR.Value)
        MidPoints(3) = Math.Min(MidPoints(4), (MidPoints(4) / 2) + (rcControl.nudExpoR.Value / 3))
        If MidPoints(3) < 0 Then MidPoints(3) = 0
      End If
    End If
    Return MidPoints
  End Function

  Public Sub DrawGraph()
    ' The graph is hidden whenever the control itself is disabled.
    Graph.Visible = Enabled
    If Not (Not Enabled Or _MM Is Nothing Or Filling) Then
      Dim Data As clsGraphData
      Dim GraphDatas As clsGraphDataCollection = New clsGraphDataCollection("")
      Data = New clsGraphData(Words.Normal, New Pen(Color.Blue))
      Data.Points = GetGraphPoints(rcNormal)
      Data.CurveGraph = True
      ' Marks the middle point as the zero input: index 2 for five points, or 1 for the
      ' three-point fallback.
      GraphDatas.XAxisPoint = (Data.Points.Length - 1) / 2
      ' The vertical scale is fixed at ±140 so rates above 100 still fit.
      GraphDatas.Min = -140
      GraphDatas.Max = 140
      GraphDatas.Add(Data)
      ' The normal curve is always drawn; dual and triple curves appear only when their left rate
      ' box has been enabled.
      If rcDual.nudRateL.Enabled Then
        Data = New clsGraphData(Words.Dual & " " & Words.Rate, New Pen(Color.DarkGreen))
        Data.Points = GetGraphPoints(rcDual)
        Data.CurveGraph = True
        GraphDatas.Add(Data)
      End If
      If rcTriple.nudRateL.Enabled Then
        Data = New clsGraphData(Words.Triple & " " & Words.Rate, New Pen(Color.DarkMagenta))
        Data.Points = GetGraphPoints(rcTriple)
        Data.CurveGraph = True
        GraphDatas.Add(Data)
      End If
      Graph.GraphData = GraphDatas
    End If
  End Sub

End Class
