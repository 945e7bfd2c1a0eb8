' LoadData restores a saved Log WOR project from an XML file into this form's fields and controls,
' then rebuilds the production history and redraws the MID, LOW and HIGH trend selections. A
' forward-only reader loop matches each start element by name, steps onto its text and copies the
' value into a form-level field, usually also setting the matching textbox, checkbox or combo.
' Counts and comma-separated strings are only stored during the loop, and the arrays are filled
' after it finishes, so element order in the file does not matter. History is processed first,
' refreshing the grid and running the calculation, before each trend case is parsed, plotted and
' fitted. Any exception ends the load, shows its message and drops the file from the recent-files
' list.
Imports System.Xml
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.Charting
Imports DevComponents.DotNetBar.Charting.Style
Imports System.Data.OleDb
Imports System.Collections.Generic
Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values already set by earlier elements stay in place if a later step throws, so a failed
    ''' load can leave the form partly filled.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' The caption shows the name returned by _Shared.FileTitle for the loaded path.
        Me.Text = "Log WOR [" & _Shared.FileTitle(file_name) & "]"
        Dim objReader As XmlTextReader = Nothing
        ' With whitespace nodes suppressed, the single Read after each start element lands
        ' directly on its text node. A null resolver stops the reader from resolving external
        ' references in the file.
        objReader = New XmlTextReader(file_name) With {.WhitespaceHandling = WhitespaceHandling.None, .XmlResolver = Nothing}
        Dim MonthBuffer() As DateTime
        Dim FullDateBuffer() As DateTime
        ' These are late-bound Objects so that Split can be called on them later. If an element is
        ' missing from the file its variable stays Nothing, and the Split further down throws into
        ' the Catch block.
        Dim monthHString, npLowString, npHighString, npMidString, worLowString, worMidString, oilHString, waterHString, worHighString As Object
        Dim i As Integer
        Try
            ' Each branch needs both the name match and IsStartElement, so end tags with the same
            ' name are skipped. The inner Read moves from the start tag to its text, and Value
            ' then holds the element's content.
            Do While objReader.Read()
                With objReader
                    If .Name.Equals("Units") AndAlso .IsStartElement() Then
                        .Read()
                        AppUnits = .Value
                        ' A units value other than these two leaves the combo as it was, but it is
                        ' still passed on to WORUnits.
                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If
                        WORUnits(AppUnits)
                    ElseIf .Name.Equals("STOOIP") AndAlso .IsStartElement() Then
                        .Read()
                        ' Numbers are parsed with the shared styles and format provider rather
                        ' than the current culture, so the file's decimal format does not depend
                        ' on the user's locale.
                        STOOIP = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        ' A zero leaves the textbox untouched, so zero values are never written
                        ' into it. The assignment turns the Double into text with the current
                        ' culture.
                        If STOOIP <> 0 Then txtSTOOIP.Text = STOOIP
                    ElseIf .Name.Equals("NoHistoryPoints") AndAlso .IsStartElement() Then
                        .Read()
                        ' Only the count is kept here. The history strings are split after the
                        ' loop, using this count as the number of items to read.
                        NoHistoryPoints = CInt(.Value)
                    ElseIf .Name.Equals("MonthHString") AndAlso .IsStartElement() Then
                        .Read()
                        monthHString = .Value
                    ElseIf .Name.Equals("OilHString") AndAlso .IsStartElement() Then
                        .Read()
                        oilHString = .Value
                    ElseIf .Name.Equals("WaterHString") AndAlso .IsStartElement() Then
                        .Read()
                        waterHString = .Value
                    ElseIf .Name.Equals("SelectMIDPoints") AndAlso .IsStartElement() Then
                        .Read()
                        SelectMIDPoints = CInt(.Value)
                    ElseIf .Name.Equals("NpMIDString") AndAlso .IsStartElement() Then
                        .Read()
                        npMidString = .Value
                    ElseIf .Name.Equals("WORMIDString") AndAlso .IsStartElement() Then
                        .Read()
                        worMidString = .Value
                    ElseIf .Name.Equals("SelectLOWPoints") AndAlso .IsStartElement() Then
                        .Read()
                        SelectLOWPoints = CInt(.Value)
                    ElseIf .Name.Equals("NpLOWString") AndAlso .IsStartElement() Then
                        .Read()
                        npLowString = .Value
                    ElseIf .Name.Equals("WORLOWString") AndAlso .IsStartElement() Then
                        .Read()
                        worLowString = .Value
                    ElseIf .Name.Equals("SelectHIGHPoints") AndAlso .IsStartElement() Then
                        .Read()
                        SelectHIGHPoints = CInt(.Value)
                    ElseIf .Name.Equals("NpHIGHString") AndAlso .IsStartElement() Then
                        .Read()
                        npHighString = .Value
                    ElseIf .Name.Equals("WORHIGHString") AndAlso .IsStartElement() Then
                        .Read()
                        worHighString = .Value
                    ElseIf .Name.Equals("Calc_MID") AndAlso .IsStartElement() Then
                        .Read()
                        Calc_MID = CBool(.Value)
                        chkMidPrediction.Checked = Calc_MID
                    ElseIf .Name.Equals("MID_Slope") AndAlso .IsStartElement() Then
                        .Read()
                        MID_Slope = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If MID_Slope <> 0 Then txtMidGradient.Text = MID_Slope
                    ElseIf .Name.Equals("MID_Inter") AndAlso .IsStartElement() Then
                        .Read()
                        MID_Inter = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If MID_Inter <> 0 Then txtMidIntercept.Text = MID_Inter
                    ElseIf .Name.Equals("MID_InitValue") AndAlso .IsStartElement() Then
                        .Read()
                        Mid_InitValue = CInt(.Value)
                        ' The stored integer is used directly as the combo index, so a value
                        ' outside the list's range throws and aborts the load.
                        cboMidInitialValue.SelectedIndex = Mid_InitValue
                    ElseIf .Name.Equals("MID_FinalWOR") AndAlso .IsStartElement() Then
                        .Read()
                        Mid_FinalWOR = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If Mid_FinalWOR <> 0 Then txtMidFinalValue.Text = Mid_FinalWOR
                    ElseIf .Name.Equals("MID_cTime") AndAlso .IsStartElement() Then
                        .Read()
                        Mid_cTime = CInt(.Value)
                        cboMidConvertTime.SelectedIndex = Mid_cTime
                    ElseIf .Name.Equals("MID_Rate") AndAlso .IsStartElement() Then
                        .Read()
                        Mid_Rate = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If Mid_Rate <> 0 Then txtMidPredRate.Text = Mid_Rate
                    ElseIf .Name.Equals("Calc_LOW") AndAlso .IsStartElement() Then
                        .Read()
                        Calc_LOW = CBool(.Value)
                        chkLowPrediction.Checked = Calc_LOW
                    ElseIf .Name.Equals("LOW_Slope") AndAlso .IsStartElement() Then
                        .Read()
                        LOW_Slope = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If LOW_Slope <> 0 Then txtLowGradient.Text = LOW_Slope
                    ElseIf .Name.Equals("LOW_Inter") AndAlso .IsStartElement() Then
                        .Read()
                        LOW_Inter = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If LOW_Inter <> 0 Then txtLowIntercept.Text = LOW_Inter
                    ElseIf .Name.Equals("LOW_InitValue") AndAlso .IsStartElement() Then
                        .Read()
                        Low_InitValue = CInt(.Value)
                        cboLowInitialValue.SelectedIndex = Low_InitValue
                    ElseIf .Name.Equals("LOW_FinalWOR") AndAlso .IsStartElement() Then
                        .Read()
                        Low_FinalWOR = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If Low_FinalWOR <> 0 Then txtLowFinalValue.Text = Low_FinalWOR
                    ElseIf .Name.Equals("LOW_cTime") AndAlso .IsStartElement() Then
                        .Read()
                        Low_cTime = CInt(.Value)
                        cboLowConvertTime.SelectedIndex = Low_cTime
                    ElseIf .Name.Equals("LOW_Rate") AndAlso .IsStartElement() Then
                        .Read()
                        Low_Rate = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If Low_Rate <> 0 Then txtLowPredRate.Text = Low_Rate
                    ElseIf .Name.Equals("Calc_HIGH") AndAlso .IsStartElement() Then
                        .Read()
                        Calc_HIGH = CBool(.Value)
                        chkHighPrediction.Checked = Calc_HIGH
                    ElseIf .Name.Equals("HIGH_Slope") AndAlso .IsStartElement() Then
                        .Read()
                        HIGH_Slope = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If HIGH_Slope <> 0 Then txtHighGradient.Text = HIGH_Slope
                    ElseIf .Name.Equals("HIGH_Inter") AndAlso .IsStartElement() Then
                        .Read()
                        HIGH_Inter = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If HIGH_Inter <> 0 Then txtHighIntercept.Text = HIGH_Inter
                    ElseIf .Name.Equals("HIGH_InitValue") AndAlso .IsStartElement() Then
                        .Read()
                        High_InitValue = CInt(.Value)
                        cboHighInitialValue.SelectedIndex = High_InitValue
                    ElseIf .Name.Equals("HIGH_FinalWOR") AndAlso .IsStartElement() Then
                        .Read()
                        High_FinalWOR = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If High_FinalWOR <> 0 Then txtHighFinalValue.Text = High_FinalWOR
                    ElseIf .Name.Equals("HIGH_cTime") AndAlso .IsStartElement() Then
                        .Read()
                        High_cTime = CInt(.Value)
                        cboHighConvertTime.SelectedIndex = High_cTime
                    ElseIf .Name.Equals("HIGH_Rate") AndAlso .IsStartElement() Then
                        .Read()
                        High_Rate = Double.Parse(.Value, _Shared.styles, _Shared.invC)
                        If High_Rate <> 0 Then txtHighPredRate.Text = High_Rate
                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement() Then
                        .Read()
                        Dim st, et As DateTime
                        ' Both date formats are tried on the same text, and TryParseExact leaves
                        ' its output at the default DateTime when it fails. The "dd MMM yyyy" form
                        ' relies on current-culture month names.
                        DateTime.TryParseExact(.Value, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, st)
                        DateTime.TryParseExact(.Value, "dd MMM yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, et)
                        ' A result equal to the DateValue of a bare midnight time counts as a
                        ' failed parse. The second format is assigned last, so it wins if both
                        ' succeed, and if neither succeeds StartDate keeps its earlier value.
                        If st <> DateValue("#12:00:00 AM#") Then
                            StartDate = st
                        End If
                        If et <> DateValue("#12:00:00 AM#") Then
                            StartDate = et
                        End If
                        dtSStartDate.Value = StartDate
                    ElseIf .Name.Equals("EndDate") AndAlso .IsStartElement() Then
                        .Read()
                        Dim st, et As DateTime
                        ' Same two-format parse and precedence as StartDate, applied to EndDate.
                        DateTime.TryParseExact(.Value, "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, st)
                        DateTime.TryParseExact(.Value, "dd MMM yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, et)
                        If st <> DateValue("#12:00:00 AM#") Then
                            EndDate = st
                        End If
                        If et <> DateValue("#12:00:00 AM#") Then
                            EndDate = et
                        End If
                        dtSEndDate.Value = EndDate
                    ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement() Then
                        .Read()
                        ReportFrequency = CInt(.Value)
                        ' The stored frequency is used directly as the list index.
                        lstFrequency.SelectedIndex = ReportFrequency
                    End If
                End With
            Loop
            'variable initialisation
            If NoHistoryPoints > 0 Then
                ' Split gives zero-based items, while the history buffers are used from index 1,
                ' which is why every item is read at i - 1.
                Dim arrayMonth() As Object = monthHString.Split(",")
                Dim arrayOil() As Object = oilHString.Split(",")
                Dim arrayWater() As Object = waterHString.Split(",")
                ' ReDim to NoHistoryPoints gives indices 0..N, and only 1..N are filled. The Hist
                ' arrays below are not resized here and must already hold at least N + 1 elements.
                ReDim MonthBuffer(NoHistoryPoints)
                ReDim FullDateBuffer(NoHistoryPoints)
                For i = 1 To NoHistoryPoints
                    ' If neither format parses a month, HistMonth(i) keeps whatever it held
                    ' before.
                    DateTime.TryParseExact(arrayMonth(i - 1), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, MonthBuffer(i))
                    DateTime.TryParseExact(arrayMonth(i - 1), "dd MMM yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, FullDateBuffer(i))
                    If MonthBuffer(i) <> DateValue("#12:00:00 AM#") Then
                        HistMonth(i) = MonthBuffer(i)
                    End If
                    If FullDateBuffer(i) <> DateValue("#12:00:00 AM#") Then
                        HistMonth(i) = FullDateBuffer(i)
                    End If
                    ' If a string has fewer items than NoHistoryPoints, indexing past its end
                    ' throws and the load stops in the Catch block.
                    HistOilVolume(i) = Double.Parse(arrayOil(i - 1), _Shared.styles, _Shared.invC)
                    HistWaterVolume(i) = Double.Parse(arrayWater(i - 1), _Shared.styles, _Shared.invC)
                Next
                ' Index 0 is seeded with zero so that the running sums in the next loop can always
                ' add to element i - 1.
                HistCumOilVolume(0) = 0
                HistCumWaterVolume(0) = 0
                For i = 1 To NoHistoryPoints
                    If i = 1 Then
                        ' The first month counts the days from FindSOCM to FindEOCM of its own
                        ' date, inclusive. Later months count from the previous month's FindEOCM
                        ' date to their own, plus one; for example, end dates 28 days apart give
                        ' HistDays = 29.
                        HistDays(i) = DateDiff(DateInterval.Day, _Shared.FindSOCM(HistMonth(i)), _Shared.FindEOCM(HistMonth(i))) + 1
                    Else
                        HistDays(i) = DateDiff(DateInterval.Day, _Shared.FindEOCM(HistMonth(i - 1)), _Shared.FindEOCM(HistMonth(i))) + 1
                    End If
                    ' Cumulative volumes are running totals: oil volumes of 100, 150 and 200 give
                    ' cumulative values of 100, 250 and 450.
                    HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
                    HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
                    If HistOilVolume(i) + HistWaterVolume(i) > 0 Then
                        ' The water cut is the water share of total liquid: oil 300 and water 100
                        ' give 100 / 400 = 0.25. A month with no liquid is set to 0 instead of
                        ' dividing by zero.
                        HistWatercut(i) = HistWaterVolume(i) / (HistOilVolume(i) + HistWaterVolume(i))
                    Else : HistWatercut(i) = 0
                    End If
                    If HistDays(i) > 0 Then
                        ' Daily rates divide each month's volume by its day count, so 300 over 30
                        ' days gives 10. A day count of zero or less gives a rate of 0.
                        HistOilRate(i) = HistOilVolume(i) / HistDays(i)
                    Else
                        HistOilRate(i) = 0
                    End If
                    If HistDays(i) > 0 Then
                        HistWaterRate(i) = HistWaterVolume(i) / HistDays(i)
                    Else
                        HistWaterRate(i) = 0
                    End If
                    If HistDays(i) > 0 Then
                        HistLiquidRate(i) = (HistOilVolume(i) + HistWaterVolume(i)) / HistDays(i)
                    Else
                        HistLiquidRate(i) = 0
                    End If
                Next i
                ' The grid is refreshed only after every derived array for 1..N has been filled.
                Grid_History(NoHistoryPoints)
                ' The Calculate handler is invoked directly so the loaded history is processed
                ' straight away. It runs before the MID, LOW and HIGH selections below are parsed.
                btnCalculate_Click(btnCalculate, New System.EventArgs)
            End If
            ' The MID selection is parsed into 1-based arrays the same way as the history. Log10
            ' of a zero WOR gives negative infinity, and of a negative WOR gives NaN.
            If SelectMIDPoints > 0 Then
                Dim arrayMIDNp() As Object = npMidString.Split(",")
                Dim arrayMIDWOR() As Object = worMidString.Split(",")
                For i = 1 To SelectMIDPoints
                    SelectMID_Np(i) = Double.Parse(arrayMIDNp(i - 1), _Shared.styles, _Shared.invC)
                    SelectMID_WOR(i) = Double.Parse(arrayMIDWOR(i - 1), _Shared.styles, _Shared.invC)
                    SelectMID_LogWOR(i) = Math.Log10(SelectMID_WOR(i))
                Next
                ' The trend points are plotted and fitted only when the first history chart view
                ' is selected; otherwise the arrays are filled but nothing is drawn or fitted.
                If cboHistoryChart.SelectedIndex = 0 Then
                    With chartMain
                        Dim NewSeries_MID As Boolean
                        ' Any existing "Mid Trend" series is removed first so that reloading does
                        ' not try to add a second series with the same name.
                        NewSeries_MID = .Series.IndexOf("Mid Trend") > -1
                        If NewSeries_MID = True Then .Series.RemoveAt(.Series.IndexOf("Mid Trend"))
                        .Series.Add("Mid Trend")
                        .Series("Mid Trend").ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series("Mid Trend").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                        .Series("Mid Trend").BorderWidth = 2
                        ' The selected points are drawn five units larger than the shared marker
                        ' size, so they stand out over the history markers.
                        .Series("Mid Trend").MarkerSize = CType(_Shared.MarkerSize + 5, Integer)
                        .Series("Mid Trend").Color = Color.Orange
                        For i = 1 To SelectMIDPoints
                            .Series("Mid Trend").Points.AddXY(SelectMID_Np(i), SelectMID_WOR(i))
                        Next i
                    End With
                    ' The fit is run after the arrays and the series are filled, so it works from
                    ' the points just loaded.
                    BestFit_MID()
                End If
            End If
            ' The LOW selection follows the same parse, plot and fit order as MID, drawn in red.
            If SelectLOWPoints > 0 Then
                Dim arrayLOWNp() As Object = npLowString.Split(",")
                Dim arrayLOWWOR() As Object = worLowString.Split(",")
                For i = 1 To SelectLOWPoints
                    SelectLOW_Np(i) = Double.Parse(arrayLOWNp(i - 1), _Shared.styles, _Shared.invC)
                    SelectLOW_WOR(i) = Double.Parse(arrayLOWWOR(i - 1), _Shared.styles, _Shared.invC)
                    SelectLOW_LogWOR(i) = Math.Log10(SelectLOW_WOR(i))
                Next
                If cboHistoryChart.SelectedIndex = 0 Then
                    With chartMain
                        Dim NewSeries_LOW As Boolean
                        ' Any existing "Low Trend" series is removed first so that the add below
                        ' does not clash with it.
                        NewSeries_LOW = .Series.IndexOf("Low Trend") > -1
                        If NewSeries_LOW = True Then .Series.RemoveAt(.Series.IndexOf("Low Trend"))
                        .Series.Add("Low Trend")
                        .Series("Low Trend").ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series("Low Trend").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                        .Series("Low Trend").BorderWidth = 2
                        .Series("Low Trend").MarkerSize = CType(_Shared.MarkerSize + 5, Integer)
                        .Series("Low Trend").Color = Color.Red
                        For i = 1 To SelectLOWPoints
                            .Series("Low Trend").Points.AddXY(SelectLOW_Np(i), SelectLOW_WOR(i))
                        Next i
                    End With
                    BestFit_LOW()
                End If
            End If
            ' The HIGH selection follows the same parse, plot and fit order as MID, drawn in
            ' green.
            If SelectHIGHPoints > 0 Then
                Dim arrayHIGHNp() As Object = npHighString.Split(",")
                Dim arrayHIGHWOR() As Object = worHighString.Split(",")
                For i = 1 To SelectHIGHPoints
                    SelectHIGH_Np(i) = Double.Parse(arrayHIGHNp(i - 1), _Shared.styles, _Shared.invC)
                    SelectHIGH_WOR(i) = Double.Parse(arrayHIGHWOR(i - 1), _Shared.styles, _Shared.invC)
                    SelectHIGH_LogWOR(i) = Math.Log10(SelectHIGH_WOR(i))
                Next
                If cboHistoryChart.SelectedIndex = 0 Then
                    With chartMain
                        Dim NewSeries_HIGH As Boolean
                        ' Any existing "High Trend" series is removed first so that the add below
                        ' does not clash with it.
                        NewSeries_HIGH = .Series.IndexOf("High Trend") > -1
                        If NewSeries_HIGH = True Then .Series.RemoveAt(.Series.IndexOf("High Trend"))
                        .Series.Add("High Trend")
                        .Series("High Trend").ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series("High Trend").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                        .Series("High Trend").BorderWidth = 2
                        .Series("High Trend").MarkerSize = CType(_Shared.MarkerSize + 5, Integer)
                        .Series("High Trend").Color = Color.Green
                        For i = 1 To SelectHIGHPoints
                            .Series("High Trend").Points.AddXY(SelectHIGH_Np(i), SelectHIGH_WOR(i))
                        Next i
                    End With
                    BestFit_HIGH()
                End If
            End If

        Catch ex As Exception
            ' Any parse, index or chart exception from any step ends up here, with whatever was
            ' loaded so far left in place.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' The failing file is removed from the recent-files list, so it is not offered again
            ' from there.
            m_MruList.Remove(file_name)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the file whether the load succeeded or threw.
            objReader.Close()
        End Try
    End Sub
End Class
