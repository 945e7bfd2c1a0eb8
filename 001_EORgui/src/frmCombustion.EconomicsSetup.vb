' Collects the economics inputs from this form's text boxes and combo boxes into shared variables,
' maintains the yearly patterns grid, and charts one yearly economic result series at a time.
' Economics_Validation must succeed first, because the pattern loop and the chart both run over
' years 1 to MYears. The pattern grid's row count comes from txtM, and its column 2 is both filled
' from and read back into PATI. The chart copies style values from My.Settings into _Shared and
' then plots one of 36 e-prefixed arrays against eYears. The summary grid's rows are labelled from
' EcoSummaryTitles and EcoSummaryUnits.
Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Aborts with a message and focus change only when the years box (txtM) or the oil price box
    ''' (txtPOM) is empty. Fields already assigned before the abort keep their new values and later
    ''' ones keep their old values. Non-numeric text makes Double.Parse throw.
    ''' </summary>
    Public Sub Economics_Validation()
        Dim Message As String
        Dim Style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim Title As String = "Please input a value"
        If txtM.Text <> "" Then
            ' CInt rounds the parsed value to the nearest integer with ties to even, so "12.5"
            ' gives 12 and "13.5" gives 14.
            MYears = CInt(Double.Parse(txtM.Text, styles, curC))
            ' Years above 50 are clamped and the box is rewritten, so "60" becomes 50, matching
            ' the 50 data rows of the default pattern grid and the 0..50 chart buffer.
            If MYears > 50 Then
                MYears = 50
                txtM.Text = MYears
            End If
        Else
            Message = "Please input a value for " & lblM.Text
            MsgBox(Message, Style, Title)
            _Shared.ControlSetFocus(txtM)
            Exit Sub
        End If
        ' These flags are fixed on every call; only IDISC and IPLIF come from the combo boxes, and
        ' SelectedIndex yields -1 when nothing is selected.
        ISTATE = 53
        IDIST = 0
        IOUT2 = 2
        IFIT = 1
        IDAT = 1
        IDISC = cboIDISC.SelectedIndex
        ISO = 0
        ICO2 = 3
        IPLIF = cboIPLIF.SelectedIndex
        IDEBT = 0
        ' Each optional field falls back to a default when left blank, which is 0.0 except PLANT
        ' (0.03) and UNCO (0.001).
        If txtCCOST.Text <> "" Then CCOST = Double.Parse(txtCCOST.Text, styles, curC) Else CCOST = 0.0
        If txtGTRT.Text <> "" Then
            GTRT = Double.Parse(txtGTRT.Text, styles, curC)
        Else
            GTRT = 0.0
        End If
        If txtWTRT.Text <> "" Then WTRT = Double.Parse(txtWTRT.Text, styles, curC) Else WTRT = 0.0
        If txtCTACR.Text <> "" Then CTACR = Double.Parse(txtCTACR.Text, styles, curC) Else CTACR = 0.0
        If txtDCE.Text <> "" Then DCE = Double.Parse(txtDCE.Text, styles, curC) Else DCE = 0.0
        If txtPLANT.Text <> "" Then PLANT = Double.Parse(txtPLANT.Text, styles, curC) Else PLANT = 0.03
        If txtWOCOST.Text <> "" Then WOCOST = Double.Parse(txtWOCOST.Text, styles, curC) Else WOCOST = 0.0
        If txtWTCOST.Text <> "" Then WTCOST = Double.Parse(txtWTCOST.Text, styles, curC) Else WTCOST = 0.0
        If txtWDCOST.Text <> "" Then WDCOST = Double.Parse(txtWDCOST.Text, styles, curC) Else WDCOST = 0.0
        If txtCOSTML.Text <> "" Then COSTML = Double.Parse(txtCOSTML.Text, styles, curC) Else COSTML = 0.0
        If txtCOSTTI.Text <> "" Then COSTTI = Double.Parse(txtCOSTTI.Text, styles, curC) Else COSTTI = 0.0
        If txtWCAP.Text <> "" Then WCAP = Double.Parse(txtWCAP.Text, styles, curC) Else WCAP = 0.0
        If txtUNCO.Text <> "" Then UNCO = Double.Parse(txtUNCO.Text, styles, curC) Else UNCO = 0.001
        If txtCOSTRT.Text <> "" Then COSTRT = Double.Parse(txtCOSTRT.Text, styles, curC) Else COSTRT = 0.0
        If txtXDR.Text <> "" Then XDR = Double.Parse(txtXDR.Text, styles, curC) Else XDR = 0.0
        If txtXINF.Text <> "" Then XINF = Double.Parse(txtXINF.Text, styles, curC) Else XINF = 0.0
        If txtXROY.Text <> "" Then XROY = Double.Parse(txtXROY.Text, styles, curC) Else XROY = 0.0
        If txtXSEV.Text <> "" Then XSEV = Double.Parse(txtXSEV.Text, styles, curC) Else XSEV = 0.0
        If txtXFIT.Text <> "" Then XFIT = Double.Parse(txtXFIT.Text, styles, curC) Else XFIT = 0.0
        ' XTCR has no input box here and is reset to zero on every validation.
        XTCR = 0.0
        If txtDTIM.Text <> "" Then DTIM = Double.Parse(txtDTIM.Text, styles, curC) Else DTIM = 0.0
        If txtXSTX.Text <> "" Then XSTX = Double.Parse(txtXSTX.Text, styles, curC) Else XSTX = 0.0
        If txtESCPO.Text <> "" Then ESCPO = Double.Parse(txtESCPO.Text, styles, curC) Else ESCPO = 0.0
        If txtESCPG.Text <> "" Then ESCPG = Double.Parse(txtESCPG.Text, styles, curC) Else ESCPG = 0.0
        If txtESCFO.Text <> "" Then ESCFO = Double.Parse(txtESCFO.Text, styles, curC) Else ESCFO = 0.0
        If txtESCED.Text <> "" Then ESCED = Double.Parse(txtESCED.Text, styles, curC) Else ESCED = 0.0
        If txtESCCT.Text <> "" Then ESCCT = Double.Parse(txtESCCT.Text, styles, curC) Else ESCCT = 0.0
        If txtESCCI.Text <> "" Then ESCCI = Double.Parse(txtESCCI.Text, styles, curC) Else ESCCI = 0.0
        If txtESCWO.Text <> "" Then ESCWO = Double.Parse(txtESCWO.Text, styles, curC) Else ESCWO = 0.0
        ' Clearing the five strings first keeps a repeated validation from appending to the
        ' previous run's text.
        PATI_String1 = ""
        PATI_String2 = ""
        PATI_String3 = ""
        PATI_String4 = ""
        PATI_String5 = ""
        ' Each year's pattern count is read from column 2 of the grid, where Val turns an empty or
        ' non-numeric cell into 0. The counts are then split into five comma-separated strings of
        ' ten years each.
        For i As Integer = 1 To MYears
            PATI(i) = Val(tblPatternPerYear.Item(i, 2))
            ' Groups drop the trailing separator at their tenth year, except group five, which
            ' drops it at MYears. With MYears = 12, PATI_String2 ends in "p12, " because its
            ' separator is only omitted at year 20.
            If i > 0 And i <= 10 Then
                If i < 10 Then PATI_String1 = PATI_String1 & PATI(i) & ", " Else PATI_String1 = PATI_String1 & PATI(i)
            ElseIf i > 10 And i <= 20 Then
                If i < 20 Then PATI_String2 = PATI_String2 & PATI(i) & ", " Else PATI_String2 = PATI_String2 & PATI(i)
            ElseIf i > 20 And i <= 30 Then
                If i < 30 Then PATI_String3 = PATI_String3 & PATI(i) & ", " Else PATI_String3 = PATI_String3 & PATI(i)
            ElseIf i > 30 And i <= 40 Then
                If i < 40 Then PATI_String4 = PATI_String4 & PATI(i) & ", " Else PATI_String4 = PATI_String4 & PATI(i)
            ElseIf i > 40 And i <= 50 Then
                If i < MYears Then PATI_String5 = PATI_String5 & PATI(i) & ", " Else PATI_String5 = PATI_String5 & PATI(i)
            End If
        Next
        ' The medium oil price is the only other required input, since the low and high prices
        ' derive from it.
        If txtPOM.Text <> "" Then
            POM = Double.Parse(txtPOM.Text, styles, curC)
        Else
            Message = "Please input a value for " & lblPOM.Text
            MsgBox(Message, Style, Title)
            _Shared.ControlSetFocus(txtPOM)
            Exit Sub
        End If
        ' Blank low and high prices default to 80% and 120% of POM; for example, POM = 50 gives
        ' POL = 40 and POH = 60.
        If txtPOL.Text <> "" Then POL = Double.Parse(txtPOL.Text, styles, curC) Else POL = POM * 0.8
        If txtPOH.Text <> "" Then POH = Double.Parse(txtPOH.Text, styles, curC) Else POH = POM * 1.2
        If txtFOCM.Text <> "" Then FOCM = Double.Parse(txtFOCM.Text, styles, curC) Else FOCM = 0.0
        If txtFOCL.Text <> "" Then FOCL = Double.Parse(txtFOCL.Text, styles, curC) Else FOCL = 0.0
        If txtFOCH.Text <> "" Then FOCH = Double.Parse(txtFOCH.Text, styles, curC) Else FOCH = 0.0
        If txtOPCM.Text <> "" Then OPCM = Double.Parse(txtOPCM.Text, styles, curC) Else OPCM = 0.0
        If txtOPCL.Text <> "" Then OPCL = Double.Parse(txtOPCL.Text, styles, curC) Else OPCL = 0.0
        If txtOPCH.Text <> "" Then OPCH = Double.Parse(txtOPCH.Text, styles, curC) Else OPCH = 0.0
        If txtEDPM.Text <> "" Then EDPM = Double.Parse(txtEDPM.Text, styles, curC) Else EDPM = 0.0
        If txtEDPL.Text <> "" Then EDPL = Double.Parse(txtEDPL.Text, styles, curC) Else EDPL = 0.0
        If txtEDPH.Text <> "" Then EDPH = Double.Parse(txtEDPH.Text, styles, curC) Else EDPH = 0.0
        If txtCTPM.Text <> "" Then CTPM = Double.Parse(txtCTPM.Text, styles, curC) Else CTPM = 0.0
        ' NCT becomes 1 only when the medium CT price is positive, so a blank or zero entry sets
        ' it to 0; NCI below follows the same rule for CIPM.
        If CTPM > 0.0 Then NCT = 1 Else NCT = 0
        If txtCTPL.Text <> "" Then CTPL = Double.Parse(txtCTPL.Text, styles, curC) Else CTPL = 0.0
        If txtCTPH.Text <> "" Then CTPH = Double.Parse(txtCTPH.Text, styles, curC) Else CTPH = 0.0
        If txtCIPM.Text <> "" Then CIPM = Double.Parse(txtCIPM.Text, styles, curC) Else CIPM = 0.0
        If CIPM > 0.0 Then NCI = 1 Else NCI = 0
        If txtCIPL.Text <> "" Then CIPL = Double.Parse(txtCIPL.Text, styles, curC) Else CIPL = 0.0
        If txtCIPH.Text <> "" Then CIPH = Double.Parse(txtCIPH.Text, styles, curC) Else CIPH = 0.0
    End Sub
    ''' <summary>
    ''' Runs before every draw, so axis rounding and zero-start flags are reset and any changed
    ''' style settings reach the series colours and shadow.
    ''' </summary>
    Private Sub InitChartEconomics()
        With chartEconomics
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False
            .ChartAreas("Default").AxisX.LabelStyle.Format = "F0"
        End With
        _Shared.SeriesBackGradientType = CType(My.Settings.SeriesBackGradientType, System.Windows.Forms.DataVisualization.Charting.GradientStyle)
        _Shared.SeriesShadowOffset = My.Settings.SeriesShadowOffset
        _Shared.SeriesEndColor = My.Settings.SeriesEndColor
        _Shared.SeriesBorderColor = My.Settings.SeriesBorderColor
    End Sub
    ''' <summary>
    ''' Redraws the chart as a single column series named "Rate" holding the chosen result for years
    ''' 1 to MYears, or up to the cutoff year. Nothing is drawn when MYears is 0.
    ''' </summary>
    Private Sub chartEconomics_AddXY(ByVal SeriesNumber As Integer)
        Call InitChartEconomics()

        Dim i As Integer, minVal As Double
        ' SelectEconomicSeries replaces this reference with one of the result arrays. The local
        ' 51-element buffer therefore only survives, all zeros, when SeriesNumber is outside
        ' 1..36.
        Dim ValuesOfSelectedSeries(50) As Double, selEnd As Integer
        With chartEconomics
            If MYears > 0 Then
                Call SelectEconomicSeries(SeriesNumber, ValuesOfSelectedSeries)
                ' Because minVal starts at 0 it can only go negative, which decides below whether
                ' the Y axis may start away from zero.
                minVal = 0.0
                For i = 1 To MYears
                    If ValuesOfSelectedSeries(i) < minVal Then minVal = ValuesOfSelectedSeries(i)
                Next
                selEnd = 1
                ' With the cutoff ticked, the plotted span ends at eSummaryValues(1) rounded by
                ' CInt, for example 7.6 giving 8; otherwise it covers every year.
                If chkEconCutoff.Checked Then selEnd = CInt(eSummaryValues(1)) Else selEnd = MYears

                ' The old series is removed and re-added, so points from a previous selection
                ' never accumulate.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))
                .Series.Add("Rate")

                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Rate").BorderWidth = 1
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").BackSecondaryColor = _Shared.SeriesEndColor
                .Series("Rate").BackGradientStyle = _Shared.SeriesBackGradientType
                .Series("Rate").BorderColor = _Shared.SeriesBorderColor
                .Series("Rate").ShadowOffset = _Shared.SeriesShadowOffset

                .Series("Rate").Color = _Shared.SelectColorOilRate
                .ChartAreas("Default").AxisY.Title = EconomicsTitles(SeriesNumber)
                ' A negative value lets the Y axis start below zero; otherwise the columns are
                ' anchored at zero.
                If minVal < 0.0 Then
                    .ChartAreas("Default").AxisY.IsStartedFromZero = False
                Else
                    .ChartAreas("Default").AxisY.IsStartedFromZero = True
                End If

                For i = 1 To selEnd
                    ' X values come from eYears at the same index as the data, so both arrays must
                    ' hold at least selEnd entries.
                    .Series("Rate").Points.AddXY(eYears(i), ValuesOfSelectedSeries(i))
                Next i
                .Invalidate()
                ' ResetAutoValues makes the axes recompute their automatic ranges from the new
                ' points before the chart is refreshed.
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Maps series numbers 1 to 36 to the result arrays in the same order as the chart's titles.
    ''' Array assignment in Visual Basic shares the array rather than copying it, and any other
    ''' number leaves the argument untouched.
    ''' </summary>
    Private Sub SelectEconomicSeries(ByVal SeriesNumber As Integer, ByRef SelectedSeries() As Double)
        Select Case SeriesNumber
            Case 1
                SelectedSeries = eOVOL
            Case 2
                SelectedSeries = eGVOL
            Case 3
                SelectedSeries = eWVOL
            Case 4
                SelectedSeries = eAIRVOL
            Case 5
                SelectedSeries = eORATE
            Case 6
                SelectedSeries = eGRATE
            Case 7
                SelectedSeries = eWRATE
            Case 8
                SelectedSeries = eAIRRATE
            Case 9
                SelectedSeries = eOSOLD
            Case 10
                SelectedSeries = eOPRICE
            Case 11
                SelectedSeries = eOSALES
            Case 12
                SelectedSeries = eROY
            Case 13
                SelectedSeries = ENETSALES
            Case 14
                SelectedSeries = eSEVT
            Case 15
                SelectedSeries = eFOC
            Case 16
                SelectedSeries = eVOC
            Case 17
                SelectedSeries = eEDOPEX
            Case 18
                SelectedSeries = eCMLBR
            Case 19
                SelectedSeries = eTINC
            Case 20
                SelectedSeries = eWWOC
            Case 21
                SelectedSeries = ePWTC
            Case 22
                SelectedSeries = ePWDC
            Case 23
                SelectedSeries = eOVHD
            Case 24
                SelectedSeries = eTOC
            Case 25
                SelectedSeries = eNOI
            Case 26
                SelectedSeries = eCNOI
            Case 27
                SelectedSeries = eWC
            Case 28
                SelectedSeries = eTC
            Case 29
                SelectedSeries = eIC
            Case 30
                SelectedSeries = eCCFBT
            Case 31
                SelectedSeries = eSTIT
            Case 32
                SelectedSeries = eIDEP
            Case 33
                SelectedSeries = eNTI
            Case 34
                SelectedSeries = eFIT
            Case 35
                SelectedSeries = eAATCF
            Case 36
                SelectedSeries = eCCFAT
        End Select
    End Sub

    ''' <summary>
    ''' The MYears parameter shadows the shared field. The grid is rebuilt first, so rows beyond the
    ''' count set from txtM cannot receive values.
    ''' </summary>
    Public Sub gridfill_gridPatternsPerYear(ByVal MYears As Integer)
        Call Init_gridPatternsPerYear()
        With tblPatternPerYear
            For i As Integer = 1 To MYears
                .Item(i, 2) = CDbl(PATI(i))
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Clears the pattern grid and sizes it from the years box. Row 0 is the header, so "20" gives
    ''' 21 rows numbered 1 to 20 in column 1, and a blank box gives the 50-year maximum.
    ''' </summary>
    Private Sub Init_gridPatternsPerYear()
        With tblPatternPerYear
            .Clear(C1.Win.C1FlexGrid.ClearFlags.Everything)
            ' Double header height leaves room for the two-line captions that use vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize

            .Cols(1).Caption = "Time" & vbCrLf & "[Years]"
            .Cols(2).Caption = "Number of" & vbCrLf & "Patterns Per Year"
            If txtM.Text <> "" Then
                .Rows.Count = CInt(Val(txtM.Text) + 1)
            Else
                .Rows.Count = 51
            End If

            For i As Integer = 1 To .Rows.Count - 1
                .Item(i, 1) = i
            Next

            ' Only fixed (header) cell alignment is set; data cells keep the grid's default
            ' alignment.
            For j As Integer = 0 To .Cols.Count - 1
                .Cols(j).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter  'Center
            Next
        End With
    End Sub
    ''' <summary>
    ''' Lays out 38 summary rows below one header row. The title and unit arrays are zero-based, so
    ''' row i reads index i - 1. Values go in column 2, which shows three decimal places.
    ''' </summary>
    Public Sub Init_gridEconomicSummary()
        'MUST BE CALLED AFTER Init_Variables TO GET CORRECT TITLES
        Dim i As Integer
        With gridEconomicSummary
            .Clear(C1.Win.C1FlexGrid.ClearFlags.Everything)
            .Cols.Count = 4
            .Cols.Fixed = 1
            .Rows.Count = 39
            For i = 1 To 38
                .Item(i, 1) = EcoSummaryTitles(i - 1)
                .Item(i, 3) = EcoSummaryUnits(i - 1)
            Next
            .Cols(2).Format = "F3"
            .AutoSizeCols(15)
        End With
    End Sub
End Class
