' Saves the form's inputs and data arrays to an indented XML file, lets the user pick points on
' the main chart by clicking, and switches chart series and marker sizes on and off, storing each
' display choice in My.Settings. Selection follows a fixed order: btnSelectPoints_Click clears the
' old picks and rebuilds the "Welge Selection" series, ChartMain_MouseDown adds one point per
' click while SelectPoints is True, and btnEndSelection_Click ends the mode and calls
' btnBestFit_Click. The picked values live in the shared 1-based arrays SelectSw and Selectfw,
' with SelectNumberPoints as their count, and SortSelection keeps them in ascending X order.
' SaveData later writes those same arrays, together with the history, prediction and facilities
' arrays, as comma-separated lists.
Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ' Basic Properties
    ' History Data
    ' Prediction Data
    ' Reservoir Properties
    ' Selection Data
    ' Calculation Data

#End Region

#Region "File"

    ''' <summary>
    ''' Sets the window title to the file title, then writes one root element holding the units, the
    ''' six reservoir values, and the history, prediction, selection, calculation and facilities
    ''' blocks in that order. Each block writes its count first, then one element per array holding
    ''' a comma-separated list. All numbers and dates go through invC, so the file looks the same
    ''' whatever the user's culture is.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        Text = "Reverse Welge [" & FileTitle(file_name) & "]"

        Dim xml_text_writer As System.Xml.XmlTextWriter = Nothing
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim MHStr As String
        Dim OHStr As String
        Dim WHStr As String
        Dim WIHStr As String
        Dim MPStr As String
        Dim OPStr As String
        Dim WPStr As String
        Dim WIPStr As String
        Dim OCmPStr As String
        Dim WCmPStr As String
        Dim WICmPStr As String
        Dim SwStr As String
        Dim fwStr As String
        Dim DateStr As String
        Dim OilStr As String
        Dim WaterStr As String
        Dim LiquidStr As String
        Dim WaterInjStr As String

        ' The writer is created before the Try, so a path that cannot be opened raises to the
        ' caller instead of showing a message box.
        xml_text_writer = New System.Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        xml_text_writer.Formatting = System.Xml.Formatting.Indented
        xml_text_writer.Indentation = 4

        Try
            xml_text_writer.WriteStartElement("ReverseWelge_Data")

            ' Index 1 means Metric; any other index, including -1 when nothing is selected, saves
            ' as Oilfield.
            If cboAppUnits.SelectedIndex = 1 Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            xml_text_writer.WriteElementString("Units", AppUnits)

            ' Each TryParse reads the box in the current culture and also updates the matching
            ' field. If the text does not parse, the field becomes 0 and 0 is written. For
            ' example, "1,25" in a culture with a comma decimal becomes 1.25 and is written as
            ' "1.25".
            Double.TryParse(txtSTOOIP.Text, styles, curC, STOOIP) : xml_text_writer.WriteElementString("STOOIP", STOOIP.ToString(invC))
            Double.TryParse(txtBoi.Text, styles, curC, Boi) : xml_text_writer.WriteElementString("Boi", Boi.ToString(invC))
            Double.TryParse(txtBo.Text, styles, curC, Bo) : xml_text_writer.WriteElementString("Bo", Bo.ToString(invC))
            Double.TryParse(txtBw.Text, styles, curC, Bw) : xml_text_writer.WriteElementString("Bw", Bw.ToString(invC))
            Double.TryParse(txtSwc.Text, styles, curC, Swc) : xml_text_writer.WriteElementString("Swc", Swc.ToString(invC))
            Double.TryParse(txtSor.Text, styles, curC, Sor) : xml_text_writer.WriteElementString("Sor", Sor.ToString(invC))

            '  Save History Data
            xml_text_writer.WriteElementString("NoHistoryPoints", NoHistoryPoints)
            ' The count element is written even when it is 0, but the list elements appear only
            ' when there is at least one point, so a reader must check the count before looking
            ' for them.
            If NoHistoryPoints > 0 Then
                For i = 1 To NoHistoryPoints
                    ' The last-point test comes before the first-point test, so a single point
                    ' produces just that value with no comma. VB's & treats the still-unset string
                    ' as empty here. With three points the result is "a," then "a,b," then
                    ' "a,b,c".
                    If i = NoHistoryPoints Then
                        MHStr = MHStr & HistMonth(i).ToString("dd/MM/yyyy", invC)
                        OHStr = OHStr & HistOilVolume(i).ToString(invC)
                        WHStr = WHStr & HistWaterVolume(i).ToString(invC)
                        WIHStr = WIHStr & HistWIVolume(i).ToString(invC)
                    ElseIf i = 1 Then
                        MHStr = HistMonth(i).ToString("dd/MM/yyyy", invC) & ","
                        OHStr = HistOilVolume(i).ToString(invC) & ","
                        WHStr = HistWaterVolume(i).ToString(invC) & ","
                        WIHStr = HistWIVolume(i).ToString(invC) & ","
                    ElseIf i > 1 And i < NoHistoryPoints Then
                        MHStr = MHStr & HistMonth(i).ToString("dd/MM/yyyy", invC) & ","
                        OHStr = OHStr & HistOilVolume(i).ToString(invC) & ","
                        WHStr = WHStr & HistWaterVolume(i).ToString(invC) & ","
                        WIHStr = WIHStr & HistWIVolume(i).ToString(invC) & ","
                    End If
                Next
                ' The four lists share the same index order, so the nth entry of each belongs to
                ' the same month.
                xml_text_writer.WriteElementString("MonthHString", MHStr)
                xml_text_writer.WriteElementString("OilHString", OHStr)
                xml_text_writer.WriteElementString("WaterHString", WHStr)
                xml_text_writer.WriteElementString("WIHString", WIHStr)
            End If

            '  Save Prediction Data
            xml_text_writer.WriteElementString("NoPredictionPoints", NoPredictionPoints)
            If NoPredictionPoints > 0 Then
                ' Uses the same joining pattern as the history block, but over seven parallel
                ' arrays: rates and cumulative volumes for each month.
                For j = 1 To NoPredictionPoints
                    If j = NoPredictionPoints Then
                        MPStr = MPStr & PredMonth(j).ToString("dd/MM/yyyy", invC)
                        OPStr = OPStr & PredOilRate(j).ToString(invC)
                        WPStr = WPStr & PredWaterRate(j).ToString(invC)
                        WIPStr = WIPStr & PredWIRate(j).ToString(invC)
                        OCmPStr = OCmPStr & PredCumOilVolume(j).ToString(invC)
                        WCmPStr = WCmPStr & PredCumWaterVolume(j).ToString(invC)
                        WICmPStr = WICmPStr & PredCumWIVolume(j).ToString(invC)
                    ElseIf j = 1 Then
                        MPStr = PredMonth(j).ToString("dd/MM/yyyy", invC) & ","
                        OPStr = PredOilRate(j).ToString(invC) & ","
                        WPStr = PredWaterRate(j).ToString(invC) & ","
                        WIPStr = PredWIRate(j).ToString(invC) & ","
                        OCmPStr = PredCumOilVolume(j).ToString(invC) & ","
                        WCmPStr = PredCumWaterVolume(j).ToString(invC) & ","
                        WICmPStr = PredCumWIVolume(j).ToString(invC) & ","
                    ElseIf j > 1 And j < NoPredictionPoints Then
                        MPStr = MPStr & PredMonth(j).ToString("dd/MM/yyyy", invC) & ","
                        OPStr = OPStr & PredOilRate(j).ToString(invC) & ","
                        WPStr = WPStr & PredWaterRate(j).ToString(invC) & ","
                        WIPStr = WIPStr & PredWIRate(j).ToString(invC) & ","
                        OCmPStr = OCmPStr & PredCumOilVolume(j).ToString(invC) & ","
                        WCmPStr = WCmPStr & PredCumWaterVolume(j).ToString(invC) & ","
                        WICmPStr = WICmPStr & PredCumWIVolume(j).ToString(invC) & ","
                    End If
                Next
                xml_text_writer.WriteElementString("MonthPString", MPStr)
                xml_text_writer.WriteElementString("OilRatePString", OPStr)
                xml_text_writer.WriteElementString("WaterRatePString", WPStr)
                xml_text_writer.WriteElementString("WIRatePString", WIPStr)
                xml_text_writer.WriteElementString("OilCumPString", OCmPStr)
                xml_text_writer.WriteElementString("WaterCumPString", WCmPStr)
                xml_text_writer.WriteElementString("WICumPString", WICmPStr)
            End If

            '  Save Selection Data
            xml_text_writer.WriteElementString("SelectNumberPoints", SelectNumberPoints)
            If SelectNumberPoints > 0 Then
                ' The lists are written in the sorted order that SortSelection left in SelectSw
                ' and Selectfw, which is not always the order the points were clicked.
                For k = 1 To SelectNumberPoints
                    If k = SelectNumberPoints Then
                        SwStr = SwStr & SelectSw(k).ToString(invC)
                        fwStr = fwStr & Selectfw(k).ToString(invC)
                    ElseIf k = 1 Then
                        SwStr = SelectSw(k).ToString(invC) & ","
                        fwStr = Selectfw(k).ToString(invC) & ","
                    ElseIf k > 1 And k < SelectNumberPoints Then
                        SwStr = SwStr & SelectSw(k).ToString(invC) & ","
                        fwStr = fwStr & Selectfw(k).ToString(invC) & ","
                    End If
                Next
                xml_text_writer.WriteElementString("SwString", SwStr)
                xml_text_writer.WriteElementString("fwString", fwStr)
            End If

            ' Save Calculation Data
            CalcFrequency = lstFrequency.SelectedIndex + 1
            ' The start date is one day after whatever FindEOPM returns for the picker value, and
            ' the end date is FindEOCM's result. Each date is stored back into its field and
            ' written only when its picker shows text.
            If dtSStartDate.Text.Length > 0 Then StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value)) : xml_text_writer.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            If dtSEndDate.Text.Length > 0 Then EndDate = FindEOCM(dtSEndDate.Value) : xml_text_writer.WriteElementString("EndDate", EndDate.ToString("dd/MM/yyyy", invC))
            ' CalcFrequency is the list index plus one, so the first entry saves as 1 and no
            ' selection saves as 0.
            xml_text_writer.WriteElementString("CalcFrequency", CalcFrequency)
            ' Save Facilities Data
            xml_text_writer.WriteElementString("FacConPoints", FacConPoints)
            ' Uses the same joining pattern for the five facilities arrays, dated by FacDate.
            If FacConPoints > 0 Then
                For l = 1 To FacConPoints
                    If l = FacConPoints Then
                        DateStr = DateStr & FacDate(l).ToString("dd/MM/yyyy", invC)
                        OilStr = OilStr & FacOil(l).ToString(invC)
                        WaterStr = WaterStr & FacWater(l).ToString(invC)
                        LiquidStr = LiquidStr & FacLiquid(l).ToString(invC)
                        WaterInjStr = WaterInjStr & FacWaterInj(l).ToString(invC)
                    ElseIf l = 1 Then
                        DateStr = FacDate(l).ToString("dd/MM/yyyy", invC) & ","
                        OilStr = FacOil(l).ToString(invC) & ","
                        WaterStr = FacWater(l).ToString(invC) & ","
                        LiquidStr = FacLiquid(l).ToString(invC) & ","
                        WaterInjStr = FacWaterInj(l).ToString(invC) & ","
                    ElseIf l > 1 And l < FacConPoints Then
                        DateStr = DateStr & FacDate(l).ToString("dd/MM/yyyy", invC) & ","
                        OilStr = OilStr & FacOil(l).ToString(invC) & ","
                        WaterStr = WaterStr & FacWater(l).ToString(invC) & ","
                        LiquidStr = LiquidStr & FacLiquid(l).ToString(invC) & ","
                        WaterInjStr = WaterInjStr & FacWaterInj(l).ToString(invC) & ","
                    Else
                        'Do Nothing
                    End If
                Next
                xml_text_writer.WriteElementString("DateString", DateStr)
                xml_text_writer.WriteElementString("OilString", OilStr)
                xml_text_writer.WriteElementString("WaterString", WaterStr)
                xml_text_writer.WriteElementString("LiquidString", LiquidStr)
                xml_text_writer.WriteElementString("WaterInjString", WaterInjStr)
            End If


            ' Closes the root element before the writer is closed.
            xml_text_writer.WriteEndElement()
            xml_text_writer.Close()
        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown, so the caller carries on as if
            ' the save finished. Whatever was written before the failure stays in the file.
            MsgBox(ex.Message)
        Finally
            ' Runs on both paths, so the file handle is released even after an error.
            xml_text_writer.Close()
        End Try
    End Sub

