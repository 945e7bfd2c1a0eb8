Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmRevWelge

    ''' <summary>
    ''' Best fit of the points picked on the Welge chart (fwe against Swe) by a second-order
    ''' polynomial (LS_Solution), then the Welge curve that the prediction reads: at NumPolyPoints
    ''' outlet saturations from the first picked point to 1 - Sor, the injected pore volumes
    ''' Wid = 1 / (dfwe/dSwe), Npd = Swe - Swc + (1 - fwe) Wid (the inverse of Swe()), Ed and the
    ''' surface watercut fws.
    ''' </summary>
    Private Sub btnBestFit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBestFit.Click
        ' Cleared first so that every early Exit Sub leaves it False. btnCalcPred_Click calls this
        ' handler and reads CalcSuccess afterwards.
        CalcSuccess = False
        ' A quadratic has three coefficients, so fewer than three points leave the normal
        ' equations singular.
        If SelectNumberPoints < 3 Then
            MsgBox("Please pick at least three points on the Welge chart", MsgBoxStyle.Exclamation, "Reverse Welge")
            Exit Sub
        End If
        ' Only blank boxes are caught here. Non-numeric text makes the Double.Parse calls below
        ' throw.
        If txtSwc.Text = "" OrElse txtSor.Text = "" OrElse txtBo.Text = "" OrElse txtBw.Text = "" Then
            MsgBox("Please input Swc, Sor, Bo and Bw", MsgBoxStyle.Exclamation, "Reverse Welge")
            Exit Sub
        End If
        Swc = Double.Parse(txtSwc.Text, _Shared.styles, _Shared.curC)
        Sor = Double.Parse(txtSor.Text, _Shared.styles, _Shared.curC)
        Bo = Double.Parse(txtBo.Text, _Shared.styles, _Shared.curC)
        Bw = Double.Parse(txtBw.Text, _Shared.styles, _Shared.curC)
        ' The picked arrays are 1-based. LS_Solution receives c0, c1 and c2 in slots 0 to 2.
        If Not FitQuadratic(SelectSw, Selectfw, SelectNumberPoints, LS_Solution) Then
            MsgBox("The picked points do not define a curve", MsgBoxStyle.Exclamation, "Reverse Welge")
            Exit Sub
        End If
        txtSwea.Text = Format(LS_Solution(0), "N6")
        txtSweb.Text = Format(LS_Solution(1), "N6")
        txtSwec.Text = Format(LS_Solution(2), "N6")
        ' The curve starts at the smallest picked Swe, whatever order the points were picked in.
        Dim SweStart As Double = SelectSw(1)
        For i As Integer = 2 To SelectNumberPoints
            SweStart = Math.Min(SweStart, SelectSw(i))
        Next
        Dim SweEnd As Double = 1 - Sor
        ' Keeps the step positive when 1 - Sor is not above the start. For example, a start of 0.8
        ' with Sor 0.25 gives an end of 0.81.
        If SweEnd <= SweStart Then SweEnd = SweStart + 0.01
        ' Both ends are included, so there are NumPolyPoints - 1 steps. For example, 0.4 to 0.75
        ' with 101 points gives a step of 0.0035.
        PolyIncrement = (SweEnd - SweStart) / (NumPolyPoints - 1)
        ' Each array has NumPolyPoints + 1 slots. Slots 1..NumPolyPoints come from the loop, and
        ' slot 0 is set after it.
        ReDim polyWelgeSwe(NumPolyPoints), polyWelgefwe(NumPolyPoints), polyWelgeWid(NumPolyPoints), polyWelgeNpd(NumPolyPoints)
        ReDim polyWelgeEd(NumPolyPoints), polyWelgeWatercut(NumPolyPoints), Poly_Swe(NumPolyPoints), Poly_fwe(NumPolyPoints)
        For j As Integer = 1 To NumPolyPoints
            Dim s As Double = SweStart + (j - 1) * PolyIncrement
            ' The fitted fwe is clamped to 0.000001..0.999999, so a quadratic that overshoots
            ' never yields a fraction outside 0..1.
            Dim f As Double = Math.Min(0.999999, Math.Max(0.000001, LS_Solution(0) + LS_Solution(1) * s + LS_Solution(2) * s * s))
            ' The derivative of the fit is c1 + 2·c2·s. The floor keeps Wid = 1/slope finite and
            ' positive where the curve turns flat or downward, which gives a Wid of 1,000,000
            ' there. For example, c1 2, c2 -1 and s 0.5 give slope 1 and Wid 1.
            Dim slope As Double = Math.Max(0.000001, LS_Solution(1) + 2 * LS_Solution(2) * s)
            polyWelgeSwe(j) = s
            polyWelgefwe(j) = f
            ' Worked example for the Npd below: s 0.5, Swc 0.2, f 0.8 and Wid 2 give 0.3 + 0.2 × 2
            ' = 0.7.
            polyWelgeWid(j) = 1 / slope
            ' Npd never falls as the front advances.
            polyWelgeNpd(j) = Math.Max(If(j > 1, polyWelgeNpd(j - 1), 0), s - Swc + (1 - f) * polyWelgeWid(j))
            ' For example, Swc 0.2, Sor 0.3 and s 0.6 give Ed = 0.4 / 0.5 = 0.8.
            polyWelgeEd(j) = (s - Swc) / (1 - Sor - Swc)
            ' The surface watercut is derived from the reservoir fwe together with Bo and Bw.
            polyWelgeWatercut(j) = fws(f, Bo, Bw)
            Poly_Swe(j) = s
            Poly_fwe(j) = f
        Next
        ' Slot 0 copies point 1 for Swe, fwe, Npd and watercut. polyWelgeWid(0) and polyWelgeEd(0)
        ' keep the zero that ReDim gave them.
        polyWelgeSwe(0) = polyWelgeSwe(1) : polyWelgefwe(0) = polyWelgefwe(1) : polyWelgeNpd(0) = polyWelgeNpd(1) : polyWelgeWatercut(0) = polyWelgeWatercut(1)
        ' Redraws the fitted curve on the Welge chart right after the fit, before any forecast
        ' exists.
        chartMain_WelgeAddXY(NumPolyPoints, 0)
        CalcSuccess = True
    End Sub

    ' Least squares y = c0 + c1 x + c2 x² over the points 1 to n.
    Friend Shared Function FitQuadratic(ByVal x() As Double, ByVal y() As Double, ByVal n As Integer, ByVal c() As Double) As Boolean
        ' This is the augmented 3×4 normal-equation matrix. Cell (r,k) sums x^(r+k) over the
        ' points, and column 3 sums x^r·y.
        Dim a(2, 3) As Double
        For i As Integer = 1 To n
            ' p holds the powers 1, x and x² of point i. The points are read from index 1 to n.
            Dim p() As Double = {1, x(i), x(i) * x(i)}
            For r As Integer = 0 To 2
                For k As Integer = 0 To 2
                    a(r, k) += p(r) * p(k)
                Next
                a(r, 3) += p(r) * y(i)
            Next
        Next
        ' Gauss-Jordan elimination with partial pivoting.
        For col As Integer = 0 To 2
            ' Picks the row at or below the diagonal with the largest magnitude in this column,
            ' which limits round-off.
            Dim piv As Integer = col
            For r As Integer = col + 1 To 2
                If Math.Abs(a(r, col)) > Math.Abs(a(piv, col)) Then piv = r
            Next
            ' A near-zero pivot means the system is singular, for example when every picked point
            ' has the same Swe.
            If Math.Abs(a(piv, col)) < 1.0E-12 Then Return False
            For k As Integer = 0 To 3
                Dim t As Double = a(col, k) : a(col, k) = a(piv, k) : a(piv, k) = t
            Next
            ' Eliminates this column from every other row, above as well as below. After three
            ' columns the left 3×3 block is diagonal.
            For r As Integer = 0 To 2
                If r <> col Then
                    Dim f As Double = a(r, col) / a(col, col)
                    ' Entries left of col are already zero in both rows, so the update starts at
                    ' col.
                    For k As Integer = col To 3
                        a(r, k) -= f * a(col, k)
                    Next
                End If
            Next
        Next
        For r As Integer = 0 To 2
            ' Each coefficient is its right-hand side over the diagonal. For example, the points
            ' (0,1), (1,3) and (2,7) give c = 1, 1, 1, that is y = 1 + x + x².
            c(r) = a(r, 3) / a(r, r)
        Next
        Return True
    End Function

    ' The picked points and the fitted Welge curve on the Welge chart, on the axes chosen there.
    Private Sub chartMain_WelgeAddXY(ByVal NumPolyPoints As Integer, ByVal NumCalcPeriods As Integer)
        With chartMain
            ' Removes the old series first, so a repeated call replaces the curve instead of
            ' stacking a second series.
            If .Series.IndexOf("Welge Calculation") > -1 Then .Series.RemoveAt(.Series.IndexOf("Welge Calculation"))
            ' Before any best fit, the chart is left without the calculated series.
            If polyWelgeSwe Is Nothing Then Exit Sub
            .Series.Add("Welge Calculation")
            .Series("Welge Calculation").ChartType = SeriesChartType.Line
            .Series("Welge Calculation").BorderWidth = 2
            .Series("Welge Calculation").Color = SelectColorPWatercut
            For j As Integer = 1 To NumPolyPoints
                ' cboWXaxis index 0, 1 or 2 selects Swe, Npd or Ed for the x value. An index of -1
                ' (nothing selected) falls back to Swe.
                Dim x As Double = {polyWelgeSwe(j), polyWelgeNpd(j), polyWelgeEd(j)}(Math.Max(0, cboWXaxis.SelectedIndex))
                ' Index 1 plots the surface watercut. Any other index plots the reservoir fwe.
                Dim y As Double = If(cboWYaxis.SelectedIndex = 1, polyWelgeWatercut(j), polyWelgefwe(j))
                .Series("Welge Calculation").Points.AddXY(x, y)
            Next
            .Invalidate()
        End With
    End Sub

    ' The monthly forecast of oil and liquid rate and watercut on the rates chart.
    Private Sub chartRates_WelgeAddXY(ByVal NumCalcPeriods As Integer)
        With chartRates
            ' Each of the three series is deleted and recreated on every call, so points never
            ' accumulate across forecasts.
            For Each name As String In {"Oil Rate Welge", "Liquid Rate Welge", "Watercut Welge"}
                If .Series.IndexOf(name) > -1 Then .Series.RemoveAt(.Series.IndexOf(name))
                .Series.Add(name)
                .Series(name).XValueType = ChartValueType.Date
                .Series(name).ChartType = SeriesChartType.Line
                .Series(name).BorderWidth = 2
                .Series(name).MarkerSize = CInt(_Shared.MarkerSize)
            Next
            .Series("Oil Rate Welge").Color = SelectColorOilRate : .Series("Oil Rate Welge").Enabled = DispWOilRate
            .Series("Liquid Rate Welge").Color = SelectColorLiquidRate : .Series("Liquid Rate Welge").Enabled = DispWLiquidRate
            .Series("Watercut Welge").Color = SelectColorWWatercut : .Series("Watercut Welge").Enabled = DispWWatercut
            ' The watercut is a fraction in 0..1, so it goes on the secondary axis apart from the
            ' rates.
            .Series("Watercut Welge").YAxisType = AxisType.Secondary
            For i As Integer = 1 To NumCalcPeriods
                .Series("Oil Rate Welge").Points.AddXY(CalcDates(i), OilRate(i))
                .Series("Liquid Rate Welge").Points.AddXY(CalcDates(i), LiquidRate(i))
                .Series("Watercut Welge").Points.AddXY(CalcDates(i), fwcut(i))
            Next
            ' Recomputes the axis ranges from the new points.
            .ResetAutoValues()
            .Invalidate()
        End With
    End Sub

    ' Prediction chart: the chosen rate, its facility capacity and the history of that rate.
    Private Sub chartPrediction_AddXY(ByVal SeriesName As String)
        ' Nothing is drawn until a forecast has filled the period arrays.
        If NumCalcPeriods < 1 Then Exit Sub
        Dim rate(), cap(), hist() As Double
        ' Any name not listed, including "Oil", selects the oil arrays.
        Select Case SeriesName
            Case "Water" : rate = WaterRate : cap = WaterCap : hist = HistWaterRate
            Case "Liquid" : rate = LiquidRate : cap = LiquidCap : hist = HistLiquidRate
            Case "WaterInjection" : rate = WaterInj : cap = WaterInjCap : hist = HistWIRate
            Case Else : rate = OilRate : cap = OilCap : hist = HistOilRate
        End Select
        With ChartPrediction
            ' All series are cleared, so this chart only ever holds these three.
            .Series.Clear()
            For Each name As String In {"History", "Rate", "Capacity"}
                .Series.Add(name)
                .Series(name).XValueType = ChartValueType.Date
                ' The forecast and the capacity hold one value per month, so they are drawn as
                ' steps. The history is drawn as separate points.
                .Series(name).ChartType = If(name = "History", SeriesChartType.Point, SeriesChartType.StepLine)
                .Series(name).BorderWidth = 2
                .Series(name).MarkerSize = CInt(_Shared.MarkerSize)
            Next
            .Series("History").Color = SelectColorHRate
            .Series("Rate").Color = SelectColorPRate
            .Series("Capacity").Color = SelectColorCapacity
            ' Only History and Rate follow the toggle buttons. Capacity is always shown.
            .Series("History").Enabled = DispHRate
            .Series("Rate").Enabled = DispPRate
            For i As Integer = 1 To NoHistoryPoints
                .Series("History").Points.AddXY(HistMonth(i), hist(i))
            Next
            For i As Integer = 1 To NumCalcPeriods
                .Series("Rate").Points.AddXY(CalcDates(i), rate(i))
                ' Capacity points are added only while the index is within the capacity array, so
                ' a missing or shorter array does not fail.
                If cap IsNot Nothing AndAlso i <= cap.GetUpperBound(0) Then .Series("Capacity").Points.AddXY(CalcDates(i), cap(i))
            Next
            .ResetAutoValues()
            .Invalidate()
            .Visible = True
        End With
    End Sub

    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        ' The index is clamped to 0..3, so -1 draws the oil chart.
        chartPrediction_AddXY({"Oil", "Water", "Liquid", "WaterInjection"}(Math.Max(0, Math.Min(3, cboPredictionChart.SelectedIndex))))
    End Sub

    ' The report table of the forecast (dates, capacities, rates, watercut and cumulatives).
    Private Sub Grid_WelgePrediction(ByVal ReportFrequency As Integer, ByVal gridReportPoints As Integer)
        With gridWelgePrediction
            ' The grid is rebuilt completely on each call.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 14
            ' Row 0 is the header row, followed by one row per report point.
            .Rows.Count = gridReportPoints + 1
            .Rows(0).Height = 2 * .Rows.DefaultSize
            Dim captions() As String = {"Date", "Oil" & vbCrLf & "Capacity", "Water" & vbCrLf & "Capacity", "Liquid" & vbCrLf & "Capacity", "WI Capacity",
                "Oil Rate", "Water Rate", "Liquid Rate", "WI Rate", "Watercut", "Cumulative" & vbCrLf & "Oil", "Cumulative" & vbCrLf & "Water",
                "Cumulative" & vbCrLf & "Liquid", "Cumulative" & vbCrLf & "WI"}
            For c As Integer = 0 To 13
                .Cols(c).Caption = captions(c)
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
            For g As Integer = 1 To gridReportPoints
                ' Frequencies below yearly show the month and year (for example Mar-2024). Yearly
                ' rows show only the year.
                .Item(g, 0) = ReportDates(g).ToString(If(ReportFrequency < eReportFrequencyEnum.Yearly, "MMM-yyyy", "yyyy"))
                .Item(g, 1) = Format(ReportOilCapRate(g), "N1")
                .Item(g, 2) = Format(ReportWaterCapRate(g), "N1")
                .Item(g, 3) = Format(ReportLiquidCapRate(g), "N1")
                .Item(g, 4) = Format(ReportWICapRate(g), "N1")
                .Item(g, 5) = Format(ReportOilRate(g), "N1")
                .Item(g, 6) = Format(ReportWaterRate(g), "N1")
                ' The liquid rate is the sum of the oil and water rate columns.
                .Item(g, 7) = Format(ReportOilRate(g) + ReportWaterRate(g), "N1")
                .Item(g, 8) = Format(ReportWIRate(g), "N1")
                .Item(g, 9) = Format(Reportfw(g), "N6")
                ' Cumulatives are shown in millions with four decimals, so 2,500,000 shows as
                ' 2.5000.
                .Item(g, 10) = Format(ReportOilCum(g) / 1000000, "N4")
                .Item(g, 11) = Format(ReportWaterCum(g) / 1000000, "N4")
                .Item(g, 12) = Format((ReportOilCum(g) + ReportWaterCum(g)) / 1000000, "N4")
                .Item(g, 13) = Format(ReportWICum(g) / 1000000, "N4")
            Next
            .AutoSizeCols()
            .Visible = True
        End With
    End Sub

    ' The picked points for the PDF report: a column each for Swe and fwe, rows as "Swe; fwe".
    Private Sub PrepareSwTable(ByVal titles() As String, ByVal rows() As String)
        titles(0) = "Swe"
        titles(1) = "fwe"
        ' Stops at the smaller of the pick count and the row slots. rows is 0-based while the
        ' picks start at 1.
        For i As Integer = 1 To Math.Min(SelectNumberPoints, rows.Length)
            rows(i - 1) = Format(SelectSw(i), "N4") & "; " & Format(Selectfw(i), "N4")
        Next
    End Sub

    ' Chart and table buttons.
    Private Sub btnCopyChartMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartMain.Click
        CopyChartImage(chartMain, "Reverse Welge")
    End Sub

    Private Sub btnSaveChartMain_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartMain.Click
        SaveChartImage(chartMain, sdlgTextFile, "Reverse Welge")
    End Sub

    Private Sub btnCopyChartRates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartRates.Click
        CopyChartImage(chartRates, "Reverse Welge")
    End Sub

    Private Sub btnSaveChartRates_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartRates.Click
        SaveChartImage(chartRates, sdlgTextFile, "Reverse Welge")
    End Sub

    Private Sub btnCopyChartPrediction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartPrediction.Click
        CopyChartImage(ChartPrediction, "Reverse Welge")
    End Sub

    Private Sub btnSaveChartPrediction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartPrediction.Click
        SaveChartImage(ChartPrediction, sdlgTextFile, "Reverse Welge")
    End Sub

    Private Sub btnCopyHistoryCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyHistoryCalc.Click
        CopyGridText(gridHistoryCalc, "Reverse Welge")
    End Sub

    Private Sub btnCopyPredCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyPredCalc.Click
        CopyGridText(gridPredictionCalc, "Reverse Welge")
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub frmRevWelge_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmRevWelge_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    ' Show or hide the history and the predicted rate on the prediction chart; the choice is kept.
    Private Sub btnHRate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHRate.Click
        ' The flag flips and is stored in My.Settings, so it also applies the next time the chart
        ' is built.
        DispHRate = Not DispHRate
        btnHRate.Checked = DispHRate
        My.Settings.DispHRate = DispHRate
        ' The chart may not have the series yet before a forecast, so the guard avoids looking up
        ' a missing name.
        If ChartPrediction.Series.IndexOf("History") > -1 Then ChartPrediction.Series("History").Enabled = DispHRate
    End Sub

    Private Sub btnPRate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPRate.Click
        DispPRate = Not DispPRate
        btnPRate.Checked = DispPRate
        My.Settings.DispPRate = DispPRate
        If ChartPrediction.Series.IndexOf("Rate") > -1 Then ChartPrediction.Series("Rate").Enabled = DispPRate
    End Sub

End Class
