' Styles the WOR form's charts from the shared chart settings, switches chartMain between a
' rates-versus-month layout and a water-oil-ratio-versus-cumulative-oil layout, and runs two grids
' of monthly history. Data moves out of the 1-based arrays HistMonth, HistOilVolume and
' HistWaterVolume into GridHistory as text, and the user can edit it there. When the grid loses
' focus, the text is parsed back into the same arrays and the NoHistoryPoints field. SortHistory
' orders such arrays by month, and Grid_HistoryCalc shows the derived rate, cumulative, watercut,
' WOR and NpN arrays in gridHistoryCalc. The two axis routines change only some chart properties,
' so every other setting keeps the value InitChartSettings or an earlier call gave it.
Option Explicit On

Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports C1.Win.C1Command
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form



#Region "Routines"

    ''' <summary>
    ''' Copies the look of any chart from the _Shared settings: back colours and gradients, axis
    ''' colours, styles, widths and fonts for X, Y and Y2, borders, shadows, scrollbars and legend
    ''' layout. It indexes ChartAreas("ChartArea1") and Legends("Legend1") by name, so the chart
    ''' passed in must already hold an area and a legend with exactly those names.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As DataVisualization.Charting.Chart)

        With ChartName

            .BackColor = _Shared.ChartBackColor
            .BackSecondaryColor = _Shared.ChartBackGradientEndColor
            .BackGradientStyle = _Shared.ChartBackGradientType
            ' When Transparent is set, the plot area and legend are cleared so the chart's own
            ' gradient shows through; otherwise they take the separate inner-chart colours and
            ' gradient.
            If _Shared.Transparent = True Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = _Shared.ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = _Shared.ChartChartBackGradientType
                .Legends("Legend1").BackColor = _Shared.ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = _Shared.ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = _Shared.ChartChartBackGradientType
            End If
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = _Shared.ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = _Shared.ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = _Shared.ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisX.LineWidth = _Shared.ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = _Shared.ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = _Shared.ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = _Shared.ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = _Shared.ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = _Shared.ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = _Shared.ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = _Shared.ChartAxisYMajorGridLineWidth
            ' A new Font is built for each title and label, so a later change to AxisFont or
            ' AxisFontSize shows up only after this routine runs again.
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Drawing.Font(_Shared.AxisFont, _Shared.AxisFontSize)
            .BorderColor = _Shared.ChartBorderColor
            .BorderlineDashStyle = _Shared.ChartBorderStyle
            .BorderWidth = _Shared.ChartBorderWidth
            .ChartAreas("ChartArea1").ShadowOffset = _Shared.ChartShadowOffset
            .Legends("Legend1").ShadowOffset = _Shared.ChartShadowOffset
            ' Scrollbar back and button colours come from system colour names rather than from
            ' _Shared, so they follow the Windows theme; only the scrollbar line colours match the
            ' axis lines.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = _Shared.ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = _Shared.ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = _Shared.ChartAxisYLineColor
            ' The legend border is fixed as a solid black line one pixel wide, whatever the shared
            ' border settings are.
            .Legends("Legend1").BorderColor = Drawing.Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Legend1").Font = New Drawing.Font(_Shared.LegendFont, _Shared.LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' The string tests are exact and case-sensitive, so any value other than "Row" or
            ' "Column" gives a Table legend.
            If _Shared.LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf _Shared.LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            ' Likewise, any dock value other than Top, Bottom or Left docks the legend on the
            ' right, and any alignment other than Near or Center gives Far.
            If _Shared.LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf _Shared.LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf _Shared.LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
            End If
            If _Shared.LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Near
            ElseIf _Shared.LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Far
            End If
            ' Only "Inside" places the legend inside ChartArea1; any other value clears
            ' InsideChartArea.
            If _Shared.LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            ' Turning on both cursors with user selection and zoomable scale views lets the user
            ' drag a range on either axis to zoom, and the inside scrollbars then pan the zoomed
            ' view.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            ' Both axes start from zero here; the two chartMain routines below override this for
            ' the X axis as their layout needs.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With

    End Sub

    ''' <summary>
    ''' Sets up chartMain for rates plotted against month, with X values treated as dates.
    ''' </summary>
    Private Sub InitChartMain_Rates()

        With chartMain
            ' RoundAxisValues runs before the other axis settings are applied.
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' The X axis holds dates, so starting it from zero would stretch the axis back to the
            ' earliest date value instead of fitting the history.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
            ' Labels show month and year, and gridlines and tick marks are spaced in whole months
            ' to match the monthly history points.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            ' The legend is forced to Table style here, overriding the LegendType choice made in
            ' InitChartSettings.
            .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            .ChartAreas("ChartArea1").AxisX.Title = ""
            .ChartAreas("ChartArea1").AxisY.Title = "Production Rates"
            ' Logarithmic Y is switched off explicitly, so a scale change made for another view
            ' does not carry over to the rates view.
            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
            .ChartAreas("ChartArea1").AxisX.IntervalAutoMode = DataVisualization.Charting.IntervalAutoMode.VariableCount
            .ChartAreas("ChartArea1").CursorX.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Auto

        End With

    End Sub

    ''' <summary>
    ''' Sets up chartMain to plot water-oil ratio against cumulative oil with plain numeric axes.
    ''' Properties not set here, such as the month interval types and the Table legend style from
    ''' InitChartMain_Rates, keep whatever value they last had.
    ''' </summary>
    Private Sub InitChartMain_WOR()

        With chartMain
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            ' Two-decimal numeric labels replace the MMM-yyyy date format that the rates layout
            ' puts on the X axis.
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.Title = "Water Oil Ratio"
            .ChartAreas("ChartArea1").AxisX.Title = "Cumulative Oil Production"
            ' A cursor interval of 0.0001 lets the cursor and zoom selection stop between whole
            ' units, which the small ratio values and scaled cumulative values need.
            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
        End With

    End Sub

    ''' <summary>
    ''' Clears GridHistory and builds its three-column header: month, oil volume and water volume.
    ''' Only "Oilfield" gives barrel units; any other AppUnits value gives cubic metres.
    ''' </summary>
    Private Sub InitGrid_History()

        With GridHistory
            .Clear()
            .Cols.Count = 3
            ' The header row is twice the default height because each caption has two lines split
            ' by vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Month" & vbCrLf & "[ MMM-YYYY ]"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Volume" & vbCrLf & "[bbls]"
                .Cols(2).Caption = "Water Volume" & vbCrLf & "[bbls]"
            Else
                .Cols(1).Caption = "Oil Volume" & vbCrLf & "[m³]"
                .Cols(2).Caption = "Water Volume" & vbCrLf & "[m³]"
            End If
            ' A width of -1 gives each column the grid's default width, and TextAlignFixed centres
            ' only the fixed header cells.
            For col_c As Integer = 0 To .Cols.Count - 1
                .Cols(col_c).Width = -1
                .Cols(col_c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With

    End Sub

    ''' <summary>
    ''' Writes history points 1 to NoHistoryPoints from the arrays into GridHistory as text. The
    ''' parameter hides the field of the same name, so the count comes from the caller. Rows.Count
    ''' is not set here, so the grid must already hold at least NoHistoryPoints + 1 rows.
    ''' </summary>
    Private Sub Grid_History(ByVal NoHistoryPoints As Integer)

        InitGrid_History()
        With GridHistory
            For row_i As Integer = 1 To NoHistoryPoints 'row = 0 is header
                GridHistory.Item(row_i, 0) = HistMonth(row_i).ToString("MMM-yyyy")
                ' Volumes are written with four decimals, so 1234.5 shows as "1234.5000";
                ' TabChange_GridHistory parses this text back with Double.TryParse.
                GridHistory.Item(row_i, 1) = Format(HistOilVolume(row_i), "F4")
                GridHistory.Item(row_i, 2) = Format(HistWaterVolume(row_i), "F4")
            Next
            ' Widths and header alignment are set again after the fill, so the grid shows the same
            ' layout that InitGrid_History gave it.
            For col_c As Integer = 0 To .Cols.Count - 1
                .Cols(col_c).Width = -1
                .Cols(col_c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            .Visible = True
        End With

    End Sub

    Private Sub TabChange_GridHistory()

        ' NoHistoryPoints ends as the number of grid rows that have a date and both volumes.
        ' Such rows are stored one after another, so skipped rows leave no gaps.
        NoHistoryPoints = 0
        ' Because the test uses And rather than AndAlso, all three checks run on every row, so the
        ' TryParse calls overwrite oilVol and waterVol even on rejected rows; those values are
        ' stored only when all three checks pass. For example, if row 2 has a blank water cell,
        ' row 3 is stored as point 2.
        Dim oilVol As Double, waterVol As Double
        For row_i As Integer = 1 To GridHistory.Rows.Count - 1
            ' The month is checked as a date and both volumes as numbers. Arrays need at
            ' least Rows.Count - 1 slots plus the unused slot 0.
            If IsDate(GridHistory.Item(row_i, 0)) And Double.TryParse(CStr(GridHistory.Item(row_i, 1)), oilVol) And Double.TryParse(CStr(GridHistory.Item(row_i, 2)), waterVol) Then
                NoHistoryPoints += 1
                ' Date.Parse and Double.TryParse use the current culture, so the text written by
                ' Grid_History reads back under the same settings.
                HistMonth(NoHistoryPoints) = Date.Parse(CStr(GridHistory.Item(row_i, 0)))
                HistOilVolume(NoHistoryPoints) = oilVol
                HistWaterVolume(NoHistoryPoints) = waterVol
            End If
        Next

    End Sub

    ''' <summary>
    ''' Leaving the grid pushes any edits the user made back into the history arrays and
    ''' NoHistoryPoints.
    ''' </summary>
    Private Sub GridHistory_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHistory.Leave

        TabChange_GridHistory()

    End Sub

    ''' <summary>
    ''' Sorts elements 1 to n of AR by date with an insertion sort and moves BR and CR along with
    ''' it, so each oil and water value stays with its month. For example, months Mar, Jan, Feb
    ''' become Jan, Mar, Feb after k = 2 and Jan, Feb, Mar after k = 3. With n of 0 or 1 nothing
    ''' moves.
    ''' </summary>
    Private Sub SortHistory(ByVal n As Integer, ByRef AR() As Date, ByRef BR() As Double, ByRef CR() As Double)

        For k As Integer = 1 To n
            Dim x As DateTime = AR(k) : Dim y As Double = BR(k) : Dim z As Double = CR(k) : Dim j As Integer = k - 1
            While j >= 1
                ' The scan stops at the first earlier element that is less than or equal to x, so
                ' points with the same month keep their input order.
                If AR(j) <= x Then Exit While
                AR(j + 1) = AR(j)
                BR(j + 1) = BR(j)
                CR(j + 1) = CR(j)
                j -= 1
            End While
            ' When the scan ends at j = 0 this reads slot 0, so each array needs that slot. In
            ' every case the held element is written back at j + 1.
            If AR(j) > x Then j = 0
            AR(j + 1) = x
            BR(j + 1) = y
            CR(j + 1) = z
        Next

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears gridHistoryCalc and leaves only a header row with ten captions: month, three rates,
    ''' three cumulatives, fws, WOR and Npn.
    ''' </summary>
    Public Sub InitGrid_HistoryCalc()

        With gridHistoryCalc
            .Clear()

            .Cols.Count = 10
            ' Only the header row stays, so Grid_HistoryCalc sizes the data rows itself.
            .Rows.Count = 1 'just a header row
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Month" & vbCrLf & "[ MMM-YYYY ]"
            ' Only "Oilfield" and "Metric" give captions to columns 1 to 6, so any other AppUnits
            ' value leaves them without captions. The cumulative columns are labelled in millions
            ' to match the division by 10 ^ 6 in Grid_HistoryCalc.
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Rate" & vbCrLf & "[bbls/d]"
                .Cols(2).Caption = "Water Rate" & vbCrLf & "[bbls/d]"
                .Cols(3).Caption = "Liquid Rate" & vbCrLf & "[bbls/d]"
                .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil" & vbCrLf & "[MMbbls]"
                .Cols(5).Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[MMbbls]"
                .Cols(6).Caption = "Cumulative" & vbCrLf & "Liquid" & vbCrLf & "[MMbbls]"
            ElseIf AppUnits = "Metric" Then
                With gridHistoryCalc
                    .Cols(1).Caption = "Oil Rate" & vbCrLf & "[m³/d]"
                    .Cols(2).Caption = "Water Rate" & vbCrLf & "[m³/d]"
                    .Cols(3).Caption = "Liquid Rate" & vbCrLf & "[m³/d]"
                    .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil" & vbCrLf & "[Mm³]"
                    .Cols(5).Caption = "Cumulative" & vbCrLf & "Water" & vbCrLf & "[Mm³]"
                    .Cols(6).Caption = "Cumulative" & vbCrLf & "Liquid" & vbCrLf & "[Mm³]"
                End With
            End If
            ' The header row is three times the default height because the cumulative captions
            ' have three lines.
            .Cols(7).Caption = "fws" & vbCrLf & "[fraction]"
            .Cols(8).Caption = "WOR"
            .Cols(9).Caption = "Npn" & vbCrLf & "[fraction]"
        End With

    End Sub

    ''' <summary>
    ''' Shows history points 1 to NoHistoryPoints from the derived arrays in gridHistoryCalc. It
    ''' runs InitGrid_HistoryCalc first and then sets the row count, so every data row starts empty.
    ''' </summary>
    Private Sub Grid_HistoryCalc(ByVal NoHistoryPoints As Integer)

       With gridHistoryCalc
            InitGrid_HistoryCalc()
            .Rows.Count = NoHistoryPoints + 1
            For row_i As Integer = 1 To NoHistoryPoints
                gridHistoryCalc.Item(row_i, 0) = HistMonth(row_i).ToString("MMM-yyyy")
                gridHistoryCalc.Item(row_i, 1) = Format(HistOilRate(row_i), "F2")
                gridHistoryCalc.Item(row_i, 2) = Format(HistWaterRate(row_i), "F2")
                gridHistoryCalc.Item(row_i, 3) = Format(HistLiquidRate(row_i), "F2")
                ' Cumulative volumes are divided by 10 ^ 6 to match the million-unit captions, so
                ' 2,500,000 bbls shows as "2.5000".
                gridHistoryCalc.Item(row_i, 4) = Format(HistCumOilVolume(row_i) / 10 ^ 6, "F4")
                gridHistoryCalc.Item(row_i, 5) = Format(HistCumWaterVolume(row_i) / 10 ^ 6, "F4")
                gridHistoryCalc.Item(row_i, 6) = Format(HistCumLiquidVolume(row_i) / 10 ^ 6, "F4")
                gridHistoryCalc.Item(row_i, 7) = Format(HistWatercut(row_i), "F6")
                gridHistoryCalc.Item(row_i, 8) = Format(HistWOR(row_i), "F4")
                ' NpN is written only when STOOIP is positive; otherwise column 9 stays empty.
                If STOOIP > 0 Then gridHistoryCalc.Item(row_i, 9) = Format(NpN(row_i), "F6")
            Next
            ' Widths and header alignment are reset after the fill in the same way as in
            ' Grid_History.
            For col_c As Integer = 0 To .Cols.Count - 1
                .Cols(col_c).Width = -1
                .Cols(col_c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            .Visible = True
        End With

    End Sub

#End Region

End Class