#End Region

#Region "Misc Routines"

    ''' <summary>
    ''' Every click records the data point and series under the mouse, if any, so that MouseUp can
    ''' clear that point's label. In selection mode, a click on the plot area, a gridline or a data
    ''' point also adds a new picked point, and clicks anywhere else are ignored.
    ''' </summary>
    Private Sub ChartMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseDown
        Dim hitr As DataVisualization.Charting.HitTestResult = chartMain.HitTest(e.X, e.Y)
        selectedDataPoint = Nothing
        If hitr.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            selectedDataPoint = CType(hitr.Object, DataVisualization.Charting.DataPoint)
            SelectedSeries = hitr.Series.Name
        End If
        If SelectPoints = True Then

            If hitr.ChartElementType = DataVisualization.Charting.ChartElementType.PlottingArea _
                Or hitr.ChartElementType = DataVisualization.Charting.ChartElementType.Gridlines _
                Or hitr.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                ' Get Current Number of Points that have been Selected
                SelectNumberPoints += 1
                ' Obtain the Mouse Click Position in pixels
                Dim X As Integer = e.X
                ' The pixel is clamped to the chart control's bounds before conversion. For
                ' example, X = -3 becomes 0, and X = 900 on a 800-pixel-wide chart becomes 799.
                Dim Y As Integer = e.Y
                ' Translate Pixel position into axial value 
                If X < 0 Then X = 0
                If X > chartMain.Size.Width - 1 Then X = chartMain.Size.Width - 1
                If Y < 0 Then Y = 0
                If Y > chartMain.Size.Height - 1 Then Y = chartMain.Size.Height - 1
                ' Both axis values come from ChartArea1, so the picked coordinates are in that
                ' area's X and Y units and not in pixels.
                Dim Axisx As Double = chartMain.ChartAreas("ChartArea1").AxisX.PixelPositionToValue(X)
                Dim Axisy As Double = chartMain.ChartAreas("ChartArea1").AxisY.PixelPositionToValue(Y)
                ' Save data value to dataseries
                SelectSw(SelectNumberPoints) = Axisx
                ' The new point goes into the next free slot, and the visible series gets the same
                ' pair in click order. Only the arrays are sorted afterwards.
                Selectfw(SelectNumberPoints) = Axisy
                chartMain.Series("Welge Selection").Points.AddXY(Axisx, Axisy)
                ' Sorting after every click keeps the first n-1 entries ordered, so only the
                ' newest pair moves.
                SortSelection(SelectNumberPoints, SelectSw, Selectfw)
            End If
        End If
        chartMain.Invalidate()
        chartMain.Refresh()
    End Sub

    ''' <summary>
    ''' Insertion sort over entries 1 to n by AR, ascending, moving BR in step so each pair stays
    ''' together. Equal keys keep their order because the shift stops at &lt;=. For example, AR =
    ''' 0.3, 0.5, 0.4 with j = 3: 0.5 shifts to slot 3, 0.3 stops the loop, and 0.4 lands in slot 2,
    ''' giving 0.3, 0.4, 0.5.
    ''' </summary>
    Private Sub SortSelection(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double)
        Dim j As Integer
        For j = 1 To n
            Dim key1 As Double = AR(j)
            Dim key2 As Double = BR(j)
            Dim i As Integer = j - 1
            Do While i >= 1
                If AR(i) <= key1 Then Exit Do
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                i = i - 1
            Loop
            If AR(i) > key1 Then i = 0
            AR(i + 1) = key1
            BR(i + 1) = key2
        Next j
    End Sub

    ''' <summary>
    ''' Starts selection mode. The old pairs are zeroed and the count reset, so the next click fills
    ''' slot 1.
    ''' </summary>
    Private Sub btnSelectPoints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectPoints.Click
        SelectPoints = True
        If SelectNumberPoints > 0 Then
            For i As Integer = 1 To SelectNumberPoints
                SelectSw(i) = 0
                Selectfw(i) = 0
            Next
        End If
        SelectNumberPoints = 0
        btnSelectPoints.Checked = True
        ' Disable Cursor
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = False
        ' With cursor selection off, a mouse drag no longer starts a range selection that would
        ' compete with the point picking in MouseDown.
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserEnabled = False
        With chartMain
            ' The series is removed and added again, so crosses from an earlier selection vanish
            ' while the arrays start empty.
            If .Series.IndexOf("Welge Selection") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Welge Selection"))
            End If
            .Series.Add("Welge Selection")
            .Series("Welge Selection").ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series("Welge Selection").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
            .Series("Welge Selection").BorderWidth = 2
            ' The size is five larger than the other series' markers, the same rule
            ' btnPMarkerSize_Click uses when sizes change.
            .Series("Welge Selection").MarkerSize = CInt(CSng(MarkerSize + 5))
            .Series("Welge Selection").Color = SelectColorHOilRate
        End With
    End Sub

    ''' <summary>
    ''' Clears SelectPoints first, so clicks after this no longer add points. It then runs the
    ''' best-fit handler directly on the arrays as they stand, and turns the cursors back on that
    ''' selection mode switched off.
    ''' </summary>
    Private Sub btnEndSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndSelection.Click
        Dim i As Integer = 1
        Dim j As Integer = 0
        SelectPoints = False
        btnBestFit_Click(btnBestFit, New System.EventArgs())
        btnSelectPoints.Checked = False
        ' Enable Cursor
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
    End Sub

