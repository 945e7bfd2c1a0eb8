' Loads and saves a field's decline-analysis inputs as an XML file, and keeps the form's controls,
' chart and fractional-flow curve in step with them. LoadData reads flat elements into form-level
' fields and splits the semicolon-joined history and selected-point strings into 1-based arrays.
' It then derives cumulative volumes and passes the result to the grid, the history calculation
' and the regression fit. SaveData writes the same element names back in that joined form.
' Water_NpNfw turns the recovery factor, abandonment water cut and the exponents Nw and No into
' normalized-cumulative versus water-cut points, and the Early/Late up-down handlers rescale those
' exponents before rerunning it.
Imports System.Xml
Imports System.Math
Imports System.IO
Imports System.Globalization
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports alglib
Imports Profile.Delegates

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    'Input Data Arrays

    Private krw() As Double
    ''' <summary>
    ''' krw and kro hold the water and oil relative-permeability curves that Water_NpNfw builds,
    ''' indexed 1 to NoNpPoints.
    ''' </summary>
    Private kro() As Double
    ''' <summary>
    ''' Normalized saturation position where the computed water cut reaches Abandonfw, found by
    ''' bisection in Water_NpNfw and used to scale NpN.
    ''' </summary>
    Private AbandNpN As Double
    ''' <summary>
    ''' Upper and lower bisection bounds, reset on every Water_NpNfw call.
    ''' </summary>
    Private TopAbandNpN As Double
    Private BottomAbandNpN As Double
    ''' <summary>
    ''' The new and old up-down positions start at 0, so the first change is measured against 0
    ''' whatever the control showed initially.
    ''' </summary>
    Private newEarlyValue As Integer
    Private newLateValue As Integer
    Private oldEarlyValue As Integer
    Private oldLateValue As Integer
    ''' <summary>
    ''' Number of curve points. Water_NpNfw sets it to 41, giving x from 0 to 1 in steps of 0.025.
    ''' </summary>
    Private NoNpPoints As Integer
    ''' <summary>
    ''' NpN and fw form the output curve pairs: normalized cumulative production and water cut at
    ''' each point.
    ''' </summary>
    Private NpN() As Double
    Private fw() As Double

    ''' <summary>
    ''' Each history array has slots 0 to 1000, so a file can supply at most 1000 history points.
    ''' Any parse or index failure is caught and shown as a message box.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        Dim value_reader As XmlTextReader = Nothing
        Dim data_grid As C1FlexGrid
        Dim NHdate, NHOil, NHDate2, NHOil2, NHWater, NHGas, SelectTimes, SelectRates As String
        Dim rowcntr, index As Integer
        ' Accepts signs, exponents and thousands separators under the current culture, which
        ' matches how SaveData writes numbers by plain ToString and concatenation.
        Const AllowedStyle As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite _
                                         Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign _
                                         Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands _
                                         Or NumberStyles.AllowExponent
        Cursor = Cursors.WaitCursor
        Me.Text = APP_NAME & " [" & FileStuff.FileTitle(file_name) & "]"
        value_reader = New XmlTextReader(file_name)

        ' Whitespace nodes are skipped, so after a start element the single Read lands directly on
        ' its text node.
        value_reader.WhitespaceHandling = WhitespaceHandling.None
        value_reader.XmlResolver = Nothing

        ' Re-dimensioning clears any previously loaded data. Slot 0 stays zero and serves as the
        ' starting value for the cumulative sums.
        ReDim HistMonth(0 To 1000)
        ReDim HistProdDays(0 To 1000)
        ReDim HistOilVolume(0 To 1000)
        ReDim HistWaterVolume(0 To 1000)
        ReDim HistGasVolume(0 To 1000)
        ReDim HistWatercut(0 To 1000)
        ReDim HistGOR(0 To 1000)
        ReDim HistCGR(0 To 1000)
        ReDim HistCumOilVolume(0 To 1000)
        ReDim HistCumWaterVolume(0 To 1000)
        ReDim HistCumGasVolume(0 To 1000)
        ReDim HistCDOilRate(0 To 1000)
        ReDim HistCDWaterRate(0 To 1000)
        ReDim HistCDGasRate(0 To 1000)
        ReDim HistCDLiquidRate(0 To 1000)
        ReDim HistPDOilRate(0 To 1000)
        ReDim HistPDWaterRate(0 To 1000)
        ReDim HistPDGasRate(0 To 1000)
        ReDim HistPDLiquidRate(0 To 1000)

        Try
            With value_reader
                While .Read()

                    ' Each matching start element is followed by one Read, which moves onto its
                    ' text node, and the text is taken from .Value. Numeric fields get that text
                    ' by implicit conversion.
                    If .Name.Equals("ProfileUnits") AndAlso .IsStartElement() Then
                        .Read()
                        ProfileUnits = .Value
                    ElseIf .Name.Equals("FieldType") AndAlso .IsStartElement Then
                        .Read()
                        actFieldType = .Value
                        'Set Actual FieldType
                        If actFieldType = "Oil" Then
                            ' Setting SelectedIndex raises cboFieldType_SelectedIndexChanged,
                            ' which relabels the inputs using whatever ProfileUnits holds at that
                            ' moment.
                            cboFieldType.SelectedIndex = 0
                        ElseIf actFieldType = "Gas/Gas Condensate" Then
                            cboFieldType.SelectedIndex = 1
                        End If
                    ElseIf .Name.Equals("InPlace") AndAlso .IsStartElement() Then
                        .Read()
                        InPlace = .Value
                        If InPlace <> 0 Then
                            txtInPlace.Text = InPlace
                        End If
                    ElseIf .Name.Equals("UltRecovery") AndAlso .IsStartElement() Then
                        .Read()
                        UltRecovery = .Value
                        If UltRecovery <> 0 Then
                            txtRecovery.Text = UltRecovery
                        End If
                    ElseIf .Name.Equals("NoHistoryPoints") AndAlso .IsStartElement() Then
                        .Read()
                        NoHistoryPoints = .Value
                    ElseIf .Name.Equals("RecFactor") AndAlso .IsStartElement() Then
                        .Read()
                        RecFactor = .Value
                        If RecFactor <> 0 Then
                            ' RecFactor and Abandonfw are stored as fractions but shown as
                            ' percentages, so 0.35 displays as 35.
                            txtRF.Text = RecFactor * 100
                        End If
                    ElseIf .Name.Equals("Abandonfw") AndAlso .IsStartElement() Then
                        .Read()
                        Abandonfw = .Value
                        If Abandonfw <> 0 Then
                            txtAbandfw.Text = Abandonfw * 100
                        End If

                    ElseIf .Name.Equals("MonthHString") AndAlso .IsStartElement Then
                        .Read()
                        ' MonthHString goes into NHDate and ProdDaysHString into NHDate2. This is
                        ' the reverse of the variable roles in SaveData, and the splits below
                        ' follow the assignment made here.
                        NHDate = .Value
                    ElseIf .Name.Equals("ProdDaysHString") AndAlso .IsStartElement Then
                        .Read()
                        NHDate2 = .Value
                    ElseIf .Name.Equals("OilHString") AndAlso .IsStartElement Then
                        .Read()
                        NHOil = .Value
                    ElseIf .Name.Equals("WaterHString") AndAlso .IsStartElement Then
                        .Read()
                        NHWater = .Value
                    ElseIf .Name.Equals("GasHString") AndAlso .IsStartElement Then
                        .Read()
                        NHGas = .Value
                    ElseIf .Name.Equals("SelectNumberPoints") AndAlso .IsStartElement Then
                        .Read()
                        SelectNumberPoints = .Value
                    ElseIf .Name.Equals("TimeString") AndAlso .IsStartElement Then
                        .Read()
                        SelectTimes = .Value
                    ElseIf .Name.Equals("RateString") AndAlso .IsStartElement Then
                        .Read()
                        SelectRates = .Value
                    End If
                End While
            End With
            ' Setting cboUnits raises its handler, which also stores the units in My.Settings.
            ' ActualUnits is then called again with the file's value.
            If ProfileUnits = "Oilfield" Then
                cboUnits.SelectedIndex = 0
            ElseIf ProfileUnits = "Metric" Then
                cboUnits.SelectedIndex = 1
            End If
            ActualUnits(ProfileUnits)
            ' The curve is rebuilt only when both values are nonzero. By this point the text boxes
            ' were filled from the file, and Water_NpNfw reads them.
            If RecFactor <> 0 And Abandonfw <> 0 Then Water_NpNfw()
            If NoHistoryPoints > 0 Then
                ' All five strings must hold at least NoHistoryPoints entries; otherwise the
                ' indexing below throws and the catch reports it.
                Dim HistMonthSplit() As String = NHDate.Split(New [Char]() {CType(";", Char)})
                Dim HistVolumeSplit() As String = NHDate2.Split(New [Char]() {CType(";", Char)})
                Dim HistOilSplit() As String = NHOil.Split(New [Char]() {CType(";", Char)})
                Dim HistWaterSplit() As String = NHWater.Split(New [Char]() {CType(";", Char)})
                Dim HistGasSplit() As String = NHGas.Split(New [Char]() {CType(";", Char)})
                Dim Date1(), Date2() As DateTime
                ReDim Date1(0 To NoHistoryPoints)
                ReDim Date2(0 To NoHistoryPoints)
                For rowcntr = 1 To NoHistoryPoints

                    ' Both accepted date layouts are tried. TryParseExact leaves its output at
                    ' DateTime's default when the text does not match, and the comparisons below
                    ' decide which layout set HistMonth.
                    DateTime.TryParseExact(HistMonthSplit(rowcntr - 1), "dd/MM/yyyy", CultureInfo.CurrentCulture,
                                            DateTimeStyles.AssumeLocal, Date1(rowcntr))

                    DateTime.TryParseExact(HistMonthSplit(rowcntr - 1), "dd MMM yyyy", CultureInfo.CurrentCulture,
                                            DateTimeStyles.AssumeLocal, Date2(rowcntr))

                    If Not ((Date1(rowcntr) = DateValue("#12:00:00 AM#"))) Then HistMonth(rowcntr) = FindSOCM(Date1(rowcntr))

                    If Not ((Date2(rowcntr) = DateValue("#12:00:00 AM#"))) Then HistMonth(rowcntr) = FindSOCM(Date2(rowcntr))

                    ' Split entry rowcntr-1 goes into array slot rowcntr, because the arrays are
                    ' 1-based.
                    HistProdDays(rowcntr) = Double.Parse(HistVolumeSplit(rowcntr - 1), AllowedStyle)
                    HistOilVolume(rowcntr) = Double.Parse(HistOilSplit(rowcntr - 1), AllowedStyle)
                    HistWaterVolume(rowcntr) = Double.Parse(HistWaterSplit(rowcntr - 1), AllowedStyle)
                    HistGasVolume(rowcntr) = Double.Parse(HistGasSplit(rowcntr - 1), AllowedStyle)

                Next rowcntr

                'Calculate and insert CumOil, CumWater, CumGas
                For rowcntr = 1 To NoHistoryPoints
                    ' Running totals start from the zero in slot 0. For example, oil of 100 then
                    ' 200 gives cumulatives of 100 and 300.
                    HistCumOilVolume(rowcntr) = HistCumOilVolume(rowcntr - 1) + HistOilVolume(rowcntr)
                    HistCumGasVolume(rowcntr) = HistCumGasVolume(rowcntr - 1) + HistGasVolume(rowcntr)
                    HistCumWaterVolume(rowcntr) = HistCumWaterVolume(rowcntr - 1) + HistWaterVolume(rowcntr)
                Next rowcntr

                ' The grid and history calculation run only after the raw and cumulative arrays
                ' are complete.
                Grid_Input(NoHistoryPoints)

                Calculate_History(NoHistoryPoints, CalcFrequency)

            End If

            If SelectNumberPoints > 0 Then
                Dim SelectTimeSplit() As String = SelectTimes.Split(New [Char]() {CType(";", Char)})
                Dim SelectRateSplit() As String = SelectRates.Split(New [Char]() {CType(";", Char)})
                For index = 1 To SelectNumberPoints
                    ' SelectTime holds the chart's X values (plotted as dates) and SelectRate the
                    ' matching rates, both 1-based.
                    SelectTime(index) = Double.Parse(SelectTimeSplit(index - 1), AllowedStyle)
                    SelectRate(index) = Double.Parse(SelectRateSplit(index - 1), AllowedStyle)
                Next index

                'Assign Rate Calcs to Selected Graph Data
                If cboMainChart.SelectedIndex <= 3 Then   'Oil Rate through PD Liquid Rate

                    With chartMain
                        ' Any existing series of this name is removed first, because adding a
                        ' second series with the same name to the chart's collection throws.
                        If .Series.IndexOf("Decline Regression") > -1 Then .Series.RemoveAt _
                            (.Series.IndexOf("Decline Regression"))
                        .Series.Add("Decline Regression")
                        .Series("Decline Regression").ChartType = DataVisualization.Charting.SeriesChartType.Point
                        .Series("Decline Regression").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
                        .Series("Decline Regression").BorderWidth = 2
                        .Series("Decline Regression").MarkerSize = MarkerSize
                        .Series("Decline Regression").XValueType = DataVisualization.Charting.ChartValueType.Date
                        If actFieldType = "Oil" Then
                            .Series("Decline Regression").Color = GasColor
                        Else
                            .Series("Decline Regression").Color = OilColor
                        End If

                        ' Every loaded point is replotted as a cross marker so the earlier
                        ' selection reappears on the chart.
                        For index = 1 To SelectNumberPoints : .Series("Decline Regression").Points.AddXY _
                            (SelectTime(index), SelectRate(index))
                        Next index
                    End With
                    ' The regression fit needs at least two points, so a single selected point is
                    ' only plotted.
                    If SelectNumberPoints > 1 Then Best_Fit()
                End If

            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            ' The reader is closed whether parsing succeeded or failed.
            value_reader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes one Data element whose children use the same names LoadData looks for. The text boxes
    ''' are re-read, so the stored fields are refreshed as a side effect.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)

        Try
            Dim value_writer As XmlTextWriter
            Dim rowcntr As Integer
            Dim NHDate, NHOil, NHDate2, NHOil2, NHWater, NHGas, SelectTimes, SelectRates As String
            Dim rowcnt, index As Integer
            Try

                Me.Cursor = Cursors.WaitCursor
                Me.Text = APP_NAME & " [" & FileStuff.FileTitle(file_name) & "]"

                value_writer = New XmlTextWriter(file_name, System.Text.Encoding.UTF8)

                With value_writer
                    ' The output is indented four spaces for readability. LoadData ignores this
                    ' whitespace.
                    .Formatting = Formatting.Indented
                    .Indentation = 4

                    'Oilfield,Metric Units
                    If cboUnits.SelectedIndex = 1 Then
                        ProfileUnits = "Metric"
                    Else
                        ProfileUnits = "Oilfield"
                    End If

                    'Field Type:-Gas,Oil
                    If cboFieldType.SelectedIndex = 0 Then
                        actFieldType = "Oil"
                    Else
                        actFieldType = "Gas/Gas Condensate"
                    End If


                    .WriteStartElement("Data")
                    .WriteElementString("ProfileUnits", ProfileUnits)
                    .WriteElementString("FieldType", actFieldType)
                    ' Val returns 0 for empty or non-numeric text, so a blank box is saved as 0,
                    ' and LoadData then leaves that box blank.
                    InPlace = Val(txtInPlace.Text)
                    .WriteElementString("InPlace", InPlace.ToString)
                    UltRecovery = Val(txtRecovery.Text)

                    .WriteElementString("UltRecovery", UltRecovery.ToString)
                    .WriteElementString("NoHistoryPoints", NoHistoryPoints.ToString)
                    ' The percentage text is converted back to a fraction: 35 becomes 0.35.
                    RecFactor = Val(txtRF.Text) / 100.0
                    .WriteElementString("RecFactor", RecFactor.ToString)
                    Abandonfw = Val(txtAbandfw.Text) / 100.0
                    .WriteElementString("Abandonfw", Abandonfw.ToString)

                    'Save HistoryState
                    If NoHistoryPoints > 0 Then
                        For rowcnt = 1 To NoHistoryPoints
                            ' Entries are joined with ';' and no trailing separator. The last
                            ' index is tested before the first, so a single point is written with
                            ' no ';'. Three points give "a;b;c".
                            If rowcnt > 1 And rowcnt < NoHistoryPoints Then
                                ' The "/" in the format is the current culture's date separator,
                                ' the same one TryParseExact expects when the file is loaded.
                                NHDate2 = NHDate2 & Format(HistMonth(rowcnt), "dd/MM/yyyy") & ";"
                                NHDate = NHDate & HistProdDays(rowcnt) & ";"
                                NHOil = NHOil & HistOilVolume(rowcnt) & ";"
                                NHWater = NHWater & HistWaterVolume(rowcnt) & ";"
                                NHGas = NHGas & HistGasVolume(rowcnt) & ";"
                            ElseIf rowcnt = NoHistoryPoints Then
                                NHDate2 = NHDate2 & Format(HistMonth(rowcnt), "dd/MM/yyyy")
                                NHDate = NHDate & HistProdDays(rowcnt)
                                NHOil = NHOil & HistOilVolume(rowcnt)
                                NHWater = NHWater & HistWaterVolume(rowcnt)
                                NHGas = NHGas & HistGasVolume(rowcnt)
                            ElseIf rowcnt = 1 Then
                                NHDate2 = Format(HistMonth(rowcnt), "dd/MM/yyyy") & ";"
                                NHDate = HistProdDays(rowcnt) & ";"
                                NHOil = HistOilVolume(rowcnt) & ";"
                                NHWater = HistWaterVolume(rowcnt) & ";"
                                NHGas = HistGasVolume(rowcnt) & ";"
                            End If
                        Next rowcnt
                        ' The joined strings start as Nothing, which concatenation treats as
                        ' empty. The history elements are written only when there is history to
                        ' store.
                        .WriteElementString("MonthHString", NHDate2)
                        .WriteElementString("ProdDaysHString", NHDate)
                        .WriteElementString("OilHString", NHOil)
                        .WriteElementString("WaterHString", NHWater)
                        .WriteElementString("GasHString", NHGas)

                    End If

                    'Save Selected Points Data
                    .WriteElementString("SelectNumberPoints", SelectNumberPoints.ToString)
                    If SelectNumberPoints > 0 Then
                        For index = 1 To SelectNumberPoints
                            ' Uses the same joining rule as the history strings.
                            If index > 1 And index < SelectNumberPoints Then
                                SelectTimes = SelectTimes & SelectTime(index) & ";"
                                SelectRates = SelectRates & SelectRate(index) & ";"
                            ElseIf index = SelectNumberPoints Then
                                SelectTimes = SelectTimes & SelectTime(index)
                                SelectRates = SelectRates & SelectRate(index)
                            ElseIf index = 1 Then
                                SelectTimes = SelectTime(index) & ";"
                                SelectRates = SelectRate(index) & ";"
                            End If

                        Next index

                        .WriteElementString("TimeString", SelectTimes)
                        .WriteElementString("RateString", SelectRates)

                    End If

                    'End save XmlTextWriter
                    .WriteEndElement()
                    .Close()
                End With
            Catch ex As Exception
                ' The inner handler reports the failure. The outer Finally then restores the
                ' cursor in every case.
                Me.Cursor = Cursors.Default
                MessageBox.Show("Error saving file " & file_name & "" & vbCrLf &
                    ex.Message, "Save Error",
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Index 1 means gas; any other index, including -1, falls to the oil branch. The labels stay
    ''' unchanged when ProfileUnits is neither known value.
    ''' </summary>
    Private Sub cboFieldType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cboFieldType.SelectedIndexChanged
        If cboFieldType.SelectedIndex = 1 Then
            If ProfileUnits = "Oilfield" Then
                lblRecovery.Text = "Recoverable Gas [bcf]"
                lblInPlace.Text = "GIIP" & " [bcf]"
            ElseIf ProfileUnits = "Metric" Then
                lblRecovery.Text = "Recoverable Gas [Gsm³]"
                lblInPlace.Text = "GIIP" & " [Gsm³]"
            End If
            actFieldType = "Gas/Gas Condensate"
        Else
            If ProfileUnits = "Oilfield" Then
                lblRecovery.Text = "Recoverable Oil [mmstb]"
                lblInPlace.Text = "STOOIP" & " [mmstb]"

            ElseIf ProfileUnits = "Metric" Then
                lblRecovery.Text = "Recoverable Oil [Msm³]"
                lblInPlace.Text = "STOOIP" & " [Msm³]"

            End If
            actFieldType = "Oil"
        End If


    End Sub

    Private Sub cboUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cboUnits.SelectedIndexChanged

        ' Any index other than 1 is treated as Oilfield.
        If cboUnits.SelectedIndex = 1 Then ProfileUnits = "Metric" Else ProfileUnits = "Oilfield"

        ActualUnits(ProfileUnits)
        ' The choice is persisted, so it becomes the default for the next session.
        My.Settings.ProfileUnits = ProfileUnits
    End Sub

    ''' <summary>
    ''' Switching charts resets the chart and drops both regression series. The selected points are
    ''' not re-added here.
    ''' </summary>
    Private Sub cboMainChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        cboMainChart.SelectedIndexChanged

        'Establish Chart Size Properties
        InitChartSettings(chartMain)

        With chartMain
            If .Series.IndexOf("Decline Regression") > -1 _
            Then .Series.RemoveAt(.Series.IndexOf("Decline Regression"))
            If .Series.IndexOf("Decline Fit") > -1 _
             Then .Series.RemoveAt(.Series.IndexOf("Decline Fit"))
        End With

        ' If CalcFrequency still holds its type's default value, the saved setting is used
        ' instead.
        If CalcFrequency = Nothing Then CalcFrequency = My.Settings.CalcFrequency
        If CalcPoints > 0 Then chartMain_AddXY(CalcPoints, CalcFrequency)

    End Sub

    ''' <summary>
    ''' Each step of the control rescales Nw by a factor of (11 - step difference)/11. Moving from 0
    ''' to 1 multiplies Nw by 10/11, about 0.909, and moving back divides by the same factor,
    ''' restoring Nw. A jump of 11 or more steps makes the factor zero or negative.
    ''' </summary>
    Private Sub udEarly_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udEarly.ValueChanged
        newEarlyValue = System.Convert.ToInt32(udEarly.Value)
        If newEarlyValue < oldEarlyValue Then
            Nw = Nw / ((11 - Abs(oldEarlyValue - newEarlyValue)) / 11.0)
        ElseIf newEarlyValue > oldEarlyValue Then
            Nw = Nw * ((11 - Abs(oldEarlyValue - newEarlyValue)) / 11.0)
        End If
        oldEarlyValue = newEarlyValue

        Water_NpNfw()

    End Sub

    ''' <summary>
    ''' Adjusts No with the same rule that udEarly applies to Nw, then rebuilds the curve.
    ''' </summary>
    Private Sub udLate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles udLate.ValueChanged
        newLateValue = System.Convert.ToInt32(udLate.Value)
        If newLateValue < oldLateValue Then
            No = No / ((11 - Abs(oldLateValue - newLateValue)) / 11.0)
        ElseIf newLateValue > oldLateValue Then
            No = No * ((11 - Abs(oldLateValue - newLateValue)) / 11.0)
        End If
        oldLateValue = newLateValue

        Water_NpNfw()
    End Sub

    ''' <summary>
    ''' Builds the water-cut curve from power-law relative permeabilities: krw = 0.5·x^Nw and kro =
    ''' (1-x)^No. The curve is scaled so that the point where the water cut equals Abandonfw maps to
    ''' RecFactor.
    ''' </summary>
    Private Sub Water_NpNfw()

        Dim rowcnt As Integer

        Dim eqaq1, qno, fw_calc, fw_last, aay As Double
        Dim Msgt As MsgBoxStyle = MsgBoxStyle.Critical
        Dim MsgTitle As String = "Please input a value"
        Dim Msgt1 As String
        Dim x() As Double
        ' Both inputs are required. A blank box triggers a message, moves focus to that box and
        ' exits before anything is computed.
        If txtRF.Text <> "" Then
            RecFactor = Val(txtRF.Text) / 100.0
        Else
            Msgt1 = "Please input a value for " & lblRF.Text ' Define message.
            MsgBox(Msgt1, Msgt, MsgTitle)
            ControlSetFocus(txtRF)
            Exit Sub
        End If
        If txtAbandfw.Text <> "" Then
            Abandonfw = Val(txtAbandfw.Text) / 100.0
        Else
            Msgt1 = "Please input a value for " & lblAbandfw.Text ' Define message.
            MsgBox(Msgt1, Msgt, MsgTitle)
            ControlSetFocus(txtAbandfw)
            Exit Sub
        End If
        ReDim NpN(0 To 150), fw(0 To 150)

        Dim i As Integer

        ' When neither exponent has been set, both default to 1.5.
        If Nw = 0 And No = 0 Then Nw = 1.5 : No = 1.5

        AbandNpN = 0.99999 : TopAbandNpN = 0.9999999 : BottomAbandNpN = 0.0001

        i = 0
        ' Bisects on x, which works because the water cut rises with x: an overshoot moves x
        ' toward the lower bound, and an undershoot moves it toward the upper bound. Exact
        ' equality is rarely reached, so in practice the loop stops after 2001 passes. With Nw =
        ' No = 1 and Abandonfw = 0.5, the loop converges to x ≈ 2/3.
        Do
            qno = 0.5 * AbandNpN ^ Nw
            ' Computes (1-x)^No through logarithms.
            eqaq1 = 10 ^ (No * Log10(1 - AbandNpN)) 'eqaq for Relperm
            fw_calc = 1.0 / (1.0 + eqaq1 / qno)   'fw
            If fw_calc - Abandonfw > 0 Then
                TopAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + BottomAbandNpN) / 2
            Else
                BottomAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + TopAbandNpN) / 2
            End If
            i += 1
            If i > 2000 Then
                Exit Do
            End If
        Loop Until fw_calc = Abandonfw

        NoNpPoints = 41
        ' Index 0 is unused, and x(0) = -0.025 so that x(1) starts at 0.
        ReDim x(0 To NoNpPoints), krw(0 To NoNpPoints), kro(0 To NoNpPoints), NpN(0 To NoNpPoints), fw(0 To NoNpPoints)
        x(0) = -0.025

        For rowcnt = 1 To NoNpPoints
            x(rowcnt) = x(rowcnt - 1) + 0.025

            krw(rowcnt) = (0.5 * x(rowcnt) ^ Nw)
            ' At the last point, x is approximately 1 after repeated addition, so 1-x may be zero
            ' or slightly off. kro is therefore set to 0 directly, giving a water cut of 1.
            If rowcnt <> NoNpPoints Then
                kro(rowcnt) = 10 ^ (No * Log10(1 - x(rowcnt)))
            Else
                kro(rowcnt) = 0
            End If
            ' At x = 0, krw is 0, so the water cut is set to 0 instead of dividing by zero.
            If krw(rowcnt) = 0 Then
                fw(rowcnt) = 0
            Else
                fw(rowcnt) = 1 / (1 + (kro(rowcnt) / krw(rowcnt)))
            End If

        Next

        For rowcnt = 1 To NoNpPoints
            ' Dividing by AbandNpN makes NpN reach RecFactor exactly at the abandonment point. For
            ' example, with RecFactor 0.35 and AbandNpN 2/3, x = 1 gives NpN = 0.525.
            NpN(rowcnt) = x(rowcnt) * RecFactor / AbandNpN
        Next rowcnt

        ' The chart is redrawn so the new curve appears.
        chartMain_AddXY(CalcPoints, CalcFrequency)

    End Sub

    'Captures image of Screen and copy to Clipboard
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' Captures the form's client area as a bitmap.
        Dim bmp As Bitmap = captureForm(Me, area.clientRectangle)

        ' SetImage keeps the bitmap on the clipboard after the application exits.
        Clipboard.SetImage(bmp)

        ' The confirmation is shown after the clipboard call returns.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK,
                        MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Has the alglib fitting-callback shape: c holds the fitted parameters, x(0) the time, and
    ''' func receives the rate. model selects the formula, and any other value leaves func
    ''' unchanged. Fixed-Qi forms use FixQiRate and fit only the decline parameters. General forms
    ''' fit Qi as c(0). In the hyperbolic forms, a b value of 1 reduces to the harmonic formula.
    ''' </summary>
    Sub DeclineModel_function(ByVal c() As Double, ByVal x() As Double, ByRef func As Double, _
                               ByVal obj As Object)

        '' This callback calculates function  exponent:
        ''     Harmonic      f(x) = FixQiRate / (1 + b*x)

        Select Case model
            ' c(0) is the decline rate.
            Case 0   'Exponential Decline - Qi(FixedRate)
                func = FixQiRate * Math.Exp(-c(0) * x(0))
            Case 1   'Exponential Decline - General
                ' With c(0) = 100 and c(1) = 0.1 at x = 10, the result is 100·e^-1 ≈ 36.8.
                func = c(0) * Math.Exp(-c(1) * x(0))

            Case 2   'Harmonic Decline - Qi(FixedRate)
                func = FixQiRate / (1 + c(0) * x(0))
            Case 3   'Harmonic Decline - General
                ' With c(0) = 100 and c(1) = 0.1 at x = 10, the result is 100/2 = 50.
                func = c(0) / (1 + c(1) * x(0))

            Case 4   'Hyperbolic Decline - Qi(FixedRate)
                ' c(0) is the decline rate and c(1) the exponent b.
                func = FixQiRate / (1 + c(1) * c(0) * x(0)) ^ (1 / c(1))
            Case 5   'Hyperbolic Decline - General
                ' c(0) is Qi, c(1) the decline rate and c(2) the exponent b.
                func = c(0) / (1 + c(2) * c(1) * x(0)) ^ (1 / c(2))
        End Select

    End Sub

End Class
