<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ucVTail
    Inherits CampEdit.ucBase

    'ucVTail overrides dispose to clean up the component list.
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

    Friend WithEvents chkVTail As System.Windows.Forms.CheckBox
    Friend WithEvents gbVTail As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents nudVTailRud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVTailRud2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVTailEle2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudVTailEle1 As System.Windows.Forms.NumericUpDown
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkVTail = New System.Windows.Forms.CheckBox
        Me.gbVTail = New System.Windows.Forms.GroupBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.nudVTailRud1 = New System.Windows.Forms.NumericUpDown
        Me.nudVTailRud2 = New System.Windows.Forms.NumericUpDown
        Me.nudVTailEle2 = New System.Windows.Forms.NumericUpDown
        Me.nudVTailEle1 = New System.Windows.Forms.NumericUpDown
        Me.gbVTail.SuspendLayout()
        CType(Me.nudVTailRud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVTailRud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVTailEle2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudVTailEle1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkVTail
        '
        Me.chkVTail.Checked = True
        Me.chkVTail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVTail.Location = New System.Drawing.Point(9, 0)
        Me.chkVTail.Name = "chkVTail"
        Me.chkVTail.Size = New System.Drawing.Size(96, 16)
        Me.chkVTail.TabIndex = 24
        Me.chkVTail.Text = "V-Tail Enable"
        Me.chkVTail.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbVTail
        '
        Me.gbVTail.Controls.Add(Me.Label50)
        Me.gbVTail.Controls.Add(Me.Label49)
        Me.gbVTail.Controls.Add(Me.Label47)
        Me.gbVTail.Controls.Add(Me.Label48)
        Me.gbVTail.Controls.Add(Me.nudVTailRud1)
        Me.gbVTail.Controls.Add(Me.nudVTailRud2)
        Me.gbVTail.Controls.Add(Me.nudVTailEle2)
        Me.gbVTail.Controls.Add(Me.nudVTailEle1)
        Me.gbVTail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbVTail.Location = New System.Drawing.Point(0, 2)
        Me.gbVTail.Name = "gbVTail"
        Me.gbVTail.Size = New System.Drawing.Size(192, 134)
        Me.gbVTail.TabIndex = 23
        Me.gbVTail.TabStop = False
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(3, 101)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(64, 16)
        Me.Label50.TabIndex = 21
        Me.Label50.Text = "Rudder 1:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(3, 78)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(64, 16)
        Me.Label49.TabIndex = 20
        Me.Label49.Text = "Rudder 2:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(4, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(64, 16)
        Me.Label47.TabIndex = 19
        Me.Label47.Text = "Elevator 1:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(4, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 16)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Elevator 2:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudVTailRud1
        '
        Me.nudVTailRud1.Location = New System.Drawing.Point(72, 100)
        Me.nudVTailRud1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudVTailRud1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudVTailRud1.Name = "nudVTailRud1"
        Me.nudVTailRud1.Size = New System.Drawing.Size(48, 20)
        Me.nudVTailRud1.TabIndex = 15
        Me.nudVTailRud1.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudVTailRud2
        '
        Me.nudVTailRud2.Location = New System.Drawing.Point(72, 76)
        Me.nudVTailRud2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudVTailRud2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudVTailRud2.Name = "nudVTailRud2"
        Me.nudVTailRud2.Size = New System.Drawing.Size(48, 20)
        Me.nudVTailRud2.TabIndex = 14
        Me.nudVTailRud2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudVTailEle2
        '
        Me.nudVTailEle2.Location = New System.Drawing.Point(72, 44)
        Me.nudVTailEle2.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudVTailEle2.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudVTailEle2.Name = "nudVTailEle2"
        Me.nudVTailEle2.Size = New System.Drawing.Size(48, 20)
        Me.nudVTailEle2.TabIndex = 12
        Me.nudVTailEle2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'nudVTailEle1
        '
        Me.nudVTailEle1.Location = New System.Drawing.Point(72, 20)
        Me.nudVTailEle1.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudVTailEle1.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudVTailEle1.Name = "nudVTailEle1"
        Me.nudVTailEle1.Size = New System.Drawing.Size(48, 20)
        Me.nudVTailEle1.TabIndex = 10
        Me.nudVTailEle1.Value = New Decimal(New Integer() {50, 0, 0, -2147483648})
        '
        'ucVTail
        '
        Me.Controls.Add(Me.chkVTail)
        Me.Controls.Add(Me.gbVTail)
        Me.DockPadding.Top = 2
        Me.Name = "ucVTail"
        Me.Size = New System.Drawing.Size(192, 136)
        Me.gbVTail.ResumeLayout(False)
        CType(Me.nudVTailRud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVTailRud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVTailEle2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudVTailEle1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
