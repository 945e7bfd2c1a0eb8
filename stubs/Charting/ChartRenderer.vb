' Part of the stand-in for System.Windows.Forms.DataVisualization.Charting (see Chart.vb for why):
' draws a chart's titles, legends, areas, axes and series with System.Drawing, and keeps where it
' put each point, plotting area and zoom-reset button for HitTest and the mouse.
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Stands in for the library's own chart drawing. Render first gives each series its palette
    ''' colour. It then takes space for titles and docked legends and splits what is left between
    ''' areas that place themselves automatically. DrawArea works out each axis' scale from its
    ''' series, sizes the margins from the label text and draws the area, and Render draws legends
    ''' inside an area last. Drawing writes scale ends, view pixels and automatic colours back onto
    ''' the axes and series, so pixel conversions depend on the last render. HitTest then searches
    ''' what was recorded in this order: zoom buttons, then points, then line segments, then
    ''' plotting areas.
    ''' </summary>
    Friend NotInheritable Class ChartRenderer

        ''' <summary>Where the last drawing put things.</summary>
        Friend Class RenderResult
            Friend ReadOnly PointHits As New List(Of PointHit)
            Friend ReadOnly LineHits As New List(Of LineHit)
            Friend ReadOnly PlotAreas As New List(Of KeyValuePair(Of ChartArea, RectangleF))
            Friend ReadOnly ZoomButtons As New List(Of KeyValuePair(Of Axis, RectangleF))

            ''' <summary>
            ''' Only zoom-reset buttons, data points (including points reached along a line) and
            ''' plotting areas are found here. The library's HitTest also reports titles, legend
            ''' items, axes, labels and gridlines, which here give the empty result.
            ''' </summary>
            Friend Function HitTest(x As Integer, y As Integer) As HitTestResult
                Dim r As New HitTestResult()
                For Each zb As KeyValuePair(Of Axis, RectangleF) In ZoomButtons
                    If zb.Value.Contains(x, y) Then
                        r.ChartElementType = ChartElementType.ScrollBarZoomReset
                        r.Axis = zb.Key
                        r.ChartArea = zb.Key.Area
                        Return r
                    End If
                Next
                Dim best As PointHit = Nothing
                Dim bestDistance As Double = Double.MaxValue
                For Each h As PointHit In PointHits
                    If h.Bounds.Contains(x, y) Then
                        Dim dx As Double = h.Bounds.X + h.Bounds.Width / 2 - x, dy As Double = h.Bounds.Y + h.Bounds.Height / 2 - y
                        Dim d As Double = dx * dx + dy * dy
                        If d <= bestDistance Then
                            bestDistance = d
                            best = h
                        End If
                    End If
                Next
                If best Is Nothing Then
                    ' Along a line between two points: the nearer of the two.
                    For Each l As LineHit In LineHits
                        Dim dx As Double = l.P1.X - l.P0.X, dy As Double = l.P1.Y - l.P0.Y
                        Dim len2 As Double = dx * dx + dy * dy
                        Dim t As Double = If(len2 = 0, 0, Math.Max(0, Math.Min(1, ((x - l.P0.X) * dx + (y - l.P0.Y) * dy) / len2)))
                        Dim ex As Double = l.P0.X + t * dx - x, ey As Double = l.P0.Y + t * dy - y
                        Dim d As Double = ex * ex + ey * ey
                        If d <= l.Reach * l.Reach AndAlso d <= bestDistance Then
                            bestDistance = d
                            best = New PointHit() With {.Series = l.Series, .Index = If(t < 0.5, l.Index0, l.Index1), .Area = l.Area}
                        End If
                    Next
                End If
                If best IsNot Nothing Then
                    r.ChartElementType = ChartElementType.DataPoint
                    r.Series = best.Series
                    r.PointIndex = best.Index
                    r.ChartArea = best.Area
                    r.Object = best.Series.Points(best.Index)
                    Return r
                End If
                For Each pa As KeyValuePair(Of ChartArea, RectangleF) In PlotAreas
                    If pa.Value.Contains(x, y) Then
                        r.ChartElementType = ChartElementType.PlottingArea
                        r.ChartArea = pa.Key
                        r.Object = pa.Key
                        Return r
                    End If
                Next
                Return r
            End Function
        End Class

        ''' <summary>A drawn data point and the pixels it covers.</summary>
        Friend Class PointHit
            Friend Series As Series
            Friend Index As Integer
            Friend Area As ChartArea
            Friend Bounds As RectangleF
        End Class

        ''' <summary>A drawn line segment between two points of a series.</summary>
        Friend Class LineHit
            Friend Series As Series
            Friend Index0, Index1 As Integer
            Friend Area As ChartArea
            Friend P0, P1 As PointF
            Friend Reach As Single
        End Class

        Private Sub New()
        End Sub

        ' Colours given in turn to series whose Color is not set.
        Private Shared ReadOnly AutoPalette As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146),
            Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105), Color.FromArgb(255, 227, 130), Color.FromArgb(18, 156, 221),
            Color.FromArgb(202, 107, 75), Color.FromArgb(0, 92, 219), Color.FromArgb(243, 210, 136), Color.FromArgb(80, 99, 129),
            Color.FromArgb(241, 185, 168), Color.FromArgb(224, 131, 10), Color.FromArgb(120, 147, 190)}

        Private Const Gap As Single = 4

        ''' <summary>Draws the chart into bounds and returns where things went.</summary>
        Friend Shared Function Render(chart As Chart, g As Graphics, bounds As Rectangle) As RenderResult
            Dim result As New RenderResult()
            g.SmoothingMode = If((chart.AntiAliasing And AntiAliasingStyles.Graphics) <> 0, SmoothingMode.AntiAlias, SmoothingMode.None)
            g.TextRenderingHint = If((chart.AntiAliasing And AntiAliasingStyles.Text) <> 0, Drawing.Text.TextRenderingHint.AntiAliasGridFit, Drawing.Text.TextRenderingHint.SystemDefault)

            Dim back As Color = chart.BackColor
            If back.IsEmpty OrElse back.A = 0 Then back = Color.White
            FillBack(g, bounds, back, chart.BackSecondaryColor, chart.BackGradientStyle)
            Using pen As Pen = MakePen(chart.BorderlineColor, chart.BorderlineWidth, chart.BorderlineDashStyle)
                If pen IsNot Nothing Then g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
            End Using

            Dim inner As New RectangleF(bounds.X + 5, bounds.Y + 5, bounds.Width - 10, bounds.Height - 10)
            If inner.Width < 10 OrElse inner.Height < 10 Then Return result

            Dim n As Integer = 0
            For Each s As Series In chart.Series
                s.AutoColor = If(chart.PaletteCustomColors IsNot Nothing AndAlso chart.PaletteCustomColors.Length > 0,
                                 chart.PaletteCustomColors(n Mod chart.PaletteCustomColors.Length), AutoPalette(n Mod AutoPalette.Length))
                n += 1
            Next

            For Each t As Title In chart.Titles
                If t.Visible AndAlso t.Text.Length > 0 Then inner = DrawTitle(g, t, inner)
            Next

            Dim inside As New List(Of Legend)
            For Each lg As Legend In chart.Legends
                If Not lg.Enabled Then Continue For
                Dim items As List(Of Series) = LegendItems(chart, lg)
                If items.Count = 0 Then Continue For
                If lg.InsideChartArea.Length > 0 AndAlso chart.ChartAreas.IndexOf(lg.InsideChartArea) >= 0 Then
                    inside.Add(lg)
                ElseIf Not lg.Position.Auto Then
                    DrawLegend(g, lg, items, lg.Position.ToRectangle(bounds))
                Else
                    inner = PlaceLegend(g, lg, items, inner, True)
                End If
            Next

            Dim areas As List(Of ChartArea) = chart.ChartAreas.Where(Function(a) a.Visible).ToList()
            Dim autoCount As Integer = areas.Where(Function(a) a.Position.Auto).Count()
            Dim slot As Integer = 0
            Dim rects As New Dictionary(Of ChartArea, RectangleF)
            For Each a As ChartArea In areas
                If a.Position.Auto Then
                    Dim h As Single = inner.Height / autoCount
                    rects(a) = New RectangleF(inner.X, inner.Y + h * slot, inner.Width, h)
                    slot += 1
                Else
                    rects(a) = a.Position.ToRectangle(bounds)
                End If
            Next
            Dim aligned As Dictionary(Of ChartArea, RectangleF) = AlignedPlots(chart, areas, rects)
            For Each a As ChartArea In areas
                Dim forced As RectangleF = Nothing
                aligned.TryGetValue(a, forced)
                DrawArea(g, chart, a, rects(a), result, forced)
            Next

            For Each lg As Legend In inside
                Dim plot As RectangleF = result.PlotAreas.Where(Function(kv) kv.Key.Name = lg.InsideChartArea).Select(Function(kv) kv.Value).FirstOrDefault()
                If plot.Width > 0 Then
                    plot.Inflate(-Gap, -Gap)
                    PlaceLegend(g, lg, LegendItems(chart, lg), plot, False)
                End If
            Next
            Return result
        End Function

#Region "Titles and legends"

        Private Shared Function HorizontalAlignment(a As ContentAlignment) As StringAlignment
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : Return StringAlignment.Near
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : Return StringAlignment.Far
                Case Else : Return StringAlignment.Center
            End Select
        End Function

        ''' <summary>Draws a title at its docking side of the free space and returns the space left.</summary>
        Private Shared Function DrawTitle(g As Graphics, t As Title, free As RectangleF) As RectangleF
            Dim vertical As Boolean = t.Docking = Docking.Left OrElse t.Docking = Docking.Right
            Dim size As SizeF = g.MeasureString(t.Text, t.Font, CInt(If(vertical, free.Height, free.Width)))
            Dim rect As RectangleF
            Select Case t.Docking
                Case Docking.Bottom
                    rect = New RectangleF(free.X, free.Bottom - size.Height, free.Width, size.Height)
                    free.Height -= size.Height + Gap
                Case Docking.Left
                    rect = New RectangleF(free.X, free.Y, size.Height, free.Height)
                    free.X += size.Height + Gap : free.Width -= size.Height + Gap
                Case Docking.Right
                    rect = New RectangleF(free.Right - size.Height, free.Y, size.Height, free.Height)
                    free.Width -= size.Height + Gap
                Case Else
                    rect = New RectangleF(free.X, free.Y, free.Width, size.Height)
                    free.Y += size.Height + Gap : free.Height -= size.Height + Gap
            End Select
            FillBack(g, rect, t.BackColor, t.BackSecondaryColor, t.BackGradientStyle)
            Using pen As Pen = MakePen(t.BorderColor, t.BorderWidth, t.BorderDashStyle)
                If pen IsNot Nothing Then g.DrawRectangle(pen, rect.X, rect.Y, rect.Width, rect.Height)
            End Using
            Using sf As New StringFormat() With {.Alignment = HorizontalAlignment(t.Alignment), .LineAlignment = StringAlignment.Center}, b As New SolidBrush(t.ForeColor)
                If vertical Then
                    DrawRotated(g, t.Text, t.Font, b, rect, If(t.Docking = Docking.Left, -90, 90), sf)
                Else
                    g.DrawString(t.Text, t.Font, b, rect, sf)
                End If
            End Using
            Return free
        End Function

        ''' <summary>Draws text turned by angle (90 or -90) centred in rect.</summary>
        Private Shared Sub DrawRotated(g As Graphics, text As String, font As Font, brush As Brush, rect As RectangleF, angle As Single, sf As StringFormat)
            Dim state As GraphicsState = g.Save()
            g.TranslateTransform(rect.X + rect.Width / 2, rect.Y + rect.Height / 2)
            g.RotateTransform(angle)
            g.DrawString(text, font, brush, New RectangleF(-rect.Height / 2, -rect.Width / 2, rect.Height, rect.Width), sf)
            g.Restore(state)
        End Sub

        ''' <summary>The series a legend lists: those that name it, and those naming no legend when it is the first.</summary>
        Private Shared Function LegendItems(chart As Chart, lg As Legend) As List(Of Series)
            Dim items As New List(Of Series)
            For Each s As Series In chart.Series
                If Not s.Enabled OrElse Not s.IsVisibleInLegend Then Continue For
                Dim target As String = s.Legend
                If target.Length = 0 OrElse chart.Legends.IndexOf(target) < 0 Then target = chart.Legends(0).Name
                If target = lg.Name Then items.Add(s)
            Next
            Return items
        End Function

        Private Shared Function LegendText(s As Series) As String
            Return If(s.LegendText.Length > 0, s.LegendText, s.Name)
        End Function

        Private Shared Function IsLegendVertical(lg As Legend) As Boolean
            If lg.LegendStyle = LegendStyle.Column Then Return True
            If lg.LegendStyle = LegendStyle.Row Then Return False
            Return lg.Docking = Docking.Left OrElse lg.Docking = Docking.Right
        End Function

        Private Const SymbolWidth As Single = 28

        ''' <summary>Sizes a legend to its items, puts it at its docking side of the space and, when reserve is set, returns the space left.</summary>
        Private Shared Function PlaceLegend(g As Graphics, lg As Legend, items As List(Of Series), free As RectangleF, reserve As Boolean) As RectangleF
            Dim lineH As Single = lg.Font.GetHeight(g) + 4
            Dim widths As List(Of Single) = items.Select(Function(s) SymbolWidth + 12 + g.MeasureString(LegendText(s), lg.Font).Width).ToList()
            If lg.IsEquallySpacedItems AndAlso widths.Count > 0 Then
                Dim m As Single = widths.Max()
                widths = widths.Select(Function(w) m).ToList()
            End If
            Dim titleH As Single = If(lg.Title.Length > 0, lg.TitleFont.GetHeight(g) + 4, 0)
            Dim wd, ht As Single
            If IsLegendVertical(lg) Then
                wd = Math.Min(widths.Max() + 8, free.Width * 0.6F)
                ht = Math.Min(items.Count * lineH + 8 + titleH, free.Height)
            Else
                Dim maxW As Single = free.Width
                Dim rows As Integer = 1
                Dim x As Single = 4, widest As Single = 0
                For Each iw As Single In widths
                    If x + iw > maxW - 4 AndAlso x > 4 Then
                        rows += 1
                        x = 4
                    End If
                    x += iw
                    widest = Math.Max(widest, x)
                Next
                wd = Math.Min(widest + 4, maxW)
                ht = Math.Min(rows * lineH + 8 + titleH, free.Height * 0.6F)
            End If
            Dim rect As RectangleF
            Select Case lg.Docking
                Case Docking.Left
                    rect = New RectangleF(free.X, Align(free.Y, free.Height, ht, lg.Alignment), wd, ht)
                    If reserve Then free.X += wd + Gap : free.Width -= wd + Gap
                Case Docking.Top
                    rect = New RectangleF(Align(free.X, free.Width, wd, lg.Alignment), free.Y, wd, ht)
                    If reserve Then free.Y += ht + Gap : free.Height -= ht + Gap
                Case Docking.Bottom
                    rect = New RectangleF(Align(free.X, free.Width, wd, lg.Alignment), free.Bottom - ht, wd, ht)
                    If reserve Then free.Height -= ht + Gap
                Case Else
                    rect = New RectangleF(free.Right - wd, Align(free.Y, free.Height, ht, lg.Alignment), wd, ht)
                    If reserve Then free.Width -= wd + Gap
            End Select
            DrawLegend(g, lg, items, rect)
            Return free
        End Function

        Private Shared Function Align(start As Single, length As Single, size As Single, a As StringAlignment) As Single
            Select Case a
                Case StringAlignment.Center : Return start + (length - size) / 2
                Case StringAlignment.Far : Return start + length - size
                Case Else : Return start
            End Select
        End Function

        ''' <summary>Draws a legend's box and its items (symbol and text) in rect.</summary>
        Private Shared Sub DrawLegend(g As Graphics, lg As Legend, items As List(Of Series), rect As RectangleF)
            If lg.ShadowOffset > 0 Then
                Using b As New SolidBrush(lg.ShadowColor)
                    g.FillRectangle(b, rect.X + lg.ShadowOffset, rect.Y + lg.ShadowOffset, rect.Width, rect.Height)
                End Using
            End If
            FillBack(g, rect, lg.BackColor, lg.BackSecondaryColor, lg.BackGradientStyle)
            If Not lg.BorderColor.IsEmpty Then
                Using pen As Pen = MakePen(lg.BorderColor, lg.BorderWidth, lg.BorderDashStyle)
                    If pen IsNot Nothing Then g.DrawRectangle(pen, rect.X, rect.Y, rect.Width, rect.Height)
                End Using
            End If
            Dim state As GraphicsState = g.Save()
            g.SetClip(rect)
            Dim lineH As Single = lg.Font.GetHeight(g) + 4
            Dim y As Single = rect.Y + 4, x As Single = rect.X + 4
            If lg.Title.Length > 0 Then
                Using b As New SolidBrush(lg.TitleForeColor), sf As New StringFormat() With {.Alignment = StringAlignment.Center}
                    g.DrawString(lg.Title, lg.TitleFont, b, New RectangleF(rect.X, y, rect.Width, lg.TitleFont.GetHeight(g) + 2), sf)
                End Using
                y += lg.TitleFont.GetHeight(g) + 4
            End If
            Dim vertical As Boolean = IsLegendVertical(lg)
            Dim equalW As Single = 0
            If lg.IsEquallySpacedItems Then equalW = items.Max(Function(s) SymbolWidth + 12 + g.MeasureString(LegendText(s), lg.Font).Width)
            Using tb As New SolidBrush(lg.ForeColor)
                For Each s As Series In items
                    Dim text As String = LegendText(s)
                    Dim iw As Single = If(equalW > 0, equalW, SymbolWidth + 12 + g.MeasureString(text, lg.Font).Width)
                    If Not vertical AndAlso x + iw > rect.Right - 4 AndAlso x > rect.X + 4 Then
                        x = rect.X + 4
                        y += lineH
                    End If
                    DrawLegendSymbol(g, s, New RectangleF(x, y + 2, SymbolWidth, lineH - 4))
                    g.DrawString(text, lg.Font, tb, x + SymbolWidth + 4, y + 2)
                    If vertical Then y += lineH Else x += iw
                Next
            End Using
            g.Restore(state)
        End Sub

        Private Shared Function IsLineType(t As SeriesChartType) As Boolean
            Return t = SeriesChartType.Line OrElse t = SeriesChartType.FastLine OrElse t = SeriesChartType.Spline OrElse t = SeriesChartType.StepLine OrElse
                   t = SeriesChartType.Polar
        End Function

        Private Shared Function IsPointType(t As SeriesChartType) As Boolean
            Return t = SeriesChartType.Point OrElse t = SeriesChartType.FastPoint OrElse t = SeriesChartType.Bubble
        End Function

        Private Shared Function IsAreaType(t As SeriesChartType) As Boolean
            Return t = SeriesChartType.Area OrElse t = SeriesChartType.SplineArea OrElse t = SeriesChartType.StackedArea OrElse t = SeriesChartType.StackedArea100
        End Function

        Private Shared Function SeriesColor(s As Series) As Color
            Return If(s.Color.IsEmpty, s.AutoColor, s.Color)
        End Function

        Private Shared Sub DrawLegendSymbol(g As Graphics, s As Series, r As RectangleF)
            Dim c As Color = SeriesColor(s)
            Dim cy As Single = r.Y + r.Height / 2
            If IsLineType(s.ChartType) Then
                Using pen As Pen = MakePen(c, Math.Max(1, Math.Min(s.BorderWidth, 4)), s.BorderDashStyle)
                    If pen IsNot Nothing Then g.DrawLine(pen, r.X, cy, r.Right, cy)
                End Using
                If s.MarkerStyle <> MarkerStyle.None Then DrawMarker(g, s.MarkerStyle, r.X + r.Width / 2, cy, Math.Min(s.MarkerSize, CInt(r.Height)), MarkerFill(s, c), MarkerEdge(s, c))
            ElseIf IsPointType(s.ChartType) Then
                DrawMarker(g, If(s.MarkerStyle = MarkerStyle.None, MarkerStyle.Circle, s.MarkerStyle), r.X + r.Width / 2, cy, Math.Min(Math.Max(s.MarkerSize, 5), CInt(r.Height)), MarkerFill(s, c), MarkerEdge(s, c))
            Else
                Using b As New SolidBrush(c)
                    g.FillRectangle(b, r.X + 4, r.Y, r.Width - 8, r.Height)
                End Using
            End If
        End Sub

        Private Shared Function MarkerFill(p As DataPointCustomProperties, lineColor As Color) As Color
            Return If(p.MarkerColor.IsEmpty, lineColor, p.MarkerColor)
        End Function

        Private Shared Function MarkerEdge(p As DataPointCustomProperties, lineColor As Color) As Color
            Return If(p.MarkerBorderColor.IsEmpty, MarkerFill(p, lineColor), p.MarkerBorderColor)
        End Function

