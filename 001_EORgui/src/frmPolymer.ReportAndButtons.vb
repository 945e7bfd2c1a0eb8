' Turns the simulated production and injection series into report tables, and handles the form's
' buttons for reservoir and polymer inputs. Calculate_Report checks the start date, interpolates
' each series onto a monthly grid, and builds running cumulatives. It then copies or groups those
' months into monthly, six-month or yearly Report arrays, which other code shares. The button
' handlers read text boxes into form fields, estimate any blank input from correlations, and write
' the estimates back into the boxes. The profile grid can also be copied to the clipboard as
' tab-separated text.
Option Strict Off
Option Explicit On


Imports System.Runtime.InteropServices
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

#Region "Report Procedures"
    ''' <summary>
    ''' Works in two stages. It first fills the c-prefixed monthly arrays from TimeYRS and the rate
    ''' series, then sizes and fills the Report arrays at the chosen frequency. All arrays start at
    ''' 1; element 0 stays zero after ReDim and acts as the prior value for the first cumulative and
    ''' the first rate difference.
    ''' </summary>
    Private Sub Calculate_Report( _
            ByVal CalcFrequency As Integer _
            )
        ' CalcFrequency: 0 for Every Month 1 for Every 6 months 2 for Every Year
        '
        Dim CalcStartMonth As Integer
        Dim i, j, k, np As Integer
        Dim dt As Double
        Dim ErrStyle As MsgBoxStyle
        Dim ErrorMessage, ErrorTitle, StartInputDateString As String
        Dim LOWIFPoints, HIGHIFPoints As Integer
        Dim OilCum() As Double
        Dim Cumsum() As Double
        Dim np1, np2, IFPoints, tempsum, i1, i2, CurrentYear As Integer
        Dim LowerDate As Date

        ErrStyle = MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly
        ErrorTitle = "Please input a value"

        ' The calculation starts one day after the date FindEOPM returns for the picked start
        ' date. An empty picker stops the run before any array is resized.
        If dtSStartDate.Text.Length > 0 Then
            StartDate = DateAdd(DateInterval.Day, 1.0#, FindEOPM(dtSStartDate.Value))
        Else
            StartInputDateString = "Please input a Start Date"
            MsgBox(StartInputDateString, ErrStyle, ErrorTitle)
            ControlSetFocus(dtSStartDate)
            Exit Sub
        End If

        ' Fix truncates the project life in months; 10.4 years gives 124.8, so 124 monthly
        ' periods.
        NumCalcPeriods = Fix(TimeYRS(NoCalcPoints - 1) * 12.0#)
        ' This guard also protects the post-test loop below, which always runs at least once and
        ' writes CalcDates(2).
        If NumCalcPeriods <= 1 Then
            MsgBox("Calculated life of project is less than 1 year.  Exiting calculation", ErrStyle, "Less than 1 year project life")
            Exit Sub
        End If
        CalcStartMonth = 1
        j = 1
        ReDim CalcDates(NumCalcPeriods)
        ReDim CalcDays(NumCalcPeriods)
        ReDim cTimeYRS(NumCalcPeriods)
        ReDim cOilRate(NumCalcPeriods)
        ReDim cGasRate(NumCalcPeriods)
        ReDim cWaterRate(NumCalcPeriods)
        ReDim cCumOil(NumCalcPeriods)
        ReDim cCumGas(NumCalcPeriods)
        ReDim cCumWater(NumCalcPeriods)
        ReDim cOilRec(NumCalcPeriods)
        ReDim cWOR(NumCalcPeriods)
        ReDim cTPV(NumCalcPeriods)
        ReDim cWIRate(NumCalcPeriods)
        ReDim cPolyRate(NumCalcPeriods)
        ReDim cInjPI(NumCalcPeriods)
        ReDim cCumWI(NumCalcPeriods)
        ReDim cCumPoly(NumCalcPeriods)

        CalcDates(1) = StartDate
        ' Counts the days from the period date through the FindEOCM date inclusively, hence the
        ' +1.
        CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), FindEOCM(CalcDates(1))) + 1
        ' Month j is placed at j/12 years, so the interpolation samples the end of each month
        ' rather than its start.
        cTimeYRS(1) = 1 / 12.0#

        Do
            j = j + 1
            ' Each month is offset from StartDate itself, not from the previous entry, so month
            ' steps do not build on one another.
            CalcDates(j) = DateAdd(DateInterval.Month, j - 1, StartDate)
            CalcDays(j) = DateDiff(DateInterval.Day, CalcDates(j), FindEOCM(CalcDates(j))) + 1
            cTimeYRS(j) = j / 12.0#
        Loop While j < NumCalcPeriods

        'interpolate rates onto constant dt grid (monthly)
        LOWIFPoints = NoCalcPoints - 1
        HIGHIFPoints = NumCalcPeriods

        ' SDINT is asked for each series at every monthly time, with NoCalcPoints-1 as the point
        ' count. The cumulatives are then built month by month.
        For i = 1 To NumCalcPeriods
            cOilRate(i) = SDINT(TimeYRS, OilRate, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cGasRate(i) = SDINT(TimeYRS, GasRate, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cWaterRate(i) = SDINT(TimeYRS, WaterRate, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cWIRate(i) = SDINT(TimeYRS, WIRate, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cPolyRate(i) = SDINT(TimeYRS, PolyRate, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cTPV(i) = SDINT(TimeYRS, TPV, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)
            cInjPI(i) = SDINT(TimeYRS, InjPI, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)

            cOilRec(i) = SDINT(TimeYRS, OilRec, LOWIFPoints, cTimeYRS(i), CalcStartMonth, dt)

            ' Cumulatives are kept in thousands: rate times days divided by 1000. A rate of 500
            ' per day over 31 days adds 15.5, and cCumOil(0) is zero for the first month.
            cCumOil(i) = cCumOil(i - 1) + (cOilRate(i) * CalcDays(i) / 1000.0#)
            cCumGas(i) = cCumGas(i - 1) + (cGasRate(i) * CalcDays(i) / 1000.0#)
            cCumWater(i) = cCumWater(i - 1) + (cWaterRate(i) * CalcDays(i) / 1000.0#)
            cCumWI(i) = cCumWI(i - 1) + (cWIRate(i) * CalcDays(i) / 1000.0#)
            cCumPoly(i) = cCumPoly(i - 1) + (cPolyRate(i) * CalcDays(i) / 1000.0#)
        Next

        If CalcFrequency = 0 Then 'Report All points 
            ' In monthly mode each report row is the same month's calculated values, copied one to
            ' one.
            ReportPoints = NumCalcPeriods
            ReDim ReportDates(ReportPoints)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportGasCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)
            ReDim ReportPolyCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportGasRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportPolyRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)
            ReDim ReportTPV(ReportPoints)
            ReDim ReportInjPI(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            For j = 1 To ReportPoints
                ReportDates(j) = CalcDates(j)
                ReportDays(j) = CalcDays(j)
                ReportOilCum(j) = cCumOil(j)
                ReportGasCum(j) = cCumGas(j)
                ReportWaterCum(j) = cCumWater(j)
                ReportWICum(j) = cCumWI(j)
                ReportPolyCum(j) = cCumPoly(j)
                ReportOilRec(j) = cOilRec(j)
                ReportOilRate(j) = cOilRate(j)
                ReportGasRate(j) = cGasRate(j)
                ReportWaterRate(j) = cWaterRate(j)
                ReportWIRate(j) = cWIRate(j)
                ReportPolyRate(j) = cPolyRate(j)
                ' A zero oil rate gives a WOR of 0 instead of dividing by zero.
                If ReportOilRate(j) <> 0.0# Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0.0#
                End If
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))
                ReportTPV(j) = cTPV(j)
                ReportInjPI(j) = cInjPI(j)
            Next

        ElseIf CalcFrequency = 1 Then '6 months Data
            ' CInt rounds half to even, so 124 months gives 21 six-month periods and 15 months
            ' gives 2. A project shorter than one period still gets one row.
            ReportPoints = CInt(NumCalcPeriods / 6.0#)
            If ReportPoints < 1 Then ReportPoints = 1
            ' ReportDates gets one extra slot because the period test reads ReportDates(j+1) even
            ' on the last period. VB's And/Or evaluate both sides, so that index must exist.
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportGasCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)
            ReDim ReportPolyCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportGasRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportPolyRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)
            ReDim ReportTPV(ReportPoints)
            ReDim ReportInjPI(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            ReportDates(1) = FindSOCSY(CalcDates(1))
            j = 1
            Do
                j = j + 1
                ' Each later period boundary is two quarters, or six months, after the first
                ' boundary. The loop runs to ReportPoints+1 so the end of the last period is also
                ' set.
                ReportDates(j) = DateAdd(DateInterval.Quarter, 2 * (j - 1), ReportDates(1))
            Loop While j <= ReportPoints
            For j = 1 To ReportPoints
                For k = 1 To NumCalcPeriods
                    ' Periods are half-open, so a monthly point falls into at most one period; the
                    ' last period also takes any later months. Because k ascends, the cumulatives
                    ' keep the last month inside the period.
                    If (CalcDates(k) >= ReportDates(j) And (j = ReportPoints Or CalcDates(k) < ReportDates(j + 1))) Then
                        ' Days add up across every month in the period, while the cumulative and
                        ' point values are overwritten, so the period keeps the month processed
                        ' last.
                        ReportDays(j) += CalcDays(k)
                        ReportOilCum(j) = cCumOil(k)
                        ReportGasCum(j) = cCumGas(k)
                        ReportWaterCum(j) = cCumWater(k)
                        ReportWICum(j) = cCumWI(k)
                        ReportPolyCum(j) = cCumPoly(k)
                        ReportTPV(j) = cTPV(k)
                        ReportInjPI(j) = cInjPI(k)
                        ReportOilRec(j) = cOilRec(k)
                    End If
                Next
                ' Pins the last period's cumulatives to the project-end monthly totals, whatever
                ' months the grouping placed in it.
                ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
                ReportGasCum(ReportPoints) = cCumGas(NumCalcPeriods)
                ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)
                ReportWICum(ReportPoints) = cCumWI(NumCalcPeriods)
                ReportPolyCum(ReportPoints) = cCumPoly(NumCalcPeriods)
                ' A period rate is the rise in the cumulative divided by the period's days, times
                ' 1000 to undo the thousands scaling. A rise of 91.5 over 183 days gives 500 per
                ' day. ReportOilCum(0) is zero, so the first period uses its own cumulative.
                If ReportOilCum(j) <> ReportOilCum(j - 1) Then
                    ReportOilRate(j) = (ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j) * 1000
                Else
                    ReportOilRate(j) = 0.0#
                End If
                If ReportGasCum(j) <> ReportGasCum(j - 1) Then
                    ReportGasRate(j) = (ReportGasCum(j) - ReportGasCum(j - 1)) / ReportDays(j) * 1000
                Else
                    ReportGasRate(j) = 0.0#
                End If
                If ReportWaterCum(j) <> ReportWaterCum(j - 1) Then
                    ReportWaterRate(j) = (ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j) * 1000
                Else
                    ReportWaterRate(j) = 0.0#
                End If
                If ReportWICum(j) <> ReportWICum(j - 1) Then
                    ReportWIRate(j) = (ReportWICum(j) - ReportWICum(j - 1)) / ReportDays(j) * 1000
                Else
                    ReportWIRate(j) = 0.0#
                End If
                If ReportPolyCum(j) <> ReportPolyCum(j - 1) Then
                    ReportPolyRate(j) = (ReportPolyCum(j) - ReportPolyCum(j - 1)) / ReportDays(j) * 1000
                Else
                    ReportPolyRate(j) = 0.0#
                End If
                If ReportOilRate(j) <> 0.0# Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0.0#
                End If
                ' The water fraction is WOR/(1+WOR), written as 1/(1+1/WOR); a WOR of 3 gives
                ' 0.75. A zero WOR is mapped to 0 to avoid dividing by zero.
                If ReportWOR(j) <> 0.0# Then
                    Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))
                Else
                    Reportfw(j) = 0.0#
                End If
            Next
        ElseIf CalcFrequency = 2 Then 'yearly Data
            ' Yearly grouping rounds the month count over 12 the same way; 124 months gives 10
            ' yearly rows, with at least one row.
            ReportPoints = CInt(NumCalcPeriods / 12.0#)
            If ReportPoints < 1 Then ReportPoints = 1
            ReDim ReportDates(ReportPoints + 1)
            ReDim ReportDays(ReportPoints)
            ReDim ReportOilCum(ReportPoints)
            ReDim ReportGasCum(ReportPoints)
            ReDim ReportWaterCum(ReportPoints)
            ReDim ReportWICum(ReportPoints)
            ReDim ReportPolyCum(ReportPoints)
            ReDim ReportOilRate(ReportPoints)
            ReDim ReportGasRate(ReportPoints)
            ReDim ReportWaterRate(ReportPoints)
            ReDim ReportWIRate(ReportPoints)
            ReDim ReportPolyRate(ReportPoints)
            ReDim ReportWOR(ReportPoints)
            ReDim Reportfw(ReportPoints)
            ReDim ReportTPV(ReportPoints)
            ReDim ReportInjPI(ReportPoints)
            ReDim ReportOilRec(ReportPoints)

            ReportDates(1) = FindSOCY(CalcDates(1))
            j = 1
            Do
                j = j + 1
                ' Yearly boundaries are whole years after the first boundary, up to index
                ' ReportPoints+1.
                ReportDates(j) = DateAdd(DateInterval.Year, j - 1, ReportDates(1))
            Loop While j <= ReportPoints

            ' Uses the same half-open grouping as the six-month branch, with one boundary per
            ' year.
            For j = 1 To ReportPoints
                For k = 1 To NumCalcPeriods
                    If (CalcDates(k) >= ReportDates(j) And (j = ReportPoints Or CalcDates(k) < ReportDates(j + 1))) Then
                        ReportDays(j) += CalcDays(k)
                        ReportOilCum(j) = cCumOil(k)
                        ReportGasCum(j) = cCumGas(k)
                        ReportWaterCum(j) = cCumWater(k)
                        ReportWICum(j) = cCumWI(k)
                        ReportPolyCum(j) = cCumPoly(k)
                        ReportTPV(j) = cTPV(k)
                        ReportInjPI(j) = cInjPI(k)
                        ReportOilRec(j) = cOilRec(k)
                    End If
                Next
                ' Rates come straight from the cumulative differences over the summed days,
                ' without the equal-cumulative check used for six-month periods.
                ReportOilRate(j) = (ReportOilCum(j) - ReportOilCum(j - 1)) / ReportDays(j) * 1000
                ReportGasRate(j) = (ReportGasCum(j) - ReportGasCum(j - 1)) / ReportDays(j) * 1000
                ReportWaterRate(j) = (ReportWaterCum(j) - ReportWaterCum(j - 1)) / ReportDays(j) * 1000
                ReportWIRate(j) = (ReportWICum(j) - ReportWICum(j - 1)) / ReportDays(j) * 1000
                ReportPolyRate(j) = (ReportPolyCum(j) - ReportPolyCum(j - 1)) / ReportDays(j) * 1000
                If ReportOilRate(j) <> 0.0# Then
                    ReportWOR(j) = ReportWaterRate(j) / ReportOilRate(j)
                Else
                    ReportWOR(j) = 0.0#
                End If
                Reportfw(j) = 1 / (1 + 1 / ReportWOR(j))
            Next
        Else 'For Interpolated frequencies wheer input freq is not 0,1,or 2
            ' Any other frequency value leaves the Report arrays as an earlier run left them.
            Exit Sub
        End If

    End Sub
#End Region

#Region "frmPolymer Events"


    Private Sub btnClearOptional_Click( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnClearOptional.Click
        ' clears the optional data entries, Start over
        '
        For Each ctl As Object In grpOptResData.Controls
            ' Only TextBoxes placed directly in the group are blanked; controls inside nested
            ' containers are not visited by this loop.
            If TypeOf ctl Is TextBox Then
                Dim txtbox As TextBox = ctl
                txtbox.Text = ""
            End If
        Next
    End Sub


    ' Calculate Optional parameters including gas-oil ratio,
    ' formation volume factor, crude viscosity, and water-oil ratio
    ' and crude compx prior to running the IPR calculation.
    ' Inputs: depth, API gravity, temperature, and a solution gas
    ' specific gravity from the user
    Private Sub btnOptional_Click( _
            ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnOptional.Click
        ' Blank inputs are estimated in a fixed order because later estimates use earlier ones.
        ' GOR needs PFORM, TEMP, API and SGG, and BO and VISO both need GOR.
        Dim OFPBP, OMPBP, ComprPBPDenom As Double
        Dim c, m, n As Double
        Dim YGmb, AP_Oil, DPBPO, DPBPGBO As Double
        Dim Pformbar As Double
        Dim ErrStyle As MsgBoxStyle
        Dim ErrorMessage, ErrorTitle As String

        ErrStyle = MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly
        ErrorTitle = "Please input a value"

        ' Depth and API gravity are required; the other inputs fall back to estimates derived from
        ' them.
        If txtDEPTH.Text <> "" Then
            DEPTH = Double.Parse(Me.txtDEPTH.Text, styles, curC)
        Else
            ErrorMessage = "Please input a value for " & Me.lblDEPTH.Text
            MsgBox(ErrorMessage, ErrStyle, ErrorTitle)
            ControlSetFocus(Me.txtDEPTH)
            Exit Sub
        End If

        If txtAPI.Text <> "" Then
            API = Double.Parse(Me.txtAPI.Text, styles, curC)
        Else
            ErrorMessage = "Please input a value for " & Me.lblAPI.Text
            MsgBox(ErrorMessage, ErrStyle, ErrorTitle)
            ControlSetFocus(Me.txtAPI)
            Exit Sub
        End If

        ' Average Formation Pressure Assumption
        If txtPFORM.Text <> "" Then
            PFORM = Double.Parse(Me.txtPFORM.Text, styles, curC)
        Else
            ' Uses a 0.433 psi/ft gradient plus 15; 5000 ft gives 2180.
            PFORM = 15.0# + DEPTH * 0.433
            ' Each estimate is written back into its box, so a later click parses the rounded
            ' display value instead of recalculating.
            txtPFORM.Text = Format(PFORM, "N2")
        End If

        ' Average Temperature Assumption, temperature of the formation
        If txtTEMP.Text <> "" Then
            TEMP = Double.Parse(Me.txtTEMP.Text, styles, curC)
        Else
            ' Uses 0.017 degrees per foot above 60; 5000 ft gives 145.
            TEMP = 60.0# + DEPTH * 0.017
            Me.txtTEMP.Text = Format(TEMP, "N2")
        End If

        ' Specific Solution Gas Gravity Assumption
        If Me.txtSSG.Text <> "" Then
            SGG = Double.Parse(Me.txtSSG.Text, styles, curC)
        Else
            SGG = 0.8
            Me.txtSSG.Text = Format(SGG, "N2")
        End If

        ' Gas-Oil Ratio Calculation using gas correlations - calculate GOR - temperature and presure dependent
        ' From CRUDGOR function.   
        If txtGOR.Text <> "" Then
            GOR = Double.Parse(Me.txtGOR.Text, styles, curC)
        Else
            ' The logarithm ratio is the base-10 log of a fixed constant, so this adjusted gravity
            ' varies only with API and TEMP.
            ComprPBPDenom = SGG * (1.0# + 0.00005912 * API * TEMP * System.Math.Log(0.5640802092414996) / System.Math.Log(10.0#))

            ' API above 30 selects one coefficient set for both the multiplier and the exponents;
            ' 30 and below selects the other.
            If API > 30.0# Then
                OFPBP = 0.0178
                OMPBP = 1.187
                DPBPGBO = 23.931
            Else
                OFPBP = 0.0362
                OMPBP = 1.0937
                DPBPGBO = 25.724
            End If

            ' The GOR estimate grows with pressure to the chosen power and with an exponential
            ' term in API over absolute temperature (TEMP+460).
            GOR = OFPBP * ComprPBPDenom * PFORM ^ OMPBP * Math.Exp(DPBPGBO * (API) / (TEMP + 460.0#))
            Me.txtGOR.Text = Format(GOR, "N2")
        End If

        ' Calculate Formation Volume Factor, volume of oil in barrels at reservoir conditions
        ' compared to the volume of the oil in barrels at standard conditions.    
        If txtBO.Text <> "" Then
            BO = Double.Parse(Me.txtBO.Text, styles, curC)
        Else
            ' Recomputes the same adjusted gas gravity used for GOR, for the BO formula.
            YGmb = SGG * (1.0# + 0.00005912 * API * TEMP * System.Math.Log(0.5640802092414996) / System.Math.Log(10.0#))

            If API > 30.0# Then
                c = 0.000467
                m = 0.000011
                n = 0.000000001337
            Else
                c = 0.0004677
                m = 0.00001751
                n = -0.00000001811
            End If

            ' BO starts at 1, adds a term linear in GOR, and adds temperature-excess terms scaled
            ' by API over the adjusted gravity.
            BO = 1.0# + c * GOR + m * (TEMP - 60) * (API / (YGmb)) + n * GOR * (TEMP - 60) * (API / (YGmb))
            Me.txtBO.Text = Format(BO, "N6")
        End If
        '
        ' Calculate the Water Formation Volume Factor, 
        ' volume of water in barrels at reservoir conditions compared to the 
        ' volume of the water in barrels at standard conditions (where temperature
        ' and pressure is equivalent to 60 degrees F and 14.7 psia). 
        ' From literature (such as Ahmed pp. 287 or 
        ' Amanat U. Chaudhry, pp 61) you will find that the common estimation
        ' for the water formation volume factor is the following where 
        ' pressure is in psia and temperature is in Farenheit
        Dim warn As String
        If Me.txtBW.Text <> "" Then
            BW = double.Parse(txtBW.Text, styles, curC)
        Else
            ' At 145 °F and 2180 psia this gives about 1.0102: 1 + 0.0102 + 0.0072 - 0.0073.
            BW = 1 + 0.00012 * (Me.TEMP - 60) + 0.000001 * (Me.TEMP - 60) ^ 2.0# - 0.00000333 * Me.PFORM
            Me.txtBW.Text = Format(BW, "N6")
        End If
        '
        ' Calculate the Oil Viscosity or Crude viscosity at pressures above the bubble
        ' point pressure, the viscosity is reported from data provided by McCain and Beggs.
        If Me.txtVISO.Text <> "" Then
            VISO = Double.Parse(Me.txtVISO.Text, styles, curC)
        Else
            ' YGmb is reused here for a different quantity. BO has already been computed, so the
            ' reuse does not affect it.
            YGmb = 10.0# ^ ((10.0# ^ (3.0324 - 0.02023 * API)) / TEMP ^ 1.163) - 1.0#
            VISO = 10.715 / (GOR + 100.0#) ^ 0.515 * YGmb ^ (5.44 / (GOR + 150.0#) ^ 0.338)  ' McCain
            Me.txtVISO.Text = Format(VISO, "N6")
        End If

        ' Calculate the Crude water viscosity.  Uses function 
        ' AmanatChaudhry pp.67.  There is a dependence on Temperature.
        ' From Beal (1946), can be found in Amanat Chaudhry Pg. 68.
        ' If temperature is greater than 70 Fahrenheit this function is
        ' considered to have acceptable accuracy.
        If Me.txtVISW.Text <> "" Then
            VISW = Double.Parse(Me.txtVISW.Text, styles, curC)
        Else
            ' At 145 °F this gives about 0.484.
            VISW = Math.Exp(1.003 - 0.01479 * (TEMP) + 0.00001982 * (TEMP) ^ 2)
            Me.txtVISW.Text = Format(VISW, "N6")
        End If

        ' Calculate rock pore compressibility.  From economides page 1-27
        ' "a clastic reservoir system with average depth, D(ft), typically cements
        ' better with pressure than a reservoir system dominated by limestones and dolomites".
        If Me.txtCP.Text <> "" Then
            CP = Double.Parse(Me.txtCP.Text, styles, curC)
        Else
            ' Shallow and deep reservoirs use separate formulas. At 2000 ft the value is about
            ' 0.533, and at 5000 ft it is about 0.301.
            If DEPTH <= 3000.0# Then
                CP = (200.0# + 0.433 * DEPTH) / DEPTH
            Else
                CP = (1499.0# + 0.003 * (DEPTH - 3000.0#)) / DEPTH
            End If
            Me.txtCP.Text = Format(CP, "N6")
        End If

    End Sub

    ''' <summary>
    ''' Polymer defaults depend on water viscosity, so depth, temperature and VISW are resolved
    ''' first. Temperature and VISW use the same fallbacks as the optional-data button.
    ''' </summary>
    Private Sub btnResetDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetDefaults.Click
        Dim ErrStyle As MsgBoxStyle
        Dim ErrorMessage, ErrorTitle As String

        ErrStyle = MsgBoxStyle.Critical + MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly
        ErrorTitle = "Please input a value"

        If txtDEPTH.Text <> "" Then
            DEPTH = Double.Parse(Me.txtDEPTH.Text, styles, curC)
        Else
            ErrorMessage = "Please input a value for " & Me.lblDEPTH.Text
            MsgBox(ErrorMessage, ErrStyle, ErrorTitle)
            ControlSetFocus(Me.txtDEPTH)
            Exit Sub
        End If

        ' Average Temperature Assumption, temperature of the formation
        If txtTEMP.Text <> "" Then
            TEMP = Double.Parse(Me.txtTEMP.Text, styles, curC)
        Else
            TEMP = 60.0# + DEPTH * 0.017
            Me.txtTEMP.Text = Format(TEMP, "N2")
        End If

        ' Calculate the Water viscosity from amanat chaudhry page 67
        If Me.txtVISW.Text <> "" Then
            VISW = Double.Parse(Me.txtVISW.Text, styles, curC)
        Else
            VISW = Math.Exp(1.003 - 0.01479 * (TEMP) + 0.00001982 * (TEMP) ^ 2)
            Me.txtVISW.Text = Format(VISW, "N6")
        End If

        ' reset polymer data to defaults
        CONCP = 800
        ' Numeric fields are assigned to Text directly, which relies on Option Strict Off to
        ' convert them.
        txtCONCP.Text = CONCP
        RF = 8
        txtRF.Text = RF
        DSPAF = 150
        txtDSPAF.Text = DSPAF
        RRF = 2
        txtRRF.Text = RRF
        VIMAX = 3.0#
        txtVIMAX.Text = VIMAX
        ' Both viscosity defaults scale VISW by RF. With VISW 0.484, RF 8 and RRF 2, VISP is about
        ' 1.94 and XKPL about 3.87.
        VISP = VISW * RF / RRF
        txtVISP.Text = VISP
        XKPL = VISW * RF
        txtXKPL.Text = XKPL
        XNPL = 0.6
        txtXNPL.Text = XNPL
    End Sub

    ''' <summary>
    ''' Copies the whole grid as text: tab-separated cells, each row ended by CRLF, ready to paste
    ''' into a spreadsheet.
    ''' </summary>
    Private Sub ctmnuCopyProfile_Click( _
           ByVal sender As Object, _
           ByVal e As System.EventArgs) Handles ctmnuCopyProfile.Click

        Dim col As Integer
        Dim row As Integer
        Dim cellData As String

        cellData = ""
        ' Rows and columns start at 0, so fixed header rows and columns are copied along with the
        ' data.
        For row = 0 To gridProfiles.Rows.Count - 1
            For col = 0 To gridProfiles.Cols.Count - 1
                If col < gridProfiles.Cols.Count - 1 Then
                    cellData &= gridProfiles(row, col) & vbTab
                ElseIf col = gridProfiles.Cols.Count - 1 Then
                    cellData &= gridProfiles(row, col) & vbCrLf
                End If
            Next
        Next

        ' The True argument keeps the text on the clipboard after the application exits.
        Clipboard.SetDataObject(cellData, True)
        MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
    End Sub



#End Region

End Class
