' Loads a saved reverse Welge XML file into the form and rebuilds the form's state from it. A
' single forward pass over an XmlTextReader copies scalar settings into form fields and controls,
' and keeps the comma-separated list strings in locals until the pass ends. After the pass, each
' list is split and parsed into the 1-based history, prediction, selection and data-tab arrays.
' History rates, cumulative volumes and watercuts are derived here before the grids are filled and
' btnCalculate_Click is invoked. Any exception during the load is reported to the user and drops
' the file from m_MruList, and the reader is closed in Finally.
Imports System.Globalization
Imports System.Math

Imports System.Xml

Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' The form-level arrays written below are indexed from 1 up to the counts read from the file.
    ''' They must already hold at least count plus one elements, because an index past their end
    ''' throws and ends the load in the Catch block.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)

        ' Each of these locals holds one comma-separated list copied from the file. A local stays
        ' Nothing if its element is absent, so a positive count with no matching list string fails
        ' when Split is called on it.
        Dim DateString As String
        Dim fwSelectString As String
        Dim LiquidString As String
        Dim HistoryMonthString As String
        Dim PredMonthString As String
        Dim PredOilVolumeString As String
        Dim OilVolumeString As String
        Dim PredOilRateString As String
        Dim OilString As String
        Dim SwSelectString As String
        Dim PredWaterVolumeString As String
        Dim WaterVolumeString As String
        Dim WIString As String
        Dim PredWaterRateString As String
        Dim WaterString As String
        Dim PredWIVolumeString As String
        Dim WIRateString As String
        Dim PredWIRateString As String

        'display the revive Welge text in the form's title
        Me.Text = "Reverse Welge " & "[" & FileTitle(file_name) & "]"
        'open the XML file and read the document with the XmlReader

        Dim xml_file As XmlTextReader = Nothing

        xml_file = New XmlTextReader(file_name)
        ' Skipping whitespace nodes lets the single .Read after each start tag land directly on
        ' that element's text node.
        xml_file.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver set, external references inside the file are not fetched while reading.
        xml_file.XmlResolver = Nothing

        Try

            'The main form is loaded with the values used before by the user before converting to the revive Welge 

            With xml_file

                ' Each pass of the loop examines one node, and only start tags with a known name
                ' are acted on. Inside each branch, .Read steps onto the text child whose Value is
                ' copied. Unknown elements and end tags fall through, so element order does not
                ' matter, but a repeated element overwrites the earlier value.
                Do While .Read

                    ' Only the exact strings "Oilfield" and "Metric" change cboAppUnits. Any other
                    ' text still becomes AppUnits and is passed to RWelgeUnits.
                    If .Name.Equals("Units") AndAlso .IsStartElement() Then
                        .Read()

                        AppUnits = .Value

                        If AppUnits = "Oilfield" Then
                            cboAppUnits.SelectedIndex = 0
                        ElseIf AppUnits = "Metric" Then
                            cboAppUnits.SelectedIndex = 1
                        End If

                        ' update units labels with appropriate units
                        RWelgeUnits(AppUnits)

                    ElseIf .Name.Equals("STOOIP") AndAlso .IsStartElement Then
                        .Read()

                        ' Parsing uses styles and invC, while the text box gets VB's implicit
                        ' Double-to-String conversion. A zero value leaves the text box as it was
                        ' rather than writing 0 into it.
                        STOOIP = Double.Parse(.Value, styles, invC)
                        If STOOIP <> 0.0 Then txtSTOOIP.Text = STOOIP

                    ElseIf .Name.Equals("Boi") AndAlso .IsStartElement Then
                        .Read()

                        Boi = Double.Parse(.Value, styles, invC)
                        If Boi <> 0.0 Then txtBoi.Text = Boi

                    ElseIf .Name.Equals("Bo") AndAlso .IsStartElement Then
                        .Read()

                        Bo = Double.Parse(.Value, styles, invC)
                        If Bo <> 0.0 Then txtBo.Text = Bo

                    ElseIf .Name.Equals("Bw") AndAlso .IsStartElement Then
                        .Read()

                        Bw = Double.Parse(.Value, styles, invC)
                        If Bw <> 0.0 Then txtBw.Text = Bw

                    ElseIf .Name.Equals("Swc") AndAlso .IsStartElement Then
                        .Read()

                        Swc = Double.Parse(.Value, styles, invC)
                        If Swc <> 0.0 Then txtSwc.Text = Swc
                    ElseIf .Name.Equals("Sor") AndAlso .IsStartElement Then
                        .Read()

                        Sor = Double.Parse(.Value, styles, invC)
                        If Sor <> 0.0 Then txtSor.Text = Sor


                    ElseIf .Name.Equals("NoHistoryPoints") AndAlso .IsStartElement Then
                        .Read()

                        ' CInt converts the count text, and non-numeric text throws into the Catch
                        ' block. These counts decide how many items are read from each list after
                        ' the loop.
                        NoHistoryPoints = CInt(.Value)

                    ElseIf .Name.Equals("NoPredictionPoints") AndAlso .IsStartElement Then
                        .Read()

                        NoPredictionPoints = CInt(.Value)

                    ElseIf .Name.Equals("MonthHString") AndAlso .IsStartElement Then
                        .Read()

                        ' List strings are only stored here, because the count that governs them
                        ' may appear later in the file than the list itself.
                        HistoryMonthString = .Value

                    ElseIf .Name.Equals("OilHString") AndAlso .IsStartElement Then
                        .Read()

                        OilVolumeString = .Value

                    ElseIf .Name.Equals("WaterHString") AndAlso .IsStartElement Then
                        .Read()

                        WaterVolumeString = .Value

                    ElseIf .Name.Equals("WIHString") AndAlso .IsStartElement Then
                        .Read()

                        WIRateString = .Value

                    ElseIf .Name.Equals("MonthPString") AndAlso .IsStartElement Then
                        .Read()

                        PredMonthString = .Value

                    ElseIf .Name.Equals("OilRatePString") AndAlso .IsStartElement Then
                        .Read()

                        PredOilRateString = .Value

                    ElseIf .Name.Equals("WaterRatePString") AndAlso .IsStartElement Then
                        .Read()

                        PredWaterRateString = .Value

                    ElseIf .Name.Equals("WIRatePString") AndAlso .IsStartElement Then
                        .Read()

                        PredWIRateString = .Value

                    ElseIf .Name.Equals("OilCumPString") AndAlso .IsStartElement Then
                        .Read()

                        PredOilVolumeString = .Value

                    ElseIf .Name.Equals("WaterCumPString") AndAlso .IsStartElement Then
                        .Read()

                        PredWaterVolumeString = .Value

                    ElseIf .Name.Equals("WICumPString") AndAlso .IsStartElement Then
                        .Read()

                        PredWIVolumeString = .Value
                    ElseIf .Name.Equals("SelectNumberPoints") AndAlso .IsStartElement Then
                        .Read()

                        SelectNumberPoints = CInt(.Value)

                    ElseIf .Name.Equals("SwString") AndAlso .IsStartElement Then
                        .Read()

                        SwSelectString = .Value

                    ElseIf .Name.Equals("fwString") AndAlso .IsStartElement Then
                        .Read()

                        fwSelectString = .Value

                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                        .Read()

                        Dim Test1Day As Date
                        Dim Test2Day As Date
                        ' A failed TryParseExact leaves the default Date, which equals
                        ' DateValue("#12:00:00 AM#"), so the checks below keep only a parse that
                        ' succeeded. Either "dd/MM/yyyy" or "dd MMM yyyy" is accepted, and if
                        ' neither matches, StartDate keeps its earlier value. Month names in the
                        ' second form follow the current culture. "dd/MM/yyyy" is tried as SaveData
                        ' writes it (slashes, Gregorian years), then in the current culture.
                        Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, Test1Day)
                        If Test1Day = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, Test1Day)
                        Date.TryParseExact(.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, Test2Day)
                        If Test1Day <> DateValue("#12:00:00 AM#") Then StartDate = Test1Day
                        If Test2Day <> DateValue("#12:00:00 AM#") Then StartDate = Test2Day

                        dtSStartDate.Value = StartDate

                    ElseIf .Name.Equals("EndDate") AndAlso .IsStartElement Then
                        .Read()

                        Dim Test1Day As Date
                        Dim Test2Day As Date
                        ' EndDate uses the same parse sequence as StartDate, and it likewise keeps
                        ' its earlier value when neither format matches.
                        Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, Test1Day)
                        If Test1Day = DateValue("#12:00:00 AM#") Then Date.TryParseExact(.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, Test1Day)
                        Date.TryParseExact(.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, Test2Day)
                        If Test1Day <> DateValue("#12:00:00 AM#") Then EndDate = Test1Day
                        If Test2Day <> DateValue("#12:00:00 AM#") Then EndDate = Test2Day

                        dtSEndDate.Value = EndDate

                    ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement Then
                        .Read()

                        CalcFrequency = CInt(.Value)
                        ' The list box is zero-based while the stored frequency is one-based, so a
                        ' stored 1 selects the first entry.
                        lstFrequency.SelectedIndex = CalcFrequency - 1


                        ' Data Tab changes

                    ElseIf .Name.Equals("FacConPoints") AndAlso .IsStartElement Then
                        .Read()

                        ' FacConPoints controls how many items of the data-tab lists are read
                        ' after the loop.
                        FacConPoints = CInt(.Value)

                    ElseIf .Name.Equals("DateString") AndAlso .IsStartElement() Then
                        .Read()

                        DateString = .Value

                    ElseIf .Name.Equals("OilString") AndAlso .IsStartElement Then
                        .Read()

                        OilString = .Value

                    ElseIf .Name.Equals("WaterString") AndAlso .IsStartElement Then
                        .Read()

                        WaterString = .Value

                    ElseIf .Name.Equals("LiquidString") AndAlso .IsStartElement Then
                        .Read()

                        LiquidString = .Value

                    ElseIf .Name.Equals("WaterInjString") AndAlso .IsStartElement Then
                        .Read()

                        WIString = .Value

                    End If

                Loop

            End With


            ' Each history list must hold at least NoHistoryPoints items. Item i-1 of a split list
            ' fills slot i of its array, so for example the first string fills HistMonth(1).
            If NoHistoryPoints > 0 Then
                Dim MonthVal As String() = HistoryMonthString.Split(",")

                Dim OilVolumeVal As String() = OilVolumeString.Split(",")
                Dim WaterVolumeVal As String() = WaterVolumeString.Split(",")
                Dim WIRateVal As String() = WIRateString.Split(",")

                Dim CalcMonth1 As Date()
                Dim CalcMonth2 As Date()

                ' ReDim(n) gives n+1 elements, which makes indexes 1 to NoHistoryPoints valid;
                ' slot 0 is never used.
                ReDim CalcMonth1(NoHistoryPoints)
                ReDim CalcMonth2(NoHistoryPoints)


                For i As Integer = 1 To NoHistoryPoints
                    Date.TryParseExact(MonthVal(i - 1), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    If CalcMonth1(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(MonthVal(i - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    Date.TryParseExact(MonthVal(i - 1), "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth2(i))
                    ' The "dd MMM yyyy" result is assigned last, so it wins if both formats parse.
                    ' If neither parses, HistMonth(i) keeps whatever it held before this load.
                    If CalcMonth1(i) <> DateValue("#12:00:00 AM#") Then HistMonth(i) = CalcMonth1(i)
                    If CalcMonth2(i) <> DateValue("#12:00:00 AM#") Then HistMonth(i) = CalcMonth2(i)

                    ' These are per-point volumes. Cumulative totals are not stored in the file
                    ' for history and are rebuilt in the next loop.
                    HistOilVolume(i) = Double.Parse(OilVolumeVal(i - 1), styles, invC)
                    HistWaterVolume(i) = Double.Parse(WaterVolumeVal(i - 1), styles, invC)
                    HistWIVolume(i) = Double.Parse(WIRateVal(i - 1), styles, invC)
                Next

                ' Slot 0 is the zero starting point of each running sum, so the i = 1 step needs
                ' no special case.
                HistCumOilVolume(0) = 0.0
                HistCumWaterVolume(0) = 0.0
                HistCumWIVolume(0) = 0.0

                For i As Integer = 1 To NoHistoryPoints

                    If i = 1 Then
                        ' The first point counts both ends, from FindSOCM to FindEOCM of its own
                        ' month, and each later point counts the days after the previous point's
                        ' FindEOCM up to its own. For 31 Jan and 28 Feb, DateDiff gives 28
                        ' and the count is 28.
                        HistDays(i) = DateDiff(DateInterval.Day, FindSOCM(HistMonth(i)), FindEOCM(HistMonth(i))) + 1
                    Else
                        HistDays(i) = DateDiff(DateInterval.Day, FindEOCM(HistMonth(i - 1)), FindEOCM(HistMonth(i)))
                    End If

                    ' Each cumulative value adds this point's volume to the previous total. For
                    ' example, oil volumes of 100 and 150 give cumulative values 100 and 250.
                    HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
                    HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
                    HistCumWIVolume(i) = HistCumWIVolume(i - 1) + HistWIVolume(i)

                    'calculations of general variables 

                    If (HistOilVolume(i) + HistWaterVolume(i)) > 0 Then
                        ' Watercut is water over total liquid, so oil 300 and water 100 give 0.25.
                        ' A point with no liquid gets 0 instead of a division by zero.
                        HistWatercut(i) = HistWaterVolume(i) / (HistOilVolume(i) + HistWaterVolume(i))
                    Else
                        HistWatercut(i) = 0.0
                    End If

                    ' Daily rate is the point's volume divided by its day count, so 3100 over 31
                    ' days gives 100 per day. A day count of zero or less, such as two points
                    ' falling in the same month, gives a rate of 0.
                    If HistDays(i) > 0 Then
                        HistOilRate(i) = HistOilVolume(i) / HistDays(i)
                    Else
                        HistOilRate(i) = 0.0
                    End If

                    If HistDays(i) > 0 Then
                        HistWaterRate(i) = HistWaterVolume(i) / HistDays(i)
                    Else
                        HistWaterRate(i) = 0.0
                    End If

                    If HistDays(i) > 0 Then
                        ' Liquid rate combines oil and water volumes before dividing by the days,
                        ' so oil 2000 and water 1100 over 31 days give 100 per day.
                        HistLiquidRate(i) = (HistOilVolume(i) + HistWaterVolume(i)) / HistDays(i)
                    Else
                        HistLiquidRate(i) = 0.0
                    End If


                    If HistDays(i) > 0 Then
                        HistWIRate(i) = HistWIVolume(i) / HistDays(i)
                    Else
                        HistWIRate(i) = 0.0
                    End If

                Next

                ' The grid is filled only after every history array for points 1 to
                ' NoHistoryPoints has been computed.
                Grid_History(NoHistoryPoints)


            End If


            ' Unlike history, prediction rates and cumulative volumes are both read directly from
            ' the file and are not recomputed here. Each list must hold at least
            ' NoPredictionPoints items.
            If NoPredictionPoints > 0 Then
                Dim MonthVal As String() = PredMonthString.Split(",")
                Dim OilRateVal As String() = PredOilRateString.Split(",")
                Dim WaterRateVal As String() = PredWaterRateString.Split(",")
                Dim WIRateVal As String() = PredWIRateString.Split(",")
                Dim OilVolumeVal As String() = PredOilVolumeString.Split(",")
                Dim WaterVolumeVal As String() = PredWaterVolumeString.Split(",")
                Dim WIVolumeVal As String() = PredWIVolumeString.Split(",")

                Dim CalcMonth1 As Date()
                Dim CalcMonth2 As Date()

                ReDim CalcMonth1(NoPredictionPoints)
                ReDim CalcMonth2(NoPredictionPoints)

                For i As Integer = 1 To NoPredictionPoints
                    Date.TryParseExact(MonthVal(i - 1), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    If CalcMonth1(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(MonthVal(i - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    Date.TryParseExact(MonthVal(i - 1), "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth2(i))
                    If CalcMonth1(i) <> DateValue("#12:00:00 AM#") Then PredMonth(i) = CalcMonth1(i)
                    If CalcMonth2(i) <> DateValue("#12:00:00 AM#") Then PredMonth(i) = CalcMonth2(i)
                    PredOilRate(i) = Double.Parse(OilRateVal(i - 1), styles, invC)
                    PredWaterRate(i) = Double.Parse(WaterRateVal(i - 1), styles, invC)
                    PredWIRate(i) = Double.Parse(WIRateVal(i - 1), styles, invC)

                    ' Cumulative prediction values are taken as stored, so they are not checked
                    ' against the rates read above.
                    PredCumOilVolume(i) = Double.Parse(OilVolumeVal(i - 1), styles, invC)
                    PredCumWaterVolume(i) = Double.Parse(WaterVolumeVal(i - 1), styles, invC)
                    PredCumWIVolume(i) = Double.Parse(WIVolumeVal(i - 1), styles, invC)
                Next

                ' Zeroing slot 0 after the loop does not disturb the parsed values, because the
                ' loop only writes slots 1 and up.
                PredCumOilVolume(0) = 0.0
                PredCumWaterVolume(0) = 0.0
                PredCumWIVolume(0) = 0.0

                For i As Integer = 1 To NoPredictionPoints
                    ' Liquid rate is the sum of oil and water rates, and watercut is water's share
                    ' of it. For example, oil 80 and water 20 give liquid 100 and watercut 0.2,
                    ' and a zero total gives watercut 0.
                    PredLiquidRate(i) = PredOilRate(i) + PredWaterRate(i)
                    If PredOilRate(i) + PredWaterRate(i) > 0 Then
                        PredWatercut(i) = PredWaterRate(i) / (PredOilRate(i) + PredWaterRate(i))
                    Else
                        PredWatercut(i) = 0.0
                    End If
                Next

                Grid_Prediction(NoPredictionPoints)


            End If

            ' The calculation runs only after both the history and prediction arrays are loaded,
            ' so it works on the file's data. The selection series below is added after it
            ' returns.
            btnCalculate_Click(btnCalculate, New System.EventArgs)
            'Calculate Button


            If SelectNumberPoints > 0 Then
                ' SwSelectString and fwSelectString are parsed as paired lists. Item i-1 of each
                ' becomes point i, so each list needs at least SelectNumberPoints items.
                Dim SwVal As String() = SwSelectString.Split(",")
                Dim fwVal As String() = fwSelectString.Split(",")

                For i As Integer = 1 To SelectNumberPoints
                    SelectSw(i) = Double.Parse(SwVal(i - 1), styles, invC)
                    Selectfw(i) = Double.Parse(fwVal(i - 1), styles, invC)
                Next

                With Me.chartMain
                    'This procedure creates the data series on the chart.


                    If .Series.IndexOf("Welge Selection") > -1 Then
                        .Series.RemoveAt(.Series.IndexOf("Welge Selection"))
                    End If


                    .Series.Add("Welge Selection")
                    .Series("Welge Selection").ChartType = DataVisualization.Charting.SeriesChartType.Point
                    .Series("Welge Selection").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                    .Series("Welge Selection").BorderWidth = 2
                    ' Selection markers are drawn five units larger than MarkerSize so they stand
                    ' out over the other points.
                    .Series("Welge Selection").MarkerSize = CInt(MarkerSize + 5)

                    'Coloring of values Graph.
                    .Series("Welge Selection").Color = SelectColorHOilRate


                    'This procedure populates the data series with point values.
                    For i As Integer = 1 To SelectNumberPoints

                        ' Each selected pair is plotted with SelectSw(i) on the X axis and
                        ' Selectfw(i) on the Y axis, in point order.
                        .Series("Welge Selection").Points.AddXY(SelectSw(i), Selectfw(i))

                    Next

                End With

                ' add the welge selected points to the Welge graph

            End If


            ' Data Tab
            If FacConPoints > 0 Then

                ' Data-tab lists are split and parsed the same way, and each must hold at least
                ' FacConPoints items. The liquid values are read from the file rather than derived
                ' from oil and water.
                Dim DateVal As String() = DateString.Split(",")

                Dim OilVolumeVal As String() = OilString.Split(",")
                Dim WaterVolumeVal As String() = WaterString.Split(",")
                Dim LiquidVal As String() = LiquidString.Split(",")

                Dim WIRateVal As String() = WIString.Split(",")

                Dim CalcMonth1 As Date()
                Dim CalcMonth2 As Date()
                ReDim CalcMonth1(FacConPoints)
                ReDim CalcMonth2(FacConPoints)

                For i As Integer = 1 To FacConPoints
                    Date.TryParseExact(DateVal(i - 1), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    If CalcMonth1(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(DateVal(i - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth1(i))
                    Date.TryParseExact(DateVal(i - 1), "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, CalcMonth2(i))
                    If CalcMonth1(i) <> DateValue("#12:00:00 AM#") Then FacDate(i) = CalcMonth1(i)
                    ' As with the other date lists, a "dd MMM yyyy" match overrides a "dd/MM/yyyy"
                    ' one, and FacDate(i) keeps its earlier value when neither format parses.
                    If CalcMonth2(i) <> DateValue("#12:00:00 AM#") Then FacDate(i) = CalcMonth2(i)
                    FacOil(i) = Double.Parse(OilVolumeVal(i - 1), styles, invC)
                    FacWater(i) = Double.Parse(WaterVolumeVal(i - 1), styles, invC)
                    FacLiquid(i) = Double.Parse(LiquidVal(i - 1), styles, invC)
                    FacWaterInj(i) = Double.Parse(WIRateVal(i - 1), styles, invC)
                Next

                ' The data-tab grid is filled only after every FacCon array slot from 1 to
                ' FacConPoints has been parsed.
                MoveGrid_FacCon(FacConPoints)


            End If

        Catch ex As Exception
            ' Any failure during the load lands here, including a bad number, a short list or
            ' unreadable XML. Values already assigned before the failure stay in place. The
            ' message is shown, and file_name is taken out of m_MruList so it is not offered
            ' again.
            Me.Cursor = Cursors.Default


            ' Code to handle the error.
            MsgBox(ex.Message)
            ' removes the file from the mru list if there is an error opening the file


            m_MruList.Remove(file_name)

        Finally
            Me.Cursor = Cursors.Default

            ' The reader is closed whether the load succeeded or failed.
            xml_file.Close()


        End Try

    End Sub


End Class
