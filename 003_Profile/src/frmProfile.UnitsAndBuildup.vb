' Sets the profile form's labels, tooltips and enabled controls for the chosen unit system and
' field type, and moves build-up to plateau rates between gridBuildUp and the form-level BU array.
' It also builds one well's monthly rate and cumulative profile and fills the well-schedule grid's
' date and well-name drop-downs. TabChange_BU and GridFill_Buildup share BU, BUPeriods and
' Months_BU and use the same row-to-index mapping, so they are exact inverses of each other.
' GridFill_Buildup clears the grid and then calls Init_Buildup, because clearing content also
' wipes the row labels. Calculate_WellsOnFly reads the per-well monthly_* arrays for one well and
' writes that well's rate, cumulative and life back into them.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports DevComponents.DotNetBar.Rendering
Imports System.Windows.Forms

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Public Methods"
    ''' <summary>
    ''' Both arguments are Object and are compared to string literals, so the match is on the exact
    ''' text "Oilfield" or "Metric" and "Oil" or "Gas/Gas Condensate". Any other pair leaves every
    ''' control as it was and skips the grid refills.
    ''' </summary>
    Private Sub FieldUnits(ByVal FieldType As Object, ByVal ProfileUnits As Object)

        ' The four branches set the same controls in the same order and differ only in unit text
        ' and in the gas-only disabling. A label added to one branch needs adding to the other
        ' three.
        If ProfileUnits = "Oilfield" Then
            ' Oil branch: the primary phase is oil, associated gas is secondary, and the water cut
            ' (fw) drives abandonment.
            If FieldType = "Oil" Then
                lblCoreyNo.Text = "Corey Oil Exponent"
                udLate.Text = "Late Curvature (No)"
                lblFSTOOIP.Text = "STOOIP [MMstb]"
                lblFacAbandRate.Text = "Facilities Abandonment Oil Rate [Mstb/d] "
                lblRecovery.Text = "Recoverable Oil [mmstb]"
                grpBuildup.Text = "Buildup to Plateau [in Mstb/d]"
                lblFWellQi.Text = "Well Qi [mstb/d]"
                lblTotalProduction1.Text = "Total Production [mmstb]"
                lblAbandonRate1.Text = "Abandonment rate [mstb/d]"
                lblFacAbandRate.Text = "Facilities Abandonment Oil Rate [Mstb/d]"
                lblAcreWell1.Text = "Acres/Production well"
                TabAssocProd1.Text = "Associated Gas Production"
                tabGORTime.Text = "GOR v's Time"
                tabGasProdTime.Text = "Gas Production v's Time"
                grpAssocHydProd.Text = "Associated Gas Production"
                lblPRecovery2.Text = "Recoverable Oil [mmstb]"
                lblSRecovery.Text = "Recoverable Gas [bcf]"
                lblRsi.Text = "Initial GOR [scf/stb]"
                lblRsf.Text = "Final GOR [scf/stb]"
                lblCondCGR.Text = "Condensate / Gas Ratio [ bbl / MMscf ]"
                lblFwNp.Text = "Predefined fw v's Np/N"
                lblAbandfw.Text = "Abandonment Watercut [%]"
                ' Water injection, water-injection workover frequency and gaslift are enabled only
                ' for oil. Both gas branches disable them, so switching back to oil has to enable
                ' them again here.
                chkWInj.Enabled = True
                grpWaterInj.Enabled = True
                lblWInj.Text = "Well Water Injection Rate [mbbls/d]"
                lblBo.Text = "Bo [rb/stb]"
                lblBw.Text = "Bw [rb/stb]"
                lblWInjRate.Text = "Field Injection Rate [mbbls/d]"
                lblGInjWRate.Text = "Well Gas Injection Rate [mmscf/d]"
                lblGInjRate.Text = " or [mmscf/d]"
                lblGasFuelFlare.Text = "Fuel Gas and Flare [mmscf/d]"
                lblWIWorkoverFreq.Enabled = True
                txtWIWorkoverFreq.Enabled = True
                grpGaslift.Text = "Gaslift Requirement [mmscf/d]"
                grpGaslift.Enabled = True
                ' ControlChars.CrLf breaks these column-style captions over two or three lines.
                lblFOilSep1.Text = "Oil Separation" & ControlChars.CrLf & "[mstb/d]"
                lblFTotLiq1.Text = "Total Liquids" & ControlChars.CrLf & "[mstb/d]"
                lblFWatProd1.Text = "Water" & ControlChars.CrLf & "Production" & ControlChars.CrLf & "[mstb/d]"
                lblFWatInj1.Text = "Water Injection" & ControlChars.CrLf & "[mstb/d]"
                lblFGasInj1.Text = "Gas Injection" & ControlChars.CrLf & "[mmscf/d]"
                lblFGasComp1.Text = "Gas" & ControlChars.CrLf & "Compression" & ControlChars.CrLf & "[mmscf/d]"

                ' The grids are refilled after the labels change, so anything they take from the
                ' labels or the unit choice sees the new values.
                GridFill_Wells1()
                GridFill_FacConst()

                ' The tooltip titles come from lblFwNp.Text and lblAbandfw.Text, so they must be
                ' set after those labels have their new text.
                With SuperTooltip1
                    .SetSuperTooltip(lblFwNp, New SuperTooltipInfo(lblFwNp.Text, "", "Select Predefined fw v's Np/N Type", Nothing, Nothing, eTooltipColor.Gray))
                    .SetSuperTooltip(lblAbandfw, New SuperTooltipInfo(lblAbandfw.Text, "", "Input value for Predefined Abandonment Watercut", Nothing, Nothing, eTooltipColor.Gray))
                End With

            ElseIf FieldType = "Gas/Gas Condensate" Then
                lblCoreyNo.Text = "Corey Gas Exponent"
                udLate.Text = "Late Curvature (Ng)"
                lblFSTOOIP.Text = "GIIP [bcf]"
                lblFacAbandRate.Text = "Facilities Abandonment Gas Rate [MMscf/d] "
                lblRecovery.Text = "Recoverable Gas [bcf]"
                grpBuildup.Text = "Buildup to Plateau [in MMscf/d]"
                lblFWellQi.Text = "Well Qi [mmscf/d]"
                lblTotalProduction1.Text = "Total Production [bcf]"
                lblAbandonRate1.Text = "Abandonment rate [mmscf/d]"
                ' lblFacAbandRate is assigned twice in each branch, and only the later text is
                ' shown.
                lblFacAbandRate.Text = "Facilities Abandonment Gas Rate [mmscf/d]"
                lblAcreWell1.Text = "Acres/Production well"
                TabAssocProd1.Text = "Associated Condensate Production"
                tabGORTime.Text = "CGR v's Time"
                tabGasProdTime.Text = "Condensate Production v's Time"
                grpAssocHydProd.Text = "Associated Condensate Production"
                lblPRecovery2.Text = "Recoverable Gas [bcf]"
                lblSRecovery.Text = "Recoverable Cond. [mmstb]"
                lblRsi.Text = "Initial CGR [bbl/MMscf]"
                lblRsf.Text = "Final CGR [bbl/MMscf]"
                lblCondCGR.Text = "Condensate / Gas Ratio [ bbl / MMscf ]"
                lblFwNp.Text = "Predefined WGR v's Np/N"
                lblAbandfw.Text = "Abandonment WGR [bbl/MMscf]"
                ' Gas branch: the primary phase is gas, condensate is secondary (CGR takes the
                ' place of GOR), and the water-gas ratio takes the place of water cut.
                chkWInj.Enabled = False
                grpWaterInj.Enabled = False
                lblWInj.Text = "Well Water Injection Rate [mbbls/d]"
                lblBo.Text = "Bo [rb/stb]"
                lblBw.Text = "Bw [rb/stb]"
                lblWInjRate.Text = "Field Injection Rate [mbbls/d]"
                lblGInjWRate.Text = "Well Gas Injection Rate [mmscf/d]"
                lblGInjRate.Text = " or [mmscf/d]"
                lblGasFuelFlare.Text = "Fuel Gas and Flare [mmscf/d]"
                lblWIWorkoverFreq.Enabled = False
                txtWIWorkoverFreq.Enabled = False
                grpGaslift.Text = "Gaslift Requirement [mmscf/d]"
                grpGaslift.Enabled = False
                lblFOilSep1.Text = "Oil Separation" & ControlChars.CrLf & "[mstb/d]"
                lblFTotLiq1.Text = "Total Liquids" & ControlChars.CrLf & "[mstb/d]"
                lblFWatProd1.Text = "Water" & ControlChars.CrLf & "Production" & ControlChars.CrLf & "[mstb/d]"
                lblFWatInj1.Text = "Water Injection" & ControlChars.CrLf & "[mstb/d]"
                lblFGasInj1.Text = "Gas Injection" & ControlChars.CrLf & "[mmscf/d]"
                lblFGasComp1.Text = "Gas" & ControlChars.CrLf & "Compression" & ControlChars.CrLf & "[mmscf/d]"
                GridFill_Wells1()
                GridFill_FacConst()

                With SuperTooltip1
                    .SetSuperTooltip(lblFwNp, New SuperTooltipInfo(lblFwNp.Text, "", "Select Predefined Water Gas Ratio v's Np/N Type", Nothing, Nothing, eTooltipColor.Gray))
                    .SetSuperTooltip(lblAbandfw, New SuperTooltipInfo(lblAbandfw.Text, "", "Input value for Predefined Abandonment Water Gas Ratio", Nothing, Nothing, eTooltipColor.Gray))
                End With

            End If
        ElseIf ProfileUnits = "Metric" Then

            ' Metric branches mirror the oilfield ones, with sm³-based units and hectares in place
            ' of acres.
            If FieldType = "Oil" Then
                lblCoreyNo.Text = "Corey Oil Exponent"
                udLate.Text = "Late Curvature (No)"
                lblFSTOOIP.Text = "STOOIP [Msm³]"
                lblFacAbandRate.Text = "Facilities Abandonment Oil Rate [ksm³/d] "
                lblRecovery.Text = "Recoverable Oil [Msm³]"
                grpBuildup.Text = "Buildup to Plateau [in ksm³/d]"
                lblFWellQi.Text = "Well Qi [ksm³/d]"
                lblTotalProduction1.Text = "Total Production [Msm³]"
                lblAbandonRate1.Text = "Abandonment rate [ksm³/d]"
                lblFacAbandRate.Text = "Facilities Abandonment Oil Rate [ksm³/d]"
                lblAcreWell1.Text = "Hectares/Production well"
                TabAssocProd1.Text = "Associated Gas Production"
                tabGORTime.Text = "GOR v's Time"
                tabGasProdTime.Text = "Gas Production v's Time"
                grpAssocHydProd.Text = "Associated Gas Production"
                lblPRecovery2.Text = "Recoverable Oil [Msm³]"
                lblSRecovery.Text = "Recoverable Gas [Gsm³]"
                lblRsi.Text = "Initial GOR [sm³/sm³]"
                lblRsf.Text = "Final GOR [sm³/sm³]"
                lblCondCGR.Text = "Condensate / Gas Ratio [ sm³ / sm³ ]"
                lblFwNp.Text = "Predefined fw v's Np/N"
                lblAbandfw.Text = "Abandonment Watercut [%]"
                chkWInj.Enabled = True
                grpWaterInj.Enabled = True
                lblWInj.Text = "Well Water Injection Rate [ksm³/d]"
                lblBo.Text = "Bo [rm³/sm³]"
                lblBw.Text = "Bw [rm³/sm³]"
                lblWInjRate.Text = "Field Injection Rate [ksm³/d]"
                lblGInjWRate.Text = "Well Gas Injection Rate [Msm³/d]"
                lblGInjRate.Text = " or [Msm³/d]"
                lblGasFuelFlare.Text = "Fuel Gas and Flare [Msm³/d]"
                lblWIWorkoverFreq.Enabled = True
                txtWIWorkoverFreq.Enabled = True
                grpGaslift.Text = "Gaslift Requirement [Msm³/d]"
                grpGaslift.Enabled = True
                lblFOilSep1.Text = "Oil Separation" & ControlChars.CrLf & "[ksm³/d]"
                lblFTotLiq1.Text = "Total Liquids" & ControlChars.CrLf & "[ksm³/d]"
                lblFWatProd1.Text = "Water" & ControlChars.CrLf & "Production" & ControlChars.CrLf & "[ksm³/d]"
                lblFWatInj1.Text = "Water Injection" & ControlChars.CrLf & "[ksm³/d]"
                lblFGasInj1.Text = "Gas Injection" & ControlChars.CrLf & "[Msm³/d]"
                lblFGasComp1.Text = "Gas" & ControlChars.CrLf & "Compression" & ControlChars.CrLf & "[Msm³/d]"

                GridFill_Wells1()
                GridFill_FacConst()

                With SuperTooltip1
                    .SetSuperTooltip(lblFwNp, New SuperTooltipInfo(lblFwNp.Text, "", "Select Predefined fw v's Np/N Type", Nothing, Nothing, eTooltipColor.Gray))
                    .SetSuperTooltip(lblAbandfw, New SuperTooltipInfo(lblAbandfw.Text, "", "Input value for Predefined Abandonment Watercut", Nothing, Nothing, eTooltipColor.Gray))
                End With

            ElseIf FieldType = "Gas/Gas Condensate" Then
                lblCoreyNo.Text = "Corey Gas Exponent"
                udLate.Text = "Late Curvature (Ng)"
                lblFSTOOIP.Text = "GIIP [Gsm³]"
                lblFacAbandRate.Text = "Facilities Abandonment Gas Rate [Msm³/d] "
                lblRecovery.Text = "Recoverable Gas [Gsm³]"
                grpBuildup.Text = "Buildup to Plateau [in Msm³/d]"
                lblFWellQi.Text = "Well Qi [Msm³/d]"
                lblTotalProduction1.Text = "Total Production [Gsm³]"
                lblAbandonRate1.Text = "Abandonment rate [Msm³/d]"
                lblFacAbandRate.Text = "Facilities Abandonment Gas Rate [Msm³/d]"
                lblAcreWell1.Text = "Hectares/Production well"
                TabAssocProd1.Text = "Associated Condensate Production"
                tabGORTime.Text = "CGR v's Time"
                tabGasProdTime.Text = "Condensate Production v's Time"
                grpAssocHydProd.Text = "Associated Condensate Production"
                lblPRecovery2.Text = "Recoverable Gas [Gsm³]"
                lblSRecovery.Text = "Recoverable Cond. [Msm³]"
                lblRsi.Text = "Initial CGR [sm³/Msm³]"
                lblRsf.Text = "Final CGR [sm³/Msm³]"
                lblCondCGR.Text = "Condensate / Gas Ratio [ sm³ / sm³ ]"
                lblFwNp.Text = "Predefined WGR v's Np/N"
                lblAbandfw.Text = "Abandonment WGR [sm³/Msm³]"
                chkWInj.Enabled = False
                grpWaterInj.Enabled = False
                lblWInj.Text = "Well Water Injection Rate [ksm³/d]"
                lblBo.Text = "Bo [rm³/sm³]"
                lblBw.Text = "Bw [rm³/sm³]"
                lblWInjRate.Text = "Field Injection Rate [ksm³/d]"
                lblGInjWRate.Text = "Well Gas Injection Rate [Msm³/d]"
                lblGInjRate.Text = " or [Msm³/d]"
                lblGasFuelFlare.Text = "Fuel Gas and Flare [Msm³/d]"
                lblWIWorkoverFreq.Enabled = False
                txtWIWorkoverFreq.Enabled = False
                grpGaslift.Text = "Gaslift Requirement [Msm³/d]"
                grpGaslift.Enabled = False
                lblFOilSep1.Text = "Oil Separation" & ControlChars.CrLf & "[ksm³/d]"
                lblFTotLiq1.Text = "Total Liquids" & ControlChars.CrLf & "[ksm³/d]"
                lblFWatProd1.Text = "Water" & ControlChars.CrLf & "Production" & ControlChars.CrLf & "[ksm³/d]"
                lblFWatInj1.Text = "Water Injection" & ControlChars.CrLf & "[ksm³/d]"
                lblFGasInj1.Text = "Gas Injection" & ControlChars.CrLf & "[Msm³/d]"
                lblFGasComp1.Text = "Gas" & ControlChars.CrLf & "Compression" & ControlChars.CrLf & "[Msm³/d]"
                GridFill_Wells1()
                GridFill_FacConst()

                With SuperTooltip1
                    .SetSuperTooltip(lblFwNp, New SuperTooltipInfo(lblFwNp.Text, "", "Select Predefined Water Gas Ratio v's Np/N Type", Nothing, Nothing, eTooltipColor.Gray))
                    .SetSuperTooltip(lblAbandfw, New SuperTooltipInfo(lblAbandfw.Text, "", "Input value for Predefined Abandonment Water Gas Ratio", Nothing, Nothing, eTooltipColor.Gray))
                End With

            End If
        End If

    End Sub
    ''' <summary>
    ''' Reads the build-up rates in column 1 of gridBuildUp into BU and sets BUPeriods, Plateau_Rate
    ''' and Months_BU. It rejects input whose first row is not a non-zero number.
    ''' </summary>
    Private Sub TabChange_BU()

        'N.B. Buildup array starts with 0 but the criteria is buildup to plateau rate must be entered. That also count down to the predefined rates and periods.To accomodate this criteria
        'the buildup array is changed to 1. This index change is then stored in the application forms since the buildup value is incremeted by one.
        'Count Number of Buildup periods and set value to BUPeriods

        BUPeriods = 0
        ' This is the grid row index, and at the end it is the candidate last build-up row.
        Dim iLastBURate As Integer
        Dim dBURate As Double
        Dim strMsg As String
        Dim style As MsgBoxStyle = MsgBoxStyle.Critical
        Dim title As String = "Please input a value"

        ' A blank or unparsable first row leaves dBURate at 0, so it is rejected like an entered
        ' 0. On rejection BUPeriods stays 0, Months_BU is not changed and CalcSuccess is cleared.
        Double.TryParse(gridBuildUp.Item(0, 1), AllNumberStyles, curC, dBURate)


        ' Only exactly 0 is rejected here. A negative first row passes this check, but the loop
        ' below then ignores it because it needs a value greater than 0.
        If dBURate = 0 Then
            strMsg = "Please input a number greater than 0 for the 1st Buildup to Plateau value"
            MsgBox(strMsg, style, title)
            ControlSetFocus(gridBuildUp)
            CalcSuccess = False
        Else
            ' Grid row i is stored in BU(i + 1), so BU is 1-based. BUPeriods becomes the last
            ' positive row, e.g. rows 0 to 2 positive gives 2 build-up periods and the plateau in
            ' row 2. Row 0 alone positive leaves it at 0. Plateau_Rate ends as the value of the last positive row.
            For iLastBURate = 0 To gridBuildUp.Rows.Count - 1
                Double.TryParse(gridBuildUp.Item(iLastBURate, 1), AllNumberStyles, curC, dBURate)
                If dBURate > 0 Then
                    ' A zero or blank row in the middle does not end the count. Its BU slot is not
                    ' written and keeps whatever value it held, while later positive rows still
                    ' raise BUPeriods.
                    If BUPeriods < iLastBURate Then
                        BUPeriods = iLastBURate
                    End If
                    ' The grid cell is parsed a second time straight into the 1-based BU slot.
                    ' This is the reverse of GridFill_Buildup, which writes BU(RInt) into row RInt
                    ' - 1.
                    Double.TryParse(gridBuildUp.Item(iLastBURate, 1), AllNumberStyles, curC, BU(iLastBURate + 1))
                    Plateau_Rate = BU(iLastBURate + 1)
                End If
            Next
            ' Converts periods into months using the calculation frequency. For example, 2 periods
            ' gives 2 months when monthly, 12 months when semi-annual and 24 months when annual.
            ' Any other selection leaves Months_BU unchanged.
            If cboCalcFrequency.SelectedIndex = 0 Then
                Months_BU = BUPeriods
            ElseIf cboCalcFrequency.SelectedIndex = 1 Then
                Months_BU = BUPeriods * 6
            ElseIf cboCalcFrequency.SelectedIndex = 2 Then
                Months_BU = BUPeriods * 12
            End If
        End If

    End Sub
    ''' <summary>
    ''' Writes BU(1) to BU(BUPeriods + 1) into rows 0 to BUPeriods of column 1 and recomputes
    ''' Months_BU in the same way as TabChange_BU. Rows past the plateau row are left empty after
    ''' the clear.
    ''' </summary>
    Private Sub GridFill_Buildup()
        Dim RInt As Integer

        'Fills Buildup Array into the grid. Buildup year or month by month input
        gridBuildUp.Clear(ClearFlags.Content)
        ' Clearing content also removes the row labels in column 0, so Init_Buildup has to run
        ' before the rates are written.
        gridBuildUp.Cols(0).TextAlign = TextAlignEnum.RightCenter

        Init_Buildup()
        ' The loop goes to BUPeriods + 1 because BUPeriods counts the rows before the plateau row,
        ' and the plateau row is included too. For example, BUPeriods 2 fills rows 0, 1 and 2. The
        ' grid needs at least BUPeriods + 1 rows.
        For RInt = 1 To BUPeriods + 1
            gridBuildUp.SetData(RInt - 1, 1, BU(RInt))
        Next
        If cboCalcFrequency.SelectedIndex = 0 Then
            Months_BU = BUPeriods
        ElseIf cboCalcFrequency.SelectedIndex = 1 Then
            Months_BU = BUPeriods * 6
        ElseIf cboCalcFrequency.SelectedIndex = 2 Then
            Months_BU = BUPeriods * 12
        End If
    End Sub
    ''' <summary>
    ''' Labels every gridBuildUp row in column 0 with the period it stands for, counted from
    ''' dtStart. The label format depends on the calculation frequency.
    ''' </summary>
    Private Sub Init_Buildup()
        Dim iInteger As Integer

        gridBuildUp.Cols(0).TextAlign = TextAlignEnum.RightCenter

        For iInteger = 0 To gridBuildUp.Rows.Count - 1
            If cboCalcFrequency.SelectedIndex = 0 Then  'Monthly
                ' Row i is shown as the month i months after the start, for example Jan-2020,
                ' Feb-2020 and so on.
                gridBuildUp.SetData(iInteger, 0, Format(DateAdd(DateInterval.Month, iInteger, dtStart.Value), "MMM-yyyy"))
            ElseIf cboCalcFrequency.SelectedIndex = 1 Then 'Semi-Annual
                ' Adds i / 2 to the start year, so with a 2020 start the rows read "Year 2020",
                ' "Year 2020.5", "Year 2021". The + is evaluated before the &, so the fraction
                ' appears in the text.
                gridBuildUp.SetData(iInteger, 0, "Year " & Year(dtStart.Value) + (((iInteger + 1) * 0.5) - 0.5))
            ElseIf cboCalcFrequency.SelectedIndex = 2 Then 'Annual
                ' Adds one calendar year per row, starting at the year of dtStart.
                gridBuildUp.SetData(iInteger, 0, "Year " & Year(dtStart.Value) + (iInteger))
            End If

        Next
    End Sub
    ''' <summary>
    ''' Builds the monthly rate and cumulative for one well. The rate holds at Qi for the plateau
    ''' months, then declines month by month until it falls to Qi times Qa or the 2400-month limit
    ''' is reached. It stores the cumulative and life at that point.
    ''' </summary>
    Private Sub Calculate_WellsOnFly(ByVal WellNumber As Integer)
        Dim ZX As Integer
        Dim DummyWellRate As Double
        Dim Year As Integer, MonlyInt As Integer

        'This is to calculate the well on the fly   
        If WellName(WellNumber) = Nothing Or monthly_WWellQi(WellNumber) = Nothing Or monthly_WDecline(WellNumber) = Nothing Or monthly_WQa(WellNumber) = Nothing Then
            ' Exits if the name is empty or if Qi, decline or Qa is Nothing. For numeric arrays
            ' that includes a value of 0, so a zero decline or abandonment factor also skips the
            ' calculation. The cursor is reset so a wait cursor set by the caller does not stay
            ' on.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' A twelfth of a year gives the plateau loop one month's worth.
        If monthly_WYears(WellNumber) = 0 Then monthly_WYears(WellNumber) = 0.08333333333333333  'Set to avoid 0 rate issue

        ' Calculation dates are anchored on the value FindSOCM returns for the picker date, not on
        ' the raw picker date.
        StartDate = FindSOCM(dtStart.Value)

        'Set the String Array for Month / Year & Production Date
        TotalMonths = 2400
        ' 2400 months is the 200-year limit that the decline loop also enforces. Months is
        ' re-dimensioned here, but DaysperMonth is not, so it must already hold at least 2400
        ' entries.
        ReDim Months(TotalMonths)

        For ZX = 1 To TotalMonths
            Months(ZX) = DateAdd(DateInterval.Month, ZX - 1, FindSOCM(StartDate))
            'Note that it is necessary to Add one in the Function to determine if the month-totals is a multiple of 12
            DaysperMonth(ZX) = DateDiff(DateInterval.Day, DateAdd(DateInterval.Month, ZX - 1, FindSOCM(StartDate)), DateAdd(DateInterval.Month, ZX, FindSOCM(StartDate)))  'Number of days in particular month
        Next

        'N.B. To be consistent number of days should be used instead of number of months. However,  added 0.5 in this case to represent
        'the monthly middle of the period.
        For MonlyInt = 1 To RoundUp(monthly_WYears(WellNumber) * 12)
            ' Plateau months produce at Qi. The cumulative adds rate times the days in that
            ' calendar month, so it starts from whatever slot 0 of monthly_CumWWellProd holds.
            monthly_WWellProd(WellNumber, MonlyInt) = monthly_WWellQi(WellNumber)
            monthly_CumWWellProd(WellNumber, MonlyInt) = monthly_CumWWellProd(WellNumber, MonlyInt - 1) + monthly_WWellProd(WellNumber, MonlyInt) * DaysperMonth(MonlyInt)
        Next

        ' Year counts months, not calendar years, and starts at the first month after the plateau.
        ' It also shadows the Year function inside this method.
        Year = RoundUp(monthly_WYears(WellNumber) * 12) + 1
        ' Do ... Loop Until runs the body at least once, so a well always gets at least one
        ' declining month after its plateau.
        Do
            'Calculate the Oil Projection  depending on the decline type
            If monthly_WDecType(WellNumber) = "Exponential" Or monthly_Wnfactor(WellNumber) = 0 Then
                ' Exponential decline uses an annual rate divided by 12 and a time taken at the
                ' middle of the month. It is also used when the n factor is 0, which keeps the
                ' hyperbolic formula from dividing by 0 in -1/n. Example: Qi 10, D 0.12, Qa 0.1
                ' and an 18-month plateau give a rate of about 1.007 at month 248 and 0.997 at
                ' month 249, so the life is 249 months.
                monthly_WWellProd(WellNumber, Year) = monthly_WWellQi(WellNumber) * Exp(-1 * (monthly_WDecline(WellNumber) / 12) * (Year - 0.5 - RoundUp(monthly_WYears(WellNumber) * 12)))
            ElseIf monthly_WDecType(WellNumber) = "Hyperbolic" Then
                ' Hyperbolic decline is Qi times (1 + n·(D/12)·t) raised to the power -1/n, with
                ' the same mid-month t as the exponential case.
                monthly_WWellProd(WellNumber, Year) = monthly_WWellQi(WellNumber) * (1 + monthly_Wnfactor(WellNumber) * (monthly_WDecline(WellNumber) / 12) * (Year - 0.5 - RoundUp(monthly_WYears(WellNumber) * 12))) ^ (-1 / monthly_Wnfactor(WellNumber))
            End If
            ' The loop exit test uses this month's rate, so the month that first drops to or below
            ' the abandonment rate is still counted in the cumulative and the life.
            DummyWellRate = monthly_WWellProd(WellNumber, Year)
            monthly_CumWWellProd(WellNumber, Year) = monthly_CumWWellProd(WellNumber, Year - 1) + monthly_WWellProd(WellNumber, Year) * DaysperMonth(Year)
            monthly_Welllife(WellNumber) = Year
            Year += 1
            ' monthly_Welllife is set before Year is incremented, so even when this limit stops
            ' the loop, the life and cumulative stay at or below month 2400.
            If Year > 2400 Then
                MsgBox("Well Life greater than 200 years, exiting calculation", MsgBoxStyle.Critical, "Well Profile Scheduler")
                Exit Do
            End If
        Loop Until DummyWellRate <= monthly_WWellQi(WellNumber) * monthly_WQa(WellNumber)

        ' The cumulative at the last computed month becomes the well's total, and the life is
        ' copied with it.
        monthly_wlCumProd(WellNumber) = monthly_CumWWellProd(WellNumber, monthly_Welllife(WellNumber))
        monthly_wlWelllife(WellNumber) = monthly_Welllife(WellNumber)

    End Sub
    ''' <summary>
    ''' Sets ProfileFrequency from the calculation-frequency selection and fills the date drop-down
    ''' of the schedule grid's column 1.
    ''' </summary>
    Private Sub Wells_DateFill()
        Dim MonthCounter As Integer
        ' Unlike Calculate_WellsOnFly, this uses the raw picker date without FindSOCM.
        StartDate = dtStart.Value

        If cboCalcFrequency.SelectedIndex = 0 Then  'Monthly
            ProfileFrequency = "Monthly"
        ElseIf cboCalcFrequency.SelectedIndex = 1 Then
            ProfileFrequency = "Semi-Annual"
        ElseIf cboCalcFrequency.SelectedIndex = 2 Then
            ProfileFrequency = "Annual"
        End If

        ' The list is rebuilt from empty so that repeated calls do not append a second copy of the
        ' dates.
        gridSchedWells.Cols(1).ComboList = ""

        ' 0 To 2400 gives 2401 entries, from the start month through 200 years later, always
        ' monthly whatever the frequency.
        For MonthCounter = 0 To 2400
            ' C1FlexGrid ComboList items are separated by "|", so each date is followed by one.
            ' The list therefore ends with a trailing "|".
            gridSchedWells.Cols(1).ComboList = gridSchedWells.Cols(1).ComboList & Format(DateAdd(DateInterval.Month, MonthCounter, dtStart.Value), "MMM-yyyy") & "|"
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the schedule grid's well-name drop-down in column 2 and the cboSelectWell items
    ''' from WellName(1) to WellName(NoWell).
    ''' </summary>
    Private Sub Wells_WellInit()
        Dim WellCounter As Integer
        'Initializes the Grid vlaues
        gridSchedWells.Cols(2).ComboList = ""
        ' Both lists are cleared and then filled by the same loop, so their order matches and
        ' unnamed wells are skipped in both.
        cboSelectWell.Items.Clear()
        ' WellName is 1-based here, and slot 0 is never read.
        For WellCounter = 1 To NoWell
            ' In Visual Basic a string equals Nothing when it is empty, so wells with an empty
            ' name are left out as well as unset ones.
            If WellName(WellCounter) <> Nothing Then
                gridSchedWells.Cols(2).ComboList = gridSchedWells.Cols(2).ComboList & WellName(WellCounter) & "|"
                'Sets the well selection combo box
                cboSelectWell.Items.Add(WellName(WellCounter))
            End If
        Next
    End Sub

#End Region
End Class
