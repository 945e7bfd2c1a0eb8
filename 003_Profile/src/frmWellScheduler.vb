''' <summary>
''' Builds a per-well drilling and completion schedule and shows it as two column charts and a grid.
''' Each performance combo handler reads the well count and the first-well and last-well days, fills
''' a 1-based array of days per well, and redraws its own chart. The days are either flat (the
''' "None" choice) or an exponential decline from the first-well value toward the last-well value.
''' Calculate runs both handlers, then sums the two arrays into total and cumulative online days and
''' dates counted from StartDate, and writes them to gridWellSched. Inputs and selections are
''' written back to Shared_Variables, which Load reads to refill the form; the label checkbox
''' persists through My.Settings.
''' </summary>
Public Class frmWellScheduler
    ''' <summary>
    ''' Well count parsed by each combo handler; the arrays are sized 0..NoWell and only indices
    ''' 1..NoWell hold well data.
    ''' </summary>
    Dim NoWell As Integer
    ''' <summary>
    ''' Drilling plus completion days per well, filled by Calculate.
    ''' </summary>
    Dim WellDays() As Double
    Dim WellDDays() As Double
    Dim WellCDays() As Double
    ''' <summary>
    ''' Running sum of WellDays; index 0 stays zero from ReDim and seeds the sum.
    ''' </summary>
    Dim WellOnline() As Double
    ''' <summary>
    ''' WellOnline shifted down by the first well's total days, so well 1 sits at day 0.
    ''' </summary>
    Dim WellSOnline() As Double
    ''' <summary>
    ''' Culture used by every Double.TryParse on the day text boxes, so decimal and group separators
    ''' follow the user's locale.
    ''' </summary>
    Dim curC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture

    Dim FileName As String
    ''' <summary>
    ''' Mirrors chkSeriesLabels and My.Settings; both chart settings methods read it when they
    ''' restyle a series.
    ''' </summary>
    Dim WSSeriesLabels As Boolean = True

    ''' <summary>
    ''' A stored value of zero counts as unset, so its text box is left as designed rather than
    ''' showing 0.
    ''' </summary>
    Private Sub frmWellScheduler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If (Shared_Variables.DrillFirstWell <> 0) Then
            txtDrillFirstWell.Text = Shared_Variables.DrillFirstWell
        End If
        If (Shared_Variables.DrillLastWell <> 0) Then
            txtDrillLastWell.Text = Shared_Variables.DrillLastWell
        End If
        If (Shared_Variables.CompFirstWell <> 0) Then
            txtCompFirstWell.Text = Shared_Variables.CompFirstWell
        End If
        If (Shared_Variables.CompLastWell <> 0) Then
            txtCompLastWell.Text = Shared_Variables.CompLastWell
        End If
        ' Item order is significant: the handlers map SelectedIndex 1 to 6 to a decline rate, and
        ' 0 means constant days.
        With cboDrillPerform
            .Items.Add("None")
            .Items.Add("Very Poor")
            .Items.Add("Poor")
            .Items.Add("Average")
            .Items.Add("Good")
            .Items.Add("Very Good")
            .Items.Add("Excellent")
            ' Setting SelectedIndex here raises the SelectedIndexChanged handler, which returns at
            ' once while txtNoWells is empty.
            If (Shared_Variables.DrillPerform <> 0) Then
                .SelectedIndex = Shared_Variables.DrillPerform
            Else
                .SelectedIndex = 0
            End If
        End With
        With cboCompPerform
            .Items.Add("None")
            .Items.Add("Very Poor")
            .Items.Add("Poor")
            .Items.Add("Average")
            .Items.Add("Good")
            .Items.Add("Very Good")
            .Items.Add("Excellent")
            If (Shared_Variables.CompPerform <> 0) Then
                .SelectedIndex = Shared_Variables.CompPerform
            Else
                .SelectedIndex = 0
            End If
        End With
        ' Assigning Checked can raise chkSeriesLabels_CheckedChanged, which writes the same value
        ' back to My.Settings.
        WSSeriesLabels = My.Settings.WSSeriesLabels
        If (WSSeriesLabels = True) Then
            chkSeriesLabels.Checked = True
        Else
            chkSeriesLabels.Checked = False
        End If

    End Sub

    Private Sub cboDrillPerform_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDrillPerform.SelectedIndexChanged
        ' Checked before Val so that an empty box leaves the arrays and chart untouched and shows
        ' no warning.
        If txtNoWells.Text = "" Then Exit Sub

        Dim Summation As Double
        Dim I As Integer
        Dim FirstWell As Double
        Dim LastWell As Double
        Dim DrillChart As DataVisualization.Charting.Chart

        ' Val takes only the leading numeric part of the text, so text with no number gives 0 and
        ' is caught by the warning below; a fraction is rounded when stored in the Integer.
        NoWell = Val(txtNoWells.Text)
        ' ReDim drops the previous days, so an exit at a warning leaves every entry at zero, which
        ' Calculate tests for.
        ReDim WellDDays(NoWell)

        ' Higher indices give larger rates and so a faster drop toward the last-well days; index 0
        ' leaves the rate at 0.
        If (cboDrillPerform.SelectedIndex = 1) Then
            Summation = 0.15
        ElseIf (cboDrillPerform.SelectedIndex = 2) Then
            Summation = 0.225
        ElseIf (cboDrillPerform.SelectedIndex = 3) Then
            Summation = 0.32
        ElseIf (cboDrillPerform.SelectedIndex = 4) Then
            Summation = 0.49
        ElseIf (cboDrillPerform.SelectedIndex = 5) Then
            Summation = 1.05
        ElseIf (cboDrillPerform.SelectedIndex = 6) Then
            Summation = 1.26
        End If

        ' A failed parse yields 0, which the checks below report as missing input.
        Double.TryParse(txtDrillFirstWell.Text, Shared_Variables.AllNumberStyles, curC, FirstWell)
        Double.TryParse(txtDrillLastWell.Text, Shared_Variables.AllNumberStyles, curC, LastWell)
        ' The shared copies and the selection are stored before validation, so they are updated
        ' even when a warning stops the handler.
        Double.TryParse(txtDrillFirstWell.Text, Shared_Variables.AllNumberStyles, curC, Shared_Variables.DrillFirstWell)
        Double.TryParse(txtDrillLastWell.Text, Shared_Variables.AllNumberStyles, curC, Shared_Variables.DrillLastWell)
        Shared_Variables.DrillPerform = cboDrillPerform.SelectedIndex

        ' Only the first missing value is reported, in the order well count, first well, last
        ' well.
        If (NoWell = 0) Then
            MsgBox("Please input Number of Wells", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        ElseIf (FirstWell = 0) Then
            MsgBox("Please input First Well Drilling Days", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        ElseIf (LastWell = 0) Then
            MsgBox("Please input Final Well Drilling Days", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        End If

        ' With rate 0 the decline formula would also give FirstWell for every well, since Exp(0)
        ' is 1.
        If (cboDrillPerform.SelectedIndex = 0) Then
            For I = 1 To NoWell
                WellDDays(I) = FirstWell
            Next
            'Calculate Slope Decline Rate
        ElseIf (cboDrillPerform.SelectedIndex > 0) Then
            For I = 1 To NoWell
                WellDDays(I) = ((FirstWell - LastWell) * Math.Exp(((1 - I) * Summation))) + LastWell
            Next
        End If

        ' Old points are cleared first so a shorter well count leaves no stale columns; the
        ' styling is reapplied on every redraw.
        DrillChart = chartDrilling
        DrillChart.Series("Series1").Points.Clear()
        chartDrilling_Settings()
        For I = 1 To NoWell
            ' X is the well number 1..NoWell, matching the array index.
            DrillChart.Series("Series1").Points.AddXY(I, WellDDays(I))
        Next
        DrillChart.Visible = True
        DrillChart = Nothing

    End Sub

    ''' <summary>
    ''' Same steps as the drilling handler, using the completion text boxes, the completion shared
    ''' values and WellCDays, with the same rate table and decline formula.
    ''' </summary>
    Private Sub cboCompPerform_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCompPerform.SelectedIndexChanged
        If (txtNoWells.Text = "") Then Exit Sub

        Dim Summation As Double
        Dim I As Integer
        Dim FirstWell As Double
        Dim LastWell As Double
        Dim CompChart As DataVisualization.Charting.Chart

        NoWell = Val(txtNoWells.Text)
        ReDim WellCDays(NoWell)

        If (cboCompPerform.SelectedIndex = 1) Then
            Summation = 0.15
        ElseIf (cboCompPerform.SelectedIndex = 2) Then
            Summation = 0.225
        ElseIf (cboCompPerform.SelectedIndex = 3) Then
            Summation = 0.32
        ElseIf (cboCompPerform.SelectedIndex = 4) Then
            Summation = 0.49
        ElseIf (cboCompPerform.SelectedIndex = 5) Then
            Summation = 1.05
        ElseIf (cboCompPerform.SelectedIndex = 6) Then
            Summation = 1.26
        End If

        Double.TryParse(txtCompFirstWell.Text, Shared_Variables.AllNumberStyles, curC, FirstWell)
        Double.TryParse(txtCompLastWell.Text, Shared_Variables.AllNumberStyles, curC, LastWell)
        Double.TryParse(txtCompFirstWell.Text, Shared_Variables.AllNumberStyles, curC, Shared_Variables.CompFirstWell)
        Double.TryParse(txtCompLastWell.Text, Shared_Variables.AllNumberStyles, curC, Shared_Variables.CompLastWell)
        Shared_Variables.CompPerform = cboCompPerform.SelectedIndex

        If (NoWell = 0) Then
            MsgBox("Please input Number of Wells", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        ElseIf (FirstWell = 0) Then
            MsgBox("Please input First Well Completion Days", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        ElseIf (LastWell = 0) Then
            MsgBox("Please input Final Well Completion Days", MsgBoxStyle.Critical, "Well Scheduler")
            Exit Sub
        End If

        If (cboCompPerform.SelectedIndex = 0) Then
            For I = 1 To NoWell
                WellCDays(I) = FirstWell
            Next
        ElseIf (cboCompPerform.SelectedIndex > 0) Then
            For I = 1 To NoWell
                WellCDays(I) = ((FirstWell - LastWell) * Math.Exp(((1 - I) * Summation))) + LastWell
            Next
        End If

        CompChart = chartCompletion
        CompChart.Series("Series1").Points.Clear()
        chartCompletion_Settings()
        For I = 1 To NoWell
            CompChart.Series("Series1").Points.AddXY(I, WellCDays(I))
        Next
        CompChart.Visible = True
        CompChart = Nothing

    End Sub

    ''' <summary>
    ''' Styles the drilling series as a bordered column chart; label font, colour, angle, position
    ''' and decimals come from the shared Series settings.
    ''' </summary>
    Private Sub chartDrilling_Settings()
        Dim DrillChart As DataVisualization.Charting.Chart
        DrillChart = chartDrilling
        'Drilling Performance Chart Settings
        DrillChart.Series("Series1").IsVisibleInLegend = False
        DrillChart.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Column
        DrillChart.Series("Series1").BorderWidth = 1
        DrillChart.Series("Series1").BorderColor = Color.Black
        DrillChart.Series("Series1").ShadowOffset = 3
        DrillChart.ChartAreas("ChartArea1").AxisX.Title = "Well Number"
        DrillChart.ChartAreas("ChartArea1").AxisY.Title = "Drilling Days"
        ' Reapplies the checkbox state, because each redraw calls this method after clearing the
        ' points.
        If (WSSeriesLabels = True) Then
            DrillChart.Series("Series1").IsValueShownAsLabel = True
        Else
            DrillChart.Series("Series1").IsValueShownAsLabel = False
        End If
        ' Writes the custom LabelStyle property of the series from SeriesPosition.
        DrillChart.Series("Series1")("LabelStyle") = SeriesPosition
        DrillChart.Series("Series1").Font = New Font(SeriesFont, SeriesFontSize)
        DrillChart.Series("Series1").LabelForeColor = SeriesFontColor
        DrillChart.Series("Series1").LabelAngle = SeriesAngle
        ' Builds a fixed-point format, for example SeriesDecimals 1 gives "F1", so 27.2615 shows
        ' as 27.3.
        DrillChart.Series("Series1").LabelFormat = "F" & SeriesDecimals
        DrillChart.ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Microsoft Sans Serif", 8)
        DrillChart.ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Microsoft Sans Serif", 8)
        DrillChart.ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
        DrillChart.ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
        DrillChart = Nothing
    End Sub
    ''' <summary>
    ''' Matches chartDrilling_Settings, differing only in the target chart and the Y-axis title.
    ''' </summary>
    Private Sub chartCompletion_Settings()
        Dim CompChart As DataVisualization.Charting.Chart
        CompChart = chartCompletion
        'Completion Performance Chart Settings
        CompChart.Series("Series1").IsVisibleInLegend = False
        CompChart.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Column
        CompChart.Series("Series1").BorderWidth = 1
        CompChart.Series("Series1").BorderColor = Color.Black
        CompChart.Series("Series1").ShadowOffset = 3
        CompChart.ChartAreas("ChartArea1").AxisX.Title = "Well Number"
        CompChart.ChartAreas("ChartArea1").AxisY.Title = "Completion Days"
        If (WSSeriesLabels = True) Then
            CompChart.Series("Series1").IsValueShownAsLabel = True
        Else
            CompChart.Series("Series1").IsValueShownAsLabel = False
        End If
        CompChart.Series("Series1")("LabelStyle") = SeriesPosition
        CompChart.Series("Series1").Font = New Font(SeriesFont, SeriesFontSize)
        CompChart.Series("Series1").LabelForeColor = SeriesFontColor
        CompChart.Series("Series1").LabelAngle = SeriesAngle
        CompChart.Series("Series1").LabelFormat = "F" & SeriesDecimals
        CompChart.ChartAreas("ChartArea1").AxisX.TitleFont = New Font("Microsoft Sans Serif", 8)
        CompChart.ChartAreas("ChartArea1").AxisY.TitleFont = New Font("Microsoft Sans Serif", 8)
        CompChart.ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
        CompChart.ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font("Microsoft Sans Serif", 8)
        CompChart = Nothing
    End Sub


    Private Sub Calculate()

        ' The handlers run first so both arrays reflect the current inputs; they also redraw the
        ' charts and may show their own warnings.
        Call cboDrillPerform_SelectedIndexChanged(cboDrillPerform, New System.EventArgs())
        Call cboCompPerform_SelectedIndexChanged(cboCompPerform, New System.EventArgs())
        ' A handler that stopped at one of its warnings (or skipped an empty well count) leaves its
        ' days unset, while a filled first well always takes the first-well days, so the table is
        ' built only when both handlers ran through.
        If txtNoWells.Text = "" OrElse NoWell = 0 OrElse WellDDays(1) = 0 OrElse WellCDays(1) = 0 Then Exit Sub

        ' All result arrays are resized to the current well count, discarding earlier results.
        ReDim WellDays(NoWell)
        ReDim WellOnline(NoWell)
        ReDim WellSOnline(NoWell)
        ReDim WellsPeriod(NoWell)

        Dim I, A As Integer

        ' For example, drilling days of 30 and 27.26 with completion days of 10 each give totals
        ' of 40 and 37.26, online sums of 40 and 77.26, and shifted values of 0 and 37.26.
        For I = 1 To NoWell
            WellDays(I) = WellDDays(I) + WellCDays(I)
            WellOnline(I) = WellOnline(I - 1) + WellDays(I)
            WellSOnline(I) = WellOnline(I) - WellDays(1)
        Next

        For I = 1 To NoWell
            ' Adds each well's shifted online days to StartDate, so well 1's date equals
            ' StartDate.
            WellsPeriod(I) = DateAdd(DateInterval.Day, WellSOnline(I), StartDate)
        Next

        CalcWells = NoWell

        With gridWellSched
            ' Clearing everything removes earlier rows, data and styles before the grid is
            ' resized.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' Row 0 is the header row, so data rows 1..NoWell line up with the array indices.
            .Rows.Count = NoWell + 1
            .Cols.Count = 6
            ' The header row is doubled in height because several captions break onto two lines
            ' with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Well"
            .Cols(1).Caption = "Drilling" & vbCrLf & "Days"
            .Cols(2).Caption = "Completion" & vbCrLf & "Days"
            .Cols(3).Caption = "Total Well" & vbCrLf & "Days"
            .Cols(4).Caption = "Well Online"
            .Cols(5).Caption = "Date Online"
            For I = 1 To NoWell

                gridWellSched(I, 0) = I
                ' "###0.0" shows one decimal with no group separator, for example 27.2615 becomes
                ' "27.3".
                gridWellSched(I, 1) = Format(WellDDays(I), "###0.0")
                gridWellSched(I, 2) = Format(WellCDays(I), "###0.0")
                gridWellSched(I, 3) = Format(WellDays(I), "###0.0")
                gridWellSched(I, 4) = Format(WellSOnline(I), "###0.0")
                gridWellSched(I, 5) = Format(WellsPeriod(I), "d-MMM-yyyy")

            Next
            For A = 0 To .Cols.Count - 1
                .Cols(A).Width = -1
                ' TextAlignFixed applies to the fixed header cells and TextAlign to the data
                ' cells.
                .Cols(A).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(A).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
            Next
            .Visible = True
        End With
        gridWellSched.Visible = True

    End Sub

    ''' <summary>
    ''' Updates both charts directly, so a change shows at once without recalculating, and stores
    ''' the choice in My.Settings for the next load.
    ''' </summary>
    Private Sub chkSeriesLabels_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSeriesLabels.CheckedChanged
        If chkSeriesLabels.Checked = False Then
            WSSeriesLabels = False
            chartDrilling.Series("Series1").IsValueShownAsLabel = False
            chartCompletion.Series("Series1").IsValueShownAsLabel = False
        ElseIf chkSeriesLabels.Checked = True Then
            WSSeriesLabels = True
            chartDrilling.Series("Series1").IsValueShownAsLabel = True
            chartCompletion.Series("Series1").IsValueShownAsLabel = True
        End If
        My.Settings.WSSeriesLabels = WSSeriesLabels
    End Sub

    ''' <summary>
    ''' Uses the shared sdlgTextFile dialog; the format saved follows the chosen file name's ending.
    ''' </summary>
    Private Sub btnSaveDrilling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveDrilling.Click
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True

                ' With AddExtension on, a name typed without an extension gets this default
                ' appended, which the png branch then matches.
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If (.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    FileName = .FileName
                    ' EndsWith ignores case here, so only a name of another type matches no branch
                    ' and nothing is saved.
                    If (.FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase)) Then
                        chartDrilling.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf (.FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase)) Then
                        chartDrilling.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf (.FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase)) Then
                        chartDrilling.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Renders the chart as a bitmap into memory, then loads it into a Bitmap to put on the
    ''' clipboard.
    ''' </summary>
    Private Sub btnCopyDrilling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyDrilling.Click
        Dim mStream As New System.IO.MemoryStream
        chartDrilling.SaveImage(mStream, DataVisualization.Charting.ChartImageFormat.Bmp)
        Dim bm As New Bitmap(mStream)
        Clipboard.SetImage(bm)
        MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
    End Sub

    ''' <summary>
    ''' Same steps as btnSaveDrilling_Click but saves chartCompletion; a name ending in none of the
    ''' three types saves nothing.
    ''' </summary>
    Private Sub btnSaveCompletion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveCompletion.Click
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True

                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If (.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                    FileName = .FileName
                    If (.FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase)) Then
                        chartCompletion.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf (.FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase)) Then
                        chartCompletion.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf (.FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase)) Then
                        chartCompletion.SaveImage(FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                End If

            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Same steps as btnCopyDrilling_Click, applied to chartCompletion.
    ''' </summary>
    Private Sub btnCopyCompletion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyCompletion.Click
        Dim mStream As New System.IO.MemoryStream
        chartCompletion.SaveImage(mStream, DataVisualization.Charting.ChartImageFormat.Bmp)
        Dim bm As New Bitmap(mStream)
        Clipboard.SetImage(bm)
        MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
    End Sub

    ''' <summary>
    ''' Only this button builds the schedule grid; a combo change redraws its chart alone.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Call Calculate()
    End Sub

    ''' <summary>
    ''' Copies the grid as tab-separated text, one line per row, so it can be pasted into a
    ''' spreadsheet.
    ''' </summary>
    Private Sub btnCopyTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyTable.Click

        Dim I, Z As Integer
        Dim TabString As String = ""
        Try
            For I = 0 To (gridWellSched.Cols.Count - 1)
                If I < (gridWellSched.Cols.Count - 1) Then
                    ' Line breaks inside the two-line captions become spaces, so each header stays
                    ' on one pasted line.
                    TabString = TabString & gridWellSched(0, I).Replace(vbCrLf, " ") & vbTab
                ElseIf I = (gridWellSched.Cols.Count - 1) Then
                    TabString = TabString & gridWellSched(0, I).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            ' This Replace also turns the header's final vbCrLf into a space before a new vbCrLf
            ' is added, so the header line ends in a trailing space.
            TabString = TabString.Replace(vbCrLf, " ") & vbCrLf
            ' Data rows start at 1; each cell is followed by a tab, except the last, which ends
            ' the line.
            For Z = 1 To (gridWellSched.Rows.Count - 1)
                For I = 0 To (gridWellSched.Cols.Count - 1)
                    If I < (gridWellSched.Cols.Count - 1) Then
                        TabString = TabString & gridWellSched(Z, I) & vbTab
                    ElseIf I = (gridWellSched.Cols.Count - 1) Then
                        TabString = TabString & gridWellSched(Z, I) & vbCrLf
                    End If
                Next
            Next
            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(TabString, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, Me.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
        Finally

        End Try

    End Sub

End Class
