Imports C1.C1Excel
Imports System.Math

Partial Public Class frmQuickVLPIPR
    Inherits System.Windows.Forms.Form

#Region "Hagedorn and Brown traverse step"

    ''' <summary>
    ''' One Hagedorn and Brown step over a tubing segment of length MDSegment (ft) at Inclination
    ''' (degrees from vertical) and inside diameter ID (inches), with the fluid properties taken at
    ''' the current guess Pout. The liquid is oil and water mixed by their in-situ volumes; the free
    ''' gas is the produced gas less that dissolved in oil and water. Holdup comes from the
    ''' correlation charts (fnCNL, fnHL, fnPSI), no lower than the no-slip holdup, and friction from
    ''' FricFact with a 0.00015 ft roughness. Pout takes the new end pressure, and Complete turns
    ''' True once it moves less than 0.01 psi from the guess; VelTr is the mixture velocity (ft/s),
    ''' hlvT the holdup and Gradient the pressure gradient (psi/ft).
    ''' </summary>
    Private Sub Pcalc_HagedornBrown2(ByVal qo As Double, ByVal qw As Double, ByVal Watercut As Double, ByVal ProdGOR As Double, _
        ByVal Rs As Double, ByVal Rsw As Double, ByVal Bo As Double, ByVal Bw As Double, ByVal GasBg As Double, _
        ByVal Muo As Double, ByVal Muw As Double, ByVal Mug As Double, ByVal Rhoo As Double, ByVal Rhow As Double, ByVal Rhog As Double, _
        ByVal STo As Double, ByVal STw As Double, ByVal MDSegment As Double, ByVal Inclination As Double, ByVal ID As Double, _
        ByVal Pin As Double, ByRef Pout As Double, ByRef Complete As Boolean, ByRef VelTr As Decimal, ByRef hlvT As Decimal, ByRef Gradient As Decimal)

        Dim d As Double = ID / 12
        Dim area As Double = PI * d ^ 2 / 4
        Dim qLiq As Double = qo * Bo + qw * Bw
        Dim fo As Double = If(qLiq > 0, qo * Bo / qLiq, 1 - Watercut)
        Dim freeGas As Double = Max(0, qo * (ProdGOR - Rs) - qw * Rsw)

        Dim vsl As Double = qLiq * 5.615 / 86400 / area
        Dim vsg As Double = freeGas * GasBg / 86400 / area
        Dim vm As Double = vsl + vsg

        Dim rhoL As Double = fo * Rhoo + (1 - fo) * Rhow
        Dim muL As Double = fo * Muo + (1 - fo) * Muw
        Dim sigmaL As Double = Max(1, fo * STo + (1 - fo) * STw)
        Dim pAvg As Double = (Pin + Pout) / 2

        Dim HL As Double = 1
        If vsg > 0 Then
            Dim NLv As Double = 1.938 * vsl * (rhoL / sigmaL) ^ 0.25
            Dim Ngv As Double = 1.938 * vsg * (rhoL / sigmaL) ^ 0.25
            Dim Nd As Double = 120.872 * d * (rhoL / sigmaL) ^ 0.5
            Dim NL As Double = 0.15726 * muL * (1 / (rhoL * sigmaL ^ 3)) ^ 0.25
            Dim CNL As Double = fnCNL(NL)
            Dim holdupGroup As Double = NLv / Ngv ^ 0.575 * (pAvg / 14.7) ^ 0.1 * CNL / Nd
            Dim psiGroup As Double = Ngv * NL ^ 0.38 / Nd ^ 2.14
            HL = fnHL(holdupGroup) * fnPSI(psiGroup)
            If HL > 1 Then HL = 1
            If HL < vsl / vm Then HL = vsl / vm
        End If

        Dim rhoS As Double = rhoL * HL + Rhog * (1 - HL)
        Dim massRate As Double = 86400 * area * (vsl * rhoL + vsg * Rhog)
        Dim f As Double = 0
        If massRate > 0 Then
            Dim NRe As Double = 0.022 * massRate / (d * muL ^ HL * Mug ^ (1 - HL))
            f = FricFact(NRe, 0.00015 / d)
        End If

        Dim dPdz As Double = (rhoS * Cos(Inclination * PI / 180) + f * massRate ^ 2 / (296520000000.0 * d ^ 5 * rhoS)) / 144
        Dim pNew As Double = Pin + dPdz * MDSegment

        Complete = Abs(pNew - Pout) < 0.01
        Pout = pNew
        VelTr = CDec(vm)
        hlvT = CDec(HL)
        Gradient = CDec(dPdz)
    End Sub

#End Region

