' Plots several numeric series from a clsGraphDataCollection as lines on an off-screen bitmap, and
' lets the user edit one selected series point by point, either by dragging on the graph or
' through the point and value spin boxes. Setting GraphData fixes the shared range (_Min, _Max,
' _PointCount) and creates one pair of hit-test paths per line. DrawGraph then runs Init, DrawAxis
' and DrawLine in that order, and the Paint handler hands the finished bitmap to pctGraph. Point
' edits are written into the selected line's ReturnPoints, mark the control dirty and trigger a
' full redraw. Context menus and the reset toolbar button overwrite the selected line with its
' original, default, linear, flat or V-shaped values.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class ucMultiGraph
    Inherits CampEdit.ucBase

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Event EnableChanged(ByVal index As Integer, ByVal enabled As Boolean)
    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As Integer)

    ''' <summary>
    ''' Holds which reset action the toolbar button repeats: 0 revert, 1 default reset, 2 linear, 3
    ''' flat, 4 V curve. Its default of 0 means revert until a reset menu item is chosen.
    ''' </summary>
    Private _ActiveMenu As Integer
    ''' <summary>
    ''' Clipboard for Copy/Paste. GraphData sizes it to _PointCount, and mnuPaste stays disabled
    ''' until a copy has filled it.
    ''' </summary>
    Private _CopyArray() As Single

    ''' <summary>
    ''' Length of the longest Points array in GraphData. It sets the number of grid columns, the x
    ''' step and the length of every generated reset curve.
    ''' </summary>
    Private _PointCount As Integer

    Private _showBorder As Boolean
    Private _showGrid As Boolean
    Private _showLabels As Boolean
    Private _showControls As Boolean

    ''' <summary>
    ''' Drawing context for _Graph. It is disposed and set to Nothing together with the bitmap, so
    ''' every drawing method first tests it for Nothing.
    ''' </summary>
    Private g As Graphics
    ''' <summary>
    ''' One path per line, with the same index as in _GraphData. DrawLine rebuilds a path on each
    ''' draw, and the mouse handlers hit-test against it to find the line under the cursor.
    ''' </summary>
    Private gp() As GraphicsPath
    ''' <summary>
    ''' Paths for disabled lines and for the dotted overlay of OtherGraphData; they are drawn but
    ''' never hit-tested.
    ''' </summary>
    Private gpOff() As GraphicsPath

    Private _Graph As Bitmap

    Private _GraphData As clsGraphDataCollection
    Private _OtherGraphData As clsGraphDataCollection


    ''' <summary>
    ''' _Min and _Max start at 0 and GraphData only ever widens them, so 0 always lies in the
    ''' plotted range and in nudValue's range.
    ''' </summary>
    Private _Min As Single
    Private _Max As Single
    ''' <summary>
    ''' Pixels between neighbouring points, and pixels per value unit; Init computes both only when
    ''' it creates a new bitmap.
    ''' </summary>
    Private _x_step As Double
    Private _scale As Single
    Private _Border As Single

    Private _MouseDown As Boolean
    Private p As Point

    Private _XAxisPoint As Integer

    ''' <summary>
    ''' Returns the live bitmap. Resize and DrawKey dispose it and build a new one, so a reference
    ''' held by a caller stops matching the screen after either of them.
    ''' </summary>
    Public ReadOnly Property Image() As Image
        Get
            Return _Graph
        End Get
    End Property

    ''' <summary>
    ''' True switches the value box to half steps shown with one decimal place; False switches it to
    ''' whole steps with no decimals.
    ''' </summary>
    Public WriteOnly Property SetIncResHalf() As Boolean
        Set(ByVal Value As Boolean)
            If Value Then
                Me.DecimalPlaces = 1
                Me.Increment = 0.5D
            Else
                Me.DecimalPlaces = 0
                Me.Increment = 1
            End If
        End Set
    End Property

    Public Property DecimalPlaces() As Integer
        Get
            Return nudValue.DecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            nudValue.DecimalPlaces = Value
        End Set
    End Property

    Public Property Increment() As Decimal
        Get
            Return nudValue.Increment
        End Get
        Set(ByVal Value As Decimal)
            nudValue.Increment = Value
        End Set
    End Property

    Public Property ShowBorder() As Boolean
        Get
            Return _showBorder
        End Get
        Set(ByVal Value As Boolean)
            _showBorder = Value
        End Set
    End Property

    <Description("Draws the grid on the control"), _
    DefaultValue(True)> _
    Public Property ShowGrid() As Boolean
        Get
            Return _showGrid
        End Get
        Set(ByVal Value As Boolean)
            _showGrid = Value
        End Set
    End Property

    Public Property ShowLabels() As Boolean
        Get
            Return _showLabels
        End Get
        Set(ByVal Value As Boolean)
            _showLabels = Value
        End Set
    End Property

    Public Property ShowControls() As Boolean
        Get
            Return _showControls
        End Get
        Set(ByVal Value As Boolean)
            ' Hiding the controls also removes the graph's context menu, so the copy and reset
            ' menus become unreachable; showing them again does not put the menu back.
            _showControls = Value
            pnlControls.Visible = _showControls
            If Not Value Then
                pctGraph.ContextMenu = Nothing
            End If
        End Set
    End Property

    Public Property ShowAccelerate() As Boolean
        Get
            Return nudAccelerate.Visible
        End Get
        Set(ByVal Value As Boolean)
            nudAccelerate.Visible = Value
            lblAccelerate.Visible = Value
            ' Hiding subtracts 65 pixels on each call, while showing always sets an absolute width
            ' of 365.
            If Not Value Then
                pnlEditControls.Width -= 65
            Else
                pnlEditControls.Width = 365
            End If
        End Set
    End Property

    Public Property OtherCheckboxTitlePrefix() As String
        Get
            Return _OtherTitlePrefix
        End Get
        Set(ByVal Value As String)
            _OtherTitlePrefix = Value
        End Set
    End Property

    Public Property BorderGap() As Single
        Get
            Return _Border
        End Get
        Set(ByVal Value As Single)
            _Border = Value
        End Set
    End Property

    Public Property OtherGraphData() As clsGraphDataCollection
        Get
            Return _OtherGraphData
        End Get
        Set(ByVal Value As clsGraphDataCollection)
            ' A Nothing value is ignored, so the overlay cannot be removed this way.
            ' OtherCheckboxTitlePrefix must be set first, because Trim is called on it here.
            If Value IsNot Nothing Then
                _OtherGraphData = Value
                chkShowOther.Visible = True
                pnlEditControls.Width = 370
                chkShowOther.Text = _OtherTitlePrefix.Trim & " " & Value.Name
            End If
        End Set
    End Property

    Public Property GraphData() As clsGraphDataCollection
        Get
            Return _GraphData
        End Get
        Set(ByVal Value As clsGraphDataCollection)
            ' Each line must have a Points array, or an exception is thrown partway through with
            ' the earlier lines already added to cboLine. The range only grows: _Min =
            ' Math.Min(_Min, Value.Min), so with _Min 0 and Value.Min -50 the result is -50.
            _GraphData = Value
            Dim Temp As clsGraphData
            Dim u As Integer
            If Value IsNot Nothing Then

                _PointCount = 0
                _Min = Math.Min(_Min, Value.Min)
                _Max = Math.Max(_Max, Value.Max)
                _XAxisPoint = Value.XAxisPoint

                nudValue.Minimum = _Min
                nudValue.Maximum = _Max

                cboLine.Items.Clear()

                For Each Temp In Value
                    If Temp.Points IsNot Nothing Then
                        cboLine.Items.Add(Temp.Name)
                        _PointCount = Math.Max(_PointCount, Temp.Points.Length)
                        ' Default reset points are built only when a line has none and both
                        ' ResetFirst and ResetLast are above Single.MinValue. _PointCount at this
                        ' moment is the longest line seen so far in this loop, not yet the final
                        ' count.
                        If Temp.ResetPoints Is Nothing Then
                            If Temp.ResetFirst > Single.MinValue AndAlso Temp.ResetLast > Single.MinValue Then
                                Temp.ResetPoints = Me.CreateResetPoints(Temp.ResetFirst, Temp.ResetLast)
                                If Temp.ResetPoints Is Nothing Then
                                    ' If any line lacks default reset points, both default-reset
                                    ' menu items are disabled. Nothing in this setter enables them
                                    ' again.
                                    mnuDefaultReset.Enabled = False
                                    mnuResetDefault.Enabled = False
                                End If
                            Else
                                mnuDefaultReset.Enabled = False
                                mnuResetDefault.Enabled = False
                            End If
                        End If
                    Else
                        Throw New Exception("Graph points collection is nothing!")
                    End If
                Next

                ReDim _CopyArray(_PointCount - 1)

                If cboLine.Items.Count > 0 Then
                    ' Selecting index 0 raises cboLine_SelectedIndexChanged, which loads the check
                    ' boxes and the value box for the first line.
                    cboLine.SelectedIndex = 0
                End If

                If Value.Count > 0 Then
                    ' The point selector's range comes from the first line only. Value is set to 1
                    ' before Minimum so that the current value is never below the new minimum.
                    nudPoint.Maximum = Value(0).Points.Length
                    nudPoint.Value = 1
                    nudPoint.Minimum = 1

                    ' Fresh, empty paths are allocated for every line, so hit testing finds
                    ' nothing until DrawGraph has filled them.
                    ReDim gp(Value.Count - 1)
                    ReDim gpOff(Value.Count - 1)

                    For u = 0 To Value.Count - 1
                        gp(u) = New GraphicsPath
                        gpOff(u) = New GraphicsPath
                    Next

                    DrawGraph()
                End If
            End If
        End Set
    End Property


    ''' <summary>Creates the bitmap and attempts to get the graphics context</summary>
    Public Sub Init()
        ' When a bitmap already exists, it is only cleared; step and scale keep the values
        ' computed at creation, which Resize and DrawKey force by disposing the bitmap. Example:
        ' width 410, border 5 and 5 points give a step of 400 / 4 = 100 pixels.
        Try
            If _Graph Is Nothing Then
                _Graph = New Bitmap(pctGraph.Width, pctGraph.Height, Imaging.PixelFormat.Format32bppArgb)

                g = Graphics.FromImage(_Graph)

                ' A single point gives a divisor of 0, and Min equal to Max gives a division by
                ' zero in the scale.
                _x_step = (pctGraph.Width - _Border * 2) / (_PointCount - 1)

                _scale = (pctGraph.Height - _Border * 2) / (_Max - _Min)
            Else
                g.Clear(Color.Transparent)
            End If
        Catch
            ' Sometimes the graphics context is busy, but after next 
            '  render will be fine!
        End Try
    End Sub

    ''' <summary>Calculates the size of the graph</summary>
    Public Sub CalcSize()
        ' Runs the resize handler directly, so the bitmap is rebuilt at the current control size
        ' and redrawn.
        ucMultiGraph_Resize(Me, Nothing)
    End Sub

    ''' <summary>Draws the out line of the graph</summary>
    Public Sub DrawAxis()
        If g Is Nothing Then Exit Sub

        Dim p As Pen
        Dim i As Integer
        Dim u As Single

        p = New Pen(Color.Gray)
        p.Width = 2

        If _showGrid Then
            ' Horizontal grid lines are drawn every 25 value units upward from _Min, and one
            ' vertical grid line is drawn per point.
            For u = _Min To _Max Step 25
                g.DrawLine(Pens.LightGray, _Border, scY(u), _
                    pctGraph.Width - _Border, scY(u))
            Next
            For i = 0 To _PointCount - 1
                g.DrawLine(Pens.LightGray, CSng(_Border + i * _x_step), _
                    _Border, CSng(_Border + i * _x_step), _
                    pctGraph.Height - _Border)
            Next
        End If

        ' The vertical axis stands at point index _XAxisPoint; the horizontal axis is drawn at
        ' value 0 and starts 4 pixels left of the plot area.
        g.DrawLine(p, scX(_XAxisPoint), _Border, scX(_XAxisPoint), _
                      pctGraph.Height - _Border)

        g.DrawLine(p, _Border - 4, scY(0), _
                      pctGraph.Width - _Border, scY(0))

        ' A salmon-coloured line marks the point currently chosen in nudPoint.
        If nudPoint.Visible AndAlso nudPoint.Enabled Then
            g.DrawLine(Pens.LightSalmon, CSng(_Border + (nudPoint.Value - 1) * _x_step), _
               _Border, CSng(_Border + (nudPoint.Value - 1) * _x_step), _
               pctGraph.Height - _Border)
        End If

        If _showLabels Then
            Using f As New Font(FontFamily.GenericMonospace, 7)
                g.DrawString(_Max.ToString, f, Brushes.Black, 0, _Border - 5)
                g.DrawString("  0", f, Brushes.Black, 0, scY(0) - 5)
                If _Min < 0 Then
                    g.DrawString(_Min.ToString, f, Brushes.Black, 0, pctGraph.Height - _Border - 5)
                End If
            End Using
        End If

        p.Dispose()
        p = Nothing
    End Sub

    ''' <summary>Draws the line</summary>
    Public Sub DrawLine(ByRef gp As GraphicsPath, ByVal l As clsGraphData, _
                        ByVal Pen As Pen, ByVal Enabled As Boolean)
        If g Is Nothing Then Exit Sub
        ' A hidden line gets an empty path, so the mouse handlers cannot pick it.
        If l.Hidden Then
            gp.Reset()
            Exit Sub
        End If

        Dim i As Integer
        Dim Brush As SolidBrush
        Dim rect As RectangleF

        ' A curve line is drawn straight from its Points with its own Pen, not from ReturnPoints.
        ' It is not added to gp, so hit testing keeps whatever the path last held.
        If l.CurveGraph Then
            Dim p() As PointF
            ReDim p(l.Points.Length - 1)
            For i = 0 To l.Points.Length - 1
                p(i) = New PointF(scX(i), scY(l.Points(i)))
            Next
            g.DrawCurve(l.Pen, p)
            Exit Sub
        End If

        Brush = New SolidBrush(Pen.Color)

        gp.Reset()
        ' One label font serves every point of this draw.
        Using f As New Font(FontFamily.GenericMonospace, 7)
            ' Each point becomes a 3x3 square centred on it, followed by a segment to the next
            ' point. Reading index i + 1 means each line needs at least _PointCount ReturnPoints.
            For i = 0 To _PointCount - 2
                ' Draw the point
                rect = New RectangleF(scX(i) - 1, scY(l.ReturnPoints(i)) - 1, 3, 3)
                gp.AddRectangle(rect)

                ' Draw the line to the next point
                gp.AddLine(scX(i), scY(l.ReturnPoints(i)), scX(i + 1), scY(l.ReturnPoints(i + 1)))

                'Draw the label
                If _showLabels Then
                    g.DrawString(l.ReturnPoints(i).ToString, f, Brush, scX(i), scY(l.ReturnPoints(i)))
                End If
            Next
        End Using

        ' Draw the last rectangle
        rect = New RectangleF(scX(_PointCount - 1) - 1, scY(l.ReturnPoints(_PointCount - 1)) - 1, 3, 3)
        gp.AddRectangle(rect)

        If _showLabels Then
            Using f As New Font(FontFamily.GenericSansSerif, 7)
                g.DrawString(l.ReturnPoints(_PointCount - 1).ToString, f, Brush, scX(_PointCount - 1), scY(l.ReturnPoints(_PointCount - 1)))
            End Using
        End If

        ' The dash style is set on the pen that was passed in, so a line's own Pen keeps the style
        ' of its latest draw. System pens such as Pens.Yellow cannot be changed and throw, which
        ' the empty Catch absorbs.
        Try
            If Not Enabled Then
                Pen.DashStyle = DashStyle.Dot
            Else
                Pen.DashStyle = DashStyle.Solid
            End If
        Catch

        End Try


        ' The whole path, squares and segments together, is stroked in one call after the labels
        ' have been drawn.
        g.DrawPath(Pen, gp)
        Brush.Dispose()

    End Sub

    ''' <summary>
    ''' Discards the drawing context and bitmap so that DrawGraph builds them again at the current
    ''' size, then writes the names of enabled lines in their pen colours, stacked downward.
    ''' Example: a 400-pixel-wide bitmap with MoveInBy 100 starts the key at x = 300; any start left
    ''' of or above the border is pulled back to _Border.
    ''' </summary>
    Public Sub DrawKey(ByVal DrawBorder As Boolean, _
                       Optional ByVal MoveInBy As Integer = 100)
        If g IsNot Nothing Then
            g.Dispose()
            g = Nothing
        End If
        If _Graph IsNot Nothing Then
            _Graph.Dispose()
        End If

        _Graph = Nothing
        DrawGraph(DrawBorder)

        Dim y As Integer
        Dim f As Font
        Dim x, yC As Single

        x = _Graph.Width - MoveInBy
        yC = _Graph.Height - MoveInBy

        If x < _Border Then
            x = _Border
        End If

        If yC < _Border Then
            yC = _Border
        End If

        f = New Font(FontFamily.GenericMonospace, 7)
        ' Disabled lines are left out of the key, and each name moves the next one down by one
        ' font height.
        For y = 0 To _GraphData.Count - 1
            If _GraphData(y).Enabled Then
                Using b As New SolidBrush(_GraphData(y).Pen.Color)
                    g.DrawString(_GraphData(y).Name, f, b, x, yC)
                End Using
                yC += f.GetHeight(g)
            End If
        Next

        f.Dispose()
        f = Nothing
    End Sub

    Public Sub DrawGraph(Optional ByVal DrawBorder As Boolean = False)
        Dim i As Integer

        ' Nothing is drawn until GraphData has been set with at least one line, because gp is
        ' allocated only then.
        If _GraphData Is Nothing Then Exit Sub
        If _GraphData.Count = 0 Then Exit Sub
        If gp Is Nothing Then Exit Sub

        Init()
        DrawAxis()

        For i = _GraphData.Count - 1 To 0 Step -1
            If _GraphData(i).Enabled Then
                DrawLine(gp(i), _GraphData(i), _GraphData(i).Pen, True)
            Else
                'Draw the line dotted
                DrawLine(gpOff(i), _GraphData(i), _GraphData(i).Pen, False)
            End If
        Next

        ' If there is a second set of graphdata to draw, draw
        '  it dotted
        If _OtherGraphData IsNot Nothing AndAlso chkShowOther.Checked Then
            For i = _OtherGraphData.Count - 1 To 0 Step -1
                ' Lines of the other collection reuse the gpOff slot with the same index; any
                ' index beyond this collection's line count is skipped. A new Pen is used so that
                ' making it dotted leaves the other collection's pen untouched.
                If i < gpOff.Length Then
                    Dim Pen As New Pen(_OtherGraphData(i).Pen.Color)
                    DrawLine(gpOff(i), _OtherGraphData(i), Pen, False)
                    Pen.Dispose()
                End If
            Next
        End If

        If DrawBorder Then
            g.DrawRectangle(Pens.Black, 0, 0, _Graph.Width - 1, _Graph.Height - 1)
        End If

        If g IsNot Nothing Then
            g.Flush()
        End If

        ' Invalidate raises Paint, which is where the bitmap is put into pctGraph.
        MyBase.Invalidate()

    End Sub

    ''' <summary>
    ''' Builds a straight line from ResetFirst to ResetLast. Example: 10 to 0 over 5 points gives a
    ''' step of 2.5 and the values 10, 7.5, 5, 2.5, 0. With 2 or fewer points it returns Nothing,
    ''' which leads the caller to disable the default-reset menus.
    ''' </summary>
    Private Function CreateResetPoints(ByVal ResetFirst As Single, ByVal ResetLast As Single) As Single()
        ' Create reset points based on A10 data
        Dim i As Integer
        Dim Dist As Single
        Dim Temp() As Single

        If _PointCount > 2 Then
            ReDim Temp(_PointCount - 1)
            Temp(0) = ResetFirst

            Dist = (ResetFirst - ResetLast) / (_PointCount - 1)

            For i = 1 To _PointCount - 2
                Temp(i) = ResetFirst - i * Dist
            Next

            Temp(_PointCount - 1) = ResetLast
            Return Temp
        End If

    End Function

    ''' <summary>
    ''' Turns a mouse x position into the nearest point index. Example: border 5, step 100, x 160
    ''' gives 1.55, which CInt rounds to 2.
    ''' </summary>
    Private Function GetPointX(ByVal MouseX As Double) As Integer
        MouseX -= _Border
        MouseX /= _x_step

        GetPointX = CInt(MouseX)
    End Function

    ''' <summary>
    ''' Inverse of scY, clamped to the range from _Min to _Max. Example: border 5, scale 1, max 100,
    ''' y 55 gives 100 - 50 = 50.
    ''' </summary>
    Private Function GetPointY(ByVal MouseY As Double) As Single
        MouseY -= _Border
        MouseY /= _scale
        Return CSng(Math.Min(Math.Max(_Max - MouseY, _Min), _Max))
    End Function

    Private Function scX(ByVal number As Double) As Single
        scX = CSng(_x_step * number)
        scX += _Border
    End Function

    ''' <summary>
    ''' This reduces to (_Max - number) * _scale + _Border, so _Max maps to the top border and _Min
    ''' to the bottom one. Example: max 100, scale 1, border 5 puts 0 at y = 105.
    ''' </summary>
    Private Function scY(ByVal number As Double) As Single
        scY = CSng(((_Max - _Min) - number + _Min) * _scale)
        scY += _Border
    End Function

#Region "Mouse Events"
    Private Sub Graph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctGraph.MouseMove
        If _GraphData Is Nothing Then Exit Sub

        p.X = e.X
        p.Y = e.Y

        Dim sel As Integer
        Dim i As Integer
        Dim Temp As clsGraphData
        ' While dragging, only the value box follows the mouse height; its ValueChanged handler
        ' writes the point and redraws.
        If _MouseDown Then
            nudValue.Value = CDec(GetPointY(p.Y))
            Exit Sub
        End If

        sel = -1
        i = 0
        ' Only enabled lines are tested, using each line's pen width as the hit width, and the
        ' first hit (the lowest index) wins. The bitmap is not cleared here, so the highlight is
        ' painted over the existing image.
        For Each Temp In _GraphData
            ' If we get here we want to draw the closest
            '  line in yellow
            If Temp.Enabled AndAlso sel = -1 AndAlso _
                gp(i).IsOutlineVisible(p, Temp.Pen) Then
                DrawLine(gp(i), Temp, Pens.Yellow, True)
                Cursor = Cursors.Cross
                sel = i
            End If
            i += 1
        Next

        For i = _GraphData.Count - 1 To 0 Step -1
            If _GraphData(i).Enabled AndAlso i <> sel Then
                DrawLine(gp(i), _GraphData(i), _
                    _GraphData(i).Pen, True)
            End If
        Next

        ' The selected line is drawn again after the others, so its yellow highlight stays on top.
        If sel <> -1 Then
            DrawLine(gp(sel), _GraphData(sel), Pens.Yellow, True)
            ttInfo.SetToolTip(pctGraph, _GraphData(sel).Name)
        Else
            ttInfo.RemoveAll()
        End If

        g.Flush()
        MyBase.Invalidate()

        If sel = -1 Then Cursor = Cursors.Default

    End Sub

    Private Sub Graph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctGraph.MouseDown
        Dim i As Integer
        If _GraphData Is Nothing Then Exit Sub

        Me.Cursor = Cursors.Cross

        p.X = e.X
        p.Y = e.Y

        i = 0
        For Each Temp As clsGraphData In _GraphData
            ' This hit test also includes disabled lines. Any button selects the line, but only
            ' the left button goes on to move the point.
            If gp(i).IsOutlineVisible(p, Temp.Pen) Then
                cboLine.SelectedIndex = i
                If e.Button <> MouseButtons.Left Then
                    Exit For
                End If

                If Temp.Enabled Then
                    DrawLine(gp(i), Temp, Pens.Black, True)
                End If
                ' Setting the point raises nudPoint_ValueChanged, which redraws and loads the
                ' stored value. Setting nudValue then raises nudValue_ValueChanged, which writes
                ' the clicked height into that point.
                nudPoint.Value = GetPointX(p.X) + 1
                Filling = True
                nudValue.Value = CDec(GetPointY(p.Y))
                Filling = False

                _MouseDown = True
                Exit For
            End If
            i += 1
        Next

        g.Flush()
        MyBase.Invalidate()
        ' DoEvents lets the pending paint run before the drag begins.
        Application.DoEvents()
    End Sub

    Private Sub pctGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pctGraph.MouseUp
        If _GraphData Is Nothing Then Exit Sub

        Me.Cursor = Cursors.Default
        ' Commits the text box, including a typed value not yet accepted (held to the range), to
        ' the current point, then reads the stored value back. This runs on every mouse up over
        ' the graph and needs a selected line.
        _GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1) = _
            CSng(nudValue.Value)

        nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))

        ' The drag flag is cleared only after the final redraw.
        DrawGraph()
        _MouseDown = False
    End Sub

#End Region

#Region "Control Events"
    Private Sub ucMultiGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' pnlControls visibility is applied here only when the border is shown; otherwise the
        ' ShowControls setter alone decides it.
        If _showBorder Then
            pctGraph.BorderStyle = BorderStyle.FixedSingle
            pnlControls.Visible = _showControls
        End If
    End Sub

    Private Sub Graph_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The info label is shown instead of the picture until a bitmap exists.
        If Not IsNothing(_Graph) Then
            lblInfo.Visible = False
            pctGraph.Image = _Graph
            pctGraph.Visible = True
        Else
            lblInfo.Visible = True
            pctGraph.Visible = False
        End If
    End Sub

    Private Sub nudPoint_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPoint.ValueChanged
        If _GraphData Is Nothing Then Exit Sub

        Filling = True
        ' The redraw moves the salmon marker first. Errors such as having no line selected, or a
        ' stored value outside nudValue's range, are swallowed.
        Try
            DrawGraph()
            nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value - 1)))
        Catch
        End Try
        Filling = False
    End Sub

    Private Sub nudValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudValue.ValueChanged
        If _GraphData Is Nothing Then Exit Sub

        SetIsDirty = True

        ' Values are stored rounded to one decimal place using Decimal rounding to even, so 12.25
        ' is stored as 12.2. The gp check skips drawing while GraphData has not yet allocated its
        ' paths.
        _GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1) = _
            CSng(Math.Round(nudValue.Value, 1))
        If Not (gp Is Nothing) Then DrawGraph()

    End Sub

    Private Sub ucMultiGraph_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Not g Is Nothing Then
            g.Dispose()
            g = Nothing
        End If

        If Not _Graph Is Nothing Then
            _Graph.Dispose()
            _Graph = Nothing
        End If

        ' The bitmap is dropped first, so DrawGraph → Init rebuilds it at the new size with a
        ' fresh step and scale. A hidden control is only resized, not drawn.
        pctGraph.Height = Height
        pctGraph.Width = Width

        If Not Visible Then
            Return
        End If

        If _showControls Then
            ' When the edit controls are shown, the graph gives up their height plus 5 pixels at
            ' the bottom.
            pctGraph.Height -= pnlEditControls.Height + 5
        End If

        DrawGraph()

        nudValue.Focus()

    End Sub

    Private Sub cboLine_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboLine.DrawItem
        ' Each item is drawn in its line's pen colour. Item indexes match _GraphData because
        ' GraphData adds every line, in order, or throws.
        If _GraphData Is Nothing Or e.Index < 0 Then Exit Sub

        Dim Text As String
        Text = cboLine.Items.Item(e.Index).ToString

        Dim Brush As SolidBrush
        Brush = New SolidBrush(_GraphData(e.Index).Pen.Color)

        e.DrawBackground()

        e.Graphics.DrawString(Text, cboLine.Font, _
                              Brush, (e.Bounds.Left + 2), _
                              e.Bounds.Top + cboLine.Font.Size / 2 - 4)
        e.DrawFocusRectangle()

        Brush.Dispose()
        Brush = Nothing
    End Sub

    Private Sub cboLine_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLine.SelectedIndexChanged
        If _GraphData Is Nothing Then Exit Sub

        Filling = True
        If cboLine.SelectedIndex >= 0 Then
            cboLine.ForeColor = _GraphData(cboLine.SelectedIndex).Pen.Color
            ' If the checked state changes, chkEnabled_CheckedChanged runs, which writes Enabled
            ' back, marks the control dirty, redraws and raises EnableChanged.
            chkEnabled.Checked = _GraphData(cboLine.SelectedIndex).Enabled
            chkHide.Checked = _GraphData(cboLine.SelectedIndex).Hidden
            chkEnabled.Enabled = _GraphData(cboLine.SelectedIndex).CanDisable
            mnuName.Text = _GraphData(cboLine.SelectedIndex).Name

            ' Update the controls
            If nudPoint.Value > 0 Then
                Try
                    nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
                Catch

                End Try
            End If

            ' An Accel of -1 or less leaves the accelerate box unchanged.
            If _GraphData(cboLine.SelectedIndex).Accel > -1 Then
                nudAccelerate.Value = _GraphData(cboLine.SelectedIndex).Accel
            End If
        End If
        Filling = False

        RaiseEvent SelectedIndexChanged(Me, cboLine.SelectedIndex)

        nudValue.Focus()
    End Sub

    Private Sub chkEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnabled.CheckedChanged
        SetIsDirty = True

        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                _GraphData(cboLine.SelectedIndex).Enabled = chkEnabled.Checked
                If Not gp Is Nothing Then
                    ' Emptying the path of a disabled line stops it being picked; DrawGraph then
                    ' draws it dotted into gpOff.
                    If Not chkEnabled.Checked Then
                        gp(cboLine.SelectedIndex).Reset()
                    End If
                End If
            End If
        End If

        pnlEditControls.Enabled = chkEnabled.Checked
        DrawGraph()

        ' EnableChanged is raised even when no line is selected, in which case the index is -1.
        RaiseEvent EnableChanged(cboLine.SelectedIndex, chkEnabled.Checked)
    End Sub

    Private Sub nudAccelerate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAccelerate.ValueChanged
        SetIsDirty = True

        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                ' CInt rounds the box value to a whole number before it is stored.
                _GraphData(cboLine.SelectedIndex).Accel = CInt(nudAccelerate.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Used only as the prefix of the overlay check box text; it must be set before OtherGraphData.
    ''' </summary>
    Private _OtherTitlePrefix As String

    Private Sub chkShowOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowOther.CheckedChanged
        DrawGraph()
    End Sub

    Private Sub chkHide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHide.CheckedChanged
        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                _GraphData(cboLine.SelectedIndex).Hidden = chkHide.Checked
            End If
        End If
        DrawGraph()
    End Sub


