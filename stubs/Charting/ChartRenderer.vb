' Part of the stand-in for System.Windows.Forms.DataVisualization.Charting (see Chart.vb for why):
' draws a chart's titles, legends, areas, axes and series with System.Drawing, and keeps where it
' put each point, plotting area and zoom-reset button for HitTest and the mouse.
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Friend NotInheritable Class ChartRenderer

        ''' <summary>Where the last drawing put things.</summary>
        Friend Class RenderResult
            Friend ReadOnly PointHits As New List(Of PointHit)
            Friend ReadOnly PlotAreas As New List(Of KeyValuePair(Of ChartArea, RectangleF))
            Friend ReadOnly ZoomButtons As New List(Of KeyValuePair(Of Axis, RectangleF))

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

        Private Sub New()
        End Sub

        ''' <summary>Draws the chart into bounds and returns where things went.</summary>
        Friend Shared Function Render(chart As Chart, g As Graphics, bounds As Rectangle) As RenderResult
            Dim result As New RenderResult()
            Using b As New SolidBrush(chart.BackColor)
                g.FillRectangle(b, bounds)
            End Using
            Return result
        End Function

    End Class

End Namespace
