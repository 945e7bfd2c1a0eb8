' Turns the monthly production arrays into profiles for water injection, gas injection, gas sales
' and gas lift, then samples each profile at the report points. Each routine reads its inputs from
' text boxes into shared form fields and fills a monthly rate array. It then builds a cumulative
' array, adding rate times DaysperMonth to the previous month, with index 0 as the zero baseline.
' Finally it rebuilds the matching rpt_ arrays, sized by ReportPoints. Gas_Sales subtracts
' whatever monthly_GIRate currently holds, so it reflects Gas_Injection only when that routine has
' already run. Water_Injection reports missing input by setting CalcSuccess to False and returning
' early.
Option Strict Off
Option Explicit On

Imports System.Math
Imports Microsoft.VisualBasic.DateInterval
Imports Microsoft.VisualBasic.FirstDayOfWeek
Imports Microsoft.VisualBasic.FirstWeekOfYear
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Shared Declarations

    '-----------------------Water Injection----------------------------------------

    'Monthly Water Injection Well Number calculations

    'Monthly Gas Injection Well Number calculations

    'Monthly Gas Lift calculations

    '------------------------Gas Injection-------------------------------------

    'Gas Sales calculations

    'Reporting gas sales calcualtions

    '------------------------------Gas Lift-------------------------------------

