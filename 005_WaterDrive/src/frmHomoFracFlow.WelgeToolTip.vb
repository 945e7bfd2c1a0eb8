' Builds hover tooltips for the diffuse Welge chart: when the pointer rests on a point of the "fw"
' series, the tooltip shows the Sw and fw values stored at the matching array position.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports alglibnet2
Partial Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Private Sub chartDiffuseWelge_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartDiffuseWelge.GetToolTipText
        Dim n As Int32
        Dim ht As System.Windows.Forms.DataVisualization.Charting.HitTestResult
        Dim str As String

        Select Case e.HitTestResult.ChartElementType
            Case Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
                n = 1

                ' The cursor is hit-tested again to get the series and point index; any other
                ' element keeps its default tooltip.
                ht = chartDiffuseWelge.HitTest(e.X, e.Y)
                If ht.ChartElementType = Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
                    Select Case ht.Series.Name
                        Case "fw"
                            ' Point indices start at 0 but the arrays are read from 1, so point 0
                            ' shows Sw(1) and fw(1), e.g. 0.45 shown as 0.4500.
                            str = "Sw : " & Format(Sw(ht.PointIndex + 1), "0.0000")
                            str = str & vbCrLf & "fw : " & Format(fw(ht.PointIndex + 1), "0.0000")
                            e.Text = str
                    End Select
                End If
        End Select


    End Sub


End Class
