''' <summary>
''' Computes gas properties for one stored gas sample, the slot PVTSelect, from its twelve component
''' mole percents and its reservoir pressure and temperature. On load the form fills its boxes from
''' shared per-slot arrays. Leaving any component box re-reads all twelve boxes into those arrays
''' and shows the total and the remainder to 100. The Calculate button checks the inputs and
''' converts pressure to psi and temperature to deg F. It then chains PseudoPc, PseudoTc and
''' PseudoMw into PseudoPr, PseudoTr, Zfactor, ExpFactor and GasGravity, and stores the five results
''' in the slot arrays. Afterwards pressure and temperature are converted back to the units chosen
''' in the lists.
''' </summary>
Public Class frmGasCalc

    ''' <summary>
    ''' Total of the twelve mole percents, and 100 minus it. Sum_Mole and btnCalculate_Click share
    ''' them, and each recomputes both from the text boxes before using them.
    ''' </summary>
    Dim SumMole, RemainMole As Single

    ''' <summary>
    ''' Per-component constants used as weights in the mole-fraction sums below: PC in PseudoPc, TC
    ''' in PseudoTc and MW in PseudoMw. Normal and iso butane and pentane have separate PC and TC
    ''' entries but share one MW.
    ''' </summary>
    Private Const C1PC = 667.8 ' in psia
    Private Const C1TC = 343.04
    Private Const C1MW = 16.04

    Private Const C2PC = 707.8
    Private Const C2TC = 549.76
    Private Const C2MW = 30.07

    Private Const C3PC = 616.3
    Private Const C3TC = 665.68
    Private Const C3MW = 44.1
    Private Const NC4PC = 550.7
    Private Const NC4TC = 765.32
    Private Const C4MW = 58.12

    Private Const IC4PC = 529.1
    Private Const IC4TC = 734.65

    Private Const NC5PC = 488.6
    Private Const NC5TC = 845.4
    Private Const C5MW = 72.15
    Private Const IC5PC = 490.4
    Private Const IC5TC = 828.77

    Private Const C6PC = 436.9
    Private Const C6TC = 913.4
    Private Const C6MW = 86.18
    Private Const C7PC = 396.8
    Private Const C7TC = 972.5
    Private Const C7MW = 100.2

    Private Const H2SPC = 1306
    Private Const H2STC = 672.4
    Private Const H2SMW = 34.08
    Private Const C02PC = 1071
    Private Const C02TC = 547.6
    Private Const C02MW = 44.01
    Private Const N2PC = 493
    Private Const N2TC = 227.3
    Private Const N2MW = 28.01

    ''' <summary>
    ''' Fills the unit lists before selecting, because setting SelectedIndex needs the items to be
    ''' present. A nonzero PressureUnits picks bar and deg C together.
    ''' </summary>
    Private Sub frmGasCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstPressure.Items.Add("psi")
        lstPressure.Items.Add("bar")
        lstTemperature.Items.Add("deg. F")
        lstTemperature.Items.Add("deg. C")
        If PressureUnits = 0 Then

            lstPressure.SelectedIndex = 0
            lstTemperature.SelectedIndex = 0
        Else
            lstPressure.SelectedIndex = 1
            lstTemperature.SelectedIndex = 1

        End If

        ' Loads the stored composition, temperature and results of slot PVTSelect. Pressure is not
        ' put back into txtPressure.
        Dim i As Integer = PVTSelect
        ' A stored zero leaves its box blank. This reads back as zero through Val, so zero and
        ' empty act the same. Values are written with a decimal point, which is what Val reads.
        If COne(i) <> 0 Then
            txtC1.Text = COne(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C2(i) <> 0 Then
            txtC2.Text = C2(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C3(i) <> 0 Then
            txtC3.Text = C3(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C4(i) <> 0 Then
            txtC4.Text = C4(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If iC4(i) <> 0 Then
            txtiC4.Text = iC4(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C5(i) <> 0 Then
            txtC5.Text = C5(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If iC5(i) <> 0 Then
            txtiC5.Text = iC5(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C6(i) <> 0 Then
            txtC6.Text = C6(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If C7(i) <> 0 Then
            txtC7.Text = C7(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If N2(i) <> 0 Then
            txtN2.Text = N2(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If H2S(i) <> 0 Then
            txtH2S.Text = H2S(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If CO2(i) <> 0 Then
            txtCO2.Text = CO2(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        If TempPVT(i) <> 0 Then
            txtTemperature.Text = TempPVT(i).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        ' Results show with six decimals. A zero result, as for a slot never calculated, leaves
        ' the label unchanged.
        If PsPr(i) <> 0 Then
            lblPsPr.Text = Format(PsPr(i), "0.000000")
        End If
        If PsTr(i) <> 0 Then
            lblPsTr.Text = Format(PsTr(i), "0.000000")
        End If
        If Zfact(i) <> 0 Then
            lblZfactor.Text = Format(Zfact(i), "0.000000")
        End If
        If GasExp(i) <> 0 Then
            lblExpfactor.Text = Format(GasExp(i), "0.000000")
        End If
        If GasGrav(i) <> 0 Then
            lblGasGravity.Text = Format(GasGrav(i), "0.000000")
        End If
    End Sub
    ''' <summary>
    ''' Sums each mole percent over 100 times its PC constant. When H2S or CO2 is present, the sum
    ''' is rescaled by corrected Tc over (uncorrected Tc plus B(1-B)e), where B = H2S/100 and e is
    ''' the same correction that PseudoTc subtracts. Parameters and result are untyped, so the
    ''' arithmetic is late bound.
    ''' </summary>
    Public Function PseudoPc(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        Dim PseudoPcIncorr As Double
        PseudoPc = (((C1 / 100) * C1PC) + ((C2 / 100) * C2PC) + ((C3 / 100) * C3PC) + ((nC4 / 100) * NC4PC) + ((iC4 / 100) * IC4PC) + ((nC5 / 100) * NC5PC) + ((iC5 / 100) * IC5PC) + ((C6 / 100) * C6PC) + ((C7 / 100) * C7PC) + ((H2S / 100) * H2SPC) + ((CO2 / 100) * C02PC) + ((N2 / 100) * N2PC))

        ' If either acid gas is nonzero the correction runs. With both at zero, the plain weighted
        ' sum is returned.
        If H2S <> 0 Or (CO2 <> 0) Then
            ' e = 120(A^0.9 - A^1.6) + 15(B^0.5 - B^4), with A = (CO2+H2S)/100. Example: CO2 10
            ' and H2S 0 give A = 0.1, so e = 120(0.1259 - 0.0251), about 12.09, and the H2S term
            ' is 0.
            PseudoPcIncorr = ((120 * ((((CO2 / 100) + (H2S / 100)) ^ 0.9) - (((CO2 / 100) + (H2S / 100)) ^ 1.6))) + (15 * (((H2S / 100) ^ 0.5) - ((H2S / 100) ^ 4))))
            ' PseudoTc is already the corrected Tc' = Tc - e, so the uncorrected Tc is PseudoTc + e.
            PseudoPc = (PseudoPc * PseudoTc(C1, C2, C3, nC4, iC4, nC5, iC5, C6, C7, H2S, CO2, N2)) / (PseudoTc(C1, C2, C3, nC4, iC4, nC5, iC5, C6, C7, H2S, CO2, N2) + PseudoPcIncorr + (((H2S / 100) * (1 - (H2S / 100))) * PseudoPcIncorr))
        End If

    End Function
    ''' <summary>
    ''' Mole-fraction weighted sum of the TC constants, minus the same correction e when H2S or CO2
    ''' is nonzero. PseudoPc calls this twice and relies on the value it returns already being
    ''' corrected.
    ''' </summary>
    Public Function PseudoTc(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        Dim PseudoTcIncorr As Double
        PseudoTc = (((C1 / 100) * C1TC) + ((C2 / 100) * C2TC) + ((C3 / 100) * C3TC) + ((nC4 / 100) * NC4TC) + ((iC4 / 100) * IC4TC) + ((nC5 / 100) * NC5TC) + ((iC5 / 100) * IC5TC) + ((C6 / 100) * C6TC) + ((C7 / 100) * C7TC) + ((H2S / 100) * H2STC) + ((CO2 / 100) * C02TC) + ((N2 / 100) * N2TC))

        If H2S <> 0 Or (CO2 <> 0) Then
            PseudoTcIncorr = ((120 * ((((CO2 / 100) + (H2S / 100)) ^ 0.9) - (((CO2 / 100) + (H2S / 100)) ^ 1.6))) + (15 * (((H2S / 100) ^ 0.5) - ((H2S / 100) ^ 4))))
            PseudoTc = PseudoTc - PseudoTcIncorr

        End If
    End Function
    ''' <summary>
    ''' Weighted mean of molecular weights. Iso and normal C4 and C5 are added first and share one
    ''' MW, so 3 nC4 plus 2 iC4 contributes 0.05 * C4MW.
    ''' </summary>
    Public Function PseudoMw(ByVal C1, ByVal C2, ByVal C3, ByVal nC4, ByVal iC4, ByVal nC5, ByVal iC5, ByVal C6, ByVal C7, ByVal H2S, ByVal CO2, ByVal N2)
        PseudoMw = ((((C1 / 100) * C1MW) + ((C2 / 100) * C2MW) + ((C3 / 100) * C3MW) + (((nC4 + iC4) / 100) * C4MW) + (((nC5 + iC5) / 100) * C5MW) + ((C6 / 100) * C6MW) + ((C7 / 100) * C7MW) + ((H2S / 100) * H2SMW) + ((CO2 / 100) * C02MW) + ((N2 / 100) * N2MW)))
    End Function
    ''' <summary>
    ''' Pressure over pseudo-critical pressure. The caller passes psi. btnCalculate_Click stops on a
    ''' zero total before it gets here.
    ''' </summary>
    Public Function PseudoPr(ByVal ResP, ByVal PseudoPc)
        PseudoPr = ResP / PseudoPc
    End Function
    Public Function PseudoTr(ByVal ResT As Double, ByVal PseudoTc As Double)
        ' Adds 460 to deg F to get an absolute scale. Example: 200 deg F with a pseudo Tc of 400
        ' gives 660 / 400 = 1.65.
        PseudoTr = (ResT + 460) / PseudoTc
    End Function
    ''' <summary>
    ''' Solves for Dr by Newton's method, with X = 1/PseudoTr. Fdr is the function of Dr and Fddr is
    ''' its derivative in Dr. It starts at Dr = 0.001 and runs a fixed 50 steps with no convergence
    ''' test.
    ''' </summary>
    Public Function Zfactor(ByVal PseudoPr As Double, ByVal PseudoTr As Double)
        Dim X, Dr, Fdr, Fddr As Double
        Dr = 0.001
        ' Example: a PseudoTr of 1.5 gives X = 0.6667.
        X = 1 / PseudoTr
        For i = 1 To 50
            Fdr = -0.06125 * PseudoPr * X * Math.Exp(-1.2 * (1 - X) ^ 2) + (Dr + (Dr ^ 2) + (Dr ^ 3) - (Dr ^ 4)) / (1 - Dr) ^ 3 - (14.76 * X - 9.76 * X ^ 2 + 4.58 * X ^ 3) * Dr ^ 2 + (90.7 * X - 242.2 * X ^ 2 + 42.4 * X ^ 3) * Dr ^ (2.18 + 2.82 * X)
            Fddr = (1 + 4 * Dr + 4 * (Dr ^ 2) - 4 * (Dr ^ 3) + (Dr ^ 4)) / (1 - Dr) ^ 4 - (29.52 * X - 19.52 * X ^ 2 + 9.16 * X ^ 3) * Dr + (2.18 + 2.82 * X) * (90.7 * X - 242.2 * X ^ 2 + 42.4 * X ^ 3) * Dr ^ (1.18 + 2.82 * X)
            ' Each step moves Dr by Fdr/Fddr.
            Dr = (Dr) - (Fdr / Fddr)
        Next i
        ' Z is the leading term of Fdr, with its sign flipped, divided by the final Dr.
        Zfactor = (0.06125 * PseudoPr * X * Math.Exp(-1.2 * (1 - X) ^ 2)) / Dr
    End Function
    ''' <summary>
    ''' Pressure over Z times absolute temperature (deg F plus 460), scaled by a fixed constant. The
    ''' caller passes psi and deg F.
    ''' </summary>
    Public Function ExpFactor(ByVal Zfactor, ByVal ResP, ByVal ResT)
        ExpFactor = (35.37415 * ResP) / (Zfactor * (ResT + 460))
    End Function
    ''' <summary>
    ''' Divides the mean molecular weight by a fixed reference constant.
    ''' </summary>
    Public Function GasGravity(ByVal PseudoMw)
        GasGravity = PseudoMw / 28.97
    End Function

    ''' <summary>
    ''' One handler serves all twelve composition boxes, so leaving any of them refreshes the total
    ''' for the whole slot.
    ''' </summary>
    Private Sub txtC_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtC1.Leave, txtC2.Leave, txtC3.Leave, txtC4.Leave, txtC5.Leave, txtC6.Leave, txtC7.Leave, txtCO2.Leave, txtH2S.Leave, txtiC4.Leave, txtiC5.Leave, txtN2.Leave
        Sum_Mole(PVTSelect)
    End Sub

    ''' <summary>
    ''' Stores the text of all twelve boxes in slot n before summing, so the arrays follow the boxes
    ''' even without pressing Calculate. Val turns blank or non-numeric text into 0.
    ''' </summary>
    Private Sub Sum_Mole(ByVal n)

        COne(n) = Val(txtC1.Text)
        C2(n) = Val(txtC2.Text)
        C3(n) = Val(txtC3.Text)
        C4(n) = Val(txtC4.Text)
        iC4(n) = Val(txtiC4.Text)
        C5(n) = Val(txtC5.Text)
        iC5(n) = Val(txtiC5.Text)
        C6(n) = Val(txtC6.Text)
        C7(n) = Val(txtC7.Text)
        N2(n) = Val(txtN2.Text)
        H2S(n) = Val(txtH2S.Text)
        CO2(n) = Val(txtCO2.Text)
        SumMole = COne(n) + C2(n) + C3(n) + C4(n) + iC4(n) + C5(n) + iC5(n) + C6(n) + C7(n) + N2(n) + H2S(n) + CO2(n)
        RemainMole = 100 - SumMole
        ' A negative remainder means the entries add up to more than 100.
        lblTotalMole.Text = Format(SumMole)
        lblRemainder.Text = Format(RemainMole)
    End Sub
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim txtMsg, txtTitle As String
        Dim pspc, pstc, psmw As Double
        Dim n As Integer = PVTSelect
        ' Reads the boxes again so the calculation never depends on a Leave event having run.
        COne(n) = Val(txtC1.Text)
        C2(n) = Val(txtC2.Text)
        C3(n) = Val(txtC3.Text)
        C4(n) = Val(txtC4.Text)
        iC4(n) = Val(txtiC4.Text)
        C5(n) = Val(txtC5.Text)
        iC5(n) = Val(txtiC5.Text)
        C6(n) = Val(txtC6.Text)
        C7(n) = Val(txtC7.Text)
        N2(n) = Val(txtN2.Text)
        H2S(n) = Val(txtH2S.Text)
        CO2(n) = Val(txtCO2.Text)
        SumMole = COne(n) + C2(n) + C3(n) + C4(n) + iC4(n) + C5(n) + iC5(n) + C6(n) + C7(n) + N2(n) + H2S(n) + CO2(n)
        RemainMole = 100 - SumMole
        lblTotalMole.Text = Format(SumMole)
        lblRemainder.Text = Format(RemainMole)
        ' A zero total stops here. This keeps zero out of the divisions by SumMole below and out
        ' of the later division by PseudoPc.
        If SumMole = 0 Then
            txtMsg = "No Composition Mole Percent Input !"
            txtTitle = "No Composition Input"
            MsgBox(txtMsg, MsgBoxStyle.Critical, txtTitle)
            Exit Sub
        ElseIf SumMole <> 100 Then
            txtMsg = "The Total Mole Percent does not = 100% " & vbCrLf & "Would you like the remainder to be apportioned to existing Mole Percent Input ? "
            txtTitle = "Round Off Total Moles to 100 Percent"
            Dim response = MsgBox(txtMsg, MsgBoxStyle.YesNo, txtTitle)
            If response = MsgBoxResult.Yes Then

                ' Each value c becomes c + R*c/S = c*100/S, so the new total is 100 and zero
                ' entries stay zero. Example: a total of 90 with C1 = 45 gives 45 + 10*0.5 = 50.
                COne(n) = COne(n) + (RemainMole * (COne(n) / SumMole))
                C2(n) = C2(n) + (RemainMole * (C2(n) / SumMole))
                C3(n) = C3(n) + (RemainMole * (C3(n) / SumMole))
                C4(n) = C4(n) + (RemainMole * (C4(n) / SumMole))
                iC4(n) = iC4(n) + (RemainMole * (iC4(n) / SumMole))
                C5(n) = C5(n) + (RemainMole * (C5(n) / SumMole))
                iC5(n) = iC5(n) + (RemainMole * (iC5(n) / SumMole))
                C6(n) = C6(n) + (RemainMole * (C6(n) / SumMole))
                C7(n) = C7(n) + (RemainMole * (C7(n) / SumMole))
                N2(n) = N2(n) + (RemainMole * (N2(n) / SumMole))
                H2S(n) = H2S(n) + (RemainMole * (H2S(n) / SumMole))
                CO2(n) = CO2(n) + (RemainMole * (CO2(n) / SumMole))
                SumMole = COne(n) + C2(n) + C3(n) + C4(n) + iC4(n) + C5(n) + iC5(n) + C6(n) + C7(n) + N2(n) + H2S(n) + CO2(n)
                RemainMole = 100 - SumMole
                ' Writes the scaled values back so the boxes and the arrays agree. They are shown
                ' with a decimal point, which Val reads back.
                txtC1.Text = COne(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC2.Text = C2(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC3.Text = C3(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC4.Text = C4(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtiC4.Text = iC4(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC5.Text = C5(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtiC5.Text = iC5(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC6.Text = C6(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtC7.Text = C7(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtN2.Text = N2(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtH2S.Text = H2S(n).ToString(Globalization.CultureInfo.InvariantCulture)
                txtCO2.Text = CO2(n).ToString(Globalization.CultureInfo.InvariantCulture)
                lblTotalMole.Text = Format(SumMole)
                lblRemainder.Text = Format(RemainMole)
            ElseIf response = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        ' Only an exactly empty box is refused; any other text goes through Val. The pressure for
        ' slot n is kept in column 2 of PressurePVT.
        If txtPressure.Text = "" Then
            txtMsg = "Please input Reservoir Pressure"
            txtTitle = "No Pressure Input"
            MsgBox(txtMsg, MsgBoxStyle.Critical, txtTitle)
            Exit Sub
        ElseIf lstPressure.SelectedIndex = 0 Then
            PressurePVT(n, 2) = Val(txtPressure.Text)
        Else
            ' With bar selected, dividing by psitobar gives psi for the calculation. The value is
            ' multiplied back at the end.
            PressurePVT(n, 2) = Val(txtPressure.Text) * (1 / psitobar)
        End If
        If txtTemperature.Text = "" Then
            txtMsg = "Please input Reservoir Temperature"
            txtTitle = "No Temperature Input"
            MsgBox(txtMsg, MsgBoxStyle.Critical, txtTitle)
            Exit Sub
        ElseIf lstTemperature.SelectedIndex = 0 Then
            TempPVT(n) = Val(txtTemperature.Text)
        Else
            ' Deg C to deg F: 100 gives 212.
            TempPVT(n) = (Val(txtTemperature.Text) * 1.8) + 32
        End If

        ' The three pseudo values are local. Only the derived results are kept in the slot arrays.
        pspc = PseudoPc(COne(n), C2(n), C3(n), C4(n), iC4(n), C5(n), iC5(n), C6(n), C7(n), H2S(n), CO2(n), N2(n))
        pstc = PseudoTc(COne(n), C2(n), C3(n), C4(n), iC4(n), C5(n), iC5(n), C6(n), C7(n), H2S(n), CO2(n), N2(n))
        psmw = PseudoMw(COne(n), C2(n), C3(n), C4(n), iC4(n), C5(n), iC5(n), C6(n), C7(n), H2S(n), CO2(n), N2(n))
        PsPr(n) = PseudoPr(PressurePVT(n, 2), pspc)
        PsTr(n) = PseudoTr(TempPVT(n), pstc)
        Zfact(n) = Zfactor(PsPr(n), PsTr(n))
        GasExp(n) = ExpFactor(Zfact(n), PressurePVT(n, 2), TempPVT(n))
        GasGrav(n) = GasGravity(psmw)
        lblPsPr.Text = Format(PsPr(n), "0.000000")
        lblPsTr.Text = Format(PsTr(n), "0.000000")
        lblZfactor.Text = Format(Zfact(n), "0.000000")
        lblExpfactor.Text = Format(GasExp(n), "0.000000")
        lblGasGravity.Text = Format(GasGrav(n), "0.000000")

        ' Returns the stored pressure and temperature to the selected units. This must come after
        ' the calculation, because PseudoPr, PseudoTr and ExpFactor read the converted values. An
        ' early Exit Sub above, such as on a missing temperature, leaves PressurePVT in psi.
        If Not lstPressure.SelectedIndex = 0 Then
            PressurePVT(n, 2) = PressurePVT(n, 2) * psitobar
        End If
        If Not lstTemperature.SelectedIndex = 0 Then
            TempPVT(n) = (TempPVT(n) - 32) / 1.8
        End If
    End Sub
End Class
