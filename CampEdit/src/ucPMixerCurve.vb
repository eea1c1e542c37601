''' <summary>
''' A user control for editing a mixer curve: a multi-graph sits beside a panel of controls with
''' master and slave channel combo boxes, a link check box and a switch control. InitSwitches must
''' be called with the model memory before the combos and the switch control hold any choices. The
''' properties expose the selections and the graph to the owning editor. The graph's enabled check
''' box drives whether the control panel is usable. Edits from the graph, the switch control and the
''' link box all set the dirty flag.
''' </summary>
Public Class ucPMixerCurve
    Inherits CampEdit.ucBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub InitSwitches(ByVal ModelMemory As TX.clsMemoryBase)

        ' populate  switch box; and other stuff
        Me.switchSwitchControl.ModelMemory = ModelMemory
        Me.switchSwitchControl.FillCombos("SWH", "STK3", -1)

        ' populate combos
        cboMaster.Items.Clear()
        ' Both combos are cleared before refilling, so repeated calls add no duplicates, and both
        ' get the same channel list.
        cboSlave.Items.Clear()
        For Each chanName As String In ModelMemory.GetMixerChannels(-1)
            cboMaster.Items.Add(chanName)
            cboSlave.Items.Add(chanName)
        Next
    End Sub

    Friend Property MasterChannel() As Object
        Get
            Return Me.cboMaster.SelectedItem
        End Get
        Set(ByVal value As Object)
            Me.cboMaster.SelectedItem = value
        End Set
    End Property
    Friend Property SlaveChannel() As Object
        Get
            Return Me.cboSlave.SelectedItem
        End Get
        Set(ByVal value As Object)
            Me.cboSlave.SelectedItem = value
        End Set
    End Property
    Friend ReadOnly Property Graph() As ucMultiGraph
        Get
            Return mgGraph
        End Get
    End Property
    Friend Property Link() As Boolean
        Get
            Return Me.chkLink.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.chkLink.Checked = value
        End Set
    End Property
    Friend Property PMixEnabled() As Boolean
        Get
            Return Me.Graph.chkEnabled.Checked
        End Get
        Set(ByVal value As Boolean)
            Me.Graph.chkEnabled.Checked = value
            ' Enabling the panel here keeps it in step with the graph's own EnableChanged handler
            ' below.
            Me.pnlControls.Enabled = value
        End Set
    End Property
    Friend Overrides Property Filling() As Boolean
        Get
            Return MyBase.Filling
        End Get
        Set(ByVal value As Boolean)
            MyBase.Filling = value
            ' Filling is passed on so the graph follows the same state as this control.
            Me.mgGraph.Filling = value
        End Set
    End Property

    Private Sub ucPMixerCurve_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The graph takes the width left beside the panel minus 25 pixels; a 600-wide control with
        ' a 200-wide panel gives 375.
        Me.mgGraph.Width = Me.Width - Me.pnlControls.Width - 25
    End Sub

    Private Sub chkEnable_CheckedChanged(ByVal index As Integer, ByVal enabled As Boolean) Handles mgGraph.EnableChanged
        SetIsDirty = True
        ' The index argument is not used here.
        Me.pnlControls.Enabled = enabled
    End Sub
    Private Sub chkLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLink.CheckedChanged
        SetIsDirty = True
    End Sub

    ''' <summary>
    ''' One handler covers edits from both the switch control and the graph.
    ''' </summary>
    Private Sub SubControl_edited() Handles switchSwitchControl.Edited, mgGraph.Edited
        SetIsDirty = True
    End Sub
End Class