#End Region

#Region "Scales"

        ''' <summary>Whether a series is placed by point number (set so, or all its X values are 0) rather than by X value.</summary>
        Private Shared Function IsIndexed(s As Series) As Boolean
            If s.IsXValueIndexed Then Return True
            If s.Points.Count = 0 Then Return False
            For Each p As DataPoint In s.Points
                If p.XValue <> 0 Then Return False
            Next
            Return True
        End Function

        Private Shared Function PointX(s As Series, indexed As Boolean, i As Integer) As Double
            Return If(indexed, i + 1, s.Points(i).XValue)
        End Function

        Private Shared Function PointY(p As DataPoint) As Double
            If p.IsEmpty OrElse p.YValues Is Nothing OrElse p.YValues.Length = 0 Then Return Double.NaN
            Return p.YValues(0)
        End Function

        Private Shared Function IsDateType(t As ChartValueType) As Boolean
            Return t = ChartValueType.Date OrElse t = ChartValueType.DateTime OrElse t = ChartValueType.Time OrElse t = ChartValueType.DateTimeOffset
        End Function

        ''' <summary>A step of 1, 2 or 5 times a power of ten near raw.</summary>
        Private Shared Function NiceInterval(raw As Double) As Double
            If raw <= 0 OrElse Double.IsNaN(raw) OrElse Double.IsInfinity(raw) Then Return 1
            Dim e As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f As Double = raw / e
            If f <= 1 Then Return e
            If f <= 2 Then Return 2 * e
            If f <= 5 Then Return 5 * e
            Return 10 * e
        End Function

        ''' <summary>Works out an axis' scale (ends and interval) from its data range and its set values.</summary>
        Private Shared Sub ComputeScale(ax As Axis, data As Extent, isDate As Boolean, pad As Double, length As Single)
            ax.IsDateScale = isDate
            ax.DateStepMonths = 0
            Dim setMin As Double = ax.MinimumSet, setMax As Double = ax.MaximumSet
            Dim target As Double = If(ax.IntervalAutoMode = IntervalAutoMode.VariableCount, Math.Max(2, length / 70), 5)

            If ax.IsLogarithmic Then
                Dim b As Double = If(ax.LogarithmBase > 1, ax.LogarithmBase, 10)
                Dim dMin As Double = If(data.HasPositive, data.MinPositive, 1)
                Dim dMax As Double = If(data.HasPositive, data.Max, b)
                Dim lo As Double = If(Double.IsNaN(setMin) OrElse setMin <= 0, Math.Floor(Math.Log(dMin, b) + 0.000000001), Math.Log(setMin, b))
                Dim hi As Double = If(Double.IsNaN(setMax) OrElse setMax <= 0, Math.Ceiling(Math.Log(dMax, b) - 0.000000001), Math.Log(setMax, b))
                If hi <= lo Then hi = lo + 1
                ax.ScaleMinimum = Math.Pow(b, lo)
                ax.ScaleMaximum = Math.Pow(b, hi)
                ax.ScaleInterval = If(ax.Interval > 0, ax.Interval, Math.Max(1, Math.Ceiling((hi - lo) / 10)))
                Return
            End If

            Dim mn As Double = data.Min, mx As Double = data.Max
            If data.HasAny Then
                mn -= pad : mx += pad
            Else
                mn = If(Double.IsNaN(setMin), 0, setMin)
                mx = If(Double.IsNaN(setMax), mn + If(isDate, 30, 100), setMax)
            End If
            If ax.IsStartedFromZero AndAlso Not isDate Then
                If mn > 0 Then mn = 0
                If mx < 0 Then mx = 0
            End If
            If Not Double.IsNaN(setMin) Then mn = setMin
            If Not Double.IsNaN(setMax) Then mx = setMax
            If mx < mn Then
                Dim t As Double = mn : mn = mx : mx = t
            End If
            If mx = mn Then
                Dim d As Double = If(mn = 0, 1, Math.Abs(mn) * 0.1)
                If Double.IsNaN(setMax) Then mx = mn + d Else mn = mx - d
            End If

            If isDate Then
                ComputeDateScale(ax, mn, mx, Double.IsNaN(setMin), Double.IsNaN(setMax), target)
                Return
            End If

            Dim interval As Double = If(ax.Interval > 0, ax.Interval, NiceInterval((mx - mn) / target))
            If (mx - mn) / interval > 1000 Then interval = NiceInterval((mx - mn) / target)
            If Double.IsNaN(setMin) Then mn = Math.Floor(mn / interval + 0.000000001) * interval
            If Double.IsNaN(setMax) Then mx = Math.Ceiling(mx / interval - 0.000000001) * interval
            If mx <= mn Then mx = mn + interval
            ax.ScaleMinimum = mn
            ax.ScaleMaximum = mx
            ax.ScaleInterval = interval
        End Sub

        ''' <summary>A date scale (values are OLE automation dates): steps of days or of whole months.</summary>
        Private Shared Sub ComputeDateScale(ax As Axis, mn As Double, mx As Double, autoMin As Boolean, autoMax As Boolean, target As Double)
            Dim span As Double = mx - mn
            Dim months As Integer = 0
            Dim days As Double = 0
            Dim n As Integer = CInt(Math.Max(1, ax.Interval))
            Select Case ax.IntervalType
                Case DateTimeIntervalType.Months : months = n
                Case DateTimeIntervalType.Years : months = 12 * n
                Case DateTimeIntervalType.Weeks : days = 7 * n
                Case DateTimeIntervalType.Days : days = n
                Case Else
                    AutoDateStep(span, target, months, days)
            End Select
            If months > 0 Then
                If autoMin Then
                    Dim d As Date = Date.FromOADate(mn)
                    Dim first As New Date(d.Year, d.Month, 1)
                    If months Mod 12 = 0 Then first = New Date(d.Year, 1, 1)
                    mn = first.ToOADate()
                End If
                If autoMax Then
                    Dim d As Date = Date.FromOADate(mx)
                    Dim last As New Date(d.Year, d.Month, 1)
                    If last.ToOADate() < mx Then last = last.AddMonths(1)
                    If months Mod 12 = 0 AndAlso last.Month <> 1 Then last = New Date(last.Year + 1, 1, 1)
                    mx = last.ToOADate()
                End If
                ax.DateStepMonths = months
                ax.ScaleInterval = months * 30.44
            Else
                If autoMin Then mn = Math.Floor(mn)
                If autoMax Then mx = Math.Ceiling(mx)
                ax.ScaleInterval = days
            End If
            If mx <= mn Then mx = mn + 1
            ax.ScaleMinimum = mn
            ax.ScaleMaximum = mx
        End Sub

        ''' <summary>A step of whole months (spans over two months) or of days that gives about target steps over span days.</summary>
        Private Shared Sub AutoDateStep(span As Double, target As Double, ByRef months As Integer, ByRef days As Double)
            months = 0 : days = 0
            If span > 62 Then
                For Each m As Integer In {1, 2, 3, 6, 12, 24, 60, 120, 240, 600, 1200}
                    months = m
                    If span / (m * 30.44) <= target + 2 Then Exit For
                Next
            Else
                For Each d As Double In {1, 2, 7, 14, 31}
                    days = d
                    If span / d <= target + 2 Then Exit For
                Next
            End If
        End Sub

        ''' <summary>The values at which an axis has grid lines, ticks or labels, inside its view.</summary>
        Private Shared Function TickValues(ax As Axis, ownInterval As Double) As List(Of Double)
            Dim list As New List(Of Double)
            Dim lo As Double = ax.ViewLow, hi As Double = ax.ViewHigh
            If hi < lo Then
                Dim t As Double = lo : lo = hi : hi = t
            End If
            If ax.IsLogarithmic Then
                Dim b As Double = If(ax.LogarithmBase > 1, ax.LogarithmBase, 10)
                Dim stepLog As Double = If(ownInterval > 0, ownInterval, ax.ScaleInterval)
                If stepLog <= 0 Then stepLog = 1
                If lo <= 0 Then lo = ax.ScaleMinimum
                Dim k As Double = Math.Ceiling(Math.Log(lo, b) - 0.000000001)
                While k <= Math.Log(hi, b) + 0.000000001 AndAlso list.Count < 200
                    list.Add(Math.Pow(b, k))
                    k += stepLog
                End While
                Return list
            End If
            Dim stepMonths As Integer = ax.DateStepMonths
            Dim zoomDays As Double = 0
            If ax.IsDateScale AndAlso ax.ScaleView.IsZoomed AndAlso ax.Interval <= 0 AndAlso ownInterval <= 0 Then AutoDateStep(hi - lo, 5, stepMonths, zoomDays)
            If ax.IsDateScale AndAlso stepMonths > 0 AndAlso ownInterval <= 0 Then
                Dim d As Date = Date.FromOADate(lo)
                Dim m As New Date(d.Year, d.Month, 1)
                If m.ToOADate() < lo - 0.000001 Then m = m.AddMonths(1)
                While m.ToOADate() <= hi + 0.000001 AndAlso list.Count < 500
                    list.Add(m.ToOADate())
                    m = m.AddMonths(stepMonths)
                End While
                Return list
            End If
            Dim interval As Double = If(ownInterval > 0, ownInterval, ax.ScaleInterval)
            If ax.ScaleView.IsZoomed AndAlso ax.Interval <= 0 AndAlso ownInterval <= 0 Then interval = If(zoomDays > 0, zoomDays, NiceInterval((hi - lo) / 5))
            If interval <= 0 OrElse (hi - lo) / interval > 500 Then interval = NiceInterval((hi - lo) / 5)
            Dim offset As Double = ax.IntervalOffset
            Dim v As Double = Math.Ceiling((lo - offset) / interval - 0.000000001) * interval + offset
            While v <= hi + interval * 0.000000001 AndAlso list.Count < 500
                list.Add(If(Math.Abs(v) < interval * 0.000000001, 0, v))
                v += interval
            End While
            Return list
        End Function

        ''' <summary>An axis label for a value, written with the axis' label format.</summary>
        Private Shared Function FormatValue(ax As Axis, v As Double) As String
            Dim fmt As String = If(ax.LabelStyle.Format, "")
            Try
                If ax.IsDateScale Then Return Date.FromOADate(v).ToString(If(fmt.Length > 0, fmt, "d"))
                v = Double.Parse(v.ToString("G12", Globalization.CultureInfo.InvariantCulture), Globalization.CultureInfo.InvariantCulture)
                If fmt.Length = 0 Then Return v.ToString()
                If fmt.Contains("{") Then Return String.Format(fmt, v)
                Return v.ToString(fmt)
            Catch ex As FormatException
                Return v.ToString()
            Catch ex As ArgumentException
                Return v.ToString()
            End Try
        End Function

        ''' <summary>The lowest and highest of a set of values.</summary>
        Private Class Extent
            Friend Min As Double = Double.MaxValue
            Friend Max As Double = Double.MinValue
            Friend MinPositive As Double = Double.MaxValue
            Friend HasAny As Boolean
            Friend HasPositive As Boolean

            Friend Sub Add(v As Double)
                If Double.IsNaN(v) OrElse Double.IsInfinity(v) Then Return
                HasAny = True
                If v < Min Then Min = v
                If v > Max Then Max = v
                If v > 0 Then
                    HasPositive = True
                    If v < MinPositive Then MinPositive = v
                End If
            End Sub

            Friend Sub Add(other As Extent)
                If other.HasAny Then
                    Add(other.Min)
                    Add(other.Max)
                End If
                If other.HasPositive Then Add(other.MinPositive)
            End Sub
        End Class

