' Collects the chemical-flood economics inputs, keeps the patterns-per-year grid in step with
' them, and plots one economic result series as a column chart. Economics_Validation reads each
' text box into shared fields using styles and curC, fills blanks with fixed defaults, and stops
' with a message and focus when the year count, POM or PGM is blank. It also copies the grid's
' pattern column into PATI and packs it into five text blocks. chartEconomics_AddXY resets the
' chart through InitChartEconomics, gets an array from SelectEconomicSeries by number, and
' rebuilds the "Rate" series from it. gridfill_gridPatternsPerYear rebuilds the grid through
' Init_gridPatternsPerYear and then writes PATI back into it.
Imports EORgui.frmChemicalFlood
Imports EORgui._Shared
Imports EORgui.eor_dll
Imports EORgui.Conversion
Imports C1.Win.C1FlexGrid


Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Fields are assigned in order, so an early exit on a blank required box leaves the fields
    ''' before it updated and the rest holding their earlier values; Double.Parse throws on text it
    ''' cannot read as a number.
    ''' </summary>
    Public Sub Economics_Validation()

        Dim MsgResult As MsgBoxResult
        Dim MsgStyle As MsgBoxStyle = MsgBoxStyle.OkOnly + MsgBoxStyle.Critical
        Dim MsgText As String
        Dim MsgTitle As String = "Please input a value"

        If Not txtM.Text = "" Then
            ' The text is parsed as a Double and CInt rounds to the nearest even integer on a
            ' half, so "12.5" gives 12 and "13.5" gives 14; anything above 50 is cut to 50 and
            ' written back to the box, since the pattern text blocks below hold fifty years at
            ' most.
            MYears = CInt(Double.Parse(txtM.Text, styles, curC))
            If MYears > 50 Then
                MYears = 50
                txtM.Text = MYears
            End If
        Else
            MsgText = "Please input a value for " + lblM.Text
            MsgResult = MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtM)
            Exit Sub
        End If

        '********* Economics Default Values *********

        ISTATE = 53
        IDIST = 0
        IOUT2 = 2
        IFIT = 1
        IDAT = 1
        ' IDISC and IPLIF come from the combo box positions, so they are -1 when nothing is
        ' selected; the other flags here are fixed.
        IDISC = cboIDISC.SelectedIndex
        ISO = 0
        ICO2 = 3
        IPLIF = cboIPLIF.SelectedIndex
        IDEBT = 0

        '********* Economics Input Values *********

        If Not txtCCHM.Text = "" Then
            CCHM = Double.Parse(txtCCHM.Text, styles, curC)
        Else : CCHM = 0
        End If
        If Not txtCSCAP.Text = "" Then
            CSCAP = Double.Parse(txtCSCAP.Text, styles, curC)
        Else : CSCAP = 0
        End If
        If Not txtCWAT.Text = "" Then
            CWAT = Double.Parse(txtCWAT.Text, styles, curC)
        Else : CWAT = 0
        End If
        If Not txtCWCAP.Text = "" Then
            CWCAP = Double.Parse(txtCWCAP.Text, styles, curC)
        Else : CWCAP = 0
        End If
        If Not txtWOCOST.Text = "" Then
            WOCOST = Double.Parse(txtWOCOST.Text, styles, curC)
        Else : WOCOST = 0
        End If
        ' Unlike the neighbouring costs, blank WTCOST falls back to 0.03 and blank UNCO further
        ' down to 0.001 instead of 0.
        If Not txtWTCOST.Text = "" Then
            WTCOST = Double.Parse(txtWTCOST.Text, styles, curC)
        Else : WTCOST = 0.03
        End If
        If Not txtWCAP.Text = "" Then
            WCAP = Double.Parse(txtWCAP.Text, styles, curC)
        Else : WCAP = 0
        End If
        If Not txtUNCO.Text = "" Then
            UNCO = Double.Parse(txtUNCO.Text, styles, curC)
        Else : UNCO = 0.001
        End If
        If Not txtCOSTRT.Text = "" Then
            COSTRT = Double.Parse(txtCOSTRT.Text, styles, curC)
        Else : COSTRT = 0
        End If
        If Not txtXDR.Text = "" Then
            XDR = Double.Parse(txtXDR.Text, styles, curC)
        Else : XDR = 0
        End If
        If Not txtXINF.Text = "" Then
            XINF = Double.Parse(txtXINF.Text, styles, curC)
        Else : XINF = 0
        End If
        If Not txtXROY.Text = "" Then
            XROY = Double.Parse(txtXROY.Text, styles, curC)
        Else : XROY = 0
        End If
        If Not txtXSEV.Text = "" Then
            XSEV = Double.Parse(txtXSEV.Text, styles, curC)
        Else : XSEV = 0
        End If
        If Not txtXFIT.Text = "" Then
            XFIT = Double.Parse(txtXFIT.Text, styles, curC)
        Else : XFIT = 0
        End If
        ' XTCR has no input box and is always set to zero.
        XTCR = 0
        If Not txtDTIM.Text = "" Then
            DTIM = Double.Parse(txtDTIM.Text, styles, curC)
        Else : DTIM = 0
        End If
        If Not txtXSTX.Text = "" Then
            XSTX = Double.Parse(txtXSTX.Text, styles, curC)
        Else : XSTX = 0
        End If
        If Not txtESCPO.Text = "" Then
            ESCPO = Double.Parse(txtESCPO.Text, styles, curC)
        Else : ESCPO = 0
        End If
        If Not txtESCPG.Text = "" Then
            ESCPG = Double.Parse(txtESCPG.Text, styles, curC)
        Else : ESCPG = 0
        End If
        If Not txtESCPI.Text = "" Then
            ESCPI = Double.Parse(txtESCPI.Text, styles, curC)
        Else : ESCPI = 0
        End If
        If Not txtESCFO.Text = "" Then
            ESCFO = Double.Parse(txtESCFO.Text, styles, curC)
        Else : ESCFO = 0
        End If
        If Not txtESCTR.Text = "" Then
            ESCTR = Double.Parse(txtESCTR.Text, styles, curC)
        Else : ESCTR = 0
        End If
        If Not txtESCCT.Text = "" Then
            ESCCT = Double.Parse(txtESCCT.Text, styles, curC)
        Else : ESCCT = 0
        End If
        If Not txtESCCI.Text = "" Then
            ESCCI = Double.Parse(txtESCCI.Text, styles, curC)
        Else : ESCCI = 0
        End If
        If Not txtESCWO.Text = "" Then
            ESCWO = Double.Parse(txtESCWO.Text, styles, curC)
        Else : ESCWO = 0
        End If

        ' The five blocks are cleared first so a repeated validation does not append to the
        ' previous run's text.
        PATI_String1 = ""
        PATI_String2 = ""
        PATI_String3 = ""
        PATI_String4 = ""
        PATI_String5 = ""

        ' Year i goes into block (i - 1) \ 10 + 1, values separated by ", "; blocks one to four
        ' drop the separator only after their tenth value, block five drops it after year MYears,
        ' so MYears = 45 gives String5 as the values of years 41 to 45 with no trailing separator.
        For i = 1 To MYears Step 1
            ' Reads column 2 of grid row i, so the grid must already have at least MYears data
            ' rows, which Init_gridPatternsPerYear sizes from txtM.
            PATI(i) = tblPatternPerYear.Item(i, 2)
            If i > 0 And i <= 10 Then
                If i < 10 Then
                    ' Values are written with invC rather than the curC used to parse the text
                    ' boxes, so the text does not follow the input culture.
                    PATI_String1 = PATI_String1 + PATI(i).ToString(invC) + ", "
                Else
                    PATI_String1 = PATI_String1 + PATI(i).ToString(invC)
                End If
            ElseIf i > 10 And i <= 20 Then
                If i < 20 Then
                    PATI_String2 = PATI_String2 + PATI(i).ToString(invC) + ", "
                Else
                    PATI_String2 = PATI_String2 + PATI(i).ToString(invC)
                End If
            ElseIf i > 20 And i <= 30 Then
                If i < 30 Then
                    PATI_String3 = PATI_String3 + PATI(i).ToString(invC) + ", "
                Else
                    PATI_String3 = PATI_String3 + PATI(i).ToString(invC)
                End If
            ElseIf i > 30 And i <= 40 Then
                If i < 40 Then
                    PATI_String4 = PATI_String4 + PATI(i).ToString(invC) + ", "
                Else
                    PATI_String4 = PATI_String4 + PATI(i).ToString(invC)
                End If
            ElseIf i > 40 And i <= 50 Then
                If i < MYears Then
                    PATI_String5 = PATI_String5 + PATI(i).ToString(invC) + ", "
                Else
                    PATI_String5 = PATI_String5 + PATI(i).ToString(invC)
                End If

            End If
        Next i

        ' Midscale Ternary Diagram Point
        If Not txtPOM.Text = "" Then
            ' POM is required; POL and POH fall back to 80% and 120% of it, so POM = 60 gives POL
            ' = 48 and POH = 72.
            POM = Double.Parse(txtPOM.Text, styles, curC)
        Else
            MsgText = "Please input a value for " + lblPOM.Text
            MsgResult = MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtPOM)
            Exit Sub
        End If

        ' Low Limit Ternary Diagram Point
        If Not txtPOL.Text = "" Then
            POL = Double.Parse(txtPOL.Text, styles, curC)
        Else
            POL = POM * 0.8
        End If

        ' High Limit Ternary Diagram Point
        If Not txtPOH.Text = "" Then
            POH = Double.Parse(txtPOH.Text, styles, curC)
        Else
            POH = POM * 1.2
        End If

        ' PGM is required in the same way, and blank PGL and PGH are derived from it with the same
        ' 0.8 and 1.2 factors.
        If Not txtPGM.Text = "" Then
            PGM = Double.Parse(txtPGM.Text, styles, curC)
        Else
            MsgText = "Please input a value for " + lblPGM.Text
            MsgResult = MsgBox(MsgText, MsgStyle, MsgTitle)
            ControlSetFocus(txtPGM)
            Exit Sub
        End If
        If Not txtPGL.Text = "" Then
            PGL = Double.Parse(txtPGL.Text, styles, curC)
        Else
            PGL = PGM * 0.8
        End If
        If Not txtPGH.Text = "" Then
            PGH = Double.Parse(txtPGH.Text, styles, curC)
        Else
            PGH = PGM * 1.2
        End If
        ' PIM and PPM default to 7 and 1.6, but their low and high values default to 0 rather than
        ' being scaled from the midscale value as for POM and PGM.
        If Not txtPIM.Text = "" Then
            PIM = Double.Parse(txtPIM.Text, styles, curC)
        Else : PIM = 7
        End If
        If Not txtPIL.Text = "" Then
            PIL = Double.Parse(txtPIL.Text, styles, curC)
        Else : PIL = 0
        End If
        If Not txtPIH.Text = "" Then
            PIH = Double.Parse(txtPIH.Text, styles, curC)
        Else : PIH = 0
        End If
        If Not txtPPM.Text = "" Then
            PPM = Double.Parse(txtPPM.Text, styles, curC)
        Else : PPM = 1.6
        End If
        If Not txtPPL.Text = "" Then
            PPL = Double.Parse(txtPPL.Text, styles, curC)
        Else : PPL = 0
        End If
        If Not txtPPH.Text = "" Then
            PPH = Double.Parse(txtPPH.Text, styles, curC)
        Else : PPH = 0
        End If
        If Not txtFOCM.Text = "" Then
            FOCM = Double.Parse(txtFOCM.Text, styles, curC)
        Else : FOCM = 0
        End If
        If Not txtFOCL.Text = "" Then
            FOCL = Double.Parse(txtFOCL.Text, styles, curC)
        Else : FOCL = 0
        End If
        If Not txtFOCH.Text = "" Then
            FOCH = Double.Parse(txtFOCH.Text, styles, curC)
        Else : FOCH = 0
        End If
        If Not txtOPCM.Text = "" Then
            OPCM = Double.Parse(txtOPCM.Text, styles, curC)
        Else : OPCM = 0
        End If
        If Not txtOPCL.Text = "" Then
            OPCL = Double.Parse(txtOPCL.Text, styles, curC)
        Else : OPCL = 0
        End If
        If Not txtOPCH.Text = "" Then
            OPCH = Double.Parse(txtOPCH.Text, styles, curC)
        Else : OPCH = 0
        End If
        If Not txtTRPM.Text = "" Then
            TRPM = Double.Parse(txtTRPM.Text, styles, curC)
        Else : TRPM = 0
        End If
        If Not txtTRPL.Text = "" Then
            TRPL = Double.Parse(txtTRPL.Text, styles, curC)
        Else : TRPL = 0
        End If
        If Not txtTRPH.Text = "" Then
            TRPH = Double.Parse(txtTRPH.Text, styles, curC)
        Else : TRPH = 0
        End If
        If Not txtCTPM.Text = "" Then
            CTPM = Double.Parse(txtCTPM.Text, styles, curC)
        Else : CTPM = 0
        End If

        ' Assume 1 concentration type if input > 0
        If CTPM > 0 Then NCT = 1 Else NCT = 0

        If Not txtCTPL.Text = "" Then
            CTPL = Double.Parse(txtCTPL.Text, styles, curC)
        Else : CTPL = 0
        End If
        If Not txtCTPH.Text = "" Then
            CTPH = Double.Parse(txtCTPH.Text, styles, curC)
        Else : CTPH = 0
        End If
        If Not txtCIPM.Text = "" Then
            CIPM = Double.Parse(txtCIPM.Text, styles, curC)
        Else : CIPM = 0
        End If

        ' NCI follows the same rule as NCT: one concentration type when CIPM is positive, none
        ' otherwise.
        If CIPM > 0 Then NCI = 1 Else NCI = 0

        If Not txtCIPL.Text = "" Then
            CIPL = Double.Parse(txtCIPL.Text, styles, curC)
        Else : CIPL = 0
        End If
        If Not txtCIPH.Text = "" Then
            CIPH = Double.Parse(txtCIPH.Text, styles, curC)
        Else : CIPH = 0
        End If

    End Sub

    ''' <summary>
    ''' Called at the start of each plot, so axis settings are reapplied and the series appearance
    ''' values are reread from My.Settings every time; chartEconomics_AddXY uses those fields when
    ''' styling the series.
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


        ' The stored setting is converted to GradientStyle so it can be assigned to
        ' BackGradientStyle later.
        SeriesBackGradientType = CType(My.Settings.SeriesBackGradientType, DataVisualization.Charting.GradientStyle)
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor

    End Sub

    'UPDATES DATA IN THE POINT SERIES FOR THE CHART
    Private Sub chartEconomics_AddXY(ByVal SeriesNumber As Integer)

        '------
        'COMMENTS:
        'Plots all the separate Economics results as a bar chart.
        '------

        Dim i As Integer
        ' Declared with 51 slots, indexes 0 to 50, but SelectEconomicSeries replaces the reference
        ' with the chosen result array; a SeriesNumber outside 1 to 40 leaves this all-zero array
        ' in place, and index 0 is never plotted.
        Dim SeriesValues(50) As Double
        Dim SeriesMin As Double
        Dim iStart As Integer
        Dim iEnd As Integer

        InitChartEconomics()

        With chartEconomics
            If MYears > 0 Then

                SelectEconomicSeries(SeriesNumber, SeriesValues)

                'Get the min value for the specific series
                SeriesMin = 0
                ' SeriesMin starts at 0 and can only fall, so values 5, -3, 2 give -3 and an
                ' all-positive series gives 0; that sign decides below whether the Y axis starts
                ' from zero.
                For i = 1 To MYears
                    If SeriesValues(i) < SeriesMin Then SeriesMin = SeriesValues(i)
                Next

                iStart = 1
                If chkEconCutoff.Checked Then
                    ' With the cutoff box checked, plotting stops at year CInt(eSummaryValues(1))
                    ' instead of MYears; the loop below runs 1 to iEnd.
                    iEnd = CInt(eSummaryValues(1))
                Else
                    iEnd = MYears
                End If

                'REMOVE THE EXISTING SERIES
                With .Series
                    ' Any earlier "Rate" series is removed first so Series.Add never meets an
                    ' existing series of the same name and the chart holds one series at a time.
                    If .IndexOf("Rate") > -1 Then .RemoveAt(.IndexOf("Rate"))
                End With

                'ADD SERIES TO DATA VISUALIZATION CONTROL
                .Series.Add("Rate")

                'SPECIFIES CHARACTERISTICS FOR COLUMN PLOT TO BE GENERATED
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Rate").BorderWidth = 1
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary
                .Series("Rate").BackSecondaryColor = SeriesEndColor
                .Series("Rate").BackGradientStyle = SeriesBackGradientType
                .Series("Rate").BorderColor = SeriesBorderColor
                .Series("Rate").ShadowOffset = SeriesShadowOffset
                .Series("Rate").Color = SelectColorOilRate
                ' The same SeriesNumber indexes EconomicsTitles, so titles must stay in the order
                ' of the cases in SelectEconomicSeries.
                .ChartAreas("Default").AxisY.Title = EconomicsTitles(SeriesNumber)
                If SeriesMin < 0 Then
                    .ChartAreas("Default").AxisY.IsStartedFromZero = False
                Else
                    .ChartAreas("Default").AxisY.IsStartedFromZero = True
                End If


                'ADDS THE X,Y DATA TO THE POINT SERIES

                For i = 1 To iEnd
                    ' X comes from eYears(i), so each column sits at that year's value rather than
                    ' at the loop index.
                    .Series("Rate").Points.AddXY(eYears(i), SeriesValues(i))
                Next i
                .Invalidate()
                ' Recomputes the automatic axis range from the newly added points.
                .ResetAutoValues()           'RESETS CHART TO DEFAULT SCALE 
                .Refresh()
                ' X is set again after the reset and redraw so the axis does not start at zero.
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' SelectedSeries is ByRef, so the caller's variable ends up referring to the chosen shared
    ''' array itself; with no Case Else, an unmatched number leaves the caller's array unchanged.
    ''' </summary>
    Private Sub SelectEconomicSeries(ByVal SeriesNumber As Integer, ByRef SelectedSeries As Double())

        '------
        'COMMENTS:
        'Selects the series of Economics results, called from chartEconomics_AddXY.
        'For example, if SeriesNumber=1 is passed, the function will return the oil volume array.
        '------

        Select Case SeriesNumber
            Case 1 : SelectedSeries = eOVOL
            Case 2 : SelectedSeries = eGVOL
            Case 3 : SelectedSeries = eWVOL
            Case 4 : SelectedSeries = eSURFVOL
            Case 5 : SelectedSeries = ePOLYVOL
            Case 6 : SelectedSeries = eORATE
            Case 7 : SelectedSeries = eGRATE
            Case 8 : SelectedSeries = eWRATE
            Case 9 : SelectedSeries = eSURFRATE
            Case 10 : SelectedSeries = ePOLYRATE
            Case 11 : SelectedSeries = eOSOLD
            Case 12 : SelectedSeries = eGSOLD
            Case 13 : SelectedSeries = eOPRICE
            Case 14 : SelectedSeries = eGPRICE
            Case 15 : SelectedSeries = eOSALES
            Case 16 : SelectedSeries = eGSALES
            Case 17 : SelectedSeries = eTSALES
            Case 18 : SelectedSeries = eROY
            ' Case 19 returns ENETSALES, the only name in this list that starts with a capital E.
            Case 19 : SelectedSeries = ENETSALES
            Case 20 : SelectedSeries = eSEVT
            Case 21 : SelectedSeries = eFOC
            Case 22 : SelectedSeries = eVOC
            Case 23 : SelectedSeries = eCHEMPUR
            Case 24 : SelectedSeries = eCHEMHC
            Case 25 : SelectedSeries = eWWOC
            Case 26 : SelectedSeries = ePWTC
            Case 27 : SelectedSeries = eOVHD
            Case 28 : SelectedSeries = eTOC
            Case 29 : SelectedSeries = eNOI
            Case 30 : SelectedSeries = eCNOI
            Case 31 : SelectedSeries = eWC
            Case 32 : SelectedSeries = eTC
            Case 33 : SelectedSeries = eIC
            Case 34 : SelectedSeries = eCCFBT
            Case 35 : SelectedSeries = eSTIT
            Case 36 : SelectedSeries = eIDEP
            Case 37 : SelectedSeries = eNTI
            Case 38 : SelectedSeries = eFIT
            Case 39 : SelectedSeries = eAATCF
            Case 40 : SelectedSeries = eCCFAT
        End Select
    End Sub

    ''' <summary>
    ''' The MYears parameter hides the form field of the same name, so the count passed in decides
    ''' how many PATI values are written.
    ''' </summary>
    Public Sub gridfill_gridPatternsPerYear(ByVal MYears As Integer)
        ' The grid is cleared and resized from txtM before writing, so data rows exist only up to
        ' Val(txtM.Text), or up to 50 when the box is blank.
        Init_gridPatternsPerYear()

        With tblPatternPerYear
            For i = 1 To MYears
                .Item(i, 2) = PATI(i)
            Next i
        End With
    End Sub

    Private Sub Init_gridPatternsPerYear()
        Dim i As Integer
        With tblPatternPerYear
            ' ClearFlags.All wipes content and formatting so the grid is rebuilt from nothing on
            ' each call.
            .Clear(ClearFlags.All)
            ' The header row is made twice the default height because both captions below contain
            ' a line break.
            .Rows(0).Height = CInt(2 * .Rows.DefaultSize)
            .Cols(1).Caption = "Time" & vbCrLf & "[Years]"
            .Cols(2).Caption = "Number of" & vbCrLf & "Patterns Per Year"
            If Not txtM.Text = "" Then
                ' Row 0 is the header, so "12" gives 13 rows. Val reads text that is no number
                ' as 0, leaving the header alone.
                .Rows.Count = CInt(Val(txtM.Text) + 1)
            Else
                ' A blank year box gives 51 rows: the header plus fifty years, matching the
                ' 50-year cap in Economics_Validation.
                .Rows.Count = 51
            End If

            ' Column 1 is filled with year numbers 1 to Rows.Count - 1, leaving column 2 for the
            ' pattern values read and written elsewhere.
            For i = 1 To .Rows.Count - 1
                .Item(i, 1) = i
            Next

            ' Center Fixed Cell Header Text for columns 0 through the last column
            For i = 0 To .Cols.Count - 1
                ' TextAlignFixed affects only the fixed header cells, not the data cells.
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
        End With
    End Sub
End Class
