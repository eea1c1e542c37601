''' <summary>
''' A user control for editing gyro settings per switch position, where each of the rows 0 to 4
''' links three controls: a stick percentage (nudN, centred on 50), a gyro percentage (nudGYN) and a
''' direction selector (dudN). Changing any one of them recomputes the others through the three
''' value-changed handlers, which share the _bCalc flag so their own writes do not bounce back. The
''' IsHeli setter should run before the switch logic is used, because it stores the model memory
''' that Switch_SelectionChanged reads and fills the switch combos. Edits mark the control dirty
''' through SetIsDirty.
''' </summary>
Public Class ucGyro
    Inherits ucBase

    ''' <summary>
    ''' Re-entrancy guard: while one handler writes to a sibling control, that sibling's change
    ''' event sees this flag and exits instead of recalculating back.
    ''' </summary>
    Private _bCalc As Boolean = False
    Private _IsHeli As Boolean
    Private _MM As CampEdit.TX.clsMemoryBase

    ''' <summary>
    ''' The getter ignores its argument; the setter records the memory for later switch lookups and,
    ''' for non-heli models, forces gyro mode, locks the mode group and hides rows 3 and 4.
    ''' </summary>
    Default Friend Property IsHeli(ByVal ModelMemory As CampEdit.TX.clsMemoryBase) As Boolean
        Get
            Return _IsHeli
        End Get
        Set(ByVal Value As Boolean)
            _IsHeli = Value
            _MM = ModelMemory
            ' The channel can be chosen only for non-heli models.
            cboChannel.Enabled = Not _IsHeli
            If _IsHeli = True Then
                Switch.ModelMemory = ModelMemory
                ' Heli models pass "Cond" as well, and Switch_SelectionChanged gives that switch
                ' condition labels instead of stick positions.
                Switch.FillCombos("SWH", "Cond", -1)
            Else
                Switch.ModelMemory = ModelMemory
                Switch.FillCombos("SWH", Nothing, -1)
                ' fix up start mode and none switches to only list one gear
                rbGyro.Checked = True
                gbMode.Enabled = False
                lbl3.Visible = False
                lbl4.Visible = False
                dud3.Visible = False
                dud4.Visible = False
                nudGY3.Visible = False
                nudGY4.Visible = False
                nud3.Visible = False
                nud4.Visible = False
            End If
        End Set
    End Property

    Friend Overrides Property Filling() As Boolean
        Get
            Return (MyBase.Filling)
        End Get
        Set(ByVal Value As Boolean)
            ' Keeps the embedded Switch control in the same filling state as this control.
            MyBase.Filling = Value
            Switch.Filling = Value
        End Set
    End Property

    ''' <summary>
    ''' The stored value is twice the displayed stick percentage, so setting 130 shows 65 and
    ''' reading 65 returns 130; with no control of that index the getter returns 0.
    ''' </summary>
    Friend Property GyroValue(ByVal index As Integer) As Decimal
        Get
            Dim nud As NumericUpDown = MemHelper.FindControl("nud" & CStr(index), Me)
            If Not (nud Is Nothing) Then
                Return nud.Value * 2
            End If
        End Get
        Set(ByVal Value As Decimal)
            Dim nud As NumericUpDown = MemHelper.FindControl("nud" & CStr(index), Me)
            If Not (nud Is Nothing) Then
                nud.Value = Value / 2
            End If
        End Set
    End Property

    Friend Property Channel() As Integer
        Get
            Dim a As String = cboChannel.SelectedItem.ToString
            ' Items are expected as "CH" followed by the number, so dropping two characters turns
            ' "CH5" into 5, matching the setter's format.
            Return Integer.Parse(a.Substring(2))
        End Get
        Set(ByVal Value As Integer)
            cboChannel.SelectedItem = "CH" & Value
        End Set
    End Property

#Region "Events"

    Private Sub chkEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        SetIsDirty = True
        gbGyro.Enabled = chkEnable.Checked
    End Sub

    Private Sub Switch_SelectionChanged() Handles Switch.SelectionChanged
        SetIsDirty = True
        ' handles heli model or super normal model
        Dim dud As DomainUpDown
        Dim lbl As Label
        Dim nud As NumericUpDown
        Dim nudGY As NumericUpDown
        ' First re-enables every row and sets which of its controls are editable: in gyro mode the
        ' direction and gyro percent, otherwise the raw stick percentage; the branch below then
        ' disables rows the chosen switch does not use.
        For i As Integer = 0 To 4
            ' set appropriate labels for switch mode
            lbl = MemHelper.FindControl("lbl" & CStr(i), Me)
            dud = MemHelper.FindControl("dud" & CStr(i), Me)
            nud = MemHelper.FindControl("nud" & CStr(i), Me)
            nudGY = MemHelper.FindControl("nudGY" & CStr(i), Me)
            If Not (lbl Is Nothing) Then
                lbl.Enabled = True
            End If
            If Not (dud Is Nothing) Then
                dud.Enabled = rbGyro.Checked
            End If
            If Not (nud Is Nothing) Then
                nud.Enabled = Not rbGyro.Checked
            End If
            If Not (nudGY Is Nothing) Then
                nudGY.Enabled = rbGyro.Checked
            End If
        Next

        ' Set labels for heli mode
        lbl0.Text = "Up:"
        lbl1.Text = "Centre:"
        lbl2.Text = "Down:"
        ' The "Cond" switch relabels rows 0 to 2 as flight conditions and leaves all rows enabled;
        ' other switches keep Up/Centre/Down.
        If CStr(Switch.Switch) = "Cond" Then
            lbl0.Text = "Normal:"
            lbl1.Text = "Idle Up 1:"
            lbl2.Text = "Idle Up 2:"
        Else
            ' Without stored model memory or a selected switch the rows stay as the loop left
            ' them.
            If _MM Is Nothing Then Exit Sub
            If Switch.Switch Is Nothing Then Exit Sub
            Dim lst() As String = _MM.GetSwitchPositions(CStr(Switch.Switch), False)
            If lst Is Nothing Then Exit Sub
            ' A position list longer than four keeps rows 0 to 2; otherwise only rows 0 and 2 stay
            ' enabled.
            If lst.Length > 4 Then
                lbl3.Enabled = False
                lbl4.Enabled = False
                dud3.Enabled = False
                dud4.Enabled = False
                nud3.Enabled = False
                nud4.Enabled = False
                nudGY3.Enabled = False
                nudGY4.Enabled = False
            Else
                lbl1.Enabled = False
                lbl3.Enabled = False
                lbl4.Enabled = False
                dud1.Enabled = False
                dud3.Enabled = False
                dud4.Enabled = False
                nud1.Enabled = False
                nud3.Enabled = False
                nud4.Enabled = False
                nudGY1.Enabled = False
                nudGY3.Enabled = False
                nudGY4.Enabled = False
            End If
        End If
    End Sub

    Private Sub rbGyro_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbGyro.CheckedChanged
        SetIsDirty = True
        Switch_SelectionChanged()
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud4.ValueChanged, nud3.ValueChanged, nud2.ValueChanged, nud1.ValueChanged, nud0.ValueChanged
        If _bCalc = True Then Exit Sub
        SetIsDirty = True
        _bCalc = True
        ' linked gyro+stick percent
        Dim nud As NumericUpDown = DirectCast(sender, NumericUpDown)
        If Not (nud Is Nothing) Then
            ' The row index is the last character of the control name, so this relies on names
            ' ending in a single digit.
            Dim index As Integer = Integer.Parse(nud.Name.Substring(nud.Name.Length - 1))
            Dim dud As DomainUpDown = MemHelper.FindControl("dud" & CStr(index), Me)
            Dim nudGY As NumericUpDown = MemHelper.FindControl("nudGY" & CStr(index), Me)
            If Not (dud Is Nothing) Then
                ' Above 50 selects item 1, below 50 item 0 and exactly 50 item 2; with the gyro
                ' value below, stick 70 gives item 1 and gyro 40, stick 35 gives item 0 and gyro
                ' 30.
                If nud.Value > 50 Then
                    dud.SelectedIndex = 1
                ElseIf nud.Value < 50 Then
                    dud.SelectedIndex = 0
                Else
                    dud.SelectedIndex = 2
                End If
            End If

            If Not (nudGY Is Nothing) Then
                nudGY.Value = Math.Abs(nud.Value - 50) * 2
            End If
        End If
        _bCalc = False
    End Sub

    Private Sub nudGY_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudGY4.ValueChanged, nudGY3.ValueChanged, nudGY2.ValueChanged, nudGY1.ValueChanged, nudGY0.ValueChanged
        If _bCalc = True Then Exit Sub
        SetIsDirty = True
        _bCalc = True
        ' linked gyro+stick percent
        Dim nud As NumericUpDown = DirectCast(sender, NumericUpDown)
        If Not (nud Is Nothing) Then
            Dim index As Integer = Integer.Parse(nud.Name.Substring(nud.Name.Length - 1))
            Dim dud As DomainUpDown = MemHelper.FindControl("dud" & CStr(index), Me)
            Dim num As NumericUpDown = MemHelper.FindControl("nud" & CStr(index), Me)
            If Not dud Is Nothing And Not (num Is Nothing) Then
                ' A zero marker (item 2) is turned into item 1 so a nonzero gyro value gets a
                ' side; item 0 puts the stick below 50, otherwise above, e.g. gyro 40 gives stick
                ' 30 or 70.
                If dud.SelectedIndex = 2 Then
                    dud.SelectedIndex = 1
                End If
                If dud.SelectedIndex = 0 Then
                    num.Value = 50 - (nud.Value / 2)
                Else
                    num.Value = (nud.Value / 2) + 50
                End If
                ' A gyro value of 0 puts the selector back to item 2, the centred state.
                If nud.Value = 0 Then
                    dud.SelectedIndex = 2
                End If
            End If
        End If
        _bCalc = False
    End Sub

    Private Sub dudSelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dud3.SelectedItemChanged, dud2.SelectedItemChanged, dud1.SelectedItemChanged, dud0.SelectedItemChanged, dud4.SelectedItemChanged
        If _bCalc = True Then Exit Sub
        SetIsDirty = True
        _bCalc = True
        Dim dud As DomainUpDown = DirectCast(sender, DomainUpDown)
        If Not (dud Is Nothing) Then
            Dim index As Integer = Integer.Parse(dud.Name.Substring(dud.Name.Length - 1))
            Dim nud As NumericUpDown = MemHelper.FindControl("nud" & CStr(index), Me)
            Dim nudGY As NumericUpDown = MemHelper.FindControl("nudGY" & CStr(index), Me)
            If Not nud Is Nothing And Not (nudGY Is Nothing) Then
                ' Same mapping driven by the direction choice: item 2 is moved to item 1, and the
                ' current gyro value is placed below or above 50; the index change raised here is
                ' ignored because _bCalc is set.
                If dud.SelectedIndex = 2 Then
                    dud.SelectedIndex = 1
                End If
                If dud.SelectedIndex = 0 Then
                    nud.Value = 50 - (nudGY.Value / 2)
                Else
                    nud.Value = (nudGY.Value / 2) + 50
                End If
            End If
        End If
        _bCalc = False
    End Sub

    Private Sub cboChannel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChannel.SelectedIndexChanged
        SetIsDirty = True
    End Sub

#End Region

End Class
