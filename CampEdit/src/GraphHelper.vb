''' <summary>
''' Builds the point series shown in the rate and helicopter curve graphs from a model memory
''' object. GetRateGraphData asks GetRateGraphPoints for one series per active rate (normal, dual,
''' triple) and bundles them in a collection scaled from -140 to 140. Rate series have five points
''' (negative end, negative midpoint, centre, positive midpoint, positive end), except on the
''' throttle channel, which gets three. GetHeliCurve builds a throttle and a pitch series for each
''' of six slots and returns only the throttle or only the pitch collection.
''' </summary>
Module GraphHelper
    Private Function GetRateGraphPoints(ByVal mm As TX.clsMemoryBase, ByVal Channel As TX.clsMemoryBase.Channel, ByVal RateValue As TX.clsMemoryBase.RateValue) As Single()
        ' Result(0) / 2 supplies the -50 base for min before that slot is overwritten; Result(2)
        ' stays 0 as the centre.
        Dim Result() As Single = {-100.0, -50.0, 0.0, 50.0, 100.0}
        Dim min As Single
        Dim max As Single

        Select Case RateValue
            Case TX.clsMemoryBase.RateValue.Normal
                max = mm.NormalRateValue(Channel, 1)
                min = Result(0) / 2.0F - CType(mm.NormalExpoValue(Channel, 1) / 3.0, Single)
            Case TX.clsMemoryBase.RateValue.DualRate
                max = mm.DualRateValue(Channel, 1)
                min = Result(0) / 2.0F - CType(mm.DualExpoValue(Channel, 1) / 3.0, Single)
            Case TX.clsMemoryBase.RateValue.TripleRate
                max = mm.TripleRateValue(Channel, 1)
                min = Result(0) / 2.0F - CType(mm.TripleExpoValue(Channel, 1) / 3.0, Single)
        End Select
        If Channel <> TX.clsMemoryBase.Channel.Throttle Then
            Result(0) = max * -1
            ' The midpoint is clamped between -max and 0: rate 100 with expo -60 gives min -30, so
            ' Result(1) = -30; rate 40 with expo 0 gives min -50, raised to -40.
            Result(1) = Math.Min(0, Math.Max(Result(0), min))
        Else
            ' The throttle series has three points built from the normal rate whatever RateValue
            ' was asked; because the array is now shorter, both later branches exclude the
            ' throttle.
            ReDim Result(2)
            Result(0) = -100.0
            Result(1) = CType(mm.NormalRateValue(Channel, 1) / 2.0, Single)
            Result(2) = 100.0
        End If
        If (mm.IsHeli Or Not mm.DualRateDualValues) And Channel <> TX.clsMemoryBase.Channel.Throttle Then
            ' If DualRate Dual Values are not enabled we only need to take the first DR into account because the Dual Rate value is maintained in the normal Rate
            Result(4) = max
            ' Mirrors the midpoint on the positive side: rate 100 with expo -60 gives min(100, 50
            ' - 30) = 20, while rate 100 with expo 30 gives min -60, so 50 - 60 = -10 is raised to
            ' 0.
            Result(3) = Math.Min(Result(4), (Result(4) / 2) + min)
            If Result(3) < 0 Then Result(3) = 0
        ElseIf Channel <> TX.clsMemoryBase.Channel.Throttle Then
            'channel 3 has three values only (see above)
            Select Case RateValue
                Case TX.clsMemoryBase.RateValue.Normal
                    ' With separate values, index 0 feeds the positive half while index 1 already
                    ' fed the negative half.
                    max = mm.NormalRateValue(Channel, 0)
                    ' Result(0) now holds the negated left rate, so min here starts from -100 instead.
                    min = -100.0F / 2.0F - CType(mm.NormalExpoValue(Channel, 0) / 3.0, Single)
                Case TX.clsMemoryBase.RateValue.DualRate
                    max = mm.DualRateValue(Channel, 0)
                    min = -100.0F / 2.0F - CType(mm.DualExpoValue(Channel, 0) / 3.0, Single)
                Case TX.clsMemoryBase.RateValue.TripleRate
                    max = mm.TripleRateValue(Channel, 0)
                    min = -100.0F / 2.0F - CType(mm.TripleExpoValue(Channel, 0) / 3.0, Single)
            End Select
            Result(4) = max
            Result(3) = Math.Min(Result(4), (Result(4) / 2) + min)
            If Result(3) < 0 Then Result(3) = 0
        End If

        Return Result
    End Function

    Public Function GetRateGraphData(ByVal mm As TX.clsMemoryBase, ByVal Channel As TX.clsMemoryBase.Channel) As clsGraphDataCollection
        Dim Result As New clsGraphDataCollection("")
        Dim NormGraph As New clsGraphData(Words.Normal, New Pen(Color.Blue))

        NormGraph.Points = GetRateGraphPoints(mm, Channel, TX.clsMemoryBase.RateValue.Normal)
        NormGraph.CurveGraph = True
        ' Index of the middle point: 2 for the five-point series, 1 for the three-point throttle
        ' series.
        Result.XAxisPoint = CType((NormGraph.Points.Length - 1) / 2, Integer)
        Result.Min = -140.0
        Result.Max = 140.0
        Result.Add(NormGraph)
        If (mm.DualRateDualValues Or mm.IsHeli()) And Channel <> TX.clsMemoryBase.Channel.Throttle Then
            'for helicopter models the DualRate dual values will be saved even if not enabled
            'for all other models the DualRate dual values should be taken into account only if it is enabled
            Dim DualRateGraph As New clsGraphData(Words.DualRate, New Pen(Color.DarkGreen))

            DualRateGraph.Points = GetRateGraphPoints(mm, Channel, TX.clsMemoryBase.RateValue.DualRate)
            DualRateGraph.CurveGraph = True
            Result.Add(DualRateGraph)
        End If
        ' A negative bt__TripleRateValue leaves the triple-rate series out entirely.
        If mm.bt__TripleRateValue > -1 And Channel <> TX.clsMemoryBase.Channel.Throttle Then
            Dim TripleRateGraph As New clsGraphData(Words.TripleRate, New Pen(Color.DarkMagenta))

            TripleRateGraph.Points = GetRateGraphPoints(mm, Channel, TX.clsMemoryBase.RateValue.TripleRate)
            TripleRateGraph.CurveGraph = True
            ' Added but disabled and hidden unless the dual-rate switch for this channel reports
            ' more than four positions.
            TripleRateGraph.Enabled = mm.GetSwitchPositionCount(mm.DRSwitchValue(Channel)) > 4
            TripleRateGraph.Hidden = Not TripleRateGraph.Enabled
            Result.Add(TripleRateGraph)
        End If
        Return Result
    End Function

    Public Function GetHeliCurve(ByVal mm As TX.clsMemoryBase, ByVal Throttle As Boolean) As clsGraphDataCollection
        Dim Result As clsGraphDataCollection
        Dim Colors() As Color = {Color.Blue, Color.Green, Color.Red, Color.DarkCyan, Color.Purple, Color.DarkRed}
        Dim ThrottleResult As New clsGraphDataCollection(Words.Throttle)
        Dim PitchResult As New clsGraphDataCollection(Words.Pitch)
        Dim Throttlepts(mm.brIdleUpPointCount - 1) As Single
        Dim PitchPts(mm.brIdleUpPointCount - 1) As Single
        Dim LeftRatePen As Pen
        Dim RightRatePen As Pen
        Dim LeftRateGraph As clsGraphData
        Dim RightRateGraph As clsGraphData

        ' Slot names follow the Select below: 0 normal, 1 to 3 idle-up, 4 inverted on the pitch
        ' side, 5 hold on the pitch side; Colors gives each slot its own pen colour.
        For iup As Integer = 0 To 5
            LeftRatePen = New Pen(Colors(iup))
            LeftRatePen.Width = 2
            RightRatePen = New Pen(Colors(iup))
            RightRatePen.Width = 2
            LeftRateGraph = New clsGraphData(LeftRatePen)
            RightRateGraph = New clsGraphData(RightRatePen)
            LeftRateGraph.IdleUp = iup
            LeftRateGraph.ResetFirst = 0.0
            LeftRateGraph.ResetLast = 100.0

            Select Case iup
                Case 0
                    LeftRateGraph.Name = Words.Normal
                    RightRateGraph.Name = Words.Normal
                Case 4
                    RightRateGraph.Name = Words.Inverted
                    RightRateGraph.ResetFirst = 100.0
                    RightRateGraph.ResetLast = 0.0
                Case 5
                    RightRateGraph.Name = "Hold"
                Case Else
                    LeftRateGraph.Name = Words.IdleUp & " " & iup
                    RightRateGraph.Name = Words.IdleUp & " " & iup
            End Select
            ' brIdleUpPointCount sets the number of points for every slot, throttle and pitch
            ' alike.
            For resc As Integer = 0 To mm.brIdleUpPointCount - 1
                Throttlepts(resc) = CType(mm.H_IdleUpPoint(iup, resc), Single)
                PitchPts(resc) = CType(mm.H_PitchPoint(iup, resc), Single)
            Next
            LeftRateGraph.Points = Throttlepts
            RightRateGraph.Points = PitchPts
            ' Slot 0 cannot be disabled; every slot's visibility follows its H_IdleUpEnable flag.
            LeftRateGraph.CanDisable = iup <> 0
            RightRateGraph.CanDisable = iup <> 0
            LeftRateGraph.Enabled = mm.H_IdleUpEnable(iup)
            LeftRateGraph.Hidden = Not LeftRateGraph.Enabled
            RightRateGraph.Enabled = mm.H_IdleUpEnable(iup)
            RightRateGraph.Hidden = Not RightRateGraph.Enabled
            ' Slots above H_IdleUpCount are skipped: a count of 2 adds throttle slots 0, 1 and 2.
            If iup <> 5 AndAlso iup <= mm.H_IdleUpCount Then
                '5 = Hold -> no throttle
                ThrottleResult.Add(LeftRateGraph)
            End If
            ' Pitch adds slots up to H_IdleUpCount plus hold, and slot 4 only when inverted is
            ' supported: count 2 without inverted gives 0, 1, 2 and 5.
            If (iup <> 4 And (iup <= mm.H_IdleUpCount Or iup = 5)) OrElse (iup = 4 And mm.H_SupportsInverted) Then
                'H_IdleUpCount = total number of iup curves (e.g. 2)
                'so just use the graph directly for iups below the count
                PitchResult.Add(RightRateGraph)
            End If
        Next
        ' Both collections are built on every call; the flag only picks which one is returned.
        If Throttle Then
            Result = ThrottleResult
        Else
            Result = PitchResult
        End If
        Return Result
    End Function
End Module