#Region "Water Injection"
    ''' <summary>
    ''' The radio button chooses between a voidage-replacement rate and a fixed field rate. Each
    ''' required box that is blank shows a message, moves focus there, clears CalcSuccess and exits
    ''' before any array is changed. Text that is present but unparsable is not caught;
    ''' Double.TryParse then leaves the field at 0.
    ''' </summary>
    Private Sub Water_Injection()
        Dim msg As String
        Dim Style As MsgBoxStyle = vbCritical
        Dim Title As String = "Please input a value"

        Dim i As Integer, j As Integer, k As Integer
        ' Both start at 0, which the loop that holds the peak rate depends on when no month has a
        ' positive rate.
        Dim Max_Rate As Double, Max_Index As Double

        If rdoWatInj1.Checked Then
            If txtBo.Text <> "" Then
                Double.TryParse(txtBo.Text, AllNumberStyles, curC, OilBo)
            Else
                msg = "Please input a value for " & lblBo.Text
                MsgBox(msg, Style, Title)
                ControlSetFocus(txtBo)
                CalcSuccess = False
                Exit Sub
            End If
            If txtBw.Text <> "" Then
                Double.TryParse(txtBw.Text, AllNumberStyles, curC, WatBw)
            Else
                msg = "Please input a value for " & lblBw.Text
                MsgBox(msg, Style, Title)
                ControlSetFocus(txtBw)
                CalcSuccess = False
                Exit Sub
            End If

            Dim CalcVoidRep As Double
            If txtWVoidRep.Text <> "" Then
                Double.TryParse(txtWVoidRep.Text, AllNumberStyles, curC, CalcVoidRep)
                ' The entered value is a percentage, so 110 becomes a replacement factor of 1.1.
                VoidageReplace = CalcVoidRep / 100
            Else
                msg = "Please input a value for " & lblWVoidRep.Text
                MsgBox(msg, Style, Title)
                ControlSetFocus(txtWVoidRep)
                CalcSuccess = False
                Exit Sub
            End If
        Else
            If txtWInjRate.Text <> "" Then
                Double.TryParse(txtWInjRate.Text, AllNumberStyles, curC, FieldFixedInjRate)
            Else
                msg = "Please input a value for " & lblWInjRate.Text
                MsgBox(msg, Style, Title)
                ControlSetFocus(txtWInjRate)
                CalcSuccess = False
                Exit Sub
            End If
        End If
        If txtWInj.Text <> "" Then
            Double.TryParse(txtWInj.Text, AllNumberStyles, curC, WellWatInjRate)
        Else
            msg = "Please input a value for " & lblWInj.Text
            MsgBox(msg, Style, Title)
            ControlSetFocus(txtWInj)
            CalcSuccess = False
            Exit Sub
        End If
        WInjMaxVR = chkWInjMaxVR.Checked

        '-------------------Monthly water injection rate-----------------------------
        For i = 1 To TotalMonths
            If rdoWatInj1.Checked Then
                ' Reservoir volume withdrawn times the replacement factor. For example, 1000 oil ×
                ' Bo 1.2 plus 500 water × Bw 1.0 gives 1700, and × 1.1 gives 1870.
                monthly_WIRate(i) = (monthly_OilProd(i) * OilBo + monthly_WaterProd(i) * WatBw) * VoidageReplace
                ' The strict comparison keeps the first month that reaches the peak when later
                ' months only tie it.
                If monthly_WIRate(i) > Max_Rate Then
                    Max_Rate = monthly_WIRate(i)
                    Max_Index = i
                End If
            Else
                monthly_WIRate(i) = FieldFixedInjRate
            End If
            ' Index 0 serves as the zero starting point. A 30-day month at 1870 adds 56100 to the
            ' running total.
            monthly_CumWI(i) = monthly_CumWI(i - 1) + monthly_WIRate(i) * DaysperMonth(i)
        Next

        ' Holds the rate at its peak from the peak month onward and rebuilds the cumulative from
        ' there; earlier months keep their values. Max(1, …) keeps the start at month 1 when
        ' Max_Index stayed 0.
        If rdoWatInj1.Checked And WInjMaxVR Then
            For i = Max(1, Max_Index) To TotalMonths
                monthly_WIRate(i) = Max_Rate
                monthly_CumWI(i) = monthly_CumWI(i - 1) + monthly_WIRate(i) * DaysperMonth(i)
            Next
        End If

        '------------Monthly well water injection-------------------------------------
        For i = 1 To TotalMonths
            monthly_WellWINo(i) = 0
            j = 0
            ' Finds the fewest new wells j this month so that the capacity from earlier months
            ' (row i-1) plus j wells covers the month's rate. For example, with 5000/day needed,
            ' 1200/day per well and nothing installed, j = 5 gives 6000; if the next month needs
            ' 7000, one more well gives 7200. Wells are never removed, so a falling rate gives j =
            ' 0. With WellWatInjRate <= 0 the search stops at j = 0.
            Do
                monthly_WellWINo(i) = j
                For k = i To TotalMonths
                    ' Row i holds the capacity of the wells added in month i for every month k
                    ' from i onward. WellWISum(i, k) adds that row to the running total through
                    ' row i - 1. Each pass of the Do loop rewrites the whole row, so only the
                    ' final well count remains.
                    monthly_WellWI(i, k) = monthly_WellWINo(i) * WellWatInjRate
                    monthly_WellWISum(i, k) = monthly_WellWISum(i - 1, k) + monthly_WellWI(i, k)
                Next
                j += 1
            Loop Until monthly_WIRate(i) <= monthly_WellWISum(i, i) OrElse WellWatInjRate <= 0
        Next

        'Cumulative number of wells drilled
        For i = 1 To TotalMonths
            ' Running total of wells added up to month i, starting from the zero at index 0.
            monthly_WellWINoSum(i) = monthly_WellWINoSum(i - 1) + monthly_WellWINo(i)
        Next

        '--------------------Report Time Points-------------------------------------------
        'Gather only data for report time points
        ReDim rpt_WIRate(ReportPoints), rpt_CumWI(ReportPoints)
        ReDim rpt_WellWINo(ReportPoints), rpt_WellWINoSum(ReportPoints)
        ' In monthly mode the first ReportPoints months are copied one to one. Any other frequency
        ' text leaves the rpt_ arrays at the zeros left by ReDim.
        If ProfileFrequency = "Monthly" Then    'If report frequency is set to monthly
            For i = 1 To ReportPoints
                rpt_WIRate(i) = monthly_WIRate(i)
                rpt_CumWI(i) = monthly_CumWI(i)

                rpt_WellWINo(i) = monthly_WellWINo(i)
                rpt_WellWINoSum(i) = monthly_WellWINoSum(i)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            'Gather data on semi-annual or yearly basis
            For i = 1 To ReportPoints
                For j = 1 To TotalMonths
                    ' Picks months in the half-open window from rpt_Dates(i - 1) up to
                    ' rpt_Dates(i). Because j rises, the last matching month's cumulative values
                    ' are the ones kept.
                    If Months(j) >= rpt_Dates(i - 1) And Months(j) < rpt_Dates(i) Then
                        rpt_CumWI(i) = monthly_CumWI(j)
                        rpt_WellWINoSum(i) = monthly_WellWINoSum(j)
                    End If
                Next
                ' Average daily rate over the period, from the change in cumulative divided by
                ' calendar days. For example, a rise from 100000 to 282500 over 365 days gives 500
                ' per day.
                rpt_WIRate(i) = (rpt_CumWI(i) - rpt_CumWI(i - 1)) / DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                ' Wells added during the period, taken as the change in the cumulative well count.
                rpt_WellWINo(i) = rpt_WellWINoSum(i) - rpt_WellWINoSum(i - 1)
            Next
        End If
    End Sub
