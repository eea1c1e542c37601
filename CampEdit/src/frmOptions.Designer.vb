Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnOkay As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents tpUpdate As System.Windows.Forms.TabPage
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpenLast As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCheckUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents tpPrinting As System.Windows.Forms.TabPage
    Friend WithEvents gbMargins As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudMarginL As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMarginR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMarginB As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMarginT As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbLayout As System.Windows.Forms.GroupBox
    Friend WithEvents rbPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents rbLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents tcOptions As System.Windows.Forms.TabControl
    Friend WithEvents tpTX As System.Windows.Forms.TabPage
    Friend WithEvents clbTXs As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkImages As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintGraphs As System.Windows.Forms.CheckBox
    Friend WithEvents btnNotes As System.Windows.Forms.Button
    Friend WithEvents tpHistory As System.Windows.Forms.TabPage
    Friend WithEvents txtHistory As System.Windows.Forms.TextBox
    Friend WithEvents chkTest As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.tcOptions = New System.Windows.Forms.TabControl
        Me.tpUpdate = New System.Windows.Forms.TabPage
        Me.chkTest = New System.Windows.Forms.CheckBox
        Me.chkImages = New System.Windows.Forms.CheckBox
        Me.cmdDownload = New System.Windows.Forms.Button
        Me.cmdCheckUpdate = New System.Windows.Forms.Button
        Me.chkOpenLast = New System.Windows.Forms.CheckBox
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox
        Me.tpPrinting = New System.Windows.Forms.TabPage
        Me.chkPrintGraphs = New System.Windows.Forms.CheckBox
        Me.gbLayout = New System.Windows.Forms.GroupBox
        Me.rbLandscape = New System.Windows.Forms.RadioButton
        Me.rbPortrait = New System.Windows.Forms.RadioButton
        Me.gbMargins = New System.Windows.Forms.GroupBox
        Me.nudMarginT = New System.Windows.Forms.NumericUpDown
        Me.nudMarginB = New System.Windows.Forms.NumericUpDown
        Me.nudMarginR = New System.Windows.Forms.NumericUpDown
        Me.nudMarginL = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.tpTX = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.clbTXs = New System.Windows.Forms.CheckedListBox
        Me.tpHistory = New System.Windows.Forms.TabPage
        Me.txtHistory = New System.Windows.Forms.TextBox
        Me.btnOkay = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.btnNotes = New System.Windows.Forms.Button
        Me.tcOptions.SuspendLayout()
        Me.tpUpdate.SuspendLayout()
        Me.tpPrinting.SuspendLayout()
        Me.gbLayout.SuspendLayout()
        Me.gbMargins.SuspendLayout()
        CType(Me.nudMarginT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTX.SuspendLayout()
        Me.tpHistory.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcOptions
        '
        Me.tcOptions.Controls.Add(Me.tpUpdate)
        Me.tcOptions.Controls.Add(Me.tpPrinting)
        Me.tcOptions.Controls.Add(Me.tpTX)
        Me.tcOptions.Controls.Add(Me.tpHistory)
        Me.tcOptions.Location = New System.Drawing.Point(0, 8)
        Me.tcOptions.Name = "tcOptions"
        Me.tcOptions.SelectedIndex = 0
        Me.tcOptions.Size = New System.Drawing.Size(376, 296)
        Me.tcOptions.TabIndex = 0
        '
        'tpUpdate
        '
        Me.tpUpdate.Controls.Add(Me.chkTest)
        Me.tpUpdate.Controls.Add(Me.chkImages)
        Me.tpUpdate.Controls.Add(Me.cmdDownload)
        Me.tpUpdate.Controls.Add(Me.cmdCheckUpdate)
        Me.tpUpdate.Controls.Add(Me.chkOpenLast)
        Me.tpUpdate.Controls.Add(Me.chkAutoUpdate)
        Me.tpUpdate.Location = New System.Drawing.Point(4, 22)
        Me.tpUpdate.Name = "tpUpdate"
        Me.tpUpdate.Size = New System.Drawing.Size(368, 270)
        Me.tpUpdate.TabIndex = 0
        Me.tpUpdate.Text = "Program"
        '
        'chkTest
        '
        Me.chkTest.Location = New System.Drawing.Point(8, 75)
        Me.chkTest.Name = "chkTest"
        Me.chkTest.Size = New System.Drawing.Size(160, 24)
        Me.chkTest.TabIndex = 5
        Me.chkTest.Text = "Test module on detection"
        '
        'chkImages
        '
        Me.chkImages.Location = New System.Drawing.Point(8, 52)
        Me.chkImages.Name = "chkImages"
        Me.chkImages.Size = New System.Drawing.Size(160, 24)
        Me.chkImages.TabIndex = 4
        Me.chkImages.Text = "Display images on pages"
        '
        'cmdDownload
        '
        Me.HelpProvider1.SetHelpString(Me.cmdDownload, "Force a download of the latest version.")
        Me.cmdDownload.Location = New System.Drawing.Point(240, 5)
        Me.cmdDownload.Name = "cmdDownload"
        Me.HelpProvider1.SetShowHelp(Me.cmdDownload, True)
        Me.cmdDownload.Size = New System.Drawing.Size(96, 23)
        Me.cmdDownload.TabIndex = 3
        Me.cmdDownload.Text = "&Force Update"
        '
        'cmdCheckUpdate
        '
        Me.HelpProvider1.SetHelpString(Me.cmdCheckUpdate, "Click to check for version updates.")
        Me.cmdCheckUpdate.Location = New System.Drawing.Point(156, 5)
        Me.cmdCheckUpdate.Name = "cmdCheckUpdate"
        Me.HelpProvider1.SetShowHelp(Me.cmdCheckUpdate, True)
        Me.cmdCheckUpdate.Size = New System.Drawing.Size(72, 23)
        Me.cmdCheckUpdate.TabIndex = 2
        Me.cmdCheckUpdate.Text = "Check &Now"
        '
        'chkOpenLast
        '
        Me.HelpProvider1.SetHelpString(Me.chkOpenLast, "When selected, the last used file will be reopened when the program starts.")
        Me.chkOpenLast.Location = New System.Drawing.Point(8, 32)
        Me.chkOpenLast.Name = "chkOpenLast"
        Me.HelpProvider1.SetShowHelp(Me.chkOpenLast, True)
        Me.chkOpenLast.Size = New System.Drawing.Size(152, 16)
        Me.chkOpenLast.TabIndex = 1
        Me.chkOpenLast.Text = "Open last &file on startup"
        '
        'chkAutoUpdate
        '
        Me.HelpProvider1.SetHelpString(Me.chkAutoUpdate, "Check the box to enable automatic updates on start-up.")
        Me.chkAutoUpdate.Location = New System.Drawing.Point(8, 8)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.HelpProvider1.SetShowHelp(Me.chkAutoUpdate, True)
        Me.chkAutoUpdate.Size = New System.Drawing.Size(136, 16)
        Me.chkAutoUpdate.TabIndex = 0
        Me.chkAutoUpdate.Text = "&Enable Auto Update"
        '
        'tpPrinting
        '
        Me.tpPrinting.Controls.Add(Me.chkPrintGraphs)
        Me.tpPrinting.Controls.Add(Me.gbLayout)
        Me.tpPrinting.Controls.Add(Me.gbMargins)
        Me.tpPrinting.Location = New System.Drawing.Point(4, 22)
        Me.tpPrinting.Name = "tpPrinting"
        Me.tpPrinting.Size = New System.Drawing.Size(368, 270)
        Me.tpPrinting.TabIndex = 1
        Me.tpPrinting.Text = "Printing"
        '
        'chkPrintGraphs
        '
        Me.chkPrintGraphs.Location = New System.Drawing.Point(16, 96)
        Me.chkPrintGraphs.Name = "chkPrintGraphs"
        Me.chkPrintGraphs.Size = New System.Drawing.Size(344, 24)
        Me.chkPrintGraphs.TabIndex = 2
        Me.chkPrintGraphs.Text = "Print Graphs"
        '
        'gbLayout
        '
        Me.gbLayout.Controls.Add(Me.rbLandscape)
        Me.gbLayout.Controls.Add(Me.rbPortrait)
        Me.gbLayout.Location = New System.Drawing.Point(224, 8)
        Me.gbLayout.Name = "gbLayout"
        Me.gbLayout.Size = New System.Drawing.Size(136, 80)
        Me.gbLayout.TabIndex = 1
        Me.gbLayout.TabStop = False
        Me.gbLayout.Text = "Layout"
        '
        'rbLandscape
        '
        Me.rbLandscape.Location = New System.Drawing.Point(8, 46)
        Me.rbLandscape.Name = "rbLandscape"
        Me.rbLandscape.TabIndex = 1
        Me.rbLandscape.Text = "Landscape"
        '
        'rbPortrait
        '
        Me.rbPortrait.Location = New System.Drawing.Point(8, 14)
        Me.rbPortrait.Name = "rbPortrait"
        Me.rbPortrait.TabIndex = 0
        Me.rbPortrait.Text = "Portrait"
        '
        'gbMargins
        '
        Me.gbMargins.Controls.Add(Me.nudMarginT)
        Me.gbMargins.Controls.Add(Me.nudMarginB)
        Me.gbMargins.Controls.Add(Me.nudMarginR)
        Me.gbMargins.Controls.Add(Me.nudMarginL)
        Me.gbMargins.Controls.Add(Me.Label4)
        Me.gbMargins.Controls.Add(Me.Label3)
        Me.gbMargins.Controls.Add(Me.Label2)
        Me.gbMargins.Controls.Add(Me.Label1)
        Me.gbMargins.Location = New System.Drawing.Point(8, 8)
        Me.gbMargins.Name = "gbMargins"
        Me.gbMargins.Size = New System.Drawing.Size(208, 80)
        Me.gbMargins.TabIndex = 0
        Me.gbMargins.TabStop = False
        Me.gbMargins.Text = "Margins (100th inches)"
        '
        'nudMarginT
        '
        Me.nudMarginT.Location = New System.Drawing.Point(152, 48)
        Me.nudMarginT.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudMarginT.Name = "nudMarginT"
        Me.nudMarginT.Size = New System.Drawing.Size(48, 20)
        Me.nudMarginT.TabIndex = 7
        Me.nudMarginT.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudMarginB
        '
        Me.nudMarginB.Location = New System.Drawing.Point(56, 48)
        Me.nudMarginB.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudMarginB.Name = "nudMarginB"
        Me.nudMarginB.Size = New System.Drawing.Size(48, 20)
        Me.nudMarginB.TabIndex = 6
        Me.nudMarginB.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudMarginR
        '
        Me.nudMarginR.Location = New System.Drawing.Point(152, 16)
        Me.nudMarginR.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudMarginR.Name = "nudMarginR"
        Me.nudMarginR.Size = New System.Drawing.Size(48, 20)
        Me.nudMarginR.TabIndex = 5
        Me.nudMarginR.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'nudMarginL
        '
        Me.nudMarginL.Location = New System.Drawing.Point(56, 16)
        Me.nudMarginL.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudMarginL.Name = "nudMarginL"
        Me.nudMarginL.Size = New System.Drawing.Size(48, 20)
        Me.nudMarginL.TabIndex = 4
        Me.nudMarginL.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(112, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Top:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Bottom:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Right:"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Left:"
        '
        'tpTX
        '
        Me.tpTX.Controls.Add(Me.Label5)
        Me.tpTX.Controls.Add(Me.clbTXs)
        Me.tpTX.Location = New System.Drawing.Point(4, 22)
        Me.tpTX.Name = "tpTX"
        Me.tpTX.Size = New System.Drawing.Size(368, 270)
        Me.tpTX.TabIndex = 2
        Me.tpTX.Text = "Enabled Transmitters"
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.Location = New System.Drawing.Point(0, 254)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(368, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Items changed here may require a restart of the program!"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'clbTXs
        '
        Me.clbTXs.Dock = System.Windows.Forms.DockStyle.Top
        Me.clbTXs.Location = New System.Drawing.Point(0, 0)
        Me.clbTXs.Name = "clbTXs"
        Me.clbTXs.Size = New System.Drawing.Size(368, 244)
        Me.clbTXs.TabIndex = 0
        '
        'tpHistory
        '
        Me.tpHistory.AutoScroll = True
        Me.tpHistory.Controls.Add(Me.txtHistory)
        Me.tpHistory.Location = New System.Drawing.Point(4, 22)
        Me.tpHistory.Name = "tpHistory"
        Me.tpHistory.Size = New System.Drawing.Size(368, 270)
        Me.tpHistory.TabIndex = 3
        Me.tpHistory.Text = "History"
        '
        'txtHistory
        '
        Me.txtHistory.BackColor = System.Drawing.Color.White
        Me.txtHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistory.Location = New System.Drawing.Point(0, 0)
        Me.txtHistory.Multiline = True
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.ReadOnly = True
        Me.txtHistory.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHistory.Size = New System.Drawing.Size(368, 270)
        Me.txtHistory.TabIndex = 0
        Me.txtHistory.Text = "History"
        '
        'btnOkay
        '
        Me.HelpProvider1.SetHelpString(Me.btnOkay, "Save settings  and close this form.")
        Me.btnOkay.Location = New System.Drawing.Point(216, 312)
        Me.btnOkay.Name = "btnOkay"
        Me.HelpProvider1.SetShowHelp(Me.btnOkay, True)
        Me.btnOkay.TabIndex = 1
        Me.btnOkay.Text = "&Okay"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider1.SetHelpString(Me.btnCancel, "Abandon changes and close this form.")
        Me.btnCancel.Location = New System.Drawing.Point(296, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.HelpProvider1.SetShowHelp(Me.btnCancel, True)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnNotes
        '
        Me.btnNotes.Enabled = False
        Me.btnNotes.Location = New System.Drawing.Point(8, 312)
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.TabIndex = 3
        Me.btnNotes.Text = "&Show Notes"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOkay
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(378, 344)
        Me.Controls.Add(Me.btnNotes)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOkay)
        Me.Controls.Add(Me.tcOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.tcOptions.ResumeLayout(False)
        Me.tpUpdate.ResumeLayout(False)
        Me.tpPrinting.ResumeLayout(False)
        Me.gbLayout.ResumeLayout(False)
        Me.gbMargins.ResumeLayout(False)
        CType(Me.nudMarginT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTX.ResumeLayout(False)
        Me.tpHistory.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
