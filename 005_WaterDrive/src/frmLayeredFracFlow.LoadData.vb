' Restores a saved layered fractional-flow case from an XML file into the form's fields, controls
' and arrays. LoadData streams the file once and matches start elements by name. Scalar settings
' go straight into form state and their controls. The per-layer, history and factor-control lists
' are held as comma-separated strings until the whole file has been read. After the loop those
' lists are parsed into 1-based arrays, history cumulatives and rates are derived, and the grid
' and calculation routines run in a fixed order: layers, relative permeability, the Welge display,
' the iteration control, history, then factor control; any exception ends the load early, shows
' its message and drops the file name from m_MruList.
Imports C1.C1Excel
Imports System.Globalization
Imports System.Xml

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    ''' <summary>
    ''' Nothing is rolled back on error, so values applied before a failure stay on the form and in
    ''' its fields.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' The caption is set before parsing, so it names the file even when the load fails
        ' part-way.
        Me.Text = "Layered Fractional Flow Model" & " [" & FileTitle(file_name) & "]"

        Dim xtr As XmlTextReader = Nothing
        xtr = New XmlTextReader(file_name)
        xtr.WhitespaceHandling = WhitespaceHandling.None
        ' With XmlResolver set to Nothing, the reader does not fetch external DTDs or entities
        ' that the file references.
        xtr.XmlResolver = Nothing

        Dim i As Integer
        Dim ThickStr, PoroStr, PermStr, SwcStr, SorStr, krowString, krwString As String
        Dim HistMonthStr, OilHistStr, WaterHistStr, WIHistStr As String
        Dim FacDateStr As String
        Dim DateArray, OilVolArray, WaterVolArray, WIVolArray, ThickArray As String()
        Dim PoroArray, PermArray, SwcArray, SorArray, kroArray, krwArray As String()
        Dim FacOilVol, FacWaterVol, FacLiquidVol, FacWaterInjVol As String
        Dim OilVolFacConArray, WaterVolFacConArray, LiquidVolFacConArray, WaterInjVolFacConArray As String()
        Dim HistArray As String()
        Dim HistFirstArray(), HistMonthArray() As Date
        Dim FacFirstArray(), FacDateArray() As Date

        Try
            ' Elements are matched by name alone, case-sensitively and at any depth, and unknown
            ' names are skipped. When a name occurs more than once, the later occurrence
            ' overwrites the earlier one.
            While (xtr.Read())
                If (xtr.Name.Equals("Units") AndAlso xtr.IsStartElement()) Then
                    ' Each branch reads once more to step onto the element's text node and takes
                    ' its Value. For an element with no text, the Value of whatever node follows
                    ' is used instead. Numeric conversion of an empty Value throws into the Catch
                    ' block.
                    xtr.Read()
                    AppUnits = xtr.Value
                    ' Only "Oilfield" and "Metric" move the combo box. Any other text leaves its
                    ' selection as it was, but is still stored and passed to LayeredUnits.
                    If AppUnits = "Oilfield" Then
                        cboAppUnits.SelectedIndex = 0
                    ElseIf AppUnits = "Metric" Then
                        cboAppUnits.SelectedIndex = 1
                    End If
                    LayeredUnits(AppUnits)
                ElseIf (xtr.Name.Equals("LayerMethod") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' The stored number is used directly as the combo index, so a value outside
                    ' the list's range makes SelectedIndex throw.
                    LayerMethod = CInt(xtr.Value)
                    cboLayerMethod.SelectedIndex = LayerMethod
                ElseIf (xtr.Name.Equals("OilDensityUnits") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    OilDensUnits = CInt(xtr.Value)
                    cboOilDensityRC.SelectedIndex = OilDensUnits
                ElseIf (xtr.Name.Equals("WatDensityUnits") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    WatDensUnits = CInt(xtr.Value)
                    cboWatDensityRC.SelectedIndex = WatDensUnits
                ElseIf (xtr.Name.Equals("OilDensity") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    OilDensity = Double.Parse(xtr.Value, styles, invC)
                    ' A zero is stored but leaves the text box untouched, so for display purposes
                    ' zero means "not set". The same rule applies to every property below except
                    ' Dip.
                    If OilDensity <> 0 Then txtOilDens.Text = OilDensity
                ElseIf (xtr.Name.Equals("WatDensity") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    WaterDensity = Double.Parse(xtr.Value, styles, invC)
                    If WaterDensity <> 0 Then txtWatDens.Text = WaterDensity
                ElseIf (xtr.Name.Equals("OilViscosity") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Muo = Double.Parse(xtr.Value, styles, invC)
                    If Muo <> 0 Then txtMuo.Text = Muo
                ElseIf (xtr.Name.Equals("WatViscosity") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Muw = Double.Parse(xtr.Value, styles, invC)
                    If Muw <> 0 Then txtMuw.Text = Muw
                ElseIf (xtr.Name.Equals("OilFVF") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Bo = Double.Parse(xtr.Value, styles, invC)
                    If Bo <> 0 Then txtBo.Text = Bo
                ElseIf (xtr.Name.Equals("WatFVF") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Bw = Double.Parse(xtr.Value, styles, invC)
                    If Bw <> 0 Then txtBw.Text = Bw
                ElseIf (xtr.Name.Equals("Length") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ResLength = Double.Parse(xtr.Value, styles, invC)
                    If ResLength <> 0 Then txtLength.Text = ResLength
                ElseIf (xtr.Name.Equals("Width") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ResWidth = Double.Parse(xtr.Value, styles, invC)
                    If ResWidth <> 0 Then txtWidth.Text = ResWidth
                ElseIf (xtr.Name.Equals("Dip") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Dip = Double.Parse(xtr.Value, styles, invC)
                    ' Dip is written to its box unconditionally, so a zero dip is displayed,
                    ' unlike the other properties.
                    txtDip.Text = Dip
                ElseIf (xtr.Name.Equals("Qwi") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Qwi = Double.Parse(xtr.Value, styles, invC)
                    If Qwi <> 0 Then txtQi.Text = Qwi
                ElseIf (xtr.Name.Equals("NoLayers") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' Only the count is kept here. The layer lists are parsed after the loop, so
                    ' NoLayers may come before or after them in the file.
                    NoLayers = CInt(xtr.Value)

                ElseIf (xtr.Name.Equals("PolyFitType") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    PolyFitType = CInt(xtr.Value)
                    ' PolyFitType is 1-based in the file, hence the minus one. A stored 0 gives
                    ' index -1, which clears the combo selection.
                    cboBestFit.SelectedIndex = PolyFitType - 1

                ElseIf (xtr.Name.Equals("ThicknessString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' Held as raw text until the loop ends, like the other list strings below.
                    ThickStr = xtr.Value

                ElseIf (xtr.Name.Equals("PoroString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    PoroStr = xtr.Value
                ElseIf (xtr.Name.Equals("PermString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    PermStr = xtr.Value
                ElseIf (xtr.Name.Equals("SwcString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    SwcStr = xtr.Value
                ElseIf (xtr.Name.Equals("SorString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    SorStr = xtr.Value
                ElseIf (xtr.Name.Equals("kroString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    krowString = xtr.Value
                ElseIf (xtr.Name.Equals("krwString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    krwString = xtr.Value
                ElseIf (xtr.Name.Equals("InterSTOOIP") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' Applied to the iteration control only after the loop, when both this value
                    ' and STOOIP are known.
                    InterSTOOIP = Double.Parse(xtr.Value, styles, invC)
                ElseIf (xtr.Name.Equals("STOOIP") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    STOOIP = Double.Parse(xtr.Value, styles, invC)
                ElseIf (xtr.Name.Equals("HEaMethod") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    HEaMethod = CInt(xtr.Value)
                    ' HEaMethod is 1-based, and 0 leaves the list's current selection unchanged.
                    If HEaMethod <> 0 Then lstHEaMethod.SelectedIndex = HEaMethod - 1
                ElseIf (xtr.Name.Equals("NoHistoryPoints") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' Sets how many comma-separated entries are read from each history list after
                    ' the loop.
                    NoHistoryPoints = CInt(xtr.Value)
                ElseIf (xtr.Name.Equals("MonthHString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    HistMonthStr = xtr.Value
                ElseIf (xtr.Name.Equals("OilHString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    OilHistStr = xtr.Value
                ElseIf (xtr.Name.Equals("WaterHString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    WaterHistStr = xtr.Value
                ElseIf (xtr.Name.Equals("WIHString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    WIHistStr = xtr.Value
                ElseIf (xtr.Name.Equals("PredictionSTOOIP") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    PredictionSTOOIP = Double.Parse(xtr.Value, styles, invC)
                    If PredictionSTOOIP <> 0 Then txtPredictionSTOOIP.Text = PredictionSTOOIP
                ElseIf (xtr.Name.Equals("StartDate") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Dim sDate1, sDate2 As Date
                    ' Dates may be stored as "dd/MM/yyyy" or "dd MMM yyyy"; each format is tried
                    ' separately, and the second one wins when both succeed. "dd/MM/yyyy" is tried
                    ' as SaveData writes it (slashes, Gregorian years), then in the current
                    ' culture. The month abbreviation must match the current culture's month names.
                    Date.TryParseExact(xtr.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, sDate1)
                    If sDate1 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(xtr.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, sDate1)
                    Date.TryParseExact(xtr.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, sDate2)
                    If sDate1 <> DateValue("#12:00:00 AM#") Then StartDate = sDate1
                    If sDate2 <> DateValue("#12:00:00 AM#") Then StartDate = sDate2
                    ' If neither format matched, StartDate keeps its previous value, and that
                    ' value is still pushed to the picker.
                    dtSStartDate.Value = StartDate
                ElseIf (xtr.Name.Equals("EndDate") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    Dim eDate1, eDate2 As Date
                    Date.TryParseExact(xtr.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, eDate1)
                    If eDate1 = DateValue("#12:00:00 AM#") Then Date.TryParseExact(xtr.Value, "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, eDate1)
                    Date.TryParseExact(xtr.Value, "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, eDate2)
                    If eDate1 <> DateValue("#12:00:00 AM#") Then EndDate = eDate1
                    If eDate2 <> DateValue("#12:00:00 AM#") Then EndDate = eDate2
                    ' Same fallback as StartDate: an unparsed value leaves EndDate as it was.
                    dtSEndDate.Value = EndDate
                ElseIf (xtr.Name.Equals("CalcFrequency") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    CalcFrequency = CInt(xtr.Value)
                    ' CalcFrequency is 1-based, like PolyFitType.
                    lstFrequency.SelectedIndex = CalcFrequency - 1
                ElseIf (xtr.Name.Equals("FacConPoints") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    ' Sets how many entries are read from each factor-control list after the loop.
                    FacConPoints = CInt(xtr.Value)
                ElseIf (xtr.Name.Equals("DateString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    FacDateStr = xtr.Value
                ElseIf (xtr.Name.Equals("OilString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    FacOilVol = xtr.Value
                ElseIf (xtr.Name.Equals("WaterString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    FacWaterVol = xtr.Value
                ElseIf (xtr.Name.Equals("LiquidString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    FacLiquidVol = xtr.Value
                ElseIf (xtr.Name.Equals("WaterInjString") AndAlso xtr.IsStartElement()) Then
                    xtr.Read()
                    FacWaterInjVol = xtr.Value
                End If
            End While

            ' Each list must hold at least NoLayers comma-separated numbers, and extra entries are
            ' ignored. A list absent from the file is still Nothing, so Split throws and the Catch
            ' block takes over.
            If NoLayers > 0 Then
                ThickArray = ThickStr.Split(New Char() {","c})
                PoroArray = PoroStr.Split(New Char() {","c})
                PermArray = PermStr.Split(New Char() {","c})
                SwcArray = SwcStr.Split(New Char() {","c})
                SorArray = SorStr.Split(New Char() {","c})
                kroArray = krowString.Split(New Char() {","c})
                krwArray = krwString.Split(New Char() {","c})
                ' Layer arrays are 1-based while the split arrays are 0-based, so layer i reads
                ' entry i-1. For "10,20,15" with NoLayers = 3, Thickness(1), (2) and (3) become
                ' 10, 20 and 15.
                For i = 1 To NoLayers
                    Thickness(i) = Double.Parse(ThickArray(i - 1), styles, invC)
                    Porosity(i) = Double.Parse(PoroArray(i - 1), styles, invC)
                    Permeability(i) = Double.Parse(PermArray(i - 1), styles, invC)
                    Swc(i) = Double.Parse(SwcArray(i - 1), styles, invC)
                    Sor(i) = Double.Parse(SorArray(i - 1), styles, invC)
                    kroep(i) = Double.Parse(kroArray(i - 1), styles, invC)
                    krwep(i) = Double.Parse(krwArray(i - 1), styles, invC)
                Next
                ' Called only once all seven per-layer arrays have been filled.
                MoveGrid_Layers()
            End If

            ' Runs whether or not layers were loaded, so with NoLayers = 0 it works on whatever
            ' the layer arrays already held.
            Call Calc_RelPerm()

            ' Invokes the button's click handler directly, with the button as sender, after
            ' relative permeability has been computed.
            btnCalcWelgeDisp_Click(btnCalcWelgeDisp, New System.EventArgs)

            ' NumericUpDown rejects a Value outside Minimum..Maximum, so Minimum and Increment are
            ' set here and Maximum is set before Value below. Minimum stays at or below STOOIP,
            ' so setting Value cannot throw.
            If InterSTOOIP <> 0 Then
                txtSTOOIPInter.Text = InterSTOOIP
                udIterate.Increment = InterSTOOIP
                udIterate.Minimum = Math.Min(InterSTOOIP, STOOIP)
            End If
            If STOOIP <> 0 Then
                ' Example: with InterSTOOIP = 100,000 and STOOIP = 5,000,000, the steps give
                ' Increment 100,000, Minimum 100,000, Maximum 500,000,000 and Value 5,000,000.
                udIterate.Maximum = STOOIP * 100
                udIterate.Value = STOOIP
            End If

            ' Each history list must carry at least NoHistoryPoints entries, and each date goes
            ' through the same three parsing attempts as StartDate.
            If NoHistoryPoints > 0 Then
                HistArray = HistMonthStr.Split(New Char() {","c})
                OilVolArray = OilHistStr.Split(New Char() {","c})
                WaterVolArray = WaterHistStr.Split(New Char() {","c})
                WIVolArray = WIHistStr.Split(New Char() {","c})
                ' The scratch arrays are sized 0..N so they index like the history arrays, and
                ' slot 0 is unused.
                ReDim HistFirstArray(NoHistoryPoints)
                ReDim HistMonthArray(NoHistoryPoints)
                For i = 1 To NoHistoryPoints
                    Date.TryParseExact(HistArray(i - 1), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, HistFirstArray(i))
                    If HistFirstArray(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(HistArray(i - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, HistFirstArray(i))
                    Date.TryParseExact(HistArray(i - 1), "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, HistMonthArray(i))
                    ' If no attempt matched, HistMonth(i) keeps whatever it held before.
                    If HistFirstArray(i) <> DateValue("#12:00:00 AM#") Then HistMonth(i) = HistFirstArray(i)
                    If HistMonthArray(i) <> DateValue("#12:00:00 AM#") Then HistMonth(i) = HistMonthArray(i)
                    HistOilVolume(i) = Double.Parse(OilVolArray(i - 1), styles, invC)
                    HistWaterVolume(i) = Double.Parse(WaterVolArray(i - 1), styles, invC)
                    HistWIVolume(i) = Double.Parse(WIVolArray(i - 1), styles, invC)
                Next
                ' Index 0 seeds the running sums, so point 1 can add to its predecessor like every
                ' other point.
                HistCumOilVolume(0) = 0
                HistCumWaterVolume(0) = 0
                HistCumWIVolume(0) = 0
                For i = 1 To NoHistoryPoints
                    If i = 1 Then
                        ' The first point measures from FindSOCM of its own month. Later points
                        ' measure from FindEOCM of the previous point; only the first adds one day.
                        HistDays(i) = DateDiff(DateInterval.Day, FindSOCM(HistMonth(i)), FindEOCM(HistMonth(i))) + 1
                    Else
                        HistDays(i) = DateDiff(DateInterval.Day, FindEOCM(HistMonth(i - 1)), FindEOCM(HistMonth(i)))
                    End If
                    ' The cumulatives are running totals: oil volumes 100 and 150 give cumulatives
                    ' of 100 and 250.
                    HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
                    HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
                    HistCumWIVolume(i) = HistCumWIVolume(i - 1) + HistWIVolume(i)
                    ' Watercut is water over total liquid: 300 oil and 100 water give 100 / 400 =
                    ' 0.25. With no liquid, watercut is set to 0 instead of dividing by zero.
                    If HistOilVolume(i) + HistWaterVolume(i) > 0 Then HistWatercut(i) = HistWaterVolume(i) / (HistOilVolume(i) + HistWaterVolume(i)) Else HistWatercut(i) = 0
                    ' Rates are volume per day over HistDays, so 310 units over 31 days give 10
                    ' per day. A zero or negative day count sets every rate to 0.
                    If HistDays(i) > 0 Then HistOilRate(i) = HistOilVolume(i) / HistDays(i) Else HistOilRate(i) = 0
                    If HistDays(i) > 0 Then HistWaterRate(i) = HistWaterVolume(i) / HistDays(i) Else HistWaterRate(i) = 0
                    If HistDays(i) > 0 Then HistLiquidRate(i) = (HistOilVolume(i) + HistWaterVolume(i)) / HistDays(i) Else HistLiquidRate(i) = 0
                    If HistDays(i) > 0 Then HistWIRate(i) = HistWIVolume(i) / HistDays(i) Else HistWIRate(i) = 0
                Next
                ' The three history calls run only after every history array for points 1..N has
                ' been filled, cumulatives and rates included.
                Call Grid_History(NoHistoryPoints)
                TabChange_GridHistory()

                Call Grid_HistoryCalc(NoHistoryPoints)
            End If

            'FACTOR CONTROL 

            If FacConPoints > 0 Then
                ' The same layout as history applies: each list needs at least FacConPoints
                ' entries, and each date takes the three parsing attempts. A date that matches
                ' none leaves FacDate(i) at its previous value.
                DateArray = FacDateStr.Split(New Char() {","c})
                OilVolFacConArray = FacOilVol.Split(New Char() {","c})
                WaterVolFacConArray = FacWaterVol.Split(New Char() {","c})
                LiquidVolFacConArray = FacLiquidVol.Split(New Char() {","c})
                WaterInjVolFacConArray = FacWaterInjVol.Split(New Char() {","c})
                ReDim FacFirstArray(FacConPoints)
                ReDim FacDateArray(FacConPoints)
                For i = 1 To FacConPoints
                    Date.TryParseExact(DateArray(i - 1), "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.AssumeLocal, FacFirstArray(i))
                    If FacFirstArray(i) = DateValue("#12:00:00 AM#") Then Date.TryParseExact(DateArray(i - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, FacFirstArray(i))
                    Date.TryParseExact(DateArray(i - 1), "dd MMM yyyy", CultureInfo.CurrentCulture, DateTimeStyles.AssumeLocal, FacDateArray(i))
                    If FacFirstArray(i) <> DateValue("#12:00:00 AM#") Then FacDate(i) = FacFirstArray(i)
                    If FacDateArray(i) <> DateValue("#12:00:00 AM#") Then FacDate(i) = FacDateArray(i)
                    FacOil(i) = Double.Parse(OilVolFacConArray(i - 1), styles, invC)
                    FacWater(i) = Double.Parse(WaterVolFacConArray(i - 1), styles, invC)
                    FacLiquid(i) = Double.Parse(LiquidVolFacConArray(i - 1), styles, invC)
                    FacWaterInj(i) = Double.Parse(WaterInjVolFacConArray(i - 1), styles, invC)
                Next
                ' Called only after the date and all four volume arrays have been filled for
                ' points 1..FacConPoints.
                MoveGrid_FacCon(FacConPoints)
            End If


        Catch ex As Exception
            ' The load stops at the first failure. The error text is shown and the file name is
            ' removed from m_MruList.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            m_MruList.Remove(file_name)
        Finally
            ' Runs on success and failure alike and closes the reader, which releases the file.
            Me.Cursor = Cursors.Default
            xtr.Close()
        End Try
    End Sub

End Class
