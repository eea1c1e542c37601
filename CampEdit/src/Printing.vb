' Lays out a transmitter model's settings as a printed report, one page per call of PrintModel,
' each call receiving the PrintPageEventArgs for the page being drawn. GetParamPrintData supplies
' the free-text lines at the top of the first page, and PrintBoxedText draws each ruled table row
' that follows. Paging rests on three shared module fields. LineCount numbers table rows as
' PrintModel walks the whole report from the start on every call, PageLines holds the first row
' that did not fit on an earlier page, and PageComplete turns True only after the last row is
' reached. Rows below PageLines are counted but not drawn, so each call resumes where the previous
' page stopped; GetMargins reads page margins from a registry key.
Imports System.Drawing.Printing
Imports CampEdit.TX


''' <summary>
''' PageLines is never reset anywhere in this module, so it must be 0 before the first page of a
''' job. Otherwise the heading says continued, the parameter block is left out and the early table
''' rows are skipped as if already printed.
''' </summary>
Module Printing
    ''' <summary>
    ''' Sentinel cell text. PrintBoxedText fills any cell equal to this string with the grey brush
    ''' instead of printing it, so ClearValues with Blank True greys a whole row until its cells are
    ''' overwritten. A real value that read the same would also come out grey.
    ''' </summary>
    Private Const _Blank As String = "N/A"

    ''' <summary>
    ''' Set False at the start of every PrintModel call and True only when the final aux-switch rows
    ''' have been drawn or skipped. A False value after a call means the walk stopped at a row that
    ''' did not fit, and the same report needs another page.
    ''' </summary>
    Friend PageComplete As Boolean
    ''' <summary>
    ''' Index of the current row. PrintModel zeroes it twice per call, before the heading and again
    ''' before the table. It then grows by one per boxed row or spacer row, and by a graph's height
    ''' in rows, whether that row was drawn on this page or only skipped.
    ''' </summary>
    Friend LineCount As Integer
    ''' <summary>
    ''' Table row index at which the current page begins; PrintBoxedText sets it to the row that did
    ''' not fit. Rows with a lower index are counted but not drawn, and positions are measured from
    ''' this index, so row PageLines lands at the top of the table area.
    ''' </summary>
    Friend PageLines As Integer

    ''' <summary>
    ''' Vertical base added to every table row position by PrintBoxedText and the graph code.
    ''' PrintModel sets it on each call from the space used by the heading and, on the first page,
    ''' the parameter lines.
    ''' </summary>
    Private yOffset As Single = 0

    ''' <summary>
    ''' Resets every entry of a row array to the grey sentinel (Blank True) or to empty text (Blank
    ''' False). Empty cells print nothing and keep a white background, while sentinel cells are
    ''' filled grey. IIf returns Object, hence the ToString, and an empty array is left as it is.
    ''' </summary>
    Private Sub ClearValues(ByRef Values As String(), ByVal Blank As Boolean)
        For i As Integer = 0 To Values.Length - 1
            Values(i) = IIf(Blank, _Blank, "").ToString
        Next
    End Sub

    ''' <summary>
    ''' Builds page margins from four values under RegKey, falling back to 30 for left and right and
    ''' 50 for top and bottom. RegistryKey.GetValue returns the supplied default when a value name
    ''' is absent. Margins are in hundredths of an inch, so 30 is 0.3 inch. A stored value that
    ''' Convert.ToInt32 cannot parse throws, and RegKey must not be Nothing.
    ''' </summary>
    Friend Function GetMargins(ByVal RegKey As Microsoft.Win32.RegistryKey) As Margins
        Dim M As New Margins
        M.Left = Convert.ToInt32(RegKey.GetValue("PrintMarginL", 30))
        M.Right = Convert.ToInt32(RegKey.GetValue("PrintMarginR", 30))
        M.Top = Convert.ToInt32(RegKey.GetValue("PrintMarginT", 50))
        M.Bottom = Convert.ToInt32(RegKey.GetValue("PrintMarginB", 50))
        Return M
    End Function

    ''' <summary>
    ''' Returns the free-text lines printed above the table on the first page only. These are ATL,
    ''' modulation, trim steps, one line per timer the model has, an empty spacer, and for non-heli
    ''' models with an aileron setting an aileron-channel line. Each line joins localized Words
    ''' entries with mm's property values; nothing here draws, and PrintModel prints the lines one
    ''' per row in list order.
    ''' </summary>
    Friend Function GetParamPrintData(ByVal mm As clsMemoryBase) As ArrayList

        Dim A As New ArrayList

        Dim S As String
        ' IIf evaluates both branches and returns Object, so the chosen word is turned back into
        ' text with ToString. The same pattern recurs throughout the module.
        S = String.Concat(Words.ATL, " ", IIf(mm.ParamATL = True, Words.Enabled, Words.Disabled).ToString)
        A.Add(S)
        S = String.Concat(Words.Modulation, " ", IIf(mm.ParamModulationPPM = True, "PPM", "PCM").ToString)
        A.Add(S)
        S = String.Concat(Words.TrimStep, " - ")
        ' Trim steps are listed only for channels 0 through Rudder, each labelled by its enum
        ' entry name.
        For ch As clsMemoryBase.Channel = 0 To clsMemoryBase.Channel.Rudder
            S = String.Concat(S, " ", MemHelper.GetEnumEntryFromValue(GetType(clsMemoryBase.Channel), ch, True))
            S = String.Concat(S, ": ", mm.TrimStep(ch))
        Next
        A.Add(S)

        ' Time is minutes, a colon, then seconds padded to two digits by the "00" format. A
        ' setting whose GetMinutes is 5 and GetSeconds is 7 prints 5:07.
        S = String.Concat(Words.Timer, " 1 - ", Words.Time, ": ", MemHelper.GetMinutes(mm.TimerSetting1), ":", MemHelper.GetSeconds(mm.TimerSetting1).ToString("00"), ", ")
        If mm.TimerCountDown1 Then
            S = String.Concat(S, Words.Down, ", ")
        Else
            S = String.Concat(S, Words.Up, ", ")
        End If
        ' A timer started by the throttle stick shows the stick position converted by
        ' ByteToStickPos, followed by the position text in parentheses. Any other switch shows its
        ' name and its position text instead.
        If mm.SwitchIsStick(mm.TimerSwitch1) Then
            S = String.Concat(S, Words.Switch, ": ", Words.ThrottleStick, ", ", Words.Position, ": ", MemHelper.ByteToStickPos(mm.TimerStickPosition1))
            S = String.Concat(S, " (", mm.GetSwitchPositionTextForValue(mm.TimerSwitch1), ")")
        Else
            S = String.Concat(S, Words.Switch, ": ", mm.GetTextForSwitchValue(mm.TimerSwitch1, clsMemoryBase.SwitchTypes.Normal))
            S = String.Concat(S, ", ", Words.Position, ": ", mm.GetSwitchPositionTextForValue(mm.TimerSwitch1))
        End If
        A.Add(S)
        ' The second and third timers are described only when CountOfTimers says the model has
        ' them. A count of 1 or less yields just the first timer line, and a count of 2 yields
        ' two.
        If mm.CountOfTimers > 1 Then
            S = String.Concat(Words.Timer, " 2 - ", Words.Time, ": ", MemHelper.GetMinutes(mm.TimerSetting2), ":", MemHelper.GetSeconds(mm.TimerSetting2).ToString("00"), ", ")
            If mm.TimerCountDown2 Then
                S = String.Concat(S, Words.Down, ", ")
            Else
                S = String.Concat(S, Words.Up, ", ")
            End If
            If mm.SwitchIsStick(mm.TimerSwitch2) Then
                S = String.Concat(S, Words.Switch, ": ", Words.ThrottleStick, ", ", Words.Position, ": ", MemHelper.ByteToStickPos(mm.TimerStickPosition2))
                S = String.Concat(S, " (", mm.GetSwitchPositionTextForValue(mm.TimerSwitch2), ")")
            Else
                S = String.Concat(S, Words.Switch, ": ", mm.GetTextForSwitchValue(mm.TimerSwitch2, clsMemoryBase.SwitchTypes.Normal))
                S = String.Concat(S, ", ", Words.Position, ": ", mm.GetSwitchPositionTextForValue(mm.TimerSwitch2))
            End If
            A.Add(S)
        End If

        If mm.CountOfTimers > 2 Then
            S = String.Concat(Words.Timer, " 3 - ", Words.Time, ": ", MemHelper.GetMinutes(mm.TimerSetting3), ":", MemHelper.GetSeconds(mm.TimerSetting3).ToString("00"), ", ")
            ' Timer 3's direction is a three-way value rather than a flag: 0 for up, 1 for down
            ' and 2 for the Model word. Any other value appends no direction word at all.
            Select Case mm.TimerCountDown3
                Case 0
                    S = String.Concat(S, Words.Up, ", ")
                Case 1
                    S = String.Concat(S, Words.Down, ", ")
                Case 2
                    S = String.Concat(S, Words.Model, " ")
            End Select

            ' When timer 3 is in the model mode (value 2) its switch is not described. Every other
            ' value gets the same switch text as timers 1 and 2.
            If mm.TimerCountDown3 <> 2 Then
                If mm.SwitchIsStick(mm.TimerSwitch3) Then
                    S = String.Concat(S, Words.Switch, ": ", Words.ThrottleStick, ", ", Words.Position, ": ", MemHelper.ByteToStickPos(mm.TimerStickPosition3))
                    S = String.Concat(S, " (", mm.GetSwitchPositionTextForValue(mm.TimerSwitch3), ")")
                Else
                    S = String.Concat(S, Words.Switch, ": ", mm.GetTextForSwitchValue(mm.TimerSwitch3, clsMemoryBase.SwitchTypes.Normal))
                    S = String.Concat(S, ",", Words.Position, ": ", mm.GetSwitchPositionTextForValue(mm.TimerSwitch3))
                End If
            End If
            A.Add(S)
        End If


        ' Empty spacer entry. PrintModel still gives it a row, leaving a gap between the timers
        ' and whatever follows.
        A.Add("")

        ' The line is written only when bt__ParamAil2 is above -1. Throughout the module a
        ' bt-prefixed value of -1 makes the code leave the matching line or row out, and heli
        ' models never get this line.
        If Not (mm.IsHeli) AndAlso (mm.bt__ParamAil2 > -1) Then
            S = String.Concat(Words.AileronChannel, ": ", IIf(mm.ParamAil2 = True, "6 and 5", "6 or 7").ToString)
            A.Add(S)
        End If

        Return A

    End Function

    ''' <summary>
    ''' Draws one ruled table row at row index LineCount: a title cell 27 units wider than the rest,
    ''' then one cell per entry of Values. Cells equal to _Blank are filled grey, and the rest are
    ''' printed in printFont, or boldFont when Bold is set. Returns True when the row was drawn, or
    ''' skipped because an earlier page printed it, advancing LineCount in both cases. Returns False
    ''' without drawing when the row would fall within two lines of the bottom margin, recording the
    ''' row in PageLines. ypos comes back as the row's bottom edge.
    ''' </summary>
    Private Function PrintBoxedText(ByRef e As System.Drawing.Printing.PrintPageEventArgs, _
                ByRef ypos As Single, ByVal printFont As Font, ByVal boldFont As Font, ByVal objBrush As Brush, _
                ByVal Title As String, ByVal Values As String(), Optional ByVal Bold As Boolean = False) As Boolean

        ' Row position counts from the page's first row. With Top 50, a line height of 14, yOffset
        ' 130, LineCount 12 and PageLines 10, the row starts at 50 + 2 × 14 + 130 = 208. Rows
        ' already printed give negative steps, so they never trip the bottom check below.
        ypos = e.MarginBounds.Top + (LineCount - PageLines) * printFont.GetHeight(e.Graphics) + yOffset
        ' Two lines of room are kept above the bottom margin. One of them is used by the file-name
        ' footer that PrintModel draws one line above the bottom.
        If ypos >= (e.MarginBounds.Bottom - printFont.GetHeight() * 2) Then
            ' insufficient space - return False (Caller should call us again to continue on a subsequent page)
            PageLines = LineCount
            Return False
        Else
            ' Rows before PageLines were drawn on an earlier page. They still advance LineCount so
            ' that row numbering is identical on every call, but nothing is drawn for them.
            If PageLines > LineCount Then
                ' line already printed on a previous page - skip it
                LineCount += 1
                Return True
            End If
            Dim Col As Integer = 0
            ' horizontal line top
            Dim colWidth As Single = CType((e.MarginBounds.Right - e.MarginBounds.Left - 27) / (Values.Length + 1), Single)
            e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Left, ypos, e.MarginBounds.Right, ypos)
            ' Title 1 
            e.Graphics.DrawString(Title, boldFont, Brushes.Black, e.MarginBounds.Left + 1, ypos, New StringFormat())
            ' vertical line left
            e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Left, ypos, e.MarginBounds.Left, ypos + printFont.GetHeight(e.Graphics))
            ' Each step is one cell boundary, starting just right of the title cell. The loop can
            ' run once more than there are values; such an extra boundary gets a line but no text,
            ' because Col stops at Values.Length.
            For f As Single = e.MarginBounds.Left + colWidth + 27 To e.MarginBounds.Right Step colWidth
                ' vertical lines inside
                e.Graphics.DrawLine(System.Drawing.Pens.Black, f, ypos, f, ypos + printFont.GetHeight(e.Graphics))
                If Col < Values.Length Then
                    If Values(Col) = _Blank Then
                        ' The grey fill starts half a unit inside the cell, so it does not paint
                        ' over the grid line just drawn at f.
                        e.Graphics.FillRectangle(objBrush, Convert.ToSingle(f + 0.5), Convert.ToSingle(ypos + 0.5), colWidth, printFont.GetHeight(e.Graphics))
                    Else
                        If Bold Then
                            ' Text is drawn one unit right of the cell line at a point, not in a
                            ' rectangle, so DrawString does not clip it. A text wider than
                            ' colWidth runs into the next cell, which is why several callers
                            ' shorten their texts.
                            e.Graphics.DrawString(Values(Col), boldFont, Brushes.Black, f + 1, ypos, New StringFormat())
                        Else
                            e.Graphics.DrawString(Values(Col), printFont, Brushes.Black, f + 1, ypos, New StringFormat())
                        End If
                    End If
                    Col += 1
                End If
            Next
            ' vertical line right
            e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Right, ypos, e.MarginBounds.Right, ypos + printFont.GetHeight(e.Graphics))
            ' LineCount moves to the next row and ypos is recomputed for it. The closing
            ' horizontal line is therefore this row's bottom edge and also the top edge the next
            ' row draws again.
            LineCount += 1
            ypos = e.MarginBounds.Top + (LineCount - PageLines) * printFont.GetHeight(e.Graphics) + yOffset
            e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Left, ypos, e.MarginBounds.Right, ypos)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Draws one page of the report for mm: heading with model name and Image, parameter lines on
    ''' the first page, then the table section by section, optional rate and heli curve graphs, and
    ''' the file-name footer. Each call walks the whole report from row 0. PrintBoxedText silently
    ''' skips rows below PageLines and stops the walk at the first row that does not fit. Column
    ''' texts live in one reused array, so a row shows whatever earlier rows left in cells it does
    ''' not set. PageComplete is True on return only if the final rows were reached.
    ''' </summary>
    Friend Sub PrintModel(ByRef e As System.Drawing.Printing.PrintPageEventArgs, ByVal mm As clsMemoryBase, ByVal Image As Image, ByVal Filename As String, ByVal PrintGraphs As Boolean)
        ' Both counters restart on every call. PageLines survives from the previous call and is
        ' what tells this call which page it is drawing.
        LineCount = 0
        PageComplete = False
        ' brush is a Boolean flag reused for several 'does this row have anything to show' tests;
        ' objBrush is the real drawing brush.
        Dim brush As Boolean
        Dim ypos As Single = 0
        Dim V1 As String
        brush = False
        ' Sizes are in points. Each font's GetHeight(e.Graphics) gives the height in page units
        ' that sets every row's spacing.
        Dim subFont As New Font("Arial", 14)
        Dim labelFont As New Font("Arial", 9)
        Dim labelFontBold As New Font("Arial", 9, FontStyle.Bold)

        ' LightGray fills every cell holding the _Blank sentinel.
        Dim objBrush As Brush = System.Drawing.Brushes.LightGray

        ' LineCount is 0 here, so the heading always sits at the top margin.
        ypos = e.MarginBounds.Top + LineCount * subFont.GetHeight(e.Graphics)
        ' The ' (continued)' suffix appears on every page after the first, recognised by PageLines
        ' being non-zero.
        e.Graphics.DrawString(String.Concat(Words.ModelName, ": ", mm.ModelName, IIf(PageLines = 0, "", " (continued)").ToString), subFont, System.Drawing.Brushes.Black, e.MarginBounds.Left, ypos, New StringFormat)
        ' Image is scaled to 40 × 40 and placed 50 units in from the right margin, 10 units higher
        ' than the heading text.
        e.Graphics.DrawImage(Image, e.MarginBounds.Right - 50, ypos - 10, 40, 40)
        ' The larger heading font takes the space of two label-font rows before the parameter
        ' lines start.
        LineCount += 2
        If PageLines = 0 Then
            ' no need to print this if this is not the first page
            For Each Row As String In GetParamPrintData(mm)
                ' Parameter lines use label-font rows counted from the top margin, continuing
                ' below the two heading rows.
                ypos = e.MarginBounds.Top + LineCount * labelFont.GetHeight(e.Graphics)
                e.Graphics.DrawString(Row, labelFont, Brushes.Black, e.MarginBounds.Left, ypos, New StringFormat)
                LineCount += 1
            Next
        End If

        ' yOffset becomes the position of the last row used so far (LineCount − 1), and the table
        ' is laid out from there. On a continuation page LineCount is 2 at this point, so yOffset
        ' is Top plus one label line.
        ypos = e.MarginBounds.Top + (LineCount - 1) * labelFont.GetHeight(e.Graphics)
        yOffset = ypos
        ' Restarting at 0 makes table row numbers independent of the parameter block, which only
        ' the first page prints. Without this, a PageLines recorded on page one would not match
        ' the rows counted on later pages.
        LineCount = 0

        ' Cell 0 is the first value column after the title cell, and cells 1 to 9 line up with
        ' channels 1 to 9. Every later row of the channel grid reuses this array and this layout.
        Dim Columns As String() = New String(9) _
            {"", "CH1 (Ail)", "CH2 (Ele)", "CH3 (Thr)", "CH4 (Rud)", "CH5 (Gear)", "CH6 (Flap)", "CH7 (Aux 1)", "CH8 (Aux 2)", "CH9"}
        ' Heli models rename columns 5 and 6; the other headings are the same for every model
        ' type.
        If mm.IsHeli Then
            Columns(5) = "CH5 (Gyro)" : Columns(6) = "CH6 (Pit)"
        End If
        ' With fewer than 9 channels the CH9 heading is greyed. Right after the heading row CH9 is
        ' greyed again in every case, so the rows below show no CH9 value unless they set one.
        If mm.ChannelCount < 9 Then
            Columns(9) = _Blank
        End If
        ' The heading row is bold. The rest of the report nests inside this and several later
        ' successful calls. A False from any of them, whether tested in an If or followed by GoTo
        ' PrintFooter, ends at the footer with PageComplete still False.
        If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns, True) Then
            Columns(9) = _Blank
            ' Failsafe values are listed only when modulation is not PPM. Each cell shows the
            ' value with ' En' appended for channels whose failsafe is enabled, e.g. '25 En'. Cell
            ' 0 is still empty from the heading row.
            If Not mm.ParamModulationPPM Then
                ' Channel values 0 to 7 fill columns 1 to 8, while CH9 stays grey from the line
                ' above.
                For ch As clsMemoryBase.Channel = 0 To 7
                    Columns(ch + 1) = String.Concat(mm.FailSafeValue(ch).ToString, IIf(mm.FailSafe(ch) = True, " En", "").ToString)
                Next
                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Failsafe, Columns) Then GoTo PrintFooter
            End If
            ' ATV limits take two rows in all eight channel columns: Left/Up reads ATV with False,
            ' Right/Down reads it with True.
            Columns(0) = Words.LeftUp
            For ch As clsMemoryBase.Channel = 0 To 7
                Columns(ch + 1) = mm.ATV(ch, False).ToString()
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ATV, Columns) Then GoTo PrintFooter
            Columns(0) = Words.RightDown
            For ch As clsMemoryBase.Channel = 0 To 7
                Columns(ch + 1) = mm.ATV(ch, True).ToString()
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
            Columns(0) = ""
            For ch As clsMemoryBase.Channel = 0 To 7
                ' IIf chooses the localized Reverse or Normal word per channel.
                Columns(ch + 1) = IIf(mm.Reverse(ch) = True, Words.Reverse, Words.Normal).ToString()
            Next
            ' CH9's reverse state is shown only past 8 channels; otherwise column 9 keeps the grey
            ' set after the heading.
            If mm.ChannelCount > 8 Then
                Columns(9) = IIf(mm.AuxChannel9Reverse = True, Words.Reverse, Words.Normal).ToString()
            End If
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Reverse, Columns) Then GoTo PrintFooter
            ' Column 9 is greyed again because sub-trim, trim and every later channel row have no
            ' CH9 value.
            Columns(9) = _Blank
            For ch As clsMemoryBase.Channel = 0 To 7
                Columns(ch + 1) = mm.SubTrim(ch).ToString()
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Subtrim, Columns) Then GoTo PrintFooter

            For ch As clsMemoryBase.Channel = 0 To 7
                ' Trim values exist only for channels up to Rudder; later channels get grey cells.
                ' Those grey cells 5 to 8 then carry over into the rate rows below, which set only
                ' columns 1 to 4.
                If ch <= clsMemoryBase.Channel.Rudder Then
                    Columns(ch + 1) = mm.TrimValue(ch).ToString()
                Else
                    Columns(ch + 1) = _Blank
                End If
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Trim, Columns) Then GoTo PrintFooter
            ' Substring(0, 4) keeps the first four characters of the localized Normal word. A word
            ' shorter than four characters would throw ArgumentOutOfRangeException, and the same
            ' holds for every Substring on a Words entry in this module.
            Columns(0) = Words.Normal.Substring(0, 4)
            ' With separate Left/Up and Right/Down values the label gets a direction suffix and a
            ' second row follows; otherwise there is one row per rate.
            If mm.DualRateDualValues Then Columns(0) &= " " & Words.LeftUp
            ' Rates cover the four stick channels. Index 2, the column headed CH3 (Thr), is greyed
            ' in these rows.
            For ch As clsMemoryBase.Channel = 0 To 3
                If ch = 2 Then
                    Columns(ch + 1) = _Blank
                Else
                    ' NormalRateValue's second argument 1 goes with the Left/Up row and 0 with the
                    ' Right/Down row; the dual and triple rows follow the same pairing.
                    Columns(ch + 1) = mm.NormalRateValue(ch, 1).ToString()
                End If
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Rates, Columns) Then GoTo PrintFooter

            If mm.DualRateDualValues Then
                Columns(0) = Words.RightDown
                For ch As clsMemoryBase.Channel = 0 To 3
                    If ch = 2 Then
                        Columns(ch + 1) = _Blank
                    Else
                        Columns(ch + 1) = mm.NormalRateValue(ch, 0).ToString()
                    End If
                Next
                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
            End If

            Columns(0) = Words.Dual
            If mm.DualRateDualValues Then
                Columns(0) &= " " & Words.LeftUp
            End If

            For ch As clsMemoryBase.Channel = 0 To 3
                If ch = 2 Then
                    Columns(ch + 1) = _Blank
                Else
                    Columns(ch + 1) = mm.DualRateValue(ch, 1).ToString()
                End If
            Next
            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

            If mm.DualRateDualValues Then
                Columns(0) = Words.RightDown
                For ch As clsMemoryBase.Channel = 0 To 3
                    If ch = 2 Then
                        Columns(ch + 1) = _Blank
                    Else
                        Columns(ch + 1) = mm.DualRateValue(ch, 0).ToString()
                    End If
                Next
                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
            End If

            ' brush now means 'at least one cell of this row has a value', so rows that would be
            ' entirely grey are left out.
            brush = False

            ' Triple rate rows appear only when the model has the triple rate offset.
            If mm.bt__TripleRateValue > -1 Then
                Columns(0) = Words.Triple
                If mm.DualRateDualValues Then
                    Columns(0) &= " " & Words.LeftUp
                End If
                For ch As clsMemoryBase.Channel = 0 To 3
                    ' Channels whose dual-rate switch has four positions get no triple value and a
                    ' grey cell. If all four channels are like that, the row is not printed.
                    If mm.GetSwitchPositionCount(mm.DRSwitchValue(ch)) = 4 Then
                        Columns(ch + 1) = _Blank
                    Else
                        Columns(ch + 1) = mm.TripleRateValue(ch, 1).ToString()
                        brush = True
                    End If
                Next
                ' The row is drawn only if some channel had a triple value. A skipped row takes no
                ' row number, and it is skipped the same way on every call, so numbering stays
                ' aligned.
                If brush Then
                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                End If
                If mm.DualRateDualValues Then
                    If brush Then
                        Columns(0) = Words.RightDown
                    Else
                        Columns(0) = Words.Triple & " " & Words.RightDown
                    End If

                    For ch As clsMemoryBase.Channel = 0 To 3
                        If mm.GetSwitchPositionCount(mm.DRSwitchValue(ch)) = 4 Then
                            Columns(ch + 1) = _Blank
                        Else
                            Columns(ch + 1) = mm.TripleRateValue(ch, 0).ToString()
                            brush = True
                        End If
                    Next
                    If brush Then
                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                    End If
                End If
            End If

            ' Switch names are written for each stick channel except index 2, using the Normal
            ' switch type lookup.
            Columns(0) = Words.Switch
            For ch As clsMemoryBase.Channel = 0 To 3
                If ch <> 2 Then
                    Columns(ch + 1) = mm.GetTextForSwitchValue(mm.DRSwitchValue(ch), clsMemoryBase.SwitchTypes.Normal)
                End If
            Next
            ' From here the chain nests instead of using GoTo. If this row, or any row tested in
            ' an If below, does not fit, control falls out through the End Ifs to PrintFooter,
            ' which has the same effect as the GoTo.
            If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then
                Columns(0) = Words.Position
                For ch As clsMemoryBase.Channel = 0 To 3
                    If ch = 2 Then
                        Columns(ch + 1) = _Blank
                    Else
                        V1 = mm.GetSwitchPositionTextForValue(mm.DRSwitchValue(ch))
                        ' Position text is cut to at most 9 characters so it stays inside its
                        ' column, since DrawString does not clip. Math.Min keeps shorter texts
                        ' whole: a 5-character text is not touched.
                        Columns(ch + 1) = V1.Substring(0, Math.Min(9, V1.Length))
                    End If
                Next
                If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then
                    brush = False
                    Columns(0) = Words.StickPos
                    ' The stick position row has values only for channels whose dual-rate switch
                    ' is the stick; brush records whether any did.
                    For ch As clsMemoryBase.Channel = 0 To 3
                        If ch = 2 Then
                            Columns(ch + 1) = _Blank
                        ElseIf mm.SwitchIsStick(mm.DRSwitchValue(ch)) = True Then
                            Columns(ch + 1) = MemHelper.ByteToStickPos(mm.DRStickPos(ch)).ToString()
                            brush = True
                        Else
                            Columns(ch + 1) = _Blank
                        End If
                    Next
                    ' When no channel uses a stick switch the row is skipped without calling
                    ' PrintBoxedText, so it takes no row number. The chain then continues as if
                    ' the row had printed.
                    If Not brush OrElse PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then
                        ' For non-heli models with separate directions, a 'Switch 2' row shows the
                        ' switch text again for stick-switched channels. It is printed only if at
                        ' least one such channel exists.
                        If Not mm.IsHeli AndAlso mm.DualRateDualValues Then
                            brush = False
                            Columns(0) = String.Concat(Words.Switch, " 2")
                            For ch As clsMemoryBase.Channel = 0 To 3
                                If ch = 2 Then
                                    Columns(ch + 1) = _Blank
                                ElseIf mm.SwitchIsStick(mm.DRSwitchValue(ch)) = True Then
                                    Columns(ch + 1) = mm.GetTextForSwitchValue(mm.DRSwitchValue(ch), clsMemoryBase.SwitchTypes.Normal)
                                    brush = True
                                Else
                                    Columns(ch + 1) = _Blank
                                End If
                            Next
                            If brush Then
                                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                            End If
                        End If
                        Columns(0) = Words.Normal.Substring(0, 4)
                        If mm.DualRateDualValues Then
                            Columns(0) &= " " & Words.LeftUp
                        End If
                        For ch As clsMemoryBase.Channel = 0 To 3
                            ' In this Left/Up expo row index 2 is greyed only on heli models. The
                            ' Right/Down and dual expo rows grey index 2 for every model type.
                            If ch = 2 And mm.IsHeli Then
                                Columns(ch + 1) = _Blank
                            Else
                                Columns(ch + 1) = mm.NormalExpoValue(ch, 1).ToString()
                            End If
                        Next
                        If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Expo, Columns) Then
                            If mm.DualRateDualValues Then
                                Columns(0) = Words.RightDown
                                For ch As clsMemoryBase.Channel = 0 To 3
                                    If ch = 2 Then
                                        Columns(ch + 1) = _Blank
                                    Else
                                        Columns(ch + 1) = mm.NormalExpoValue(ch, 0).ToString()
                                    End If
                                Next
                                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                            End If
                            Columns(0) = Words.Dual
                            If mm.DualRateDualValues Then
                                Columns(0) &= " " & Words.LeftUp
                            End If
                            For ch As clsMemoryBase.Channel = 0 To 3
                                If ch = 2 Then
                                    Columns(ch + 1) = _Blank
                                Else
                                    Columns(ch + 1) = mm.DualExpoValue(ch, 1).ToString()
                                End If
                            Next
                            If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then
                                If mm.DualRateDualValues Then
                                    Columns(0) = Words.RightDown
                                    For ch As clsMemoryBase.Channel = 0 To 3
                                        If ch = 2 Then
                                            Columns(ch + 1) = _Blank
                                        Else
                                            Columns(ch + 1) = mm.DualExpoValue(ch, 0).ToString()
                                        End If
                                    Next
                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                End If
                                brush = False
                                ' The triple expo rows repeat the triple rate rules: four-position
                                ' dual-rate switches give grey cells, and a row with no value is
                                ' left out.
                                If mm.bt__TripleRateValue > -1 Then
                                    Columns(0) = Words.Triple
                                    If mm.DualRateDualValues Then
                                        Columns(0) &= " " & Words.LeftUp
                                    End If
                                    For ch As clsMemoryBase.Channel = 0 To 3
                                        If mm.GetSwitchPositionCount(mm.DRSwitchValue(ch)) = 4 Then
                                            Columns(ch + 1) = _Blank
                                        Else
                                            Columns(ch + 1) = mm.TripleExpoValue(ch, 1).ToString()
                                            brush = True
                                        End If
                                    Next
                                    If brush Then
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                    End If
                                    If mm.DualRateDualValues Then
                                        If brush Then
                                            Columns(0) = Words.RightDown
                                        Else
                                            Columns(0) = Words.Triple & " " & Words.RightDown
                                        End If
                                        For ch As clsMemoryBase.Channel = 0 To 3
                                            If mm.GetSwitchPositionCount(mm.DRSwitchValue(ch)) = 4 Then
                                                Columns(ch + 1) = _Blank
                                            Else
                                                Columns(ch + 1) = mm.TripleExpoValue(ch, 0).ToString()
                                                brush = True
                                            End If
                                        Next
                                        If brush Then
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                        End If
                                    End If
                                End If
                                ' The rate graphs sit inside the table's own row numbering, so on
                                ' a page that starts after them they are counted but not drawn.
                                If PrintGraphs Then
                                    ' Already printed on an earlier page, so advance by the same
                                    ' total the drawing branch uses, 1 + CInt(2 × column width /
                                    ' line height). With a 750-wide box, 10 columns (width about
                                    ' 65.7) and a line height of 14, that is 1 + CInt(131.5 / 14)
                                    ' = 1 + 9 = 10 rows.
                                    If PageLines > LineCount Then
                                        LineCount += CInt((((e.MarginBounds.Right - e.MarginBounds.Left - 27) / (Columns.Length + 1)) * 2) / labelFont.GetHeight(e.Graphics)) + 1
                                    Else
                                        LineCount += 1
                                        ypos = e.MarginBounds.Top + (LineCount - PageLines) * labelFont.GetHeight(e.Graphics) + yOffset
                                        ' dblWidth equals PrintBoxedText's colWidth for a 10-cell
                                        ' row. Each graph therefore spans exactly two table
                                        ' columns, made 2 units narrower so it stays inside the
                                        ' grid.
                                        Dim dblWidth As Single = Convert.ToSingle((((e.MarginBounds.Right - e.MarginBounds.Left - 27) / (Columns.Length + 1))))
                                        Dim graphPitch As Integer = 5
                                        ' The graph height is capped at the space left above the
                                        ' bottom margin, so near the page end the graphs are drawn
                                        ' shorter rather than moved to the next page.
                                        Dim graphHeight As Single = Math.Min(dblWidth * 2 - 2, e.MarginBounds.Bottom - ypos)
                                        ' A ucMultiGraph is used here only to render images.
                                        ' Controls, grid and labels are turned off, and the same
                                        ' instance is reused for every channel.
                                        Dim gr As New ucMultiGraph
                                        gr.ShowControls = False : gr.ShowGrid = False : gr.ShowLabels = False : gr.BorderGap = 5
                                        gr.Width = dblWidth * 2 - 2
                                        gr.Height = graphHeight
                                        gr.GraphData = GetRateGraphData(mm, clsMemoryBase.Channel.Aileron)
                                        gr.DrawKey(True, 75)
                                        ' Graphs start at the first value column (Left + 27 + one
                                        ' column width) and take two columns each: aileron in
                                        ' value columns 0–1, elevator in 2–3.
                                        e.Graphics.DrawImage(gr.Image, e.MarginBounds.Left + 27 + dblWidth, ypos, dblWidth * 2 - 2, graphHeight)
                                        e.Graphics.DrawString(Words.Aileron, labelFont, Brushes.Black, e.MarginBounds.Left + 30 + dblWidth, ypos + 3, New StringFormat)

                                        gr.GraphData = GetRateGraphData(mm, clsMemoryBase.Channel.Elevator)
                                        gr.DrawKey(True, 75)
                                        e.Graphics.DrawImage(gr.Image, e.MarginBounds.Left + 27 + dblWidth * 3, ypos, dblWidth * 2 - 2, graphHeight)
                                        e.Graphics.DrawString(Words.Elevator, labelFont, Brushes.Black, e.MarginBounds.Left + 30 + dblWidth * 3, ypos + 3, New StringFormat)

                                        ' Throttle gets a graph only for non-heli models with
                                        ' triple rates, placed in columns 4–5. graphPitch then
                                        ' moves the rudder graph from columns 4–5 to 6–7.
                                        If Not mm.IsHeli And mm.bt__TripleRateValue > -1 Then
                                            gr.GraphData = GetRateGraphData(mm, clsMemoryBase.Channel.Throttle)
                                            gr.DrawKey(True, 75)
                                            e.Graphics.DrawImage(gr.Image, e.MarginBounds.Left + 27 + dblWidth * 5, ypos, dblWidth * 2 - 2, graphHeight)
                                            e.Graphics.DrawString(Words.Throttle, labelFont, Brushes.Black, e.MarginBounds.Left + 30 + dblWidth * 5, ypos + 3, New StringFormat)
                                            graphPitch += 2
                                        End If

                                        gr.GraphData = GetRateGraphData(mm, clsMemoryBase.Channel.Rudder)
                                        gr.DrawKey(True, 75)
                                        e.Graphics.DrawImage(gr.Image, e.MarginBounds.Left + 27 + dblWidth * graphPitch, ypos, dblWidth * 2 - 2, graphHeight)
                                        e.Graphics.DrawString(Words.Rudder, labelFont, Brushes.Black, e.MarginBounds.Left + 30 + dblWidth * graphPitch, ypos + 3, New StringFormat)
                                        ' Adds the graph's height in rows. Together with the
                                        ' increment made before drawing, this equals the skip
                                        ' branch exactly, which keeps row numbers aligned across
                                        ' pages.
                                        LineCount += CInt((dblWidth * 2) / labelFont.GetHeight(e.Graphics))

                                    End If
                                End If
                                ' Rows from here on use their own column layouts, so the
                                ' channel-grid contents are greyed out. The spacer row that
                                ' follows separates the sections.
                                ClearValues(Columns, True)
                                LineCount += 1
                                ' Throttle cut is shown for every model that is not a glider. Its
                                ' cells alternate labels and values: enable, setting, switch,
                                ' position, and the stick position only when the cut switch is the
                                ' stick; otherwise that cell stays grey.
                                If Not mm.IsGlider Then
                                    ClearValues(Columns, True)
                                    'Throttle Cut	ENA	Setting:	15	Switch:	Gear	Position:	Down	Stick Pos:
                                    Columns(0) = IIf(mm.ThrottleCutEnable = True, Words.ENA, Words.INH).ToString()
                                    Columns(1) = String.Concat(Words.Setting, ":")
                                    Columns(2) = mm.ThrottleCutOffset.ToString
                                    Columns(3) = String.Concat(Words.Switch, ":")
                                    Columns(4) = mm.GetTextForSwitchValue(mm.ThrottleCutSwitch, clsMemoryBase.SwitchTypes.Normal)
                                    Columns(5) = String.Concat(Words.Position, ":")
                                    Columns(6) = mm.GetSwitchPositionTextForValue(mm.ThrottleCutSwitch)
                                    Columns(7) = String.Concat(Words.StickPos, ":")
                                    If mm.SwitchIsStick(mm.ThrottleCutSwitch) Then
                                        Columns(8) = mm.ThrottleCutStickPosition.ToString()
                                    End If
                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ThrottleCut, Columns) Then GoTo PrintFooter
                                End If

                                ' The model type is taken from the first letter of ModelTypeName,
                                ' lower-cased. An empty ModelTypeName makes Substring throw.
                                Select Case mm.ModelTypeName.Substring(0, 1).ToLower
                                    ' 'a' models get needle mix, idle down and throttle delay
                                    ' rows.
                                    Case "a"
                                        ClearValues(Columns, True)
                                        'N's Needle Mix	ENA	Point 1:	-100.0	Point 2:	100.0	Point 3:	0.0	Point 4:	70.0	Point 5:	-5.5
                                        'Needle Accel	N 		 	 	 	 
                                        Columns(7) = ""
                                        Columns(0) = IIf(mm.A_ThrottleNeedleEnable = True, Words.ENA, Words.INH).ToString()
                                        For i As Integer = 1 To 5
                                            ' Points 1 to 5 go in cells 1 to 5, reading
                                            ' A_ThrottleNeedlePoint with zero-based indices 0 to
                                            ' 4; CType on an Integer gives its decimal text.
                                            Columns(i) = String.Concat(Words.Point, CType(i, String), ": ", CType(mm.A_ThrottleNeedlePoint(i - 1), String))
                                        Next
                                        Columns(6) = String.Concat(Words.Accel, ": ", mm.A_ThrottleNeedleAccel.ToString())
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.NeedleMixure, Columns) Then GoTo PrintFooter
                                        ClearValues(Columns, True)
                                        Columns(0) = IIf(mm.A_IdleDownEnable = True, Words.ENA, Words.INH).ToString()
                                        Columns(1) = String.Concat(Words.Setting, ":")
                                        Columns(2) = mm.A_IdleDownValue.ToString()
                                        Columns(3) = String.Concat(Words.Switch, ":")
                                        Columns(4) = mm.GetTextForSwitchValue(mm.A_IdleDownSwitch, clsMemoryBase.SwitchTypes.Normal)
                                        Columns(5) = String.Concat(Words.Position, ":")
                                        Columns(6) = mm.GetSwitchPositionTextForValue(mm.A_IdleDownSwitch)
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.IdleDown, Columns) Then GoTo PrintFooter
                                        ClearValues(Columns, True)
                                        Columns(0) = IIf(mm.A_ThrottleDelayEnable = True, Words.ENA, Words.INH).ToString()
                                        Columns(1) = String.Concat(Words.Setting, ":")
                                        Columns(2) = mm.A_ThrottleDelayValue.ToString()
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ThrottleDelay, Columns) Then GoTo PrintFooter
                                    Case "h"
                                        ' Up to four needle rows: normal and idle-ups 1 to 3.
                                        ' Without separate idle-up 2 data
                                        ' (btH_ThrottleNeedlePoint2 is -1), IU 2 is skipped, IU 1
                                        ' is labelled as shared with 2, and IU 3 reads slot 2. The
                                        ' printed rows are then IU 0 from slot 0 (Normal), IU 1
                                        ' from slot 1 (IdleUp 1/2) and IU 3 from slot 2 (IdleUp
                                        ' 3). With that data each IU reads its own slot.
                                        For IU As Integer = 0 To 3
                                            If IU <> 2 Or mm.btH_ThrottleNeedlePoint2 > -1 Then
                                                ClearValues(Columns, True)
                                                'H's Needle Mix	ENA	Normal/2	N	Point 1:	0.0	Point 2:	0.0	Point 3:	46.9	Point 4:	100.0	Point 5:	-60.9	Point 6:	-60.9	
                                                'Needle Accel	N 		 	 	 	 	 
                                                'H's Needle Mix	ENA	Idle Up 1/2	N	Point 1:	-100.0	Point 2:	100.0	Point 3:	0.0	Point 4:	70.0	Point 5:	-5.5	Point 6:	-5.5	
                                                'Needle Accel	N 											
                                                Dim X As Integer = IU
                                                Dim T As String = ""
                                                If mm.btH_ThrottleNeedlePoint2 = -1 Then
                                                    If X > 1 Then X -= 1
                                                    If IU = 1 Then T = "/2"
                                                End If
                                                Columns(0) = IIf(mm.H_ThrottleNeedleEnable = True, Words.ENA, Words.INH).ToString()
                                                Select Case IU
                                                    Case 0
                                                        Columns(1) = Words.Normal
                                                    Case Else
                                                        Columns(1) = String.Concat(Words.IdleUp, " ", CType(IU, String))
                                                End Select
                                                Columns(1) &= T
                                                For i As Integer = 1 To 5
                                                    Columns(i + 1) = String.Concat(Words.Point, CType(i, String), ": ", mm.H_ThrottleNeedlePoint(X, i - 1).ToString)
                                                Next
                                                ' Cell 1 holds the mode label, so the points shift
                                                ' one cell right into cells 2 to 6 and accel lands
                                                ' in cell 7.
                                                Columns(7) = String.Concat(Words.Accel, ": ", mm.H_ThrottleNeedleAccel(X).ToString())
                                                ' Only the first row carries the section title;
                                                ' later rows leave the title cell empty so they read
                                                ' as continuations.
                                                If IU = 0 Then
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.NeedleMixure, Columns) Then GoTo PrintFooter
                                                Else
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                            End If
                                        Next
                                        ClearValues(Columns, True)
                                        'Throttle Hold	ENA	Setting:	129	Switch:	Gear	Position:	Up	
                                        Columns(0) = IIf(mm.H_IdleUpEnable(5), Words.ENA, Words.INH).ToString()
                                        Columns(1) = String.Concat(Words.Setting, ":")
                                        Columns(2) = mm.H_ThrottleHoldPosition.ToString()
                                        Columns(3) = String.Concat(Words.Switch, ":")
                                        Columns(4) = mm.GetTextForSwitchValue(mm.H_ThrottleHoldSwitch, clsMemoryBase.SwitchTypes.Normal)
                                        Columns(5) = String.Concat(Words.Position, ":")
                                        Columns(6) = mm.GetSwitchPositionTextForValue(mm.H_ThrottleHoldSwitch)
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ThrottleHold, Columns) Then GoTo PrintFooter

                                        ClearValues(Columns, True)
                                        'Swash → Throttle Mix	ENA	Normal:	0	Idle-Up1:	38	Idle-Up2:	70	
                                        Columns(0) = IIf(mm.H_SwashToThrottleMixEnable, Words.ENA, Words.INH).ToString()
                                        Columns(1) = String.Concat(Words.Normal, ":")
                                        Columns(2) = mm.H_SwashToThrottleValue(0).ToString()
                                        Columns(3) = String.Concat(Words.IdleUp, " 1:")
                                        Columns(4) = mm.H_SwashToThrottleValue(1).ToString()
                                        Columns(5) = String.Concat(Words.IdleUp, " 2:")
                                        Columns(6) = mm.H_SwashToThrottleValue(2).ToString()
                                        ' Idle-up 3 is listed only for models with more than two
                                        ' idle-ups; otherwise cells 7 and 8 stay grey.
                                        If mm.H_IdleUpCount > 2 Then
                                            Columns(7) = String.Concat(Words.IdleUp, " 3:")
                                            Columns(8) = mm.H_SwashToThrottleValue(3).ToString
                                        End If
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Swash2Throttle, Columns) Then GoTo PrintFooter
                                        ClearValues(Columns, True)
                                        ' Curve rows are 0 Normal, 1 to 3 idle-ups and 4 Inverted.
                                        ' A row prints when its index is within H_IdleUpCount, or
                                        ' when it is the inverted row on a model that supports it.
                                        ' With H_IdleUpCount 2, rows 0 to 2 print, 3 is skipped,
                                        ' and 4 depends on H_SupportsInverted. Skipped rows take
                                        ' no row number, and cells 7 to 9 stay grey throughout.
                                        For i As Integer = 0 To 4
                                            ' H's Throttle Curve	ENA	Normal	Point 1:	0.0	Point 2:	0.0	Point 3:	30.0	Point 4:	100.0	Point 5:	0.0	
                                            ' H's Throttle Curve	ENA	Idle Up 1	Point 1:	-38.7	Point 2:	0.0	Point 3:	30.0	Point 4:	100.0	Point 5:	100.0	
                                            ' H's Throttle Curve	ENA	Idle Up 2	Point 1:	-27.9	Point 2:	-32.6	Point 3:	30.0	Point 4:	100.0	Point 5:	-11.0	
                                            ' H's Throttle Curve	ENA	Inverted	Point 1:	0.0	Point 2:	0.0	Point 3:	-30.0	Point 4:	-100.0	Point 5:	0.0	
                                            Columns(0) = IIf(mm.H_IdleUpEnable(i), Words.ENA, Words.INH).ToString()
                                            Select Case i
                                                Case 0
                                                    Columns(1) = Words.Normal
                                                Case 4
                                                    Columns(1) = Words.Inverted
                                                Case Else
                                                    Columns(1) = String.Concat(Words.IdleUp, " ", CType(i, String))
                                            End Select
                                            Columns(2) = String.Concat(Words.Point, " 1: ", mm.H_IdleUpPoint(i, 0))
                                            Columns(3) = String.Concat(Words.Point, " 2: ", mm.H_IdleUpPoint(i, 1))
                                            Columns(4) = String.Concat(Words.Point, " 3: ", mm.H_IdleUpPoint(i, 2))
                                            Columns(5) = String.Concat(Words.Point, " 4: ", mm.H_IdleUpPoint(i, 3))
                                            Columns(6) = String.Concat(Words.Point, " 5: ", mm.H_IdleUpPoint(i, 4))
                                            Dim lbl As String = ""
                                            If i = 0 Then lbl = Words.ThrottleCurve
                                            If i <= mm.H_IdleUpCount OrElse (i = 4 AndAlso mm.H_SupportsInverted) Then If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, lbl, Columns) Then GoTo PrintFooter
                                        Next

                                        ' Spacer row between the throttle curves and the hover
                                        ' rows.
                                        LineCount += 1
                                        ' Motor Control	ENA	Rate:	-125	Switch:	Down	Mode:	Normal & Idle Up 1	
                                        If mm.btH_HoverThrottleEnable > -1 Then
                                            ClearValues(Columns, True)
                                            ' Each hover row is printed only when its offset
                                            ' exists. Its control is named as a VR control, and
                                            ' the mode cell adds ' & ' and IdleUp 1 when the mode
                                            ' flag is set.
                                            Columns(0) = IIf(mm.H_HoverThrottleEnable = True, Words.ENA, Words.INH).ToString()
                                            Columns(1) = String.Concat(Words.Rate, ":")
                                            Columns(2) = mm.H_HoverThrottleRate.ToString()
                                            Columns(3) = String.Concat(Words.Switch, ":")
                                            Columns(4) = mm.GetTextForSwitchValue(mm.H_HoverThrottleControl, clsMemoryBase.SwitchTypes.Vr)
                                            Columns(5) = String.Concat(Words.Mode, ":")
                                            Columns(6) = Words.Normal
                                            Columns(6) &= IIf(mm.H_HoverThrottleMode = True, String.Concat(" & ", Words.IdleUp, " 1"), "").ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.HoverThrottle, Columns) Then GoTo PrintFooter
                                        End If
                                        ' Collective Control	ENA	Rate:	93	Switch:	Throttle Cut	Mode:	Normal & Idle Up 1	
                                        If mm.btH_HoverPitchEnable > -1 Then
                                            ClearValues(Columns, True)
                                            Columns(0) = IIf(mm.H_HoverPitchEnable = True, Words.ENA, Words.INH).ToString()
                                            Columns(1) = String.Concat(Words.Rate, ":")
                                            Columns(2) = mm.H_HoverPitchRate.ToString()
                                            Columns(3) = String.Concat(Words.Switch, ":")
                                            Columns(4) = mm.GetTextForSwitchValue(mm.H_HoverPitchControl, clsMemoryBase.SwitchTypes.Vr)
                                            Columns(5) = String.Concat(Words.Mode, ":")
                                            Columns(6) = Words.Normal
                                            Columns(6) &= IIf(mm.H_HoverPitchMode = True, String.Concat(" & ", Words.IdleUp, " 1"), "").ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.HoverPitch, Columns) Then GoTo PrintFooter
                                        End If

                                        LineCount += 1
                                        ClearValues(Columns, True)
                                        ' Pitch curves use the same print rules as the throttle
                                        ' curves, plus a Hold row (index 5) that is always
                                        ' printed.
                                        For i As Integer = 0 To 5
                                            Columns(0) = IIf(mm.H_IdleUpEnable(i), Words.ENA, Words.INH).ToString()
                                            Select Case i
                                                Case 0
                                                    Columns(1) = Words.Normal
                                                Case 4
                                                    Columns(1) = Words.Inverted
                                                Case 5
                                                    Columns(1) = Words.Hold
                                                Case Else
                                                    Columns(1) = String.Concat(Words.IdleUp, " ", CType(i, String))
                                            End Select
                                            Columns(2) = String.Concat(Words.Point, " 1: ", mm.H_PitchPoint(i, 0))
                                            Columns(3) = String.Concat(Words.Point, " 2: ", mm.H_PitchPoint(i, 1))
                                            Columns(4) = String.Concat(Words.Point, " 3: ", mm.H_PitchPoint(i, 2))
                                            Columns(5) = String.Concat(Words.Point, " 4: ", mm.H_PitchPoint(i, 3))
                                            Columns(6) = String.Concat(Words.Point, " 5: ", mm.H_PitchPoint(i, 4))
                                            Dim lbl As String = ""
                                            If i = 0 Then lbl = Words.PitchCurve
                                            If i <= mm.H_IdleUpCount OrElse (i = 4 AndAlso mm.H_SupportsInverted) OrElse (i = 5) Then If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, lbl, Columns) Then GoTo PrintFooter
                                        Next
                                        If PrintGraphs Then
                                            LineCount += 1
                                            ypos = e.MarginBounds.Top + (LineCount - PageLines) * labelFont.GetHeight(e.Graphics) + yOffset
                                            ' Two square graphs share the page width, each half of
                                            ' the margin box. A 750-wide box gives 375, and with a
                                            ' line height of 14 graphRows is CInt(375 / 14) + 1 =
                                            ' 27 + 1 = 28.
                                            Dim graphSize As Single = CType(((e.MarginBounds.Right - e.MarginBounds.Left) / 2), Single)
                                            ' The rows they take are counted from the full size,
                                            ' so every page gives the later rows the same indices.
                                            Dim graphRows As Integer = CInt((graphSize / labelFont.GetHeight(e.Graphics))) + 1
                                            ' Only the drawn size shrinks to the room left above
                                            ' the bottom margin; the row count above is already
                                            ' fixed.
                                            graphSize = Math.Min(graphSize, e.MarginBounds.Bottom - ypos)
                                            ' The graphs are drawn only when this page has reached
                                            ' their row. On a later page the rows are just
                                            ' counted.
                                            If PageLines <= LineCount Then
                                                Dim gr As New ucMultiGraph
                                                gr.ShowControls = False
                                                gr.Width = graphSize
                                                gr.Height = graphSize
                                                ' SetIncResHalf follows whether mm.brPointFactor is
                                                ' above 1. GetHeliCurve called with True and then
                                                ' False supplies the curves drawn under the
                                                ' ThrottleCurve and PitchCurve labels, left half and
                                                ' right half.
                                                gr.SetIncResHalf = mm.brPointFactor > 1
                                                gr.GraphData = GetHeliCurve(mm, True)
                                                gr.DrawKey(False, 100)
                                                e.Graphics.DrawImage(gr.Image, e.MarginBounds.Left, ypos, graphSize, graphSize)
                                                e.Graphics.DrawString(Words.ThrottleCurve, labelFont, Brushes.Black, e.MarginBounds.Left + 25, ypos + 5, New StringFormat)
                                                gr.GraphData = GetHeliCurve(mm, False)
                                                gr.DrawKey(False, 100)
                                                e.Graphics.DrawImage(gr.Image, graphSize + e.MarginBounds.Left, ypos, graphSize, graphSize)
                                                e.Graphics.DrawString(Words.PitchCurve, labelFont, Brushes.Black, graphSize + e.MarginBounds.Left + 28, ypos + 5, New StringFormat)
                                            End If
                                            ' LineCount advances by those rows whether or not the
                                            ' graphs were drawn or shrunk on this page.
                                            LineCount += graphRows
                                        End If
                                        ' Revo rows follow the needle-mix mapping, driven by
                                        ' btH_RevoPointIdle2. Without idle-up 2 data, IU 1 reads
                                        ' slot 1 labelled '/2', IU 2 is not printed, and IU 3
                                        ' reads slot 2.
                                        For i As Integer = 0 To 3
                                            ClearValues(Columns, True)
                                            'H's Revo Mix	ENA	Normal/2	N	Point 1:	-22.8	Point 2:	6.5	Point 3:	15.1	Point 4:	34.4	Point 5:	10.6	Point 6:	-15.4	
                                            'H's Revo Mix	ENA	Normal/2	Point 1:	-22.8	Point 2:	6.5	Point 3:	15.1	Point 4:	34.4	Point 5:	10.6	Point 6:	-15.4	
                                            Dim X As Integer = i
                                            Dim T As String = ""
                                            If mm.btH_RevoPointIdle2 = -1 Then
                                                If X > 1 Then X -= 1
                                                If i = 1 Then T = "/2"
                                            End If
                                            Columns(0) = IIf(mm.H_RevoEnable = True, Words.ENA, Words.INH).ToString()
                                            Select Case i
                                                Case 0
                                                    Columns(1) = Words.Normal
                                                Case Else
                                                    Columns(1) = String.Concat(Words.IdleUp, " ", CType(i, String))
                                            End Select
                                            Columns(1) &= T
                                            For X2 As Integer = 1 To 5
                                                Columns(X2 + 1) = String.Concat(Words.Point, CType(X2, String), ": ", mm.H_RevoPoint(X, X2 - 1).ToString)
                                            Next
                                            If i = 0 Then
                                                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.RevoMix, Columns) Then GoTo PrintFooter
                                            Else
                                                ' The idle-up 2 row is built in every case but
                                                ' printed only when it has its own data, so without
                                                ' that data it takes no row number.
                                                If i <> 2 OrElse mm.btH_RevoPointIdle2 > -1 Then
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                            End If
                                        Next
                                End Select
                                ' Spacer row before the mixer sections.
                                LineCount += 1
                                ' Acro mixers are walked as single-bit values 1, 2, 4 up to 128
                                ' (2^X for X 0 to 7). Each row is titled by the enum's ToString,
                                ' which gives the member name, or the number when no member has
                                ' that value. Mixer types not matched below still get a row
                                ' showing only the enable cell.
                                If mm.IsAcro Then
                                    For X As Integer = 0 To 7
                                        ClearValues(Columns, True)
                                        ' 2 ^ X is a Double; CType converts it to the enum,
                                        ' exactly for these small powers of two.
                                        Dim MX As clsMemoryBase.MixerType = CType(2 ^ X, clsMemoryBase.MixerType)
                                        Columns(0) = IIf(mm.A_MixEnable(MX) = True, Words.ENA, Words.INH).ToString()
                                        Select Case MX
                                            Case clsMemoryBase.MixerType.AileronDiff, clsMemoryBase.MixerType.Flaperon, clsMemoryBase.MixerType.Elevon
                                                ' Cell labels are built from word prefixes: with the
                                                ' words Aileron and Left this gives 'Ail1L'. The
                                                ' second A_MixValue argument pairs with the surface
                                                ' named in the label: 0 Aileron 1, 8 Aileron 2, 5
                                                ' Flap 1, 13 Flap 2, 1 Elevator 1, 9 Elevator 2, 3
                                                ' Rudder 1 and 10 Rudder 2. The third argument is 1
                                                ' for the left or up side and 0 otherwise.
                                                Columns(1) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Left.Substring(0, 1), ": ", mm.A_MixValue(MX, 0, 1))
                                                Columns(2) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Right.Substring(0, 1), ": ", mm.A_MixValue(MX, 0, 0))
                                                Columns(3) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Left.Substring(0, 1), ": ", mm.A_MixValue(MX, 8, 1))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Right.Substring(0, 1), ": ", mm.A_MixValue(MX, 8, 0))
                                                Select Case MX
                                                    Case clsMemoryBase.MixerType.Flaperon
                                                        Columns(5) = String.Concat(Words.Flap, "2: ", mm.A_MixValue(MX, 13, 0))
                                                        Columns(6) = String.Concat(Words.Flap, "1: ", mm.A_MixValue(MX, 5, 0))
                                                    Case clsMemoryBase.MixerType.AileronDiff
                                                        ' The flap channel cell appears only when its offset
                                                        ' exists, reading '6 & 5' or '6'.
                                                        If mm.btA_AileronDiffFlapCh > -1 Then
                                                            Columns(5) = String.Concat(Words.Flap, " Ch: ", IIf(mm.A_AilDifFlapChannel = True, "6 & 5", "6").ToString)
                                                        End If
                                                    Case clsMemoryBase.MixerType.Elevon
                                                        Columns(5) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.A_MixValue(MX, 9, 0))
                                                        Columns(6) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.A_MixValue(MX, 1, 0))
                                                End Select
                                            Case clsMemoryBase.MixerType.FlapTrim
                                                Columns(1) = String.Concat(Words.Rate, ": ", mm.A_MixValue(MX, 5, 0))
                                            Case clsMemoryBase.MixerType.VTail
                                                Columns(1) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.A_MixValue(MX, 1, 0))
                                                Columns(2) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.A_MixValue(MX, 9, 0))
                                                Columns(3) = String.Concat(Words.Rudder.Substring(0, 4), "2: ", mm.A_MixValue(MX, 10, 0))
                                                Columns(4) = String.Concat(Words.Rudder.Substring(0, 4), "1: ", mm.A_MixValue(MX, 3, 0))
                                            Case clsMemoryBase.MixerType.Ailvator
                                                Columns(1) = String.Concat(Words.Aileron.Substring(0, 4), "3: ", mm.A_MixValue(MX, 11, 0))
                                                Columns(2) = String.Concat(Words.Aileron.Substring(0, 4), "4: ", mm.A_MixValue(MX, 12, 0))
                                                Columns(3) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.A_MixValue(MX, 9, 0))
                                                Columns(4) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.A_MixValue(MX, 1, 0))
                                            Case clsMemoryBase.MixerType.EleToFlp
                                                Columns(1) = String.Concat(Words.Up, ": ", mm.A_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Down, ": ", mm.A_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Switch, ":")
                                                Columns(4) = mm.GetTextForSwitchValue(mm.A_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal)
                                                Columns(5) = String.Concat(Words.Position, ":")
                                                Columns(6) = mm.GetSwitchPositionTextForValue(mm.A_EleToFlpSwitch)
                                                'Elevator to Flap	ENA	Down:	128	Up:	168
                                            Case clsMemoryBase.MixerType.Airbrake
                                                'Air Brake	ENA	Aileron1: 100  Elevator:2	Flap:1	Aileron2:100
                                                Columns(1) = String.Concat(Words.Aileron.Substring(0, 4), "1: ", mm.A_MixValue(MX, 0, 0))
                                                Columns(2) = String.Concat(Words.Elevator.Substring(0, 4), ": ", mm.A_MixValue(MX, 1, 0))
                                                Columns(3) = String.Concat(Words.Flap.Substring(0, 4), ": ", mm.A_MixValue(MX, 5, 0))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 4), "2: ", mm.A_MixValue(MX, 8, 0))
                                                Columns(5) = String.Concat(Words.Elevator.Substring(0, 3), Words.Delay.Substring(0, 3), ": ", mm.A_AirBrakeEleDelay.ToString)
                                                Columns(6) = String.Concat(Words.Mode, ": ", IIf(mm.A_AirBrakeLinear, Words.Linear, Words.Manual).ToString)
                                                ' The stick position value is shown only in linear
                                                ' mode; manual mode leaves cell 7 grey.
                                                If mm.A_AirBrakeLinear Then Columns(7) = String.Concat(Words.Value, ": ", mm.A_AirBrakeStickPos)
                                        End Select
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, MX.ToString, Columns) Then GoTo PrintFooter
                                    Next
                                End If
                                ' Glider 1 walks bits 1 up to 256 (X 0 to 8) with the same
                                ' labelling scheme, adding the butterfly mixer row.
                                If mm.IsGlider1 Then
                                    For X As Integer = 0 To 8
                                        ClearValues(Columns, True)
                                        Dim MX As clsMemoryBase.MixerType = CType(2 ^ X, clsMemoryBase.MixerType)
                                        Columns(0) = IIf(mm.G1_MixEnable(MX) = True, Words.ENA, Words.INH).ToString()
                                        Select Case MX
                                            Case clsMemoryBase.MixerType.Butterfly ' G1
                                                Columns(1) = String.Concat(Words.Aileron, ": ", mm.G1_MixValue(MX, 0, 0))
                                                Columns(2) = String.Concat(Words.Elevator, "1: ", mm.G1_MixValue(MX, 1, 0))
                                                Columns(3) = String.Concat(Words.Flap, ": ", mm.G1_MixValue(MX, 5, 0))
                                                Columns(4) = String.Concat(Words.Aileron, "2 : ", mm.G1_MixValue(MX, 8, 0))
                                                Columns(5) = String.Concat(Words.Elevator.Substring(0, 3), " ", Words.Delay, ": ", mm.G1_ButterflyElevatorDelay)
                                                Columns(6) = String.Concat(Words.Preset, ": ", mm.G1_ButterflyPreset)
                                            Case clsMemoryBase.MixerType.AileronDiff, clsMemoryBase.MixerType.Flaperon, clsMemoryBase.MixerType.Elevon
                                                Columns(1) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Left.Substring(0, 1), ": ", mm.G1_MixValue(MX, 0, 1))
                                                Columns(2) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Right.Substring(0, 1), ": ", mm.G1_MixValue(MX, 0, 0))
                                                Columns(3) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Left.Substring(0, 1), ": ", mm.G1_MixValue(MX, 8, 1))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Right.Substring(0, 1), ": ", mm.G1_MixValue(MX, 8, 0))
                                                Select Case MX
                                                    Case clsMemoryBase.MixerType.Flaperon
                                                        Columns(5) = String.Concat(Words.Flap, "2: ", mm.G1_MixValue(MX, 13, 0))
                                                        Columns(6) = String.Concat(Words.Flap, "1: ", mm.G1_MixValue(MX, 5, 0))
                                                    Case clsMemoryBase.MixerType.Elevon
                                                        Columns(5) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.G1_MixValue(MX, 9, 0))
                                                        Columns(6) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.G1_MixValue(MX, 1, 0))
                                                End Select
                                            Case clsMemoryBase.MixerType.FlapTrim
                                                Columns(1) = String.Concat(Words.Rate, ": ", mm.G1_MixValue(MX, 5, 0))
                                            Case clsMemoryBase.MixerType.VTail
                                                Columns(1) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.G1_MixValue(MX, 1, 0))
                                                Columns(2) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.G1_MixValue(MX, 9, 0))
                                                Columns(3) = String.Concat(Words.Rudder.Substring(0, 4), "2: ", mm.G1_MixValue(MX, 10, 0))
                                                Columns(4) = String.Concat(Words.Rudder.Substring(0, 4), "1: ", mm.G1_MixValue(MX, 3, 0))
                                            Case clsMemoryBase.MixerType.EleToFlp
                                                Columns(1) = String.Concat(Words.Up, ": ", mm.G1_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Down, ": ", mm.G1_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G1_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal))
                                                Columns(4) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G1_EleToFlpSwitch))
                                        End Select
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, MX.ToString, Columns) Then GoTo PrintFooter
                                    Next
                                End If
                                ' Glider 2 walks bits 1 up to 512 (X 0 to 9). Its aileron-to-flap
                                ' row leaves cell 5 grey and puts switch and position in cells 6
                                ' and 7.
                                If mm.IsGlider2 Then
                                    For X As Integer = 0 To 9
                                        ClearValues(Columns, True)
                                        Dim MX As clsMemoryBase.MixerType = CType(2 ^ X, clsMemoryBase.MixerType)
                                        Columns(0) = IIf(mm.G2_MixEnable(MX) = True, Words.ENA, Words.INH).ToString()
                                        Select Case MX
                                            Case clsMemoryBase.MixerType.Butterfly ' G2
                                                Columns(1) = String.Concat(Words.Aileron, ": ", mm.G2_MixValue(MX, 0, 0))
                                                Columns(2) = String.Concat(Words.Elevator, "1: ", mm.G2_MixValue(MX, 1, 0))
                                                Columns(3) = String.Concat(Words.Flap, ": ", mm.G2_MixValue(MX, 5, 0))
                                                Columns(4) = String.Concat(Words.Aileron, "2 : ", mm.G2_MixValue(MX, 8, 0))
                                                Columns(5) = String.Concat(Words.Elevator.Substring(0, 3), " ", Words.Delay, ": ", mm.G2_ButterflyElevatorDelay)
                                                Columns(6) = String.Concat(Words.Preset, ": ", mm.G2_ButterflyPreset)
                                                'Butterfly	ENA	Aileron 1:	60	Elevator 1:	60	Flap:	60	Aileron 2:	0	Elevator: Delay:	30	Preset:	1	
                                            Case clsMemoryBase.MixerType.AileronDiff
                                                Columns(1) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Left.Substring(0, 1), ": ", mm.G2_MixValue(MX, 0, 1))
                                                Columns(2) = String.Concat(Words.Aileron.Substring(0, 3), "1", Words.Right.Substring(0, 1), ": ", mm.G2_MixValue(MX, 0, 0))
                                                Columns(3) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Left.Substring(0, 1), ": ", mm.G2_MixValue(MX, 8, 1))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 3), "2", Words.Right.Substring(0, 1), ": ", mm.G2_MixValue(MX, 8, 0))
                                            Case clsMemoryBase.MixerType.FlapTrim
                                                Columns(1) = String.Concat(Words.Rate, ": ", mm.G2_MixValue(MX, 5, 0))
                                            Case clsMemoryBase.MixerType.VTail
                                                Columns(1) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.G2_MixValue(MX, 1, 0))
                                                Columns(2) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.G2_MixValue(MX, 9, 0))
                                                Columns(3) = String.Concat(Words.Rudder.Substring(0, 4), "2: ", mm.G2_MixValue(MX, 10, 0))
                                                Columns(4) = String.Concat(Words.Rudder.Substring(0, 4), "1: ", mm.G2_MixValue(MX, 3, 0))
                                            Case clsMemoryBase.MixerType.EleToFlp
                                                Columns(1) = String.Concat(Words.Flap, " ", Words.Up, ": ", mm.G2_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Flap, " ", Words.Down, ": ", mm.G2_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Aileron.Substring(0, 3), " ", Words.Up, ": ", mm.G2_MixValue(MX, 0, 1))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 3), " ", Words.Down, ": ", mm.G2_MixValue(MX, 0, 0))
                                                Columns(5) = String.Concat(Words.Range, ": ", mm.G2_EleToFlpRange)
                                                Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G2_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal))
                                                Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G2_EleToFlpSwitch))
                                            Case clsMemoryBase.MixerType.AilToFlap
                                                Columns(1) = String.Concat(Words.Flap, "1 ", Words.Left, ": ", mm.G2_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Flap, "1 ", Words.Right, ": ", mm.G2_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Flap, "2 ", Words.Left, ": ", mm.G2_MixValue(MX, 13, 1))
                                                Columns(4) = String.Concat(Words.Flap, "2 ", Words.Right, ": ", mm.G2_MixValue(MX, 13, 0))
                                                Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G2_AilToFlapSwitch, clsMemoryBase.SwitchTypes.Normal))
                                                Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G2_AilToFlapSwitch))
                                        End Select
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, MX.ToString, Columns) Then GoTo PrintFooter
                                    Next
                                    ' Flap to Aileron
                                    ClearValues(Columns, True)
                                    Columns(0) = IIf(mm.G2_FlapToAilEnable = True, Words.ENA, Words.INH).ToString()
                                    Columns(1) = String.Concat(Words.Rate, ": ", mm.G2_FlapToAilRate)
                                    Columns(2) = String.Concat(Words.Offset, ": ", mm.G2_FlapToAilOffset)
                                    Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G2_FlapToAilSwitch, clsMemoryBase.SwitchTypes.Normal))
                                    Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G2_FlapToAilSwitch))
                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "Flap to Aileron", Columns) Then GoTo PrintFooter
                                End If

                                ' Glider 3 walks bit 1 and then bits 4 up to 1024. Setting X to 2
                                ' when it reaches 1 makes the loop skip the value 2 entirely, and
                                ' the next iteration continues with X 3.
                                If mm.IsGlider3 Then
                                    For X As Integer = 0 To 10
                                        If X = 1 Then X = 2
                                        ClearValues(Columns, True)
                                        Dim MX As clsMemoryBase.MixerType = CType(2 ^ X, clsMemoryBase.MixerType)
                                        Columns(0) = IIf(mm.G3_MixEnable(MX) = True, Words.ENA, Words.INH).ToString()
                                        Select Case MX
                                            Case clsMemoryBase.MixerType.Butterfly ' G3
                                                Columns(1) = String.Concat(Words.Aileron, ": ", mm.G3_MixValue(MX, 0, 0))
                                                Columns(3) = String.Concat(Words.Flap, ": ", mm.G3_MixValue(MX, 5, 0))
                                                Columns(4) = String.Concat(Words.Aileron, "2 : ", mm.G3_MixValue(MX, 8, 0))
                                                Columns(6) = String.Concat(Words.Preset, ": ", mm.G3_ButterflyPreset)
                                            Case clsMemoryBase.MixerType.FlapTrim
                                                Columns(1) = String.Concat(Words.Rate, ": ", mm.G3_MixValue(MX, 5, 0))
                                            Case clsMemoryBase.MixerType.VTail
                                                Columns(1) = String.Concat(Words.Elevator.Substring(0, 4), "1: ", mm.G3_MixValue(MX, 1, 0))
                                                Columns(2) = String.Concat(Words.Elevator.Substring(0, 4), "2: ", mm.G3_MixValue(MX, 9, 0))
                                                Columns(3) = String.Concat(Words.Rudder.Substring(0, 4), "2: ", mm.G3_MixValue(MX, 10, 0))
                                                Columns(4) = String.Concat(Words.Rudder.Substring(0, 4), "1: ", mm.G3_MixValue(MX, 3, 0))
                                            Case clsMemoryBase.MixerType.EleToFlp
                                                Columns(1) = String.Concat(Words.Flap, " ", Words.Up, ": ", mm.G3_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Flap, " ", Words.Down, ": ", mm.G3_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Aileron.Substring(0, 3), " ", Words.Up, ": ", mm.G3_MixValue(MX, 0, 1))
                                                Columns(4) = String.Concat(Words.Aileron.Substring(0, 3), " ", Words.Down, ": ", mm.G3_MixValue(MX, 0, 0))
                                                Columns(5) = String.Concat(Words.Range, ": ", mm.G3_EleToFlpRange)
                                                Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G3_EleToFlpSwitch, clsMemoryBase.SwitchTypes.Normal))
                                                Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G3_EleToFlpSwitch))
                                            Case clsMemoryBase.MixerType.AilToFlap
                                                Columns(1) = String.Concat(Words.Flap, "1 ", Words.Left, ": ", mm.G3_MixValue(MX, 5, 1))
                                                Columns(2) = String.Concat(Words.Flap, "1 ", Words.Right, ": ", mm.G3_MixValue(MX, 5, 0))
                                                Columns(3) = String.Concat(Words.Flap, "2 ", Words.Left, ": ", mm.G3_MixValue(MX, 13, 1))
                                                Columns(4) = String.Concat(Words.Flap, "2 ", Words.Right, ": ", mm.G3_MixValue(MX, 13, 0))
                                                Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G3_AilToFlpSwitch, clsMemoryBase.SwitchTypes.Normal))
                                                Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G3_AilToFlpSwitch))
                                            Case clsMemoryBase.MixerType.ButterflyToEle
                                                Columns(1) = String.Concat("P-Mid ", Words.Rate, ": ", mm.G3_BFlyToElePMidRate.ToString)
                                                Columns(2) = String.Concat("P-Mid ", Words.Position.Substring(0, 3), ": ", mm.G3_BFlyToElePMidPos.ToString)
                                                Columns(3) = String.Concat("P-End ", Words.Rate, ": ", mm.G3_BFlyToElePEndRate.ToString)
                                                Columns(4) = String.Concat("P-End ", Words.Position.Substring(0, 3), ": ", mm.G3_BFlyToElePEndPos.ToString)
                                                Columns(5) = String.Concat(Words.Delay, ": ", mm.G3_BFlyToEleDelay)
                                        End Select
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, MX.ToString, Columns) Then GoTo PrintFooter
                                    Next
                                    ' Flap to Aileron
                                    ClearValues(Columns, True)
                                    Columns(0) = IIf(mm.G2_FlapToAilEnable = True, Words.ENA, Words.INH).ToString()
                                    Columns(1) = String.Concat(Words.Rate, ": ", mm.G2_FlapToAilRate)
                                    Columns(2) = String.Concat(Words.Offset, ": ", mm.G2_FlapToAilOffset)
                                    Columns(6) = String.Concat(Words.Switch, ": ", mm.GetTextForSwitchValue(mm.G2_FlapToAilSwitch, clsMemoryBase.SwitchTypes.Normal))
                                    Columns(7) = String.Concat(Words.Position.Substring(0, 3), ": ", mm.GetSwitchPositionTextForValue(mm.G2_FlapToAilSwitch))
                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "Flap to Aileron", Columns) Then GoTo PrintFooter
                                    ' Aileron Differential
                                    If mm.btG3_AileronDiff > -1 Then
                                        ClearValues(Columns, True)
                                        Columns(0) = IIf(mm.G3_MixEnable(clsMemoryBase.MixerType.AileronDiff) = True, Words.ENA, Words.INH).ToString()
                                        Columns(1) = String.Concat(Words.Aileron, " 1 ", Words.Left)
                                        Columns(2) = String.Concat(Words.Aileron, " 1 ", Words.Right)
                                        Columns(3) = String.Concat(Words.Aileron, " 2 ", Words.Left)
                                        Columns(4) = String.Concat(Words.Aileron, " 2 ", Words.Right)
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(Words.Aileron, " ", Words.Differential), Columns, True) Then GoTo PrintFooter
                                        Columns(0) = Words.Normal
                                        Columns(1) = mm.ShortValue(mm.btG3_AileronDiff0Ail1).ToString
                                        Columns(2) = mm.ShortValue(mm.btG3_AileronDiff0Ail1 + 1).ToString
                                        Columns(3) = mm.ShortValue(mm.btG3_AileronDiff0Ail2).ToString
                                        Columns(4) = mm.ShortValue(mm.btG3_AileronDiff0Ail2 + 1).ToString
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                        Columns(0) = String.Concat(Words.Offset, " 1")
                                        Columns(1) = mm.ShortValue(mm.btG3_AileronDiff1Ail1).ToString
                                        Columns(2) = mm.ShortValue(mm.btG3_AileronDiff1Ail1 + 1).ToString
                                        Columns(3) = mm.ShortValue(mm.btG3_AileronDiff1Ail2).ToString
                                        Columns(4) = mm.ShortValue(mm.btG3_AileronDiff1Ail2 + 1).ToString
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                        Columns(0) = String.Concat(Words.Offset, " 2")
                                        Columns(1) = mm.ShortValue(mm.btG3_AileronDiff2Ail1).ToString
                                        Columns(2) = mm.ShortValue(mm.btG3_AileronDiff2Ail1 + 1).ToString
                                        Columns(3) = mm.ShortValue(mm.btG3_AileronDiff2Ail2).ToString
                                        Columns(4) = mm.ShortValue(mm.btG3_AileronDiff2Ail2 + 1).ToString
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                        Columns(0) = String.Concat(Words.Offset, " 3")
                                        Columns(1) = mm.ShortValue(mm.btG3_AileronDiff3Ail1).ToString
                                        Columns(2) = mm.ShortValue(mm.btG3_AileronDiff3Ail1 + 1).ToString
                                        Columns(3) = mm.ShortValue(mm.btG3_AileronDiff3Ail2).ToString
                                        Columns(4) = mm.ShortValue(mm.btG3_AileronDiff3Ail2 + 1).ToString
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                    End If
                                End If
                                ' Spacer row before the program mixers.
                                LineCount += 1
                                ' The program-mixer heading uses empty, not grey, cells for unused
                                ' columns; each mixer row below is greyed first and then filled.
                                ClearValues(Columns, False)
                                Columns(1) = Words.Master
                                Columns(2) = Words.Slave
                                Columns(3) = String.Concat(Words.Rate, " ", Words.LeftUp)
                                Columns(4) = String.Concat(Words.Rate, " ", Words.RightDown)
                                Columns(5) = Words.Trim
                                Columns(6) = Words.Offset
                                Columns(7) = Words.Link
                                Columns(8) = Words.Switch
                                Columns(9) = Words.Position
                                ' The heading prints even when PMIXCount is 0, in which case no
                                ' mixer rows follow it.
                                If PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ProgMix, Columns, True) Then
                                    For i As Integer = 1 To mm.PMIXCount
                                        ClearValues(Columns, True)
                                        Columns(0) = IIf(mm.PMIXEnabled(i) = True, Words.ENA, Words.INH).ToString()
                                        Columns(1) = mm.GetTextForSwitchValue(mm.PMIXMaster(i), clsMemoryBase.SwitchTypes.Mixer)
                                        Columns(2) = mm.GetTextForSwitchValue(mm.PMIXSlave(i), clsMemoryBase.SwitchTypes.Mixer)
                                        Columns(3) = mm.PMIXRateL(i).ToString()
                                        Columns(4) = mm.PMIXRateR(i).ToString()
                                        Columns(5) = IIf(mm.PMIXTrim(i) = True, Words.IsOn, Words.IsOff).ToString()
                                        Columns(6) = mm.PMIXOffset(i).ToString()
                                        Columns(7) = IIf(mm.PMIXLink(i) = True, Words.IsOn, Words.IsOff).ToString()
                                        Columns(8) = mm.GetTextForSwitchValue(mm.PMIXSwitch(i), clsMemoryBase.SwitchTypes.Normal)
                                        ' A stick switch adds its stick position in parentheses
                                        ' after the switch name.
                                        If mm.SwitchIsStick(mm.PMIXSwitch(i)) Then Columns(8) &= String.Concat(" (", mm.PMIXSwitchStickPos(i), ")")
                                        Columns(9) = mm.GetSwitchPositionTextForValue(mm.PMIXSwitch(i))
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(Words.Mixer, ": ", i), Columns) Then GoTo PrintFooter
                                    Next
                                    LineCount += 1
                                    ' Curve mixers get their own heading only when at least one
                                    ' exists.
                                    If mm.PMIXCurveCount > 0 Then
                                        ClearValues(Columns, False)
                                        Columns(1) = Words.Master
                                        Columns(2) = Words.Slave
                                        Columns(3) = String.Concat(Words.Point, "1")
                                        Columns(4) = String.Concat(Words.Point, "2")
                                        Columns(5) = String.Concat(Words.Point, "3")
                                        Columns(6) = String.Concat(Words.Point, "4")
                                        Columns(7) = String.Concat(Words.Point, "5")
                                        Columns(8) = String.Concat(Words.Link, "/", Words.Switch)
                                        Columns(9) = Words.Position
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.ProgCurveMix, Columns, True) Then GoTo PrintFooter
                                        For i As Integer = 1 To mm.PMIXCurveCount
                                            ClearValues(Columns, True)
                                            Columns(0) = IIf(mm.PMIXCurveEnabled(i) = True, Words.ENA, Words.INH).ToString()
                                            ' Master and slave are shown as Channel enum names
                                            ' here, whereas plain mixers use the Mixer switch-type
                                            ' text lookup.
                                            Columns(1) = CType(mm.PMIXCurveMaster(i), clsMemoryBase.Channel).ToString()
                                            Columns(2) = CType(mm.PMIXCurveSlave(i), clsMemoryBase.Channel).ToString()
                                            For s As Integer = 0 To 4
                                                ' Curve mixers are numbered after the plain mixers.
                                                ' Index i + PMIXActualCount reads the points and
                                                ' names the row, so with 6 plain mixers, curve mixer
                                                ' 1 is titled Mixer 7.
                                                Columns(s + 3) = mm.PMIXCurvePoint(i + mm.PMIXActualCount, s).ToString()
                                            Next
                                            Columns(8) = IIf(mm.PMIXCurveLink(i) = True, Words.IsOn, Words.IsOff).ToString()
                                            ' Cell 8 joins link state and switch: the On or Off
                                            ' word, a slash, then the switch text.
                                            Columns(8) &= String.Concat("/", mm.GetTextForSwitchValue(mm.PMIXCurveSwitch(i), clsMemoryBase.SwitchTypes.Normal))
                                            If mm.SwitchIsStick(mm.PMIXCurveSwitch(i)) Then Columns(8) &= String.Concat(" (", mm.PMIXCurveSwitchStickPos(i), ")")
                                            Columns(9) = mm.GetSwitchPositionTextForValue(mm.PMIXCurveSwitch(i))
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(Words.Mixer, ": ", i + mm.PMIXActualCount), Columns) Then GoTo PrintFooter
                                        Next
                                    End If

                                    LineCount += 1
                                    ' The first letter, lower-cased, again; "g" covers all the
                                    ' glider types.
                                    Select Case mm.ModelTypeName.Substring(0, 1).ToLower
                                        ' 'a' models get a snap-roll table: a bold heading and
                                        ' four direction rows.
                                        Case "a"
                                            '===============================================================================
                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.Direction
                                            Columns(2) = Words.Aileron
                                            Columns(3) = Words.Elevator
                                            Columns(4) = Words.Rudder
                                            Columns(5) = Words.Mode
                                            Columns(6) = String.Concat(Words.Switch, "1")
                                            Columns(7) = String.Concat(Words.Switch, "2")
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.SnapRoll, Columns, True) Then GoTo PrintFooter

                                            ClearValues(Columns, True)
                                            Columns(0) = IIf(mm.A_SnapRollEnable = True, Words.ENA, Words.INH).ToString()
                                            Columns(1) = Words.LeftUp
                                            ' A_SnapRollValue takes a direction and a surface.
                                            ' Directions are 1 Left/Up, 0 Right/Up, 3 Left/Down
                                            ' and 2 Right/Down, as the row labels show. Surfaces
                                            ' 0, 1 and 3 fill the aileron, elevator and rudder
                                            ' columns.
                                            Columns(2) = mm.A_SnapRollValue(1, 0).ToString
                                            Columns(3) = mm.A_SnapRollValue(1, 1).ToString
                                            Columns(4) = mm.A_SnapRollValue(1, 3).ToString
                                            ' Mode 0, 1 or 2 names Free, Off or On. Any other
                                            ' value leaves the grey sentinel in cell 5.
                                            Select Case mm.A_SnapRollSafety
                                                Case 0
                                                    Columns(5) = Words.Free
                                                Case 1
                                                    Columns(5) = Words.IsOff
                                                Case 2
                                                    Columns(5) = Words.IsOn
                                            End Select
                                            Columns(6) = mm.GetTextForSwitchValue(mm.A_SnapRollSwitch1, clsMemoryBase.SwitchTypes.Normal)
                                            Columns(7) = mm.GetTextForSwitchValue(mm.A_SnapRollSwitch2, clsMemoryBase.SwitchTypes.Normal)
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.RightUp
                                            Columns(2) = mm.A_SnapRollValue(0, 0).ToString
                                            Columns(3) = mm.A_SnapRollValue(0, 1).ToString
                                            Columns(4) = mm.A_SnapRollValue(0, 3).ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.LeftDown
                                            Columns(2) = mm.A_SnapRollValue(3, 0).ToString
                                            Columns(3) = mm.A_SnapRollValue(3, 1).ToString
                                            Columns(4) = mm.A_SnapRollValue(3, 3).ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.RightDown
                                            Columns(2) = mm.A_SnapRollValue(2, 0).ToString
                                            Columns(3) = mm.A_SnapRollValue(2, 1).ToString
                                            Columns(4) = mm.A_SnapRollValue(2, 3).ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

                                        Case "h"
                                            ' Tx-Model 129
                                            ' AFR	N				
                                            '	Aileron:	0	Elevator:	-37	Pitch:	-8.6	
                                            If mm.IsHeli AndAlso Not mm.ModelTypeValue = clsMemoryBase.ModelType.HELI_SWH1 Then
                                                ClearValues(Columns, True)
                                                Columns(0) = ""
                                                Columns(1) = String.Concat(Words.Aileron, ":")
                                                Columns(2) = mm.H_SwashAFR(0).ToString
                                                Columns(3) = String.Concat(Words.Elevator, ":")
                                                Columns(4) = mm.H_SwashAFR(1).ToString
                                                Columns(5) = String.Concat(Words.Pitch, ":")
                                                Columns(6) = mm.H_SwashAFR(5).ToString
                                                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.SwashAFR, Columns) Then GoTo PrintFooter
                                                LineCount += 1
                                            End If

                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.Up
                                            Columns(2) = Words.Centre
                                            Columns(3) = Words.Down
                                            Columns(4) = Words.Direction
                                            Columns(7) = Words.Channel
                                            Columns(8) = Words.Switch
                                            Columns(9) = Words.CutSwitch
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Governor, Columns, True) Then GoTo PrintFooter
                                            ClearValues(Columns, True)
                                            Columns(0) = IIf(mm.H_GovEnable = True, Words.ENA, Words.INH).ToString()
                                            ' Governor values are stored doubled and printed
                                            ' halved. Since / is floating-point division, 150
                                            ' prints 75 and 151 prints 75.5.
                                            Columns(1) = (mm.H_GovValue(0) / 2).ToString
                                            ' The centre value is shown only when the governor
                                            ' switch has more than four positions; otherwise cell
                                            ' 2 stays grey.
                                            If mm.GetSwitchPositionCount(mm.H_GovSwitch) > 4 Then Columns(2) = (mm.H_GovValue(1) / 2).ToString
                                            Columns(3) = (mm.H_GovValue(2) / 2).ToString
                                            ' H_GovLimit True prints a minus sign before the Limit
                                            ' word, False a plus sign.
                                            Columns(4) = IIf(mm.H_GovLimit = True, String.Concat("-", Words.Limit), String.Concat("+", Words.Limit)).ToString
                                            Columns(7) = IIf(mm.H_GovChannel8 = True, "8", "7").ToString
                                            Columns(8) = mm.GetTextForSwitchValue(mm.H_GovSwitch, clsMemoryBase.SwitchTypes.Normal)
                                            ' The cut switch is listed only with the channel-8
                                            ' setting; with channel 7 cell 9 stays grey.
                                            If mm.H_GovChannel8 Then Columns(9) = mm.GetTextForSwitchValue(mm.H_GovCutSwitch, clsMemoryBase.SwitchTypes.Normal)
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                            LineCount += 1

                                            ClearValues(Columns, True)
                                            Dim ID As String = ""
                                            ' An offset switch whose text is exactly 'Cond' (a
                                            ' case-sensitive comparison here) prefixes the row
                                            ' titles with the Idle word and adds a third row.
                                            ' Otherwise the rows are titled just 1 and 2.
                                            If mm.GetTextForSwitchValue(mm.H_OffsetSwitch, clsMemoryBase.SwitchTypes.Normal) = "Cond" Then ID = String.Concat(Words.Idle, " ")
                                            Columns(0) = ""
                                            Columns(1) = Words.Aileron
                                            Columns(2) = Words.Elevator
                                            Columns(3) = Words.Rudder
                                            Columns(8) = Words.Switch
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Offset, Columns, True) Then GoTo PrintFooter
                                            ClearValues(Columns, True)
                                            Columns(0) = IIf(mm.H_OffsetEnable = True, Words.ENA, Words.INH).ToString()
                                            ' H_OffsetValue takes a surface and a row: surfaces 0,
                                            ' 1 and 3 fill the aileron, elevator and rudder
                                            ' columns.
                                            Columns(1) = mm.H_OffsetValue(0, 0).ToString
                                            Columns(2) = mm.H_OffsetValue(1, 0).ToString
                                            Columns(3) = mm.H_OffsetValue(3, 0).ToString
                                            Columns(8) = mm.GetTextForSwitchValue(mm.H_OffsetSwitch, clsMemoryBase.SwitchTypes.Normal)
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(ID, "1"), Columns) Then GoTo PrintFooter
                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = mm.H_OffsetValue(0, 1).ToString
                                            Columns(2) = mm.H_OffsetValue(1, 1).ToString
                                            Columns(3) = mm.H_OffsetValue(3, 1).ToString
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(ID, "2"), Columns) Then GoTo PrintFooter
                                            If ID <> "" Then
                                                ClearValues(Columns, True)
                                                Columns(0) = ""
                                                Columns(1) = mm.H_OffsetValue(0, 2).ToString
                                                Columns(2) = mm.H_OffsetValue(1, 2).ToString
                                                Columns(3) = mm.H_OffsetValue(3, 2).ToString
                                                If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(ID, "3"), Columns) Then GoTo PrintFooter
                                            End If

                                            LineCount += 1
                                            ClearValues(Columns, True)
                                            Columns(0) = ""
                                            Columns(1) = Words.Aileron
                                            Columns(2) = Words.Elevator
                                            Columns(3) = Words.Rudder
                                            Columns(4) = Words.Throttle
                                            Columns(5) = Words.Pitch
                                            ' Delay	Aileron:	5	Elevator:	1	Rudder:	3	Throttle:	5	Pitch:	4	
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Delay, Columns, True) Then GoTo PrintFooter
                                            ' The delay values reuse the heading's array, so cell
                                            ' 0 stays empty and cells 6 to 9 stay grey.
                                            Columns(1) = mm.H_DelayValueAileron.ToString()
                                            Columns(2) = mm.H_DelayValueElevator.ToString()
                                            Columns(3) = mm.H_DelayValueRudder.ToString()
                                            Columns(4) = mm.H_DelayValueThrottle.ToString()
                                            Columns(5) = mm.H_DelayValuePitch.ToString()
                                            If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter

                                        ' 'g' covers the three glider variants; each prints only
                                        ' the blocks whose offsets exist.
                                        Case "g"
                                            If mm.IsGlider1 Then
                                                If mm.btG1_StartOffsetEnable > -1 Then
                                                    LineCount += 1
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = String.Concat(Words.Aileron, "1")
                                                    Columns(2) = Words.Elevator
                                                    Columns(3) = String.Concat(Words.Flap, "2")
                                                    Columns(4) = String.Concat(Words.Flap, "1")
                                                    Columns(5) = String.Concat(Words.Aileron, "2")
                                                    Columns(8) = Words.Switch
                                                    ' Start offset has a bold heading with surface names
                                                    ' and a Switch column at cell 8, then one value row.
                                                    ' That row overwrites cells 0 to 5 and 8 and names
                                                    ' its control as a VR control.
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.StartOffset, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G1_StartOffsetEnable = True, Words.ENA, Words.INH).ToString()
                                                    Columns(1) = mm.G1_StartOffsetAileron1.ToString()
                                                    Columns(2) = mm.G1_StartOffsetElevator.ToString()
                                                    Columns(3) = mm.G1_StartOffsetFlap2.ToString()
                                                    Columns(4) = mm.G1_StartOffsetFlap1.ToString()
                                                    Columns(5) = mm.G1_StartOffsetAileron2.ToString()

                                                    Columns(8) = mm.GetTextForSwitchValue(mm.G1_StartOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                                If mm.btG1_SpeedOffsetEnable > -1 Then
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = String.Concat(Words.Aileron, "1")
                                                    Columns(2) = Words.Elevator
                                                    Columns(3) = String.Concat(Words.Flap, "2")
                                                    Columns(4) = String.Concat(Words.Flap, "1")
                                                    Columns(5) = String.Concat(Words.Aileron, "2")
                                                    Columns(8) = Words.Switch
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.SpeedOffset, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G1_SpeedOffsetEnable = True, Words.ENA, Words.INH).ToString()
                                                    Columns(1) = mm.G1_SpeedOffsetAileron1.ToString()
                                                    Columns(2) = mm.G1_SpeedOffsetElevator.ToString()
                                                    Columns(3) = mm.G1_SpeedOffsetFlap2.ToString()
                                                    Columns(4) = mm.G1_SpeedOffsetFlap1.ToString()
                                                    Columns(5) = mm.G1_SpeedOffsetAileron2.ToString()

                                                    Columns(8) = mm.GetTextForSwitchValue(mm.G1_SpeedOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                            End If

                                            If mm.IsGlider2 Then
                                                If mm.btG2_StartOffsetEnable > -1 Then
                                                    LineCount += 1
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = String.Concat(Words.Aileron, "1")
                                                    Columns(2) = Words.Elevator
                                                    Columns(3) = String.Concat(Words.Flap, "2")
                                                    Columns(4) = String.Concat(Words.Flap, "1")
                                                    Columns(5) = String.Concat(Words.Aileron, "2")
                                                    Columns(8) = Words.Switch
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.StartOffset, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G2_StartOffsetEnable = True, Words.ENA, Words.INH).ToString()
                                                    Columns(1) = mm.G2_StartOffsetAileron1.ToString()
                                                    Columns(2) = mm.G2_StartOffsetElevator.ToString()
                                                    Columns(3) = mm.G2_StartOffsetFlap2.ToString()
                                                    Columns(4) = mm.G2_StartOffsetFlap1.ToString()
                                                    Columns(5) = mm.G2_StartOffsetAileron2.ToString()
                                                    Columns(8) = mm.GetTextForSwitchValue(mm.G2_StartOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                                If mm.btG2_SpeedOffsetEnable > -1 Then
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = String.Concat(Words.Aileron, "1")
                                                    Columns(2) = Words.Elevator
                                                    Columns(3) = String.Concat(Words.Flap, "2")
                                                    Columns(4) = String.Concat(Words.Flap, "1")
                                                    Columns(5) = String.Concat(Words.Aileron, "2")
                                                    Columns(8) = Words.Switch
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.SpeedOffset, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G2_SpeedOffsetEnable = True, Words.ENA, Words.INH).ToString()
                                                    Columns(1) = mm.G2_SpeedOffsetAileron1.ToString()
                                                    Columns(2) = mm.G2_SpeedOffsetElevator.ToString()
                                                    Columns(3) = mm.G2_SpeedOffsetFlap2.ToString()
                                                    Columns(4) = mm.G2_SpeedOffsetFlap1.ToString()
                                                    Columns(5) = mm.G2_SpeedOffsetAileron2.ToString()
                                                    Columns(8) = mm.GetTextForSwitchValue(mm.G2_SpeedOffsetControl, clsMemoryBase.SwitchTypes.Vr)
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                            End If

                                            If mm.IsGlider3 Then
                                                If mm.btG3_Offset1Enable > -1 Then
                                                    LineCount += 1
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = String.Concat(Words.Aileron, "1")
                                                    Columns(2) = Words.Elevator
                                                    Columns(3) = String.Concat(Words.Flap, "2")
                                                    Columns(4) = String.Concat(Words.Flap, "1")
                                                    Columns(5) = String.Concat(Words.Aileron, "2")
                                                    ' Glider 3 offsets are three rows titled 1 to 3.
                                                    ' Each reads five values into cells 1 to 5 and has
                                                    ' its own enable flag in cell 0.
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Offset, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G3_Offset1Enable = True, Words.ENA, Words.INH).ToString()
                                                    For sidx As Integer = 0 To 4
                                                        Columns(sidx + 1) = mm.G3_Offset1Value(sidx).ToString()
                                                    Next
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "1", Columns) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G3_Offset2Enable = True, Words.ENA, Words.INH).ToString()
                                                    For sidx As Integer = 0 To 4
                                                        Columns(sidx + 1) = mm.G3_Offset2Value(sidx).ToString()
                                                    Next
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "2", Columns) Then GoTo PrintFooter
                                                    Columns(0) = IIf(mm.G3_Offset3Enable = True, Words.ENA, Words.INH).ToString()
                                                    For sidx As Integer = 0 To 4
                                                        Columns(sidx + 1) = mm.G3_Offset3Value(sidx).ToString()
                                                    Next
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "3", Columns) Then GoTo PrintFooter

                                                End If

                                                If mm.btG3_Camber0AilDown > -1 Then
                                                    LineCount += 1
                                                    ClearValues(Columns, True)
                                                    Columns(0) = ""
                                                    Columns(1) = Words.Control
                                                    Columns(2) = String.Concat(Words.Aileron, " ", Words.Up)
                                                    Columns(3) = String.Concat(Words.Aileron, " ", Words.Down)
                                                    Columns(4) = String.Concat(Words.Flap, " ", Words.Up)
                                                    Columns(5) = String.Concat(Words.Flap, " ", Words.Down)
                                                    ' Camber prints a bold heading and four rows, Normal
                                                    ' and Offset 1 to 3. Each row gives its control and
                                                    ' four ShortValue reads for aileron up/down and flap
                                                    ' up/down.
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Camber, Columns, True) Then GoTo PrintFooter
                                                    Columns(0) = Words.Normal
                                                    ' The control is read with ByteValue at the stored
                                                    ' offset and named as a VR control (SwitchTypes.Vr).
                                                    Columns(1) = mm.GetTextForSwitchValue(mm.ByteValue(mm.btG3_Camber0VRControl), clsMemoryBase.SwitchTypes.Vr)
                                                    Columns(2) = mm.ShortValue(mm.btG3_Camber0AilUp).ToString
                                                    Columns(3) = mm.ShortValue(mm.btG3_Camber0AilDown).ToString
                                                    Columns(4) = mm.ShortValue(mm.btG3_Camber0FlapUp).ToString
                                                    Columns(5) = mm.ShortValue(mm.btG3_Camber0FlapDown).ToString
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                    Columns(0) = String.Concat(Words.Offset, " 1")
                                                    Columns(1) = mm.GetTextForSwitchValue(mm.ByteValue(mm.btG3_Camber1VRControl), clsMemoryBase.SwitchTypes.Vr)
                                                    Columns(2) = mm.ShortValue(mm.btG3_Camber1AilUp).ToString
                                                    Columns(3) = mm.ShortValue(mm.btG3_Camber1AilDown).ToString
                                                    Columns(4) = mm.ShortValue(mm.btG3_Camber1FlapUp).ToString
                                                    Columns(5) = mm.ShortValue(mm.btG3_Camber1FlapDown).ToString
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                    Columns(0) = String.Concat(Words.Offset, " 2")
                                                    Columns(1) = mm.GetTextForSwitchValue(mm.ByteValue(mm.btG3_Camber2VRControl), clsMemoryBase.SwitchTypes.Vr)
                                                    Columns(2) = mm.ShortValue(mm.btG3_Camber2AilUp).ToString
                                                    Columns(3) = mm.ShortValue(mm.btG3_Camber2AilDown).ToString
                                                    Columns(4) = mm.ShortValue(mm.btG3_Camber2FlapUp).ToString
                                                    Columns(5) = mm.ShortValue(mm.btG3_Camber2FlapDown).ToString
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                    Columns(0) = String.Concat(Words.Offset, " 3")
                                                    Columns(1) = mm.GetTextForSwitchValue(mm.ByteValue(mm.btG3_Camber3VRControl), clsMemoryBase.SwitchTypes.Vr)
                                                    Columns(2) = mm.ShortValue(mm.btG3_Camber3AilUp).ToString
                                                    Columns(3) = mm.ShortValue(mm.btG3_Camber3AilDown).ToString
                                                    Columns(4) = mm.ShortValue(mm.btG3_Camber3FlapUp).ToString
                                                    Columns(5) = mm.ShortValue(mm.btG3_Camber3FlapDown).ToString
                                                    If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                                End If
                                            End If
                                    End Select
                                    LineCount += 1
                                    If (mm.ModelTypeName.Substring(0, 1).ToLower = "a" Or mm.ModelTypeName.Substring(0, 1).ToLower = "h") AndAlso (mm.btH_GyroEnable > -1) Then
                                        ClearValues(Columns, True)
                                        Columns(0) = ""
                                        Columns(1) = Words.Mode
                                        ' A switch whose text lower-cases to 'cond' makes the
                                        ' columns name conditions: Normal, Idle 1 to 3 and Hold.
                                        ' Any other switch gets Up, Centre and Down.
                                        If mm.GetTextForSwitchValue(mm.GyroSwitch, clsMemoryBase.SwitchTypes.Normal).ToLower = "cond" Then
                                            Columns(2) = Words.Normal
                                            Columns(3) = String.Concat(Words.Idle, "1")
                                            Columns(4) = String.Concat(Words.Idle, "2")
                                            Columns(5) = String.Concat(Words.Idle, "3")
                                            Columns(6) = Words.Hold
                                        Else
                                            Columns(2) = Words.Up
                                            Columns(3) = Words.Centre
                                            Columns(4) = Words.Down
                                        End If
                                        Columns(7) = Words.Channel
                                        Columns(8) = Words.Switch
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, Words.Gyro, Columns, True) Then GoTo PrintFooter

                                        ClearValues(Columns, True)
                                        Columns(0) = IIf(mm.GyroEnable = True, Words.ENA, Words.INH).ToString()
                                        Columns(1) = IIf(mm.GyroGYMode = True, String.Concat("GY ", Words.Gyro), Words.Standard).ToString()
                                        For sidx As Integer = 0 To 4
                                            ' GY mode stores one value per position, halved to
                                            ' tmpVal. Below 50 it is a normal gain of 100 −
                                            ' |tmpVal − 50| × 2, exactly 50 is none, and above 50
                                            ' it is an AVC gain. GyroValue 60 gives tmpVal 30 and
                                            ' normal gain 60; GyroValue 160 gives tmpVal 80 and
                                            ' AVC gain 60.
                                            If mm.GyroGYMode = True Then
                                                Dim tmpVal As Double = mm.GyroValue(sidx) / 2
                                                If tmpVal < 50 Then  'Normal Gain
                                                    Columns(sidx + 2) = String.Concat(Words.Normal.Substring(0, 3), ": ", (100 - Math.Abs(mm.GyroValue(sidx) / 2 - 50) * 2).ToString())
                                                ElseIf tmpVal = 50 Then  'None
                                                    Columns(sidx + 2) = String.Concat(Words.None, ": 0")
                                                ElseIf tmpVal > 50 Then  'AVC (anti-veer) gain
                                                    ' Abs(X - 50) x 2
                                                    Columns(sidx + 2) = String.Concat(Words.AVC, ": ", (Math.Abs(mm.GyroValue(sidx) / 2 - 50) * 2).ToString())
                                                End If
                                            Else
                                                ' Standard mode prints the halved value directly, so
                                                ' a stored 60 prints 30.
                                                Columns(sidx + 2) = (mm.GyroValue(sidx) / 2).ToString
                                            End If
                                        Next
                                        Dim CS As clsControl = mm.GetSwitchWithValue(mm.GyroSwitch, clsMemoryBase.SwitchTypes.Normal)
                                        ' Cells are greyed by the switch's position count minus 2.
                                        ' A result of 2 leaves only cells 2 and 4 with values, a
                                        ' result of 6 greys cells 5 and 6, and any other result
                                        ' keeps all five.
                                        Select Case CS.Positions.Count - 2
                                            Case 2
                                                Columns(3) = _Blank
                                                Columns(5) = _Blank
                                                Columns(6) = _Blank
                                            Case 6
                                                Columns(5) = _Blank
                                                Columns(6) = _Blank
                                        End Select
                                        ' Cell 8 takes the Name of the switch object itself rather
                                        ' than the text lookup used for other rows.
                                        Columns(7) = mm.GyroChannel.ToString()
                                        Columns(8) = CS.Name
                                        If Not PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then GoTo PrintFooter
                                    End If
                                    LineCount += 1
                                    ClearValues(Columns, True)
                                    ' brush again flags whether any aux column exists: aux
                                    ' channels 5 to 8 when their offset is present, and channel 9
                                    ' when there are more than 8 channels.
                                    brush = False
                                    If mm.bt__AuxChannel5 > -1 Then
                                        Columns(1) = String.Concat(Words.Gear, "/", Words.Gyro)
                                        Columns(2) = String.Concat(Words.Flap, "/", Words.Pitch)
                                        Columns(3) = String.Concat(Words.Aux, " 1")
                                        Columns(4) = String.Concat(Words.Aux, " 2")
                                        brush = True
                                    End If
                                    If mm.ChannelCount > 8 Then
                                        Columns(5) = String.Concat(Words.Channel, " 9")
                                        brush = True
                                    End If
                                    ' With no aux columns both rows are skipped without taking row
                                    ' numbers, and the report counts as complete; otherwise both
                                    ' rows must fit.
                                    If Not brush OrElse PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, String.Concat(Words.Aux, " ", Words.Switch), Columns, True) Then
                                        If mm.bt__AuxChannel5 > -1 Then
                                            ' AuxChannelSwitch indices 4 to 7 fill columns 1 to 4
                                            ' and index 8 fills column 5, all named with the Aux
                                            ' switch type.
                                            Columns(1) = mm.GetTextForSwitchValue(mm.AuxChannelSwitch(4), clsMemoryBase.SwitchTypes.Aux)
                                            Columns(2) = mm.GetTextForSwitchValue(mm.AuxChannelSwitch(5), clsMemoryBase.SwitchTypes.Aux)
                                            Columns(3) = mm.GetTextForSwitchValue(mm.AuxChannelSwitch(6), clsMemoryBase.SwitchTypes.Aux)
                                            Columns(4) = mm.GetTextForSwitchValue(mm.AuxChannelSwitch(7), clsMemoryBase.SwitchTypes.Aux)
                                        End If
                                        If mm.ChannelCount > 8 Then Columns(5) = mm.GetTextForSwitchValue(mm.AuxChannelSwitch(8), clsMemoryBase.SwitchTypes.Aux)
                                        If Not brush OrElse PrintBoxedText(e, ypos, labelFont, labelFontBold, objBrush, "", Columns) Then
                                            ' This is the only place PageComplete becomes True.
                                            ' Reaching it means every row up to the end was drawn
                                            ' on this page or an earlier one.
                                            PageComplete = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
' Every path ends here, whether the report finished or a row did not fit.
PrintFooter:
        ' The footer sits one label line above the bottom margin on every page, inside the
        ' two-line reserve PrintBoxedText keeps free.
        e.Graphics.DrawString(String.Concat(Words.Filename, ": ", Filename), labelFont, System.Drawing.Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Bottom - labelFont.GetHeight(e.Graphics), New StringFormat)
        ' The fonts are created per call and disposed here on every path. labelFont is still
        ' needed by the footer, so it can only be disposed after the footer is drawn.
        subFont.Dispose()
        labelFont.Dispose()
        labelFontBold.Dispose()
    End Sub

End Module
