Partial Class ucSwitchControl
    Inherits CampEdit.ucBase

    Private WithEvents lblTitle As System.Windows.Forms.Label

#Region "Component Designer generated code"

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboSwitchPos = New System.Windows.Forms.ComboBox
        Me.lblStickPos = New System.Windows.Forms.Label
        Me.nudStickPosition = New System.Windows.Forms.NumericUpDown
        Me.lblTitle = New System.Windows.Forms.Label
        Me.cboSwitch = New System.Windows.Forms.ComboBox
        CType(Me.nudStickPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboSwitchPos
        '
        Me.cboSwitchPos.Location = New System.Drawing.Point(105, 0)
        Me.cboSwitchPos.Name = "cboSwitchPos"
        Me.cboSwitchPos.Size = New System.Drawing.Size(89, 21)
        Me.cboSwitchPos.TabIndex = 14
        '
        'lblStickPos
        '
        Me.lblStickPos.Location = New System.Drawing.Point(-2, 28)
        Me.lblStickPos.Name = "lblStickPos"
        Me.lblStickPos.Size = New System.Drawing.Size(80, 16)
        Me.lblStickPos.TabIndex = 13
        Me.lblStickPos.Text = "Stick Position:"
        '
        'nudStickPosition
        '
        Me.nudStickPosition.Enabled = False
        Me.nudStickPosition.Location = New System.Drawing.Point(105, 26)
        Me.nudStickPosition.Name = "nudStickPosition"
        Me.nudStickPosition.Size = New System.Drawing.Size(89, 20)
        Me.nudStickPosition.TabIndex = 12
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(-2, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(58, 23)
        Me.lblTitle.TabIndex = 11
        Me.lblTitle.Text = "Switch:"
        '
        'cboSwitch
        '
        Me.cboSwitch.Location = New System.Drawing.Point(51, 0)
        Me.cboSwitch.Name = "cboSwitch"
        Me.cboSwitch.Size = New System.Drawing.Size(52, 21)
        Me.cboSwitch.TabIndex = 10
        '
        'SwitchControl
        '
        Me.Controls.Add(Me.cboSwitch)
        Me.Controls.Add(Me.cboSwitchPos)
        Me.Controls.Add(Me.lblStickPos)
        Me.Controls.Add(Me.nudStickPosition)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "SwitchControl"
        Me.Size = New System.Drawing.Size(192, 47)
        CType(Me.nudStickPosition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents cboSwitchPos As System.Windows.Forms.ComboBox
    Private lblStickPos As System.Windows.Forms.Label
    Private WithEvents nudStickPosition As System.Windows.Forms.NumericUpDown
    Private WithEvents cboSwitch As System.Windows.Forms.ComboBox

#End Region

End Class
