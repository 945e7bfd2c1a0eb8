' Computes VLP curves when the VLP button is pressed. Form inputs are validated and converted to
' one unit system, the MD/TVD/ID table is resampled into calculation points, and a flowing
' temperature and then pressure profile is built for each of a range of liquid rates. All results
' go into shared form-level fields and arrays (WHP, CalcMD, Tfl, Pfl and the n-prefixed property
' grids), which plotting reads afterwards. Temperature must be complete before pressure, because
' every PVT and tubing call at a point reads Tfl. Any rejected input stops the run with
' CalcSuccess False and leaves the IPR tab untouched.
Imports C1.Win.C1FlexGrid
Imports System.Math

Partial Public Class frmQuickVLPIPR
    Inherits Form

    ''' <summary>
    ''' Every text input is handled the same way: empty or unparsable text shows a critical message,
    ''' focuses the control, sets CalcSuccess False and exits. Parsed metric values are scaled so
    ''' both unit modes feed the same numbers to the correlations.
    ''' </summary>
    Private Sub btnCalcVLP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalcVLP.Click

        ' Runs the PVT button's handler first, with the PVT button as sender, so that work is done
        ' before any VLP input is read.
        btnCalcPVT_Click(btnCalcPVT, New EventArgs)

        Dim Title As String = "Please input a value"
        Dim Body As String
        Dim Style As MsgBoxStyle = vbCritical

        ' Set True up front; each early exit below sets it False, so it ends False exactly when
        ' the run stops on a failed check.
        CalcSuccess = True

        'System variables
        If txtWHP.Text <> "" Then
            Dim Temp As Double
            ' Text that TryParse cannot read is rejected in the same way as an empty box.
            If Not Double.TryParse(txtWHP.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Wellhead Pressure"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtWHP)
                CalcSuccess = False
                Exit Sub
            End If
            ' In metric mode the entry is multiplied by 14.5038, e.g. 10 becomes about 145.04;
            ' otherwise it is used unchanged.
            If AppUnits = "Metric" Then
                WHP = Temp * 14.503795425705976
            Else
                WHP = Temp
            End If
        Else
            Body = "Please input a value for Wellhead Pressure"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtWHP)
            CalcSuccess = False
            Exit Sub
        End If

        If txtWatercut.Text <> "" Then
            ' Watercut is stored as typed in both unit modes; the rate split below uses it as a
            ' fraction through (1 - Watercut), so 0.3 leaves 70% oil.
            If Not Double.TryParse(txtWatercut.Text, AllNumberStyles, curC, Watercut) Then
                Body = "Please input a value for Watercut"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtWatercut)
                CalcSuccess = False
                Exit Sub
            End If
        Else
            Body = "Please input a value for Watercut"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtWatercut)
            CalcSuccess = False
            Exit Sub
        End If

        If txtProdGOR.Text <> "" Then
            Dim Temp As Double
            If Not Double.TryParse(txtProdGOR.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Producing GOR"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtProdGOR)
                CalcSuccess = False
                Exit Sub
            End If
            ' Metric GOR is scaled by 35.3147 / 6.2898, about 5.615, so 100 becomes about 561.5.
            If AppUnits = "Metric" Then
                ProdGOR = Temp * 35.3146667214886 / 6.2898104115282
            Else
                ProdGOR = Temp
            End If
        Else
            Body = "Please input a value for Producing GOR"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtProdGOR)
            CalcSuccess = False
            Exit Sub
        End If

        ' Only a strictly positive roughness is accepted; zero is rejected like an empty box.
        If udRoughness.Value > 0 Then
            Roughness = udRoughness.Value
        Else
            Body = "Please input a value for Pipe roughness"
            MsgBox(Body, Style, Title)
            ControlSetFocus(udRoughness)
            CalcSuccess = False
            Exit Sub
        End If

        'Input Variables
        If txtGeoGrad.Text <> "" Then
            Dim Temp As Double
            If Not Double.TryParse(txtGeoGrad.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Geothermal gradient"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtGeoGrad)
                CalcSuccess = False
                Exit Sub
            End If
            ' Metric gradient is divided by 3.2808 and multiplied by 1.8, so 3 becomes about
            ' 1.646; it is applied per 100 depth units further down.
            If AppUnits = "Metric" Then
                GeoGrad = Temp / 3.280839895013123 * 1.8
            Else
                GeoGrad = Temp
            End If
        Else
            Body = "Please input a value for Geothermal gradient"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtGeoGrad)
            CalcSuccess = False
            Exit Sub
        End If

        If txtHeatTrans.Text <> "" Then
            Dim Temp As Double
            If Not Double.TryParse(txtHeatTrans.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Heat Transfer Coefficient"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtHeatTrans)
                CalcSuccess = False
                Exit Sub
            End If
            ' Both branches store the value unchanged, so this coefficient is not converted in
            ' metric mode.
            If AppUnits = "Metric" Then
                HeatTransC = Temp
            Else
                HeatTransC = Temp  'BTU_Per_ft2hF
            End If
        Else
            Body = "Please input a value for Heat Transfer Coefficient"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtHeatTrans)
            CalcSuccess = False
            Exit Sub
        End If

        If txtMinRate.Text <> "" Then
            Dim Temp As Double
            If Not Double.TryParse(txtMinRate.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Minimum Liquid Rate"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtMinRate)
                CalcSuccess = False
                Exit Sub
            End If
            ' Metric rates are multiplied by 6.2898, so 100 becomes about 628.98; MaxRate below
            ' gets the same factor.
            If AppUnits = "Metric" Then
                MinRate = Temp * 6.2898104115282
            Else
                MinRate = Temp
            End If
        Else
            Body = "Please input a value for Minimum Liquid Rate"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtMinRate)
            CalcSuccess = False
            Exit Sub
        End If

        If txtMaxRate.Text <> "" Then
            Dim Temp As Double
            If Not Double.TryParse(txtMaxRate.Text, AllNumberStyles, curC, Temp) Then
                Body = "Please input a value for Maximum Liquid Rate"
                MsgBox(Body, Style, Title)
                ControlSetFocus(txtMaxRate)
                CalcSuccess = False
                Exit Sub
            End If
            If AppUnits = "Metric" Then
                MaxRate = Temp * 6.2898104115282
            Else
                MaxRate = Temp
            End If
        Else
            Body = "Please input a value for Maximum Liquid Rate"
            MsgBox(Body, Style, Title)
            ControlSetFocus(txtMaxRate)
            CalcSuccess = False
            Exit Sub
        End If

        ' The wait cursor is set only after every text check has passed, so only the node-count
        ' exit below has to restore it.
        Me.Cursor = Cursors.WaitCursor

        ' Maps the list choice to the number of rates; with no selection (index -1) LiqPoints
        ' keeps whatever value it already held.
        If lstPoints.SelectedIndex = 0 Then
            LiqPoints = 100
        ElseIf lstPoints.SelectedIndex = 1 Then
            LiqPoints = 75
        ElseIf lstPoints.SelectedIndex = 2 Then
            LiqPoints = 50
        ElseIf lstPoints.SelectedIndex = 3 Then
            LiqPoints = 25
        ElseIf lstPoints.SelectedIndex = 4 Then
            LiqPoints = 10
        End If

        ' The node-count check below runs after this call.
        TabChange_VLP()

        If NoNodePoints <= 0 Then
            Body = "Please input some MD, TVD and ID values"
            MsgBox(Body, Style, Title)
            ControlSetFocus(gridWellInput)
            CalcSuccess = False
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim I As Integer

        ' Grid rows 1 to NoNodePoints hold MD, TVD and ID in columns 0, 1 and 2; in metric mode
        ' depths are multiplied by 3.2808 and ID divided by inchtocm. Depths are rounded to 6
        ' decimals, as are the resampled MDs compared against them.
        If AppUnits = "Metric" Then
            If NoNodePoints > 0 Then
                For I = 1 To NoNodePoints
                    MD(I) = Round(gridWellInput(I, 0) * 3.280839895013123, 6)
                    TVD(I) = Round(gridWellInput(I, 1) * 3.280839895013123, 6)
                    ID(I) = (gridWellInput(I, 2) / inchtocm)
                Next
            End If
        Else
            If NoNodePoints > 0 Then
                For I = 1 To NoNodePoints
                    MD(I) = Round(gridWellInput(I, 0), 6)
                    TVD(I) = Round(gridWellInput(I, 1), 6)
                    ID(I) = (gridWellInput(I, 2))
                Next
            End If
        End If

        Dim J As Integer
        ' K is the target spacing between calculation points along MD.
        Dim K As Double = MDIncrement

        ' Fixed capacity of 50000 slots; the arrays are trimmed to NumCalcPoints once resampling
        ' is done.
        ReDim CalcMD(50000)
        ReDim CalcTVD(50000)
        ReDim CalcID(50000)

        CalcMD(1) = MD(1)
        CalcTVD(1) = TVD(1)
        CalcID(1) = ID(1)
        J = 1

        ' Between stations, points are added every K until another step would reach or pass the
        ' next station, and the station itself is then added. With MD 0 and 250 and K 100 the
        ' points are 0, 100, 200, 250. Intermediate points take the ID of the station above (I -
        ' 1); station points take their own ID.
        For I = 2 To NoNodePoints
            ' A step that would overshoot adds the station directly, so a gap shorter than K gives
            ' one short segment; a station with the same MD as the last point adds a zero-length
            ' segment.
            If CalcMD(J) + K > MD(I) Then
                J += 1
                CalcMD(J) = Round(MD(I), 6)
                CalcID(J) = ID(I)
            ElseIf CalcMD(J) + K < MD(I) Then
                Do While CalcMD(J) + K < MD(I)
                    J += 1
                    CalcMD(J) = Round(CalcMD(J - 1) + K, 6)
                    CalcID(J) = ID(I - 1)
                Loop
                J += 1
                CalcMD(J) = Round(MD(I), 6)
                CalcID(J) = ID(I)
            ElseIf CalcMD(J) + K = MD(I) Then
                J += 1
                CalcMD(J) = Round(MD(I), 6)
                CalcID(J) = ID(I)
            End If
        Next
        NumCalcPoints = J

        Dim DY As Double = 0

        ' CalcTVD(J) is filled by RATINT from the MD/TVD table at CalcMD(J); when DY comes back as
        ' -999, it is replaced by the TVD of a station with the same MD, if there is one.
        For J = 1 To NumCalcPoints
            Call RATINT(MD, TVD, NoNodePoints, CalcMD(J), CalcTVD(J), DY)
            If DY = -999 Then
                For I = 1 To NoNodePoints
                    If CalcMD(J) = MD(I) Then
                        CalcTVD(J) = TVD(I)
                    End If
                Next
            End If
        Next

        ' Trims the 50000-slot arrays to the used length, keeping their values.
        ReDim Preserve CalcMD(NumCalcPoints)
        ReDim Preserve CalcTVD(NumCalcPoints)
        ReDim Preserve CalcID(NumCalcPoints)

        ReDim MDSegment(NumCalcPoints)
        ReDim TotMDSegment(NumCalcPoints)
        ReDim TVDSegment(NumCalcPoints)
        ReDim Inclination(NumCalcPoints)
        ReDim EarthT(NumCalcPoints)

        For J = 2 To NumCalcPoints
            MDSegment(J) = Round((CalcMD(J) - CalcMD(J - 1)), 6)
            TVDSegment(J) = Round((CalcTVD(J) - CalcTVD(J - 1)), 6)
            ' Inclination in degrees from acos(dTVD / dMD): dMD 100 with dTVD 50 gives 60, and a
            ' vertical segment gives 0.
            Inclination(J) = Acos(TVDSegment(J) / MDSegment(J)) * 180 / PI
            ' Tiny angles are snapped to vertical.
            If Inclination(J) < 0.0001 Then Inclination(J) = 0
            ' A zero-length segment gives 0/0, which is NaN and is treated as vertical.
            If Double.IsNaN(Inclination(J)) Then Inclination(J) = 0
            TotMDSegment(J) = TotMDSegment(J - 1) + MDSegment(J)
        Next

        ' Earth temperature is anchored at ResTi at the deepest point and stepped upward, falling
        ' by GeoGrad per 100 TVD units: ResTi 200, GeoGrad 1.5 and a 100-unit step give 198.5.
        EarthT(NumCalcPoints) = ResTi
        ' Point 1 has no segment above it, so it borrows point 2's lengths; the temperature march
        ' below reaches J = 1 and reads MDSegment(1), while Inclination(1) stays 0.
        TVDSegment(1) = TVDSegment(2)
        MDSegment(1) = MDSegment(2)

        For I = NumCalcPoints - 1 To 1 Step -1
            EarthT(I) = EarthT(I + 1) - GeoGrad * TVDSegment(I + 1) / 100
        Next

        ReDim OilRate(LiqPoints)
        ReDim WaterRate(LiqPoints)
        ReDim LiquidRate(LiqPoints)
        ReDim GasRate(LiqPoints)
        ReDim MassRate(LiqPoints)
        ReDim SpecHeatL(LiqPoints)
        ReDim CorrFact(LiqPoints)

        ReDim ACoeff(LiqPoints, NumCalcPoints)
        ReDim Tfl(LiqPoints, NumCalcPoints)

        Dim MixOilGrav, MixLiqDensity, MixCp, aTotal As Double

        ' Watercut-weighted blend: OilGravity 0.85, WaterGravity 1.0 and Watercut 0.3 give 0.895.
        MixOilGrav = (OilGravity * (1 - Watercut)) + (WaterGravity * Watercut)
        MixLiqDensity = MixOilGrav * 62.386
        MixCp = Cpl(Watercut)
        ' Computed once and passed unchanged to every AFact call, for all rates and points.
        aTotal = (MixCp / HeatTransC) * 3600

        For I = 1 To LiqPoints
            ' Rates are spaced evenly from MinRate to MaxRate inclusive: 100 to 1000 with 10
            ' points gives 100, 200, ... 1000. The list choices give at least 10 points, so
            ' LiqPoints - 1 is not zero for them.
            LiquidRate(I) = MinRate + ((MaxRate - MinRate) / (LiqPoints - 1) * (I - 1))
            OilRate(I) = LiquidRate(I) * (1 - Watercut)
            WaterRate(I) = LiquidRate(I) - OilRate(I)
            ' Gas comes from oil only, through ProdGOR: 700 oil at ProdGOR 500 gives 350000.
            GasRate(I) = OilRate(I) * ProdGOR
            MassRate(I) = wt(OilRate(I), WaterRate(I), GasRate(I), OilGravity, WaterGravity, GasGravity)

            'Temperature Calcs
            Tfl(I, NumCalcPoints) = ResTi

            ' Flowing temperature is marched from the bottom point (ResTi) up to the top, each
            ' point from the one below, with GeoGrad divided by 100 to give a per-unit gradient;
            ' CalcID(J) / 2 is passed as the first AFact argument.
            For J = NumCalcPoints - 1 To 1 Step -1
                ACoeff(I, J) = AFact(CalcID(J) / 2, MassRate(I), MixLiqDensity, APIGravity, GasGravity, aTotal)
                Tfl(I, J) = Tflow(Tfl(I, J + 1), MDSegment(J), Inclination(J), ACoeff(I, J), (GeoGrad / 100))
            Next
        Next

        ReDim ResArea(NumCalcPoints)

        ReDim Pfl(LiqPoints, NumCalcPoints)
        ReDim nZfactor(LiqPoints, NumCalcPoints)
        ReDim nBg(LiqPoints, NumCalcPoints)
        ReDim nDensg(LiqPoints, NumCalcPoints)
        ReDim nUg(LiqPoints, NumCalcPoints)

        ReDim nPb(LiqPoints, NumCalcPoints)
        ReDim nCob(LiqPoints, NumCalcPoints)
        ReDim nBob(LiqPoints, NumCalcPoints)
        ReDim nUob(LiqPoints, NumCalcPoints)
        ReDim nRhob(LiqPoints, NumCalcPoints)

        ReDim nRsp(LiqPoints, NumCalcPoints)
        ReDim nCop(LiqPoints, NumCalcPoints)
        ReDim nBop(LiqPoints, NumCalcPoints)
        ReDim nUop(LiqPoints, NumCalcPoints)
        ReDim nRhop(LiqPoints, NumCalcPoints)

        ReDim nSTop(LiqPoints, NumCalcPoints)    'Interfacial Surf Tension
        ReDim nRswb(LiqPoints, NumCalcPoints)
        ReDim nCwb(LiqPoints, NumCalcPoints)
        ReDim nBwb(LiqPoints, NumCalcPoints)

        ReDim nRswp(LiqPoints, NumCalcPoints)
        ReDim nCwp(LiqPoints, NumCalcPoints)
        ReDim nBwp(LiqPoints, NumCalcPoints)
        ReDim nUwp(LiqPoints, NumCalcPoints)
        ReDim nRhwp(LiqPoints, NumCalcPoints)

        ReDim nSTwp(LiqPoints, NumCalcPoints)    'Interfacial Surf Tension

        Dim Complete As Boolean = False
        ' Caps the passes per calculation point at 500.
        Dim Max As Object = 500
        Dim LioT As Double
        Dim hlvT, VelTr, Gradient As Decimal

        For I = 1 To LiqPoints
            ' Pressure runs the opposite way to temperature: it starts at WHP at the top point and
            ' is marched down, each point seeded from the one above.
            Pfl(I, 1) = WHP
            For J = 2 To NumCalcPoints
                ' PI times ID squared over 4, divided by 144: ID 12 gives about 0.785.
                ResArea(J) = PI * (CalcID(J) ^ 2) / 4 / 144

                LioT = 0.433 * MixOilGrav

                ' Initial guess: pressure above plus 0.433 times MixOilGrav per vertical unit;
                ' MixOilGrav 0.895 over a 100-unit vertical step adds about 38.75.
                Pfl(I, J) = Pfl(I, J - 1) + (LioT * MDSegment(J) * Cos(Inclination(J) * PI / 180))

                Complete = False
                ' VB reruns this initializer on every pass of the J loop, so the count restarts at
                ' 1 for each point.
                Dim COV As Integer = 1

                ' Each pass re-evaluates gas, oil and water properties at the current Pfl(I, J)
                ' and Tfl(I, J), then passes them with the pressure above to Pcalc_HagedornBrown2,
                ' which also takes Pfl(I, J) and Complete as arguments.
                Do
                    'Call function to calculate compute gas Z factor
                    nZfactor(I, J) = Zfactor(PseudoPr(Pfl(I, J), PseudoPc1(GasGravity, N2, H2S, CO2)), PseudoTr(Tfl(I, J), PseudoTc1(GasGravity, N2, H2S, CO2)))

                    'Call function to calculate compute gas Bg
                    nBg(I, J) = Bg(nZfactor(I, J), Pfl(I, J), Tfl(I, J))

                    'Call function to calculate match Gas density
                    nDensg(I, J) = GasDensity(GasGravity, Pfl(I, J), Tfl(I, J), nZfactor(I, J))

                    'Call function to calculate compute gas viscosity
                    nUg(I, J) = GasViscosity(GasGravity, nZfactor(I, J), Pfl(I, J), Tfl(I, J))

                    'Saturated Case
                    nPb(I, J) = PbCalc(APIGravity, GasGravity, Tfl(I, J), GOR, PbCorrelation)
                    ' Bubble-point properties use GOR, not ProdGOR, and pass nPb for both pressure
                    ' arguments.
                    nCob(I, J) = CoCalc(APIGravity, GasGravity, nPb(I, J), nPb(I, J), Tfl(I, J), GOR, CoCorrelation)
                    nBob(I, J) = BoCalc(APIGravity, GasGravity, nPb(I, J), Tfl(I, J), nPb(I, J), GOR, BoCorrelation)
                    nUob(I, J) = MuoCalc(APIGravity, GasGravity, nPb(I, J), Tfl(I, J), nPb(I, J), GOR, UoCorrelation)
                    nRhob(I, J) = OilDensity(APIGravity, GasGravity, GOR, nBob(I, J))

                    'Undersaturated Case
                    If Pfl(I, J) >= nPb(I, J) Then
                        ' At or above the bubble point all of GOR is taken as dissolved; below it
                        ' Rs comes from GORCalc at the current pressure.
                        nRsp(I, J) = GOR
                    Else
                        nRsp(I, J) = GORCalc(APIGravity, GasGravity, Tfl(I, J), Pfl(I, J), PbCorrelation)
                    End If

                    nCop(I, J) = CoCalc(APIGravity, GasGravity, nPb(I, J), Pfl(I, J), Tfl(I, J), nRsp(I, J), CoCorrelation)
                    nBop(I, J) = BoCalc(APIGravity, GasGravity, Pfl(I, J), Tfl(I, J), nPb(I, J), nRsp(I, J), BoCorrelation)
                    nUop(I, J) = MuoCalc(APIGravity, GasGravity, Pfl(I, J), Tfl(I, J), nPb(I, J), nRsp(I, J), UoCorrelation)

                    ' At or above Pb, density is adjusted from the bubble-point value with nCop;
                    ' below Pb it is recomputed from the current Rs and Bo.
                    If Pfl(I, J) >= nPb(I, J) Then
                        nRhop(I, J) = OilDensityUndersat(nRhob(I, J), nCop(I, J), nPb(I, J), Pfl(I, J))
                    Else
                        nRhop(I, J) = OilDensity(APIGravity, GasGravity, nRsp(I, J), nBop(I, J))
                    End If

                    'Compute STo
                    nSTop(I, J) = OilSurfTens(Pfl(I, J), Tfl(I, J), APIGravity)

                    'Water Correlations
                    'At Pb
                    nRswb(I, J) = GWRCalc(nPb(I, J), Tfl(I, J), Salinity)
                    ' Water properties are evaluated twice with Salinity: here at Pb, and below at
                    ' the current pressure.
                    nCwb(I, J) = CwCalc(nPb(I, J), Tfl(I, J), Salinity)
                    nBwb(I, J) = BwCalc(nPb(I, J), Tfl(I, J), Salinity)

                    'At P
                    nRswp(I, J) = GWRCalc(Pfl(I, J), Tfl(I, J), Salinity)
                    nCwp(I, J) = CwCalc(Pfl(I, J), Tfl(I, J), Salinity)
                    nBwp(I, J) = BwCalc(Pfl(I, J), Tfl(I, J), Salinity)
                    nUwp(I, J) = MuwCalc(Pfl(I, J), Tfl(I, J), Salinity)
                    nRhwp(I, J) = RhowCalc(Salinity, nBwp(I, J))

                    'Compute STw
                    nSTwp(I, J) = WatSurfTens(Pfl(I, J), Tfl(I, J))

                    'Call the tubing pressure calcs
                    Call Pcalc_HagedornBrown2(OilRate(I), WaterRate(I), Watercut, ProdGOR, nRsp(I, J), nRswp(I, J), _
                    nBop(I, J), nBwp(I, J), nBg(I, J), nUop(I, J), nUwp(I, J), nUg(I, J), nRhop(I, J), _
                    nRhwp(I, J), nDensg(I, J), nSTop(I, J), nSTwp(I, J), MDSegment(J), Inclination(J), _
                    CalcID(J), Pfl(I, J - 1), Pfl(I, J), Complete, VelTr, hlvT, Gradient)

                    ' The 500th pass forces Complete True, so the loop ends whatever
                    ' Pcalc_HagedornBrown2 does with Complete.
                    If COV = Max Then
                        Complete = True
                    Else
                        COV += 1
                    End If

                Loop Until Complete = True
            Next

        Next

        ' Runs only after every rate and point is done, passing the selected chart index to
        ' Series_AddXYVLP.
        Series_AddXYVLP(cboVLPChart.SelectedIndex)

        ' The IPR tab is enabled only when a run gets this far.
        TabPageIPR.Enabled = True
        Me.Cursor = Cursors.Default
        MsgBox("VLP Calculations completed successfully." & vbNewLine & _
               "Please proceed to Inflow Performance Data Input.", vbInformation, "VLP Calculations")

    End Sub

End Class
