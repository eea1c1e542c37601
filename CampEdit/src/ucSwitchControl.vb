' A user control for choosing a switch, one of its positions and, for stick switches, a stick
' position value. ModelMemory must be set before FillCombos, which loads the switch names from it.
' Choosing a switch rebuilds the position list from ModelMemory, tries to keep the previous
' position, enables the stick input only for sticks, and then raises SelectionChanged. A change to
' any of the three inputs marks the control dirty, and FillCombos clears that mark when it
' finishes.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.ComponentModel
Imports CampEdit.TX

Partial Public Class ucSwitchControl
    Inherits ucBase

    Friend Delegate Sub SelectionChangedEventHandler()
    ''' <summary>
    ''' Raised only after a switch change has rebuilt the position list and updated the stick input,
    ''' so handlers see consistent values.
    ''' </summary>
    Friend Event SelectionChanged As SelectionChangedEventHandler

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Friend Property ModelMemory As clsMemoryBase

    Friend ReadOnly Property SwitchCombo As ComboBox
        Get
            Return cboSwitch
        End Get
    End Property

    Friend Property [Switch] As Object
        Get
            Return cboSwitch.SelectedItem
        End Get
        Set(ByVal value As Object)
            Filling = True
            ' A change of selection runs cboSwitch_SelectedIndexChanged, which rebuilds the
            ' position list. Callers setting both values should set Switch before SwitchPos.
            Me.cboSwitch.SelectedItem = value
            Filling = False
        End Set
    End Property

    Friend Property [SwitchPos] As Object
        Get
            Return cboSwitchPos.SelectedItem
        End Get
        Set(ByVal value As Object)
            Filling = True
            Me.cboSwitchPos.SelectedItem = value
            Filling = False
        End Set
    End Property

    Public Property SwitchPosEnabled As Boolean
        Get
            Return Me.cboSwitchPos.Enabled
        End Get
        Set(ByVal value As Boolean)
            Filling = True
            Me.cboSwitchPos.Enabled = value
            Filling = False
        End Set
    End Property

    Friend Property StickPos As Decimal
        Get
            Return nudStickPosition.Value
        End Get
        Set(ByVal value As Decimal)
            Filling = True
            ' An out-of-range value makes NumericUpDown throw. The exception is swallowed, so the
            ' previous value stays.
            Try
                Me.nudStickPosition.Value = value
            Catch ex As Exception
            End Try
            Filling = False
        End Set
    End Property

    Public Property StickPositionEnabled As Boolean
        Get
            Return Me.nudStickPosition.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Label and numeric input are enabled and shown together.
            Me.nudStickPosition.Enabled = value
            Me.lblStickPos.Enabled = value
        End Set
    End Property

    Public Property StickPositionVisible As Boolean
        Get
            Return Me.nudStickPosition.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.nudStickPosition.Visible = value
            Me.lblStickPos.Visible = value
        End Set
    End Property

    Public Property Title As String
        Get
            Return Me.lblTitle.Text
        End Get
        Set(ByVal value As String)
            Me.lblTitle.Text = value
        End Set
    End Property

    Friend Sub FillCombos(Optional ByVal MaxValue As String = Nothing, _
        Optional ByVal AdditionalValue As String = Nothing, _
        Optional ByVal SwitchPositionsCount As Integer = -1)

        ' Without a model, the existing items are left untouched.
        If Me.ModelMemory Is Nothing Then Return

        Me.Filling = True

        Dim switchName As String

        Me.cboSwitch.Items.Clear()

        For Each switchName In Me.ModelMemory.GetSwitchNames(SwitchPositionsCount)

            Me.cboSwitch.Items.Add(switchName)
            ' MaxValue is included before stopping. For example, names A, B, C with MaxValue "B"
            ' give A, B.
            If Not MaxValue Is Nothing AndAlso switchName = MaxValue Then Exit For

        Next

        ' Appended after the names, so it is always the last item.
        If Not AdditionalValue Is Nothing Then

            Me.cboSwitch.Items.Add(AdditionalValue)

        End If

        ' The item changes above can mark the control dirty, so the mark is reset once loading is
        ' finished.
        Me.SetIsDirty = False
        Me.Filling = False

    End Sub

    Private Sub cboSwitch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSwitch.SelectedIndexChanged

        Me.SetIsDirty = True

        If Me.ModelMemory Is Nothing Then Return

        ' Saved before the list is cleared, so the same position can be selected again if the new
        ' switch has it.
        Dim PreviousSwitchPosition As String = CStr(Me.cboSwitchPos.SelectedItem)
        Dim i As Integer = 0
        Dim sIndexOfPos As Integer = -1
        Dim Positions() As String
        Dim Position As String

        Me.cboSwitchPos.Items.Clear()

        Positions = Me.ModelMemory.GetSwitchPositions(Me.cboSwitch.SelectedItem, False)

        If Not Positions Is Nothing Then

            For Each Position In Positions

                Me.cboSwitchPos.Items.Add(Position)
                If Position = PreviousSwitchPosition Then sIndexOfPos = i
                i += 1

            Next

        End If

        If Me.cboSwitchPos.SelectedIndex = -1 Then

            ' If the previous position is not found, the second-to-last item is selected, but only
            ' when there are more than two. For example, 3 positions select index 1. With one or
            ' two positions, nothing is selected.
            If sIndexOfPos = -1 Then

                If Me.cboSwitchPos.Items.Count > 2 Then

                    Me.cboSwitchPos.SelectedIndex = Me.cboSwitchPos.Items.Count - 2
                End If

            Else

                Me.cboSwitchPos.SelectedIndex = sIndexOfPos

            End If

        End If

        Me.StickPositionEnabled = Me.ModelMemory.SwitchIsStick(Me.cboSwitch.SelectedItem)

        RaiseEvent SelectionChanged()

    End Sub

    Private Sub cboSwitchPos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSwitchPos.SelectedIndexChanged

        Me.SetIsDirty = True

    End Sub

    Private Sub nudStickPosition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStickPosition.ValueChanged

        Me.SetIsDirty = True

    End Sub

End Class