#End Region

#Region "Chart areas"

        Private Shared Function XAxisOf(a As ChartArea, s As Series) As Axis
            Return If(s.XAxisType = AxisType.Secondary, a.AxisX2, a.AxisX)
        End Function

        Private Shared Function YAxisOf(a As ChartArea, s As Series) As Axis
            Return If(s.YAxisType = AxisType.Secondary, a.AxisY2, a.AxisY)
        End Function

        Private Shared Function IsColumnType(t As SeriesChartType) As Boolean
            Return t = SeriesChartType.Column OrElse t = SeriesChartType.StackedColumn OrElse t = SeriesChartType.StackedColumn100 OrElse
                   t = SeriesChartType.Bar OrElse t = SeriesChartType.StackedBar OrElse t = SeriesChartType.StackedBar100
        End Function

        ''' <summary>The area another area aligns with (AlignWithChartArea), or Nothing.</summary>
        Friend Shared Function AlignTarget(chart As Chart, a As ChartArea) As ChartArea
            If String.IsNullOrEmpty(a.AlignWithChartArea) OrElse a.AlignWithChartArea = a.Name Then Return Nothing
            Return chart.ChartAreas.FindByName(a.AlignWithChartArea)
        End Function

        ''' <summary>
        ''' Plot rectangles of areas that align their plots with another area: side by side (Horizontal)
        ''' they share the top and bottom of their plots, one above the other (Vertical) the left and right.
        ''' Each area's own plot is found first by drawing on a scratch surface.
        ''' </summary>
        Private Shared Function AlignedPlots(chart As Chart, areas As List(Of ChartArea), rects As Dictionary(Of ChartArea, RectangleF)) As Dictionary(Of ChartArea, RectangleF)
            Dim forced As New Dictionary(Of ChartArea, RectangleF)
            Dim pairs As List(Of ChartArea) = areas.Where(Function(a) (a.AlignmentStyle And AreaAlignmentStyles.PlotPosition) <> 0 AndAlso
                                                                     AlignTarget(chart, a) IsNot Nothing AndAlso rects.ContainsKey(AlignTarget(chart, a))).ToList()
            If pairs.Count = 0 Then Return forced
            Dim own As New RenderResult()
            Using bmp As New Bitmap(1, 1), sg As Graphics = Graphics.FromImage(bmp)
                For Each a As ChartArea In areas
                    DrawArea(sg, chart, a, rects(a), own, Nothing)
                Next
            End Using
            Dim natural As Dictionary(Of ChartArea, RectangleF) = own.PlotAreas.ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value)
            For Each a As ChartArea In pairs
                Dim b As ChartArea = AlignTarget(chart, a)
                Dim pa As RectangleF = If(forced.ContainsKey(a), forced(a), natural(a))
                Dim pb As RectangleF = If(forced.ContainsKey(b), forced(b), natural(b))
                If (a.AlignmentOrientation And AreaAlignmentOrientations.Horizontal) <> 0 Then
                    Dim top As Single = Math.Max(pa.Top, pb.Top), bottom As Single = Math.Min(pa.Bottom, pb.Bottom)
                    If bottom > top Then
                        pa = New RectangleF(pa.X, top, pa.Width, bottom - top)
                        pb = New RectangleF(pb.X, top, pb.Width, bottom - top)
                    End If
                End If
                If (a.AlignmentOrientation And AreaAlignmentOrientations.Vertical) <> 0 Then
                    Dim left As Single = Math.Max(pa.Left, pb.Left), right As Single = Math.Min(pa.Right, pb.Right)
                    If right > left Then
                        pa = New RectangleF(left, pa.Y, right - left, pa.Height)
                        pb = New RectangleF(left, pb.Y, right - left, pb.Height)
                    End If
                End If
                forced(a) = pa
                forced(b) = pb
            Next
            Return forced
        End Function

        ''' <summary>Draws one chart area in rect: background, grid, series, axes, cursors. A forced plot rectangle (from alignment) replaces the area's own.</summary>
        Private Shared Sub DrawArea(g As Graphics, chart As Chart, a As ChartArea, rect As RectangleF, result As RenderResult, forced As RectangleF)
            Dim firstArea As String = If(chart.ChartAreas.Count > 0, chart.ChartAreas(0).Name, "")
            Dim series As List(Of Series) = chart.Series.Where(Function(s) s.Enabled AndAlso
                If(s.ChartArea.Length = 0 OrElse chart.ChartAreas.IndexOf(s.ChartArea) < 0, firstArea, s.ChartArea) = a.Name).ToList()
            If series.Any(Function(s) s.ChartType = SeriesChartType.Radar) Then
                DrawRadarArea(g, a, rect, series, result)
                Return
            End If
            Dim indexed As Dictionary(Of Series, Boolean) = series.ToDictionary(Function(s) s, Function(s) IsIndexed(s))

            ' Data ranges per axis.
            Dim ext As New Dictionary(Of Axis, Extent)
            Dim isDate As New Dictionary(Of Axis, Boolean)
            For Each ax As Axis In a.Axes
                ext(ax) = New Extent()
                isDate(ax) = False
            Next
            Dim columnSeries As New List(Of Series)
            Dim xLabels As New Dictionary(Of Axis, SortedDictionary(Of Double, String))
            For Each s As Series In series
                Dim ax As Axis = XAxisOf(a, s), ay As Axis = YAxisOf(a, s)
                If IsColumnType(s.ChartType) Then columnSeries.Add(s)
                If IsDateType(s.XValueType) Then isDate(ax) = True
                If IsDateType(s.YValueType) Then isDate(ay) = True
                For i As Integer = 0 To s.Points.Count - 1
                    Dim p As DataPoint = s.Points(i)
                    Dim y As Double = PointY(p)
                    If Double.IsNaN(y) Then Continue For
                    Dim x As Double = PointX(s, indexed(s), i)
                    ext(ax).Add(x)
                    ext(ay).Add(y)
                    If p.AxisLabel.Length > 0 Then
                        If Not xLabels.ContainsKey(ax) Then xLabels(ax) = New SortedDictionary(Of Double, String)
                        xLabels(ax)(x) = p.AxisLabel
                    End If
                Next
            Next

            ' The closest spacing of column X values: half of it pads the scale so the end columns fit.
            Dim columnSpacing As Double = 0
            If columnSeries.Count > 0 Then
                Dim xs As List(Of Double) = columnSeries.SelectMany(Function(s) Enumerable.Range(0, s.Points.Count).Select(Function(i) PointX(s, indexed(s), i))).Distinct().OrderBy(Function(v) v).ToList()
                columnSpacing = 1
                If xs.Count > 1 Then columnSpacing = Enumerable.Range(1, xs.Count - 1).Select(Function(i) xs(i) - xs(i - 1)).Where(Function(d) d > 0).DefaultIfEmpty(1).Min()
            End If

            Dim usesX As Boolean = series.Any(Function(s) s.XAxisType = AxisType.Primary), usesX2 As Boolean = series.Any(Function(s) s.XAxisType = AxisType.Secondary)
            Dim usesY As Boolean = series.Any(Function(s) s.YAxisType = AxisType.Primary), usesY2 As Boolean = series.Any(Function(s) s.YAxisType = AxisType.Secondary)
            a.AxisX.IsShown = a.AxisX.Enabled = AxisEnabled.True OrElse (a.AxisX.Enabled = AxisEnabled.Auto AndAlso (usesX OrElse Not usesX2))
            a.AxisY.IsShown = a.AxisY.Enabled = AxisEnabled.True OrElse (a.AxisY.Enabled = AxisEnabled.Auto AndAlso (usesY OrElse Not usesY2))
            a.AxisX2.IsShown = a.AxisX2.Enabled = AxisEnabled.True OrElse (a.AxisX2.Enabled = AxisEnabled.Auto AndAlso usesX2)
            a.AxisY2.IsShown = a.AxisY2.Enabled = AxisEnabled.True OrElse (a.AxisY2.Enabled = AxisEnabled.Auto AndAlso usesY2)

            ' An axis with no series of its own takes its partner's range.
            For Each pair As Axis() In {New Axis() {a.AxisX, a.AxisX2}, New Axis() {a.AxisY, a.AxisY2}}
                For k As Integer = 0 To 1
                    Dim self As Axis = pair(k), other As Axis = pair(1 - k)
                    If Not ext(self).HasAny AndAlso ext(other).HasAny Then
                        Dim e As New Extent()
                        e.Add(ext(other))
                        ext(self) = e
                        isDate(self) = isDate(self) OrElse isDate(other)
                    End If
                Next
            Next

            For Each ax As Axis In a.Axes
                Dim pad As Double = If(Not ax.IsVertical AndAlso columnSeries.Any(Function(s) XAxisOf(a, s) Is ax), columnSpacing / 2, 0)
                ComputeScale(ax, ext(ax), isDate(ax), pad, If(ax.IsVertical, rect.Height, rect.Width))
            Next

            ' Labels of each shown axis, to size the margins.
            Dim labels As New Dictionary(Of Axis, List(Of KeyValuePair(Of Double, String)))
            For Each ax As Axis In a.Axes
                Dim l As New List(Of KeyValuePair(Of Double, String))
                If ax.IsShown AndAlso ax.LabelStyle.Enabled Then
                    If xLabels.ContainsKey(ax) Then
                        For Each kv As KeyValuePair(Of Double, String) In xLabels(ax)
                            If kv.Key >= Math.Min(ax.ViewLow, ax.ViewHigh) AndAlso kv.Key <= Math.Max(ax.ViewLow, ax.ViewHigh) Then l.Add(kv)
                        Next
                    Else
                        For Each v As Double In TickValues(ax, ax.LabelStyle.Interval)
                            l.Add(New KeyValuePair(Of Double, String)(v, FormatValue(ax, v)))
                        Next
                        If Not ax.LabelStyle.IsEndLabelVisible AndAlso l.Count > 2 Then
                            l.RemoveAt(l.Count - 1)
                            l.RemoveAt(0)
                        End If
                    End If
                End If
                labels(ax) = l
            Next

            Dim plot As RectangleF
            If Not a.InnerPlotPosition.Auto Then
                plot = a.InnerPlotPosition.ToRectangle(rect)
            Else
                Dim left As Single = 4, right As Single = 10, top As Single = 8, bottom As Single = 6
                If a.AxisY.IsShown Then left = AxisDepth(g, a.AxisY, labels(a.AxisY), True)
                If a.AxisY2.IsShown Then right = AxisDepth(g, a.AxisY2, labels(a.AxisY2), True)
                If a.AxisX.IsShown Then bottom = AxisDepth(g, a.AxisX, labels(a.AxisX), False)
                If a.AxisX2.IsShown Then top = AxisDepth(g, a.AxisX2, labels(a.AxisX2), False)
                ' Room for half of the end labels that stand out beyond the plot.
                For Each ax As Axis In {a.AxisX, a.AxisX2}
                    If ax.IsShown AndAlso labels(ax).Count > 0 Then
                        right = Math.Max(right, g.MeasureString(labels(ax).Last().Value, ax.LabelStyle.Font).Width / 2 + 2)
                        left = Math.Max(left, g.MeasureString(labels(ax).First().Value, ax.LabelStyle.Font).Width / 2 + 2)
                    End If
                Next
                For Each ax As Axis In {a.AxisY, a.AxisY2}
                    If ax.IsShown Then
                        Dim half As Single = ax.LabelStyle.Font.GetHeight(g) / 2 + 2
                        top = Math.Max(top, half)
                        bottom = Math.Max(bottom, half)
                    End If
                Next
                plot = New RectangleF(rect.X + left, rect.Y + top, Math.Max(10, rect.Width - left - right), Math.Max(10, rect.Height - top - bottom))
            End If
            If forced.Width > 0 AndAlso forced.Height > 0 Then plot = forced

            For Each ax As Axis In a.Axes
                If ax.IsVertical Then
                    ax.PixelStart = If(ax.IsReversed, plot.Top, plot.Bottom)
                    ax.PixelEnd = If(ax.IsReversed, plot.Bottom, plot.Top)
                Else
                    ax.PixelStart = If(ax.IsReversed, plot.Right, plot.Left)
                    ax.PixelEnd = If(ax.IsReversed, plot.Left, plot.Right)
                End If
            Next

            ' Background and grid.
            If a.ShadowOffset > 0 Then
                Using b As New SolidBrush(a.ShadowColor)
                    g.FillRectangle(b, plot.X + a.ShadowOffset, plot.Y + a.ShadowOffset, plot.Width, plot.Height)
                End Using
            End If
            FillBack(g, plot, a.BackColor, a.BackSecondaryColor, a.BackGradientStyle)
            Dim gridX As Axis = If(a.AxisX.IsShown OrElse Not a.AxisX2.IsShown, a.AxisX, a.AxisX2)
            Dim gridY As Axis = If(a.AxisY.IsShown OrElse Not a.AxisY2.IsShown, a.AxisY, a.AxisY2)
            For Each ax As Axis In {gridX, gridY}
                If Not ax.MajorGrid.Enabled OrElse ax.Enabled = AxisEnabled.False Then Continue For
                Using pen As Pen = MakePen(ax.MajorGrid.LineColor, ax.MajorGrid.LineWidth, ax.MajorGrid.LineDashStyle)
                    If pen Is Nothing Then Continue For
                    For Each v As Double In TickValues(ax, ax.MajorGrid.Interval)
                        Dim px As Single = Clamp(ax.ValueToPixelPosition(v))
                        If ax.IsVertical Then g.DrawLine(pen, plot.Left, px, plot.Right, px) Else g.DrawLine(pen, px, plot.Top, px, plot.Bottom)
                    Next
                End Using
            Next

            ' Cursor selections.
            For Each c As Cursor In {a.CursorX, a.CursorY}
                If Not Double.IsNaN(c.SelectionStart) AndAlso Not Double.IsNaN(c.SelectionEnd) Then
                    Dim p1 As Single = Clamp(c.Axis.ValueToPixelPosition(c.SelectionStart)), p2 As Single = Clamp(c.Axis.ValueToPixelPosition(c.SelectionEnd))
                    Using b As New SolidBrush(Color.FromArgb(120, c.SelectionColor))
                        If c.Axis.IsVertical Then
                            g.FillRectangle(b, plot.Left, Math.Min(p1, p2), plot.Width, Math.Abs(p2 - p1))
                        Else
                            g.FillRectangle(b, Math.Min(p1, p2), plot.Top, Math.Abs(p2 - p1), plot.Height)
                        End If
                    End Using
                End If
            Next

            ' Series.
            Dim state As GraphicsState = g.Save()
            Dim clip As RectangleF = plot
            clip.Inflate(1, 1)
            g.SetClip(clip)
            For Each s As Series In series
                DrawSeries(g, a, s, indexed(s), columnSeries, columnSpacing, result)
            Next
            g.Restore(state)

            Using pen As Pen = MakePen(a.BorderColor, a.BorderWidth, a.BorderDashStyle)
                If pen IsNot Nothing Then g.DrawRectangle(pen, plot.X, plot.Y, plot.Width, plot.Height)
            End Using

            ' Axes.
            For Each ax As Axis In a.Axes
                If ax.IsShown Then DrawAxis(g, ax, plot, labels(ax))
            Next

            ' Cursor lines.
            For Each c As Cursor In {a.CursorX, a.CursorY}
                If Not Double.IsNaN(c.Position) Then
                    Using pen As Pen = MakePen(c.LineColor, c.LineWidth, c.LineDashStyle)
                        If pen IsNot Nothing Then
                            Dim px As Single = Clamp(c.Axis.ValueToPixelPosition(c.Position))
                            If c.Axis.IsVertical Then
                                If px >= plot.Top AndAlso px <= plot.Bottom Then g.DrawLine(pen, plot.Left, px, plot.Right, px)
                            ElseIf px >= plot.Left AndAlso px <= plot.Right Then
                                g.DrawLine(pen, px, plot.Top, px, plot.Bottom)
                            End If
                        End If
                    End Using
                End If
            Next

            ' A zoom-reset button on each zoomed axis.
            Dim slot As Integer = 0
            For Each ax As Axis In a.Axes
                ' Only a zoom-reset button is drawn on a zoomed axis. The library draws a whole
                ' scroll bar with a thumb and small and large scroll buttons.
                If ax.ScaleView.IsZoomed AndAlso ax.ScrollBar.Enabled Then
                    Dim sz As Single = CSng(Math.Max(10, Math.Min(20, ax.ScrollBar.Size)))
                    Dim r As RectangleF
                    If ax.IsVertical Then
                        r = New RectangleF(If(ax.AxisName = AxisName.Y, plot.Left + 1, plot.Right - sz - 1), plot.Top + 1 + slot * (sz + 2), sz, sz)
                    Else
                        r = New RectangleF(plot.Left + 1 + slot * (sz + 2), If(ax.AxisName = AxisName.X, plot.Bottom - sz - 1, plot.Top + 1), sz, sz)
                    End If
                    slot += 1
                    Using b As New SolidBrush(ax.ScrollBar.ButtonColor), pen As New Pen(ax.ScrollBar.LineColor)
                        g.FillRectangle(b, r)
                        g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height)
                        ' A minus sign: zoom out.
                        g.DrawLine(pen, r.X + 3, r.Y + r.Height / 2, r.Right - 3, r.Y + r.Height / 2)
                    End Using
                    result.ZoomButtons.Add(New KeyValuePair(Of Axis, RectangleF)(ax, r))
                End If
            Next

            result.PlotAreas.Add(New KeyValuePair(Of ChartArea, RectangleF)(a, plot))
        End Sub

        ''' <summary>Draws a radar area: one spoke per point (category) from the centre, the value axis along the spokes.</summary>
        Private Shared Sub DrawRadarArea(g As Graphics, a As ChartArea, rect As RectangleF, series As List(Of Series), result As RenderResult)
            Dim ay As Axis = a.AxisY
            Dim ext As New Extent()
            Dim count As Integer = 0
            Dim names As New List(Of String)
            For Each s As Series In series
                count = Math.Max(count, s.Points.Count)
                For i As Integer = 0 To s.Points.Count - 1
                    ext.Add(PointY(s.Points(i)))
                    Dim name As String = s.Points(i).AxisLabel
                    If name.Length = 0 Then name = FormatValue(a.AxisX, s.Points(i).XValue)
                    If i >= names.Count Then names.Add(name)
                Next
            Next
            a.AxisX.IsShown = False
            a.AxisY.IsShown = True
            ComputeScale(ay, ext, False, 0, rect.Height / 2)
            Dim labelFont As Font = a.AxisX.LabelStyle.Font
            If count < 3 Then count = Math.Max(count, 3)
            ' The largest radius at which every category label still fits beside its spoke.
            Dim lh As Single = labelFont.GetHeight(g)
            Dim radius As Single = Math.Min(rect.Width, rect.Height) / 2 - 4
            For i As Integer = 0 To names.Count - 1
                Dim w As Single = g.MeasureString(names(i), labelFont).Width
                Dim ang As Double = -Math.PI / 2 + i * 2 * Math.PI / count
                Dim cx As Double = Math.Abs(Math.Cos(ang)), sy As Double = Math.Abs(Math.Sin(ang))
                If cx > 0.01 Then radius = CSng(Math.Min(radius, (rect.Width / 2 - 6 - w) / cx))
                If sy > 0.01 Then radius = CSng(Math.Min(radius, (rect.Height / 2 - 4 - lh) / sy))
            Next
            radius = Math.Max(10, radius)
            Dim centre As New PointF(rect.X + rect.Width / 2, rect.Y + rect.Height / 2)
            ay.PixelStart = centre.Y
            ay.PixelEnd = centre.Y - radius
            a.AxisX.PixelStart = centre.X - radius
            a.AxisX.PixelEnd = centre.X + radius
            Dim spoke As Func(Of Integer, Double, PointF) =
                Function(i, v)
                    Dim r As Double = Math.Max(0, Math.Min(radius * 1.5, centre.Y - ay.ValueToPixelPosition(v)))
                    Dim ang As Double = -Math.PI / 2 + i * 2 * Math.PI / count
                    Return New PointF(CSng(centre.X + r * Math.Cos(ang)), CSng(centre.Y + r * Math.Sin(ang)))
                End Function
            Dim plot As New RectangleF(centre.X - radius, centre.Y - radius, 2 * radius, 2 * radius)

            Using path As New GraphicsPath()
                path.AddPolygon(Enumerable.Range(0, count).Select(Function(i) spoke(i, ay.ViewHigh)).ToArray())
                Dim state As GraphicsState = g.Save()
                g.SetClip(path)
                FillBack(g, plot, a.BackColor, a.BackSecondaryColor, a.BackGradientStyle)
                g.Restore(state)
            End Using
            Dim ticks As List(Of Double) = TickValues(ay, ay.MajorGrid.Interval)
            If ay.MajorGrid.Enabled Then
                Using pen As Pen = MakePen(ay.MajorGrid.LineColor, ay.MajorGrid.LineWidth, ay.MajorGrid.LineDashStyle)
                    If pen IsNot Nothing Then
                        For Each v As Double In ticks
                            g.DrawPolygon(pen, Enumerable.Range(0, count).Select(Function(i) spoke(i, v)).ToArray())
                        Next
                    End If
                End Using
            End If
            Using pen As Pen = MakePen(If(a.AxisX.MajorGrid.Enabled, a.AxisX.MajorGrid.LineColor, ay.LineColor), 1, ChartDashStyle.Solid)
                If pen IsNot Nothing Then
                    For i As Integer = 0 To count - 1
                        g.DrawLine(pen, centre, spoke(i, ay.ViewHigh))
                    Next
                End If
            End Using
            Using b As New SolidBrush(a.AxisX.LabelStyle.ForeColor)
                For i As Integer = 0 To names.Count - 1
                    Dim p As PointF = spoke(i, ay.ViewHigh)
                    Dim size As SizeF = g.MeasureString(names(i), labelFont)
                    Dim dx As Single = p.X - centre.X, dy As Single = p.Y - centre.Y
                    Dim x As Single = If(Math.Abs(dx) < 1, p.X - size.Width / 2, If(dx > 0, p.X + 4, p.X - size.Width - 4))
                    Dim y As Single = If(Math.Abs(dy) < 1, p.Y - size.Height / 2, If(dy > 0, p.Y + 2, p.Y - size.Height - 2))
                    g.DrawString(names(i), labelFont, b, x, y)
                Next
            End Using

            For Each s As Series In series
                Dim c As Color = SeriesColor(s)
                Dim pts As New List(Of PointF)
                Dim idx As New List(Of Integer)
                For i As Integer = 0 To s.Points.Count - 1
                    Dim v As Double = PointY(s.Points(i))
                    If Double.IsNaN(v) Then Continue For
                    pts.Add(spoke(i, v))
                    idx.Add(i)
                Next
                If pts.Count >= 2 Then
                    ' Filled unless the series asks for a line or markers only.
                    Dim style As String = s("RadarDrawingStyle")
                    If s.ChartType = SeriesChartType.Radar AndAlso Not String.Equals(style, "Line", StringComparison.OrdinalIgnoreCase) AndAlso Not String.Equals(style, "Marker", StringComparison.OrdinalIgnoreCase) Then
                        Using b As New SolidBrush(c)
                            g.FillPolygon(b, pts.ToArray())
                        End Using
                    End If
                    If Not String.Equals(style, "Marker", StringComparison.OrdinalIgnoreCase) Then
                        Using pen As Pen = MakePen(If(s.BorderColor.IsEmpty, c, s.BorderColor), s.BorderWidth, s.BorderDashStyle)
                            If pen IsNot Nothing Then g.DrawPolygon(pen, pts.ToArray())
                        End Using
                    End If
                End If
                For k As Integer = 0 To pts.Count - 1
                    Dim p As DataPoint = s.Points(idx(k))
                    Dim pc As Color = If(p.Color.IsEmpty, c, p.Color)
                    If p.MarkerStyle <> MarkerStyle.None Then DrawMarker(g, p.MarkerStyle, pts(k).X, pts(k).Y, p.MarkerSize, MarkerFill(p, pc), MarkerEdge(p, pc))
                    Dim half As Single = CSng(Math.Max(p.MarkerSize / 2.0, 3) + 2)
                    result.PointHits.Add(New PointHit() With {.Series = s, .Index = idx(k), .Area = a, .Bounds = New RectangleF(pts(k).X - half, pts(k).Y - half, 2 * half, 2 * half)})
                    DrawPointLabel(g, p, pts(k), p.MarkerSize)
                Next
            Next
            ' The value labels along the first spoke, over the series.
            Using b As New SolidBrush(ay.LabelStyle.ForeColor)
                If ay.LabelStyle.Enabled Then
                    For Each v As Double In ticks
                        Dim p As PointF = spoke(0, v)
                        Dim text As String = FormatValue(ay, v)
                        Dim size As SizeF = g.MeasureString(text, ay.LabelStyle.Font)
                        g.DrawString(text, ay.LabelStyle.Font, b, p.X - size.Width - 1, p.Y)
                    Next
                End If
            End Using
            result.PlotAreas.Add(New KeyValuePair(Of ChartArea, RectangleF)(a, plot))
        End Sub

        Private Const TickLength As Single = 4

        ''' <summary>The space an axis needs beside the plot: ticks, labels and title.</summary>
        Private Shared Function AxisDepth(g As Graphics, ax As Axis, labels As List(Of KeyValuePair(Of Double, String)), vertical As Boolean) As Single
            Dim d As Single = TickLength + 3
            If labels.Count > 0 Then
                If vertical Then
                    d += labels.Max(Function(kv) g.MeasureString(kv.Value, ax.LabelStyle.Font).Width)
                Else
                    d += ax.LabelStyle.Font.GetHeight(g) * If(IsStaggered(g, ax, labels), 2, 1)
                End If
            End If
            If ax.Title.Length > 0 Then d += g.MeasureString(ax.Title, ax.TitleFont).Height + 3
            Return d + 2
        End Function

        ''' <summary>Whether a horizontal axis' labels are set on two rows, so that they do not overlap.</summary>
        Private Shared Function IsStaggered(g As Graphics, ax As Axis, labels As List(Of KeyValuePair(Of Double, String))) As Boolean
            If ax.LabelStyle.IsStaggered Then Return True
            If (ax.LabelAutoFitStyle And LabelAutoFitStyles.StaggeredLabels) = 0 OrElse labels.Count < 2 Then Return False
            Dim span As Double = Math.Abs(ax.PixelEnd - ax.PixelStart)
            If span <= 0 Then Return False
            Dim widest As Single = labels.Max(Function(kv) g.MeasureString(kv.Value, ax.LabelStyle.Font).Width)
            Return widest * labels.Count > span * 0.9
        End Function

        ''' <summary>Draws an axis line along its side of the plot, with ticks, labels and title.</summary>
        Private Shared Sub DrawAxis(g As Graphics, ax As Axis, plot As RectangleF, labels As List(Of KeyValuePair(Of Double, String)))
            Dim sideX As Single, sideY As Single, outward As Single
            Select Case ax.AxisName
                Case AxisName.X : sideY = plot.Bottom : outward = 1
                Case AxisName.X2 : sideY = plot.Top : outward = -1
                Case AxisName.Y : sideX = plot.Left : outward = -1
                Case Else : sideX = plot.Right : outward = 1
            End Select
            Using pen As Pen = MakePen(ax.LineColor, ax.LineWidth, ax.LineDashStyle)
                If pen IsNot Nothing Then
                    If ax.IsVertical Then g.DrawLine(pen, sideX, plot.Top, sideX, plot.Bottom) Else g.DrawLine(pen, plot.Left, sideY, plot.Right, sideY)
                End If
            End Using
            If ax.MajorTickMark.Enabled Then
                Using pen As Pen = MakePen(ax.MajorTickMark.LineColor, ax.MajorTickMark.LineWidth, ax.MajorTickMark.LineDashStyle)
                    If pen IsNot Nothing Then
                        For Each v As Double In TickValues(ax, ax.MajorTickMark.Interval)
                            Dim p As Single = Clamp(ax.ValueToPixelPosition(v))
                            If ax.IsVertical Then g.DrawLine(pen, sideX, p, sideX + outward * TickLength, p) Else g.DrawLine(pen, p, sideY, p, sideY + outward * TickLength)
                        Next
                    End If
                End Using
            End If
            Dim font As Font = ax.LabelStyle.Font
            Dim lh As Single = font.GetHeight(g)
            Dim depth As Single = TickLength + 3
            Dim staggered As Boolean = Not ax.IsVertical AndAlso IsStaggered(g, ax, labels)
            ' Labels too close to be read apart: only every step-th is written.
            Dim stepEvery As Integer = 1
            If labels.Count > 1 Then
                Dim gap As Double = Enumerable.Range(1, labels.Count - 1).Min(Function(i) Math.Abs(ax.ValueToPixelPosition(labels(i).Key) - ax.ValueToPixelPosition(labels(i - 1).Key)))
                Dim extent As Double = If(ax.IsVertical, lh, labels.Max(Function(kv) g.MeasureString(kv.Value, font).Width) / If(staggered, 2, 1)) + 2
                If gap > 0 AndAlso gap < extent Then stepEvery = CInt(Math.Ceiling(extent / gap))
            End If
            Using b As New SolidBrush(ax.LabelStyle.ForeColor)
                Dim row As Integer = 0
                For Each kv As KeyValuePair(Of Double, String) In labels
                    row += 1
                    If (row - 1) Mod stepEvery <> 0 Then Continue For
                    Dim p As Single = Clamp(ax.ValueToPixelPosition(kv.Key))
                    Dim size As SizeF = g.MeasureString(kv.Value, font)
                    If ax.IsVertical Then
                        Dim x As Single = If(outward < 0, sideX - depth - size.Width, sideX + depth)
                        g.DrawString(kv.Value, font, b, x, p - size.Height / 2)
                    Else
                        Dim off As Single = If(staggered AndAlso ((row - 1) \ stepEvery) Mod 2 = 1, lh, 0)
                        Dim y As Single = If(outward > 0, sideY + depth + off, sideY - depth - size.Height - off)
                        g.DrawString(kv.Value, font, b, p - size.Width / 2, y)
                    End If
                Next
            End Using
            If labels.Count > 0 Then
                If ax.IsVertical Then
                    depth += labels.Max(Function(kv) g.MeasureString(kv.Value, font).Width)
                Else
                    depth += lh * If(staggered, 2, 1)
                End If
            End If
            If ax.Title.Length > 0 Then
                Dim th As Single = g.MeasureString(ax.Title, ax.TitleFont).Height
                Using b As New SolidBrush(ax.TitleForeColor), sf As New StringFormat() With {.Alignment = ax.TitleAlignment, .LineAlignment = StringAlignment.Center}
                    If ax.IsVertical Then
                        Dim x As Single = If(outward < 0, sideX - depth - 3 - th, sideX + depth + 3)
                        DrawRotated(g, ax.Title, ax.TitleFont, b, New RectangleF(x, plot.Top, th, plot.Height), If(outward < 0, -90, 90), sf)
                    Else
                        Dim y As Single = If(outward > 0, sideY + depth + 3, sideY - depth - 3 - th)
                        g.DrawString(ax.Title, ax.TitleFont, b, New RectangleF(plot.Left, y, plot.Width, th), sf)
                    End If
                End Using
            End If
        End Sub

#End Region

#Region "Series"

        ''' <summary>Draws a series on its axes and records where each of its points went.</summary>
        Private Shared Sub DrawSeries(g As Graphics, a As ChartArea, s As Series, indexed As Boolean, columnSeries As List(Of Series), columnSpacing As Double, result As RenderResult)
            Dim ax As Axis = XAxisOf(a, s), ay As Axis = YAxisOf(a, s)
            Dim n As Integer = s.Points.Count
            Dim pts(n - 1) As PointF
            Dim ok(n - 1) As Boolean
            For i As Integer = 0 To n - 1
                Dim y As Double = PointY(s.Points(i))
                Dim x As Double = PointX(s, indexed, i)
                If Double.IsNaN(y) OrElse Double.IsInfinity(y) OrElse Double.IsNaN(x) OrElse Double.IsInfinity(x) OrElse (ay.IsLogarithmic AndAlso y <= 0) OrElse (ax.IsLogarithmic AndAlso x <= 0) Then Continue For
                pts(i) = New PointF(Clamp(ax.ValueToPixelPosition(x)), Clamp(ay.ValueToPixelPosition(y)))
                ok(i) = True
            Next
            Dim baseColor As Color = SeriesColor(s)

            ' Bar, StackedBar and StackedBar100 come out as upright columns on the X axis, and
            ' stacked column types stand side by side. The library draws bars sideways and stacks
            ' the stacked types.
            If IsColumnType(s.ChartType) Then
                DrawColumns(g, a, s, pts, ok, columnSeries, columnSpacing, ax, ay, baseColor, result)
                Return
            End If

            ' StackedArea and StackedArea100 are each filled down to the base line and overlap.
            ' The library stacks them on one another, and the 100 types scale to percentages.
            If IsAreaType(s.ChartType) Then FillArea(g, ay, pts, ok, baseColor)
            ' Polar is drawn as a plain line on the rectangular X and Y axes, not around a centre
            ' as in the library.
            If IsLineType(s.ChartType) OrElse IsAreaType(s.ChartType) Then
                If s.ShadowOffset > 0 Then
                    Using pen As Pen = MakePen(s.ShadowColor, s.BorderWidth, s.BorderDashStyle)
                        If pen IsNot Nothing Then
                            Dim st As GraphicsState = g.Save()
                            g.TranslateTransform(s.ShadowOffset, s.ShadowOffset)
                            DrawRuns(g, s, pts, ok, Function(i) pen)
                            g.Restore(st)
                        End If
                    End Using
                End If
                Dim pens As New Dictionary(Of String, Pen)
                Try
                    DrawRuns(g, s, pts, ok,
                        Function(i)
                            Dim p As DataPoint = s.Points(i)
                            Dim c As Color = If(p.Color.IsEmpty, baseColor, p.Color)
                            Dim key As String = c.ToArgb() & "/" & p.BorderWidth & "/" & CInt(p.BorderDashStyle)
                            Dim pen As Pen = Nothing
                            If Not pens.TryGetValue(key, pen) Then
                                pen = MakePen(c, p.BorderWidth, p.BorderDashStyle)
                                pens(key) = pen
                            End If
                            Return pen
                        End Function)
                Finally
                    For Each pen As Pen In pens.Values
                        If pen IsNot Nothing Then pen.Dispose()
                    Next
                End Try
            End If

            If IsLineType(s.ChartType) Then
                Dim prev As Integer = -1
                For i As Integer = 0 To n - 1
                    If Not ok(i) Then
                        prev = -1
                        Continue For
                    End If
                    If prev >= 0 Then result.LineHits.Add(New LineHit() With {.Series = s, .Index0 = prev, .Index1 = i, .Area = a, .P0 = pts(prev), .P1 = pts(i), .Reach = Math.Max(3, s.BorderWidth / 2.0F + 2)})
                    prev = i
                Next
            End If

            ' Markers, hit areas and labels.
            For i As Integer = 0 To n - 1
                If Not ok(i) Then Continue For
                Dim p As DataPoint = s.Points(i)
                Dim c As Color = If(p.Color.IsEmpty, baseColor, p.Color)
                Dim style As MarkerStyle = p.MarkerStyle
                If style = MarkerStyle.None AndAlso IsPointType(s.ChartType) Then style = MarkerStyle.Circle
                Dim size As Integer = p.MarkerSize
                If style <> MarkerStyle.None AndAlso size > 0 Then DrawMarker(g, style, pts(i).X, pts(i).Y, size, MarkerFill(p, c), MarkerEdge(p, c))
                Dim half As Single = CSng(Math.Max(If(style = MarkerStyle.None, 0, size) / 2.0, 3) + 2)
                result.PointHits.Add(New PointHit() With {.Series = s, .Index = i, .Area = a, .Bounds = New RectangleF(pts(i).X - half, pts(i).Y - half, 2 * half, 2 * half)})
                DrawPointLabel(g, p, pts(i), If(style = MarkerStyle.None, 0, size))
            Next
        End Sub

        ''' <summary>Keeps a pixel coordinate within what GDI+ can draw.</summary>
        Private Shared Function Clamp(v As Double) As Single
            If Double.IsNaN(v) Then Return 0
            Return CSng(Math.Max(-100000.0, Math.Min(100000.0, v)))
        End Function

        ''' <summary>Draws the line of a series as runs of joined points, broken at empty points; each segment takes the pen of the point it ends at.</summary>
        Private Shared Sub DrawRuns(g As Graphics, s As Series, pts As PointF(), ok As Boolean(), penFor As Func(Of Integer, Pen))
            Dim run As New List(Of Integer)
            For i As Integer = 0 To pts.Length
                If i < pts.Length AndAlso ok(i) Then
                    run.Add(i)
                    Continue For
                End If
                If run.Count >= 2 Then
                    ' One pen for the whole run when all its points share it: a smooth joined line.
                    Dim first As Pen = penFor(run(1))
                    Dim same As Boolean = run.Skip(1).All(Function(k) penFor(k) Is first)
                    If same AndAlso first IsNot Nothing Then
                        Dim rp As PointF() = run.Select(Function(k) pts(k)).ToArray()
                        Select Case s.ChartType
                            Case SeriesChartType.Spline, SeriesChartType.SplineArea
                                If rp.Length >= 3 Then g.DrawCurve(first, rp, 0.5F) Else g.DrawLines(first, rp)
                            Case SeriesChartType.StepLine
                                g.DrawLines(first, StepPoints(rp))
                            Case Else
                                g.DrawLines(first, rp)
                        End Select
                    Else
                        For k As Integer = 1 To run.Count - 1
                            Dim pen As Pen = penFor(run(k))
                            If pen Is Nothing Then Continue For
                            Dim p0 As PointF = pts(run(k - 1)), p1 As PointF = pts(run(k))
                            If s.ChartType = SeriesChartType.StepLine Then
                                g.DrawLines(pen, {p0, New PointF(p1.X, p0.Y), p1})
                            Else
                                g.DrawLine(pen, p0, p1)
                            End If
                        Next
                    End If
                End If
                run.Clear()
            Next
        End Sub

        Private Shared Function StepPoints(rp As PointF()) As PointF()
            Dim l As New List(Of PointF) From {rp(0)}
            For k As Integer = 1 To rp.Length - 1
                l.Add(New PointF(rp(k).X, rp(k - 1).Y))
                l.Add(rp(k))
            Next
            Return l.ToArray()
        End Function

        ''' <summary>The pixel of the value that columns and areas stand on: 0, or the nearest end of the view.</summary>
        Private Shared Function BaseLine(ay As Axis) As Single
            Dim lo As Double = Math.Min(ay.ViewLow, ay.ViewHigh), hi As Double = Math.Max(ay.ViewLow, ay.ViewHigh)
            Dim v As Double = If(ay.IsLogarithmic, lo, Math.Max(lo, Math.Min(hi, 0)))
            Return Clamp(ay.ValueToPixelPosition(v))
        End Function

        Private Shared Sub FillArea(g As Graphics, ay As Axis, pts As PointF(), ok As Boolean(), c As Color)
            Dim baseY As Single = BaseLine(ay)
            Dim run As New List(Of PointF)
            Using b As New SolidBrush(c)
                For i As Integer = 0 To pts.Length
                    If i < pts.Length AndAlso ok(i) Then
                        run.Add(pts(i))
                        Continue For
                    End If
                    If run.Count >= 2 Then
                        Dim poly As New List(Of PointF)(run)
                        poly.Add(New PointF(run.Last().X, baseY))
                        poly.Add(New PointF(run.First().X, baseY))
                        g.FillPolygon(b, poly.ToArray())
                    End If
                    run.Clear()
                Next
            End Using
        End Sub

        ''' <summary>Draws the columns of a column series side by side with the other column series of the area.</summary>
        Private Shared Sub DrawColumns(g As Graphics, a As ChartArea, s As Series, pts As PointF(), ok As Boolean(), columnSeries As List(Of Series), columnSpacing As Double,
                                       ax As Axis, ay As Axis, baseColor As Color, result As RenderResult)
            Dim slotWidth As Double = Math.Abs(ax.ValueToPixelPosition(ax.ViewLow + columnSpacing) - ax.ValueToPixelPosition(ax.ViewLow))
            If ax.IsLogarithmic OrElse slotWidth <= 0 OrElse Double.IsNaN(slotWidth) Then slotWidth = 20
            Dim groupWidth As Single = CSng(Math.Min(slotWidth * 0.8, 100000))
            Dim k As Integer = Math.Max(0, columnSeries.IndexOf(s))
            Dim w As Single = groupWidth / Math.Max(1, columnSeries.Count)
            Dim offset As Single = -groupWidth / 2 + k * w
            Dim baseY As Single = BaseLine(ay)
            For i As Integer = 0 To pts.Length - 1
                If Not ok(i) Then Continue For
                Dim p As DataPoint = s.Points(i)
                Dim c As Color = If(p.Color.IsEmpty, baseColor, p.Color)
                Dim top As Single = Math.Min(pts(i).Y, baseY), h As Single = Math.Abs(pts(i).Y - baseY)
                Dim r As New RectangleF(pts(i).X + offset, top, Math.Max(1, w), h)
                If s.ShadowOffset > 0 Then
                    Using sb As New SolidBrush(s.ShadowColor)
                        g.FillRectangle(sb, r.X + s.ShadowOffset, r.Y + s.ShadowOffset, r.Width, r.Height)
                    End Using
                End If
                FillBack(g, r, c, p.BackSecondaryColor, p.BackGradientStyle)
                If Not p.BorderColor.IsEmpty Then
                    Using pen As Pen = MakePen(p.BorderColor, p.BorderWidth, p.BorderDashStyle)
                        If pen IsNot Nothing Then g.DrawRectangle(pen, r.X, r.Y, r.Width, r.Height)
                    End Using
                End If
                Dim hit As RectangleF = r
                If hit.Height < 6 Then hit.Inflate(0, 3)
                result.PointHits.Add(New PointHit() With {.Series = s, .Index = i, .Area = a, .Bounds = hit})
                DrawPointLabel(g, p, New PointF(pts(i).X + offset + w / 2, pts(i).Y), 0)
            Next
        End Sub

        ''' <summary>Writes a point's label (its Label, or its value when IsValueShownAsLabel) above it.</summary>
        Private Shared Sub DrawPointLabel(g As Graphics, p As DataPoint, at As PointF, markerSize As Integer)
            Dim text As String = p.Label
            If text.Length = 0 AndAlso p.IsValueShownAsLabel Then
                Dim y As Double = PointY(p)
                Try
                    text = If(p.LabelFormat.Length > 0, If(p.LabelFormat.Contains("{"), String.Format(p.LabelFormat, y), y.ToString(p.LabelFormat)), y.ToString())
                Catch ex As FormatException
                    text = y.ToString()
                End Try
            End If
            If String.IsNullOrEmpty(text) OrElse text.Trim().Length = 0 Then Return
            Dim size As SizeF = g.MeasureString(text, p.Font)
            Using b As New SolidBrush(p.LabelForeColor)
                If p.LabelAngle <> 0 Then
                    Dim st As GraphicsState = g.Save()
                    g.TranslateTransform(at.X, at.Y - markerSize / 2.0F - 2)
                    g.RotateTransform(-p.LabelAngle)
                    g.DrawString(text, p.Font, b, 0, -size.Height / 2)
                    g.Restore(st)
                Else
                    g.DrawString(text, p.Font, b, at.X - size.Width / 2, at.Y - markerSize / 2.0F - size.Height - 1)
                End If
            End Using
        End Sub

        ''' <summary>Draws a marker of the given style centred on (x, y).</summary>
        Private Shared Sub DrawMarker(g As Graphics, style As MarkerStyle, x As Single, y As Single, size As Integer, fill As Color, edge As Color)
            If style = MarkerStyle.None OrElse size <= 0 Then Return
            Dim r As Single = size / 2.0F
            Dim poly As PointF() = Nothing
            Select Case style
                Case MarkerStyle.Square
                    poly = {New PointF(x - r, y - r), New PointF(x + r, y - r), New PointF(x + r, y + r), New PointF(x - r, y + r)}
                Case MarkerStyle.Circle
                    Using b As New SolidBrush(fill), pen As New Pen(edge)
                        g.FillEllipse(b, x - r, y - r, size, size)
                        g.DrawEllipse(pen, x - r, y - r, size, size)
                    End Using
                    Return
                Case MarkerStyle.Diamond
                    poly = {New PointF(x, y - r), New PointF(x + r, y), New PointF(x, y + r), New PointF(x - r, y)}
                Case MarkerStyle.Triangle
                    poly = {New PointF(x, y - r), New PointF(x + r, y + r), New PointF(x - r, y + r)}
                Case MarkerStyle.Cross
                    Dim t As Single = Math.Max(1, r / 3)
                    poly = {New PointF(x - t, y - r), New PointF(x + t, y - r), New PointF(x + t, y - t), New PointF(x + r, y - t), New PointF(x + r, y + t), New PointF(x + t, y + t),
                            New PointF(x + t, y + r), New PointF(x - t, y + r), New PointF(x - t, y + t), New PointF(x - r, y + t), New PointF(x - r, y - t), New PointF(x - t, y - t)}
                Case Else
                    Dim points As Integer = If(style = MarkerStyle.Star4, 4, If(style = MarkerStyle.Star5, 5, If(style = MarkerStyle.Star6, 6, 10)))
                    Dim l As New List(Of PointF)
                    For k As Integer = 0 To points * 2 - 1
                        Dim ang As Double = -Math.PI / 2 + k * Math.PI / points
                        Dim rr As Single = If(k Mod 2 = 0, r, r * 0.45F)
                        l.Add(New PointF(CSng(x + rr * Math.Cos(ang)), CSng(y + rr * Math.Sin(ang))))
                    Next
                    poly = l.ToArray()
            End Select
            Using b As New SolidBrush(fill), pen As New Pen(edge)
                g.FillPolygon(b, poly)
                g.DrawPolygon(pen, poly)
            End Using
        End Sub

