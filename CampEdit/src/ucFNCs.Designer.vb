<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucFNCs
    Inherits CampEdit.ucBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbFNC As System.Windows.Forms.GroupBox
    Friend WithEvents UcFNC0 As CampEdit.ucFNC
    Friend WithEvents UcFNC1 As CampEdit.ucFNC
    Friend WithEvents UcFNC2 As CampEdit.ucFNC
    Friend WithEvents UcFNC3 As CampEdit.ucFNC
    Friend WithEvents UcFNC4 As CampEdit.ucFNC
    Friend WithEvents UcFNC5 As CampEdit.ucFNC
    Friend WithEvents UcFNC6 As CampEdit.ucFNC
    Friend WithEvents UcFNC7 As CampEdit.ucFNC

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbFNC = New System.Windows.Forms.GroupBox
        Me.UcFNC0 = New CampEdit.ucFNC
        Me.UcFNC1 = New CampEdit.ucFNC
        Me.UcFNC2 = New CampEdit.ucFNC
        Me.UcFNC3 = New CampEdit.ucFNC
        Me.UcFNC4 = New CampEdit.ucFNC
        Me.UcFNC5 = New CampEdit.ucFNC
        Me.UcFNC6 = New CampEdit.ucFNC
        Me.UcFNC7 = New CampEdit.ucFNC
        Me.gbFNC.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbFNC
        '
        Me.gbFNC.Controls.Add(Me.UcFNC0)
        Me.gbFNC.Controls.Add(Me.UcFNC1)
        Me.gbFNC.Controls.Add(Me.UcFNC2)
        Me.gbFNC.Controls.Add(Me.UcFNC3)
        Me.gbFNC.Controls.Add(Me.UcFNC4)
        Me.gbFNC.Controls.Add(Me.UcFNC5)
        Me.gbFNC.Controls.Add(Me.UcFNC6)
        Me.gbFNC.Controls.Add(Me.UcFNC7)
        Me.gbFNC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFNC.Location = New System.Drawing.Point(0, 2)
        Me.gbFNC.Name = "gbFNC"
        Me.gbFNC.Size = New System.Drawing.Size(586, 104)
        Me.gbFNC.TabIndex = 0
        Me.gbFNC.TabStop = False
        Me.gbFNC.Text = "FNC (Functions)"
        '
        'UcFNC0
        '
        Me.UcFNC0.Location = New System.Drawing.Point(8, 16)
        Me.UcFNC0.Name = "UcFNC0"
        Me.UcFNC0.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC0.TabIndex = 0
        Me.UcFNC0.Title = "CH1"
        '
        'UcFNC1
        '
        Me.UcFNC1.Location = New System.Drawing.Point(80, 16)
        Me.UcFNC1.Name = "UcFNC1"
        Me.UcFNC1.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC1.TabIndex = 1
        Me.UcFNC1.Title = "CH2"
        '
        'UcFNC2
        '
        Me.UcFNC2.Location = New System.Drawing.Point(152, 16)
        Me.UcFNC2.Name = "UcFNC2"
        Me.UcFNC2.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC2.TabIndex = 2
        Me.UcFNC2.Title = "CH3"
        '
        'UcFNC3
        '
        Me.UcFNC3.Location = New System.Drawing.Point(224, 16)
        Me.UcFNC3.Name = "UcFNC3"
        Me.UcFNC3.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC3.TabIndex = 3
        Me.UcFNC3.Title = "CH4"
        '
        'UcFNC4
        '
        Me.UcFNC4.Location = New System.Drawing.Point(296, 16)
        Me.UcFNC4.Name = "UcFNC4"
        Me.UcFNC4.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC4.TabIndex = 4
        Me.UcFNC4.Title = "CH5"
        '
        'UcFNC5
        '
        Me.UcFNC5.Location = New System.Drawing.Point(368, 16)
        Me.UcFNC5.Name = "UcFNC5"
        Me.UcFNC5.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC5.TabIndex = 5
        Me.UcFNC5.Title = "CH6"
        '
        'UcFNC6
        '
        Me.UcFNC6.Location = New System.Drawing.Point(440, 16)
        Me.UcFNC6.Name = "UcFNC6"
        Me.UcFNC6.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC6.TabIndex = 6
        Me.UcFNC6.Title = "CH7"
        '
        'UcFNC7
        '
        Me.UcFNC7.Location = New System.Drawing.Point(512, 16)
        Me.UcFNC7.Name = "UcFNC7"
        Me.UcFNC7.Size = New System.Drawing.Size(66, 80)
        Me.UcFNC7.TabIndex = 7
        Me.UcFNC7.Title = "CH8"
        '
        'ucFNCs
        '
        Me.Controls.Add(Me.gbFNC)
        Me.DockPadding.Top = 2
        Me.Name = "ucFNCs"
        Me.Size = New System.Drawing.Size(586, 106)
        Me.gbFNC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
