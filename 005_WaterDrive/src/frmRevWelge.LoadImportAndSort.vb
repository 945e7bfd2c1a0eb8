Imports System.Globalization
Imports System.IO

Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form

#Region " Form Load Events & Windows Code "

    ''' <summary>
    ''' Runs once when the form loads, in a fixed order: the saved unit choice, the selector lists,
    ''' and the chart marker, colour and display values from My.Settings come first, then chart
    ''' setup, unit conversion, grid setup, tooltips and the visual theme. Every field that chart or
    ''' grid setup might read is filled before the first InitChartSettings call.
    ''' </summary>
    Private Sub frmRevWelge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' AppUnits is set before the selector changes. So when setting SelectedIndex raises
        ' cboAppUnits_SelectedIndexChanged, that handler's AppUnits check sees the same system
        ' already chosen and skips RWelgeUnits. The conversion then runs once, at the RWelgeUnits
        ' call further down.
        AppUnits = My.Settings.AppUnits

        ' Only these two unit names set the selector; any other stored value leaves it at its
        ' designer default.
        If AppUnits = "Metric" Then
            ' Index 1 is Metric and index 0 is Oilfield, the same mapping that
            ' cboAppUnits_SelectedIndexChanged uses when the user changes the selection.
            cboAppUnits.SelectedIndex = 1
        ElseIf AppUnits = "Oilfield" Then
            cboAppUnits.SelectedIndex = 0
        End If

        ' Each item's position is its SelectedIndex, so inserting or reordering items changes what
        ' index 0 means.
        With cboWYaxis
            .Items.Add("fwe")
            .Items.Add("fws")
            .SelectedIndex = 0
        End With

        With cboWXaxis
            .Items.Add("Swe")
            .Items.Add("Npd")
            .Items.Add("Ed")
            .SelectedIndex = 0
        End With

        ' btnPDF_Click prints lstFrequency.Text as the frequency value in the report, so renaming
        ' one of these entries also changes the report text.
        With lstFrequency
            .Items.Add("Monthly")
            .Items.Add("Semi-Annually")
            .Items.Add("Annually")
            .SelectedIndex = 0
        End With

        ' btnPDF_Click sets this selector to 0, 1, 2 and 3 in turn and captures ChartPrediction
        ' after each, so these four entries decide the four prediction chart pages. A fifth entry
        ' would get no report page.
        With cboPredictionChart
            .Items.Add("Oil Production")
            .Items.Add("Water Production")
            .Items.Add("Liquids Production")
            .Items.Add("Water Injection")
            .SelectedIndex = 0
        End With

        m_MruList = New MruList("WaterDrive Reverse Welge", btnRecentFile, 10)

#Region "Chart Markers"
        ' Marker settings are copied into form fields here, ahead of InitChartSettings and the
        ' three InitChart calls below, so chart setup finds them already filled.
        MarkerSize = My.Settings.MarkerSize

        SelectMarkerCapacity = My.Settings.MarkerCapacity
        SelectMarkerHRate = My.Settings.MarkerHRate
        SelectMarkerPRate = My.Settings.MarkerPRate

        SelectMarkerHOilRate = My.Settings.MarkerHOilRate
        SelectMarkerHLiquidRate = My.Settings.MarkerHliquidRate
        SelectMarkerHWatercut = My.Settings.MarkerHWatercut

        SelectMarkerPOilRate = My.Settings.MarkerPOilRate
        SelectMarkerPLiquidRate = My.Settings.MarkerPLiquidRate
        SelectMarkerPWatercut = My.Settings.MarkerPWatercut

        SelectMarkerOilRate = My.Settings.MarkerOilRate
        SelectMarkerWaterRate = My.Settings.MarkerWaterRate
        SelectMarkerLiquidRate = My.Settings.MarkerLiquidRate
        SelectMarkerWatInjRate = My.Settings.MarkerWatInjRate
        ' The W watercut field reads the setting named MarkerWatercut, with no W in it. The colour
        ' at SelectColorWWatercut pairs with ColorWatercut the same way, so a settings rename has
        ' to follow these exact names.
        SelectMarkerWWatercut = My.Settings.MarkerWatercut

        SelectMarkerOilCum = My.Settings.MarkerOilCum
        SelectMarkerWaterCum = My.Settings.MarkerWaterCum
        SelectMarkerLiquidCum = My.Settings.MarkerLiquidCum
        SelectMarkerWatInjCum = My.Settings.MarkerWatInjCum

