' Handles the facility-constraint grid and the production history match for the layered
' fractional-flow form. The two date pickers fill the grid's date column with a month list and
' enable the constraints group; each time the grid is left, its complete rows are copied into the
' shared Fac arrays, and MoveGrid_FacCon writes those arrays back into the grid. History is read
' from a CSV file into the shared Hist arrays, and Grid_HistoryCalc is rerun when the STOOIP step
' text changes, the stepper is clicked or the areal sweep option is toggled. The dimensionless
' functions and EaCalc compute Npd, Wid, fwe, Swe and areal sweep efficiency, and
' chartHistFw_AddXY plots history against predicted points on axes that Init_chartHistFw fixes to
' 0–1.
#Region "Imports"
Imports System.Globalization
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Runtime.InteropServices
Imports C1.C1Pdf
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Imports alglib
Imports System.Math
Imports C1.Win.C1Ribbon
#End Region

Partial Friend Class frmLayeredFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " "
    ''' <summary>
    ''' Resets the grid to empty headers in the active unit system, then rebuilds the month list of
    ''' the date column. The grid rebuild runs even when the dates are missing or out of order; only
    ''' the month list and the group enabling depend on them.
    ''' </summary>
    Private Sub Init_GridFacCon()

        With gridFacCon
            .Clear(ClearFlags.All)
            ' The header row is made three rows tall so each three-part caption joined with vbCrLf
            ' fits.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols(0).Caption = "Date"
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

            Dim c As Integer
            ' Width -1 sizes every column to its content, including the new captions.
            For c = 0 To .Cols.Count - 1
                .Cols(c).Width = -1
                .Cols(c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With

        ' Every condition is evaluated because VB's And does not short-circuit, so both pickers
        ' must hold non-empty date text before any date work starts.
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) And dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            ' StartDate becomes the day after FindEOPM of the chosen start, and EndDate is
            ' FindEOCM of the chosen end; the loop bound below is built from EndDate the same way.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
            EndDate = FindEOCM(dtSEndDate.Value)
            ' On reversed dates the method exits before touching the month list, so the previous
            ' list and the enabled state of grpConstraints are kept.
            If StartDate > EndDate Then
                MsgBox("Start Date cannot be greater than End Date", MsgBoxStyle.Critical, "Start Date greater than End Date")
                ControlSetFocus(dtSStartDate)
                Exit Sub
            End If

            ' The list is a "|"-separated string of "MMM-yyyy" labels that starts with the start
            ' month.
            gridFacCon.Cols(0).ComboList = StartDate.ToString("MMM-yyyy") & "|"

            Dim i As Integer
            ' The test runs before the body, so no month is added when both dates fall in one
            ' month.
            Do While DateAdd(DateInterval.Month, i, StartDate) < DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
                ' The counter moves one month past the month just tested before appending, so the
                ' list ends on the first month that reaches the bound.
                i = i + 1
                WorkingDate = DateAdd(DateInterval.Month, i, StartDate)
                With gridFacCon.Cols(0)
                    .ComboList = .ComboList & WorkingDate.ToString("MMM-yyyy") & "|"
                End With
            Loop

            grpConstraints.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' The untyped parameter hides the field of the same name, so the row count comes only from the
    ''' caller. Init_GridFacCon clears the grid first, so rows past the count are left empty.
    ''' </summary>
    Private Sub MoveGrid_FacCon(ByVal FacConPoints)
        With gridFacCon
            Init_GridFacCon()
            Dim Count As Integer
            For Count = 1 To FacConPoints
                gridFacCon(Count, 0) = FacDate(Count).ToString("MMM-yyyy")
                ' N4 formats under the current culture with group separators and four decimals,
                ' e.g. 1234.5 becomes "1,234.5000" in en-US; TabChange_FacCon reads it back with
                ' Double.Parse under the same culture.
                gridFacCon(Count, 1) = Format(FacOil(Count), "N4")
                gridFacCon(Count, 2) = Format(FacWater(Count), "N4")
                gridFacCon(Count, 3) = Format(FacLiquid(Count), "N4")
                gridFacCon(Count, 4) = Format(FacWaterInj(Count), "N4")
            Next

            Dim c As Integer
            For c = 0 To .Cols.Count - 1
                .Cols(c).Width = -1
                .Cols(c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next

            .Visible = True

        End With
    End Sub

    ''' <summary>
    ''' Copies grid rows back into the Fac arrays, keeping each row at its own index.
    ''' </summary>
    Private Sub TabChange_FacCon()

        FacConPoints = 0

        Dim NumRows As Integer = gridFacCon.Rows.Count - 1
        Dim i As Integer
        For i = 1 To NumRows

            ' A row is taken only when its date cell parses as a date and all four rate cells are
            ' non-empty; an unset cell converts to an empty string and fails the test.
            If IsDate(gridFacCon(i, 0)) And CStr(gridFacCon(i, 1)) <> "" And CStr(gridFacCon(i, 2)) <> "" And CStr(gridFacCon(i, 3)) <> "" And CStr(gridFacCon(i, 4)) <> "" Then

                ' FacConPoints ends as the highest accepted row index, not a count: if rows 1 and
                ' 3 pass and row 2 does not, it is 3 and index 2 keeps whatever it held before.
                If FacConPoints < i Then
                    FacConPoints = i
                End If

                FacDate(i) = Date.Parse(gridFacCon(i, 0))
                ' A rate cell that is not a number under the current culture makes Double.Parse
                ' throw FormatException, and nothing in this method catches it.
                FacOil(i) = Double.Parse(gridFacCon(i, 1))
                FacWater(i) = Double.Parse(gridFacCon(i, 2))
                FacLiquid(i) = Double.Parse(gridFacCon(i, 3))
                FacWaterInj(i) = Double.Parse(gridFacCon(i, 4))

            End If
        Next

    End Sub

    ''' <summary>
    ''' Wired to focus leave, mouse leave and cell leave, so the arrays are refreshed after nearly
    ''' every edit.
    ''' </summary>
    Private Sub gridFacCon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridFacCon.Leave, gridFacCon.MouseLeave, gridFacCon.LeaveCell
            TabChange_FacCon()
    End Sub

    ''' <summary>
    ''' Same date check and month list rebuild as in Init_GridFacCon, so a change to that logic has
    ''' to be made in all three places.
    ''' </summary>
    Private Sub dtSStartDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtSStartDate.TextChanged
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) And dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
            EndDate = FindEOCM(dtSEndDate.Value)
            If StartDate > EndDate Then
                MsgBox("Start Date cannot be greater than End Date", MsgBoxStyle.Critical, "Start Date greater than End Date")
                ControlSetFocus(dtSStartDate)
                Exit Sub
            End If

            gridFacCon.Cols(0).ComboList = StartDate.ToString("MMM-yyyy") & "|"

            Dim i As Integer
            Do While DateAdd(DateInterval.Month, i, StartDate) < DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
                i = i + 1
                WorkingDate = DateAdd(DateInterval.Month, i, StartDate)
                With gridFacCon.Cols(0)
                    .ComboList = .ComboList & WorkingDate.ToString("MMM-yyyy") & "|"
                End With
            Loop

            grpConstraints.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Same logic as dtSStartDate_TextChanged; changing either date rebuilds the list from both
    ''' pickers.
    ''' </summary>
    Private Sub dtSEndDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtSEndDate.TextChanged
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) And dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
            EndDate = FindEOCM(dtSEndDate.Value)
            If StartDate > EndDate Then
                MsgBox("Start Date cannot be greater than End Date", MsgBoxStyle.Critical, "Start Date greater than End Date")
                ControlSetFocus(dtSStartDate)
                Exit Sub
            End If

            gridFacCon.Cols(0).ComboList = StartDate.ToString("MMM-yyyy") & "|"

            Dim i As Integer
            Do While DateAdd(DateInterval.Month, i, StartDate) < DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
                i = i + 1
                WorkingDate = DateAdd(DateInterval.Month, i, StartDate)
                With gridFacCon.Cols(0)
                    .ComboList = .ComboList & WorkingDate.ToString("MMM-yyyy") & "|"
                End With
            Loop

            grpConstraints.Enabled = True

        End If
    End Sub

