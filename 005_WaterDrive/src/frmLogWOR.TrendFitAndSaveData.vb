Imports System.Xml
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLogWOR

    ' The trends: name, points, colour, and where each trend's fit goes.
    Private Function TrendName(ByVal trend As Integer) As String
        Return {"Low Trend", "Mid Trend", "High Trend"}(trend)
    End Function

    ''' <summary>
    ''' History calculation: monthly rates from the month volumes, cumulatives, watercut, WOR and
    ''' Np / STOOIP, in the history table and on the history chart.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        TabChange_GridHistory()
        If NoHistoryPoints < 1 Then
            MsgBox("Please import or type the production history", MsgBoxStyle.Critical, APP_NAME)
            CalcSuccess = False
            Exit Sub
        End If
        ' Runs only when the box has text, so an empty box keeps the previous STOOIP. Text that
        ' fails to parse sets STOOIP to 0, because TryParse writes 0 to its result on failure, and
        ' NpN is then 0 for every month.
        If txtSTOOIP.Text <> "" Then Double.TryParse(txtSTOOIP.Text, _Shared.styles, _Shared.curC, STOOIP)
        ' Arrays are 1-based here. Index 0 of the cumulative arrays seeds the running sums and is
        ' never written in this loop.
        For i As Integer = 1 To NoHistoryPoints
            ' Only the year and month of each entry count, so a 30-day month with an oil volume of
            ' 3000 gives an oil rate of 100 per day.
            HistDays(i) = Date.DaysInMonth(HistMonth(i).Year, HistMonth(i).Month)
            HistOilRate(i) = HistOilVolume(i) / HistDays(i)
            HistWaterRate(i) = HistWaterVolume(i) / HistDays(i)
            HistLiquidRate(i) = HistOilRate(i) + HistWaterRate(i)
            ' Running totals: with month volumes of 100 and 200 and a zero seed, the cumulatives
            ' are 100, then 300.
            HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
            HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
            HistCumLiquidVolume(i) = HistCumOilVolume(i) + HistCumWaterVolume(i)
            ' With oil 300 and water 700, watercut is 0.7 and WOR is 2.333. A month with no
            ' liquid, or no oil, gets 0 instead of a division by zero.
            Dim liquid As Double = HistOilVolume(i) + HistWaterVolume(i)
            HistWatercut(i) = If(liquid > 0, HistWaterVolume(i) / liquid, 0)
            HistWOR(i) = If(HistOilVolume(i) > 0, HistWaterVolume(i) / HistOilVolume(i), 0)
            ' STOOIP is in millions, like the cumulatives on the chart.
            NpN(i) = If(STOOIP > 0, HistCumOilVolume(i) / (STOOIP * 1000000.0), 0)
        Next
        ' The table is filled for all points. The chart is then rebuilt by calling the combo
        ' handler directly, so it shows the new values in whichever view is selected.
        Grid_HistoryCalc(NoHistoryPoints)
        cboHistoryChart_SelectedIndexChanged(cboHistoryChart, EventArgs.Empty)
        ' Set only after both the table and the chart are refreshed.
        CalcSuccess = True
    End Sub

    ' History chart: 0 WOR against cumulative oil (millions) with the trends, 1 the rates.
    Private Sub cboHistoryChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboHistoryChart.SelectedIndexChanged
        ' Before any history exists the chart is left as it was.
        If NoHistoryPoints < 1 Then Exit Sub
        With chartMain
            ' Every series is cleared, trend and fit series included. In the WOR view they are
            ' rebuilt through DrawTrend.
            .Series.Clear()
            If cboHistoryChart.SelectedIndex = 1 Then
                InitChartMain_Rates()
                ' Each pair is a series name and an index into the three rate arrays read below,
                ' so one loop builds the oil, water and liquid lines against the month dates.
                For Each s As String() In {New String() {"Oil Rate", "0"}, New String() {"Water Rate", "1"}, New String() {"Liquid Rate", "2"}}
                    .Series.Add(s(0))
                    .Series(s(0)).ChartType = SeriesChartType.Line
                    .Series(s(0)).XValueType = ChartValueType.Date
                    .Series(s(0)).BorderWidth = 2
                    .Series(s(0)).MarkerSize = CInt(_Shared.MarkerSize)
                    For i As Integer = 1 To NoHistoryPoints
                        Dim v As Double = {HistOilRate(i), HistWaterRate(i), HistLiquidRate(i)}(CInt(s(1)))
                        .Series(s(0)).Points.AddXY(HistMonth(i), v)
                    Next
                Next
                ' Only the oil-rate colour is set here; the water and liquid colours are not.
                .Series("Oil Rate").Color = _Shared.SelectColorHOilRate
                ' Rates always use a linear axis, whatever YAxisType holds.
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
            Else
                InitChartMain_WOR()
                .Series.Add("History WOR")
                .Series("History WOR").ChartType = SeriesChartType.Point
                .Series("History WOR").MarkerStyle = CType(_Shared.SelectMarkerWOR, MarkerStyle)
                .Series("History WOR").MarkerSize = CInt(_Shared.MarkerSize)
                .Series("History WOR").Color = _Shared.SelectColorWOR
                Dim anyPositive As Boolean = True
                For i As Integer = 1 To NoHistoryPoints
                    ' Only months with a positive WOR are plotted, with x in millions. Point
                    ' indices on this series therefore need not match history indices.
                    If HistWOR(i) > 0 Then .Series("History WOR").Points.AddXY(HistCumOilVolume(i) / 1000000.0, HistWOR(i))
                Next
                ' A log axis is used only when it was asked for and at least one point exists.
                ' With an empty series the axis stays linear.
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = (YAxisType = "Log" AndAlso .Series("History WOR").Points.Count > 0)
                For t As Integer = 0 To 2
                    DrawTrend(t)
                Next
            End If
            ' Axis ranges are recomputed for the new series before the repaint.
            .ResetAutoValues()
            .Invalidate()
            .Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the prediction chart when its view or cboHistory changes, but only after a
    ''' prediction run has produced periods.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPredictionChart.SelectedIndexChanged, cboHistory.SelectedIndexChanged
        If NumCalcPeriods > 0 Then chartPrediction_AddXY(NoHistoryPoints, NumCalcPeriods)
    End Sub

    ''' <summary>
    ''' Quick Calculate: the ultimate and remaining recovery of each checked trend, from the
    ''' intersection of its trend line (history match, or moved through the last history point)
    ''' with the abandonment WOR, as the full prediction fills those boxes, without the monthly run.
    ''' The trends go in the prediction's order (Mid, Low, High), with its checks and messages for
    ''' the inputs used here.
    ''' </summary>
    Private Sub btnQuickPrediction_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnQuickPrediction.Click
        ' Accepts thousands separators, exponents and signs. No culture is passed to Double.Parse,
        ' so the current culture's separators apply.
        Dim style As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent
        Dim Message As String = "Please input a value"
        ' Stays True unless an input is missing. The first gap found ends the whole loop, so the
        ' trends after it are not computed.
        CalcSuccess = True
        ' Element t is taken from every control array below, so each array must list Low, Mid and
        ' High in that order.
        For Each t As Integer In {1, 0, 2}
            Dim chk As CheckBox = {chkLowPrediction, chkMidPrediction, chkHighPrediction}(t)
            ' An unchecked trend is skipped and its result boxes keep their old text.
            If Not chk.Checked Then Continue For
            Dim name As String = {"Low", "Mid", "High"}(t)
            Dim cboInit As ComboBox = {cboLowInitialValue, cboMidInitialValue, cboHighInitialValue}(t)
            Dim txtFinal As TextBox = {txtLowFinalValue, txtMidFinalValue, txtHighFinalValue}(t)
            Dim txtGradient As TextBox = {txtLowGradient, txtMidGradient, txtHighGradient}(t)
            Dim txtIntercept As TextBox = {txtLowIntercept, txtMidIntercept, txtHighIntercept}(t)
            Dim txtUlt As TextBox = {txtLow_UltRec, txtMid_UltRec, txtHigh_UltRec}(t)
            Dim txtRem As TextBox = {txtLow_RemRec, txtMid_RemRec, txtHigh_RemRec}(t)
            Dim caseName As String = {"Low Case ", "MID Case ", "High Case "}(t)
            Dim missing As Control = Nothing, sPrompt As String = ""
            ' The checks run in this order. Only the first gap for a trend is reported, and focus
            ' moves to that control.
            If cboInit.SelectedIndex = -1 Then
                missing = cboInit : sPrompt = "Please select a value for Initial Value " & name & " Trend"
            ElseIf txtFinal.Text = "" Then
                missing = txtFinal : sPrompt = "Please input a value for " & name & " " & lblFinalValue.Text
            ElseIf txtGradient.Text = "" Then
                missing = txtGradient : sPrompt = "Please input a value for " & caseName & lblGradient.Text
            ElseIf txtIntercept.Text = "" Then
                missing = txtIntercept : sPrompt = "Please input a value for " & caseName & lblIntercept.Text
            End If
            If missing IsNot Nothing Then
                MsgBox(sPrompt, MsgBoxStyle.Critical, Message)
                CalcSuccess = False
                ControlSetFocus(missing)
                Exit Sub
            End If
            Dim initValue As Integer = cboInit.SelectedIndex
            Dim finalWOR As Double = Double.Parse(txtFinal.Text, style)
            ' Gradient and intercept come from the boxes, which BestFit fills with six decimals. A
            ' value typed there can therefore differ from the fitted LOW_Slope and related fields.
            Dim slope As Double = Double.Parse(txtGradient.Text, style)
            Dim inter As Double = Double.Parse(txtIntercept.Text, style)
            ' "Use last value" (1) moves the line through the last history point; the list holds two items.
            If initValue = 1 Then inter = Math.Log10(HistWOR(NoHistoryPoints)) - (slope * HistCumOilVolume(NoHistoryPoints) / 1000000)
            ' The result is the x where the line reaches log10 of the final WOR. With slope 0.5,
            ' intercept -1 and final WOR 50: (1.699 + 1) / 0.5 = 5.398 million. For "use last
            ' value", a last WOR of 10 at 4 million with slope 0.5 gives intercept 1 - 2 = -1,
            ' which is the same line.
            Dim ultimate As Double = (Math.Log10(finalWOR) - inter) / slope
            Select Case t
                ' Only the initial choice, the final WOR and, for "use last value", the moved
                ' intercept are kept on the form. Ultimate and remaining recovery exist only in
                ' the text boxes.
                Case 0 : Low_InitValue = initValue : Low_FinalWOR = finalWOR : If initValue = 1 Then LOW_Inter_mod = inter
                Case 1 : Mid_InitValue = initValue : Mid_FinalWOR = finalWOR : If initValue = 1 Then MID_Inter_mod = inter
                Case 2 : High_InitValue = initValue : High_FinalWOR = finalWOR : If initValue = 1 Then HIGH_Inter_mod = inter
            End Select
            txtUlt.Text = Format(ultimate, "F4")
            ' With 3,000,000 produced, remaining recovery is 5.398 - 3 = 2.398.
            txtRem.Text = Format(ultimate - (HistCumOilVolume(NoHistoryPoints) / 1000000), "F4")
            ' STOOIP is in millions like the ultimate, so 5.398 / 50 is shown as 10.80%.
            If STOOIP > 0 Then
                txtUlt.Text = txtUlt.Text & ", " & Format(ultimate / STOOIP, "P2")
            End If
        Next
    End Sub

    ' Selected points of a trend, by reference to the form's arrays.
    Private Sub TrendArrays(ByVal trend As Integer, ByRef Np() As Double, ByRef WOR() As Double, ByRef LogWOR() As Double, ByRef n As Integer)
        ' The form's own arrays are handed back, not copies, so writing through Np, WOR or LogWOR
        ' changes the stored points. Any index other than 0 or 1 maps to High, and n is the
        ' 1-based count.
        Select Case trend
            Case 0 : Np = SelectLOW_Np : WOR = SelectLOW_WOR : LogWOR = SelectLOW_LogWOR : n = SelectLOWPoints
            Case 1 : Np = SelectMID_Np : WOR = SelectMID_WOR : LogWOR = SelectMID_LogWOR : n = SelectMIDPoints
            Case Else : Np = SelectHIGH_Np : WOR = SelectHIGH_WOR : LogWOR = SelectHIGH_LogWOR : n = SelectHIGHPoints
        End Select
    End Sub

    ' The selected points of a trend and, once fitted, its line, on the WOR chart.
    Private Sub DrawTrend(ByVal trend As Integer)
        Dim Np(), WOR(), LogWOR() As Double, n As Integer
        TrendArrays(trend, Np, WOR, LogWOR, n)
        Dim name As String = TrendName(trend)
        ' The colour is indexed by trend and shared by the point series and the fit line.
        Dim colour As Color = {Color.Red, Color.Orange, Color.Green}(trend)
        With chartMain
            ' The old point and fit series of this trend are removed first, so the Add calls below
            ' never meet an existing name.
            If .Series.IndexOf(name) > -1 Then .Series.RemoveAt(.Series.IndexOf(name))
            If .Series.IndexOf(name & " Fit") > -1 Then .Series.RemoveAt(.Series.IndexOf(name & " Fit"))
            ' With no selected points the trend simply disappears from the chart.
            If n < 1 Then Exit Sub
            .Series.Add(name)
            .Series(name).ChartType = SeriesChartType.Point
            .Series(name).MarkerStyle = MarkerStyle.Cross
            ' Crosses are five sizes larger so they stand out over the history markers.
            ' btnMarkerSize keeps this +5 only for series whose names end in "Trend".
            .Series(name).MarkerSize = CInt(_Shared.MarkerSize + 5)
            .Series(name).Color = colour
            For i As Integer = 1 To n
                .Series(name).Points.AddXY(Np(i), WOR(i))
            Next
            ' The line comes from the stored fit fields, not the text boxes, so typed gradient or
            ' intercept edits do not move it.
            Dim slope As Double = {LOW_Slope, MID_Slope, HIGH_Slope}(trend)
            Dim inter As Double = {LOW_Inter, MID_Inter, HIGH_Inter}(trend)
            ' A slope of 0 is taken as not yet fitted, so no line is drawn for it.
            If n >= 2 AndAlso slope <> 0 Then
                .Series.Add(name & " Fit")
                .Series(name & " Fit").ChartType = SeriesChartType.Line
                .Series(name & " Fit").BorderWidth = 2
                .Series(name & " Fit").Color = colour
                ' The line runs from zero to 1.5 times the larger of the last selected x and the
                ' total cumulative oil in millions. With 4 and 6 million it ends at 9. Two points
                ' are enough for the straight line seen on a log WOR axis.
                Dim x0 As Double = 0, x1 As Double = Math.Max(Np(n), HistCumOilVolume(NoHistoryPoints) / 1000000.0) * 1.5
                .Series(name & " Fit").Points.AddXY(x0, 10 ^ (inter + slope * x0))
                .Series(name & " Fit").Points.AddXY(x1, 10 ^ (inter + slope * x1))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Straight-line fit of log10(WOR) against cumulative oil (millions) through a trend's
    ''' selected points (the robust fit MEDFIT): gradient and intercept to the trend's boxes.
    ''' </summary>
    Private Sub BestFit(ByVal trend As Integer)
        Dim Np(), WOR(), LogWOR() As Double, n As Integer
        TrendArrays(trend, Np, WOR, LogWOR, n)
        ' With fewer than two points the stored fit and the boxes keep their old values.
        If n < 2 Then
            MsgBox("Please select at least two points for the " & TrendName(trend), MsgBoxStyle.Exclamation, APP_NAME)
            Exit Sub
        End If
        Dim A, B, ABDEV As Double
        ' Fits LogWOR against Np over points 1 to n. A becomes the intercept, B the slope, and
        ' ABDEV is kept for each trend.
        MEDFIT(Np, LogWOR, n, A, B, ABDEV)
        Select Case trend
            Case 0
                LOW_Inter = A : LOW_Slope = B : Low_ABDEV = ABDEV
                ' The boxes show six decimals, while the fields keep full precision for DrawTrend.
                txtLowGradient.Text = Format(B, "F6") : txtLowIntercept.Text = Format(A, "F6")
            Case 1
                MID_Inter = A : MID_Slope = B : Mid_ABDEV = ABDEV
                txtMidGradient.Text = Format(B, "F6") : txtMidIntercept.Text = Format(A, "F6")
            Case Else
                HIGH_Inter = A : HIGH_Slope = B : High_ABDEV = ABDEV
                txtHighGradient.Text = Format(B, "F6") : txtHighIntercept.Text = Format(A, "F6")
        End Select
        ' The line is drawn now only in the WOR view; otherwise it appears at the next switch to
        ' that view.
        If cboHistoryChart.SelectedIndex = 0 Then DrawTrend(trend)
    End Sub

    Private Sub BestFit_LOW()
        BestFit(0)
    End Sub

    Private Sub BestFit_MID()
        BestFit(1)
    End Sub

    Private Sub BestFit_HIGH()
        BestFit(2)
    End Sub

    ' Select starts a new set of points for one trend (clicks on the WOR chart), End Select
    ' stops, Trend fits the line.
    Private Sub StartSelect(ByVal trend As Integer)
        ' Only one trend can be in select mode at a time, so starting one ends any other.
        SelectLOW = (trend = 0) : SelectMID = (trend = 1) : SelectHIGH = (trend = 2)
        Select Case trend
            ' Resetting the count discards the earlier points. Old values beyond the count stay in
            ' the arrays but are outside every 1-to-count loop.
            Case 0 : SelectLOWPoints = 0
            Case 1 : SelectMIDPoints = 0
            Case 2 : SelectHIGHPoints = 0
        End Select
        btnFitLowSelect.Checked = SelectLOW : btnFitMidSelect.Checked = SelectMID : btnFitHighSelect.Checked = SelectHIGH
        ' Points can only be picked in the WOR view. Setting the index raises its change event,
        ' which rebuilds the chart.
        If cboHistoryChart.SelectedIndex <> 0 Then cboHistoryChart.SelectedIndex = 0
        ' Removes the trend's old crosses and line, since its count is now zero.
        DrawTrend(trend)
    End Sub

    ''' <summary>
    ''' Leaves select mode without touching any points or fits.
    ''' </summary>
    Private Sub EndSelect()
        SelectLOW = False : SelectMID = False : SelectHIGH = False
        btnFitLowSelect.Checked = False : btnFitMidSelect.Checked = False : btnFitHighSelect.Checked = False
    End Sub

    Private Sub btnFitLowSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitLowSelect.Click
        StartSelect(0)
    End Sub

    Private Sub btnFitMidSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitMidSelect.Click
        StartSelect(1)
    End Sub

    Private Sub btnFitHighSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitHighSelect.Click
        StartSelect(2)
    End Sub

    Private Sub btnFitEndSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitLowEndSelect.Click, btnFitMidEndSelect.Click, btnFitHighEndSelect.Click
        EndSelect()
    End Sub

    Private Sub btnFitLowTrend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitLowTrend.Click
        ' Ending the selection first means later clicks no longer add points to the trend just
        ' fitted.
        EndSelect() : BestFit_LOW()
    End Sub

    Private Sub btnFitMidTrend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitMidTrend.Click
        EndSelect() : BestFit_MID()
    End Sub

    Private Sub btnFitHighTrend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFitHighTrend.Click
        EndSelect() : BestFit_HIGH()
    End Sub

    ' The zoom-reset button of a scroll bar restores both axes of the history chart.
    Private Sub chartMain_AxisScrollBarClicked(ByVal sender As Object, ByVal e As ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked
        ' Marking the event handled skips the chart's default reset. Both axes of ChartArea1
        ' return to full view instead.
        If e.ButtonType = ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartMain.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartMain.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub

    ' A click on a history point of the WOR chart adds it to the trend being selected.
    Private Sub chartMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles chartMain.MouseDown
        ' Clicks count only in select mode and in the WOR view.
        If Not (SelectLOW Or SelectMID Or SelectHIGH) OrElse cboHistoryChart.SelectedIndex <> 0 Then Exit Sub
        Dim hitr As HitTestResult = chartMain.HitTest(e.X, e.Y)
        ' Only points of the history WOR series qualify; crosses, fit lines, axes and blank space
        ' are ignored.
        If hitr.ChartElementType <> ChartElementType.DataPoint OrElse hitr.Series Is Nothing OrElse hitr.Series.Name <> "History WOR" Then Exit Sub
        selectedDataPoint = hitr.Series.Points(hitr.PointIndex)
        ' The point's chart values are used, so x is already in millions and y is the WOR. Low's
        ' flag is tested before Mid's. A point clicked twice is added twice.
        AddTrendPoint(If(SelectLOW, 0, If(SelectMID, 1, 2)), selectedDataPoint.XValue, selectedDataPoint.YValues(0))
    End Sub

    ''' <summary>
    ''' The count is raised before storing, so points sit at 1 to count. Log10 of the WOR is stored
    ''' too, since BestFit fits that. Any trend other than 0 or 1 goes to High.
    ''' </summary>
    Friend Sub AddTrendPoint(ByVal trend As Integer, ByVal Np As Double, ByVal WOR As Double)
        Select Case trend
            Case 0
                SelectLOWPoints += 1
                SelectLOW_Np(SelectLOWPoints) = Np : SelectLOW_WOR(SelectLOWPoints) = WOR : SelectLOW_LogWOR(SelectLOWPoints) = Math.Log10(WOR)
            Case 1
                SelectMIDPoints += 1
                SelectMID_Np(SelectMIDPoints) = Np : SelectMID_WOR(SelectMIDPoints) = WOR : SelectMID_LogWOR(SelectMIDPoints) = Math.Log10(WOR)
            Case Else
                SelectHIGHPoints += 1
                SelectHIGH_Np(SelectHIGHPoints) = Np : SelectHIGH_WOR(SelectHIGHPoints) = WOR : SelectHIGH_LogWOR(SelectHIGHPoints) = Math.Log10(WOR)
        End Select
        ' The new cross appears at once. The fit line stays as last fitted until Trend is pressed.
        DrawTrend(trend)
    End Sub

    ' Units: the captions of the tables (the volumes are kept as typed).
    Private Sub WORUnits(ByVal AppUnits As String)
        ' Rebuilds the table layouts. History rows are refilled only when there are points.
        InitGrid_History()
        If NoHistoryPoints > 0 Then Grid_History(NoHistoryPoints)
        InitGrid_HistoryCalc()
        InitGrid_Prediction()
    End Sub

    Private Sub ChangeUnits(ByVal AppUnits As String)
        WORUnits(AppUnits)
        ' The calculated and prediction tables are refilled after their layouts are rebuilt, and
        ' only when they hold results.
        If NoHistoryPoints > 0 Then Grid_HistoryCalc(NoHistoryPoints)
        If ReportPoints > 0 Then Grid_Prediction(ReportFrequency, ReportPoints)
    End Sub

    ' Save: the elements LoadData reads.
    Private Sub SaveData(ByVal file_name As String)
        ' The title changes before any writing, so it shows the new name even if writing then
        ' fails.
        Me.Text = APP_NAME & " [" & _Shared.FileTitle(file_name) & "]"
        ' The writer is created before Try, so an error opening the file is not caught here. Once
        ' the file is open, Finally closes it on every path.
        Dim w As New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        Dim inv As Globalization.CultureInfo = _Shared.invC
        Try
            w.Formatting = Formatting.Indented
            w.Indentation = 4
            w.WriteStartDocument(True)
            w.WriteStartElement("LogWOR_Data")
            w.WriteElementString("Units", AppUnits)
            ' STOOIP is re-read as in btnCalculate, so the file holds the box's value even without
            ' a new calculation.
            If txtSTOOIP.Text <> "" Then Double.TryParse(txtSTOOIP.Text, _Shared.styles, _Shared.curC, STOOIP)
            ' Numbers are written in the invariant culture, so the text does not depend on the
            ' machine's separators.
            w.WriteElementString("STOOIP", STOOIP.ToString(inv))
            w.WriteElementString("NoHistoryPoints", NoHistoryPoints.ToString(inv))
            Dim months As New List(Of String), oil As New List(Of String), water As New List(Of String)
            ' Each history column becomes one comma-joined string. Invariant numbers contain no
            ' commas, so each list splits back cleanly.
            For i As Integer = 1 To NoHistoryPoints
                ' Month dates, unlike the numbers, use the current culture's month abbreviations.
                months.Add(HistMonth(i).ToString("dd MMM yyyy", Globalization.CultureInfo.CurrentCulture))
                oil.Add(HistOilVolume(i).ToString(inv))
                water.Add(HistWaterVolume(i).ToString(inv))
            Next
            w.WriteElementString("MonthHString", String.Join(",", months))
            w.WriteElementString("OilHString", String.Join(",", oil))
            w.WriteElementString("WaterHString", String.Join(",", water))
            Dim tags() As String = {"LOW", "MID", "HIGH"}
            For t As Integer = 0 To 2
                Dim Np(), WOR(), LogWOR() As Double, n As Integer
                TrendArrays(t, Np, WOR, LogWOR, n)
                ' For each trend: the count, then the x and WOR lists in 1-based order. An empty
                ' trend writes 0 and empty strings, and LogWOR is not saved.
                w.WriteElementString("Select" & tags(t) & "Points", n.ToString(inv))
                w.WriteElementString("Np" & tags(t) & "String", String.Join(",", Enumerable.Range(1, n).Select(Function(i) Np(i).ToString(inv))))
                w.WriteElementString("WOR" & tags(t) & "String", String.Join(",", Enumerable.Range(1, n).Select(Function(i) WOR(i).ToString(inv))))
            Next
            ' Each row holds one trend's tag and controls. The loop reads them by position: check,
            ' gradient, intercept, initial choice, final WOR, time choice, rate.
            Dim boxes()() As Object = {
                New Object() {"LOW", chkLowPrediction, txtLowGradient, txtLowIntercept, cboLowInitialValue, txtLowFinalValue, cboLowConvertTime, txtLowPredRate},
                New Object() {"MID", chkMidPrediction, txtMidGradient, txtMidIntercept, cboMidInitialValue, txtMidFinalValue, cboMidConvertTime, txtMidPredRate},
                New Object() {"HIGH", chkHighPrediction, txtHighGradient, txtHighIntercept, cboHighInitialValue, txtHighFinalValue, cboHighConvertTime, txtHighPredRate}}
            For Each b As Object() In boxes
                Dim tag As String = CStr(b(0))
                Dim v As Double
                ' Written as "True" or "False".
                w.WriteElementString("Calc_" & tag, CType(b(1), CheckBox).Checked.ToString())
                ' A box that is empty or fails to parse writes 0, since TryParse sets v to 0 on
                ' failure.
                Double.TryParse(CType(b(2), TextBox).Text, _Shared.styles, _Shared.curC, v)
                w.WriteElementString(tag & "_Slope", v.ToString(inv))
                Double.TryParse(CType(b(3), TextBox).Text, _Shared.styles, _Shared.curC, v)
                w.WriteElementString(tag & "_Inter", v.ToString(inv))
                ' An index of -1 is saved when nothing is selected.
                w.WriteElementString(tag & "_InitValue", CType(b(4), ComboBox).SelectedIndex.ToString(inv))
                Double.TryParse(CType(b(5), TextBox).Text, _Shared.styles, _Shared.curC, v)
                w.WriteElementString(tag & "_FinalWOR", v.ToString(inv))
                w.WriteElementString(tag & "_cTime", CType(b(6), ComboBox).SelectedIndex.ToString(inv))
                v = 0
                Double.TryParse(CType(b(7), TextBox).Text, _Shared.styles, _Shared.curC, v)
                w.WriteElementString(tag & "_Rate", v.ToString(inv))
            Next
            w.WriteElementString("StartDate", dtSStartDate.Value.ToString("dd MMM yyyy", Globalization.CultureInfo.CurrentCulture))
            w.WriteElementString("EndDate", dtSEndDate.Value.ToString("dd MMM yyyy", Globalization.CultureInfo.CurrentCulture))
            w.WriteElementString("CalcFrequency", lstFrequency.SelectedIndex.ToString(inv))
            w.WriteEndElement()
            w.WriteEndDocument()
        Catch ex As Exception
            ' Errors during writing are shown in a message box, and the file is left as far as it
            ' was written.
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
            w.Close()
        End Try
    End Sub

    ' Chart and table buttons.
    Private Sub btnCopyChartHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartHistory.Click
        CopyChartImage(chartMain, APP_NAME)
    End Sub

    Private Sub btnSaveChartHistory_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartHistory.Click
        SaveChartImage(chartMain, sdlgTextFile, APP_NAME)
    End Sub

    Private Sub btnCopyChartPred_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyChartPred.Click
        CopyChartImage(ChartPrediction, APP_NAME)
    End Sub

    Private Sub btnSaveChartPred_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveChartPred.Click
        SaveChartImage(ChartPrediction, sdlgTextFile, APP_NAME)
    End Sub

    Private Sub btnCopyHistoryCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyHistoryCalc.Click
        CopyGridText(gridHistoryCalc, APP_NAME)
    End Sub

    Private Sub btnCopyLowPredCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyLowPredCalc.Click
        CopyGridText(gridLowPrediction, APP_NAME)
    End Sub

    Private Sub btnCopyMidPredCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyMidPredCalc.Click
        CopyGridText(gridMidPrediction, APP_NAME)
    End Sub

    Private Sub btnCopyHighPredCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopyHighPredCalc.Click
        CopyGridText(gridHighPrediction, APP_NAME)
    End Sub

    Private Sub btnYAxisLinear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYAxisLinear.Click, btnPredYAxisLinear.Click
        SetYAxis("Linear")
    End Sub

    Private Sub btnYAxisLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYAxisLog.Click, btnPredYAxisLog.Click
        SetYAxis("Log")
    End Sub

    Private Sub SetYAxis(ByVal kind As String)
        ' The history and prediction charts share one axis setting, and both button pairs are kept
        ' in step.
        YAxisType = kind
        btnYAxisLog.Checked = (kind = "Log") : btnYAxisLinear.Checked = (kind = "Linear")
        btnPredYAxisLog.Checked = (kind = "Log") : btnPredYAxisLinear.Checked = (kind = "Linear")
        ' The history chart is always rebuilt; the prediction chart only after a run. The rates
        ' view ignores the setting.
        cboHistoryChart_SelectedIndexChanged(cboHistoryChart, EventArgs.Empty)
        If NumCalcPeriods > 0 Then chartPrediction_AddXY(NoHistoryPoints, NumCalcPeriods)
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub frmLogWOR_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' A listener can use this and the Shown event to count open documents.
        RaiseEvent DocumentCountDecrease(Me, EventArgs.Empty)
    End Sub

    Private Sub frmLogWOR_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        RaiseEvent DocumentCountIncrease(Me, EventArgs.Empty)
    End Sub

    ' Marker size of the history and prediction charts, kept in the settings.
    Private Sub btnMarkerSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMarkerSize.Click, btnPredMarkerSize.Click
        ' The prompt starts with the saved size.
        Dim s As String = InputBox("Please input Marker Size", "Change Series Marker Size", CStr(My.Settings.MarkerSize))
        Dim size As Double
        ' Empty input, which Cancel also gives, or text that is not a positive number in the
        ' current culture leaves everything unchanged.
        If s = "" OrElse Not Double.TryParse(s, size) OrElse size <= 0 Then Exit Sub
        _Shared.MarkerSize = CSng(size)
        My.Settings.MarkerSize = _Shared.MarkerSize
        For Each ch As Chart In {chartMain, ChartPrediction}
            For Each sr As Series In ch.Series
                ' Names ending in "Trend" keep the +5, so a size of 4 gives crosses of 9. Fit
                ' series end in "Fit" and get the plain size. CInt rounds 4.5 to 4.
                sr.MarkerSize = CInt(size) + If(sr.Name.EndsWith("Trend"), 5, 0)
            Next
            ch.Invalidate()
        Next
    End Sub

End Class
