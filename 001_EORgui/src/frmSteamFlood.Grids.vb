' Fills the form's FlexGrid tables from shared 1-based arrays, copies edited input tables back
' into those arrays, and builds hover text for the prediction chart. The results grid is filled
' either from the time-step arrays or from the report arrays. The viscosity, steam, wellbore and
' surface tables are each laid out by an Init routine, filled by a GridFill routine that calls
' that Init first, and, where a Leave handler exists, read back into the arrays when focus leaves
' the grid. In every grid row 0 holds the captions, and row n pairs with array index n.
Imports C1.Win.C1FlexGrid

Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Builds the tooltip for a hovered point on the "Rate" series. On the dated report chart it
    ''' reads the report arrays; otherwise it reads the time-step arrays.
    ''' </summary>
    Private Sub chartPrediction_GetToolTipText(sender As Object, _
                                           e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) _
                                           Handles ChartPrediction.GetToolTipText

        'Check selected chart element and set tooltip text
        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                ' The chart's PointIndex starts at 0 while the arrays start at 1, so each lookup
                ' adds one: hovering the first point (PointIndex 0) reads element 1.
                Dim i As Integer = 1
                ' The point is hit-tested again at the mouse position, and text is produced only
                ' when this test also lands on a data point.
                Dim vResult As DataVisualization.Charting.HitTestResult = ChartPrediction.HitTest(e.X, e.Y)
                Dim vText As String

                If vResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                    ' The X value type of the "Rate" series decides the data source: a date axis
                    ' means the report arrays are plotted, any other axis means the time-step
                    ' arrays are plotted.
                    If vResult.Series.Name = "Rate" And vResult.Series.XValueType = DataVisualization.Charting.ChartValueType.Date Then
                        ' With no calculated periods e.Text is left unset, so no custom text is
                        ' shown.
                        If NumCalcPeriods > 0 Then
                            vText = "Date : " & Format(ReportDates(vResult.PointIndex + 1), "dd-MMM-yyyy") & vbCrLf
                            vText = vText & "Oil Rate: " & Format(ReportOilRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Gas Rate : " & Format(ReportGasRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Water Rate : " & Format(ReportWaterRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Steam Injection Rate : " & Format(ReportSteamRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Cumulative Oil : " & Format(ReportOilCum(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Gas : " & Format(ReportGasCum(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Water : " & Format(ReportWaterCum(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Steam Injection : " & Format(ReportSteamCum(vResult.PointIndex + 1), "0.00") & vbCrLf
                            ' Cumulative oil divided by STOOIP, times 1000; for example 12.5 /
                            ' 25000 * 1000 gives 0.5000.
                            vText = vText & "Oil Recovery Factor: " & Format(ReportOilCum(vResult.PointIndex + 1) / STOOIP * 1000, "0.0000") & vbCrLf
                            e.Text = vText
                        End If
                    ElseIf vResult.Series.Name = "Rate" And vResult.Series.XValueType <> DataVisualization.Charting.ChartValueType.Date Then
                        If NumCalcPeriods > 0 Then
                            ' Same layout as the dated branch, but the first line shows elapsed
                            ' years and the values come from the time-step arrays.
                            vText = "Time (years) : " & Format(TimeYRS(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Oil Rate: " & Format(OilRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Gas Rate : " & Format(GasRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Water Rate : " & Format(WaterRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Steam Injection Rate : " & Format(SteamRate(vResult.PointIndex + 1), "0.0") & vbCrLf
                            vText = vText & "Cumulative Oil : " & Format(CumOil(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Gas : " & Format(CumGas(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Water : " & Format(CumWater(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Cumulative Steam Injection : " & Format(CumSteam(vResult.PointIndex + 1), "0.00") & vbCrLf
                            vText = vText & "Oil Recovery Factor: " & Format(CumOil(vResult.PointIndex + 1) / STOOIP * 1000, "0.0000") & vbCrLf
                            e.Text = vText
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Resets the results grid and writes its captions. CalcFrequency 3 labels column 0 as time in
    ''' years; any other value labels it as a date. The grid must already have at least twelve
    ''' columns, because this routine sets captions up to Cols(11) but never sets Cols.Count.
    ''' </summary>
    Private Sub Init_gridProfiles(ByVal CalcFrequency)

        Dim ic As Integer

        With gridProfiles
            .Clear(ClearFlags.All)
            ' The header row is three default rows tall so that captions split by CrLf onto up to
            ' three lines stay readable.
            .Rows(0).Height = 3 * .Rows.DefaultSize

            If CalcFrequency = 3 Then
                .Cols(0).Caption = "Time" & ControlChars.CrLf & "[Years]"
            Else
                .Cols(0).Caption = "Date"
            End If

            .Cols(1).Caption = "Oil Rate" & ControlChars.CrLf & "[bbl/d]"
            .Cols(2).Caption = "Gas Rate" & ControlChars.CrLf & "[Mscf/d]"
            .Cols(3).Caption = "Water Rate" & ControlChars.CrLf & "[bbl/d]"
            .Cols(4).Caption = "Steam Rate" & ControlChars.CrLf & "[BCWE/d]"
            .Cols(5).Caption = "Cumulative" & ControlChars.CrLf & "Oil" & ControlChars.CrLf & "[Mbbl]"
            .Cols(6).Caption = "Cumulative" & ControlChars.CrLf & "Gas" & ControlChars.CrLf & "[MMscf]"
            .Cols(7).Caption = "Cumulative" & ControlChars.CrLf & "Water" & ControlChars.CrLf & "[Mbbl]"
            .Cols(8).Caption = "Cumulative" & ControlChars.CrLf & "Steam" & ControlChars.CrLf & "[MBCWE]"
            .Cols(9).Caption = "WOR"
            .Cols(10).Caption = "Watercut"
            .Cols(11).Caption = "Oil RF" & ControlChars.CrLf & "[Fraction of" & ControlChars.CrLf & "OIP at Start]"

            ' Only the fixed (caption) cells are centred; data cells keep their default alignment.
            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next ic

            .AutoSizeCols(15)

        End With

    End Sub

    ''' <summary>
    ''' Shows the time-step results, one grid row per calculation point. Rows.Count is NoCalcPoints
    ''' + 1 to leave room for the caption row, so 40 points give 41 rows. Both parameters are
    ''' untyped, so NoCalcPoints is converted with CInt for the loop bound.
    ''' </summary>
    Private Sub GridFill_gridProfiles(ByVal CalcFrequency, ByVal NoCalcPoints)

        Dim pt As Integer

        gridProfiles.Clear(ClearFlags.Content)
        Init_gridProfiles(CalcFrequency)

        gridProfiles.Rows.Count = NoCalcPoints + 1

        For pt = 1 To CInt(NoCalcPoints)
            gridProfiles(pt, 0) = Format(TimeYRS(pt), "N2")
            gridProfiles(pt, 1) = Format(OilRate(pt), "N2")
            gridProfiles(pt, 2) = Format(GasRate(pt), "N2")
            gridProfiles(pt, 3) = Format(WaterRate(pt), "N2")
            gridProfiles(pt, 4) = Format(SteamRate(pt), "N2")
            gridProfiles(pt, 5) = Format(CumOil(pt), "N2")
            gridProfiles(pt, 6) = Format(CumGas(pt), "N2")
            gridProfiles(pt, 7) = Format(CumWater(pt), "N2")
            gridProfiles(pt, 8) = Format(CumSteam(pt), "N2")
            ' Water-oil ratio is water rate over oil rate, and watercut is water over total
            ' liquid; water 300 and oil 100 give WOR 3.00 and watercut 0.7500.
            gridProfiles(pt, 9) = Format(WaterRate(pt) / OilRate(pt), "N2")
            gridProfiles(pt, 10) = Format(WaterRate(pt) / (WaterRate(pt) + OilRate(pt)), "N4")
            gridProfiles(pt, 11) = Format(CumOil(pt) / STOOIP * 1000, "N4")
        Next pt

        gridProfiles.AutoSizeCols(15)

    End Sub

    ''' <summary>
    ''' Shows the report-period results in the same columns as the time-step view. Here column 0 is
    ''' formatted from ReportDates instead of elapsed years.
    ''' </summary>
    Private Sub GridFill_gridProfiles2(CalcFrequency, NoPoints)

        Dim pt As Integer

        gridProfiles.Clear(ClearFlags.Content)
        Init_gridProfiles(CalcFrequency)

        gridProfiles.Rows.Count = NoPoints + 1

        For pt = 1 To CInt(NoPoints)

            ' CalcFrequency 2 shows only the year; every other value shows month and year.
            If CalcFrequency = 2 Then
                gridProfiles(pt, 0) = Format(ReportDates(pt), "yyyy")
            Else
                gridProfiles(pt, 0) = Format(ReportDates(pt), "MMM-yyyy")
            End If

            gridProfiles(pt, 1) = Format(ReportOilRate(pt), "N2")
            gridProfiles(pt, 2) = Format(ReportGasRate(pt), "N2")
            gridProfiles(pt, 3) = Format(ReportWaterRate(pt), "N2")
            gridProfiles(pt, 4) = Format(ReportSteamRate(pt), "N2")
            gridProfiles(pt, 5) = Format(ReportOilCum(pt), "N2")
            gridProfiles(pt, 6) = Format(ReportGasCum(pt), "N2")
            gridProfiles(pt, 7) = Format(ReportWaterCum(pt), "N2")
            gridProfiles(pt, 8) = Format(ReportSteamCum(pt), "N2")
            gridProfiles(pt, 9) = Format(ReportWOR(pt), "N2")
            ' Watercut is rebuilt from the stored WOR as 1 / (1 + 1/WOR); WOR 3 gives 1 / 1.3333,
            ' which is 0.7500, the same value water/(water+oil) gives.
            gridProfiles(pt, 10) = Format(1 / (1 + 1 / ReportWOR(pt)), "N4")
            gridProfiles(pt, 11) = Format(ReportOilCum(pt) / STOOIP * 1000, "N4")
        Next pt

        gridProfiles.AutoSizeCols(15)

    End Sub

    ''' <summary>
    ''' Lays out the three-column viscosity table.
    ''' </summary>
    Private Sub Init_gridViscosity()

        Dim ic As Integer

        With gridViscosity
            .Clear(ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(0).Caption = "Temperature" & ControlChars.CrLf & "[deg.F]"
            .Cols(1).Caption = "Saturated Steam" & ControlChars.CrLf & "Viscosity" & ControlChars.CrLf & "[cP]"
            .Cols(2).Caption = "Saturated Liquid" & ControlChars.CrLf & "Water Viscosity" & ControlChars.CrLf & "[cP]"

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next ic

            ' The row count is the combo index plus 3: one caption row plus index + 2 data rows.
            ' Index 0 therefore gives two editable rows.
            gridViscosity.Rows.Count = cboNVT.SelectedIndex + 3

            .AutoSizeCols(15)

        End With

    End Sub

    ''' <summary>
    ''' Writes the viscosity arrays into the grid. Only positive entries are written, so zero
    ''' entries show as blank cells instead of 0.
    ''' </summary>
    Private Sub GridFill_gridViscosity()

        Dim ir As Integer

        gridViscosity.Clear(ClearFlags.Content)
        Init_gridViscosity()

        For ir = 1 To 30
            If TIAB(ir) > 0 Then
                gridViscosity(ir, 0) = TIAB(ir)
            End If
            If UMUTB(ir) > 0 Then
                gridViscosity(ir, 1) = UMUTB(ir)
            End If
            If UMUTL(ir) > 0 Then
                gridViscosity(ir, 2) = UMUTL(ir)
            End If
        Next ir

    End Sub

    ''' <summary>
    ''' Turns a grid cell into a number: a null or blank cell gives 0, and any other text goes
    ''' through Double.Parse using the current culture, which throws on non-numeric text.
    ''' </summary>
    Private Function ParseCell(ByVal v As Object) As Double
        If v Is Nothing OrElse v.ToString().Trim() = "" Then Return 0
        Return Double.Parse(v.ToString())
    End Function

    ''' <summary>
    ''' Copies the viscosity grid back into TIAB, UMUTB and UMUTL. A row is copied only if at least
    ''' one of its three cells is positive. A fully blank or zero row leaves the array entries for
    ''' that index unchanged, so values entered earlier stay in place.
    ''' </summary>
    Private Sub TabChange_gridViscosity()

        Dim iv As Integer

        For iv = 1 To gridViscosity.Rows.Count - 1
            If ParseCell(gridViscosity(iv, 0)) > 0 Or ParseCell(gridViscosity(iv, 1)) > 0 Or ParseCell(gridViscosity(iv, 2)) > 0 Then
                TIAB(iv) = ParseCell(gridViscosity(iv, 0))
                UMUTB(iv) = ParseCell(gridViscosity(iv, 1))
                UMUTL(iv) = ParseCell(gridViscosity(iv, 2))
            End If
        Next iv

    End Sub

    ''' <summary>
    ''' Commits viscosity edits each time focus leaves the grid.
    ''' </summary>
    Private Sub gridViscosity_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridViscosity.Leave

        Call TabChange_gridViscosity()

    End Sub

    ''' <summary>
    ''' Lays out the eight-column steam-property table. Its row count follows the same rule as the
    ''' viscosity table: combo index + 3.
    ''' </summary>
    Private Sub Init_gridSteam()

        Dim ic As Integer

        With gridSteam
            .Clear(ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(0).Caption = "Steam" & ControlChars.CrLf & "Pressure" & ControlChars.CrLf & "[psi]"
            .Cols(1).Caption = "Steam" & ControlChars.CrLf & "Temperature" & ControlChars.CrLf & "[deg.F]"
            .Cols(2).Caption = "Liquid Water" & ControlChars.CrLf & "Specific Volume" & ControlChars.CrLf & "[ft³/lb]"
            .Cols(3).Caption = "Steam" & ControlChars.CrLf & "Specific Volume" & ControlChars.CrLf & "[ft³/lb]"
            .Cols(4).Caption = "Liquid Water" & ControlChars.CrLf & "Enthalpy" & ControlChars.CrLf & "[BTU/lb]"
            .Cols(5).Caption = "Steam" & ControlChars.CrLf & "Enthalpy" & ControlChars.CrLf & "[BTU/lb]"
            .Cols(6).Caption = "Liquid Water" & ControlChars.CrLf & "Entropy" & ControlChars.CrLf & "[BTU/lb-deg.F]"
            .Cols(7).Caption = "Steam" & ControlChars.CrLf & "Entropy" & ControlChars.CrLf & "[BTU/lb-deg.F]"

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next ic

            gridSteam.Rows.Count = cboNST.SelectedIndex + 3

            .AutoSizeCols(15)

        End With

    End Sub

    ''' <summary>
    ''' Writes the steam-property arrays into the grid, skipping entries that are not positive so
    ''' they stay blank.
    ''' </summary>
    Private Sub GridFill_gridSteam()

        Dim ir As Integer

        gridSteam.Clear(ClearFlags.Content)
        Init_gridSteam()

        For ir = 1 To 200
            If PTAB(ir) > 0 Then gridSteam(ir, 0) = PTAB(ir)
            If TTAB(ir) > 0 Then gridSteam(ir, 1) = TTAB(ir)
            If SLTAB(ir) > 0 Then gridSteam(ir, 2) = SLTAB(ir)
            If SGTAB(ir) > 0 Then gridSteam(ir, 3) = SGTAB(ir)
            If ENTBL(ir) > 0 Then gridSteam(ir, 4) = ENTBL(ir)
            If ENTBG(ir) > 0 Then gridSteam(ir, 5) = ENTBG(ir)
            If ZENTRL(ir) > 0 Then gridSteam(ir, 6) = ZENTRL(ir)
            If ZENTRG(ir) > 0 Then gridSteam(ir, 7) = ZENTRG(ir)
        Next ir

    End Sub

    ''' <summary>
    ''' Unlike the viscosity copy-back, every data row is copied without a test. A blank cell
    ''' becomes 0 in its array through ParseCell, and array entries beyond the grid's last row are
    ''' left untouched.
    ''' </summary>
    Private Sub TabChange_gridSteam()

        Dim iv As Integer

        For iv = 1 To gridSteam.Rows.Count - 1
            PTAB(iv) = ParseCell(gridSteam(iv, 0))
            TTAB(iv) = ParseCell(gridSteam(iv, 1))
            SLTAB(iv) = ParseCell(gridSteam(iv, 2))
            SGTAB(iv) = ParseCell(gridSteam(iv, 3))
            ENTBL(iv) = ParseCell(gridSteam(iv, 4))
            ENTBG(iv) = ParseCell(gridSteam(iv, 5))
            ZENTRL(iv) = ParseCell(gridSteam(iv, 6))
            ZENTRG(iv) = ParseCell(gridSteam(iv, 7))
        Next iv

    End Sub

    ''' <summary>
    ''' Commits steam-table edits when focus leaves the grid.
    ''' </summary>
    Private Sub gridSteam_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridSteam.Leave

        Call TabChange_gridSteam()

    End Sub

    ''' <summary>
    ''' Lays out the single-column table of wellbore increment lengths.
    ''' </summary>
    Private Sub Init_gridWellbore()

        Dim ic As Integer

        With gridWellbore
            .Clear(ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(0).Caption = "Length of" & ControlChars.CrLf & "Wellbore Increment" & ControlChars.CrLf & "[ft]"

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next ic

            ' The row count here is the combo index plus 1, so the index equals the number of data
            ' rows; index 0 leaves only the caption row.
            gridWellbore.Rows.Count = cboNWELL.SelectedIndex + 1

            .AutoSizeCols(15)

        End With

    End Sub

    ''' <summary>
    ''' Writes DELZ into the grid, showing only positive lengths.
    ''' </summary>
    Private Sub GridFill_gridWellbore()

        Dim i As Integer

        gridWellbore.Clear(ClearFlags.Content)
        Init_gridWellbore()

        For i = 1 To 20
            If DELZ(i) > 0 Then gridWellbore(i, 0) = DELZ(i)
        Next i

    End Sub

    ''' <summary>
    ''' Only cells whose value converts to a positive number overwrite DELZ. Zero or negative
    ''' entries keep the earlier length for that index.
    ''' </summary>
    Private Sub TabChange_gridWellbore()

        Dim iv As Integer

        For iv = 1 To gridWellbore.Rows.Count - 1
            If CDbl(gridWellbore(iv, 0)) > 0 Then DELZ(iv) = Double.Parse(gridWellbore(iv, 0))
        Next iv

    End Sub

    ''' <summary>
    ''' Commits wellbore increment edits when focus leaves the grid.
    ''' </summary>
    Private Sub gridWellbore_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridWellbore.Leave

        Call TabChange_gridWellbore()

    End Sub

    ''' <summary>
    ''' Lays out the single-column table of surface pipe increments. As with the wellbore table, the
    ''' combo index gives the number of data rows.
    ''' </summary>
    Private Sub Init_gridSurface()

        Dim ic As Integer

        With gridSurface
            .Clear(ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize

            .Cols(0).Caption = "Length of" & ControlChars.CrLf & "Surface Pipe Increment" & ControlChars.CrLf & "[ft]"

            For ic = 0 To .Cols.Count - 1
                .Cols(ic).TextAlignFixed = TextAlignEnum.CenterCenter
            Next ic

            gridSurface.Rows.Count = cboNSURF.SelectedIndex + 1

            .AutoSizeCols(15)

        End With

    End Sub

    ''' <summary>
    ''' Writes DELS into the grid, showing only positive lengths, after Init_gridSurface has set the
    ''' row count.
    ''' </summary>
    Private Sub GridFill_gridSurface()

        Dim i As Integer

        gridSurface.Clear(ClearFlags.Content)

        Init_gridSurface()

        For i = 1 To 20
            If DELS(i) > 0 Then gridSurface(i, 0) = DELS(i)
        Next i

    End Sub

End Class
