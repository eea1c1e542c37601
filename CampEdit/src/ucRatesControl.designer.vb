Imports System

Partial Class ucRatesControl
  Inherits ucBase


  Friend WithEvents gbTitle As System.Windows.Forms.GroupBox
  Protected WithEvents SwitchControl As CampEdit.ucSwitchControl
  Friend WithEvents rcNormal As CampEdit.ucRateControl
  Friend WithEvents rcDual As CampEdit.ucRateControl
  Friend WithEvents rcTriple As CampEdit.ucRateControl
  Protected WithEvents Switch2Control As CampEdit.ucSwitchControl
  Friend WithEvents Graph As CampEdit.ucMultiGraph
  Private components As System.ComponentModel.IContainer
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If (Not components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub


  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.gbTitle = New System.Windows.Forms.GroupBox
    Me.Switch2Control = New CampEdit.ucSwitchControl
    Me.rcTriple = New CampEdit.ucRateControl
    Me.rcDual = New CampEdit.ucRateControl
    Me.rcNormal = New CampEdit.ucRateControl
    Me.SwitchControl = New CampEdit.ucSwitchControl
    Me.Graph = New CampEdit.ucMultiGraph
    Me.gbTitle.SuspendLayout()
    Me.SuspendLayout()
    '
    'gbTitle
    '
    Me.gbTitle.Controls.Add(Me.Switch2Control)
    Me.gbTitle.Controls.Add(Me.rcTriple)
    Me.gbTitle.Controls.Add(Me.rcDual)
    Me.gbTitle.Controls.Add(Me.rcNormal)
    Me.gbTitle.Controls.Add(Me.SwitchControl)
    Me.gbTitle.Location = New System.Drawing.Point(0, 0)
    Me.gbTitle.Name = "gbTitle"
    Me.gbTitle.Size = New System.Drawing.Size(200, 491)
    Me.gbTitle.TabIndex = 3
    Me.gbTitle.TabStop = False
    Me.gbTitle.Text = "Title"
    '
    'Switch2Control
    '
    Me.Switch2Control.Enabled = False
    Me.Switch2Control.Location = New System.Drawing.Point(3, 320)
    Me.Switch2Control.Name = "Switch2Control"
    Me.Switch2Control.Size = New System.Drawing.Size(104, 24)
    Me.Switch2Control.StickPositionEnabled = True
    Me.Switch2Control.SwitchPosEnabled = True
    Me.Switch2Control.TabIndex = 8
    Me.Switch2Control.Title = "Switch 2:"
    '
    'rcTriple
    '
    Me.rcTriple.ForeColor = System.Drawing.Color.DarkMagenta
    Me.rcTriple.Location = New System.Drawing.Point(16, 176)
    Me.rcTriple.Name = "rcTriple"
    Me.rcTriple.Size = New System.Drawing.Size(168, 80)
    Me.rcTriple.TabIndex = 7
    Me.rcTriple.Title = "Triple"
    '
    'rcDual
    '
    Me.rcDual.ForeColor = System.Drawing.Color.Green
    Me.rcDual.Location = New System.Drawing.Point(16, 96)
    Me.rcDual.Name = "rcDual"
    Me.rcDual.Size = New System.Drawing.Size(168, 80)
    Me.rcDual.TabIndex = 6
    Me.rcDual.Title = "Dual"
    '
    'rcNormal
    '
    Me.rcNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.rcNormal.Location = New System.Drawing.Point(16, 16)
    Me.rcNormal.Name = "rcNormal"
    Me.rcNormal.Size = New System.Drawing.Size(168, 80)
    Me.rcNormal.TabIndex = 5
    Me.rcNormal.Title = "Normal"
    '
    'SwitchControl
    '
    Me.SwitchControl.Location = New System.Drawing.Point(3, 264)
    Me.SwitchControl.Name = "SwitchControl"
    Me.SwitchControl.Size = New System.Drawing.Size(194, 47)
    Me.SwitchControl.StickPositionEnabled = True
    Me.SwitchControl.SwitchPosEnabled = True
    Me.SwitchControl.TabIndex = 4
    Me.SwitchControl.Title = "Switch:"
    '
    'Graph
    '
    Me.Graph.BorderGap = 3.0!
    Me.Graph.DecimalPlaces = 0
    Me.Graph.GraphData = Nothing
    Me.Graph.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    Me.Graph.Location = New System.Drawing.Point(32, 350)
    Me.Graph.Name = "Graph"
    Me.Graph.OtherCheckboxTitlePrefix = ""
    Me.Graph.OtherGraphData = Nothing
    Me.Graph.ShowAccelerate = False
    Me.Graph.ShowBorder = True
    Me.Graph.ShowControls = False
    Me.Graph.ShowGrid = False
    Me.Graph.ShowLabels = False
    Me.Graph.Size = New System.Drawing.Size(136, 136)
    Me.Graph.TabIndex = 14
    '
    'ucRatesControl
    '
    Me.Controls.Add(Me.Graph)
    Me.Controls.Add(Me.gbTitle)
    Me.Name = "ucRatesControl"
    Me.Size = New System.Drawing.Size(208, 496)
    Me.gbTitle.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