#End Region

#Region "Chart Colors"
        SelectColorHOilRate = My.Settings.ColorHOilRate
        SelectColorHLiquidRate = My.Settings.ColorHLiquidRate
        SelectColorHWatercut = My.Settings.ColorHWatercut

        SelectColorPOilRate = My.Settings.ColorPOilRate
        SelectColorPLiquidRate = My.Settings.ColorPLiquidRate
        SelectColorPWatercut = My.Settings.ColorPWatercut

        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorLiquidRate = My.Settings.ColorLiquidRate
        SelectColorWatInjRate = My.Settings.ColorWatInjRate
        SelectColorWWatercut = My.Settings.ColorWatercut

        SelectColorOilCum = My.Settings.ColorOilCum
        SelectColorWaterCum = My.Settings.ColorWaterCum
        SelectColorLiquidCum = My.Settings.ColorLiquidCum
        SelectColorWatInjCum = My.Settings.ColorWatInjCum

        SelectColorCapacity = My.Settings.ColorCapacity
        SelectColorHRate = My.Settings.ColorHRate
        SelectColorPRate = My.Settings.ColorPRate

        SeriesShadowOffset = My.Settings.SeriesShadowOffset
#End Region

        'Buttons
        DispHOilRate = My.Settings.DispHOilRate
        ' Eleven display flags are read, one for each toolbar button set below; a flag and its
        ' button share the name part after Disp or btn.
        DispHLiquidRate = My.Settings.DispHLiquidRate
        DispHWatercut = My.Settings.DispHWatercut

        DispPOilRate = My.Settings.DispPOilRate
        DispPLiquidRate = My.Settings.DispPLiquidRate
        DispPWatercut = My.Settings.DispPWatercut

        DispWOilRate = My.Settings.DispWOilRate
        DispWLiquidRate = My.Settings.DispWLiquidRate
        DispWWatercut = My.Settings.DispWWatercut

        DispHRate = My.Settings.DispHRate
        DispPRate = My.Settings.DispPRate

        ' Each toolbar button mirrors its saved display flag, so the charts open with the series
        ' shown last time.
        If DispHOilRate = True Then
            btnHOilRate.Checked = True
        Else
            btnHOilRate.Checked = False
        End If

        ' This block, like each of the others, amounts to assigning the flag straight to Checked,
        ' e.g. btnHLiquidRate.Checked = DispHLiquidRate.
        If DispHLiquidRate = True Then
            btnHLiquidRate.Checked = True
        Else
            btnHLiquidRate.Checked = False
        End If

        If DispHWatercut = True Then
            btnHWatercut.Checked = True
        Else
            btnHWatercut.Checked = False
        End If

        If DispPOilRate = True Then
            btnPOilRate.Checked = True
        Else
            btnPOilRate.Checked = False
        End If

        If DispPLiquidRate = True Then
            btnPLiquidRate.Checked = True
        Else
            btnPLiquidRate.Checked = False
        End If

        If DispPWatercut = True Then
            btnPWatercut.Checked = True
        Else
            btnPWatercut.Checked = False
        End If

        If DispWOilRate = True Then
            btnWOilRate.Checked = True
        Else
            btnWOilRate.Checked = False
        End If

        If DispWLiquidRate = True Then
            btnWLiquidRate.Checked = True
        Else
            btnWLiquidRate.Checked = False
        End If

        If DispWWatercut = True Then
            btnWWatercut.Checked = True
        Else
            btnWWatercut.Checked = False
        End If

        If DispHRate = True Then
            btnHRate.Checked = True
        Else
            btnHRate.Checked = False
        End If

        If DispPRate = True Then
            btnPRate.Checked = True
        Else
            btnPRate.Checked = False
        End If

        ' Shared chart settings go on all three charts before each chart's own setup runs.
        InitChartSettings(chartMain)
        InitChartSettings(chartRates)
        InitChartSettings(ChartPrediction)
        ' Each chart's own setup runs after all three charts have had the shared pass, so any
        ' property set in both places keeps the chart-specific value.
        InitChartMain()
        InitChartRates()
        InitChartPrediction()

        ' Units are applied before the grids are built.
        RWelgeUnits(AppUnits)
        ' The three grid setup calls run after RWelgeUnits. btnPDF_Click later reads column
        ' captions, and rows from 1 onward, from GridHistory, GridPrediction and gridFacCon.
        Init_GridHistory()
        Init_GridPrediction()
        Init_GridFacCon()

        ' Each tooltip header is copied from its label's Text at this moment, after RWelgeUnits
        ' has run. A later change to a label's Text does not update the header.
        With SuperTooltip1
            ' All six tooltips pass an empty second argument and the same colour value cast from
            ' the integer 18; only the label and the body text differ.
            .SetSuperTooltip(lblBoi, New DevComponents.DotNetBar.SuperTooltipInfo(lblBoi.Text, "", "Input Initial Oil Formation Volume Factor", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
            .SetSuperTooltip(lblBo, New DevComponents.DotNetBar.SuperTooltipInfo(lblBo.Text, "", "Input Current Oil Formation Volume Factor", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
            .SetSuperTooltip(lblBw, New DevComponents.DotNetBar.SuperTooltipInfo(lblBw.Text, "", "Input Water Formation Volume Factor", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
            .SetSuperTooltip(lblSwc, New DevComponents.DotNetBar.SuperTooltipInfo(lblSwc.Text, "", "Input Connate [Initial] Water Saturation", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
            .SetSuperTooltip(lblSor, New DevComponents.DotNetBar.SuperTooltipInfo(lblSor.Text, "", "Input Residual Oil Saturation", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
            .SetSuperTooltip(lblSTOOIP, New DevComponents.DotNetBar.SuperTooltipInfo(lblSTOOIP.Text, "", "Input Stock Tank Oil Originally In Place [STOOIP]", Nothing, Nothing, CType(18, DevComponents.DotNetBar.eTooltipColor)))
        End With
        ' Run Visual Style and color code
        If _Shared.myVisualStyle = "Office2007Blue" Then
            ' Each of the seven branches sets the DotNetBar style and the same five FlexGrids to
            ' one theme. A new grid needs a line in every branch.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Blue
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        ElseIf _Shared.myVisualStyle = "Office2007Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Silver
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        ElseIf _Shared.myVisualStyle = "Office2007Black" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2007Black
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Black
        ElseIf _Shared.myVisualStyle = "Office2010Blue" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Blue
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        ElseIf _Shared.myVisualStyle = "Office2010Silver" Then
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Silver
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        ElseIf _Shared.myVisualStyle = "Office2010Black" Then
            ' Matching is by exact string. A value equal to none of the seven names leaves both
            ' the DotNetBar style and all five grids as they were.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Office2010Black
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Black
        ElseIf _Shared.myVisualStyle = "Windows7" Then
            ' The FlexGrid offers no Windows7 style, so under the Windows7 theme the grids take
            ' Office2010Blue.
            DevComponents.DotNetBar.StyleManager.Style = DevComponents.DotNetBar.eStyle.Windows7Blue
            GridHistory.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridHistoryCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            GridPrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridPredictionCalc.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            gridWelgePrediction.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        End If
        ' The cursor is reset last, after all setup above has finished.
        Me.Cursor = Cursors.Default

    End Sub

#End Region

    ''' <summary>
    ''' Imports a user-chosen history CSV into HistMonth, HistOilVolume, HistWaterVolume and
    ''' HistWIVolume from slot 1 upward, then displays it with Grid_History. A line is accepted only
    ''' when it splits into exactly four fields and its first field passes IsDate. Headers, blank
    ''' lines and rows with other field counts are skipped without notice. Values left from an
    ''' earlier import beyond the new row count stay in the arrays, outside NoHistoryPoints.
    ''' </summary>
    Private Sub btnImportCSVH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSVH.Click

        Dim inTextFile As StreamReader = Nothing
        Dim str As String
        ' Rows are stored from index 1 upward; index 0 is left for the arrays' baseline slot.
        Dim i As Integer = 1
        ' The en-US culture makes '.' the decimal point and ',' the thousands separator. Because
        ' lines are split on commas first, a value written as 1,500 becomes two fields; the line
        ' then has five fields and is skipped.
        Dim iFormat As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim Ln As Object()
        ' Currency symbols and parentheses are not allowed. A field such as "(5)" or "abc" makes
        ' Double.Parse throw, which ends the whole import in the Catch. Rows stored before that
        ' point stay in the arrays, and NoHistoryPoints already counts them.
        Dim s As NumberStyles = NumberStyles.AllowLeadingWhite Or _
                                NumberStyles.AllowTrailingWhite Or _
                                NumberStyles.AllowLeadingSign Or _
                                NumberStyles.AllowTrailingSign Or _
                                NumberStyles.AllowDecimalPoint Or _
                                NumberStyles.AllowThousands Or _
                                NumberStyles.AllowExponent

        Try
            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                ' The same dialog serves btnImportCSVP_Click, so the file name is cleared each
                ' time instead of showing the last file picked.
                .FileName = ""
                .Title = "Select a Production History File to import"
                .ValidateNames = True
                ' Nothing is read or changed unless the user confirms a file.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' OpenFile opens the chosen file for reading. The StreamReader takes over that
                    ' stream, so closing the reader in Finally also releases the file.
                    inTextFile = New StreamReader(.OpenFile)
                    ' Reading starts from the first byte so the header check below sees every
                    ' line.
                    inTextFile.BaseStream.Seek(0, SeekOrigin.Begin)

                    ' Peek returns -1 at end of stream, so every line, including a last one
                    ' without a line break, is read.
                    Do While inTextFile.Peek() >= 0
                        ' ReadLine drops the line ending, whether CR, LF or CR LF, so the last
                        ' field carries no line-break characters into Double.Parse.
                        str = inTextFile.ReadLine()
                        ' Split gives at least one element even for an empty line, so the
                        ' non-short-circuit And in the test below can read Ln(0) without going out
                        ' of range. Quotes are not handled: a quoted field containing a comma
                        ' splits in two. Ln is an Object array, so the later string comparisons
                        ' and parses convert its elements late-bound.
                        Ln = str.Split(New Char() {","c})
                        '
                        ' Date,Oil-Rate,Water-Rate,Water-Injection-Rate
                        '
                        If Ln.Length = 4 And IsDate(Ln(0)) Then
                            ' Dates in d/M/yyyy form are read as day/month/year; any other date
                            ' that IsDate accepted is read the way the current culture reads it.
                            If Not DateTime.TryParseExact(CStr(Ln(0)), "d/M/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, HistMonth(i)) Then
                                ' When TryParseExact fails it has already written
                                ' DateTime.MinValue into the slot; this CDate result replaces it.
                                ' Because CDate follows the current culture, the same text can
                                ' give different months on machines with different regional
                                ' settings.
                                HistMonth(i) = CDate(Ln(0))
                            End If
                            If Ln(0) <> "" Then
                                HistMonth(i) = FindSOCM(HistMonth(i)) 'Set to start of current month
                            End If
                            ' An empty field stores zero in that slot.
                            If Ln(1) <> "" Then
                                ' The en-US provider sets the decimal and thousands separators.
                                ' The styles allow signs on either side and an exponent,
                                ' e.g. "1.5E3" gives 1500.
                                HistOilVolume(i) = Double.Parse(Ln(1), s, iFormat)
                            Else
                                HistOilVolume(i) = 0.0
                            End If
                            If Ln(2) <> "" Then
                                HistWaterVolume(i) = Double.Parse(Ln(2), s, iFormat)
                            Else
                                HistWaterVolume(i) = 0.0
                            End If
                            If Ln(3) <> "" Then
                                HistWIVolume(i) = Double.Parse(Ln(3), s, iFormat)
                            Else
                                HistWIVolume(i) = 0.0
                            End If
                            ' The count tracks the last accepted row. If no line is accepted,
                            ' NoHistoryPoints keeps its value from before.
                            NoHistoryPoints = i
                            ' i advances only for accepted lines, so skipped lines leave no holes
                            ' and the rows fill slots 1 to NoHistoryPoints. A file with more
                            ' accepted rows than the arrays hold throws IndexOutOfRangeException
                            ' into the Catch.
                            i = i + 1
                        End If
                    Loop

                    ' Runs only after the whole file has been read; an exception skips the grid
                    ' refresh.
                    Grid_History(NoHistoryPoints)
                    TabChange_GridHistory()
                End If
            End With
        Catch ex As Exception
            ' Parse failures, array overruns and read errors all end here. The message box takes
            ' the form's caption as its title, and the import stops at the failing line.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' The reader is closed on both success and failure; it stays Nothing when the dialog
            ' is cancelled.
            If Not (inTextFile Is Nothing) Then
                inTextFile.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Follows the history import pattern, but for a prediction file with seven fields: a date,
    ''' three rates and three cumulative volumes, stored into the Pred arrays. Unlike the history
    ''' import, rows are sorted by month after reading, and cumulative slot 0 is zeroed before
    ''' Grid_Prediction shows them.
    ''' </summary>
    Private Sub btnImportCSVP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSVP.Click

        Dim inTextFile As StreamReader = Nothing
        Dim str As String
        ' Rows are stored from index 1; SortPrediction and the zeroing below rely on slot 0
        ' sitting outside the data.
        Dim i As Integer = 1
        ' Parsing matches the history import. With seven comma-separated fields, a thousands
        ' separator inside any value pushes the count past seven and the line is skipped.
        Dim iFormat As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim Ln As Object()
        Dim s As NumberStyles = NumberStyles.AllowLeadingWhite Or _
                                NumberStyles.AllowTrailingWhite Or _
                                NumberStyles.AllowLeadingSign Or _
                                NumberStyles.AllowTrailingSign Or _
                                NumberStyles.AllowDecimalPoint Or _
                                NumberStyles.AllowThousands Or _
                                NumberStyles.AllowExponent

        Try
            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select a Production Prediction File to import"
                .ValidateNames = True
                ' Cancelling leaves the Pred arrays, NoPredictionPoints and the grid as they were.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    inTextFile = New StreamReader(.OpenFile)
                    inTextFile.BaseStream.Seek(0, SeekOrigin.Begin)

                    ' Peek() > -1 is the same end-of-stream test that the history import writes as
                    ' >= 0.
                    Do While inTextFile.Peek() > -1
                        str = inTextFile.ReadLine()
                        Ln = str.Split(New Char() {","c})
                        '
                        ' Date,Oil-Rate,Water-Rate,Water-Injection-Rate,Cum-Oil-Volume,Cum-Water-Volume,Cum-Water-Injection-Volume
                        '
                        If Ln.Length = 7 And IsDate(Ln(0)) Then
                            ' Dates in d/M/yyyy form are read as day/month/year; any other date
                            ' that IsDate accepted is read the way the current culture reads it.
                            If Not DateTime.TryParseExact(CStr(Ln(0)), "d/M/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, PredMonth(i)) Then
                                ' As in the history import, a failed exact parse leaves
                                ' DateTime.MinValue in PredMonth(i) until this CDate result
                                ' replaces it.
                                PredMonth(i) = CDate(Ln(0))
                            End If
                            If Ln(0) <> "" Then
                                PredMonth(i) = FindSOCM(PredMonth(i)) 'Set to start of current month
                            End If
                            ' An empty field stores zero in that slot.
                            If Ln(1) <> "" Then
                                PredOilRate(i) = Double.Parse(Ln(1), s, iFormat)
                            Else
                                PredOilRate(i) = 0.0
                            End If
                            If Ln(2) <> "" Then
                                PredWaterRate(i) = Double.Parse(Ln(2), s, iFormat)
                            Else
                                PredWaterRate(i) = 0.0
                            End If
                            If Ln(3) <> "" Then
                                PredWIRate(i) = Double.Parse(Ln(3), s, iFormat)
                            Else
                                PredWIRate(i) = 0.0
                            End If
                            If Ln(4) <> "" Then
                                ' Cumulative columns are stored as read. Nothing here checks them
                                ' against the rate columns or recomputes them.
                                PredCumOilVolume(i) = Double.Parse(Ln(4), s, iFormat)
                            Else
                                PredCumOilVolume(i) = 0.0
                            End If
                            If Ln(5) <> "" Then
                                PredCumWaterVolume(i) = Double.Parse(Ln(5), s, iFormat)
                            Else
                                PredCumWaterVolume(i) = 0.0
                            End If
                            If Ln(6) <> "" Then
                                PredCumWIVolume(i) = Double.Parse(Ln(6), s, iFormat)
                            Else
                                PredCumWIVolume(i) = 0.0
                            End If
                            ' If no line is accepted, NoPredictionPoints keeps its earlier value
                            ' and the old rows are sorted and shown again.
                            NoPredictionPoints = i
                            ' Only accepted lines advance i, so the sort below gets a packed range
                            ' from 1 to NoPredictionPoints.
                            i = i + 1
                        End If
                    Loop
                    ' Prediction rows are sorted by month before display; history rows are shown
                    ' in file order.
                    SortPrediction(NoPredictionPoints, _
                                   PredMonth, _
                                   PredOilRate, _
                                   PredWaterRate, _
                                   PredWIRate, _
                                   PredCumOilVolume, _
                                   PredCumWaterVolume, _
                                   PredCumWIVolume)

                    ' The sort only touches slots 1 to n, so slot 0 is set afterwards as a zero
                    ' cumulative baseline ahead of the first dated row.
                    PredCumOilVolume(0) = 0.0
                    PredCumWaterVolume(0) = 0.0
                    PredCumWIVolume(0) = 0.0

                    ' The grid is refreshed only after the sort and the slot 0 reset, so it shows
                    ' the rows in month order.
                    Grid_Prediction(NoPredictionPoints)

                End If
            End With
        Catch ex As Exception
            ' An exception while parsing or sorting lands here, before slot 0 is zeroed and before
            ' Grid_Prediction runs. The grid keeps the previous rows while the arrays may already
            ' hold part of the new file.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            If Not (inTextFile Is Nothing) Then
                inTextFile.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Sorts the history arrays by month in AR, and ByRef would let it replace them, though only
    ''' elements change. Example with months M3, M1, M2 in slots 1 to 3: at j = 2, M3 shifts up and
    ''' M1 goes to slot 1; at j = 3, M3 shifts to slot 3, the scan stops at M1, and M2 goes to slot
    ''' 2, giving M1, M2, M3. Already ordered rows cost one comparison each. An n above the arrays'
    ''' upper bound throws.
    ''' </summary>
    Private Sub SortHistory(ByVal n As Integer, _
                        ByRef AR() As DateTime, _
                        ByRef BR() As Double, _
                        ByRef CR() As Double, _
                        ByRef DR() As Double)
        Dim i As Integer
        Dim j As Integer
        Dim AA As DateTime
        Dim BB As Double
        Dim CC As Double
        Dim DD As Double
        Dim UA As Double
        ' Insertion sort over slots 1 to n of parallel arrays, ordered by date in AR; every other
        ' array is moved in step so each row stays together. Slot 0 is not sorted, and n = 0
        ' leaves the arrays untouched.
        For j = 1 To n
            AA = AR(j)
            BB = BR(j)
            CC = CR(j)
            DD = DR(j)
            i = j - 1
            ' The scan stops at slot 1, so slot 0 is never compared or shifted inside the loop.
            ' When every earlier date is later than AA, the loop ends with i = 0 and AA lands in
            ' slot 1.
            Do While i >= 1
                ' Stopping on an equal date keeps rows with the same date in their file order, so
                ' the sort is stable.
                If DateTime.Compare(AR(i), AA) <= 0 Then GoTo 10
                ' Each shift copies slot i into i + 1, reaching at most slot j, where AA was taken
                ' from, so no row above j is overwritten.
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)
                DR(i + 1) = DR(i)
                i = i - 1
            Loop
10:         If DateTime.Compare(AR(i), AA) > 0 Then i = 0
            ' The saved row goes into the gap just above the last date that is not later than AA.
            AR(i + 1) = AA
            BR(i + 1) = BB
            CR(i + 1) = CC
            DR(i + 1) = DD
        Next
        Exit Sub
    End Sub
    ''' <summary>
    ''' Called by btnImportCSVP_Click with the seven prediction arrays in file-column order, month
    ''' first. The ordering works as traced for SortHistory. Cumulative volumes move with their row
    ''' and are not recomputed after the reorder.
    ''' </summary>
    Private Sub SortPrediction(ByVal n As Integer, _
                        ByRef AR() As DateTime, _
                        ByRef BR() As Double, _
                        ByRef CR() As Double, _
                        ByRef DR() As Double, _
                        ByRef ER() As Double, _
                        ByRef FR() As Double, _
                        ByRef GR() As Double)
        Dim i As Integer
        Dim j As Integer
        Dim AA As DateTime
        Dim BB As Double
        Dim CC As Double
        Dim DD As Double
        Dim EE As Double
        Dim FF As Double
        Dim GG As Double
        Dim UA As Double
        ' Same stable insertion sort as SortHistory, carrying seven parallel arrays; slot 0 is
        ' never moved.
        For j = 1 To n
            AA = AR(j)
            BB = BR(j)
            CC = CR(j)
            DD = DR(j)
            EE = ER(j)
            FF = FR(j)
            GG = GR(j)
            i = j - 1
            Do While i >= 1
                ' Equal dates stop the shift, so prediction rows sharing a month keep their file
                ' order.
                If DateTime.Compare(AR(i), AA) <= 0 Then GoTo 10
                ' All seven arrays are shifted here and written back below in the same pattern.
                ' Leaving one out would pair that column's values with another row's month.
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)
                DR(i + 1) = DR(i)
                ER(i + 1) = ER(i)
                FR(i + 1) = FR(i)
                GR(i + 1) = GR(i)
                i = i - 1
            Loop
10:         If DateTime.Compare(AR(i), AA) > 0 Then i = 0
            AR(i + 1) = AA
            BR(i + 1) = BB
            CR(i + 1) = CC
            DR(i + 1) = DD
            ER(i + 1) = EE
            FR(i + 1) = FF
            GR(i + 1) = GG
        Next
        Exit Sub
    End Sub

End Class