#End Region

#Region "Display"

    ''' <summary>
    ''' Handles all three marker-size buttons. The prompt offers the saved size. Input that is
    ''' non-numeric, zero or negative keeps the old size, but that size is still applied to every
    ''' series below. Cancel or an empty answer returns an empty string and leaves everything
    ''' unchanged.
    ''' </summary>
    Private Sub btnPMarkerSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWMarkerSize.Click, btnRMarkerSize.Click, btnPMarkerSize.Click
        MarkerSize = My.Settings.MarkerSize
        Dim s As String = InputBox("Please input Marker Size", "Change Series Marker Size", MarkerSize)
        If s = "" Then Exit Sub
        Dim v As Double
        ' The text is parsed in the current culture, so the decimal separator must match the
        ' user's settings.
        If Double.TryParse(s, v) AndAlso v > 0 Then
            MarkerSize = CSng(v)
            My.Settings.MarkerSize = MarkerSize
        End If
        ' Each series is checked by IndexOf first, so only series that have been created are
        ' resized.
        With chartRates
            If .Series.IndexOf("Oil Rate History") > -1 Then .Series("Oil Rate History").MarkerSize = MarkerSize
            If .Series.IndexOf("Liquid Rate History") > -1 Then .Series("Liquid Rate History").MarkerSize = MarkerSize
            If .Series.IndexOf("Watercut History") > -1 Then .Series("Watercut History").MarkerSize = MarkerSize
            If .Series.IndexOf("Oil Rate Prediction") > -1 Then .Series("Oil Rate Prediction").MarkerSize = MarkerSize
            If .Series.IndexOf("Liquid Rate Prediction") > -1 Then .Series("Liquid Rate Prediction").MarkerSize = MarkerSize
            If .Series.IndexOf("Watercut Prediction") > -1 Then .Series("Watercut Prediction").MarkerSize = MarkerSize
            If .Series.IndexOf("Oil Rate Welge") > -1 Then .Series("Oil Rate Welge").MarkerSize = MarkerSize
            If .Series.IndexOf("Liquid Rate Welge") > -1 Then .Series("Liquid Rate Welge").MarkerSize = MarkerSize
            If .Series.IndexOf("Watercut Welge") > -1 Then .Series("Watercut Welge").MarkerSize = MarkerSize
        End With
        With chartMain
            If .Series.IndexOf("Welge Selection") > -1 Then .Series("Welge Selection").MarkerSize = CInt(CSng(MarkerSize + 5))
            If .Series.IndexOf("Welge Calculation") > -1 Then .Series("Welge Calculation").MarkerSize = MarkerSize
        End With
        With ChartPrediction
            If .Series.IndexOf("Rate") > -1 Then .Series("Rate").MarkerSize = MarkerSize
            If .Series.IndexOf("Cumulative") > -1 Then .Series("Cumulative").MarkerSize = MarkerSize
            If .Series.IndexOf("Capacity") > -1 Then .Series("Capacity").MarkerSize = MarkerSize
        End With
    End Sub

    ''' <summary>
    ''' Turns off the value label on the point that MouseDown found under the mouse, and restores
    ''' the default cursor. If that press hit no data point, nothing happens.
    ''' </summary>
    Private Sub ChartMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseUp
        If selectedDataPoint IsNot Nothing Then
            selectedDataPoint.IsValueShownAsLabel = False
            selectedDataPoint = Nothing
            chartMain.Invalidate()
            chartMain.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Flips the button's checked state, copies it into the display flag and the user setting, and
    ''' shows or hides the matching series. ResetAutoValues makes the axes rescale to the series
    ''' that are still visible. The other toggles below follow the same steps.
    ''' </summary>
    Private Sub btnHOilRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHOilRate.Click
        If btnHOilRate.Checked = False Then
            btnHOilRate.Checked = True
            DispHOilRate = True
            My.Settings.DispHOilRate = DispHOilRate
        ElseIf btnHOilRate.Checked = True Then
            btnHOilRate.Checked = False
            DispHOilRate = False
            My.Settings.DispHOilRate = DispHOilRate
        End If
        ' This series is accessed by name with no existence check, unlike the Welge toggles
        ' further down.
        chartRates.Series("Oil Rate History").Enabled = DispHOilRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Same toggle for the liquid-rate history series.
    ''' </summary>
    Private Sub btnHLiquidRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHLiquidRate.Click
        If btnHLiquidRate.Checked = False Then
            btnHLiquidRate.Checked = True
            DispHLiquidRate = True
            My.Settings.DispHLiquidRate = DispHLiquidRate
        ElseIf btnHLiquidRate.Checked = True Then
            btnHLiquidRate.Checked = False
            DispHLiquidRate = False
            My.Settings.DispHLiquidRate = DispHLiquidRate
        End If
        chartRates.Series("Liquid Rate History").Enabled = DispHLiquidRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Same toggle for the watercut history series.
    ''' </summary>
    Private Sub btnHWatercut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHWatercut.Click
        If btnHWatercut.Checked = False Then
            btnHWatercut.Checked = True
            DispHWatercut = True
            My.Settings.DispHWatercut = DispHWatercut
        ElseIf btnHWatercut.Checked = True Then
            btnHWatercut.Checked = False
            DispHWatercut = False
            My.Settings.DispHWatercut = DispHWatercut
        End If
        chartRates.Series("Watercut History").Enabled = DispHWatercut
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Toggles the oil-rate prediction series.
    ''' </summary>
    Private Sub btnPOilRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPOilRate.Click
        If btnPOilRate.Checked = False Then
            btnPOilRate.Checked = True
            DispPOilRate = True
            My.Settings.DispPOilRate = DispPOilRate
        ElseIf btnPOilRate.Checked = True Then
            btnPOilRate.Checked = False
            DispPOilRate = False
            My.Settings.DispPOilRate = DispPOilRate
        End If
        chartRates.Series("Oil Rate Prediction").Enabled = DispPOilRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Toggles the liquid-rate prediction series.
    ''' </summary>
    Private Sub btnPLiquidRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLiquidRate.Click
        If btnPLiquidRate.Checked = False Then
            btnPLiquidRate.Checked = True
            DispPLiquidRate = True
            My.Settings.DispPLiquidRate = DispPLiquidRate
        ElseIf btnPLiquidRate.Checked = True Then
            btnPLiquidRate.Checked = False
            DispPLiquidRate = False
            My.Settings.DispPLiquidRate = DispPLiquidRate
        End If
        chartRates.Series("Liquid Rate Prediction").Enabled = DispPLiquidRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Toggles the watercut prediction series.
    ''' </summary>
    Private Sub btnPWatercut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPWatercut.Click
        If btnPWatercut.Checked = False Then
            btnPWatercut.Checked = True
            DispPWatercut = True
            My.Settings.DispPWatercut = DispPWatercut
        ElseIf btnPWatercut.Checked = True Then
            btnPWatercut.Checked = False
            DispPWatercut = False
            My.Settings.DispPWatercut = DispPWatercut
        End If
        chartRates.Series("Watercut Prediction").Enabled = DispPWatercut
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' The Welge toggles change the button and the setting at any time, but they touch the series
    ''' only when NumCalcPeriods &gt; 0.
    ''' </summary>
    Private Sub btnWOilRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWOilRate.Click
        If btnWOilRate.Checked = False Then
            btnWOilRate.Checked = True
            DispWOilRate = True
            My.Settings.DispWOilRate = DispWOilRate
        ElseIf btnWOilRate.Checked = True Then
            btnWOilRate.Checked = False
            DispWOilRate = False
            My.Settings.DispWOilRate = DispWOilRate
        End If
        ' When NumCalcPeriods is 0, only the flag and the setting change, and the series is left
        ' alone.
        If NumCalcPeriods > 0 Then chartRates.Series("Oil Rate Welge").Enabled = DispWOilRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Same guarded toggle for the liquid-rate Welge series.
    ''' </summary>
    Private Sub btnWLiquidRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWLiquidRate.Click
        If btnWLiquidRate.Checked = False Then
            btnWLiquidRate.Checked = True
            DispWLiquidRate = True
            My.Settings.DispWLiquidRate = DispWLiquidRate
        ElseIf btnWLiquidRate.Checked = True Then
            btnWLiquidRate.Checked = False
            DispWLiquidRate = False
            My.Settings.DispWLiquidRate = DispWLiquidRate
        End If
        If NumCalcPeriods > 0 Then chartRates.Series("Liquid Rate Welge").Enabled = DispWLiquidRate
        chartRates.ResetAutoValues()
    End Sub

    ''' <summary>
    ''' Same guarded toggle for the watercut Welge series.
    ''' </summary>
    Private Sub btnWWatercut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWWatercut.Click
        If btnWWatercut.Checked = False Then
            btnWWatercut.Checked = True
            DispWWatercut = True
            My.Settings.DispWWatercut = DispWWatercut
        ElseIf btnWWatercut.Checked = True Then
            btnWWatercut.Checked = False
            DispWWatercut = False
            My.Settings.DispWWatercut = DispWWatercut
        End If
        If NumCalcPeriods > 0 Then chartRates.Series("Watercut Welge").Enabled = DispWWatercut
        chartRates.ResetAutoValues()
    End Sub

#End Region

End Class
