Partial Class ucMultiGraph
    Inherits CampEdit.ucBase

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            Try
                Dim p As Drawing2D.GraphicsPath
                For Each p In gp
                    p.Dispose()
                    p = Nothing
                Next

                For Each p In gpOff
                    p.Dispose()
                    p = Nothing
                Next

                _GraphData.Dispose()
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            Catch
            End Try
        End If

        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlLine As System.Windows.Forms.Panel
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents cboLine As System.Windows.Forms.ComboBox
    Friend WithEvents lblPoint As System.Windows.Forms.Label
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents nudValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudPoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents pctGraph As System.Windows.Forms.PictureBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReset As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDefaultReset As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLinear As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVCurve As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRevert As System.Windows.Forms.MenuItem
    Friend WithEvents nudAccelerate As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAccelerate As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFlat As System.Windows.Forms.MenuItem
    Friend WithEvents mnuName As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents chkHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowOther As System.Windows.Forms.CheckBox
    Friend WithEvents pnlEditControls As System.Windows.Forms.Panel
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents ttInfo As System.Windows.Forms.ToolTip
    Friend WithEvents MenuMain As System.Windows.Forms.ContextMenu
    Friend WithEvents ilButtons As System.Windows.Forms.ImageList
    Friend WithEvents MenuReset As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuResetRevert As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetDefault As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetLinear As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetFlat As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResetVCurve As System.Windows.Forms.MenuItem
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents tbbSep As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbReset As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbReset As System.Windows.Forms.ToolBar

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ucMultiGraph))
        Me.pnlEditControls = New System.Windows.Forms.Panel()
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.tbReset = New System.Windows.Forms.ToolBar()
        Me.tbbSep = New System.Windows.Forms.ToolBarButton()
        Me.tbbReset = New System.Windows.Forms.ToolBarButton()
        Me.MenuReset = New System.Windows.Forms.ContextMenu()
        Me.mnuResetRevert = New System.Windows.Forms.MenuItem()
        Me.mnuResetDefault = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.mnuResetLinear = New System.Windows.Forms.MenuItem()
        Me.mnuResetFlat = New System.Windows.Forms.MenuItem()
        Me.mnuResetVCurve = New System.Windows.Forms.MenuItem()
        Me.ilButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.chkShowOther = New System.Windows.Forms.CheckBox()
        Me.nudAccelerate = New System.Windows.Forms.NumericUpDown()
        Me.lblAccelerate = New System.Windows.Forms.Label()
        Me.nudValue = New System.Windows.Forms.NumericUpDown()
        Me.nudPoint = New System.Windows.Forms.NumericUpDown()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.lblPoint = New System.Windows.Forms.Label()
        Me.pnlLine = New System.Windows.Forms.Panel()
        Me.cboLine = New System.Windows.Forms.ComboBox()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.pctGraph = New System.Windows.Forms.PictureBox()
        Me.MenuMain = New System.Windows.Forms.ContextMenu()
        Me.mnuName = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnuCopy = New System.Windows.Forms.MenuItem()
        Me.mnuPaste = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuReset = New System.Windows.Forms.MenuItem()
        Me.mnuRevert = New System.Windows.Forms.MenuItem()
        Me.mnuDefaultReset = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.mnuLinear = New System.Windows.Forms.MenuItem()
        Me.mnuFlat = New System.Windows.Forms.MenuItem()
        Me.mnuVCurve = New System.Windows.Forms.MenuItem()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.chkHide = New System.Windows.Forms.CheckBox()
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.ttInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlEditControls.SuspendLayout()
        Me.pnlToolbar.SuspendLayout()
        CType(Me.nudAccelerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLine.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlEditControls
        '
        Me.pnlEditControls.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlEditControls.Controls.Add(Me.pnlToolbar)
        Me.pnlEditControls.Controls.Add(Me.chkShowOther)
        Me.pnlEditControls.Controls.Add(Me.nudAccelerate)
        Me.pnlEditControls.Controls.Add(Me.lblAccelerate)
        Me.pnlEditControls.Controls.Add(Me.nudValue)
        Me.pnlEditControls.Controls.Add(Me.nudPoint)
        Me.pnlEditControls.Controls.Add(Me.lblValue)
        Me.pnlEditControls.Controls.Add(Me.lblPoint)
        Me.pnlEditControls.Location = New System.Drawing.Point(248, -8)
        Me.pnlEditControls.Name = "pnlEditControls"
        Me.pnlEditControls.Size = New System.Drawing.Size(336, 32)
        Me.pnlEditControls.TabIndex = 7
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Controls.Add(Me.tbReset)
        Me.pnlToolbar.Location = New System.Drawing.Point(165, 6)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(48, 32)
        Me.pnlToolbar.TabIndex = 15
        '
        'tbReset
        '
        Me.tbReset.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbSep, Me.tbbReset})
        Me.tbReset.ButtonSize = New System.Drawing.Size(16, 16)
        Me.tbReset.Divider = False
        Me.tbReset.DropDownArrows = True
        Me.tbReset.ImageList = Me.ilButtons
        Me.tbReset.Location = New System.Drawing.Point(0, 0)
        Me.tbReset.Name = "tbReset"
        Me.tbReset.ShowToolTips = True
        Me.tbReset.Size = New System.Drawing.Size(48, 26)
        Me.tbReset.TabIndex = 12
        '
        'tbbSep
        '
        Me.tbbSep.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbReset
        '
        Me.tbbReset.DropDownMenu = Me.MenuReset
        Me.tbbReset.ImageIndex = 0
        Me.tbbReset.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbReset.Text = "Reset"
        '
        'MenuReset
        '
        Me.MenuReset.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuResetRevert, Me.mnuResetDefault, Me.MenuItem3, Me.mnuResetLinear, Me.mnuResetFlat, Me.mnuResetVCurve})
        '
        'mnuResetRevert
        '
        Me.mnuResetRevert.Index = 0
        Me.mnuResetRevert.Text = "Revert"
        '
        'mnuResetDefault
        '
        Me.mnuResetDefault.Index = 1
        Me.mnuResetDefault.Text = "Model Default"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'mnuResetLinear
        '
        Me.mnuResetLinear.Index = 3
        Me.mnuResetLinear.Text = "Linear"
        '
        'mnuResetFlat
        '
        Me.mnuResetFlat.Index = 4
        Me.mnuResetFlat.Text = "Flat"
        '
        'mnuResetVCurve
        '
        Me.mnuResetVCurve.Index = 5
        Me.mnuResetVCurve.Text = "V Curve"
        '
        'ilButtons
        '
        Me.ilButtons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilButtons.ImageStream = CType(resources.GetObject("ilButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilButtons.TransparentColor = System.Drawing.Color.Transparent
        '
        'chkShowOther
        '
        Me.chkShowOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowOther.Location = New System.Drawing.Point(216, 7)
        Me.chkShowOther.Name = "chkShowOther"
        Me.chkShowOther.Size = New System.Drawing.Size(120, 24)
        Me.chkShowOther.TabIndex = 12
        Me.chkShowOther.Text = "Show"
        Me.chkShowOther.Visible = False
        '
        'nudAccelerate
        '
        Me.nudAccelerate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudAccelerate.Location = New System.Drawing.Point(280, 9)
        Me.nudAccelerate.Name = "nudAccelerate"
        Me.nudAccelerate.Size = New System.Drawing.Size(52, 20)
        Me.nudAccelerate.TabIndex = 9
        Me.nudAccelerate.Visible = False
        '
        'lblAccelerate
        '
        Me.lblAccelerate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAccelerate.Location = New System.Drawing.Point(216, 11)
        Me.lblAccelerate.Name = "lblAccelerate"
        Me.lblAccelerate.Size = New System.Drawing.Size(64, 12)
        Me.lblAccelerate.TabIndex = 10
        Me.lblAccelerate.Text = "Accelerate:"
        Me.lblAccelerate.Visible = False
        '
        'nudValue
        '
        Me.nudValue.Location = New System.Drawing.Point(110, 9)
        Me.nudValue.Name = "nudValue"
        Me.nudValue.Size = New System.Drawing.Size(53, 20)
        Me.nudValue.TabIndex = 4
        '
        'nudPoint
        '
        Me.nudPoint.Location = New System.Drawing.Point(35, 9)
        Me.nudPoint.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPoint.Name = "nudPoint"
        Me.nudPoint.Size = New System.Drawing.Size(39, 20)
        Me.nudPoint.TabIndex = 5
        '
        'lblValue
        '
        Me.lblValue.Location = New System.Drawing.Point(74, 11)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(40, 16)
        Me.lblValue.TabIndex = 3
        Me.lblValue.Text = "Value:"
        '
        'lblPoint
        '
        Me.lblPoint.Location = New System.Drawing.Point(2, 11)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.Size = New System.Drawing.Size(40, 16)
        Me.lblPoint.TabIndex = 1
        Me.lblPoint.Text = "Point:"
        '
        'pnlLine
        '
        Me.pnlLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlLine.Controls.Add(Me.cboLine)
        Me.pnlLine.Controls.Add(Me.lblLine)
        Me.pnlLine.Location = New System.Drawing.Point(0, -8)
        Me.pnlLine.Name = "pnlLine"
        Me.pnlLine.Size = New System.Drawing.Size(104, 32)
        Me.pnlLine.TabIndex = 0
        '
        'cboLine
        '
        Me.cboLine.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cboLine.Location = New System.Drawing.Point(33, 8)
        Me.cboLine.Name = "cboLine"
        Me.cboLine.Size = New System.Drawing.Size(67, 21)
        Me.cboLine.TabIndex = 1
        '
        'lblLine
        '
        Me.lblLine.Location = New System.Drawing.Point(2, 11)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(32, 16)
        Me.lblLine.TabIndex = 0
        Me.lblLine.Text = "Line:"
        '
        'chkEnabled
        '
        Me.chkEnabled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEnabled.Checked = True
        Me.chkEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnabled.Location = New System.Drawing.Point(121, 3)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(65, 16)
        Me.chkEnabled.TabIndex = 8
        Me.chkEnabled.Text = "Enabled"
        '
        'pctGraph
        '
        Me.pctGraph.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pctGraph.ContextMenu = Me.MenuMain
        Me.pctGraph.Location = New System.Drawing.Point(0, 0)
        Me.pctGraph.Name = "pctGraph"
        Me.pctGraph.Size = New System.Drawing.Size(96, 48)
        Me.pctGraph.TabIndex = 8
        Me.pctGraph.TabStop = False
        '
        'MenuMain
        '
        Me.MenuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuName, Me.MenuItem4, Me.mnuCopy, Me.mnuPaste, Me.MenuItem1, Me.mnuReset})
        '
        'mnuName
        '
        Me.mnuName.Enabled = False
        Me.mnuName.Index = 0
        Me.mnuName.Text = "Name"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "-"
        '
        'mnuCopy
        '
        Me.mnuCopy.Index = 2
        Me.mnuCopy.Text = "Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Enabled = False
        Me.mnuPaste.Index = 3
        Me.mnuPaste.Text = "Paste"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'mnuReset
        '
        Me.mnuReset.Index = 5
        Me.mnuReset.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuRevert, Me.mnuDefaultReset, Me.MenuItem2, Me.mnuLinear, Me.mnuFlat, Me.mnuVCurve})
        Me.mnuReset.Text = "Reset"
        '
        'mnuRevert
        '
        Me.mnuRevert.Index = 0
        Me.mnuRevert.Text = "Revert"
        '
        'mnuDefaultReset
        '
        Me.mnuDefaultReset.Index = 1
        Me.mnuDefaultReset.Text = "Model Default"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'mnuLinear
        '
        Me.mnuLinear.Index = 3
        Me.mnuLinear.Text = "Linear"
        '
        'mnuFlat
        '
        Me.mnuFlat.Index = 4
        Me.mnuFlat.Text = "Flat"
        '
        'mnuVCurve
        '
        Me.mnuVCurve.Index = 5
        Me.mnuVCurve.Text = "V Curve"
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.SystemColors.Control
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(600, 86)
        Me.lblInfo.TabIndex = 9
        Me.lblInfo.Text = "Multi Graph Control Not Initialized!"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkHide
        '
        Me.chkHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkHide.Location = New System.Drawing.Point(193, 4)
        Me.chkHide.Name = "chkHide"
        Me.chkHide.Size = New System.Drawing.Size(55, 14)
        Me.chkHide.TabIndex = 10
        Me.chkHide.Text = "Hide"
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.pnlLine)
        Me.pnlControls.Controls.Add(Me.chkHide)
        Me.pnlControls.Controls.Add(Me.chkEnabled)
        Me.pnlControls.Controls.Add(Me.pnlEditControls)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 64)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(600, 24)
        Me.pnlControls.TabIndex = 13
        '
        'ucMultiGraph
        '
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.pctGraph)
        Me.DockPadding.Top = 2
        Me.Name = "ucMultiGraph"
        Me.Size = New System.Drawing.Size(600, 88)
        Me.pnlEditControls.ResumeLayout(False)
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.nudAccelerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLine.ResumeLayout(False)
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
