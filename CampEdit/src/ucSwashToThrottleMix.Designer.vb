Partial Public Class ucSwashToThrottleMix
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents gbSw2Thr As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nud3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nud1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.gbSw2Thr = New System.Windows.Forms.GroupBox
        Me.nud3 = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nud2 = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.nud1 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.nud0 = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.gbSw2Thr.SuspendLayout()
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSw2Thr
        '
        Me.gbSw2Thr.Controls.Add(Me.nud3)
        Me.gbSw2Thr.Controls.Add(Me.Label4)
        Me.gbSw2Thr.Controls.Add(Me.nud2)
        Me.gbSw2Thr.Controls.Add(Me.Label3)
        Me.gbSw2Thr.Controls.Add(Me.nud1)
        Me.gbSw2Thr.Controls.Add(Me.Label2)
        Me.gbSw2Thr.Controls.Add(Me.nud0)
        Me.gbSw2Thr.Controls.Add(Me.Label1)
        Me.gbSw2Thr.Enabled = False
        Me.gbSw2Thr.Location = New System.Drawing.Point(0, 8)
        Me.gbSw2Thr.Name = "gbSw2Thr"
        Me.gbSw2Thr.Size = New System.Drawing.Size(224, 128)
        Me.gbSw2Thr.TabIndex = 0
        Me.gbSw2Thr.TabStop = False
        '
        'nud3
        '
        Me.nud3.DecimalPlaces = 1
        Me.nud3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud3.Location = New System.Drawing.Point(110, 94)
        Me.nud3.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nud3.Name = "nud3"
        Me.nud3.Size = New System.Drawing.Size(56, 20)
        Me.nud3.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(51, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Idle Up 3:"
        '
        'nud2
        '
        Me.nud2.DecimalPlaces = 1
        Me.nud2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud2.Location = New System.Drawing.Point(110, 70)
        Me.nud2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nud2.Name = "nud2"
        Me.nud2.Size = New System.Drawing.Size(56, 20)
        Me.nud2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(51, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Idle Up 2:"
        '
        'nud1
        '
        Me.nud1.DecimalPlaces = 1
        Me.nud1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud1.Location = New System.Drawing.Point(110, 46)
        Me.nud1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nud1.Name = "nud1"
        Me.nud1.Size = New System.Drawing.Size(56, 20)
        Me.nud1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(51, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Idle Up 1:"
        '
        'nud0
        '
        Me.nud0.DecimalPlaces = 1
        Me.nud0.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nud0.Location = New System.Drawing.Point(110, 22)
        Me.nud0.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nud0.Name = "nud0"
        Me.nud0.Size = New System.Drawing.Size(56, 20)
        Me.nud0.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(51, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Normal:"
        '
        'chkEnable
        '
        Me.chkEnable.Location = New System.Drawing.Point(8, 2)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(148, 24)
        Me.chkEnable.TabIndex = 1
        Me.chkEnable.Text = "Swash to Throttle Mixing"
        '
        'ucSwashToThrottleMix
        '
        Me.Controls.Add(Me.chkEnable)
        Me.Controls.Add(Me.gbSw2Thr)
        Me.Name = "ucSwashToThrottleMix"
        Me.Size = New System.Drawing.Size(224, 136)
        Me.gbSw2Thr.ResumeLayout(False)
        CType(Me.nud3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
