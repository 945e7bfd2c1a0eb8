' Writes the form's infill inputs to an XML file and prepares the form's charts for display.
' SaveData reads each control, stores the value in the form-level field of the same name, and
' writes it as a child of a single Infill_Data root element. Per-layer thickness, porosity and
' permeability arrays are flattened into comma-joined strings, and a start date and calculation
' frequency close the document. InitChartSettings applies the shared appearance fields to a chart
' with a "Default" area and legend, while InitChartPrediction adds date-axis and settings-based
' series styling for the prediction chart. The remaining handlers close the form, copy a
' screenshot to the clipboard and keep the progress bar sized.
Partial Class frmInfill
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Input Data Variables

    Private Sub SaveData(ByVal file_name As String)

        ' The caption changes to the new file name only after the data has been written.
        Dim textWriter As Xml.XmlTextWriter = Nothing

        ' The writer is created with UTF-8 encoding before the Try, which creates or overwrites
        ' file_name; the Finally block then closes it however the Try ends.
        textWriter = New System.Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)

        ' Indented output with four spaces per level puts each element on its own line.
        textWriter.Formatting = Xml.Formatting.Indented
        textWriter.Indentation = 4
        Try
            ' Every value is written as a child of this single root element, in a fixed order, and
            ' the root is closed by WriteEndElement after CalcFrequency.
            textWriter.WriteStartElement("Infill_Data")

            'Get input values from form and write to input data file

            TITLE = txtTitle.Text
            textWriter.WriteElementString("Title", TITLE)

            ' Combo boxes are stored by SelectedIndex, so the file holds a position in the list
            ' rather than its text, and -1 is written when nothing is selected.
            IARRP = cboIARRP.SelectedIndex
            textWriter.WriteElementString("IARRP", IARRP)

            ISTRMP = cboISTRMP.SelectedIndex
            textWriter.WriteElementString("ISTRMP", ISTRMP)

            ' TryParse reads the text with styles and curC; if the text does not parse, NUMTUB is
            ' set to 0 and 0 is written with no message to the user. The number is then formatted
            ' with invC, so the stored text does not depend on the culture used for input.
            Double.TryParse(txtNUMTUB.Text, styles, curC, NUMTUB)
            textWriter.WriteElementString("NUMTUB", NUMTUB.ToString(invC))

            Double.TryParse(txtDYKST.Text, styles, curC, DYKST)
            textWriter.WriteElementString("DYKST", DYKST.ToString(invC))

            IGOIN = cboIGOIN.SelectedIndex
            textWriter.WriteElementString("IGOIN", IGOIN)

            ' Adding 1 turns the zero-based list position into a one-based count, so the third
            ' entry gives 3; with no selection the result is 0, which later skips the layer
            ' arrays.
            ILAYER = cboLayers.SelectedIndex + 1
            textWriter.WriteElementString("ILAYER", ILAYER)

            Double.TryParse(txtNX.Text, styles, curC, NX)
            textWriter.WriteElementString("NX", NX.ToString(invC))

            Double.TryParse(txtVANIS.Text, styles, curC, VANIS)
            textWriter.WriteElementString("VANIS", VANIS.ToString(invC))

            Double.TryParse(txtVKZKH.Text, styles, curC, VKZKH)
            textWriter.WriteElementString("VKZKH", VKZKH.ToString(invC))

            IPAT9V = cboIPAT9V.SelectedIndex
            textWriter.WriteElementString("IPAT9V", IPAT9V)

            Double.TryParse(txtArea.Text, styles, curC, AREA)
            textWriter.WriteElementString("AREA", AREA.ToString(invC))

            ' The area value and the list position of its unit are kept as separate elements, so
            ' AREA alone does not say which unit it is in.
            AreaUnits = cboArea.SelectedIndex
            textWriter.WriteElementString("AreaUnits", AreaUnits)

            Double.TryParse(txtVDW100.Text, styles, curC, VDW100)
            textWriter.WriteElementString("VDW100", VDW100.ToString(invC))

            Double.TryParse(txtVDBWLS.Text, styles, curC, VDBWLS)
            textWriter.WriteElementString("VDBWLS", VDBWLS.ToString(invC))

            Double.TryParse(txtVCONEC.Text, styles, curC, VCONEC)
            textWriter.WriteElementString("VCONEC", VCONEC.ToString(invC))

            Double.TryParse(txtVRATE.Text, styles, curC, VRATE)
            textWriter.WriteElementString("VRATE", VRATE.ToString(invC))

            Double.TryParse(txtVRATE1.Text, styles, curC, VRATE1)
            textWriter.WriteElementString("VRATE1", VRATE1.ToString(invC))

            Double.TryParse(txtVCUT.Text, styles, curC, VCUT)
            textWriter.WriteElementString("VCUT", VCUT.ToString(invC))

            Double.TryParse(txtCUTMAX.Text, styles, curC, CUTMAX)
            textWriter.WriteElementString("CUTMAX", CUTMAX.ToString(invC))

            Double.TryParse(txtDTMAX.Text, styles, curC, DTMAX)
            textWriter.WriteElementString("DTMAX", DTMAX.ToString(invC))

            Double.TryParse(txtVCROC.Text, styles, curC, VCROC)
            textWriter.WriteElementString("VCROC", VCROC.ToString(invC))

            Double.TryParse(txtVREFP.Text, styles, curC, VREFP)
            textWriter.WriteElementString("VREFP", VREFP.ToString(invC))

            Double.TryParse(txtVRESP.Text, styles, curC, VRESP)
            textWriter.WriteElementString("VRESP", VRESP.ToString(invC))

            Double.TryParse(txtVTOP.Text, styles, curC, VTOP)
            textWriter.WriteElementString("VTOP", VTOP.ToString(invC))
            Double.TryParse(txtVTEMP.Text, styles, curC, VTEMP)
            textWriter.WriteElementString("VTEMP", VTEMP.ToString(invC))

            Double.TryParse(txtDENWST.Text, styles, curC, DENWST)
            textWriter.WriteElementString("DENWST", DENWST.ToString(invC))

            Double.TryParse(txtBWI.Text, styles, curC, BWI)
            textWriter.WriteElementString("BWI", BWI.ToString(invC))

            Double.TryParse(txtCMPWTR.Text, styles, curC, CMPWTR)
            textWriter.WriteElementString("CMPWTR", CMPWTR.ToString(invC))

            Double.TryParse(txtVISWTR.Text, styles, curC, VISWTR)
            textWriter.WriteElementString("VISWTR", VISWTR.ToString(invC))

            Double.TryParse(txtSGGV.Text, styles, curC, SGGV)
            textWriter.WriteElementString("SGGV", SGGV.ToString(invC))

            Double.TryParse(txtAPI.Text, styles, curC, APIV)
            textWriter.WriteElementString("APIV", APIV.ToString(invC))

            Double.TryParse(txtBOI.Text, styles, curC, BOI)
            textWriter.WriteElementString("BOI", BOI.ToString(invC))

            Double.TryParse(txtCMPOIL.Text, styles, curC, CMPOIL)
            textWriter.WriteElementString("CMPOIL", CMPOIL.ToString(invC))

            Double.TryParse(txtVISOIL.Text, styles, curC, VISOIL)
            textWriter.WriteElementString("VISOIL", VISOIL.ToString(invC))

            Double.TryParse(txtGORV.Text, styles, curC, GORV)
            textWriter.WriteElementString("GORV", GORV.ToString(invC))

            Double.TryParse(txtVSWC.Text, styles, curC, VSWC)
            textWriter.WriteElementString("VSWC", VSWC.ToString(invC))

            Double.TryParse(txtVSORW.Text, styles, curC, VSORW)
            textWriter.WriteElementString("VSORW", VSORW.ToString(invC))

            Double.TryParse(txtXKROE.Text, styles, curC, VXKROE)
            textWriter.WriteElementString("VXKROE", VXKROE.ToString(invC))

            Double.TryParse(txtXKRWE.Text, styles, curC, VXKRWE)
            textWriter.WriteElementString("VXKRWE", VXKRWE.ToString(invC))

            Double.TryParse(txtVXNO.Text, styles, curC, VXNO)
            textWriter.WriteElementString("VXNO", VXNO.ToString(invC))

            Double.TryParse(txtVXNW.Text, styles, curC, VXNW)
            textWriter.WriteElementString("VXNW", VXNW.ToString(invC))

            Double.TryParse(txtSOI.Text, styles, curC, SOI)
            textWriter.WriteElementString("SOI", SOI.ToString(invC))

            ' IDYST uses the same +1 offset as ILAYER, so no selection yields 0.
            IDYST = cboLayerCalc.SelectedIndex + 1
            textWriter.WriteElementString("IDYST", IDYST)

            'add the array values to file
            'using a temp variable to avoid multiple comma issue
            Dim strNet, strPhi, strKx As String

            Dim J As Integer
            ' The layer arrays are read from index 1 up to ILAYER, so VH1, VPHI and VKX must each
            ' reach at least index ILAYER; index 0 is not used here.
            If ILAYER > 0 Then
                For J = 1 To ILAYER
                    ' Entries are joined with commas and no trailing comma: with ILAYER = 3 and
                    ' thicknesses 10, 20, 30 the first pass gives "10,", the middle pass "10,20,"
                    ' and the last "10,20,30". When ILAYER = 1 only the last branch runs, and
                    ' appending to the still-empty string gives just "10".
                    If J = 1 And J < ILAYER Then
                        strNet = VH1(J).ToString(invC) & ","
                        strPhi = VPHI(J).ToString(invC) & ","
                        strKx = VKX(J).ToString(invC) & ","
                    ElseIf J > 1 And J < ILAYER Then
                        strNet = strNet & VH1(J).ToString(invC) & ","
                        strPhi = strPhi & VPHI(J).ToString(invC) & ","
                        strKx = strKx & VKX(J).ToString(invC) & ","
                    ElseIf J = ILAYER Then
                        strNet = strNet & VH1(J).ToString(invC)
                        strPhi = strPhi & VPHI(J).ToString(invC)
                        strKx = strKx & VKX(J).ToString(invC)
                    End If
                Next
                ' These three elements are written only when at least one layer exists; with
                ' ILAYER = 0 they are absent from the file.
                textWriter.WriteElementString("ThicknessString", strNet)
                textWriter.WriteElementString("PoroString", strPhi)
                textWriter.WriteElementString("PermString", strKx)
            End If

            'add the uq dates
            If dtSStartDate.Text.Length > 0 Then
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                textWriter.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If

            ' CalcFrequency is the position in lstFrequency, -1 when nothing is selected.
            CalcFrequency = lstFrequency.SelectedIndex
            textWriter.WriteElementString("CalcFrequency", CalcFrequency)

            ' Closes the Infill_Data root, so it must follow every child element, including the
            ' optional layer and date elements.
            textWriter.WriteEndElement()

            textWriter.Close()
            Me.Text = APP_NAME & " [" & FileTitle(file_name) & "]"

        Catch ex As Exception
            ' An exception raised while writing is only shown as its message and not rethrown, so
            ' the caller cannot tell whether the save succeeded, the caption keeps its old name,
            ' and the file may hold only the elements written before the error.
            MsgBox(ex.Message)
        Finally
            textWriter.Close()
        End Try

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnScreen_Click(sender As Object, e As EventArgs) Handles btnScreen.Click
        ' The image is taken from this form's window handle and placed on the clipboard with copy
        ' set to True, so it stays available after the application exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub frmInfill_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' sbcProgressBar can be Nothing when a Resize fires, so it is resized only once it exists.
        If Not sbcProgressBar Is Nothing Then sbcProgressBar.Resize()
    End Sub

    ''' <summary>
    ''' Applies the shared appearance fields to the given chart, which must have a ChartArea and a
    ''' Legend both named "Default", since each lookup by that name throws if the item is missing.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As DataVisualization.Charting.Chart)
        With ChartName
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType
            ' With Transparent set, the plot area and legend drop their colors and gradient so the
            ' chart's own background gradient shows through; otherwise they take the ChartChart
            ' colors and gradient.
            If Transparent = True Then
                .ChartAreas("Default").BackColor = Color.Transparent
                .ChartAreas("Default").BackSecondaryColor = Color.Transparent
                .ChartAreas("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Default").BackColor = Color.Transparent
                .Legends("Default").BackSecondaryColor = Color.Transparent
                .Legends("Default").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("Default").BackColor = ChartChartBackColor
                .ChartAreas("Default").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("Default").BackGradientStyle = ChartChartBackGradientType
                .Legends("Default").BackColor = ChartChartBackColor
                .Legends("Default").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Default").BackGradientStyle = ChartChartBackGradientType
            End If

            .ChartAreas("Default").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("Default").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("Default").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("Default").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("Default").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("Default").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("Default").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("Default").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("Default").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("Default").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("Default").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("Default").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("Default").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("Default").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("Default").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ' Each font property gets its own Font built from AxisFont and AxisFontSize.
            .ChartAreas("Default").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("Default").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            .ChartAreas("Default").ShadowOffset = ChartShadowOffset

            .Legends("Default").ShadowOffset = ChartShadowOffset
            .Legends("Default").BorderColor = Color.Black
            .Legends("Default").BorderWidth = 1
            .Legends("Default").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Default").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Default").IsEquallySpacedItems = True
            .Legends("Default").IsTextAutoFit = False
            .Legends("Default").Position.Auto = True
            ' The string settings are compared exactly; any value other than "Row" or "Column"
            ' gives a table legend, and the docking and alignment tests below fall back to Right
            ' and Far in the same way.
            If LegendType = "Row" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            If LegendDock = "Top" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Default").Docking = DataVisualization.Charting.Docking.Right
            End If
            If LegendAlign = "Near" Then
                .Legends("Default").Alignment = StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Default").Alignment = StringAlignment.Center
            Else
                .Legends("Default").Alignment = StringAlignment.Far
            End If

            ' An InsideChartArea of "Default" draws the legend over the plot area; the empty name
            ' leaves it outside, placed by the docking set above.
            If LegendPlace = "Inside" Then
                .Legends("Default").InsideChartArea = "Default"
            Else
                .Legends("Default").InsideChartArea = ""
            End If

            .ChartAreas("Default").Position.Auto = True
            .ChartAreas("Default").InnerPlotPosition.Auto = True

            ' These start-from-zero and margin settings apply to every chart passed in;
            ' InitChartPrediction overrides some of them for the prediction chart.
            .ChartAreas("Default").AxisX.IsStartedFromZero = True
            .ChartAreas("Default").AxisY.IsStartedFromZero = True

            .ChartAreas("Default").AxisX.IsMarginVisible = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub

    ''' <summary>
    ''' Sets up the prediction chart as a monthly time series with rates on the primary Y axis and
    ''' cumulative values on the secondary one. It should run after InitChartSettings on
    ''' ChartPrediction, because that method sets AxisX to start from zero and may choose a non-row
    ''' legend, both of which this method reverses.
    ''' </summary>
    Private Sub InitChartPrediction()
        With ChartPrediction
            ' Asks the chart to round each axis minimum and maximum to rounder values.
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            ' The X axis and the cumulative Y2 axis follow their data range, while the rate axis
            ' keeps a zero baseline.
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = True
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False
            ' Labels show abbreviated month and year, and grid lines and tick marks are spaced in
            ' whole months.
            .ChartAreas("Default").AxisX.LabelStyle.Format = "MMM-yyyy"
            .ChartAreas("Default").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .ChartAreas("Default").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
            .Legends("Default").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            .ChartAreas("Default").AxisY.Title = "Production / Injection Rate"
            .ChartAreas("Default").AxisY2.Title = "Cumulative"
        End With
        ' Series colors and styling are copied from My.Settings into form fields on each call, so
        ' each call picks up the values currently saved in the settings.
        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorLiquidRate = My.Settings.ColorLiquidRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorCum = My.Settings.ColorCum
        SeriesBackGradientType = My.Settings.SeriesBackGradientType
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub

End Class
