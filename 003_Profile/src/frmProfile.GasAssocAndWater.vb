' Turns a monthly gas production schedule into associated liquid and water production for the
' profile form, and keeps the water-cut or water-gas-ratio curve on the chart in step with its
' inputs. Secondary_GasHydroProd reads the recovery and solution-ratio boxes, fills the monthly
' oil arrays from monthly_GasProd and monthly_CumGasProd, then rolls them up into the rpt_ arrays
' at the chosen report frequency. Water_Production first builds a normalised recovery-versus-water
' curve, through Water_NpNfw for oil fields or Water_NpNWGR otherwise, then interpolates that
' curve month by month to get water rates and cumulatives. These routines share form-level state:
' CalcSuccess signals a failed input check, Nw and No hold the curve exponents, and NpN with fw or
' WGR holds the curve that Water_Production reads. The two up-down handlers change an exponent and
' redraw the curve once ReportPoints shows a profile exists.
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports C1.C1Pdf
Imports C1.C1Excel
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Variables"

    '*******match this part with InputData Form

    'variables for secondary oil recovery

#End Region

    ''' <summary>
    ''' Input checks run before any array is written, so a failed check leaves the earlier monthly
    ''' and report values in place and sets CalcSuccess to False for the caller.
    ''' </summary>
    Private Sub Secondary_GasHydroProd()
        Dim ErrMessage As String
        Dim ErrStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim ErrTitle As String = "Please input a value"
        CalcSuccess = True
        If SRecoveryType = "Simple" Then
            Double.TryParse(lblPRecovery.Text, AllNumberStyles, curC, PRecovery)
            ' An empty field or text that does not parse stops the run.
            If Double.TryParse(txtSRecovery.Text, AllNumberStyles, curC, SRecovery) Then
            Else
                ErrMessage = "Please input a value for " + lblSRecovery.Text
                MsgBox(ErrMessage, ErrStyle, ErrTitle)
                ControlSetFocus(Me.txtSRecovery)
                CalcSuccess = False
                Exit Sub
            End If
            If Double.TryParse(txtRsi.Text, AllNumberStyles, curC, Rsi) Then
            Else
                ErrMessage = "Please input a value for " + lblRsi.Text
                MsgBox(ErrMessage, ErrStyle, ErrTitle)
                ControlSetFocus(Me.txtRsi)
                CalcSuccess = False
                Exit Sub
            End If
            If Double.TryParse(txtRsf.Text, AllNumberStyles, curC, Rsf) Then
            Else
                ErrMessage = "Please input a value for " + lblRsf.Text
                MsgBox(ErrMessage, ErrStyle, ErrTitle)
                ControlSetFocus(Me.txtRsf)
                CalcSuccess = False
                Exit Sub
            End If
            Curve = udCurve.Value
            Dim fa, FFG, Arps_bi, Arps_bf As Double
            ' fa scales the secondary-to-primary recovery ratio by 1000, and dividing Rsi and Rsf
            ' by it gives the curve coefficients; for example SRecovery 20 and PRecovery 100 give
            ' fa 200, and Rsi 50 then gives FFG 0.25.
            fa = SRecovery / PRecovery * 1000.0#
            FFG = Rsi / fa
            Arps_bf = Rsf / fa

            ' n sets the polynomial order of the fit below: Curve 3 gives n 4, so the powers used
            ' are 3 and 4.
            Dim n As Integer = Curve + 1
            ' Index 0 is the state before the first month; each loop starts at 1 and reads index
            ' i-1.
            monthly_GasProd(0) = 0.0#

            ' Curve 1 keeps a constant ratio: gas 2000 with Rsi 50 gives a rate of 100, and the
            ' GOR column then equals Rsi every month; the cumulative adds each rate times the days
            ' in its month.
            If Curve = 1 Then
                For i = 1 To TotalMonths
                    '2. 'Incremental Oil, Mcf
                    monthly_OilProd(i) = (monthly_GasProd(i) * Rsi) / 1000.0#

                    '4. Cumulative Oil Prod, Mcf
                    monthly_CumOilProd(i) = monthly_CumOilProd(i - 1) + monthly_OilProd(i) * DaysperMonth(i)


                    '9 GOR Prod mcf/bbl
                    monthly_GORProd(i) = monthly_OilProd(i) / monthly_GasProd(i) * 1000.0#
                Next
            ElseIf Curve > 1 And Curve <= 10 Then
                Dim a, b, c As Double
                a = FFG
                b = (n - (n - 1) * FFG) - Arps_bf
                ' a, b and c always sum to 1, so at FracProd 1 FracGas is 1 and cumulative liquid
                ' reaches SRecovery times 1000; the slope at zero is a, which is FFG.
                c = 1.0# - b - a

                For i = 1 To TotalMonths
                    ' FracProd is cumulative gas as a fraction of PRecovery times 1000, so
                    ' producing half of it gives 0.5.
                    FracProd(i) = monthly_CumGasProd(i) / (PRecovery * 1000)
                    ' Unlike Curve 1, the rate is derived backwards here, as the month's rise in
                    ' cumulative liquid divided by its days.
                    FracGas(i) = a * FracProd(i) + b * FracProd(i) ^ (n - 1) + c * FracProd(i) ^ (n)

                    '4. Cumulative Oil Prod, Mcf
                    monthly_CumOilProd(i) = FracGas(i) * SRecovery * 1000.0#

                    '2. 'Incremental Oil, Mcf
                    monthly_OilProd(i) = (monthly_CumOilProd(i) - monthly_CumOilProd(i - 1)) / DaysperMonth(i)

                    '9 GOR Prod mcf/bbl
                    monthly_GORProd(i) = monthly_OilProd(i) / monthly_GasProd(i) * 1000.0#
                Next
            End If
        End If

        ' ReDim clears the report arrays, so index 0 is zero and serves as the starting cumulative
        ' for the first interval.
        ReDim rpt_OilProd(ReportPoints), rpt_CumOilProd(ReportPoints)
        If ProfileFrequency = "Monthly" Then
            ' Monthly reporting copies the first ReportPoints months one to one.
            For i = 1 To ReportPoints
                rpt_OilProd(i) = monthly_OilProd(i)
                rpt_CumOilProd(i) = monthly_CumOilProd(i)
            Next
        ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
            ' Each interval runs from rpt_Dates(j-1) up to but not including rpt_Dates(j); the
            ' last month inside it sets the cumulative, and the rate is the cumulative gain over
            ' the calendar days between the two dates. An interval with no month in it keeps a
            ' cumulative of zero.
            For j = 1 To ReportPoints
                For i = 1 To TotalMonths
                    If Months(i) >= rpt_Dates(j - 1) And Months(i) < rpt_Dates(j) Then
                        rpt_CumOilProd(j) = monthly_CumOilProd(i)
                    End If
                Next
                rpt_OilProd(j) = (rpt_CumOilProd(j) - rpt_CumOilProd(j - 1)) / (DateDiff(DateInterval.Day, rpt_Dates(j - 1), rpt_Dates(j)))
            Next
        End If

        ' The GOR chart gets every month, the time chart only the report points.
        chartGORNp_AddXY(TotalMonths)

        chartGpTime_AddXY(ReportPoints)

    End Sub
    ''' <summary>
    ''' The curve is built first so that NpN and fw or WGR match the current recovery factor and
    ''' exponents; a failed input check there stops the run.
    ''' </summary>
    Private Sub Water_Production()
        If FieldType = "Oil" Then
            Water_NpNfw()
        Else
            Water_NpNWGR()
        End If
        If CalcSuccess = False Then
            Exit Sub
        Else
            Dim lowindex As Integer
            If FieldType = "Oil" Then
                For i = 1 To TotalMonths
                    ' Cumulative oil is normalised to its final value and scaled by RecFactor, so
                    ' the last month lands at RecFactor, which Water_NpNfw maps to the point where
                    ' the water cut reaches the abandonment value.
                    FracOil(i) = monthly_CumOilProd(i) / monthly_CumOilProd(TotalMonths) * RecFactor
                    ' lowindex is used as the lower end of a bracket in NpN, and the water cut is
                    ' linearly interpolated between points lowindex and lowindex+1.
                    Call LOCATQ(NpN, NoNpPoints, FracOil(i), lowindex)
                    fwcut(i) = fw(lowindex) + (FracOil(i) - NpN(lowindex)) / (NpN(lowindex + 1) - NpN(lowindex)) * (fw(lowindex + 1) - fw(lowindex))
                    ' oil/(1/fw-1) equals oil*fw/(1-fw), so a water cut of 0.75 gives three times
                    ' the oil rate.
                    monthly_WaterProd(i) = monthly_OilProd(i) / (1.0# / fwcut(i) - 1.0#)
                    monthly_CumWaterProd(i) = monthly_CumWaterProd(i - 1) + monthly_WaterProd(i) * DaysperMonth(i)
                Next
            Else
                For i = 1 To TotalMonths
                    ' Gas fields normalise cumulative gas the same way and search only the
                    ' WGRActPoints points whose NpN is at most 1.
                    FracOil(i) = monthly_CumGasProd(i) / monthly_CumGasProd(TotalMonths) * RecFactor
                    Call LOCATQ(NpN, WGRActPoints, FracOil(i), lowindex)
                    fwcut(i) = WGR(lowindex) + (FracOil(i) - NpN(lowindex)) / (NpN(lowindex + 1) - NpN(lowindex)) * (WGR(lowindex + 1) - WGR(lowindex))
                    ' WGR is in input units per thousand of gas, so a WGR of 250 with a gas rate
                    ' of 2000 gives 500.
                    monthly_WaterProd(i) = monthly_GasProd(i) * fwcut(i) / 1000.0#
                    monthly_CumWaterProd(i) = monthly_CumWaterProd(i - 1) + monthly_WaterProd(i) * DaysperMonth(i)
                Next
            End If

            ' Water is reported on the same intervals and rules that Secondary_GasHydroProd uses
            ' for oil.
            ReDim rpt_WaterProd(ReportPoints), rpt_CumWaterProd(ReportPoints)
            If ProfileFrequency = "Monthly" Then
                For i = 1 To ReportPoints
                    rpt_WaterProd(i) = monthly_WaterProd(i)
                    rpt_CumWaterProd(i) = monthly_CumWaterProd(i)
                Next
            ElseIf ProfileFrequency = "Semi-Annual" Or ProfileFrequency = "Annual" Then
                For j = 1 To ReportPoints
                    For i = 1 To TotalMonths
                        If Months(i) >= rpt_Dates(j - 1) And Months(i) < rpt_Dates(j) Then
                            rpt_CumWaterProd(j) = monthly_CumWaterProd(i)
                        End If
                    Next
                    rpt_WaterProd(j) = (rpt_CumWaterProd(j) - rpt_CumWaterProd(j - 1)) / (DateDiff(DateInterval.Day, rpt_Dates(j - 1), rpt_Dates(j)))
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' While both exponents are still zero, the preset chosen in cboFwNp overrides the value just
    ''' read, sets the oil exponent too, and is written back so the control shows the preset index.
    ''' </summary>
    Private Sub udEarly_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEarly.ValueChanged
        intNw = udEarly.Value
        If Nw = 0.0# And No = 0.0# Then
            If Me.cboFwNp.Text = "Aggressive" Then
                intNw = 10
                intNo = 30
            ElseIf Me.cboFwNp.Text = "Moderate" Then
                intNw = 21
                intNo = 21
            ElseIf Me.cboFwNp.Text = "Favourable" Then
                intNw = 30
                intNo = 10
            End If
            No = CoreyNo(intNo)
            txtCoreyNo.Text = Format(CoreyNo(intNo), "F6")
            udEarly.Value = intNw
        End If

        ' The control value is used as an index into CoreyNw, so it must lie within that table.
        Nw = CoreyNw(intNw)
        txtCoreyNw.Text = Format(CoreyNw(intNw), "F6")

        ' The curve is rebuilt only once ReportPoints shows a profile has been laid out.
        If ReportPoints > 0 Then
            If FieldType = "Oil" Then
                Water_NpNfw()
            Else
                Water_NpNWGR()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors udEarly_ValueChanged for the oil exponent No, which is read from udLate.
    ''' </summary>
    Private Sub udLate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLate.ValueChanged
        intNo = udLate.Value
        If Nw = 0.0# And No = 0.0# Then
            If Me.cboFwNp.Text = "Aggressive" Then
                intNw = 10
                intNo = 30
            ElseIf Me.cboFwNp.Text = "Moderate" Then
                intNw = 21
                intNo = 21
            ElseIf Me.cboFwNp.Text = "Favourable" Then
                intNw = 30
                intNo = 10
            End If
            Nw = CoreyNw(intNw)
            txtCoreyNw.Text = Format(CoreyNw(intNw), "F6")
            udLate.Value = intNo
        End If

        No = CoreyNo(intNo)
        txtCoreyNo.Text = Format(CoreyNo(intNo), "F6")

        If ReportPoints > 0 Then
            If FieldType = "Oil" Then
                Water_NpNfw()
            Else
                Water_NpNWGR()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the recovery factor and abandonment water cut as percents, finds by bisection the
    ''' normalised recovery where the water cut equals the abandonment value, then samples 21 points
    ''' and rescales them so that point falls at RecFactor.
    ''' </summary>
    Private Sub Water_NpNfw()
        Dim ErrMessage As String
        Dim ErrStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim ErrTitle As String = "Please input a value"
        CalcSuccess = True
        Dim RF, Abandonfwn As Double
        Dim i As Integer
        ' Only an empty box is rejected; text that does not parse leaves the value at 0.
        If txtRF.Text <> "" Then
            Double.TryParse(txtRF.Text, AllNumberStyles, curC, RF)
            RecFactor = RF / 100.0#
        Else
            ErrMessage = "Please input a value for " + Me.lblRF.Text
            MsgBox(ErrMessage, ErrStyle, ErrTitle)
            ControlSetFocus(Me.txtRF)
            CalcSuccess = False
            Exit Sub
        End If
        If txtAbandfw.Text <> "" Then
            Double.TryParse(txtAbandfw.Text, AllNumberStyles, curC, Abandonfwn)
            Abandonfw = Abandonfwn / 100.0#
        Else
            ErrMessage = "Please input a value for " + Me.lblAbandfw.Text
            MsgBox(ErrMessage, ErrStyle, ErrTitle)
            ControlSetFocus(Me.txtAbandfw)
            CalcSuccess = False
            Exit Sub
        End If

        Dim NoIteration As Integer
        Dim Aw, AMEW, fwabandoncalculated As Double
        ' NpN and fw are reallocated on each call, so any earlier curve is discarded.
        ReDim NpN(150), fw(150)
        ' These fallback exponents apply only while neither handler has set Nw or No.
        If Nw = 0.0# And No = 0.0# Then
            If cboFwNp.Text = "Aggressive" Then
                Nw = 0.75
                No = 3.0#
            ElseIf cboFwNp.Text = "Moderate" Then
                Nw = 1.5
                No = 1.5
            ElseIf cboFwNp.Text = "Favourable" Then
                Nw = 3.0#
                No = 0.75
            End If
        End If

        PredefinedfwType = cboFwNp.Text
        AbandNpN = 0.99999
        TopAbandNpN = 0.9999999
        BottomAbandNpN = 0.0001
        NoIteration = 0

        ' The water cut is krw/(krw+kro), with krw = 0.5*x^Nw and kro = (1-x)^No written as a
        ' power of ten, and it rises with x. A result above the target moves the top bound down to
        ' x, otherwise the bottom bound moves up, and x becomes the midpoint. With Nw = No = 1.5
        ' and a 50% target it converges to about 0.614.
        Do
            Aw = 0.5 * AbandNpN ^ (Nw)
            AMEW = 10.0# ^ (No * Math.Log10(1.0# - AbandNpN))
            fwabandoncalculated = 1.0# / (1 + (AMEW / Aw))
            If fwabandoncalculated - Abandonfw > 0.0# Then
                TopAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + BottomAbandNpN) / 2.0#
            Else
                BottomAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + TopAbandNpN) / 2.0#
            End If
            NoIteration = NoIteration + 1
            ' Exact equality is rare with floating-point values, so the search usually ends at the
            ' 2000-step cap.
            If NoIteration > 2000 Then
                Exit Do
            End If
            If fwabandoncalculated = Abandonfw Then
                Exit Do
            End If
        Loop

        ' Np runs 0, 0.05, ... 1.0 over indexes 1 to 21.
        NoNpPoints = 21

        Dim Np() As Double
        ReDim Np(NoNpPoints)
        Np(0) = -0.05
        For i = 1 To NoNpPoints
            Np(i) = Np(i - 1) + 0.05
            krw(i) = 0.5 * Np(i) ^ (Nw)
            ' At the last point 1-Np is zero and its logarithm is undefined, so kro is set to 0
            ' there, giving a water cut of 1.
            If i <> NoNpPoints Then
                kro(i) = 10.0# ^ (No * Math.Log10(1.0# - Np(i)))
            Else
                kro(i) = 0.0#
            End If
            ' At Np 0, krw is 0 for a positive exponent, and this guard avoids dividing by zero in
            ' kro/krw.
            If krw(i) = 0.0# Then
                fw(i) = 0.0#
            Else
                fw(i) = 1.0# / (1 + (kro(i) / krw(i)))
            End If
        Next i

        For i = 1 To NoNpPoints
            ' Scaling by RecFactor/AbandNpN moves the abandonment point to RecFactor: with
            ' AbandNpN 0.614 and RecFactor 0.4, Np 0.614 maps to 0.4.
            NpN(i) = Np(i) * RecFactor / AbandNpN
        Next

        chartNpfw_AddXY(NoNpPoints, NpN, fw)
    End Sub    'add series on chart
    ''' <summary>
    ''' Runs the same search and sampling as Water_NpNfw, but the target is a water-gas ratio scaled
    ''' into a fraction, and the curve is scaled back to the input units.
    ''' </summary>
    Private Sub Water_NpNWGR()
        Dim ErrMessage As String
        Dim ErrStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim ErrTitle As String = "Please input a value"
        CalcSuccess = True
        Dim RF, Abandonfwn As Double
        Dim i As Integer
        Dim Len_AbandWGR As Integer
        If txtRF.Text <> "" Then
            Double.TryParse(txtRF.Text, AllNumberStyles, curC, RF)
            RecFactor = RF / 100.0#
        Else
            ErrMessage = "Please input a value for " + Me.lblRF.Text
            MsgBox(ErrMessage, ErrStyle, ErrTitle)
            ControlSetFocus(Me.txtRF)
            CalcSuccess = False
            Exit Sub
        End If
        If txtAbandfw.Text <> "" Then
            ' The digit count of the rounded input picks the power of ten that brings the
            ' abandonment value below 1, so it can be matched against a water cut; 250 gives 3
            ' digits and 0.25. CInt rounds first, so 99.6 counts as 3 digits and gives 0.0996.
            ' Text that does not parse leaves the value at 0, which counts as 1 digit.
            Double.TryParse(txtAbandfw.Text, AllNumberStyles, curC, Abandonfwn)
            Len_AbandWGR = Len(CStr(CInt(Abandonfwn)))
            If Len_AbandWGR = 5 Then
                AbandonWGR = Abandonfwn / 100000.0#
            ElseIf Len_AbandWGR = 4 Then
                AbandonWGR = Abandonfwn / 10000.0#
            ElseIf Len_AbandWGR = 3 Then
                AbandonWGR = Abandonfwn / 1000.0#
            ElseIf Len_AbandWGR = 2 Then
                AbandonWGR = Abandonfwn / 100.0#
            Else
                AbandonWGR = Abandonfwn / 10.0#
            End If

        Else
            ErrMessage = "Please input a value for " + Me.lblAbandfw.Text
            MsgBox(ErrMessage, ErrStyle, ErrTitle)
            ControlSetFocus(Me.txtAbandfw)
            CalcSuccess = False
            Exit Sub
        End If
        Dim NoIteration As Integer
        Dim Aw, AMEW, fwabandoncalculated As Double
        ReDim NpN(150), WGR(150)
        If Nw = 0.0# And No = 0.0# Then
            If cboFwNp.Text = "Aggressive" Then
                Nw = 0.75
                No = 3.0#
            ElseIf cboFwNp.Text = "Moderate" Then
                Nw = 1.5
                No = 1.5
            ElseIf cboFwNp.Text = "Favourable" Then
                Nw = 3.0#
                No = 0.75
            End If
        End If

        PredefinedfwType = cboFwNp.Text
        AbandNpN = 0.99999
        TopAbandNpN = 0.9999999
        BottomAbandNpN = 0.0001
        NoIteration = 0

        Do
            Aw = 0.5 * AbandNpN ^ (Nw)
            AMEW = 10.0# ^ (No * Math.Log10(1.0# - AbandNpN))
            fwabandoncalculated = 1.0# / (1 + (AMEW / Aw))
            ' The bisection compares the water cut with the scaled AbandonWGR, so an input of 250
            ' seeks a cut of 0.25.
            If fwabandoncalculated - AbandonWGR > 0.0# Then
                TopAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + BottomAbandNpN) / 2.0#
            Else
                BottomAbandNpN = AbandNpN
                AbandNpN = (AbandNpN + TopAbandNpN) / 2.0#
            End If
            NoIteration = NoIteration + 1
            If NoIteration > 2000 Then
                Exit Do
            End If
            If fwabandoncalculated = AbandonWGR Then
                Exit Do
            End If
        Loop

        NoNpPoints = 21

        Dim Np() As Double
        ReDim Np(NoNpPoints)
        Np(0) = -0.05
        For i = 1 To NoNpPoints
            Np(i) = Np(i - 1) + 0.05
            krw(i) = 0.5 * Np(i) ^ (Nw)
            If i <> NoNpPoints Then
                kro(i) = 10.0# ^ (No * Math.Log10(1.0# - Np(i)))
            Else
                kro(i) = 0.0#
            End If
            ' Each branch multiplies by the same power of ten that divided the input, so the curve
            ' is in the input's units and meets the abandonment input at the abandonment point:
            ' with 250, a cut of 0.25 becomes 250.
            If Len_AbandWGR = 5 Then
                If krw(i) = 0.0# Then
                    WGR(i) = 0.0#
                Else
                    WGR(i) = 1.0# / (1 + (kro(i) / krw(i))) * 100000
                End If
            ElseIf Len_AbandWGR = 4 Then
                If krw(i) = 0.0# Then
                    WGR(i) = 0.0#
                Else
                    WGR(i) = 1.0# / (1 + (kro(i) / krw(i))) * 10000
                End If
            ElseIf Len_AbandWGR = 3 Then
                If krw(i) = 0.0# Then
                    WGR(i) = 0.0#
                Else
                    WGR(i) = 1.0# / (1 + (kro(i) / krw(i))) * 1000
                End If
            ElseIf Len_AbandWGR = 2 Then
                If krw(i) = 0.0# Then
                    WGR(i) = 0.0#
                Else
                    WGR(i) = 1.0# / (1 + (kro(i) / krw(i))) * 100
                End If
            Else
                If krw(i) = 0.0# Then
                    WGR(i) = 0.0#
                Else
                    WGR(i) = 1.0# / (1 + (kro(i) / krw(i))) * 10
                End If
            End If
        Next i

        ' WGRActPoints counts the leading points whose NpN is at most 1 and stops at the first one
        ' above it; only these are charted and searched by Water_Production.
        WGRActPoints = 0
        For i = 1 To NoNpPoints
            NpN(i) = Np(i) * RecFactor / AbandNpN
            If NpN(i) <= 1.0# Then
                WGRActPoints = WGRActPoints + 1
            Else
                Exit For
            End If
        Next
        If WGRActPoints < NoNpPoints Then
            chartNpfw_AddXY(WGRActPoints, NpN, WGR)
        Else
            chartNpfw_AddXY(NoNpPoints, NpN, WGR)
        End If
    End Sub   'add series on chart
    ''' <summary>
    ''' Rebuilds the water series from scratch: Seriesfw is removed and added again before
    ''' chartNpfw_Settings runs, so no points from an earlier curve remain. A series with that name
    ''' must already exist for the removal by index. The NoNpPoints parameter hides the form field
    ''' of the same name, and plotting starts at index 1.
    ''' </summary>
    Private Sub chartNpfw_AddXY(ByVal NoNpPoints As Integer, ByVal NpN() As Double, ByVal fw() As Double)
        With chartNpfw
            .Series.RemoveAt(.Series.IndexOf("Seriesfw"))
            .Series.Add("Seriesfw")
            chartNpfw_Settings()
            For i = 1 To NoNpPoints
                .Series("Seriesfw").Points.AddXY(NpN(i), fw(i))
            Next
            .Visible = True
        End With
    End Sub    'add series on chart

End Class
