<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSnapRolls
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbSnapRoll = New System.Windows.Forms.GroupBox
        Me.stkSnapRoll2 = New CampEdit.ucSwitchControl
        Me.stkSnapRoll1 = New CampEdit.ucSwitchControl
        Me.gbSRSafety = New System.Windows.Forms.GroupBox
        Me.rbSROff = New System.Windows.Forms.RadioButton
        Me.rbSROn = New System.Windows.Forms.RadioButton
        Me.rbSRFree = New System.Windows.Forms.RadioButton
        Me.SnapRoll4 = New CampEdit.ucSnapRoll
        Me.SnapRoll3 = New CampEdit.ucSnapRoll
        Me.SnapRoll2 = New CampEdit.ucSnapRoll
        Me.SnapRoll1 = New CampEdit.ucSnapRoll
        Me.chkSnapRoll = New System.Windows.Forms.CheckBox
        Me.gbSnapRoll.SuspendLayout()
        Me.gbSRSafety.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSnapRoll
        '
        Me.gbSnapRoll.Controls.Add(Me.stkSnapRoll2)
        Me.gbSnapRoll.Controls.Add(Me.stkSnapRoll1)
        Me.gbSnapRoll.Controls.Add(Me.gbSRSafety)
        Me.gbSnapRoll.Controls.Add(Me.SnapRoll4)
        Me.gbSnapRoll.Controls.Add(Me.SnapRoll3)
        Me.gbSnapRoll.Controls.Add(Me.SnapRoll2)
        Me.gbSnapRoll.Controls.Add(Me.SnapRoll1)
        Me.gbSnapRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSnapRoll.Location = New System.Drawing.Point(0, 0)
        Me.gbSnapRoll.Name = "gbSnapRoll"
        Me.gbSnapRoll.Size = New System.Drawing.Size(536, 192)
        Me.gbSnapRoll.TabIndex = 18
        Me.gbSnapRoll.TabStop = False
        '
        'stkSnapRoll2
        '
        Me.stkSnapRoll2.Location = New System.Drawing.Point(280, 138)
        Me.stkSnapRoll2.Name = "stkSnapRoll2"
        Me.stkSnapRoll2.Size = New System.Drawing.Size(104, 24)
        Me.stkSnapRoll2.StickPositionEnabled = True
        Me.stkSnapRoll2.SwitchPosEnabled = True
        Me.stkSnapRoll2.TabIndex = 6
        Me.stkSnapRoll2.Title = "Switch 2:"
        '
        'stkSnapRoll1
        '
        Me.stkSnapRoll1.Location = New System.Drawing.Point(163, 138)
        Me.stkSnapRoll1.Name = "stkSnapRoll1"
        Me.stkSnapRoll1.Size = New System.Drawing.Size(104, 24)
        Me.stkSnapRoll1.StickPositionEnabled = True
        Me.stkSnapRoll1.SwitchPosEnabled = True
        Me.stkSnapRoll1.TabIndex = 5
        Me.stkSnapRoll1.Title = "Switch 1:"
        '
        'gbSRSafety
        '
        Me.gbSRSafety.Controls.Add(Me.rbSROff)
        Me.gbSRSafety.Controls.Add(Me.rbSROn)
        Me.gbSRSafety.Controls.Add(Me.rbSRFree)
        Me.gbSRSafety.Location = New System.Drawing.Point(11, 122)
        Me.gbSRSafety.Name = "gbSRSafety"
        Me.gbSRSafety.Size = New System.Drawing.Size(144, 48)
        Me.gbSRSafety.TabIndex = 4
        Me.gbSRSafety.TabStop = False
        Me.gbSRSafety.Text = "Safety Mode"
        '
        'rbSROff
        '
        Me.rbSROff.Location = New System.Drawing.Point(96, 16)
        Me.rbSROff.Name = "rbSROff"
        Me.rbSROff.Size = New System.Drawing.Size(40, 24)
        Me.rbSROff.TabIndex = 2
        Me.rbSROff.Text = "Off"
        '
        'rbSROn
        '
        Me.rbSROn.Location = New System.Drawing.Point(56, 16)
        Me.rbSROn.Name = "rbSROn"
        Me.rbSROn.Size = New System.Drawing.Size(56, 24)
        Me.rbSROn.TabIndex = 1
        Me.rbSROn.Text = "On"
        '
        'rbSRFree
        '
        Me.rbSRFree.Checked = True
        Me.rbSRFree.Location = New System.Drawing.Point(8, 16)
        Me.rbSRFree.Name = "rbSRFree"
        Me.rbSRFree.Size = New System.Drawing.Size(56, 24)
        Me.rbSRFree.TabIndex = 0
        Me.rbSRFree.TabStop = True
        Me.rbSRFree.Text = "Free"
        '
        'SnapRoll4
        '
        Me.SnapRoll4.Location = New System.Drawing.Point(389, 18)
        Me.SnapRoll4.Name = "SnapRoll4"
        Me.SnapRoll4.Size = New System.Drawing.Size(128, 104)
        Me.SnapRoll4.TabIndex = 3
        Me.SnapRoll4.Title = "Rate (4: L/D)"
        '
        'SnapRoll3
        '
        Me.SnapRoll3.Location = New System.Drawing.Point(263, 18)
        Me.SnapRoll3.Name = "SnapRoll3"
        Me.SnapRoll3.Size = New System.Drawing.Size(128, 104)
        Me.SnapRoll3.TabIndex = 2
        Me.SnapRoll3.Title = "Rate (3: R/D)"
        '
        'SnapRoll2
        '
        Me.SnapRoll2.Location = New System.Drawing.Point(137, 18)
        Me.SnapRoll2.Name = "SnapRoll2"
        Me.SnapRoll2.Size = New System.Drawing.Size(128, 104)
        Me.SnapRoll2.TabIndex = 1
        Me.SnapRoll2.Title = "Rate (2: L/U)"
        '
        'SnapRoll1
        '
        Me.SnapRoll1.Location = New System.Drawing.Point(11, 18)
        Me.SnapRoll1.Name = "SnapRoll1"
        Me.SnapRoll1.Size = New System.Drawing.Size(128, 104)
        Me.SnapRoll1.TabIndex = 0
        Me.SnapRoll1.Title = "Rate (1: R/U)"
        '
        'chkSnapRoll
        '
        Me.chkSnapRoll.Checked = True
        Me.chkSnapRoll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSnapRoll.Location = New System.Drawing.Point(9, 0)
        Me.chkSnapRoll.Name = "chkSnapRoll"
        Me.chkSnapRoll.Size = New System.Drawing.Size(112, 16)
        Me.chkSnapRoll.TabIndex = 19
        Me.chkSnapRoll.Text = "Snap Roll Enable"
        Me.chkSnapRoll.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'ucSnapRolls
        '
        Me.Controls.Add(Me.chkSnapRoll)
        Me.Controls.Add(Me.gbSnapRoll)
        Me.Name = "ucSnapRolls"
        Me.Size = New System.Drawing.Size(536, 192)
        Me.gbSnapRoll.ResumeLayout(False)
        Me.gbSRSafety.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSnapRoll As System.Windows.Forms.GroupBox
    Friend WithEvents stkSnapRoll2 As CampEdit.ucSwitchControl
    Friend WithEvents stkSnapRoll1 As CampEdit.ucSwitchControl
    Friend WithEvents gbSRSafety As System.Windows.Forms.GroupBox
    Friend WithEvents rbSROff As System.Windows.Forms.RadioButton
    Friend WithEvents rbSROn As System.Windows.Forms.RadioButton
    Friend WithEvents rbSRFree As System.Windows.Forms.RadioButton
    Friend WithEvents SnapRoll4 As ucSnapRoll
    Friend WithEvents SnapRoll3 As ucSnapRoll
    Friend WithEvents SnapRoll2 As ucSnapRoll
    Friend WithEvents SnapRoll1 As ucSnapRoll
    Friend WithEvents chkSnapRoll As System.Windows.Forms.CheckBox

End Class