#End Region

#Region " Functions and Sub's"
    ''' <summary>
    ''' Scales cumulative oil to a fraction of oil in place; e.g. STOOIP 1,000,000, Np 100,000, Bo =
    ''' Boi = 1.2 and Swc 0.2 give 0.1 × 0.8 = 0.08. Zero STOOIP or Boi is not checked.
    ''' </summary>
    Public Function func_Npd(ByVal STOOIP, ByVal Np, ByVal Boi, ByVal Bo, ByVal Swc)
        Return ((Np * Bo) / (STOOIP * Boi)) * (1 - Swc)
    End Function

    ''' <summary>
    ''' E.g. Wi 200,000, STOOIP 1,000,000, Boi 1.25 and Swc 0.2 give 0.16 × 0.8 = 0.128.
    ''' </summary>
    Public Function func_Wid(ByVal STOOIP, ByVal Wi, ByVal Boi, ByVal Swc)
        Return (Wi / (STOOIP * Boi)) * (1 - Swc)
    End Function

    ''' <summary>
    ''' Converts surface water cut to a reservoir fraction; e.g. fws 0.5, Bo 1.2 and Bw 1.0 give 1 /
    ''' (1 + 1.2 × 1) ≈ 0.4545. fws 1 gives 1.
    ''' </summary>
    Public Function func_fwe(ByVal fws, ByVal Bo, ByVal Bw)
        Return 1 / (1 + (Bo / Bw) * ((1 / fws) - 1))   'Effective water fraction
    End Function

    ''' <summary>
    ''' With Npd 0.08, Wid 0.128, fwe 0.4545 and Swc 0.2 this is 0.08 − 0.5455 × 0.128 + 0.2 ≈
    ''' 0.2102.
    ''' </summary>
    Public Function func_Swe(ByVal Npd, ByVal Wid, ByVal fwe, ByVal Swc)
        Return (Npd - (1 - fwe) * Wid) + Swc
    End Function

    ''' <summary>
    ''' Nothing is drawn when there are no history points, so an earlier plot stays on screen.
    ''' </summary>
    Private Sub chartHistFw_AddXY(ByVal NoHistoryPoints As Integer)

        If NoHistoryPoints > 0 Then
            With chartHistFw
                ' Both series are removed and added again so repeated calls replace the points
                ' instead of appending to them.
                If .Series.IndexOf("History") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("History"))
                End If
                If .Series.IndexOf("Prediction") > -1 Then
                    .Series.RemoveAt(.Series.IndexOf("Prediction"))
                End If
                .Series.Add("History")
                .Series.Add("Prediction")

                ' Do Series properties
                .Series("History").IsVisibleInLegend = True
                .Series("History").ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series("History").MarkerStyle = CType(SelectMarkerHRate, DataVisualization.Charting.MarkerStyle)
                .Series("History").BorderWidth = 2
                .Series("History").MarkerSize = CInt(MarkerSize)
                .Series("History").Color = SelectColorHRate

                .Series("Prediction").IsVisibleInLegend = True
                .Series("Prediction").ChartType = DataVisualization.Charting.SeriesChartType.Point
                .Series("Prediction").MarkerStyle = CType(SelectMarkerLayer, DataVisualization.Charting.MarkerStyle)
                .Series("Prediction").BorderWidth = 2
                .Series("Prediction").MarkerSize = CInt(MarkerSize)
                .Series("Prediction").Color = SelectColorLayer

                Dim i As Integer
                ' History arrays are read from index 1, while the prediction arrays below are read
                ' from index 0 through NoLayers, giving NoLayers + 1 points.
                For i = 1 To NoHistoryPoints
                    .Series("History").Points.AddXY(HistNp(i), HistWatercut(i))
                Next
                If NoLayers > 0 Then
                    ' With areal sweep checked, the x values come from Npd_Ea instead of Npd; the
                    ' y values are fws in both cases.
                    If Not chkHArealSweep.Checked Then
                        For i = 1 To NoLayers + 1
                            .Series("Prediction").Points.AddXY(Npd(i - 1), fws(i - 1)) ' all data points
                        Next
                    Else
                        For i = 1 To NoLayers + 1
                            .Series("Prediction").Points.AddXY(Npd_Ea(i - 1), fws(i - 1))
                        Next
                    End If
                End If


                .Invalidate()

                ' Recompute chart's auto values
                .ResetAutoValues()
                .Refresh()
                .Visible = True

            End With
        End If

    End Sub

    Private Sub Init_chartHistFw()
        With chartHistFw

            'Round up 
            .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
            .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
            ' Both axes are pinned to 0–1 because Npd and fws are fractions.
            .ChartAreas("ChartArea1").AxisX.Minimum = 0
            .ChartAreas("ChartArea1").AxisX.Maximum = 1
            .ChartAreas("ChartArea1").AxisY.Minimum = 0
            .ChartAreas("ChartArea1").AxisY.Maximum = 1


            .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
            .ChartAreas("ChartArea1").CursorY.Interval = 0.0001

            .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"

            .ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
            .ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"

            ' Set scroll bar small change
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
            .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
            .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
        End With
    End Sub

    ''' <summary>
    ''' Insertion sort of indexes 1 to n by date, moving the three value arrays in step. E.g. dates
    ''' Mar, Jan, Feb: Jan shifts Mar up to give Jan, Mar, Feb, then Feb shifts Mar and stops at
    ''' Jan, giving Jan, Feb, Mar.
    ''' </summary>
    Private Sub SortHistory(ByVal n As Integer,
                            ByRef AR() As Date,
                            ByRef BR() As Double,
                            ByRef CR() As Double,
                            ByRef DR() As Double)
        Dim i As Integer
        Dim j As Integer
        Dim x As Date
        Dim y As Double
        Dim z As Double
        Dim w As Double

        For i = 1 To n
            x = AR(i)
            y = BR(i)
            z = CR(i)
            w = DR(i)
            j = i - 1
            Do While j >= 1
                ' Stopping on equal dates keeps rows with the same date in their original order.
                If AR(j) <= x Then Exit Do
                AR(j + 1) = AR(j)
                BR(j + 1) = BR(j)
                CR(j + 1) = CR(j)
                DR(j + 1) = DR(j)
                j = j - 1
            Loop
            If AR(j) > x Then j = 0
            AR(j + 1) = x
            BR(j + 1) = y
            CR(j + 1) = z
            DR(j + 1) = w
        Next
    End Sub

    ''' <summary>
    ''' Reads a comma-separated history file into the 1-based Hist arrays and then refreshes the
    ''' history grid and calculations.
    ''' </summary>
    Private Sub btnImportCSVH_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportCSVH.Click
        Dim sFileName As IO.StreamReader = Nothing
        Dim nCount As Integer = 1
        Dim sLine As String
        Dim ci As IFormatProvider = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim data As Object()
        Dim styles As NumberStyles = NumberStyles.Number Or NumberStyles.Float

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
                .Title = "Select a Production History File to import"
                .ValidateNames = True
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    sFileName = New StreamReader(.OpenFile)
                    sFileName.BaseStream.Seek(0, SeekOrigin.Begin)
                    ' ***************************************
                    Do While sFileName.Peek() > -1
                        sLine = sFileName.ReadLine()
                        data = sLine.Split(New Char() {","c})
                        ' Only lines with exactly four fields and a date-like first field are
                        ' kept, so header and blank lines are skipped.
                        If data.Length = 4 And IsDate(data(0)) Then
                            ' IsDate accepts more formats than ParseExact, so a date not written
                            ' as dd-MMM-yyyy throws here; the Catch below shows the message and
                            ' the grid routines are not called, although rows already read stay in
                            ' the arrays.
                            HistMonth(nCount) = DateTime.ParseExact(data(0), "dd-MMM-yyyy", System.Globalization.CultureInfo.CurrentCulture)
                            If data(0) <> "" Then HistMonth(nCount) = FindSOCM(HistMonth(nCount))
                            ' An empty field is stored as zero.
                            HistOilVolume(nCount) = If(data(1) <> "", Double.Parse(data(1), styles, ci), 0)
                            HistWaterVolume(nCount) = If(data(2) <> "", Double.Parse(data(2), styles, ci), 0)
                            HistWIVolume(nCount) = If(data(3) <> "", Double.Parse(data(3), styles, ci), 0)

                            ' NoHistoryPoints changes only when a line is accepted, so a file with
                            ' no valid lines leaves the previous count in place for the calls
                            ' below.
                            NoHistoryPoints = nCount
                            nCount = nCount + 1
                        End If
                    Loop

                    Grid_History(NoHistoryPoints)
                    TabChange_GridHistory()
                    Grid_HistoryCalc(NoHistoryPoints)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally
            If sFileName IsNot Nothing Then sFileName.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Areal sweep efficiency from one of three coefficient sets chosen by Method; any other Method
    ''' leaves all six coefficients Nothing, which late-bound arithmetic treats as zero, so a
    ''' positive Mobility then gives 1.
    ''' </summary>
    Public Function EaCalc(ByVal Method As Integer, ByVal fws As Double, ByVal Mobility As Double)
        Dim A, B, C, D, E, F, Ea
        If Method = 1 Then
            'Vertical HF, constant mobility radial flow; Honarpour, Cullick, Koederitz and Latimer
            A = -0.2062
            B = -0.0712
            C = -0.511
            D = 0.3048
            E = 0.123
            F = 0.4394
        ElseIf Method = 2 Then
            'Perpendicular bisector method, Habermann
            A = -0.3014
            B = -0.1568
            C = -0.9402
            D = 0.3714
            E = -0.0865
            F = 0.8805
        ElseIf Method = 3 Then
            'Two Wells in Adjacent Areas (M=1) & Line-Drive Pattern; Koederitz and Harmon
            A = -0.2077
            B = -0.1059
            C = -0.3526
            D = 0.2608
            E = 0.2444
            F = 0.3158
        End If
        ' E.g. Method 2, Mobility 1 and fws 0.5: (−0.3014 × ln 0.8432 − 0.9402) × 0.5 ≈ −0.444 and
        ' 0.3714 × ln 0.9135 ≈ −0.034, so the denominator is ≈ 1.402 and Ea ≈ 0.71. Mobility + B
        ' or Mobility + E at or below zero makes Log return NaN or −Infinity.
        Ea = 1 / ((A * Log(Mobility + B) + C) * fws + D * Log(Mobility + E) + F + 1)
        ' The result is clamped to 0–1, but NaN passes through both checks because comparisons
        ' with NaN are false.
        If Ea < 0 Then Ea = 0
        If Ea > 1 Then Ea = 1
        Return Ea
    End Function

    ''' <summary>
    ''' Uses the stepper value as STOOIP and the text as the step, then rebuilds the stepper range
    ''' around them. Empty text or a zero stepper value skips everything.
    ''' </summary>
    Private Sub txtSTOOIPInter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSTOOIPInter.TextChanged
        Dim style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim title As String

        If udIterate.Value <> 0 And txtSTOOIPInter.Text <> "" Then
            STOOIP = Double.Parse(udIterate.Value, styles, curC)
            Dim ParsedInter As Double
            ' Text that does not parse leaves the stepper as it was, but STOOIP has already been
            ' set from the stepper.
            If Not Double.TryParse(txtSTOOIPInter.Text, styles, curC, ParsedInter) Then Exit Sub
            InterSTOOIP = ParsedInter
            udIterate.Increment = InterSTOOIP
            ' Minimum and Maximum are set before Value so the value lies inside the new range;
            ' e.g. STOOIP 5,000,000 and step 100,000 give a range of 100,000 to 500,000,000.
            udIterate.Minimum = Min(InterSTOOIP, STOOIP)
            udIterate.Maximum = STOOIP * 100
            udIterate.Value = STOOIP
            udIterate.Visible = True
            If NoHistoryPoints > 0 Then Grid_HistoryCalc(NoHistoryPoints)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as txtSTOOIPInter_TextChanged, except the stepper value is parsed with the
    ''' current culture defaults.
    ''' </summary>
    Private Sub udIterate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles udIterate.MouseDown
        Dim style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim title As String

        If udIterate.Value <> 0 And txtSTOOIPInter.Text <> "" Then
            STOOIP = Double.Parse(udIterate.Value)
            Dim ParsedInter As Double
            If Not Double.TryParse(txtSTOOIPInter.Text, styles, curC, ParsedInter) Then Exit Sub
            InterSTOOIP = ParsedInter
            udIterate.Increment = InterSTOOIP
            udIterate.Minimum = Min(InterSTOOIP, STOOIP)
            udIterate.Maximum = STOOIP * 100
            udIterate.Value = STOOIP
            udIterate.Visible = True
            If NoHistoryPoints > 0 Then Grid_HistoryCalc(NoHistoryPoints)
        End If
    End Sub


    Private Sub chkHArealSweep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHArealSweep.CheckedChanged
        If chkHArealSweep.Checked = True Then
            lblHMethod.Enabled = True
            lstHEaMethod.Enabled = True
        ElseIf chkHArealSweep.Checked = False Then
            lblHMethod.Enabled = False
            lstHEaMethod.Enabled = False
        End If
        ' Calling the step handler reruns the range setup and Grid_HistoryCalc, so toggling areal
        ' sweep takes effect only when that handler's guard holds.
        txtSTOOIPInter_TextChanged(txtSTOOIPInter, New System.EventArgs())
    End Sub

#End Region

End Class
