' Computes gas PVT properties for one state held in slot 1 of the form's shared arrays.
' Calculate_Gas works from a full mole-percent composition, and Calculate_Gas2 works from gas
' gravity plus N2, H2S and CO2. Both read the form's text boxes and convert pressure to psia and
' temperature to Deg F when the unit lists are not at index 0. They then derive pseudo-critical
' values, then reduced values, then the Z factor, and feed Z into the expansion factor, Bg,
' viscosity, compressibility and gradient. Results go to labels, with metric scaling chosen by
' ProfileUnits, while Sum_Mole only refreshes the mole totals for a given slot.
Imports System
Imports System.Math
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports C1.C1Excel
Imports DevComponents.DotNetBar


Partial Public Class frmPVT
    Inherits System.Windows.Forms.Form
#Region " Gas PVT Calculations: PseudoPc, PseudoTc, PseudoMw etc. "
    '==========================================================================================
    '
    '					Gas PVT Calculations: PseudoPc, PseudoTc, PseudoMw etc.
    '
    '==========================================================================================


    ' Calculate Gas PVT Variables, Calculate Column
    Private Sub Calculate_Gas()
        Dim myString As String
        Dim CalcMW As Double
        Dim CalcPc As Double
        Dim CalcTc As Double
        Dim result As MsgBoxResult
        Dim TempPPF As Double
        Dim TempTemp As Double
        Dim Style As MsgBoxStyle
        Dim Title As String

        ' TryParse leaves the target at 0 when a box is empty or unreadable, so a blank component
        ' counts as 0 mole percent in the sum.
        Double.TryParse(Me.txtC1.Text, AllNumberStyles, curC, COne(1))
        Double.TryParse(Me.txtC2.Text, AllNumberStyles, curC, C2(1))
        Double.TryParse(Me.txtC3.Text, AllNumberStyles, curC, C3(1))
        Double.TryParse(Me.txtC4.Text, AllNumberStyles, curC, C4(1))
        Double.TryParse(Me.txtiC4.Text, AllNumberStyles, curC, iC4(1))
        Double.TryParse(Me.txtC5.Text, AllNumberStyles, curC, C5(1))
        Double.TryParse(Me.txtiC5.Text, AllNumberStyles, curC, iC5(1))
        Double.TryParse(Me.txtC6.Text, AllNumberStyles, curC, C6(1))
        Double.TryParse(Me.txtC7.Text, AllNumberStyles, curC, C7(1))
        Double.TryParse(Me.txtN2.Text, AllNumberStyles, curC, N2(1))
        Double.TryParse(Me.txtH2S.Text, AllNumberStyles, curC, H2S(1))
        Double.TryParse(Me.txtCO2.Text, AllNumberStyles, curC, CO2(1))
        ' Calculate Remaining Mole Percent
        SumMole = COne(1) + C2(1) + C3(1) + C4(1) + iC4(1) + C5(1) + iC5(1) + C6(1) + C7(1) + N2(1) + H2S(1) + CO2(1)

        ' RemainMole is what must still be added (positive) or removed (negative) to reach 100;
        ' both totals are shown before any prompt appears.
        RemainMole = 100 - SumMole
        Me.lblTotalMole.Text = Format(SumMole, "")
        Me.lblRemainder.Text = Format(RemainMole, "")
        ' With an all-zero composition nothing is computed and no result array is touched.
        If SumMole = 0 Then
            myString = "No Composition Mole Percent Input !"
            Style = MsgBoxStyle.Critical
            Title = "No Composition Input"
            MsgBox(myString, Style, Title)
        Else
            ' The comparison is exact, so any sum other than 100, however close, raises the
            ' prompt.
            If SumMole <> 100 Then
                myString = "The Total Mole Percent does not = 100% " _
                         & vbCrLf _
                         & "Would you like the remainder to be apportioned to existing Mole Percent Input ? "
                Style = MsgBoxStyle.YesNo
                Title = "Round Off Total Moles to 100 Percent"
                result = MsgBox(myString, Style, Title)

                If result = MsgBoxResult.Yes Then
                    ' Each component grows by its share of the remainder, which is the same as
                    ' scaling it by 100/SumMole, so the ratios between components stay the same.
                    ' Example: C1 80 and C2 15 give SumMole 95 and RemainMole 5; C1 becomes 80 +
                    ' 5*80/95 = 84.2105 and C2 becomes 15.7895, summing to 100. SumMole is nonzero
                    ' in this branch, so the division is defined.
                    COne(1) = COne(1) + (RemainMole * (COne(1) / SumMole))
                    C2(1) = C2(1) + (RemainMole * (C2(1) / SumMole))
                    C3(1) = C3(1) + (RemainMole * (C3(1) / SumMole))
                    C4(1) = C4(1) + (RemainMole * (C4(1) / SumMole))
                    iC4(1) = iC4(1) + (RemainMole * (iC4(1) / SumMole))
                    C5(1) = C5(1) + (RemainMole * (C5(1) / SumMole))
                    iC5(1) = iC5(1) + (RemainMole * (iC5(1) / SumMole))
                    C6(1) = C6(1) + (RemainMole * (C6(1) / SumMole))
                    C7(1) = C7(1) + (RemainMole * (C7(1) / SumMole))
                    N2(1) = N2(1) + (RemainMole * (N2(1) / SumMole))
                    H2S(1) = H2S(1) + (RemainMole * (H2S(1) / SumMole))
                    CO2(1) = CO2(1) + (RemainMole * (CO2(1) / SumMole))
                    ' The total is recomputed so the labels show the adjusted sum, about 100 with
                    ' RemainMole near 0.
                    SumMole = COne(1) + C2(1) + C3(1) + C4(1) + iC4(1) + C5(1) + iC5(1) + C6(1) + C7(1) + N2(1) + H2S(1) + CO2(1)

                    RemainMole = 100 - SumMole
                    ' The rescaled percentages are written back into the text boxes, so a later
                    ' run reads the adjusted values.
                    Me.txtC1.Text = COne(1)
                    Me.txtC2.Text = C2(1)
                    Me.txtC3.Text = C3(1)
                    Me.txtC4.Text = C4(1)
                    Me.txtiC4.Text = iC4(1)
                    Me.txtC5.Text = C5(1)
                    Me.txtiC5.Text = iC5(1)
                    Me.txtC6.Text = C6(1)
                    Me.txtC7.Text = C7(1)
                    Me.txtN2.Text = N2(1)
                    Me.txtH2S.Text = H2S(1)
                    Me.txtCO2.Text = CO2(1)
                    Me.lblTotalMole.Text = Format(SumMole, "")
                    Me.lblRemainder.Text = Format(RemainMole, "")
                ElseIf result = MsgBoxResult.No Then
                    ' Answering No leaves the composition as entered and stops before any PVT
                    ' value is computed.
                    Exit Sub
                End If
            End If
            Style = MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly
            Title = "Please input a value"
            ' Pressure is required; an empty box stops the run after the message and moves focus
            ' to that box.
            If Me.txtPressure.Text <> "" Then
                Double.TryParse(Me.txtPressure.Text, AllNumberStyles, curC, TempPPF)
                If Me.lstPressure.SelectedIndex = 0 Then
                    PressurePVT(1) = TempPPF ' Reservoir Pressure in PSIA
                Else
                    ' Example: 10 bar gives about 145.04 psia, the unit every later formula
                    ' receives.
                    PressurePVT(1) = TempPPF * 14.503795425705976 ' Reservoir Pressure in PSIA for METRIC  // 14.503 = Bar to Psia Multiplier
                End If
            Else
                myString = "Please input a value for Reservoir Pressure"
                MsgBox(myString, Style, Title)
                ControlSetFocus(txtPressure)
                Exit Sub
            End If
            If Me.txtTemperature.Text <> "" Then
                Double.TryParse(Me.txtTemperature.Text, AllNumberStyles, curC, TempTemp)
                If Me.lstTemperature.SelectedIndex = 0 Then
                    TempPVT(1) = TempTemp ' Reservoir Temperature in Deg F.
                Else
                    ' Celsius to Fahrenheit; for example, 100 Deg C gives 212 Deg F.
                    TempPVT(1) = (TempTemp * 1.8) + 32  ' Reservoir Temperature for METRIC changed to Deg F  // 32 Deg F when 0 Deg C
                End If
            Else
                myString = "Please input Reservoir Temperature"
                MsgBox(myString, Style, Title)
                ControlSetFocus(txtTemperature)
                Exit Sub
            End If

            ' All three pseudo values take the possibly rescaled percentages in the same argument
            ' order, with H2S, CO2 and N2 last.
            CalcPc = PseudoPc(COne(1), C2(1), C3(1), C4(1), iC4(1), C5(1), iC5(1), C6(1), C7(1), H2S(1), CO2(1), N2(1))
            CalcTc = PseudoTc(COne(1), C2(1), C3(1), C4(1), iC4(1), C5(1), iC5(1), C6(1), C7(1), H2S(1), CO2(1), N2(1))
            CalcMW = PseudoMw(COne(1), C2(1), C3(1), C4(1), iC4(1), C5(1), iC5(1), C6(1), C7(1), H2S(1), CO2(1), N2(1))
            ' Calculate Pseudo Reduced Values
            PsPr(1) = PseudoPr(PressurePVT(1), CalcPc) ' psuedo reduced Pressure
            PsTr(1) = PseudoTr(TempPVT(1), CalcTc) ' psuedo reduced Temperature
            ' Calculate Z Factor
            Zfact(1) = Zfactor(PsPr(1), PsTr(1))
            ' Z comes from the two reduced values, so these lines must run after PseudoPr and
            ' PseudoTr; every property below depends on Z.
            GasExp(1) = ExpFactor(Zfact(1), PressurePVT(1), TempPVT(1))
            GasBg(1) = Bg(Zfact(1), PressurePVT(1), TempPVT(1))
            ' Gravity is derived from the mixture molecular weight and must come before viscosity
            ' and gradient, which take it as input.
            GasGrav(1) = GasGravity(CalcMW)
            GasVisc(1) = GasViscosity(GasGrav(1), Zfact(1), PressurePVT(1), TempPVT(1))
            ' Compressibility needs the pseudo-critical pressure as well as both reduced values.
            GasComp(1) = GasCompressibility(Zfact(1), CalcPc, PsPr(1), PsTr(1))
            GasGrad(1) = GasGradient(GasGrav(1), Zfact(1), PressurePVT(1), TempPVT(1))

            Me.lblPsPr.Text = Format(PsPr(1), "0.000000")
            Me.lblPsTr.Text = Format(PsTr(1), "0.000000")
            Me.lblZfactor.Text = Format(Zfact(1), "0.000000")
            Me.lblExpfactor.Text = Format(GasExp(1), "0.00")
            Me.lblGasFVF.Text = Format(GasBg(1), "0.000000")
            Me.lblGasGravity.Text = Format(GasGrav(1), "0.000000")
            Me.lblGasViscosity.Text = Format(GasVisc(1), "0.000000")
            ' The metric display depends on ProfileUnits, not on the unit lists used for input.
            ' Compressibility is per psi, so multiplying by the bar-to-psia factor gives a per-bar
            ' value; the gradient is converted with psitobar and feettometre.
            If ProfileUnits = "Metric" Then
                Me.lblGasCompressibilty.Text = Format((GasComp(1) * 14.503795425705976), "0.000E00")
                Me.lblGasGradient.Text = Format(((GasGrad(1) * psitobar) / feettometre), "0.000000")
            Else
                Me.lblGasCompressibilty.Text = Format(GasComp(1), "0.000E00")
                Me.lblGasGradient.Text = Format(GasGrad(1), "0.000000")
            End If
            ' After display, when metric units were chosen, the shared pressure and temperature
            ' are reset to the values as typed. PressurePVT(1) and TempPVT(1) therefore end in the
            ' user's units rather than psia and Deg F.
            If Me.lstPressure.SelectedIndex <> 0 Then
                Double.TryParse(Me.txtPressure.Text, AllNumberStyles, curC, TempPPF)
                PressurePVT(1) = TempPPF
            End If
            If Me.lstTemperature.SelectedIndex <> 0 Then
                Double.TryParse(Me.txtTemperature.Text, AllNumberStyles, curC, TempTemp)
                TempPVT(1) = TempTemp
            End If
        End If
    End Sub
    ' Calculate Sum Mole Percent For Individual Components
    Private Sub Sum_Mole(ByVal n)
        ' Reads the same twelve boxes into slot n instead of slot 1 and updates only the totals;
        ' it does not prompt, rescale or compute PVT values.
        Double.TryParse(Me.txtC1.Text, AllNumberStyles, curC, COne(n))
        Double.TryParse(Me.txtC2.Text, AllNumberStyles, curC, C2(n))
        Double.TryParse(Me.txtC3.Text, AllNumberStyles, curC, C3(n))
        Double.TryParse(Me.txtC4.Text, AllNumberStyles, curC, C4(n))
        Double.TryParse(Me.txtiC4.Text, AllNumberStyles, curC, iC4(n))
        Double.TryParse(Me.txtC5.Text, AllNumberStyles, curC, C5(n))
        Double.TryParse(Me.txtiC5.Text, AllNumberStyles, curC, iC5(n))
        Double.TryParse(Me.txtC6.Text, AllNumberStyles, curC, C6(n))
        Double.TryParse(Me.txtC7.Text, AllNumberStyles, curC, C7(n))
        Double.TryParse(Me.txtN2.Text, AllNumberStyles, curC, N2(n))
        Double.TryParse(Me.txtH2S.Text, AllNumberStyles, curC, H2S(n))
        Double.TryParse(Me.txtCO2.Text, AllNumberStyles, curC, CO2(n))
        ' Calculate Remaining Mole Percent
        SumMole = COne(n) + C2(n) + C3(n) + C4(n) + iC4(n) + C5(n) + iC5(n) + C6(n) + C7(n) + N2(n) + H2S(n) + CO2(n)

        ' SumMole and RemainMole are shared with Calculate_Gas, so they keep whichever caller's
        ' totals were computed last.
        RemainMole = 100 - SumMole
        Me.lblTotalMole.Text = Format(SumMole, "")
        Me.lblRemainder.Text = Format(RemainMole, "")
    End Sub

    ' Calculate Gas 2 components, CO2 and H2S
    Private Sub Calculate_Gas2()
        ' This variant is used when only gas gravity and the non-hydrocarbon contents are known:
        ' gravity is typed in rather than derived from molecular weight, and no C1 to C7
        ' composition or mole-sum check is involved.
        Dim myString As String
        Dim CalcPc As Double
        Dim CalcTc As Double

        Dim Style As MsgBoxStyle = MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly
        Dim Title As String = "Please input a value"

        ' Gas gravity is checked first, so a missing gravity stops the run before pressure or
        ' temperature are examined.
        If Me.txtGasGravity.Text <> "" Then
            Double.TryParse(Me.txtGasGravity.Text, AllNumberStyles, curC, Me.GasGrav(1))
        Else
            myString = "Please input a value for Gas Gravity"
            MsgBox(myString, Style, Title)
            ControlSetFocus(txtGasGravity)
            Exit Sub
        End If

        ' These values come from separate boxes and overwrite slot 1 of N2, H2S and CO2; blank
        ' boxes give 0.
        Double.TryParse(Me.txtN2b.Text, AllNumberStyles, curC, N2(1))
        Double.TryParse(Me.txtH2Sb.Text, AllNumberStyles, curC, H2S(1))
        Double.TryParse(Me.txtCO2b.Text, AllNumberStyles, curC, CO2(1))


        ' The same required-input checks and conversions to psia and Deg F as in Calculate_Gas
        ' apply here.
        If Me.txtPressure.Text <> "" Then
            Dim TempPPF As Double
            Double.TryParse(Me.txtPressure.Text, AllNumberStyles, curC, TempPPF)
            If Me.lstPressure.SelectedIndex = 0 Then
                PressurePVT(1) = TempPPF ' Reservoir Pressure in PSIA
            Else
                PressurePVT(1) = TempPPF * 14.503795425705976 ' Reservoir Pressure in PSIA for METRIC  // 14.503 = Bar to Psia Multiplier
            End If
        Else
            myString = "Please input a value for Reservoir Pressure"
            MsgBox(myString, Style, Title)
            ControlSetFocus(txtPressure)
            Exit Sub
        End If
        If Me.txtTemperature.Text <> "" Then
            Dim TempTemp As Double
            Double.TryParse(Me.txtTemperature.Text, AllNumberStyles, curC, TempTemp)
            If Me.lstTemperature.SelectedIndex = 0 Then
                TempPVT(1) = TempTemp ' Reservoir Temperature in Deg F.
            Else
                TempPVT(1) = (TempTemp * 1.8) + 32  ' Reservoir Temperature for METRIC changed to Deg F  // 32 Deg F when 0 Deg C
            End If
        Else
            myString = "Please input Reservoir Temperature"
            MsgBox(myString, Style, Title)
            ControlSetFocus(txtTemperature)
            Exit Sub
        End If
        ' PseudoPc1 and PseudoTc1 take gravity and the three non-hydrocarbons instead of a full
        ' composition; no molecular weight is calculated, and GasGrav(1) keeps the typed value.
        CalcPc = PseudoPc1(GasGrav(1), N2(1), H2S(1), CO2(1))
        CalcTc = PseudoTc1(GasGrav(1), N2(1), H2S(1), CO2(1))
        ' Calculate Pseudo Reduced Values
        PsPr(1) = PseudoPr(PressurePVT(1), CalcPc) ' psuedo reduced Pressure
        PsTr(1) = PseudoTr(TempPVT(1), CalcTc) ' psuedo reduced Temperature
        ' Calculate Z Factor
        Zfact(1) = Zfactor(PsPr(1), PsTr(1))
        GasExp(1) = ExpFactor(Zfact(1), PressurePVT(1), TempPVT(1))
        GasBg(1) = Bg(Zfact(1), PressurePVT(1), TempPVT(1))
        ' The properties follow the same order as in Calculate_Gas, with Z computed first and no
        ' GasGravity call.
        GasVisc(1) = GasViscosity(GasGrav(1), Zfact(1), PressurePVT(1), TempPVT(1))
        GasComp(1) = GasCompressibility(Zfact(1), CalcPc, PsPr(1), PsTr(1))
        GasGrad(1) = GasGradient(GasGrav(1), Zfact(1), PressurePVT(1), TempPVT(1))

        Me.lblPsPr.Text = Format(PsPr(1), "0.000000")
        Me.lblPsTr.Text = Format(PsTr(1), "0.000000")
        Me.lblZfactor.Text = Format(Zfact(1), "0.000000")
        Me.lblExpfactor.Text = Format(GasExp(1), "0.00")
        Me.lblGasFVF.Text = Format(GasBg(1), "0.000000")
        ' The typed gravity is shown again, reformatted to six decimals.
        Me.lblGasGravity.Text = Format(GasGrav(1), "0.000000")
        Me.lblGasViscosity.Text = Format(GasVisc(1), "0.000000")
        If ProfileUnits = "Metric" Then
            Me.lblGasCompressibilty.Text = Format((GasComp(1) * 14.503795425705976), "0.000E00")
            Me.lblGasGradient.Text = Format(((GasGrad(1) * psitobar) / feettometre), "0.000000")
        Else
            Me.lblGasCompressibilty.Text = Format(GasComp(1), "0.000E00")
            Me.lblGasGradient.Text = Format(GasGrad(1), "0.000000")
        End If
        ' Here TryParse writes straight into the shared arrays, restoring the as-typed metric
        ' values just as Calculate_Gas does.
        If Me.lstPressure.SelectedIndex <> 0 Then
            Double.TryParse(Me.txtPressure.Text, AllNumberStyles, curC, PressurePVT(1))
        End If
        If Me.lstTemperature.SelectedIndex <> 0 Then
            Double.TryParse(Me.txtTemperature.Text, AllNumberStyles, curC, TempPVT(1))
        End If
    End Sub


#End Region

End Class
