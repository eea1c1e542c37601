Partial Public Class ucHoverControl
    Inherits ucBase

    ' Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents gbHoverPitch As System.Windows.Forms.GroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents chkIdle As System.Windows.Forms.CheckBox
    Friend WithEvents lblVR As System.Windows.Forms.Label
    Friend WithEvents cboVR As System.Windows.Forms.ComboBox
    Friend WithEvents nudRate As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlVR As System.Windows.Forms.Panel
    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbHoverPitch = New System.Windows.Forms.GroupBox
        Me.pnlVR = New System.Windows.Forms.Panel
        Me.chkIdle = New System.Windows.Forms.CheckBox
        Me.lblVR = New System.Windows.Forms.Label
        Me.cboVR = New System.Windows.Forms.ComboBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.nudRate = New System.Windows.Forms.NumericUpDown
        Me.gbHoverPitch.SuspendLayout()
        Me.pnlVR.SuspendLayout()
        CType(Me.nudRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEnable
        '
        Me.chkEnable.Checked = True
        Me.chkEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnable.Location = New System.Drawing.Point(7, 1)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(97, 16)
        Me.chkEnable.TabIndex = 10
        Me.chkEnable.Text = "Hover Throttle"
        '
        'gbHoverPitch
        '
        Me.gbHoverPitch.Controls.Add(Me.pnlVR)
        Me.gbHoverPitch.Controls.Add(Me.Label64)
        Me.gbHoverPitch.Controls.Add(Me.nudRate)
        Me.gbHoverPitch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbHoverPitch.Location = New System.Drawing.Point(0, 2)
        Me.gbHoverPitch.Name = "gbHoverPitch"
        Me.gbHoverPitch.Size = New System.Drawing.Size(223, 61)
        Me.gbHoverPitch.TabIndex = 9
        Me.gbHoverPitch.TabStop = False
        '
        'pnlVR
        '
        Me.pnlVR.Controls.Add(Me.chkIdle)
        Me.pnlVR.Controls.Add(Me.lblVR)
        Me.pnlVR.Controls.Add(Me.cboVR)
        Me.pnlVR.Enabled = False
        Me.pnlVR.Location = New System.Drawing.Point(88, 16)
        Me.pnlVR.Name = "pnlVR"
        Me.pnlVR.Size = New System.Drawing.Size(133, 32)
        Me.pnlVR.TabIndex = 3
        '
        'chkIdle
        '
        Me.chkIdle.Location = New System.Drawing.Point(79, 3)
        Me.chkIdle.Name = "chkIdle"
        Me.chkIdle.Size = New System.Drawing.Size(51, 24)
        Me.chkIdle.TabIndex = 7
        Me.chkIdle.Text = "Idle 1"
        '
        'lblVR
        '
        Me.lblVR.Location = New System.Drawing.Point(3, 8)
        Me.lblVR.Name = "lblVR"
        Me.lblVR.Size = New System.Drawing.Size(24, 16)
        Me.lblVR.TabIndex = 5
        Me.lblVR.Text = "VR:"
        '
        'cboVR
        '
        Me.cboVR.Location = New System.Drawing.Point(27, 4)
        Me.cboVR.Name = "cboVR"
        Me.cboVR.Size = New System.Drawing.Size(48, 21)
        Me.cboVR.TabIndex = 6
        Me.cboVR.Text = "+VrD"
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(2, 23)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 16)
        Me.Label64.TabIndex = 1
        Me.Label64.Text = "Rate:"
        '
        'nudRate
        '
        Me.nudRate.Location = New System.Drawing.Point(42, 21)
        Me.nudRate.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nudRate.Name = "nudRate"
        Me.nudRate.Size = New System.Drawing.Size(45, 20)
        Me.nudRate.TabIndex = 0
        Me.nudRate.Value = New Decimal(New Integer() {100, 0, 0, -2147483648})
        '
        'ucHoverControl
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbHoverPitch)
        Me.DockPadding.Top = 2
        Me.Name = "ucHoverControl"
        Me.Size = New System.Drawing.Size(223, 63)
        Me.gbHoverPitch.ResumeLayout(False)
        Me.pnlVR.ResumeLayout(False)
        CType(Me.nudRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
