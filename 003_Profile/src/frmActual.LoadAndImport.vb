' Sets up the actual-production form from saved settings and loads a production history either
' from a comma-separated file or from the editable C1FlexInput grid, keeping the two in step.
' Import fills parallel arrays indexed from 1, with slot 0 left at zero. It then sorts them by
' month with SortHistory, builds running cumulative totals and writes the rows to the grid through
' Grid_Input. Leaving the grid reads its cells back into the month, day and volume arrays through
' TabChange_GridInput. NoHistoryPoints is the shared row count that bounds the import, sort and
' grid-fill loops, and a frequency change passes it to Calculate_History when it is above zero.
Imports System.Globalization

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboFieldType As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboCalcFrequency As DevComponents.DotNetBar.ComboBoxItem

    Private CalcFrequency As String ' Calculation Frequency (1) CalendarMonthly (2) CalendarSemiAnnual (3) CalendarAnnual (4) NormSemiAnnual (5) NormAnnual
    ''' <summary>
    ''' The Hist arrays are parallel: the same index refers to the same month in every array. Rows
    ''' occupy indices 1 to NoHistoryPoints, and index 0 stays at its default so cumulative sums can
    ''' start from it.
    ''' </summary>
    Private HistMonth() As Date
    Private HistProdDays() As Double
    Private HistOilVolume() As Double
    Private HistWaterVolume() As Double
    Private HistGasVolume() As Double
    Private HistWatercut() As Double
    Private HistGOR() As Double
    Private HistCGR() As Double
    Private HistCumOilVolume() As Double
    Private HistCumWaterVolume() As Double
    Private HistCumGasVolume() As Double
    Private HistCDOilRate() As Double
    Private HistCDWaterRate() As Double
    Private HistCDGasRate() As Double
    Private HistCDLiquidRate() As Double
    Private HistPDOilRate() As Double
    Private HistPDWaterRate() As Double
    Private HistPDGasRate() As Double
    Private HistPDLiquidRate() As Double
    ''' <summary>
    ''' Highest array index holding a month, so it is zero until an import or a grid read finds at
    ''' least one row.
    ''' </summary>
    Private NoHistoryPoints As Integer
    Private MarkerSize As Integer
    Private ActualYAxisUnits As String
    Private Nw, No As Double

    Private actFieldType As String

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Or-ing this bit into the window class style makes Windows draw a shadow under the
            ' form when its handle is created.
            Const CS_DROPSHADOW As Integer = &H20000 'Add drop shadow to form
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            Return cp
        End Get
    End Property

    Private Sub frmActual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim TempColor As Color
        TempColor = My.Settings.ResultBoxColor
        txtDeclQi.BackColor = TempColor
        txtDeclA.BackColor = TempColor
        txtDecln.BackColor = TempColor
        txtNpa.BackColor = TempColor
        txtTa.BackColor = TempColor

        With cboCalcFrequency
            ' The saved string is read before the combo is filled, so it can be matched to an
            ' index below.
            CalcFrequency = My.Settings.CalcFrequency    ' Calculation Frequency Stored from Previous Run
            .Items.Add("Calendar Monthly")
            .Items.Add("Calendar Semi-Annual")
            .Items.Add("Calendar Annual")
            .Items.Add("Normalised Semi-Annual")
            .Items.Add("Normalised Annual")
            .SelectedIndex = 0
        End With

        ' A stored value that matches none of these strings leaves the combo at index 0, Calendar
        ' Monthly.
        If CalcFrequency = "CalendarMonthly" Then : cboCalcFrequency.SelectedIndex = 0
        ElseIf CalcFrequency = "CalendarSemiAnnual" Then : cboCalcFrequency.SelectedIndex = 1
        ElseIf CalcFrequency = "CalendarAnnual" Then : cboCalcFrequency.SelectedIndex = 2
        ElseIf CalcFrequency = "NormMonthly" Then : cboCalcFrequency.SelectedIndex = 3
        ElseIf CalcFrequency = "NormSemiAnnual" Then : cboCalcFrequency.SelectedIndex = 3
        ElseIf CalcFrequency = "NormAnnual" Then : cboCalcFrequency.SelectedIndex = 4
        End If

        With cboFieldType
            actFieldType = FieldType
            .Items.Add("Oil")
            .Items.Add("Gas/Gas Condensate")
        End With

        With cboUnits
            .Items.Add("Oilfield")
            .Items.Add("Metric")
        End With

        ' The labels are chosen by both unit system and field type; in metric mode ChrW(179) gives
        ' the superscript three in sm³. If ProfileUnits or FieldType matches neither option, no
        ' index is selected and the labels keep their designer text.
        If ProfileUnits = "Oilfield" Then
            cboUnits.SelectedIndex = 0
            If actFieldType = "Oil" Then
                cboFieldType.SelectedIndex = 0
                lblRecovery.Text = "Recoverable Oil [mmstb]"
                lblInPlace.Text = "STOOIP [mmstb]"
            ElseIf actFieldType = "Gas/Gas Condensate" Then
                cboFieldType.SelectedIndex = 1
                lblRecovery.Text = "Recoverable Gas [bcf]"
                lblInPlace.Text = "GIIP [bcf]"
            End If
        ElseIf ProfileUnits = "Metric" Then
            cboUnits.SelectedIndex = 1
            If actFieldType = "Oil" Then
                cboFieldType.SelectedIndex = 0
                lblRecovery.Text = "Recoverable Oil [Msm" & ChrW(179) & "]"
                lblInPlace.Text = "STOOIP [Msm" & ChrW(179) & "]"
            ElseIf actFieldType = "Gas/Gas Condensate" Then
                cboFieldType.SelectedIndex = 1
                lblRecovery.Text = "Recoverable Gas [Gsm" & ChrW(179) & "]"
                lblInPlace.Text = "GIIP [Gsm" & ChrW(179) & "]"
            End If
        End If

        With Me.cboMainChart.Items
            .Add("Oil Production")
            .Add("Gas Production")
            .Add("Water Production")
            .Add("Liquids Production")
            .Add("Watercut v's Cumulative Oil")
            .Add("Watercut v's Oil Recovery")
            .Add("GOR v's Cumulative Oil")
            .Add("CGR v's Cumulative Gas")
        End With
        ' Any field type other than "Oil" opens the chart on gas production.
        If actFieldType = "Oil" Then
            Me.cboMainChart.SelectedIndex = 0
        Else
            Me.cboMainChart.SelectedIndex = 1
        End If

        MarkerSize = My.Settings.MarkerSize
        SelectPDRateColor = My.Settings.PDRateColor

        Call InitChartSettings(chartMain)

        ActualYAxisUnits = My.Settings.ActualYAxisUnits
        ' A saved value other than these two strings leaves the menu checks and the axis scale
        ' unchanged.
        If ActualYAxisUnits = "Linear" Then
            Me.cmnuYAxisLinear.Checked = True
            Me.cmnuYAxisLog.Checked = False
            Me.chartMain.ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
        ElseIf ActualYAxisUnits = "Logarithmic" Then
            Me.cmnuYAxisLinear.Checked = False
            Me.cmnuYAxisLog.Checked = True
            Me.chartMain.ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
        End If

        'Decline Fit Decline Parameters
        With Me.udEarly
            ' Both offset spinners step in whole units from -10 to 10 and start at 0.
            .Minimum = -10
            .Maximum = 10
            .Increment = 1
            .Value = 0
        End With
        With Me.udLate
            .Minimum = -10
            .Maximum = 10
            .Increment = 1
            .Value = 0
        End With

        Nw = 1.5
        No = 1.5

        ' The grid is given its columns and captions before any history exists, so a user can type
        ' months in directly.
        Call Init_GridInput()


    End Sub

    Private Sub cboCalcFrequency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCalcFrequency.SelectedIndexChanged

        ' Index -1 means nothing is selected, so the handler leaves without saving or
        ' recalculating.
        If cboCalcFrequency.SelectedIndex = 0 Then : CalcFrequency = "CalendarMonthly"
        ElseIf cboCalcFrequency.SelectedIndex = 1 Then : CalcFrequency = "CalendarSemiAnnual"
        ElseIf cboCalcFrequency.SelectedIndex = 2 Then : CalcFrequency = "CalendarAnnual"
        ElseIf cboCalcFrequency.SelectedIndex = 3 Then : CalcFrequency = "NormSemiAnnual"
        ElseIf cboCalcFrequency.SelectedIndex = 4 Then : CalcFrequency = "NormAnnual"
        ElseIf cboCalcFrequency.SelectedIndex = -1 Then : Exit Sub
        End If

        ' Saving the choice here is what frmActual_Load reads back on the next run.
        My.Settings.CalcFrequency = CalcFrequency

        ' Recalculation runs only once a history has been imported or typed in, since
        ' NoHistoryPoints is 0 before that.
        If NoHistoryPoints > 0 Then : Call Calculate_History(NoHistoryPoints, CalcFrequency)
        End If

        ' Any decline series already drawn is removed, because it was fitted to data at the
        ' previous frequency.
        With Me.chartMain
            If .Series.IndexOf("Decline Regression") > -1 Then : .Series.RemoveAt(.Series.IndexOf("Decline Regression")) : End If
            If .Series.IndexOf("Decline Fit") > -1 Then : .Series.RemoveAt(.Series.IndexOf("Decline Fit")) : End If
        End With

    End Sub

    Private Sub btnImportProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImportProfile.Click

        ' Numbers are parsed in the current culture and may carry thousands separators, exponents
        ' or parentheses. For example "(1200.5)" parses as -1200.5.
        Dim Style As NumberStyles = NumberStyles.AllowLeadingWhite Or _
        NumberStyles.AllowTrailingWhite Or _
        NumberStyles.AllowLeadingSign Or _
        NumberStyles.AllowTrailingSign Or _
        NumberStyles.AllowParentheses Or _
        NumberStyles.AllowDecimalPoint Or _
        NumberStyles.AllowThousands Or _
        NumberStyles.AllowExponent

        Dim TextLine As String
        Dim SplitLine() As Object
        Dim TotalRows As Integer
        Dim i As Integer

        Dim Temp() As Date
        Dim Temp2() As Date
        Dim s As System.IO.StreamReader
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
                .Title = "Select a Production History File to import [Month, Producing Days, Oil Volume, Gas Volume, Water Volume]"
                .ValidateNames = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    s = New System.IO.StreamReader(.OpenFile())
                    ' Counting lines reads the stream to its end, so the base stream is rewound
                    ' before the rows are parsed.
                    TotalRows = GetTotalRows(s)
                    ' Each array gets indices 0 to 1000, so a file can supply at most 1000
                    ' accepted rows. Indexing past that raises an exception, which the Catch
                    ' reports.
                    ReDim HistMonth(1000)
                    ReDim HistProdDays(1000)
                    ReDim HistOilVolume(1000)
                    ReDim HistWaterVolume(1000)
                    ReDim HistGasVolume(1000)
                    ReDim HistWatercut(1000)
                    ReDim HistGOR(1000)
                    ReDim HistCGR(1000)
                    ReDim HistCumOilVolume(1000)
                    ReDim HistCumWaterVolume(1000)
                    ReDim HistCumGasVolume(1000)
                    ReDim HistCDOilRate(1000)
                    ReDim HistCDWaterRate(1000)
                    ReDim HistCDGasRate(1000)
                    ReDim HistCDLiquidRate(1000)
                    ReDim HistPDOilRate(1000)
                    ReDim HistPDWaterRate(1000)
                    ReDim HistPDGasRate(1000)
                    ReDim HistPDLiquidRate(1000)
                    s.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)

                    i = 1

                    ReDim Temp(1000)
                    ReDim Temp2(1000)

                    ' The first line is read and discarded as a header row.
                    TextLine = s.ReadLine
                    Do While s.Peek() > -1
                        TextLine = s.ReadLine
                        SplitLine = TextLine.Split(",")
                        'Check 1 not strightforwards
                        If SplitLine.Length = 5 And IsDate(SplitLine(0)) Then

                            ' Both layouts are tried. When TryParseExact fails it leaves its
                            ' result at DateTime.MinValue, which the comparisons below treat as no
                            ' match.
                            Date.TryParseExact(SplitLine(0), "dd/MM/yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, Temp(i))
                            Date.TryParseExact(SplitLine(0), "dd MMM yyyy", System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.AssumeLocal, Temp2(i))

                            If Temp(i) <> DateValue("#12:00:00 AM#") Then
                                HistMonth(i) = FindSOCM(Temp(i))
                            End If

                            ' When both layouts parse, this second assignment overwrites the
                            ' first.
                            If Temp2(i) <> DateValue("#12:00:00 AM#") Then
                                HistMonth(i) = FindSOCM(Temp2(i))
                            End If

                            ' Continue Do skips the row without advancing i, so the next accepted
                            ' row reuses the same slot.
                            If Temp(i) = DateValue("#12:00:00 AM#") And Temp2(i) = DateValue("#12:00:00 AM#") Then
                                Continue Do
                            End If

                            ' An empty field leaves that slot at zero. A non-numeric one makes
                            ' Double.Parse throw, which ends the import with the rows read so far.
                            If SplitLine(1) <> "" Then
                                HistProdDays(i) = Double.Parse(SplitLine(1), Style)
                            End If
                            If SplitLine(2) <> "" Then
                                HistOilVolume(i) = Double.Parse(SplitLine(2), Style)
                            End If
                            If SplitLine(3) <> "" Then
                                HistGasVolume(i) = Double.Parse(SplitLine(3), Style)
                            End If
                            If SplitLine(4) <> "" Then
                                HistWaterVolume(i) = Double.Parse(SplitLine(4), Style)
                            End If
                            NoHistoryPoints = i
                            i += 1
                        End If
                    Loop
                    ' Only the month, day and three volume arrays are reordered. The cumulative
                    ' arrays are built after this, so they follow the sorted order.
                    Call SortHistory(NoHistoryPoints, HistMonth, HistProdDays, HistOilVolume, HistWaterVolume, HistGasVolume)

                    ' Each total adds the current month to the previous total, starting from the
                    ' zero in slot 0. Oil volumes of 100 then 150 give cumulative values of 100
                    ' then 250.
                    For i = 1 To NoHistoryPoints
                        HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
                        HistCumGasVolume(i) = HistCumGasVolume(i - 1) + HistGasVolume(i)
                        HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
                    Next

                    Call Grid_Input(NoHistoryPoints)

                End If
            End With
            ' This runs whether or not a file was chosen, so a cancelled dialog shows the total
            ' from the history already held, if any. Dividing by 1,000,000 turns 1234567 into "1.2346".
            If HistCumOilVolume IsNot Nothing Then
            ' Any field type other than "Oil" reports the cumulative gas volume.
            If actFieldType = "Oil" Then
                txtRecovery.Text = Format(HistCumOilVolume(NoHistoryPoints) / 1000000, "0.0000")
            Else
                txtRecovery.Text = Format(HistCumGasVolume(NoHistoryPoints) / 1000000, "0.0000")
            End If
            End If

        Catch ex As Exception
            ' File and parse errors are shown with the form's title, and whatever the arrays held
            ' before the failure is kept.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' The reader is closed whether the import worked, failed or was cancelled; s stays
            ' Nothing when no file was opened.
            If Not s Is Nothing Then : s.Close() : End If
        End Try

    End Sub

    ''' <summary>
    ''' Insertion sort over positions 1 to n, keyed on the dates in AR, that moves the four value
    ''' arrays with each date so rows stay intact. The scan stops at the first earlier or equal
    ''' date, so equal months keep their file order. For example, months Mar, Jan, Feb come out as
    ''' Jan, Feb, Mar with their volumes.
    ''' </summary>
    Private Sub SortHistory(ByVal n As Integer, ByRef AR() As Date, ByRef BR() As Double, ByRef CR() As Double, ByRef DR() As Double, ByRef ER() As Double)

        Dim i, j As Integer
        Dim A As Date
        Dim B As Double
        Dim C As Double
        Dim D As Double
        Dim E As Double

        For j = 2 To n
            A = AR(j)
            B = BR(j)
            C = CR(j)
            D = DR(j)
            E = ER(j)
            i = j - 1
            Do While i >= 1
                If AR(i) <= A Then : Exit Do
                End If
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
                CR(i + 1) = CR(i)
                DR(i + 1) = DR(i)
                ER(i + 1) = ER(i)
                i = i - 1
            Loop
            If AR(i) > A Then : i = 0
            End If
            AR(i + 1) = A
            BR(i + 1) = B
            CR(i + 1) = C
            DR(i + 1) = D
            ER(i + 1) = E
        Next

    End Sub

    ''' <summary>
    ''' Counts lines by reading them all, which leaves the reader at the end of its data.
    ''' </summary>
    Private Function GetTotalRows(ByVal ts As IO.StreamReader) As Integer

        GetTotalRows = 0
        Do While ts.Peek() <> -1
            ts.ReadLine()
            GetTotalRows += 1
        Loop

    End Function