#End Region

#Region "Pens and fills"

        ''' <summary>A pen for a line style; Nothing when the line is not drawn (NotSet style, no width or no colour).</summary>
        Private Shared Function MakePen(c As Color, width As Integer, style As ChartDashStyle) As Pen
            If style = ChartDashStyle.NotSet OrElse width <= 0 OrElse c.IsEmpty OrElse c.A = 0 Then Return Nothing
            Dim pen As New Pen(c, width)
            Select Case style
                Case ChartDashStyle.Dash : pen.DashStyle = DashStyle.Dash
                Case ChartDashStyle.DashDot : pen.DashStyle = DashStyle.DashDot
                Case ChartDashStyle.DashDotDot : pen.DashStyle = DashStyle.DashDotDot
                Case ChartDashStyle.Dot : pen.DashStyle = DashStyle.Dot
            End Select
            Return pen
        End Function

        ''' <summary>Fills a rectangle with a colour, blended towards a second colour in the gradient style asked for.</summary>
        Private Shared Sub FillBack(g As Graphics, r As RectangleF, c As Color, second As Color, style As GradientStyle)
            If c.IsEmpty OrElse c.A = 0 OrElse r.Width <= 0 OrElse r.Height <= 0 Then Return
            If style = GradientStyle.None OrElse second.IsEmpty Then
                Using b As New SolidBrush(c)
                    g.FillRectangle(b, r)
                End Using
                Return
            End If
            If style = GradientStyle.Center Then
                Using path As New GraphicsPath()
                    path.AddRectangle(r)
                    Using b As New PathGradientBrush(path) With {.CenterColor = second, .SurroundColors = {c}}
                        g.FillRectangle(b, r)
                    End Using
                End Using
                Return
            End If
            Dim angle As Single
            Select Case style
                Case GradientStyle.LeftRight, GradientStyle.VerticalCenter : angle = 0
                Case GradientStyle.TopBottom, GradientStyle.HorizontalCenter : angle = 90
                Case GradientStyle.DiagonalLeft : angle = 45
                Case Else : angle = 135
            End Select
            Dim area As RectangleF = r
            area.Inflate(1, 1)
            Using b As New LinearGradientBrush(area, c, second, angle)
                If style = GradientStyle.HorizontalCenter OrElse style = GradientStyle.VerticalCenter Then
                    b.Blend = New Blend() With {.Factors = {0, 1, 0}, .Positions = {0, 0.5F, 1}}
                End If
                g.FillRectangle(b, r)
            End Using
        End Sub

#End Region

    End Class

End Namespace
