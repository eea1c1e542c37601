Partial Class ucFlapTrim
    Inherits CampEdit.ucBase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents chkFlapTrim As System.Windows.Forms.CheckBox
    Friend WithEvents gbFlapTrim As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents nudFlapTrim As System.Windows.Forms.NumericUpDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkFlapTrim = New System.Windows.Forms.CheckBox
        Me.gbFlapTrim = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.nudFlapTrim = New System.Windows.Forms.NumericUpDown
        Me.gbFlapTrim.SuspendLayout()
        CType(Me.nudFlapTrim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFlapTrim
        '
        Me.chkFlapTrim.Checked = True
        Me.chkFlapTrim.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlapTrim.Location = New System.Drawing.Point(9, 0)
        Me.chkFlapTrim.Name = "chkFlapTrim"
        Me.chkFlapTrim.Size = New System.Drawing.Size(112, 16)
        Me.chkFlapTrim.TabIndex = 12
        Me.chkFlapTrim.Text = "Flap Trim Enable"
        Me.chkFlapTrim.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'gbFlapTrim
        '
        Me.gbFlapTrim.Controls.Add(Me.Label22)
        Me.gbFlapTrim.Controls.Add(Me.nudFlapTrim)
        Me.gbFlapTrim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFlapTrim.Location = New System.Drawing.Point(0, 0)
        Me.gbFlapTrim.Name = "gbFlapTrim"
        Me.gbFlapTrim.Size = New System.Drawing.Size(208, 64)
        Me.gbFlapTrim.TabIndex = 11
        Me.gbFlapTrim.TabStop = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(7, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Rate:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nudFlapTrim
        '
        Me.nudFlapTrim.Location = New System.Drawing.Point(72, 24)
        Me.nudFlapTrim.Maximum = New Decimal(New Integer() {140, 0, 0, 0})
        Me.nudFlapTrim.Minimum = New Decimal(New Integer() {140, 0, 0, -2147483648})
        Me.nudFlapTrim.Name = "nudFlapTrim"
        Me.nudFlapTrim.Size = New System.Drawing.Size(48, 20)
        Me.nudFlapTrim.TabIndex = 16
        Me.nudFlapTrim.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ucFlapTrim
        '
        Me.Controls.Add(Me.chkFlapTrim)
        Me.Controls.Add(Me.gbFlapTrim)
        Me.DockPadding.Top = 2
        Me.Name = "ucFlapTrim"
        Me.Size = New System.Drawing.Size(208, 64)
        Me.gbFlapTrim.ResumeLayout(False)
        CType(Me.nudFlapTrim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