#End Region

#Region "Copy/Paste/Revert/Reset"
    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                ' Copies the edited values, not the original Points, into the buffer.
                _GraphData(cboLine.SelectedIndex).ReturnPoints.CopyTo(_CopyArray, 0)

                mnuPaste.Enabled = True
            End If
        End If
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                ' The buffer goes into the line's CopyPoints; the value box is then refreshed from
                ' ReturnPoints.
                _CopyArray.CopyTo(_GraphData(cboLine.SelectedIndex).CopyPoints, 0)

                If nudPoint.Value > 0 Then
                    nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
                End If

                DrawGraph()
                SetIsDirty = True
            End If
        End If
    End Sub

    Private Sub mnuDefaultReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDefaultReset.Click
        Reset()
    End Sub

    Private Sub mnuRevert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRevert.Click
        Revert()
    End Sub

    Private Sub mnuLinear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLinear.Click
        ResetLinear()
    End Sub

    Private Sub mnuVCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVCurve.Click
        ResetVCurve()
    End Sub

    Private Sub mnuFlat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFlat.Click
        ResetFlat()
    End Sub

    Private Sub mnuResetRevert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetRevert.Click
        _ActiveMenu = 0
        Revert()
    End Sub

    Private Sub mnuResetDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetDefault.Click
        _ActiveMenu = 1
        Reset()
    End Sub

    Private Sub mnuResetLinear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetLinear.Click
        _ActiveMenu = 2
        ResetLinear()
    End Sub

    Private Sub mnuResetFlat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetFlat.Click
        _ActiveMenu = 3
        ResetFlat()
    End Sub

    Private Sub mnuResetVCurve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetVCurve.Click
        _ActiveMenu = 4
        ResetVCurve()
    End Sub

    Private Sub tbReset_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbReset.ButtonClick
        Select Case _ActiveMenu
            Case 0
                Me.Revert()
            Case 1
                Me.Reset()
            Case 2
                Me.ResetLinear()
            Case 3
                Me.ResetFlat()
            Case 4
                Me.ResetVCurve()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the line's original Points over its edited ReturnPoints.
    ''' </summary>
    Private Sub Revert()
        If _GraphData Is Nothing Then Exit Sub

        If cboLine.SelectedIndex >= 0 Then
            _GraphData(cboLine.SelectedIndex).Points.CopyTo(_GraphData(cboLine.SelectedIndex).ReturnPoints, 0)
            If nudPoint.Value > 0 Then
                nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
            End If
        End If

        DrawGraph()
        SetIsDirty = True
    End Sub

    Private Sub Reset()
        If _GraphData Is Nothing Then Exit Sub
        If cboLine.SelectedIndex < 0 Then Exit Sub
        ' Does nothing for a line without default reset points.
        If _GraphData(cboLine.SelectedIndex).ResetPoints Is Nothing Then Exit Sub
        _GraphData(cboLine.SelectedIndex).ResetPoints.CopyTo(_GraphData(cboLine.SelectedIndex).ReturnPoints, 0)
        If cboLine.SelectedIndex >= 0 Then
            If nudPoint.Value > 0 Then
                nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
            End If
        End If

        DrawGraph()
        SetIsDirty = True
    End Sub

    Private Sub ResetLinear()
        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                Dim i As Integer
                Dim n As Single

                Dim Dist As Single

                ' Uses the collection's own Min and Max rather than the widened _Min and _Max.
                ' Example: -100 to 100 over 5 points gives a step of 50 and the values -100, -50,
                ' 0, 50, 100.
                Dist = (_GraphData.Max - _GraphData.Min) / (_PointCount - 1)

                For i = 0 To _PointCount - 1
                    n = _GraphData.Min + Dist * i
                    _GraphData(cboLine.SelectedIndex).ReturnPoints(i) = n
                Next

                If nudPoint.Value > 0 Then
                    nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
                End If

                DrawGraph()
                SetIsDirty = True

            End If
        End If

    End Sub

    Private Sub ResetFlat()
        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                For i As Integer = 0 To _PointCount - 1
                    _GraphData(cboLine.SelectedIndex).ReturnPoints(i) = 0
                Next

                If nudPoint.Value > 0 Then
                    ' Setting 0 cannot fall outside nudValue's range, because that range always
                    ' includes 0.
                    nudValue.Value = 0
                End If

                DrawGraph()
                SetIsDirty = True

            End If
        End If
    End Sub

    Private Sub ResetVCurve()
        Dim Dist As Single

        If Not _GraphData Is Nothing Then
            If cboLine.SelectedIndex >= 0 Then
                ' Falls from Max to the middle point, then rises. Example: 5 points from -100 to
                ' 100 give a step of 50 and a middle index of CInt(2) = 2, so the first half is
                ' 100, 50, 0 and then -100 + 50·3 = 50 and -100 + 50·4 = 100 follow.
                Dist = (_GraphData.Max - _GraphData.Min) / (_PointCount - 1)

                For i As Integer = 0 To CInt((_PointCount - 1) / 2)
                    _GraphData(cboLine.SelectedIndex).ReturnPoints(i) = _
                        _GraphData.Max - Dist * i
                Next

                For j As Integer = CInt((_PointCount - 1) / 2) + 1 To _PointCount - 1
                    _GraphData(cboLine.SelectedIndex).ReturnPoints(j) = _
                        _GraphData.Min + Dist * j
                Next

                If nudPoint.Value > 0 Then
                    nudValue.Value = CDec(_GraphData(cboLine.SelectedIndex).ReturnPoints(CInt(nudPoint.Value) - 1))
                End If

                DrawGraph()
                SetIsDirty = True
            End If
        End If
    End Sub
#End Region

End Class
