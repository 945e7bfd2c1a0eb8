' Runs the whole waterflood prediction when the Calculate button is clicked. It first discards
' earlier results, then reads and checks every input, converts metric entries to oilfield units
' and builds a monthly calendar. It then computes pore volume and oil in place and warns if the
' initial gas saturation is too high. The stage routines run in order: interference and fill-up
' only when gas is present, then breakthrough and post-breakthrough. Their per-stage arrays are
' joined into the combined c_ arrays, which feed the grids, the charts and, for more than one
' layer, the layer combination.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports C1.C1Excel

Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form

#Region "Calculations"
    ''' <summary>
    ''' Every early Exit Sub below leaves the arrays, grids and text boxes in the cleared state set
    ''' up here, so a failed run never shows results from an earlier one.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' ReDim without Preserve replaces each array with a fresh zero-filled one. The s_ and f_
        ' arrays hold indices 0 to 20, the bt_ arrays 0 to 27 and the c_ arrays 0 to 66.
        ReDim s_Winj(20)
        ReDim s_ro(20)
        ReDim s_r(20)
        ReDim s_iw(20)
        ReDim s_iwbar(20)
        ReDim s_Dt(20)
        ReDim s_sumDt(20)
        ReDim f_Winj(20)
        ReDim f_Ea(20)
        ReDim f_CondRatio(20)
        ReDim f_iw(20)
        ReDim f_iwbar(20)
        ReDim f_Dt(20)
        ReDim f_sumDt(20)
        ReDim f_qo(20)
        ReDim f_Np(20)

        ReDim bt_Winj(27)
        ReDim bt_Ea(27)
        ReDim bt_Qi_QiBT(27)
        ReDim bt_Qi(27)
        ReDim bt_dfwdSw(27)
        ReDim bt_Sw2(27)
        ReDim bt_fw2(27)
        ReDim bt_Sw2bar(27)
        ReDim bt_DNpnewly(27)
        ReDim bt_WORs(27)
        ReDim bt_Ed(27)
        ReDim bt_Np(27)
        ReDim bt_Wp(27)
        ReDim bt_krw(27)
        ReDim bt_Mob(27)
        ReDim bt_CR(27)
        ReDim bt_Qwi(27)
        ReDim bt_Qo(27)
        ReDim bt_Qw(27)
        ReDim bt_iwbar(27)
        ReDim bt_Dt(27)
        ReDim bt_sumDt(27)
        ' The stage milestone scalars are reset too, so a stage that does not run, such as
        ' interference when Sgi is 0, reports zero and not a stale value.
        TimeInterference = 0
        TimeFillup = 0
        TimeBreakthrough = 0
        Qwi_inter = 0
        Qwi_fillup = 0
        Qwi_Breakthrough = 0
        Qo_Breakthrough = 0
        Np_Breakthrough = 0

        ReDim c_sumDt(66)
        ReDim c_iw(66)
        ReDim c_Qo(66)
        ReDim c_Qw(66)
        ReDim c_Np(66)
        ReDim c_Wp(66)
        ReDim c_Winj(66)
        ReDim c_Er(66)
        ReDim c_WOR(66)
        Wii = 0
        Wif = 0
        WiBT = 0

        Init_gridInterference()
        Init_gridBreakthrough()
        Init_gridPostBreakthrough()
        Init_gridCombinedResults()
        ' The combined-layer grid is sized for 67 rows, matching the c_ arrays' 0 to 66 range.
        Init_gridCombinedLayerResults(67)

        txtMobility.Text = ""
        txtBTSwbarMobility.Text = ""
        txtSwbar.Text = ""
        txtTimeInterference.Text = ""
        txtQwiInter.Text = ""
        txtConductRatio.Text = ""
        txtTimeFillup.Text = ""
        txtQwiFillup.Text = ""
        txtEaBT.Text = ""
        txtTimeBreakthrough.Text = ""
        txtQwiBreakthrough.Text = ""
        txtQoiBreakthrough.Text = ""
        txtNpBreakthrough.Text = ""

        Dim mystyle As MsgBoxStyle
        Dim title As String
        Dim msg As String
        Dim i As Integer

        ' An empty field is not an error here: the user is prompted, the answer is written back
        ' into the box and the sub exits, so Calculate must be pressed again.
        mystyle = vbCritical
        title = "Please input a value"

        'Check and read data
        Try
        ' Every parse in this Try block shares the one FormatException handler, so one bad entry
        ' stops the whole run before anything is computed.
        If txtUo.Text <> "" Then
            ' Double.Parse raises FormatException on non-numeric text; the Catch below shows a
            ' message and leaves the sub.
            Muo = Double.Parse(txtUo.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblUo.Text
            txtUo.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtUo)
            Exit Sub
        End If

        If txtUw.Text <> "" Then
            Muw = Double.Parse(txtUw.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblUw.Text
            txtUw.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtUw)
            Exit Sub
        End If

        If txtkro.Text <> "" Then
            kroep = Double.Parse(txtkro.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblkro.Text
            txtkro.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtkro)
            Exit Sub
        End If

        If txtkrw.Text <> "" Then
            krwep = Double.Parse(txtkrw.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblkrw.Text
            txtkrw.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtkrw)
            Exit Sub
        End If
        ' Water-to-oil mobility ratio from endpoint permeabilities and viscosities; e.g. krw 0.3,
        ' Uw 0.5, kro 0.8, Uo 2 gives (0.3/0.5)/(0.8/2) = 0.6/0.4 = 1.5.
        Mobility = (krwep / Muw) / (kroep / Muo)
        txtMobility.Text = Format(Mobility, "N6")

        If txtArea.Text <> "" Then
            'AreaAcres will actually have the fieldwide area here
            PatternArea = Double.Parse(txtArea.Text, styles, curC)
            ' Index 0 takes the entry as acres, 1 divides square feet by 43560 (87120 ft² gives 2
            ' acres), and 2 divides square metres by the square metres in one acre. PatternArea
            ' keeps the unconverted number.
            If cboArea.SelectedIndex = 0 Then
                AreaAcres = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then
                AreaAcres = Double.Parse(txtArea.Text, styles, curC) / 43560.0#
            ElseIf cboArea.SelectedIndex = 2 Then
                AreaAcres = Double.Parse(txtArea.Text, styles, curC) / 4046.8564224000083
            End If
        Else
            msg = "Please input a value for " & lblArea.Text
            txtArea.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtArea)
            Exit Sub
        End If

        If txtSor.Text <> "" Then
            Sor = Double.Parse(txtSor.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblSor.Text
            txtSor.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtSor)
            Exit Sub
        End If

        If txtSwc.Text <> "" Then
            Swc = Double.Parse(txtSwc.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblSwc.Text
            txtSwc.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtSwc)
            Exit Sub
        End If

        If txtSg.Text <> "" Then
            Sgi = Double.Parse(txtSg.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblSg.Text
            txtSg.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtSg)
            Exit Sub
        End If

        If txtBo.Text <> "" Then
            Bo = Double.Parse(txtBo.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblBo.Text
            txtBo.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtBo)
            Exit Sub
        End If

        If txtBw.Text <> "" Then
            Bw = Double.Parse(txtBw.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblBw.Text
            txtBw.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtBw)
            Exit Sub
        End If

        If txtPorosity.Text <> "" Then
            Porosity = Double.Parse(txtPorosity.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblPorosity.Text
            txtPorosity.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtPorosity)
            Exit Sub
        End If

        If txtPermeability.Text <> "" Then
            Permeability = Double.Parse(txtPermeability.Text, styles, curC)
        Else
            msg = "Please input a value for " & lblPermeability.Text
            txtPermeability.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtPermeability)
            Exit Sub
        End If

        If txtThickness.Text <> "" Then
            ' In non-oilfield units, lengths are divided by feettometre and pressure drop is
            ' multiplied by bartopsi, so all later formulas work in feet and psi.
            If AppUnits = "Oilfield" Then
                ResThickness = Double.Parse(txtThickness.Text, styles, curC)
            Else
                'Convert to feet
                ResThickness = Double.Parse(txtThickness.Text, styles, curC) / feettometre
            End If
        Else
            msg = "Please input a value for " & lblThickness.Text
            txtThickness.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtThickness)
            Exit Sub
        End If

        If txtWellRadius.Text <> "" Then
            If AppUnits = "Oilfield" Then
                rwell = Double.Parse(txtWellRadius.Text, styles, curC)
            Else
                'Convert to feet
                rwell = Double.Parse(txtWellRadius.Text, styles, curC) / feettometre
            End If
        Else
            msg = "Please input a value for " & lblWellRadius.Text
            txtWellRadius.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtWellRadius)
            Exit Sub
        End If

        If txtDP.Text <> "" Then
            If AppUnits = "Oilfield" Then
                PressDP = Double.Parse(txtDP.Text, styles, curC)
            Else
                'Convert bar to psi
                PressDP = Double.Parse(txtDP.Text, styles, curC) * bartopsi
            End If
        Else
            msg = "Please input a value for " & lblDP.Text
            txtDP.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtDP)
            Exit Sub
        End If

        If txtrei.Text <> "" Then
            If AppUnits = "Oilfield" Then
                DistInjInj = Double.Parse(txtrei.Text, styles, curC)
            Else
                'Convert to feet
                DistInjInj = Double.Parse(txtrei.Text, styles, curC) / feettometre
            End If
        Else
            msg = "Please input a value for " & lblrei.Text
            txtrei.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtrei)
            Exit Sub
        End If

        If txtDistinjprod.Text <> "" Then
            DistProdInj = Double.Parse(txtDistinjprod.Text, styles, curC)
            If AppUnits = "Oilfield" Then
                DistProdInj = Double.Parse(txtDistinjprod.Text, styles, curC)
            Else
                'Convert to feet
                DistProdInj = Double.Parse(txtDistinjprod.Text, styles, curC) / feettometre
            End If
        Else
            msg = "Please input a value for " & lblDistinjprod.Text
            txtDistinjprod.Text = VB.InputBox(msg, title)
            ControlSetFocus(txtDistinjprod)
            Exit Sub
        End If

        ' NpFillup is optional, and an empty box leaves its previous value in place.
        If txtNpFillup.Text <> "" Then
            NpFillup = Double.Parse(txtNpFillup.Text, styles, curC)
        End If
        Catch ex As FormatException
            MsgBox("Please input numeric values only", mystyle, title)
            Exit Sub
        End Try

        ' Date fields cannot be filled in through an input box, so a bad date only shows a message
        ' and moves focus to the picker.
        If dtSStartDate.Text.Length > 0 And IsDate(dtSStartDate.Text) Then
            ' The run starts one day after the date FindEOPM returns for the chosen start date.
            ' The end is the date FindEOCM returns for the chosen end date.
            StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
        Else
            msg = "Please input a value for " & lblSStartDate.Text
            MsgBox(msg, mystyle, title)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If

        If dtSEndDate.Text.Length > 0 And IsDate(dtSEndDate.Text) Then
            EndDate = FindEOCM(dtSEndDate.Value)
        Else
            msg = "Please input a value for " & lblSEndDate.Text
            MsgBox(msg, mystyle, title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If

        'Start reading other necessary values.
        ReportFrequency = cboReport.SelectedIndex
        ' Equal dates are rejected as well, since the calendar needs at least one period.
        If StartDate >= EndDate Then
            msg = "Please input an End Date that is later than the Start Date"
            MsgBox(msg, mystyle, title)
            ControlSetFocus(dtSEndDate)
            Exit Sub
        End If

        i = 0
        ' The arrays are sized by the month difference plus one; e.g. January to December of one
        ' year gives DateDiff 11 and indices 0 to 12, the extra slot holding the month after the
        ' end.
        ReDim CalcDates(CInt(DateDiff(DateInterval.Month, StartDate, EndDate)) + 1) 'always get next month beyond what was asked
        ReDim CalcDays(CInt(DateDiff(DateInterval.Month, StartDate, EndDate)) + 1) 'always get next month beyond what was asked
        ReDim CalcCumDays(CInt(DateDiff(DateInterval.Month, StartDate, EndDate)) + 1) 'always get next month beyond what was asked

        CalcDates(1) = StartDate

        ' Period i starts i-1 months after StartDate. Its day count runs inclusively from that
        ' date to the FindEOCM date. CalcCumDays(0) stays 0, so the running total starts from the
        ' first period.
        Do
            i = i + 1
            CalcDates(i) = DateAdd(DateInterval.Month, i - 1, StartDate)
            CalcDays(i) = DateDiff(DateInterval.Day, CalcDates(i), FindEOCM(CalcDates(i))) + 1
            CalcCumDays(i) = CalcCumDays(i - 1) + CalcDays(i)
        Loop Until CalcDates(i) >= DateAdd(DateInterval.Day, 1, FindEOPM(EndDate))
        ' The period count comes from the array bound, not from the loop counter.
        NumCalcPeriods = CalcDays.GetUpperBound(0)

        ' 7758.37 barrels per acre-foot; e.g. 40 acres × 20 ft × 0.2 porosity gives about
        ' 1,241,339 bbl.
        PoreVolume = 7758.366904237324 * AreaAcres * ResThickness * Porosity
        'Oil in place at specified drainage area
        STOOIP = PoreVolume * (1 - Sgi - Swc) / Bo

        Try
        ' Find_Swbarbt runs before the gas-saturation check, which reads BTMobility and Swbarmin
        ' immediately afterwards.
        Find_Swbarbt()
        Catch ex As FormatException
            MsgBox("Please input numeric values only", mystyle, title)
            Exit Sub
        End Try
        'find maximum allowable gas saturation
        Dim a, Sgi_max As Double

        ' The limit scales the mobile pore space, 1 - Swc - Sgi minus (1 - Swbarmin), by the
        ' coefficient Coeff_C returns for BTMobility.
        a = Coeff_C(BTMobility)
        Sgi_max = a * (1 - Swc - Sgi - (1 - Swbarmin))

        ' This check only warns; the calculation still runs with the entered Sgi. The title is
        ' restored to its default text afterwards.
        If Sgi > Sgi_max Then
            msg = "The input initial gas saturation, Sgi=" & CStr(Sgi) & ", is greater than the calculated maximum value, Sgi*=" & Format(Sgi_max, "N4") & ", for reliable results." & vbCrLf
            msg += "The calculations will likely yield WOR and recovery values, at any injected water values, higher than those actually expected."
            title = "Maximum Initial Gas Saturation Check"
            MsgBox(msg, mystyle, title)
            title = "Please input a value"
        End If

        'Do the actual calculations here

        chartRelPerm_AddXY(NoPoints)

        'Case of Sgi > 0
        If Sgi > 0 Then
            ' With free gas present, the interference and fill-up stages run first and fill the s_
            ' arrays. With no gas, flooding starts directly at fill-up.
            Start_to_Interference()
            Interference_to_Fillup()

            ' Before fill-up no oil or water is produced, so the first 20 combined rows carry only
            ' time, rate and cumulative injection.
            For i = 1 To 20
                c_sumDt(i) = s_sumDt(i)
                c_iw(i) = s_iw(i)
                c_Qo(i) = 0
                c_Qw(i) = 0
                c_Np(i) = 0
                c_Wp(i) = 0
                c_Winj(i) = s_Winj(i)
                c_Er(i) = 0
                c_WOR(i) = 0
            Next
        End If

        ' These two stages always run, in this order, and fill the f_ and bt_ arrays that the
        ' combined rows below read.
        Fillup_to_WaterBreakthrough()
        WaterBreakthrough_to_End()

        'Differentiated on case of Sgi > 0
        If Sgi > 0 Then

            ' With gas, rows 21 to 40 take fill-up entries 1 to 20. Water is not yet produced, so
            ' Qw, Wp and WOR stay 0.
            For i = 21 To 40
                c_sumDt(i) = f_sumDt(i - 20)
                c_iw(i) = f_iw(i - 20)
                c_Qo(i) = f_qo(i - 20)
                c_Qw(i) = 0
                c_Np(i) = f_Np(i - 20)
                c_Wp(i) = 0
                c_Winj(i) = f_Winj(i - 20)
                c_Er(i) = c_Np(i) / STOOIP
                c_WOR(i) = 0
            Next

            ' Rows 41 to 66 take breakthrough entries 2 to 27 (row 41 maps to bt index 2, row 66
            ' to 27), so bt indices 0 and 1 never reach the combined results.
            For i = 41 To 66
                c_sumDt(i) = bt_sumDt(i - 39)
                c_iw(i) = bt_Qwi(i - 39)
                c_Qo(i) = bt_Qo(i - 39)
                c_Qw(i) = bt_Qw(i - 39)
                c_Np(i) = bt_Np(i - 39)
                c_Wp(i) = bt_Wp(i - 39)
                c_Winj(i) = bt_Winj(i - 39)
                ' Recovery factor is cumulative oil over STOOIP; e.g. Np 72,411 STB against
                ' 724,114 STB gives 0.10.
                c_Er(i) = c_Np(i) / STOOIP
                c_WOR(i) = c_Qw(i) / c_Qo(i)
            Next
            ' The row count passed here, 66 with gas, must match the last combined row that was
            ' filled.
            GridFill_gridCombinedResults(66)
            chartBaseWORRecovery_AddXY(66)
            chartBaseProfile_AddXY(66)
        Else

            ' Without gas the combined table starts at fill-up, so rows 1 to 20 map one-to-one to
            ' f_ entries 1 to 20.
            For i = 1 To 20
                c_sumDt(i) = f_sumDt(i)
                c_iw(i) = f_iw(i)
                c_Qo(i) = f_qo(i)
                c_Qw(i) = 0
                c_Np(i) = f_Np(i)
                c_Wp(i) = 0
                c_Winj(i) = f_Winj(i)
                c_Er(i) = c_Np(i) / STOOIP
                c_WOR(i) = 0
            Next

            ' Rows 21 to 46 take breakthrough entries 2 to 27 (row 21 maps to index 2), giving 46
            ' combined rows in all.
            For i = 21 To 46
                c_sumDt(i) = bt_sumDt(i - 19)
                c_iw(i) = bt_Qwi(i - 19)
                c_Qo(i) = bt_Qo(i - 19)
                c_Qw(i) = bt_Qw(i - 19)
                c_Np(i) = bt_Np(i - 19)
                c_Wp(i) = bt_Wp(i - 19)
                c_Winj(i) = bt_Winj(i - 19)
                c_Er(i) = c_Np(i) / STOOIP
                c_WOR(i) = c_Qw(i) / c_Qo(i)
            Next
            GridFill_gridCombinedResults(46)
            chartBaseWORRecovery_AddXY(46)
            chartBaseProfile_AddXY(46)
        End If

        'this sets the reservoir data into the grid
        gridLayerInput(1, 1) = Double.Parse(txtThickness.Text, styles, curC)
        gridLayerInput(1, 2) = Double.Parse(txtPermeability.Text, styles, curC)
        gridLayerInput(1, 3) = Double.Parse(txtPorosity.Text, styles, curC)
        TabChange_Layers() 'need this to avoid layers 2 & 3 being disabled

        ' Layers are merged over the full monthly calendar only when more than one is defined.
        If NoLayers > 1 Then
            Combine_Layers(NumCalcPeriods)
        End If

        ' Export buttons are enabled only after a run reaches this point; any early exit above
        ' leaves them unchanged.
        btnExcel.Enabled = True
        btnPDF.Enabled = True
    End Sub
#End Region

End Class
