''' <summary>
''' A user control that edits governor settings: five numeric rows nud0 to nud4, a main switch
''' selector, a cut switch selector, a channel and limit choice, and an enable checkbox. Every edit
''' sets SetIsDirty. InitSwitches must run before switch selections are handled, because it stores
''' the model memory used later to count switch positions, and it fills both selectors. Setting
''' Filling passes the same flag down to both selectors.
''' </summary>
Public Class ucGovernor
    Inherits CampEdit.ucBase

    Private _MM As TX.clsMemoryBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub InitSwitches(ByVal ModelMemory As TX.clsMemoryBase)
        ' Kept so scSwitch_SelectionChanged can look up the chosen switch's positions.
        _MM = ModelMemory
        scSwitch.ModelMemory = ModelMemory
        scSwitch.FillCombos("SWH", "Cond", -1)
        scCutSwitch.ModelMemory = ModelMemory
        scCutSwitch.FillCombos("SWH", Nothing, -1)
    End Sub

    Friend Overrides Property Filling() As Boolean
        Get
            Return MyBase.Filling
        End Get
        Set(ByVal Value As Boolean)
            MyBase.Filling = Value
            scSwitch.Filling = Value
            scCutSwitch.Filling = Value
        End Set
    End Property

    Default Friend Property GovValue(ByVal index As Integer) As Decimal
        Get
            ' Each control shows half the stored value: the getter doubles it and the setter
            ' halves it, so 50 displays as 25. If no control named nudN exists, the getter returns
            ' the Decimal default of zero and the setter does nothing.
            Dim Upd As NumericUpDown = CType(MemHelper.FindControl("nud" & index.ToString, Me), NumericUpDown)
            If Not Upd Is Nothing Then Return Upd.Value * 2
        End Get
        Set(ByVal Value As Decimal)
            Dim Upd As NumericUpDown = CType(MemHelper.FindControl("nud" & index.ToString, Me), NumericUpDown)
            If Not Upd Is Nothing Then Upd.Value = Value / 2
        End Set
    End Property


    Private Sub dudChannel_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudChannel.SelectedItemChanged
        SetIsDirty = True
        ' The cut switch can be edited only while the first channel entry is selected.
        scCutSwitch.Enabled = (dudChannel.SelectedIndex = 0)
    End Sub

    Private Sub dudLimit_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dudLimit.SelectedItemChanged
        SetIsDirty = True
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud0.ValueChanged, nud1.ValueChanged, nud2.ValueChanged, nud3.ValueChanged, nud4.ValueChanged
        SetIsDirty = True
    End Sub

    Private Sub scSwitch_SelectionChanged() Handles scSwitch.SelectionChanged
        SetIsDirty = True
        Dim l As Label
        Dim n As NumericUpDown
        ' Every row is enabled again first, so rows disabled for an earlier switch do not stay
        ' disabled.
        For i As Integer = 0 To 4
            l = CType(MemHelper.FindControl("lbl" & i.ToString, Me), Label)
            n = CType(MemHelper.FindControl("nud" & i.ToString, Me), NumericUpDown)
            If Not l Is Nothing Then l.Enabled = True
            If Not n Is Nothing Then n.Enabled = True
        Next
        lbl0.Text = "Up:"
        lbl1.Text = "Centre:"
        lbl2.Text = "Down:"
        If CStr(scSwitch.Switch) = "Cond" Then
            lbl0.Text = "Normal:"
            lbl1.Text = "Idle Up 1:"
            lbl2.Text = "Idle Up 2:"
        Else
            ' With no model memory, the default labels stay and all rows remain enabled.
            If _MM Is Nothing Then Exit Sub
            ' The centre row stays enabled only for switches reporting more than four positions.
            nud1.Enabled = (_MM.GetSwitchPositionCount(CStr(scSwitch.Switch)) > 4)
            Dim poss() As String = _MM.GetSwitchPositions(CStr(scSwitch.Switch), False)
            If poss Is Nothing Then Exit Sub
            ' Rows 3 and 4 are disabled in both branches; with four or fewer positions, nud1 is
            ' disabled as well.
            If poss.Length > 4 Then
                lbl3.Enabled = False
                lbl4.Enabled = False
                nud3.Enabled = False
                nud4.Enabled = False
            Else
                lbl3.Enabled = False
                lbl4.Enabled = False
                nud1.Enabled = False
                nud3.Enabled = False
                nud4.Enabled = False
            End If
        End If
    End Sub

    Private Sub scCutSwitch_Edited() Handles scCutSwitch.Edited
        SetIsDirty = True
    End Sub

    Private Sub chkGovEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGovEnable.CheckedChanged
        SetIsDirty = True
        ' The settings group box follows the checkbox.
        gbGovernor.Enabled = chkGovEnable.Checked
    End Sub

End Class
