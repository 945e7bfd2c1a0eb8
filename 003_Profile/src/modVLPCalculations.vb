''' <summary>
''' Holds one routine for a single pressure/depth step of a vertical flowing well. It evaluates
''' fluid properties at the step midpoint and derives liquid and gas volumetric and mass rates,
''' densities, mixture velocity and a gas velocity number. From these it labels a flow regime and
''' iterates a bubble rise velocity to convergence. It then computes a friction factor and a liquid
''' distribution term. Z factor, surface tension and interpolation come from Shared_Variables, and
''' every result is kept in local variables.
''' </summary>
Module modVLPCalculations

    Sub Orkiszewski(ByVal Pressure, ByVal Depth, ByVal DeltaP, ByVal DeltaD, ByVal Tbar, _
    ByVal wqo, ByVal wRp, ByVal wRs, ByVal wBo, ByVal wMuo, ByVal wPpc, ByVal wTpc, ByVal wDiam, ByVal OilGrav, ByVal GasGrav)

        Dim cA, cB, cC, cD, cE, cF, cG, cH As Double
        Dim riseCoef, concf, dy As Double
        Dim UbLow, UbHigh, UbPrev, Ub As Double
        Dim Pavg, Davg, Tpr, Ppr, Zft As Double
        Dim Ql, Qg, Qt, wl, wg, wt, RhoL, RhoG, Vm, Sigma, Ngv As Double
        Dim L1, L2, L3 As Double
        Dim nstar, nuv, fret, Vsl As Double
        Dim flg As String
        Dim J As Integer

        ' Flow area is π/4 times diameter squared; Vm, Ngv and the fret bound all divide by or
        ' scale with it.
        Dim Area As Double = 0.7853981633974483 * wDiam ^ 2

        ' Properties are taken at the midpoint of the step, so Pavg and Davg sit half a step back
        ' from Pressure and Depth.
        Pavg = Pressure - DeltaP / 2
        Davg = Depth - DeltaD / 2

        ' Tbar is shifted by 460 before reduction, and the same shifted value is used in the
        ' gas-rate formula below.
        Tpr = (Tbar + 460) / wTpc
        Ppr = Pavg / wPpc

        Zft = Shared_Variables.Zfactor(Ppr, Tpr)

        Ql = 0.0000649 * wqo * wBo
        ' Only free gas (wRp minus wRs) counts. Pavg sits in the denominator, so a zero midpoint
        ' pressure divides by zero.
        Qg = 3.27E-07 * Zft * wqo * (wRp - wRs) * (Tbar + 460) / Pavg
        Qt = Ql + Qg

        wl = wqo * (0.00405 * OilGrav + 8.85E-07 * GasGrav * wRs)
        wg = 8.85E-07 * wqo * GasGrav * (wRp - wRs)
        wt = wl + wg

        ' Each density is mass rate over volumetric rate. With no free gas, Qg and wg are zero,
        ' and RhoG and the Qg ratios below are undefined.
        RhoL = wl / Ql
        RhoG = wg / Qg

        Vm = Qt / Area

        ' Oil surface tension in dyn/cm, from the API gravity of OilGrav, times 0.0022046 gives
        ' lbm/s². With g = 32.174 ft/s², the fourth root makes the gas velocity number
        ' dimensionless, 1.938 Vsg (RhoL / dyn/cm)^0.25 in field units.
        Sigma = Shared_Variables.OilSurfTens(Pavg, Tbar, 141.5 / OilGrav - 131.5) * 0.0022046
        Ngv = Qg * (RhoL / (32.174 * Sigma)) ^ 0.25 / Area

        ' Example: Vm = 2 and wDiam = 0.2 give 1.071 − 0.2218·4/0.2 = −3.365, which the next check
        ' raises to the floor of 0.13.
        L1 = 1.071 - 0.2218 * Vm ^ 2 / wDiam

        If L1 < 0.13 Then
            L1 = 0.13
        End If

        L2 = 50 + 36 * Ngv * Ql / Qg
        L3 = 75 + 84 * (Ngv * Ql / Qg) ^ 0.75

        ' Branches are checked in order. If none matches, for example when Ngv equals L2 or L3
        ' exactly, flg keeps no value.
        If Qg / Qt < L1 Then
            flg = "Bubble"
        ElseIf Qg / Qt < L2 And Ngv < L2 Then
            flg = "Slug"
        ElseIf L2 < Ngv And Ngv < L3 Then
            flg = "Transition"
        ElseIf Ngv > L3 Then
            flg = "Mist"
        End If

        ' Arrays run from 0 to 5, but only indices 1 to 5 are filled and passed to RATINT.
        Dim fstar(5) As Double
        Dim func(5) As Double

        ' Ub is bracketed between 0 and Ngv and starts at 1.75. Each pass recomputes nstar from
        ' the current Ub.
        UbHigh = Ngv
        UbLow = 0
        Ub = 1.75

        Do
            UbPrev = Ub
            nstar = 1488 * Ub * wDiam * RhoL / wMuo
            nuv = 1488 * Vm * wDiam * RhoL / wMuo

            ' Above 6000, closed forms are used for three nstar bands split at 3000 and 8000. The
            ' middle band then adds a viscosity term under the square root.
            If nuv > 6000 Then
                If nstar <= 3000 Then
                    Ub = (0.546 + 0.00000874 * nuv) * Math.Sqrt(32.174 * wDiam)
                ElseIf nstar >= 8000 Then
                    Ub = (0.35 + 0.00000874 * nuv) * Math.Sqrt(32.174 * wDiam)
                Else
                    Ub = (0.251 + 0.00000874 * nuv) * Math.Sqrt(32.174 * wDiam)
                    Ub = 0.5 * Ub + Math.Sqrt(Ub ^ 2 + 13.59 * wMuo / (RhoL * Math.Sqrt(wDiam)))
                End If
            Else
                cA = -7.0222E-07
                cB = 0.050819712
                cC = -0.00985514
                cD = 0.040579476
                cE = -0.02053731
                cF = 0.004291806
                cG = -0.00041937
                cH = 1.58768E-05
                ' This rise coefficient is a polynomial in half-powers of nstar. It is applied in
                ' every low-nuv band.
                riseCoef = cA + cB * nstar ^ 0.5 + cC * nstar + cD * nstar ^ 1.5 + cE * nstar ^ 2 + _
                      cF * nstar ^ 2.5 + cG * nstar ^ 3 + cH * nstar ^ 3.5

                ' The nstar ≤ 3000 and ≥ 8000 bands each use one polynomial in nuv. Between them,
                ' five such curves are evaluated and interpolated at nstar.
                If nstar <= 3000 Then
                    cA = 0.999944583
                    cB = 0.000299208
                    cC = -1.6602E-07
                    cD = 1.27808E-10
                    cE = -4.7973E-14
                    cF = 6.33166E-18
                    concf = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5
                ElseIf nstar >= 8000 Then
                    cA = 0.999998174
                    cB = 1.72212E-05
                    cC = 1.73605E-08
                    cD = -1.0201E-11
                    cE = 2.9558E-15
                    cF = -4.1925E-19
                    cG = 2.30444E-23
                    concf = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5 + _
                            cG * nuv ^ 6
                Else
                    cA = 0.999944583
                    cB = 0.000299208
                    cC = -1.6602E-07
                    cD = 1.27808E-10
                    cE = -4.7973E-14
                    cF = 6.33166E-18
                    ' The five band curves are tabulated at nstar 3000, 4000, 5000, 6000 and 8000.
                    ' The outer two reuse the edge-band coefficients.
                    fstar(1) = 3000
                    func(1) = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5

                    cA = 0.99999487
                    cB = 5.62873E-05
                    cC = 4.87895E-08
                    cD = -2.9337E-11
                    cE = 5.73734E-15
                    cF = 7.11944E-19
                    cG = -3.8957E-22
                    cH = 3.65789E-26
                    fstar(2) = 4000
                    func(2) = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5 + _
                              cG * nuv ^ 6 + cH * nuv ^ 7

                    cA = 1.000006938
                    cB = 5.18678E-05
                    cC = -2.8004E-09
                    cD = 2.61653E-12
                    cE = -8.6135E-16
                    cF = 1.15929E-19
                    cG = -5.4973E-24
                    fstar(3) = 5000
                    func(3) = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5 + _
                              cG * nuv ^ 6

                    cA = 0.999975077
                    cB = 8.9526E-05
                    cC = -1.0881E-07
                    cD = 8.04885E-11
                    cE = -2.6111E-14
                    cF = 3.85479E-18
                    cG = -2.1219E-22
                    fstar(4) = 6000
                    func(4) = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5 + _
                              cG * nuv ^ 6

                    cA = 0.999998174
                    cB = 1.72212E-05
                    cC = 1.73605E-08
                    cD = -1.0201E-11
                    cE = 2.9558E-15
                    cF = -4.1925E-19
                    cG = 2.30444E-23
                    fstar(5) = 8000
                    func(5) = cA + cB * nuv + cC * nuv ^ 2 + cD * nuv ^ 3 + cE * nuv ^ 4 + cF * nuv ^ 5 + _
                              cG * nuv ^ 6

                    ' RATINT interpolates func over fstar at nstar and writes the result into
                    ' concf, with an error estimate in dy.
                    Call Shared_Variables.RATINT(fstar, func, 5, nstar, concf, dy)
                End If
                Ub = riseCoef * concf * Math.Sqrt(32.174 * wDiam)
            End If

            ' If the correlation lowered Ub, it becomes the new upper bound and the next guess is
            ' its midpoint with UbLow. Otherwise it becomes the lower bound and the guess moves
            ' toward UbHigh.
            If UbPrev - Ub > 0 Then
                UbHigh = Ub
                Ub = (Ub + UbLow) / 2
            Else
                UbLow = Ub
                Ub = (Ub + UbHigh) / 2
            End If
            ' Once J passes 5000 a message shows and the loop ends with Ub as it stands.
            If J > 5000 Then MsgBox("Exiting Do Loop")
            If J > 5000 Then Exit Do

            J = J + 1
        Loop Until Math.Abs(UbPrev - Ub) < 0.01

        cE = 0.0006
        ' 0.0006 is divided by wDiam. nuv is the value from the final loop pass.
        cF = 1 / (1.14 - 2 * Math.Log10(cE / wDiam + 21.25 / nuv ^ 0.9)) ^ 2

        ' Below a mixture velocity of 10, the first correlation applies and is floored at
        ' −0.065·Vm, for example −0.13 when Vm = 2.
        If Vm < 10 Then
            fret = 0.0127 * Math.Log10(wMuo + 1) / wDiam ^ 1.415 _
            + 0.284 - 0.167 * Math.Log10(Vm) + 0.113 * Math.Log10(wDiam)
            If fret < -0.065 * Vm Then fret = -0.065 * Vm
        Else
            ' At 10 or above, a second correlation with its own viscosity and diameter terms is
            ' used.
            fret = 0.0274 * Math.Log10(wMuo + 1) / wDiam ^ 1.371 _
       + 0.161 + 0.569 * Math.Log10(wDiam) - Math.Log10(Vm) * _
       (0.01 * Math.Log10(wMuo + 1) / wDiam ^ 1.571 + 0.397 + 0.63 * Math.Log10(wDiam))
            If fret < -Ub * Area / (Qt + Ub * Area) * (1 - Vsl / RhoL) Then

            End If
        End If

    End Sub


End Module
