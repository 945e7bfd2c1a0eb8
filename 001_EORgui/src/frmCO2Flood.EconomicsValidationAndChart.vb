' Copies the economics inputs from this form's text boxes and combo boxes into shared fields, and
' draws one chosen yearly economics series as a column chart. Economics_Validation fills those
' fields and substitutes a default for each optional field left blank. It packs the yearly PATI
' values from the pattern grid into five comma-separated strings. chartEconomics_AddXY first
' restyles the chart through InitChartEconomics, then gets an array from SelectEconomicSeries and
' plots it against eYears. gridfill_gridPatternsPerYear copies PATI back into the grid that
' Economics_Validation reads.
Option Strict Off
Option Explicit On

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "frmCO2Flood_Part20"
    ''' <summary>
    ''' Stops at the first missing required field: the project length, the most likely oil price or
    ''' the most likely gas price. It shows a message, focuses that box and exits, so fields
    ''' assigned before that point keep their new values and later fields keep their old ones.
    ''' Numbers are parsed with styles and curC, the current culture, so "1,5" reads as 1.5 in a
    ''' comma-decimal locale. Text that Double.Parse cannot read raises a FormatException and ends
    ''' the routine at that field.
    ''' </summary>
    Public Sub Economics_Validation()

        ' General Economics
        If txtM.Text <> "" Then
            ' CInt rounds a fractional entry to the nearest even integer on a tie, so "12.5"
            ' becomes 12 and "13.5" becomes 14.
            MYears = CInt(txtM.Text)

            ' The cap keeps MYears within the 50-year span of the yearly arrays and of the five
            ' ten-value PATI strings. Writing it back into txtM shows the user the clipped value,
            ' so an entry of 60 becomes 50.
            If MYears > 50 Then
                MYears = 50
                txtM.Text = CStr(MYears)
            End If
        Else
            ' lblM.Text names the field in the message, so the prompt stays in step with the
            ' on-screen caption.
            MsgBox("Please input a value for " & lblM.Text, MsgBoxStyle.Critical, "Please input a value")
            ControlSetFocus(txtM)
            Exit Sub
        End If

        ' Set parameter values
        ISTATE = 53                         ' Run economics?
        IDIST = 0                           ' Value of 0 echoes the input data
        IOUT2 = 2                           ' Printout echo option
        IFIT = 1                            ' Fitting option
        IDAT = 1                            ' Data manipulation option
        ' The combo's zero-based SelectedIndex is stored directly as the code, so the item order
        ' in cboIDISC and cboIPLIF fixes which code each choice sends.
        IDISC = cboIDISC.SelectedIndex      ' Discount convention
        ISO = 0                             ' Screen output
        ICO2 = 3                            ' CO2 amount, in HUGOTON'S or MMTCO2.
        IPLIF = cboIPLIF.SelectedIndex      ' Project life code

        ' These are optional and set to default value in Fortran code on input as below
        If txtIYPL.Text <> "" Then
            ' When the box is left blank, 1 is stored, the same default the comment above credits
            ' to the Fortran reader.
            IYPL = CInt(txtIYPL.Text)
        Else
            IYPL = 1
        End If
        If txtIYCS.Text <> "" Then
            IYCS = CInt(txtIYCS.Text)
        Else
            IYCS = 1
        End If

        ' Debt
        IDEBT = 0
        If IDEBT = 1 Then
            If txtPCTDBT.Text <> "" Then
                PCTDBT = Double.Parse(txtPCTDBT.Text, styles, curC)
            Else
                PCTDBT = 20
            End If
            If txtDBTINT.Text <> "" Then
                DBTINT = Double.Parse(txtDBTINT.Text, styles, curC)
            Else
                DBTINT = 15
            End If
            If txtNYRRPY.Text <> "" Then
                NYRRPY = Double.Parse(txtNYRRPY.Text, styles, curC)
            Else
                NYRRPY = 1
            End If
            If txtNYPAID.Text <> "" Then
                NYPAID = Double.Parse(txtNYPAID.Text, styles, curC)
            Else
                NYPAID = 5
            End If
        End If
        If txtCSEP.Text <> "" Then
            CSEP = Double.Parse(txtCSEP.Text, styles, curC)
        Else
            CSEP = 0
        End If
        If txtCSCAP.Text <> "" Then
            CSCAP = Double.Parse(txtCSCAP.Text, styles, curC)
        Else
            CSCAP = 0
        End If


        ' Field Operations
        If txtWOCOST.Text <> "" Then
            WOCOST = Double.Parse(txtWOCOST.Text, styles, curC)
        Else
            WOCOST = 0
        End If
        If txtWTCOST.Text <> "" Then
            WTCOST = Double.Parse(txtWTCOST.Text, styles, curC)
        Else
            WTCOST = 0.03
        End If
        If txtWCAP.Text <> "" Then
            WCAP = Double.Parse(txtWCAP.Text, styles, curC)
        Else
            WCAP = 0
        End If
        If txtUNCO.Text <> "" Then
            UNCO = Double.Parse(txtUNCO.Text, styles, curC)
        Else
            UNCO = 0.001
        End If

        ' Investments
        If txtCOSTRT.Text <> "" Then
            COSTRT = Double.Parse(txtCOSTRT.Text, styles, curC)
        Else
            COSTRT = 0
        End If
        If txtCPIPL.Text <> "" Then
            CPIPL = Double.Parse(txtCPIPL.Text, styles, curC)
        Else
            CPIPL = 0
        End If
        If txtPIPEL.Text <> "" Then
            PIPEL = Double.Parse(txtPIPEL.Text, styles, curC)
        Else
            PIPEL = 0
        End If
        If txtPCAP.Text <> "" Then
            PCAP = Double.Parse(txtPCAP.Text, styles, curC)
        Else
            PCAP = 0
        End If
        If txtPDPM.Text <> "" Then
            PDPM = Double.Parse(txtPDPM.Text, styles, curC)
        Else
            PDPM = 0
        End If
        If txtPFOC.Text <> "" Then
            PFOC = Double.Parse(txtPFOC.Text, styles, curC)
        Else
            PFOC = 0
        End If


        ' Additional Economics
        If txtXDR.Text <> "" Then
            XDR = Double.Parse(txtXDR.Text, styles, curC)
        Else
            XDR = 0
        End If
        If txtXINF.Text <> "" Then
            XINF = Double.Parse(txtXINF.Text, styles, curC)
        Else
            XINF = 0
        End If
        If txtXROY.Text <> "" Then
            XROY = Double.Parse(txtXROY.Text, styles, curC)
        Else
            XROY = 0
        End If
        If txtXSEV.Text <> "" Then
            XSEV = Double.Parse(txtXSEV.Text, styles, curC)
        Else
            XSEV = 0
        End If

        If txtXFIT.Text <> "" Then
            XFIT = Double.Parse(txtXFIT.Text, styles, curC)
        Else
            XFIT = 0
        End If
        ' XTCR has no input box and is reset to zero on every call, whatever it held before.
        XTCR = 0.0

        If txtDTIM.Text <> "" Then
            DTIM = Double.Parse(txtDTIM.Text, styles, curC)
        Else
            DTIM = 0
        End If
        If txtXSTX.Text <> "" Then
            XSTX = Double.Parse(txtXSTX.Text, styles, curC)
        Else
            XSTX = 0
        End If

        ' Additional cost escalation
        If txtESCPO.Text <> "" Then
            ESCPO = Double.Parse(txtESCPO.Text, styles, curC)
        Else
            ESCPO = 0
        End If
        If txtESCPG.Text <> "" Then
            ESCPG = Double.Parse(txtESCPG.Text, styles, curC)
        Else
            ESCPG = 0
        End If
        If txtESCPI.Text <> "" Then
            ESCPI = Double.Parse(txtESCPI.Text, styles, curC)
        Else
            ESCPI = 0
        End If
        If txtESCFO.Text <> "" Then
            ESCFO = Double.Parse(txtESCFO.Text, styles, curC)
        Else
            ESCFO = 0
        End If
        If txtESCTR.Text <> "" Then
            ESCTR = Double.Parse(txtESCTR.Text, styles, curC)
        Else
            ESCTR = 0
        End If
        If txtESCCT.Text <> "" Then
            ESCCT = Double.Parse(txtESCCT.Text, styles, curC)
        Else
            ESCCT = 0
        End If
        If txtESCCI.Text <> "" Then
            ESCCI = Double.Parse(txtESCCI.Text, styles, curC)
        Else
            ESCCI = 0
        End If
        If txtESCWO.Text <> "" Then
            ESCWO = Double.Parse(txtESCWO.Text, styles, curC)
        Else
            ESCWO = 0
        End If


        ' Production
        PATI_String1 = ""
        PATI_String2 = ""
        PATI_String3 = ""
        PATI_String4 = ""
        PATI_String5 = ""

        Dim i As Integer

        ' Each PATI string holds up to ten years: years 1–10, 11–20, 21–30, 31–40 and 41–50. A
        ' string stays empty when MYears stops short of its range. Values are written with invC,
        ' so the decimal point is always '.' even though the text boxes were parsed in the current
        ' culture.
        For i = 1 To MYears
            ' PATI: daily average injection, on a fractional basis, a fraction of patterns averaged each year
            PATI(i) = Val(tblPatternPerYear(i, 2))
            ' In the first four groups, the separator is dropped only after the tenth value of the
            ' group. With MYears = 12, PATI_String1 ends with year 10 and no comma, and
            ' PATI_String2 becomes "v11, v12, ".
            If ((i > 0) And (i <= 10)) Then
                If (i < 10) Then
                    PATI_String1 = PATI_String1 & PATI(i).ToString(invC) & ", "
                Else
                    PATI_String1 = PATI_String1 & PATI(i).ToString(invC)
                End If
            ElseIf ((i > 10) And (i <= 20)) Then
                If (i < 20) Then
                    PATI_String2 = PATI_String2 & PATI(i).ToString(invC) & ", "
                Else
                    PATI_String2 = PATI_String2 & PATI(i).ToString(invC)
                End If
            ElseIf ((i > 20) And (i <= 30)) Then
                If (i < 30) Then
                    PATI_String3 = PATI_String3 & PATI(i).ToString(invC) & ", "
                Else
                    PATI_String3 = PATI_String3 & PATI(i).ToString(invC)
                End If
            ElseIf ((i > 30) And (i <= 40)) Then
                If (i < 40) Then
                    PATI_String4 = PATI_String4 & PATI(i).ToString(invC) & ", "
                Else
                    PATI_String4 = PATI_String4 & PATI(i).ToString(invC)
                End If
            ElseIf ((i > 40) And (i <= 50)) Then
                ' The last group tests against MYears rather than a fixed 50, so the final year of
                ' the run carries no separator. With MYears = 45, PATI_String5 is "v41, v42, v43,
                ' v44, v45".
                If (i < MYears) Then
                    PATI_String5 = PATI_String5 & PATI(i).ToString(invC) & ", "
                Else
                    PATI_String5 = PATI_String5 & PATI(i).ToString(invC)
                End If
            End If

        Next i

        If txtPOM.Text <> "" Then
            POM = Double.Parse(txtPOM.Text, styles, curC)
        Else
            MsgBox("Please input a value for " & lblPOM.Text, MsgBoxStyle.Critical, "Please input a value")
            ControlSetFocus(txtPOM)
            Exit Sub
        End If
        If txtPOL.Text <> "" Then
            POL = Double.Parse(txtPOL.Text, styles, curC)
        Else
            ' Set oil price multiplier to default of 0.8 times most likely if no spreadsheet value included
            POL = POM * 0.8
        End If
        If txtPOH.Text <> "" Then
            POH = Double.Parse(txtPOH.Text, styles, curC)
        Else
            ' Set oil price multiplier to default of 1.2 times most likely if no spreadsheet value included
            POH = POM * 1.2
        End If

        If txtPGM.Text <> "" Then
            PGM = Double.Parse(txtPGM.Text, styles, curC)
        Else
            MsgBox("Please input a value for " & lblPGM.Text, MsgBoxStyle.Critical, "Please input a value")
            ControlSetFocus(txtPGM)
            Exit Sub
        End If
        If txtPGL.Text <> "" Then
            PGL = Double.Parse(txtPGL.Text, styles, curC)
        Else
            ' Set gas price multiplier to default of 0.8 times most likely if no spreadsheet value included
            PGL = PGM * 0.8
        End If
        If txtPGH.Text <> "" Then
            PGH = Double.Parse(txtPGH.Text, styles, curC)
        Else
            ' Set gas price multiplier to default of 1.2 times most likely if no spreadsheet value included
            PGH = PGM * 1.2
        End If

        If txtPIM.Text <> "" Then
            PIM = Double.Parse(txtPIM.Text, styles, curC)
        Else
            PIM = 2.0       ' use replacement price = 2.0 as default
        End If
        If txtPIL.Text <> "" Then
            PIL = Double.Parse(txtPIL.Text, styles, curC)
        Else
            PIL = 0.0
        End If
        If txtPIH.Text <> "" Then
            PIH = Double.Parse(txtPIH.Text, styles, curC)
        Else
            PIH = 0.0
        End If

        If txtFOCM.Text <> "" Then
            FOCM = Double.Parse(txtFOCM.Text, styles, curC)
        Else
            FOCM = 0.0
        End If
        If txtFOCL.Text <> "" Then
            FOCL = Double.Parse(txtFOCL.Text, styles, curC)
        Else
            FOCL = 0.0
        End If
        If txtFOCH.Text <> "" Then
            FOCH = Double.Parse(txtFOCH.Text, styles, curC)
        Else
            FOCH = 0
        End If

        If txtOPCM.Text <> "" Then
            OPCM = Double.Parse(txtOPCM.Text, styles, curC)
        Else
            OPCM = 0
        End If
        If txtOPCL.Text <> "" Then
            OPCL = Double.Parse(txtOPCL.Text, styles, curC)
        Else
            OPCL = 0
        End If
        If txtOPCH.Text <> "" Then
            OPCH = Double.Parse(txtOPCH.Text, styles, curC)
        Else
            OPCH = 0
        End If

        If txtTRPM.Text <> "" Then
            TRPM = Double.Parse(txtTRPM.Text, styles, curC)
        Else
            TRPM = 0
        End If
        If txtTRPL.Text <> "" Then
            TRPL = Double.Parse(txtTRPL.Text, styles, curC)
        Else
            TRPL = 0
        End If
        If txtTRPH.Text <> "" Then
            TRPH = Double.Parse(txtTRPH.Text, styles, curC)
        Else
            TRPH = 0
        End If

        If txtCTPM.Text <> "" Then
            CTPM = Double.Parse(txtCTPM.Text, styles, curC)
        Else
            CTPM = 0
        End If
        ' The NCT flag is 1 only for a positive CTPM, so a blank box, 0 or a negative entry all
        ' give 0.
        If CTPM > 0 Then
            NCT = 1
        Else
            NCT = 0
        End If

        If txtCTPL.Text <> "" Then
            CTPL = Double.Parse(txtCTPL.Text, styles, curC)
        Else
            CTPL = 0
        End If
        If txtCTPH.Text <> "" Then
            CTPH = Double.Parse(txtCTPH.Text, styles, curC)
        Else
            CTPH = 0
        End If

        If txtCIPM.Text <> "" Then
            CIPM = Double.Parse(txtCIPM.Text, styles, curC)
        Else
            CIPM = 0
        End If
        ' The NCI flag is derived from CIPM the same way NCT is derived from CTPM, so it is 1 only
        ' when CIPM is positive.
        If CIPM > 0 Then
            NCI = 1
        Else
            NCI = 0
        End If

        If txtCIPL.Text <> "" Then
            CIPL = Double.Parse(txtCIPL.Text, styles, curC)
        Else
            CIPL = 0
        End If
        If txtCIPH.Text <> "" Then
            CIPH = Double.Parse(txtCIPH.Text, styles, curC)
        Else
            CIPH = 0
        End If

    End Sub

    ''' <summary>
    ''' chartEconomics_AddXY calls this on every redraw, so the axis settings are reapplied each
    ''' time. The styling fields are reloaded from My.Settings before each series is built.
    ''' </summary>
    Private Sub InitChartEconomics()

        ' Set initial chart properties
        With chartEconomics
            ' Both axes are asked to round their automatic values, and the X labels use the "F0"
            ' format, so years appear as whole numbers such as 2025 rather than 2025.00.
            .ChartAreas("Default").AxisX.RoundAxisValues()
            .ChartAreas("Default").AxisY.RoundAxisValues()

            ' Set chart appearance properties
            .ChartAreas("Default").AxisX.IsStartedFromZero = False
            .ChartAreas("Default").AxisY.IsStartedFromZero = False
            .ChartAreas("Default").AxisY2.IsStartedFromZero = False

            .ChartAreas("Default").AxisX.LabelStyle.Format = "F0"

        End With

        ' Set series display properties
        SeriesBackGradientType = My.Settings.SeriesBackGradientType
        ' These four fields are what chartEconomics_AddXY assigns to the "Rate" series: gradient,
        ' shadow, end colour and border.
        SeriesShadowOffset = My.Settings.SeriesShadowOffset
        SeriesEndColor = My.Settings.SeriesEndColor
        SeriesBorderColor = My.Settings.SeriesBorderColor

    End Sub

    ''' <summary>
    ''' SeriesNumber is the same 1–40 index used by SelectEconomicSeries and by EconomicsTitles for
    ''' the Y-axis title. When MYears is 0, the chart is restyled but no points are drawn and its
    ''' visibility is left as it was.
    ''' </summary>
    Private Sub chartEconomics_AddXY(ByVal SeriesNumber As Integer)

        InitChartEconomics()

        Dim i As Integer
        ' This local array of 51 zeros is kept only when SeriesNumber matches no case in
        ' SelectEconomicSeries. In that case every plotted column has height 0.
        Dim SelectedSeries(50) As Double
        Dim min As Double
        Dim YMax As Integer

        If MYears > 0 Then
            ' Selects a series based upon user input of SeriesNumber and uses temporary 
            ' holding series to send to chart display.
            SelectEconomicSeries(SeriesNumber, SelectedSeries)

            ' The minimum starts at 0, so only negative values lower it. A series whose smallest
            ' value is 5 still gives min = 0, while one that dips to -3 gives min = -3.
            min = 0.0
            For i = 1 To MYears
                If SelectedSeries(i) < min Then min = SelectedSeries(i)
            Next i

            YMax = 1
            ' When the cutoff box is checked, eSummaryValues(1) becomes the last year plotted.
            ' With Option Strict Off it is converted implicitly to Integer, so a fractional value
            ' is rounded. When the box is unchecked, every year up to MYears is drawn.
            If chkEconCutoff.Checked = True Then
                YMax = eSummaryValues(1)
            Else
                YMax = MYears
            End If
            ' *******************************************************************************
            ' Must remove the series to "reset" values or points get appended to existing series
            ' *******************************************************************************
            With chartEconomics
                ' IndexOf returns -1 when no "Rate" series exists yet, so on the first draw
                ' nothing is removed.
                If .Series.IndexOf("Rate") > -1 Then .Series.RemoveAt(.Series.IndexOf("Rate"))

                ' Add series to chart and set some properties
                .Series.Add("Rate")

                ' Set series attributes
                .Series("Rate").ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Rate").BorderWidth = 1
                .Series("Rate").XValueType = DataVisualization.Charting.ChartValueType.Double
                .Series("Rate").YAxisType = DataVisualization.Charting.AxisType.Primary

                ' Set chart display properties
                .Series("Rate").BackSecondaryColor = SeriesEndColor
                .Series("Rate").BackGradientStyle = SeriesBackGradientType

                .Series("Rate").BorderColor = SeriesBorderColor
                .Series("Rate").ShadowOffset = SeriesShadowOffset

                .Series("Rate").Color = SelectColorOilRate

                .ChartAreas("Default").AxisY.Title = EconomicsTitles(SeriesNumber)
                ' A series with a negative value lets the axis range below zero. A series with no
                ' negative values has its Y axis anchored at zero, so columns rise from the
                ' baseline.
                If min < 0.0 Then
                    .ChartAreas("Default").AxisY.IsStartedFromZero = False
                Else
                    .ChartAreas("Default").AxisY.IsStartedFromZero = True
                End If

                ' Points are numbered from 1, matching the yearly arrays, and each X value is the
                ' calendar year in eYears(i) rather than the loop index.
                For i = 1 To YMax
                    ' Set x-axis values to years
                    .Series("Rate").Points.AddXY(eYears(i), SelectedSeries(i))
                Next i

                ' ResetAutoValues makes the chart recompute its automatic axis limits for the new
                ' points. The X-axis zero setting is applied again afterwards so the year axis
                ' does not stretch back to 0.
                .Invalidate()
                .ResetAutoValues()
                .Refresh()
                .ChartAreas("Default").AxisX.IsStartedFromZero = False
                .Visible = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Assigning to the ByRef array parameter replaces the caller's array reference with the chosen
    ''' shared array. The chart then reads that array itself, not a copy. Any SeriesNumber outside
    ''' 1–40 leaves the caller's array unchanged.
    ''' </summary>
    Private Sub SelectEconomicSeries(ByVal SeriesNumber As Integer, ByRef SelectedSeries() As Double)

        ' The case numbers must stay in the same order as the EconomicsTitles entries, because
        ' chartEconomics_AddXY uses one index for both the data and the axis title.
        Select Case SeriesNumber
            Case 1
                SelectedSeries = eOVOL
            Case 2
                SelectedSeries = eGVOL
            Case 3
                SelectedSeries = eWVOL
            Case 4
                SelectedSeries = eCO2VOL
            Case 5
                SelectedSeries = eCO2VOLPUR
            Case 6
                SelectedSeries = eORATE
            Case 7
                SelectedSeries = eGRATE
            Case 8
                SelectedSeries = eWRATE
            Case 9
                SelectedSeries = eCO2RATE
            Case 10
                SelectedSeries = eCO2RATEPUR
            Case 11
                SelectedSeries = eOSOLD
            Case 12
                SelectedSeries = eGSOLD
            Case 13
                SelectedSeries = eOPRICE
            Case 14
                SelectedSeries = eGPRICE
            Case 15
                SelectedSeries = eOSALES
            Case 16
                SelectedSeries = eGSALES
            Case 17
                SelectedSeries = eTSALES
            Case 18
                SelectedSeries = eROY
            Case 19
                SelectedSeries = ENETSALES
            Case 20
                SelectedSeries = eSEVT

            Case 21
                SelectedSeries = eFOC
            Case 22
                SelectedSeries = eVOC
            Case 23
                SelectedSeries = eCO2PUR
            Case 24
                SelectedSeries = eCO2PLT
            Case 25
                SelectedSeries = eWWOC
            Case 26
                SelectedSeries = ePWTC
            Case 27
                SelectedSeries = eOVHD
            Case 28
                SelectedSeries = eTOC
            Case 29
                SelectedSeries = eNOI
            Case 30
                SelectedSeries = eCNOI

            Case 31
                SelectedSeries = eWC
            Case 32
                SelectedSeries = eTC
            Case 33
                SelectedSeries = eIC
            Case 34
                SelectedSeries = eCCFBT
            Case 35
                SelectedSeries = eSTIT
            Case 36
                SelectedSeries = eIDEP
            Case 37
                SelectedSeries = eNTI
            Case 38
                SelectedSeries = eFIT
            Case 39
                SelectedSeries = eAATCF
            Case 40
                SelectedSeries = eCCFAT

        End Select

    End Sub
    ''' <summary>
    ''' This is the reverse of the read in Economics_Validation. Init_gridPatternsPerYear resets the
    ''' headings, then column 2 of rows 1 to MYears receives PATI. The MYears parameter shadows the
    ''' shared field inside this method.
    ''' </summary>
    Public Sub gridfill_gridPatternsPerYear(ByVal MYears As Integer)
        Dim i As Integer

        ' Set headings
        Init_gridPatternsPerYear()

        With tblPatternPerYear

            For i = 1 To MYears
                ' Rows past the given MYears are not written here, so they keep whatever
                ' Init_gridPatternsPerYear leaves in them.
                tblPatternPerYear(i, 2) = PATI(i)
            Next i

        End With

    End Sub

#End Region
End Class