#Region "ActualGrid"
    ''' <summary>
    ''' Rebuilds the input arrays from the grid; it does not recompute the cumulative arrays.
    ''' </summary>
    Private Sub TabChange_GridInput()
        ' Actual Profile Exit
        Dim Style As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or _
         NumberStyles.AllowLeadingSign Or _
         NumberStyles.AllowTrailingSign Or _
         NumberStyles.AllowDecimalPoint Or _
         NumberStyles.AllowThousands Or _
         NumberStyles.AllowExponent

        ' NoHistoryPoints ends up as the highest grid row with a month, so a blank row above it
        ' still falls inside the count and keeps its previous array values.
        NoHistoryPoints = 0
        ' A new case leaves the arrays unset, so months typed or pasted then get them here.
        If HistMonth Is Nothing Then
            ReDim HistMonth(1000)
            ReDim HistProdDays(1000)
            ReDim HistOilVolume(1000)
            ReDim HistGasVolume(1000)
            ReDim HistWaterVolume(1000)
        End If
        For i = 1 To Me.C1FlexInput.Rows.Count - 1
            If CStr(Me.C1FlexInput.Item(i, 0)) <> "" Then
                If NoHistoryPoints < i Then : NoHistoryPoints = i
                End If
                ' The month text must match the "MMM-yyyy" form that Grid_Input writes, read in
                ' the current culture.
                HistMonth(i) = Date.ParseExact(Me.C1FlexInput.Item(i, 0), "MMM-yyyy", System.Globalization.CultureInfo.CurrentCulture)
                ' Blank numeric cells become 0. This style has no AllowParentheses, so "(5)" typed
                ' here does not parse.
                HistProdDays(i) = If(CStr(C1FlexInput.Item(i, 1)) <> "", Double.Parse(C1FlexInput.Item(i, 1), Style), 0)
                HistOilVolume(i) = If(CStr(C1FlexInput.Item(i, 2)) <> "", Double.Parse(C1FlexInput.Item(i, 2), Style), 0)
                HistGasVolume(i) = If(CStr(C1FlexInput.Item(i, 3)) <> "", Double.Parse(C1FlexInput.Item(i, 3), Style), 0)
                HistWaterVolume(i) = If(CStr(C1FlexInput.Item(i, 4)) <> "", Double.Parse(C1FlexInput.Item(i, 4), Style), 0)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Handles leaving a cell, leaving the grid and the mouse moving off it, so edits reach the
    ''' arrays whenever focus or the pointer moves away.
    ''' </summary>
    Private Sub C1FlexInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1FlexInput.LeaveCell, C1FlexInput.MouseLeave, C1FlexInput.Leave
        TabChange_GridInput()
    End Sub

    Private Sub Init_GridInput()

        With Me.C1FlexInput
            ' Clearing with ClearFlags.All removes old data and formatting before the five columns
            ' are set up again.
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            .Cols.Count = 5
            ' The header row is doubled in height because each caption is split over two lines
            ' with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Month"
            .Cols(1).Caption = "Producing" + vbCrLf + "Days"
            .Cols(2).Caption = "Oil" + vbCrLf + "Volume"
            .Cols(3).Caption = "Gas" + vbCrLf + "Volume"
            .Cols(4).Caption = "Water" + vbCrLf + "Volume"
            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            Next
        End With
    End Sub

    ''' <summary>
    ''' The parameter hides the field of the same name, so the count passed in is the count written.
    ''' </summary>
    Private Sub Grid_Input(ByVal NoHistoryPoints As Integer)

        With Me.C1FlexInput

            ' The grid is reset first, so rows left from an earlier import do not remain below the
            ' new data.
            Init_GridInput()

            For i = 1 To NoHistoryPoints
                ' Months are written as "MMM-yyyy" so TabChange_GridInput can parse them back.
                ' Values are shown to two decimals, so 2.5 appears as "2.50".
                C1FlexInput(i, 0) = Format(HistMonth(i), "MMM-yyyy")
                C1FlexInput(i, 1) = Format(HistProdDays(i), "0.00")
                C1FlexInput(i, 2) = Format(HistOilVolume(i), "0.00")
                C1FlexInput(i, 3) = Format(HistGasVolume(i), "0.00")
                C1FlexInput(i, 4) = Format(HistWaterVolume(i), "0.00")
            Next

            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
            Next

            ' Numbers are right-aligned, and this centres the month column on its own.
            .Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
            .Visible = True

        End With

    End Sub


#End Region

End Class
