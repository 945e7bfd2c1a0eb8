' Handles the chart tooltips and the editable grids of the form: monthly history volumes,
' predicted rates and cumulatives, and the month list for gridFacCon. Grid_History and
' Grid_Prediction reset their grid through the matching Init_ routine, then write the form's
' arrays into rows 1 onward, element i into row i. The TabChange_ routines go the other way.
' Whenever the grid loses focus, leaves a cell or loses the mouse, they read valid rows back into
' the same arrays and recompute derived values. The chart tooltip reads those arrays by shifting
' the chart's point index by one. Init_GridFacCon sets up gridFacCon's headings and builds its
' month drop-down from the two date pickers, enabling grpConstraints only when the range is valid.
Imports System.Globalization

Partial Class frmRevWelge
    Inherits System.Windows.Forms.Form

    Implements DocumentInterface

    ''' <summary>
    ''' Gives a tooltip only for data points of the History, Prediction and Welge Calculation
    ''' series; any other element or series name leaves e.Text unchanged.
    ''' </summary>
    Private Sub chartMain_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartMain.GetToolTipText

        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                ' The chart's point index starts at 0 while the arrays hold their first value at
                ' element 1, so i = 1 shifts it; for example, the third History point (PointIndex
                ' 2) reads element 3.
                Dim i As Integer = 1

                ' Retrieve the results of the hit test.
                Dim ht As DataVisualization.Charting.HitTestResult
                ' A second hit test at the mouse position, not e.HitTestResult, supplies the
                ' series and point index used below.
                ht = chartMain.HitTest(e.X, e.Y)

                ' If the mouse if over a data point extract the point index
                ' and series so that they can be used in a tool tip format string.
                If (ht.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint) Then
                    If ht.Series.Name = "History" Then
                        Dim Text As String
                        Text = "History" & vbNewLine
                        Text = Text & "Date : " & HistMonth(ht.PointIndex + i).ToString("MMM-yyyy") & vbNewLine
                        ' Cumulative volumes are shown in millions: 2,500,000 is divided by
                        ' 1,000,000 and formatted as 2.5000.
                        Text = Text & "Cumulative Oil : " & Format(HistCumOilVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Cumulative Water : " & Format(HistCumWaterVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Cumulative WI : " & Format(HistCumWIVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Watercut : " & Format(HistWatercut(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Npd : " & Format(HistNpd(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Wid : " & Format(HistWid(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Swe : " & Format(HistSwe(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "fwe : " & Format(Histfwe(ht.PointIndex + i), "N4")
                        e.Text = Text
                    ElseIf ht.Series.Name = "Prediction" Then
                        Dim Text As String
                        Text = "Prediction" & vbNewLine
                        Text = Text & "Date : " & PredMonth(ht.PointIndex + i).ToString("MMM-yyyy") & vbNewLine
                        Text = Text & "Cumulative Oil : " & Format(PredCumOilVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Cumulative Water : " & Format(PredCumWaterVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Cumulative WI : " & Format(PredCumWIVolume(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                        Text = Text & "Watercut : " & Format(PredWatercut(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Npd : " & Format(PredNpd(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Wid : " & Format(PredWid(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "Swe : " & Format(PredSwe(ht.PointIndex + i), "N4") & vbNewLine
                        Text = Text & "fwe : " & Format(Predfwe(ht.PointIndex + i), "N4")
                        e.Text = Text
                    ElseIf ht.Series.Name = "Welge Calculation" Then
                        ' The Welge tooltip is given only once NumCalcPeriods is above zero. It
                        ' has no Npd, Wid, Swe or fwe lines, and its last line keeps a trailing
                        ' new line.
                        If NumCalcPeriods > 0 Then
                            Dim Text As String
                            Text = "Welge Calculation" & vbNewLine
                            Text = Text & "Date : " & CalcDates(ht.PointIndex + i).ToString("MMM-yyyy") & vbNewLine
                            Text = Text & "Cumulative Oil : " & Format(OilCum(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                            Text = Text & "Cumulative Water : " & Format(WaterCum(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                            Text = Text & "Cumulative WI : " & Format(WaterInjCum(ht.PointIndex + i) / 1000000, "N4") & vbNewLine
                            Text = Text & "Watercut : " & Format(fwcut(ht.PointIndex + i), "N4") & vbNewLine
                            e.Text = Text
                        End If
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Clears all content and formatting, sets four columns, and doubles the header row height so
    ''' the two-line captions fit.
    ''' </summary>
    Private Sub Init_GridHistory()

        With GridHistory
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 4
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Month" & vbCrLf & "[ MMM-YYYY ]"
            ' Units follow AppUnits: exactly "Oilfield" gives bbls headings, and any other value
            ' gives m³.
            If AppUnits = "Oilfield" Then

                .Cols(1).Caption = "Oil Volume" & vbCrLf & "[bbls]"
                .Cols(2).Caption = "Water Volume" & vbCrLf & "[bbls]"
                .Cols(3).Caption = "WI Volume" & vbCrLf & "[bbls]"
            Else
                .Cols(1).Caption = "Oil Volume" & vbCrLf & "[m³]"
                .Cols(2).Caption = "Water Volume" & vbCrLf & "[m³]"
                .Cols(3).Caption = "WI Volume" & vbCrLf & "[m³]"
            End If

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

        End With

    End Sub

    ''' <summary>
    ''' The parameter hides the form field of the same name, so the count passed in decides how many
    ''' rows are written. Row 0 is the caption row, so grid row i holds array element i.
    ''' </summary>
    Private Sub Grid_History(ByVal NoHistoryPoints As Integer)

        Call Init_GridHistory()

        With GridHistory
            For i As Integer = 1 To NoHistoryPoints
                GridHistory(i, 0) = HistMonth(i).ToString("MMM-yyyy")
                ' Values are written as "N4" text with group separators; TabChange_GridHistory
                ' parses this same text back with the current culture.
                GridHistory(i, 1) = Format(HistOilVolume(i), "N4")
                GridHistory(i, 2) = Format(HistWaterVolume(i), "N4")
                GridHistory(i, 3) = Format(HistWIVolume(i), "N4")
            Next
            ' Column widths and header alignment are set again after the data is in place.
            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            .Visible = True
        End With

    End Sub

    Private Sub TabChange_GridHistory()

        NoHistoryPoints = 0
        ' A row is read only when all four cells are non-empty. NoHistoryPoints becomes the
        ' number of rows read, and they are stored consecutively from array element 1.
        For i As Integer = 1 To GridHistory.Rows.Count - 1
            If CStr(GridHistory(i, 0)) <> "" And CStr(GridHistory(i, 1)) <> "" And CStr(GridHistory(i, 2)) <> "" And CStr(GridHistory(i, 3)) <> "" Then
                ' Month names and numbers are parsed with the current culture. Text written by
                ' Grid_History ("MMM-yyyy", "N4" with group separators) therefore parses back. A
                ' row with any other text is not read.
                Dim RowMonth As Date
                Dim RowOil As Double
                Dim RowWater As Double
                Dim RowWI As Double
                If Date.TryParseExact(CStr(GridHistory(i, 0)), "MMM-yyyy", CultureInfo.CurrentCulture, DateTimeStyles.None, RowMonth) _
                        AndAlso Double.TryParse(CStr(GridHistory(i, 1)), RowOil) _
                        AndAlso Double.TryParse(CStr(GridHistory(i, 2)), RowWater) _
                        AndAlso Double.TryParse(CStr(GridHistory(i, 3)), RowWI) Then
                    NoHistoryPoints += 1
                    HistMonth(NoHistoryPoints) = RowMonth
                    HistOilVolume(NoHistoryPoints) = RowOil
                    HistWaterVolume(NoHistoryPoints) = RowWater
                    HistWIVolume(NoHistoryPoints) = RowWI
                End If
            End If
        Next

        ' With zero or one row read, SortHistory and every derived array are skipped, so
        ' cumulatives, watercuts, day counts and rates keep whatever values they held before.
        If NoHistoryPoints > 1 Then

            ' SortHistory runs on the four input arrays before any running sum or day count is
            ' taken from them, since both use neighbouring elements.
            Call SortHistory(NoHistoryPoints, HistMonth, HistOilVolume, HistWaterVolume, HistWIVolume)

            ' Element 0 is zeroed so that row 1's running sum adds its own volume to zero.
            HistCumOilVolume(0) = 0.0
            HistCumWaterVolume(0) = 0.0
            HistCumWIVolume(0) = 0.0
            For i As Integer = 1 To NoHistoryPoints
                If i = 1 Then
                    ' The first row counts the days from FindSOCM to FindEOCM of its own month,
                    ' with the +1 counting both ends. Each later row counts the days between the
                    ' previous row's FindEOCM date and its own.
                    HistDays(i) = DateDiff(DateInterval.Day, FindSOCM(HistMonth(i)), FindEOCM(HistMonth(i))) + 1
                Else
                    HistDays(i) = DateDiff(DateInterval.Day, FindEOCM(HistMonth(i - 1)), FindEOCM(HistMonth(i)))
                End If
                HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
                HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
                HistCumWIVolume(i) = HistCumWIVolume(i - 1) + HistWIVolume(i)

                ' Watercut is water over total liquid; oil 300 and water 100 give 100 / 400 =
                ' 0.25. With no liquid it is set to 0 rather than dividing by zero.
                If HistOilVolume(i) + HistWaterVolume(i) > 0.0 Then
                    HistWatercut(i) = HistWaterVolume(i) / (HistOilVolume(i) + HistWaterVolume(i))
                Else
                    HistWatercut(i) = 0.0
                End If

                ' Daily rates divide the month's volume by its day count; 3,100 over 31 days gives
                ' 100 per day. A day count of zero or less gives a rate of 0.
                If HistDays(i) > 0.0 Then
                    HistOilRate(i) = HistOilVolume(i) / HistDays(i)
                Else
                    HistOilRate(i) = 0.0
                End If

                If HistDays(i) > 0.0 Then
                    HistWaterRate(i) = HistWaterVolume(i) / HistDays(i)
                Else
                    HistWaterRate(i) = 0.0
                End If

                If HistDays(i) > 0.0 Then
                    HistLiquidRate(i) = (HistOilVolume(i) + HistWaterVolume(i)) / HistDays(i)
                Else
                    HistLiquidRate(i) = 0.0
                End If

                If HistDays(i) > 0.0 Then
                    HistWIRate(i) = HistWIVolume(i) / HistDays(i)
                Else
                    HistWIRate(i) = 0.0
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Leave, LeaveCell and MouseLeave all re-read the whole grid, so the history arrays match the
    ''' grid's valid rows each time the user moves on from it.
    ''' </summary>
    Private Sub GridHistory_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHistory.Leave, GridHistory.LeaveCell, GridHistory.MouseLeave

        Call TabChange_GridHistory()

    End Sub

    ''' <summary>
    ''' The same three events rebuild the prediction arrays from the prediction grid.
    ''' </summary>
    Private Sub GridPrediction_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPrediction.Leave, GridPrediction.LeaveCell, GridPrediction.MouseLeave

        Call TabChange_GridPrediction()

    End Sub

    ''' <summary>
    ''' Seven columns: the month, three daily rates, then three cumulative volumes, headed in bbls
    ''' or m³ by AppUnits as in the history grid.
    ''' </summary>
    Private Sub Init_GridPrediction()

        With GridPrediction
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 7
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(0).Caption = "Month" & vbCrLf & "[ MMM-YYYY ]"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil Rate" & vbCrLf & "[bbls/d]"
                .Cols(2).Caption = "Water Rate" & vbCrLf & "[bbls/d]"
                .Cols(3).Caption = "WI Rate" & vbCrLf & "[bbls/d]"
                .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil [bbls]"
                .Cols(5).Caption = "Cumulative" & vbCrLf & "Water [bbls]"
                .Cols(6).Caption = "Cumulative" & vbCrLf & "WI [bbls]"
            Else
                .Cols(1).Caption = "Oil Rate" & vbCrLf & "[m³/d]"
                .Cols(2).Caption = "Water Rate" & vbCrLf & "[m³/d]"
                .Cols(3).Caption = "WI Rate" & vbCrLf & "[m³/d]"
                .Cols(4).Caption = "Cumulative" & vbCrLf & "Oil [m³]"
                .Cols(5).Caption = "Cumulative" & vbCrLf & "Water [m³]"
                .Cols(6).Caption = "Cumulative" & vbCrLf & "WI [m³]"
            End If

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

        End With

    End Sub

    ''' <summary>
    ''' As in Grid_History, the parameter hides the field of the same name and grid row i holds
    ''' array element i.
    ''' </summary>
    Private Sub Grid_Prediction(ByVal NoPredictionPoints As Integer)

        Call Init_GridPrediction()

        With GridPrediction
            For i As Integer = 1 To NoPredictionPoints
                GridPrediction(i, 0) = PredMonth(i).ToString("MMM-yyyy")
                GridPrediction(i, 1) = Format(PredOilRate(i), "N4")
                GridPrediction(i, 2) = Format(PredWaterRate(i), "N4")
                GridPrediction(i, 3) = Format(PredWIRate(i), "N4")
                GridPrediction(i, 4) = Format(PredCumOilVolume(i), "N4")
                GridPrediction(i, 5) = Format(PredCumWaterVolume(i), "N4")
                GridPrediction(i, 6) = Format(PredCumWIVolume(i), "N4")
            Next

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next

            .Visible = True
        End With

    End Sub

    Private Sub TabChange_GridPrediction()

        NoPredictionPoints = 0
        ' All seven cells must be non-empty for a row to count. As in the history grid,
        ' NoPredictionPoints is the number of rows read, stored consecutively from element 1.
        For i As Integer = 1 To GridPrediction.Rows.Count - 1
            If CStr(GridPrediction(i, 0)) <> "" And CStr(GridPrediction(i, 1)) <> "" _
                    And CStr(GridPrediction(i, 2)) <> "" And CStr(GridPrediction(i, 3)) <> "" _
                    And CStr(GridPrediction(i, 4)) <> "" And CStr(GridPrediction(i, 5)) <> "" _
                    And CStr(GridPrediction(i, 6)) <> "" Then
                ' A row with text that does not parse is not read.
                Dim RowMonth As Date
                ' Element 0 is not used, so RowValue(c) matches grid column c.
                Dim RowValue(6) As Double
                Dim RowOk As Boolean = Date.TryParseExact(CStr(GridPrediction(i, 0)), "MMM-yyyy", CultureInfo.CurrentCulture, DateTimeStyles.None, RowMonth)
                ' AndAlso stops parsing at the first failure, and RowOk stays False for the rest
                ' of the row.
                For c As Integer = 1 To 6
                    RowOk = RowOk AndAlso Double.TryParse(CStr(GridPrediction(i, c)), RowValue(c))
                Next
                If RowOk Then
                    NoPredictionPoints += 1
                    PredMonth(NoPredictionPoints) = RowMonth
                    PredOilRate(NoPredictionPoints) = RowValue(1)
                    PredWaterRate(NoPredictionPoints) = RowValue(2)
                    PredWIRate(NoPredictionPoints) = RowValue(3)
                    PredCumOilVolume(NoPredictionPoints) = RowValue(4)
                    PredCumWaterVolume(NoPredictionPoints) = RowValue(5)
                    PredCumWIVolume(NoPredictionPoints) = RowValue(6)
                End If
            End If
        Next

        ' Prediction rows are not sorted, and their cumulatives are kept exactly as typed. Only
        ' liquid rate and watercut are derived: oil 150 and water 50 give liquid 200 and watercut
        ' 0.25. A row with no liquid gets watercut 0.
        For i As Integer = 1 To NoPredictionPoints
            PredLiquidRate(i) = PredOilRate(i) + PredWaterRate(i)
            If PredOilRate(i) + PredWaterRate(i) > 0.0 Then
                PredWatercut(i) = PredWaterRate(i) / (PredOilRate(i) + PredWaterRate(i))
            Else
                PredWatercut(i) = 0.0
            End If
        Next

    End Sub

    ''' <summary>
    ''' The column count is not set here, so gridFacCon keeps whatever count it already has. The
    ''' header row is made three rows high for the three-line captions.
    ''' </summary>
    Private Sub Init_GridFacCon()

        With gridFacCon
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(0).Caption = "Date" & vbCrLf & "[ MMM-YYYY ]"
            If AppUnits = "Oilfield" Then
                .Cols(1).Caption = "Oil" & vbCrLf & "Production" & vbCrLf & "[bbls/day]"
                .Cols(2).Caption = "Water" & vbCrLf & "Production" & vbCrLf & "[bbls/day]"
                .Cols(3).Caption = "Liquid" & vbCrLf & "Production" & vbCrLf & "[bbls/day]"
                .Cols(4).Caption = "Water" & vbCrLf & "Injection" & vbCrLf & "[bbls/day]"

            Else
                .Cols(1).Caption = "Oil" & vbCrLf & "Production" & vbCrLf & "[m³/day]"
                .Cols(2).Caption = "Water" & vbCrLf & "Production" & vbCrLf & "[m³/day]"
                .Cols(3).Caption = "Liquid" & vbCrLf & "Production" & vbCrLf & "[m³/day]"
                .Cols(4).Caption = "Water" & vbCrLf & "Injection" & vbCrLf & "[m³/day]"
            End If

            For i As Integer = 0 To .Cols.Count - 1
                .Cols(i).Width = -1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With

        ' The month list is built only when both date pickers hold non-empty text that IsDate
        ' accepts. Otherwise the combo list is not rebuilt and grpConstraints is left as it was.
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) And dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            ' StartDate is the day after FindEOPM of the start picker's value, and EndDate is
            ' FindEOCM of the end picker's value.
            StartDate = DateAdd(DateInterval.Day, 1.0, FindEOPM(dtSStartDate.Value))
            EndDate = FindEOCM(dtSEndDate.Value)
            ' When the range is reversed, the user is warned and focus goes back to the start
            ' picker. The sub then exits before the list is built or grpConstraints is enabled.
            If StartDate > EndDate Then
                MsgBox("Start Date cannot be greater than End Date", MsgBoxStyle.Critical, "Start Date greater than End Date")
                ControlSetFocus(dtSStartDate)
                Exit Sub
            End If

            ' ComboList takes options separated by "|", and each option written here ends with
            ' one; StartDate's month is the first option.
            gridFacCon.Cols(0).ComboList = StartDate.ToString("MMM-yyyy") & "|"
            Dim nMonth As Integer = 1
            ' The loop tests at its end, so at least one month after StartDate is always added.
            ' Each option is StartDate plus nMonth months, not the previous date plus one. The
            ' date that stops the loop, the first at or after the day following FindEOPM(EndDate),
            ' is still added as the last option.
            Do
                WorkingDate = DateAdd(DateInterval.Month, nMonth, StartDate)
                gridFacCon.Cols(0).ComboList = gridFacCon.Cols(0).ComboList & WorkingDate.ToString("MMM-yyyy") & "|"
                nMonth += 1
            Loop Until WorkingDate >= DateAdd(DateInterval.Day, 1.0, FindEOPM(EndDate))
            ' Constraint entry is enabled only after a valid start and end date have produced the
            ' month list.
            grpConstraints.Enabled = True
        End If

    End Sub

End Class
