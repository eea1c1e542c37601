Partial Class ucPMixerCurve
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents switchSwitchControl As ucSwitchControl
    Private WithEvents cboSlave As System.Windows.Forms.ComboBox
    Private WithEvents cboMaster As System.Windows.Forms.ComboBox
    Private WithEvents chkLink As System.Windows.Forms.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mgGraph As CampEdit.ucMultiGraph


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.switchSwitchControl = New CampEdit.ucSwitchControl
        Me.chkLink = New System.Windows.Forms.CheckBox
        Me.cboSlave = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboMaster = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.mgGraph = New CampEdit.ucMultiGraph
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.switchSwitchControl)
        Me.pnlControls.Controls.Add(Me.chkLink)
        Me.pnlControls.Controls.Add(Me.cboSlave)
        Me.pnlControls.Controls.Add(Me.Label2)
        Me.pnlControls.Controls.Add(Me.cboMaster)
        Me.pnlControls.Controls.Add(Me.Label1)
        Me.pnlControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(240, 200)
        Me.pnlControls.TabIndex = 17
        '
        'switchSwitchControl
        '
        Me.switchSwitchControl.Location = New System.Drawing.Point(43, 58)
        Me.switchSwitchControl.Name = "switchSwitchControl"
        Me.switchSwitchControl.Size = New System.Drawing.Size(200, 47)
        Me.switchSwitchControl.StickPositionEnabled = True
        Me.switchSwitchControl.SwitchPosEnabled = True
        Me.switchSwitchControl.TabIndex = 32
        Me.switchSwitchControl.Title = "Switch:"
        '
        'chkLink
        '
        Me.chkLink.Location = New System.Drawing.Point(149, 104)
        Me.chkLink.Name = "chkLink"
        Me.chkLink.Size = New System.Drawing.Size(48, 24)
        Me.chkLink.TabIndex = 23
        Me.chkLink.Text = "Link"
        '
        'cboSlave
        '
        Me.cboSlave.Location = New System.Drawing.Point(95, 30)
        Me.cboSlave.Name = "cboSlave"
        Me.cboSlave.Size = New System.Drawing.Size(143, 21)
        Me.cboSlave.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 23)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Slave Channel:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cboMaster
        '
        Me.cboMaster.Location = New System.Drawing.Point(95, 4)
        Me.cboMaster.Name = "cboMaster"
        Me.cboMaster.Size = New System.Drawing.Size(143, 21)
        Me.cboMaster.TabIndex = 17
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Master Channel:"
        '
        'mgGraph
        '
        Me.mgGraph.AutoScroll = True
        Me.mgGraph.BorderGap = 25.0!
        Me.mgGraph.DecimalPlaces = CType(0, Byte)
        Me.mgGraph.Dock = System.Windows.Forms.DockStyle.Right
        Me.mgGraph.GraphData = Nothing
        Me.mgGraph.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mgGraph.Location = New System.Drawing.Point(244, 0)
        Me.mgGraph.Name = "mgGraph"
        Me.mgGraph.OtherCheckboxTitlePrefix = "Show"
        Me.mgGraph.OtherGraphData = Nothing
        Me.mgGraph.ShowAccelerate = False
        Me.mgGraph.ShowBorder = True
        Me.mgGraph.ShowControls = True
        Me.mgGraph.ShowGrid = True
        Me.mgGraph.ShowLabels = True
        Me.mgGraph.Size = New System.Drawing.Size(444, 224)
        Me.mgGraph.TabIndex = 18
        '
        'ucPMixerCurve
        '
        Me.Controls.Add(Me.mgGraph)
        Me.Controls.Add(Me.pnlControls)
        Me.Name = "ucPMixerCurve"
        Me.Size = New System.Drawing.Size(688, 224)
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
