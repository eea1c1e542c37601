<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtMainMemory As System.Windows.Forms.TextBox
    Friend WithEvents txtCompareMemory As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtMainMemory = New System.Windows.Forms.TextBox
        Me.txtCompareMemory = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtMainMemory
        '
        Me.txtMainMemory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMainMemory.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainMemory.HideSelection = False
        Me.txtMainMemory.Location = New System.Drawing.Point(0, 0)
        Me.txtMainMemory.MaxLength = 0
        Me.txtMainMemory.Multiline = True
        Me.txtMainMemory.Name = "txtMainMemory"
        Me.txtMainMemory.ReadOnly = True
        Me.txtMainMemory.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMainMemory.Size = New System.Drawing.Size(592, 414)
        Me.txtMainMemory.TabIndex = 0
        Me.txtMainMemory.WordWrap = False
        '
        'txtCompareMemory
        '
        Me.txtCompareMemory.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtCompareMemory.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompareMemory.HideSelection = False
        Me.txtCompareMemory.Location = New System.Drawing.Point(296, 0)
        Me.txtCompareMemory.MaxLength = 0
        Me.txtCompareMemory.Multiline = True
        Me.txtCompareMemory.Name = "txtCompareMemory"
        Me.txtCompareMemory.ReadOnly = True
        Me.txtCompareMemory.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCompareMemory.Size = New System.Drawing.Size(296, 414)
        Me.txtCompareMemory.TabIndex = 1
        Me.txtCompareMemory.Visible = False
        Me.txtCompareMemory.WordWrap = False
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Location = New System.Drawing.Point(0, 414)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(592, 20)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMemView
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 434)
        Me.Controls.Add(Me.txtMainMemory)
        Me.Controls.Add(Me.txtCompareMemory)
        Me.Controls.Add(Me.lblStatus)
        Me.Name = "frmMemView"
        Me.Text = "Memory Map"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