#End Region

#Region "Gas Injection"
    ''' <summary>
    ''' Unlike water injection, blank inputs are not rejected here: they parse to 0. A non-zero
    ''' percentage takes precedence over a fixed rate. If both are 0, monthly_GIRate and
    ''' monthly_CumGI keep whatever they held before.
    ''' </summary>
    Private Sub Gas_Injection()
        Dim i As Integer, j As Integer, k As Integer
        Dim msg As String
        Dim Style As MsgBoxStyle = vbCritical
        Dim Title As String = "Please input a value"

        Double.TryParse(txtGInjWRate.Text, AllNumberStyles, curC, WellGasInjRate)
        Double.TryParse(txtGasFuelFlare.Text, AllNumberStyles, curC, GasFuelFlare)
        Double.TryParse(txtGInjPercent.Text, AllNumberStyles, curC, FieldGasInjPercent)
        Double.TryParse(txtGInjRate.Text, AllNumberStyles, curC, FieldGasInjRate)

        ' Oil fields take the available gas from monthly_GasProd. Any other FieldType takes it
        ' from monthly_OilProd instead.
        If FieldType = "Oil" Then
            If FieldGasInjPercent <> 0 Then
                For i = 1 To TotalMonths
                    If monthly_GasProd(i) - GasFuelFlare < 0 Then    'Insufficient gas for gas reinjection
                        monthly_GIRate(i) = 0
                    Else
                        ' Available gas is production less fuel and flare. For example, 20 − 2 =
                        ' 18, and at 80% that gives 14.4.
                        monthly_GIRate(i) = (monthly_GasProd(i) - GasFuelFlare) * FieldGasInjPercent / 100
                    End If
                    monthly_CumGI(i) = monthly_CumGI(i - 1) + monthly_GIRate(i) * DaysperMonth(i)
                Next
            ElseIf FieldGasInjRate <> 0 Then        'If injection rate was input
                For i = 1 To TotalMonths
                    If monthly_GasProd(i) - GasFuelFlare < 0 Then    'Insufficient gas for gas reinjection
                        monthly_GIRate(i) = 0
                    ElseIf monthly_GasProd(i) - GasFuelFlare - FieldGasInjRate < 0 Then
                        monthly_GIRate(i) = monthly_GasProd(i) - GasFuelFlare
                    Else
                        monthly_GIRate(i) = FieldGasInjRate
                    End If
                    monthly_CumGI(i) = monthly_CumGI(i - 1) + monthly_GIRate(i) * DaysperMonth(i)
                Next
            End If
        Else
            If FieldGasInjPercent <> 0 Then
                For i = 1 To TotalMonths
                    If monthly_OilProd(i) - GasFuelFlare < 0 Then    'Insufficient gas for gas reinjection
                        monthly_GIRate(i) = 0
                    Else
                        monthly_GIRate(i) = (monthly_OilProd(i) - GasFuelFlare) * FieldGasInjPercent / 100
                    End If
                    monthly_CumGI(i) = monthly_CumGI(i - 1) + monthly_GIRate(i) * DaysperMonth(i)
                Next
            ElseIf FieldGasInjRate <> 0 Then        'If injection rate was input
                For i = 1 To TotalMonths
                    If monthly_OilProd(i) - GasFuelFlare < 0 Then    'Insufficient gas for gas reinjection
                        monthly_GIRate(i) = 0
                    ElseIf monthly_OilProd(i) - GasFuelFlare - FieldGasInjRate < 0 Then
                        monthly_GIRate(i) = monthly_OilProd(i) - GasFuelFlare
                    Else
                        monthly_GIRate(i) = FieldGasInjRate
                    End If
                    monthly_CumGI(i) = monthly_CumGI(i - 1) + monthly_GIRate(i) * DaysperMonth(i)
                Next
            End If
        End If

        '------------Monthly well gas injection-------------------------------------
        For i = 1 To TotalMonths
            monthly_WellGINo(i) = 0
            j = 0
            ' Same well-count search as for water injection, using WellGasInjRate per well. With
            ' WellGasInjRate <= 0 it stops at j = 0.
            Do
                monthly_WellGINo(i) = j
                For k = i To TotalMonths
                    monthly_WellGI(i, k) = monthly_WellGINo(i) * WellGasInjRate
                    ' Cumulative injection capacity through row i for each month k. The loop exit
                    ' compares it at k = i against the month's gas injection rate.
                    monthly_WellGISum(i, k) = monthly_WellGISum(i - 1, k) + monthly_WellGI(i, k)
                Next
                j += 1
            Loop Until monthly_GIRate(i) <= monthly_WellGISum(i, i) OrElse WellGasInjRate <= 0
        Next

        'Cumulative number of wells drilled
        For i = 1 To TotalMonths
            ' Running total of gas injection wells added up to month i.
            monthly_WellGINoSum(i) = monthly_WellGINoSum(i - 1) + monthly_WellGINo(i)
        Next

        '--------------------Report Time Points-------------------------------------------
        'Gather only data for report time points
        ReDim rpt_GIRate(ReportPoints), rpt_CumGI(ReportPoints)
        ReDim rpt_WellGINo(ReportPoints), rpt_WellGINoSum(ReportPoints)
        If ProfileFrequency = "Monthly" Then    'If report frequency is set to monthly
            For i = 1 To ReportPoints
                rpt_GIRate(i) = monthly_GIRate(i)
                rpt_CumGI(i) = monthly_CumGI(i)

                rpt_WellGINo(i) = monthly_WellGINo(i)
                rpt_WellGINoSum(i) = monthly_WellGINoSum(i)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            'Gather data on semi-annual or yearly basis
            For i = 1 To ReportPoints
                For j = 1 To TotalMonths
                    ' As with water, the last month in each report window supplies the cumulative
                    ' values.
                    If Months(j) >= rpt_Dates(i - 1) And Months(j) < rpt_Dates(i) Then
                        rpt_CumGI(i) = monthly_CumGI(j)
                        rpt_WellGINoSum(i) = monthly_WellGINoSum(j)
                    End If
                Next
                ' Period average daily gas injection from the cumulative change divided by the
                ' days in the period.
                rpt_GIRate(i) = (rpt_CumGI(i) - rpt_CumGI(i - 1)) / DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
                rpt_WellGINo(i) = rpt_WellGINoSum(i) - rpt_WellGINoSum(i - 1)
            Next
        End If
    End Sub
#End Region

#Region "Gas Sales"
    ''' <summary>
    ''' Sales gas is dry gas less injection and fuel/flare, computed for each month. This overload
    ''' of TryParse parses with the current culture rather than curC.
    ''' </summary>
    Private Sub Gas_Sales()
        Dim i As Integer, j As Integer
        Double.TryParse(txtGasFuelFlare.Text, GasFuelFlare)
        For i = 1 To TotalMonths
            monthly_GasSales(i) = monthly_DryGasProd(i) - monthly_GIRate(i) - GasFuelFlare
            ' Negative results and leftovers of 1e-7 or less are set to 0. For example, 10 −
            ' 9.99999999 − 0 becomes 0 rather than a tiny positive value.
            If monthly_GasSales(i) <= 0.0000001 Then monthly_GasSales(i) = 0
            monthly_CumGasSales(i) = monthly_CumGasSales(i - 1) + monthly_GasSales(i) * DaysperMonth(i)
        Next

        '--------------------Report Time Points-------------------------------------------
        'Gather only data for report time points
        ReDim rpt_GasSales(ReportPoints), rpt_CumGasSales(ReportPoints)
        If ProfileFrequency = "Monthly" Then    'If report frequency is set to monthly
            For i = 1 To ReportPoints
                rpt_GasSales(i) = monthly_GasSales(i)
                rpt_CumGasSales(i) = monthly_CumGasSales(i)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            'Gather data on semi-annual or yearly basis
            For i = 1 To ReportPoints
                For j = 1 To TotalMonths
                    If Months(j) >= rpt_Dates(i - 1) And Months(j) < rpt_Dates(i) Then
                        ' The cumulative sales value kept is the one from the last month inside
                        ' the report window.
                        rpt_CumGasSales(i) = monthly_CumGasSales(j)
                    End If
                Next
                ' Period average daily sales from the cumulative change divided by the calendar
                ' days in the period.
                rpt_GasSales(i) = (rpt_CumGasSales(i) - rpt_CumGasSales(i - 1)) / DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
            Next
        End If
    End Sub
#End Region

#Region "Gas Lift"  'Does not affect available gas for gas injection
    ''' <summary>
    ''' A field-wide lift rate takes precedence over a per-well rate. If both boxes are blank, the
    ''' monthly arrays keep their previous contents while the report arrays are still rebuilt from
    ''' them.
    ''' </summary>
    Private Sub Gas_Lift()
        Dim i As Integer, j As Integer
        If txtFieldGasLift.Text <> "" Then
            Double.TryParse(txtFieldGasLift.Text, FieldGasLift)
            For i = 1 To TotalMonths
                ' The same field rate applies to every month.
                monthly_GasLift(i) = FieldGasLift
                monthly_CumGasLift(i) = monthly_CumGasLift(i - 1) + monthly_GasLift(i) * DaysperMonth(i)
            Next
        ElseIf txtWellGasLift.Text <> "" Then
            Double.TryParse(txtWellGasLift.Text, WellGasLift)
            For i = 1 To TotalMonths
                'Calculate monthly gas lift
                monthly_GasLift(i) = monthly_GasLift(i - 1) + monthly_WellNo(i) * WellGasLift
                monthly_CumGasLift(i) = monthly_CumGasLift(i - 1) + monthly_GasLift(i) * DaysperMonth(i)
            Next
        End If

        '--------------------Report Time Points-------------------------------------------
        'Gather only data for report time points
        ReDim rpt_GasLift(ReportPoints), rpt_CumGasLift(ReportPoints)
        If ProfileFrequency = "Monthly" Then    'If report frequency is set to monthly
            For i = 1 To ReportPoints
                rpt_GasLift(i) = monthly_GasLift(i)
                rpt_CumGasLift(i) = monthly_CumGasLift(i)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            'Gather data on semi-annual or yearly basis
            For i = 1 To ReportPoints
                For j = 1 To TotalMonths
                    If Months(j) >= rpt_Dates(i - 1) And Months(j) < rpt_Dates(i) Then
                        ' The cumulative gas lift kept for each window is the one from the last
                        ' matching month.
                        rpt_CumGasLift(i) = monthly_CumGasLift(j)
                    End If
                Next
                ' Period average daily gas lift from the cumulative change divided by the days
                ' between report dates.
                rpt_GasLift(i) = (rpt_CumGasLift(i) - rpt_CumGasLift(i - 1)) / DateDiff(DateInterval.Day, rpt_Dates(i - 1), rpt_Dates(i))
            Next
        End If
    End Sub
#End Region

End Class
