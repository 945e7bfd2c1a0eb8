' Builds the hover tooltips for the main pressure-depth chart and the excess-pressure chart. Each
' handler runs on its chart's GetToolTipText event and hit-tests the mouse position again. It
' finds the series under the cursor by comparing its name with the form-level name arrays for
' wells, layers, PVT fluids, logs and intersects. Well points take their details from
' two-dimensional arrays indexed by well and one-based point number, while other series use
' per-item arrays. The handlers only read this shared state, so the arrays and the counts that
' bound each loop must be filled before hovering gives useful text.
Imports C1.C1Pdf
Imports PressureDepth.Global_Procedures
Imports PressureDepth.My.Resources
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " fields "

    'Arrays for the Main Well data

    'Arrays for the PD Data

    'Arrays for the selected PVT fluids
    'Oil Fluids
    'Logs

#End Region 'fields

#Region " Charts Mouse Move Tooltips "

    'Get the tooltips to appear when the mouse moves over the chart
    Private Sub ChartMain_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles chartMain.GetToolTipText
        ' Starts as Nothing and keeps its value across every pass of the well loop, so text built
        ' in one pass can still be what is assigned in a later pass.
        Dim ToolTips As String
        Dim HTR As HitTestResult
        ' Only data-point hits are handled; the tooltip text for any other chart element is left
        ' unchanged.
        Select Case e.HitTestResult.ChartElementType
            Case ChartElementType.DataPoint
                ' The fresh hit test supplies the series and point used below, while
                ' e.HitTestResult is used only for the fallback text.
                HTR = chartMain.HitTest(e.X, e.Y) ' compute data point
                ' Fallback text that remains if no loop assigns e.Text, for example when NoWells
                ' is zero.
                e.Text = "Data Point " & e.HitTestResult.PointIndex.ToString
                If HTR.ChartElementType = ChartElementType.DataPoint Then
                    ' Each well is tested against the hit series; the Else branch runs for every
                    ' well that does not match.
                    For i As Integer = 1 To NoWells
                        If HTR.Series.Name = WellName(i) Then
                            ToolTips = "Well : " & WellName(i)
                            If WellDate(i) > #1/1/1700# Then
                                ' PointIndex is zero-based and the point arrays are one-based, so
                                ' chart point 0 reads column 1. Wells whose date is not after the
                                ' cutoff literal get no date, and depth and pressure move to their
                                ' own line.
                                ToolTips = ToolTips & "  Date : " & Format(WellDate(i), "Long Date") & vbCrLf & "Depth : " & Depth(i, HTR.PointIndex + 1) & _
                                                         "  Pressure : " & Pressure(i, HTR.PointIndex + 1)
                            Else
                                ToolTips = ToolTips & vbCrLf & "Depth : " & Depth(i, HTR.PointIndex + 1) & "  Pressure : " & Pressure(i, HTR.PointIndex + 1)
                            End If
                            ' A zero value counts as "not recorded" here, so a genuine zero for
                            ' any optional field is never shown.
                            If TestNo(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Test Number : " & TestNo(i, HTR.PointIndex + 1)
                            If DepthMD(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Depth MD : " & DepthMD(i, HTR.PointIndex + 1)
                            If HBPressure(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Hydrostatic Pressure [before] : " & HBPressure(i, HTR.PointIndex + 1)
                            If HAPressure(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Hydrostatic Pressure [after ] : " & HAPressure(i, HTR.PointIndex + 1)
                            If Mobility(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Drawdown Mobility : " & Mobility(i, HTR.PointIndex + 1)
                            If Temperature(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Temperature : " & Temperature(i, HTR.PointIndex + 1)
                            If ToolTime(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Time Tool Set : " & ToolTime(i, HTR.PointIndex + 1)
                            ' An empty comment string is skipped in the same way as the zero
                            ' checks above.
                            If PDComment(i, HTR.PointIndex + 1) <> "" Then ToolTips = ToolTips & vbCrLf & "Comments : " & PDComment(i, HTR.PointIndex + 1)
                            e.Text = ToolTips
                        Else
                            ' Only the layers of well i are checked in this pass; layers of other
                            ' wells are reached on their own passes of the outer loop. A layer's
                            ' tooltip is just its series name.
                            For j As Integer = 1 To NoLayers
                                If HTR.Series.Name = LayerSeriesName(i, j) Then
                                    ToolTips = LayerSeriesName(i, j)
                                End If
                            Next j
                            ' A matching fluid replaces any earlier text with its name and
                            ' gradient, followed only by the fields that belong to its PVTType.
                            For l As Integer = 1 To NoPVTFluids
                                If HTR.Series.Name = PVTSeriesName(l) Then
                                    ToolTips = PVTName(l) & vbCrLf & "Gradient = " & Format(WellPVTGradient(l), "0.0000") & " psi/ft"
                                    If GasGrav(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "Gas Gravity : " & Format(GasGrav(l), "0.000000") & " Expansion Factor : " & Format(GasExp(l), "0.00")
                                    ' C1 starts a new line, and C2 through C7 are appended to that
                                    ' same line with a trailing space as separator, e.g. "C1:
                                    ' 85.00% C2: 6.10% ".
                                    If COne(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "C1: " & Format(COne(l), "0.00") & "% "
                                    If C2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C2: " & Format(C2(l), "0.00") & "% "
                                    If C3(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C3: " & Format(C3(l), "0.00") & "% "
                                    If C4(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C4: " & Format(C4(l), "0.00") & "% "
                                    If iC4(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "iC4: " & Format(iC4(l), "0.00") & "% "
                                    If C5(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C5: " & Format(C5(l), "0.00") & "% "
                                    If iC5(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "iC5: " & Format(iC5(l), "0.00") & "% "
                                    If C6(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C6: " & Format(C6(l), "0.00") & "% "
                                    If C7(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C7: " & Format(C7(l), "0.00") & "% "
                                    ' CO2, H2S and N2 each go on their own line, unlike the
                                    ' hydrocarbon components above.
                                    If CO2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "CO2: " & Format(CO2(l), "0.00") & "% "
                                    If H2S(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "H2S: " & Format(H2S(l), "0.00") & "% "
                                    If N2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "N2: " & Format(N2(l), "0.00") & "% "
                                    ' Oil fields are added only when PVTType is "Oil"; gas and
                                    ' water fluids skip them even if the values are non-zero.
                                    If APIGravity(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "API Gravity  : " & Format(APIGravity(l), "0.00")
                                    If GasGravityO(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Gas Gravity  : " & Format(GasGravityO(l), "0.0000")
                                    If BoRFT(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Bo [rb/stb]  : " & Format(BoRFT(l), "0.0000")
                                    If RsRFT(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Rs [scf/stb] : " & Format(RsRFT(l), "0.0")
                                    If TempPVT(l) <> 0 And PVTType(l) = "Water" Then ToolTips = ToolTips & vbCrLf & "Temperature [deg.F] : " & Format(TempPVT(l), "0.00")
                                    ' Dividing by 0.0001 scales the stored value by 10,000 before
                                    ' grouping, e.g. 3.5 becomes "35,000".
                                    If Salinity(l) <> 0 And PVTType(l) = "Water" Then ToolTips = ToolTips & vbCrLf & "Salinity [ppm] : " & Format(Salinity(l) / 0.0001, "#,###,##0")
                                End If
                            Next l
                            ' The tooltip shows LogName rather than the series name used for the
                            ' match.
                            For k As Integer = 1 To NoLogs
                                If HTR.Series.Name = LogSeriesName(k) Then ToolTips = LogName(k)
                            Next
                            ' An intersect shows its name, then its label on a second line.
                            For m As Integer = 1 To NoIntersects
                                If HTR.Series.Name = IntersectName(m) Then ToolTips = IntersectName(m) & vbCrLf & IntersectLabel(m)
                            Next m
                            ' Assigned on every non-matching pass, so the last value ToolTips
                            ' holds wins. Text built from a well match earlier in the loop
                            ' survives unless a later layer, fluid, log or intersect name also
                            ' matches.
                            e.Text = ToolTips
                        End If
                    Next
                End If
        End Select
    End Sub

    'Get the tooltips to appear when the mouse moves over the Excess Pressure chart
    Private Sub chartExcess_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles chartExcess.GetToolTipText
        Dim ToolTips As String
        Dim HTR As HitTestResult
        Select Case e.HitTestResult.ChartElementType
            Case ChartElementType.DataPoint
                HTR = chartExcess.HitTest(e.X, e.Y) ' compute data point
                ' Fallback text that remains if no series name matches the hit series.
                e.Text = "Data Point " & e.HitTestResult.PointIndex.ToString
                If HTR.ChartElementType = ChartElementType.DataPoint Then
                    For i As Integer = 1 To NoWells
                        ' Same well lookup as the main chart; PointIndex + 1 again maps the
                        ' zero-based chart point onto the one-based arrays.
                        If HTR.Series.Name = WellName(i) Then
                            ToolTips = "Well : " & WellName(i)
                            If WellDate(i) > #1/1/1700# Then
                                ToolTips = ToolTips & "  Date : " & Format(WellDate(i), "Long Date") & vbCrLf & "Depth : " & Depth(i, HTR.PointIndex + 1) & _
                                                         "  Pressure : " & Pressure(i, HTR.PointIndex + 1)
                            Else
                                ToolTips = ToolTips & vbCrLf & "Depth : " & Depth(i, HTR.PointIndex + 1) & "  Pressure : " & Pressure(i, HTR.PointIndex + 1)
                            End If
                            ' Unlike the main chart, this tooltip has no Depth MD or Temperature
                            ' lines; the other optional fields keep the same rule that zero means
                            ' absent.
                            If TestNo(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Test Number : " & TestNo(i, HTR.PointIndex + 1)
                            If HBPressure(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Hydrostatic Pressure [before] : " & HBPressure(i, HTR.PointIndex + 1)
                            If HAPressure(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Hydrostatic Pressure [after ] : " & HAPressure(i, HTR.PointIndex + 1)
                            If Mobility(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Drawdown Mobility : " & Mobility(i, HTR.PointIndex + 1)
                            If ToolTime(i, HTR.PointIndex + 1) <> 0 Then ToolTips = ToolTips & vbCrLf & "Time Tool Set : " & ToolTime(i, HTR.PointIndex + 1)
                            If PDComment(i, HTR.PointIndex + 1) <> "" Then ToolTips = ToolTips & vbCrLf & "Comments : " & PDComment(i, HTR.PointIndex + 1)
                            ' The well text set here stays in ToolTips for later passes of the
                            ' well loop.
                            e.Text = ToolTips
                        Else
                            ' Layer lookup is limited to well i on each pass, as in the main chart
                            ' handler.
                            For j As Integer = 1 To NoLayers
                                If HTR.Series.Name = LayerSeriesName(i, j) Then
                                    ToolTips = LayerSeriesName(i, j)
                                End If
                            Next j
                            For l As Integer = 1 To NoPVTFluids
                                ' Fluid details follow the same type-filtered format as the main
                                ' chart.
                                If HTR.Series.Name = PVTSeriesName(l) Then
                                    ToolTips = PVTName(l) & vbCrLf & "Gradient = " & Format(WellPVTGradient(l), "0.0000") & " psi/ft"
                                    If GasGrav(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "Gas Gravity : " & Format(GasGrav(l), "0.000000") & " Expansion Factor : " & Format(GasExp(l), "0.00")
                                    If COne(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "C1: " & Format(COne(l), "0.00") & "% "
                                    ' The hydrocarbon components share one line with
                                    ' trailing-space separators, starting from the C1 line above.
                                    If C2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C2: " & Format(C2(l), "0.00") & "% "
                                    If C3(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C3: " & Format(C3(l), "0.00") & "% "
                                    If C4(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C4: " & Format(C4(l), "0.00") & "% "
                                    If iC4(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "iC4: " & Format(iC4(l), "0.00") & "% "
                                    If C5(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C5: " & Format(C5(l), "0.00") & "% "
                                    If iC5(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "iC5: " & Format(iC5(l), "0.00") & "% "
                                    If C6(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C6: " & Format(C6(l), "0.00") & "% "
                                    If C7(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & "C7: " & Format(C7(l), "0.00") & "% "
                                    If CO2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "CO2: " & Format(CO2(l), "0.00") & "% "
                                    If H2S(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "H2S: " & Format(H2S(l), "0.00") & "% "
                                    If N2(l) <> 0 And PVTType(l) = "Gas" Then ToolTips = ToolTips & vbCrLf & "N2: " & Format(N2(l), "0.00") & "% "
                                    ' Oil properties are shown only for fluids of type "Oil".
                                    If APIGravity(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "API Gravity  : " & Format(APIGravity(l), "0.00")
                                    If GasGravityO(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Gas Gravity  : " & Format(GasGravityO(l), "0.0000")
                                    If BoRFT(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Bo [rb/stb]  : " & Format(BoRFT(l), "0.0000")
                                    If RsRFT(l) <> 0 And PVTType(l) = "Oil" Then ToolTips = ToolTips & vbCrLf & "Rs [scf/stb] : " & Format(RsRFT(l), "0.0")
                                    If TempPVT(l) <> 0 And PVTType(l) = "Water" Then ToolTips = ToolTips & vbCrLf & "Temperature [deg.F] : " & Format(TempPVT(l), "0.00")
                                    ' Salinity is scaled by 10,000 before grouping, e.g. 2.1
                                    ' becomes "21,000".
                                    If Salinity(l) <> 0 And PVTType(l) = "Water" Then ToolTips = ToolTips & vbCrLf & "Salinity [ppm] : " & Format(Salinity(l) / 0.0001, "#,###,##0")
                                Else
                                    ' A series named "Ghost" plus a fluid's series name sets empty
                                    ' text, so hovering it clears any text built earlier in this
                                    ' call.
                                    If HTR.Series.Name = "Ghost" & PVTSeriesName(l) Then ToolTips = ""
                                End If
                            Next l
                            ' Log series show LogName rather than the series name.
                            For k As Integer = 1 To NoLogs
                                If HTR.Series.Name = LogSeriesName(k) Then ToolTips = LogName(k)
                            Next
                            For m As Integer = 1 To NoIntersects
                                ' An intersect's label goes on the line below its name.
                                If HTR.Series.Name = IntersectName(m) Then ToolTips = IntersectName(m) & vbCrLf & IntersectLabel(m)
                            Next m
                            ' The value assigned on the last non-matching pass is the one the
                            ' chart keeps.
                            e.Text = ToolTips
                        End If
                    Next
                End If
        End Select
    End Sub

#End Region 'Charts Mouse Move Tooltips

End Class