#Region "IPR back-calculation"

    ''' <summary>
    ''' Fits the chosen inflow model to the rate and BHP test points of gridRateBHP at the
    ''' reservoir pressure: the average PI, the average Vogel Qmax, or Fetkovich's C and n from a
    ''' straight line of log q against log (Pres² − Pwf²). The result goes in the model's boxes.
    ''' </summary>
    Private Sub btnIPRBackCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIPRBackCalculate.Click
        Dim ResPres As Double
        Dim n, count As Integer

        If txtIPRPres.Text = "" Then
            MsgBox("Please input a value for Reservoir Pressure", MsgBoxStyle.Critical, "Please input a value")
            ControlSetFocus(txtIPRPres)
            Exit Sub
        End If
        Double.TryParse(txtIPRPres.Text, AllNumberStyles, curC, ResPres)
        TabChange_RateBHP()

        Dim q As New List(Of Double), pwf As New List(Of Double)
        For n = 1 To RateBHP_Points
            If iRate(n) > 0 And iBHP(n) > 0 And iBHP(n) < ResPres Then
                q.Add(iRate(n))
                pwf.Add(iBHP(n))
            End If
        Next
        count = q.Count
        If count = 0 Or ResPres <= 0 Then
            MsgBox("Please input test rates with BHP below the Reservoir Pressure", MsgBoxStyle.Exclamation, "Cannot Back-calculate IPR")
            Exit Sub
        End If

        If lstPIMethod.SelectedIndex = 0 Then
            Dim sumPI As Double = 0
            For n = 0 To count - 1
                sumPI = sumPI + q(n) / (ResPres - pwf(n))
            Next
            txtConstPI.Text = Format(sumPI / count, "0.0000")
        ElseIf lstPIMethod.SelectedIndex = 1 Then
            Dim sumQmax As Double = 0
            For n = 0 To count - 1
                Dim r As Double = pwf(n) / ResPres
                sumQmax = sumQmax + q(n) / (1 - 0.2 * r - 0.8 * r ^ 2)
            Next
            txtVQmax.Text = Format(sumQmax / count, "0.00")
        ElseIf lstPIMethod.SelectedIndex = 2 Then
            ' Fetkovich's C is used with STB/d and psi, as btnCalcIPR_Click applies it.
            Dim toPsi As Double = If(AppUnits = "Metric", 14.503795425705976, 1)
            Dim toBbl As Double = If(AppUnits = "Metric", 6.2898104115282, 1)
            Dim sx, sy, sxx, sxy As Double
            For n = 0 To count - 1
                Dim x As Double = Log10((ResPres * toPsi) ^ 2 - (pwf(n) * toPsi) ^ 2)
                Dim y As Double = Log10(q(n) * toBbl)
                sx += x : sy += y : sxx += x * x : sxy += x * y
            Next
            Dim slope As Double = 1
            If count > 1 AndAlso count * sxx - sx * sx <> 0 Then slope = (count * sxy - sx * sy) / (count * sxx - sx * sx)
            Dim intercept As Double = (sy - slope * sx) / count
            txtFetn.Text = Format(slope, "0.0000")
            txtFetC.Text = Format(10 ^ intercept, "0.000000E+00")
        End If
    End Sub

#End Region

#Region "Excel report"

    ''' <summary>
    ''' Writes the well, PVT, VLP and IPR results of the last run to a four-sheet workbook the user
    ''' names, in the units on show.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Try
            With sdlgTextFile
                .Title = "Save VLP/IPR Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .OverwritePrompt = False
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor
                    Dim book As New C1XLBook
                    For z As Integer = 1 To 3
                        book.Sheets.Add()
                    Next
                    Dim hdr As New XLStyle(book)
                    hdr.AlignHorz = XLAlignHorzEnum.Center
                    hdr.WordWrap = True
                    hdr.BorderBottom = XLLineStyleEnum.Medium

                    book.Sheets(0).Name = "Well Input"
                    GridToSheet(gridWellInput, book.Sheets(0), hdr)
                    book.Sheets(1).Name = "PVT Calculations"
                    GridToSheet(gridPVTCalculate, book.Sheets(1), hdr)

                    Dim rateF As Double = If(AppUnits = "Metric", 0.15898730400000016, 1)
                    Dim presF As Double = If(AppUnits = "Metric", 0.06894747, 1)
                    Dim rateU As String = If(AppUnits = "Metric", "[sm3/d]", "[stb/d]")
                    Dim presU As String = If(AppUnits = "Metric", "[bar]", "[psia]")

                    Dim vlp As XLSheet = book.Sheets(2)
                    vlp.Name = "VLP"
                    vlp(0, 0).Value = "Liquid Rate " & rateU
                    vlp(0, 1).Value = "Flowing BHP " & presU
                    vlp(0, 0).Style = hdr
                    vlp(0, 1).Style = hdr
                    For i As Integer = 1 To LiqPoints
                        vlp(i, 0).Value = LiquidRate(i) * rateF
                        vlp(i, 1).Value = Pfl(i, NumCalcPoints) * presF
                    Next

                    Dim ipr As XLSheet = book.Sheets(3)
                    ipr.Name = "IPR"
                    ipr(0, 0).Value = "Rate " & rateU
                    ipr(0, 1).Value = "Pwf " & presU
                    ipr(0, 0).Style = hdr
                    ipr(0, 1).Style = hdr
                    For i As Integer = 1 To 20
                        ipr(i, 0).Value = cRate(i) * rateF
                        ipr(i, 1).Value = cPwf(i) * presF
                    Next
                    ipr(22, 0).Value = "Operating Rate " & rateU
                    ipr(22, 1).Value = txtiRate.Text
                    ipr(23, 0).Value = "Operating BHP " & presU
                    ipr(23, 1).Value = txtiBHP.Text
                    For c As Integer = 0 To 1
                        vlp.Columns(c).Width = 2000
                        ipr.Columns(c).Width = 2000
                    Next

                    book.Save(.FileName)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies a grid to a sheet: the captions in row 0, then the cells.
    ''' </summary>
    Private Sub GridToSheet(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal sheet As XLSheet, ByVal hdr As XLStyle)
        For c As Integer = 0 To grid.Cols.Count - 1
            sheet(0, c).Value = Replace(grid.Cols(c).Caption, vbCrLf, " ")
            sheet(0, c).Style = hdr
            sheet.Columns(c).Width = 2000
            For r As Integer = 1 To grid.Rows.Count - 1
                sheet(r, c).Value = grid(r, c)
            Next
        Next
    End Sub

#End Region

End Class
