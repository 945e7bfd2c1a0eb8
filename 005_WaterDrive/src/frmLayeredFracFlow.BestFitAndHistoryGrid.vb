' Fits a three-coefficient water-cut curve to layered Welge results and manages the
' production-history grids. btnBestFit_Click builds fitting points either from layer saturation
' and fwe or from Npd and fws, runs the ALGLIB least-squares fit against fwsfromNpd_function and
' stores the coefficients in LS_Solution. It then samples the fitted curve into the Poly_ arrays
' and passes them to chartWelge_AddXY. On the history side, TabChange_GridHistory reads complete
' rows back from gridHistory and derives cumulatives, day counts, water cut and rates.
' Grid_HistoryCalc needs those derived arrays, so it must run after TabChange_GridHistory.
Imports System.Math
Imports System.Windows.Forms
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid

Partial Class frmLayeredFracFlow
  Inherits System.Windows.Forms.Form
  Implements DocumentInterface

#Region "Variable Structure"

#End Region

  ''' <summary>
  ''' These boxes show the fitted coefficients: txtSwea gets c(0), txtSweb gets c(1) and txtSwec
  ''' gets c(2), each formatted N6 by btnBestFit_Click.
  ''' </summary>
  Public WithEvents txtSwec As DevComponents.DotNetBar.Controls.TextBoxX
  Public WithEvents txtSweb As DevComponents.DotNetBar.Controls.TextBoxX
  Public WithEvents txtSwea As DevComponents.DotNetBar.Controls.TextBoxX

#Region "Result View Tabs Control"

  Private Sub btnBestFit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBestFit.Click
    Dim info As Integer
    Dim x(,) As Double
    Dim y() As Double

    ' Any selection other than index 0 or 1 leaves PolyFitType at its previous value.
    If cboBestFit.SelectedIndex() = 0 Then
      PolyFitType = 1
    ElseIf cboBestFit.SelectedIndex() = 1 Then
      PolyFitType = 2
    End If
    Cursor = Cursors.WaitCursor

    WelgeLayers(NoLayers)
    Grid_Welge(NoLayers)

    ' CalcSuccess is read after WelgeLayers and Grid_Welge have run, so a failed layer calculation
    ' stops the fit before any arrays are rebuilt.
    If CalcSuccess = False Then
      Cursor = Cursors.Default
      Exit Sub
    End If

    checkOrigin = chkOrigon.Checked

    Dim i As Integer

    ' Type 1 fits fwe against normalized saturation (Sw - Swc)/(1 - Swc - Sor), which is 0 at Swc
    ' and 1 at 1 - Sor. It uses layers 1..NoLayers only.
    If PolyFitType = 1 Then
      ReDim x(NoLayers - 1, 0)
      ReDim y(NoLayers - 1)
      For i = 0 To NoLayers - 1
        x(i, 0) = (Sw(i + 1) - AvgSwc) / (1 - AvgSwc - AvgSor)
        y(i) = fwe(i + 1)
      Next

    ElseIf PolyFitType = 2 Then
      ' Including the origin adds the index-0 point (Npd(0), fws(0)), which gives NoLayers + 1
      ' points instead of NoLayers.
      If checkOrigin = True Then
        ReDim x(NoLayers, 0)
        ReDim y(NoLayers)
        For i = 0 To NoLayers
          x(i, 0) = Npd(i)
          y(i) = fws(i)
        Next
      ElseIf checkOrigin = False Then
        ReDim x(NoLayers - 1, 0)
        ReDim y(NoLayers - 1)
        For i = 0 To NoLayers - 1
          x(i, 0) = Npd(i + 1)
          y(i) = fws(i + 1)
        Next
      End If
    End If

    ' Each coefficient starts at 1 and is bounded to [-10, 10] with unit scale. The fourth
    ' argument of lsfitcreatef is the finite-difference step, because the model supplies values
    ' only and no gradient.
    Dim c() As Double = {1, 1, 1}
    Dim epsf As Double = 0
    Dim epsx As Double = 0.00001
    Dim bndl() As Double = {-10, -10, -10}
    Dim bndu() As Double = {10, 10, 10}
    Dim s() As Double = {1, 1, 1}
    Dim lambdav As Double = 0.00001
    Dim state As New XAlglib.lsfitstate
    Dim rep As New XAlglib.lsfitreport

    XAlglib.lsfitcreatef(x, y, c, lambdav, state)
    XAlglib.lsfitsetcond(state, epsf, epsx, info)
    XAlglib.lsfitsetbc(state, bndl, bndu)
    XAlglib.lsfitsetscale(state, s)
    ' Both fit types use the same model form, 1/(1 + c0·(1-x)^c1 / x^c2), with x meaning
    ' normalized Sw for type 1 and Npd for type 2.
    XAlglib.lsfitfit(state, AddressOf fwsfromNpd_function, Nothing, Nothing)
    XAlglib.lsfitresults(state, info, c, rep)

    LS_Solution(0) = c(0)
    LS_Solution(1) = c(1)
    LS_Solution(2) = c(2)

    txtSwea.Text = Format(LS_Solution(0), "N6")
    txtSweb.Text = Format(LS_Solution(1), "N6")
    txtSwec.Text = Format(LS_Solution(2), "N6")

    ReDim Poly_Npd(NumPolyPoints)
    ReDim Poly_fws(NumPolyPoints)
    ReDim Poly_Sw(NumPolyPoints)
    ReDim Poly_fwe(NumPolyPoints)
    ReDim Poly_DeltaSw(NumPolyPoints)
    ReDim Poly_Deltafw(NumPolyPoints)
    ReDim Poly_DeltafwSw(NumPolyPoints)
    ReDim Poly_Wid(NumPolyPoints)
    ReDim Poly_AvgSw(NumPolyPoints)
    ReDim Poly_Avgfw(NumPolyPoints)

    ' Example: with AvgSwc = 0.2, AvgSor = 0.3 and NumPolyPoints = 50, the step is 0.5/50 = 0.01,
    ' so Poly_Sw runs 0.21, 0.22 … 0.70. Its normalized value runs from 0.02 to 1, where (1-1)^c1
    ' = 0 gives fwe = 1.
    If PolyFitType = 1 Then
      Poly_Sw(0) = Sw(0)
      For i = 1 To NumPolyPoints
        Poly_Sw(i) = AvgSwc + ((1 - AvgSor - AvgSwc) * i / NumPolyPoints)
      Next i

      Poly_fwe(0) = fwe(0)
      For i = 1 To NumPolyPoints
        Poly_fwe(i) = (1 + LS_Solution(0) * (((1 - ((Poly_Sw(i) - AvgSwc) / (1 - AvgSwc - AvgSor)))) ^ LS_Solution(1)) / (((Poly_Sw(i) - AvgSwc) / (1 - AvgSwc - AvgSor)) ^ LS_Solution(2))) ^ -1
      Next i

      ' Index 0 is a zero placeholder, and each later entry describes the interval between sample
      ' i-1 and sample i.
      For i = 0 To NumPolyPoints
        If i = 0 Then
          Poly_DeltaSw(i) = 0
          Poly_Deltafw(i) = 0
          Poly_AvgSw(i) = 0
          Poly_Avgfw(i) = 0
        Else
          Poly_DeltaSw(i) = Poly_Sw(i) - Poly_Sw(i - 1)
          Poly_Deltafw(i) = Poly_fwe(i) - Poly_fwe(i - 1)
          Poly_AvgSw(i) = (Poly_Sw(i) + Poly_Sw(i - 1)) / 2
          Poly_Avgfw(i) = (Poly_fwe(i) + Poly_fwe(i - 1)) / 2
        End If
      Next i

      For i = 0 To NumPolyPoints
        If i = 0 Then
          Poly_Wid(i) = 0
          Poly_Npd(i) = 0
          Poly_fws(i) = 0

        Else
          ' Wid is the inverse slope ΔSw/Δfw of the interval. Npd then follows the Welge relation
          ' (Sw_avg - Swc + (1 - fw_avg)·Wid)/(1 - Swc). If two neighbouring samples have equal
          ' fwe, Δfw is 0 and Double division gives Infinity rather than an exception.
          Poly_Wid(i) = 1 / (Poly_Deltafw(i) / Poly_DeltaSw(i))
          Poly_Npd(i) = (Poly_AvgSw(i) - AvgSwc + (1 - Poly_Avgfw(i)) * Poly_Wid(i)) / (1 - AvgSwc)
          ' This converts reservoir to surface water cut with the formation volume factors.
          ' Example: fw = 0.5 with Bw/Bo = 1/1.2 gives 1/(1 + 0.833·1) ≈ 0.545.
          Poly_fws(i) = 1 / (1 + (Bw / Bo) * ((1 / Poly_Avgfw(i)) - 1))
        End If
      Next i

    ElseIf PolyFitType = 2 Then
      ' Type 2 samples Npd evenly from Npd(0) to Npd(NoLayers) and evaluates the fitted model
      ' directly at each point.
      Poly_Npd(0) = Npd(0)
      For i = 1 To NumPolyPoints
        Poly_Npd(i) = Npd(0) + ((Npd(NoLayers) - Npd(0)) * i / NumPolyPoints)
      Next i

      Poly_fws(0) = 0
      For i = 1 To NumPolyPoints
        Poly_fws(i) = (1 + LS_Solution(0) * (((1 - Poly_Npd(i)) ^ LS_Solution(1)) / ((Poly_Npd(i)) ^ LS_Solution(2)))) ^ -1
      Next i
    End If

    ' Polyfit is set only after the Poly_ arrays are filled, and the chart call that follows reads
    ' them.
    Polyfit = True

    chartWelge_AddXY(NoLayers)

    Cursor = Cursors.Default
  End Sub


#End Region

#Region "Curve Fitting Sub Functions"

  Private Sub chartRelPerm_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartRelPerm.AxisScrollBarClicked
    ' Marking the event handled suppresses the chart's default button behaviour, and both axes are
    ' reset together.
    If (e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset) Then
      e.IsHandled = True
      chartRelPerm.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
      chartRelPerm.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
    End If
  End Sub

  Private Sub chartWelge_AxisScrollBarClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartWelge.AxisScrollBarClicked
    If (e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset) Then
      e.IsHandled = True
      chartWelge.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
      chartWelge.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
    End If
  End Sub

  Sub fwefromSw_function(ByVal c() As Double, ByVal x() As Double, ByRef func As Double, ByVal obj As Object)
    func = 1 / (1 + (((1 - x(0) - AvgSor) / (1 - AvgSwc - AvgSor)) ^ c(0)) / (((x(0) - AvgSwc) / (1 - AvgSwc - AvgSor)) ^ c(1)))
  End Sub

  Sub fwsfromNpd_function(ByVal c() As Double, ByVal x() As Double, ByRef func As Double, ByVal obj As Object)
    func = (1 + ((c(0) * ((1 - x(0)) ^ c(1))) / ((x(0) ^ c(2))))) ^ -1
  End Sub

#End Region

#Region "Form Events"

  Private Sub btnScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScreen.Click
    ' The bitmap is disposed once it has been handed to the clipboard.
    Dim mapImage As Bitmap = captureForm(Me, area.clientRectangle)
    Clipboard.SetDataObject(mapImage, True)
    mapImage.Dispose()
    MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

#End Region

#Region "Results View Tabs"

#Region "Histry Tab"

  Private Sub Init_GridHistory()
    Dim i As Integer
    With gridHistory
      .Clear()
      .Cols.Count = 4
      .Rows(0).Height = 2 * .Rows.DefaultSize

      .Cols(0).Caption = "Month" & vbCrLf & "[ MMM-YYYY ]"

      ' Any AppUnits value other than "Oilfield" gets metric headers.
      If AppUnits = "Oilfield" Then
        .Cols(1).Caption = "Oil Volume" & vbCrLf & "[bbls]"
        .Cols(2).Caption = "Water Volume" & vbCrLf & "[bbls]"
        .Cols(3).Caption = "WI Volume" & vbCrLf & "[bbls]"
      Else
        .Cols(1).Caption = "Oil Volume" & vbCrLf & "[m³]"
        .Cols(2).Caption = "Water Volume" & vbCrLf & "[m³]"
        .Cols(3).Caption = "WI Volume" & vbCrLf & "[m³]"
      End If
      For i = 0 To .Cols.Count - 1
        .Cols(i).Width = -1
        .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
      Next
    End With
  End Sub

  ''' <summary>
  ''' The parameter shadows the NoHistoryPoints field. Data rows start at 1 because row 0 is the
  ''' header.
  ''' </summary>
  Private Sub Grid_History(ByVal NoHistoryPoints As Integer)
    Dim i As Integer
    Call Init_GridHistory()
    With gridHistory
      For i = 1 To NoHistoryPoints
        gridHistory(i, 0) = HistMonth(i).ToString("MMM-yyyy")
        gridHistory(i, 1) = Format(HistOilVolume(i), "N4")
        gridHistory(i, 2) = Format(HistWaterVolume(i), "N4")
        gridHistory(i, 3) = Format(HistWIVolume(i), "N4")
      Next
      For i = 0 To .Cols.Count - 1
        .Cols(i).Width = -1
        .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
      Next
      .Visible = True
    End With
  End Sub

  Private Sub TabChange_GridHistory()
    Dim i As Integer

    NoHistoryPoints = 0

    ' A row is kept only if its month parses as a date and all three volumes parse as numbers.
    ' Because And evaluates every operand, each TryParse runs even after an earlier test has
    ' failed. Incomplete rows are skipped without shifting later indices.
    For i = 1 To gridHistory.Rows.Count - 1
      Dim oilVol, waterVol, wiVol As Double
      If IsDate(gridHistory(i, 0)) And Double.TryParse(CStr(gridHistory(i, 1)), oilVol) And Double.TryParse(CStr(gridHistory(i, 2)), waterVol) And Double.TryParse(CStr(gridHistory(i, 3)), wiVol) Then
        ' NoHistoryPoints counts the complete rows. Each complete row is stored at the next array
        ' index, and index 0 is kept for the zero cumulative baseline.
        NoHistoryPoints = NoHistoryPoints + 1
        HistMonth(NoHistoryPoints) = Date.Parse(gridHistory(i, 0))
        HistOilVolume(NoHistoryPoints) = oilVol
        HistWaterVolume(NoHistoryPoints) = waterVol
        HistWIVolume(NoHistoryPoints) = wiVol
      End If
    Next

    ' With one or no complete rows, NoHistoryPoints is still updated, but sorting, derived arrays
    ' and lstPredictFrom keep their previous contents.
    If NoHistoryPoints <= 1 Then
      Exit Sub
    End If

    Call SortHistory(NoHistoryPoints, HistMonth, HistOilVolume, HistWaterVolume, HistWIVolume)

    HistCumOilVolume(0) = 0
    HistCumWaterVolume(0) = 0
    HistCumWIVolume(0) = 0
    For i = 1 To NoHistoryPoints
      If i = 1 Then
        ' The first row counts days inclusively between FindSOCM and FindEOCM of its own month,
        ' hence the +1. Each later row spans from the previous row's FindEOCM to its own.
        HistDays(i) = DateDiff(DateInterval.Day, FindSOCM(HistMonth(i)), FindEOCM(HistMonth(i))) + 1
      Else
        HistDays(i) = DateDiff(DateInterval.Day, FindEOCM(HistMonth(i - 1)), FindEOCM(HistMonth(i)))
      End If

      HistCumOilVolume(i) = HistCumOilVolume(i - 1) + HistOilVolume(i)
      HistCumWaterVolume(i) = HistCumWaterVolume(i - 1) + HistWaterVolume(i)
      HistCumWIVolume(i) = HistCumWIVolume(i - 1) + HistWIVolume(i)

      ' Zero total liquid gives a water cut of 0 instead of 0/0, and each rate below is likewise 0
      ' when the day count is not positive.
      If HistOilVolume(i) + HistWaterVolume(i) > 0 Then
        HistWatercut(i) = HistWaterVolume(i) / (HistOilVolume(i) + HistWaterVolume(i))
      Else
        HistWatercut(i) = 0
      End If

      If HistDays(i) > 0 Then
        HistOilRate(i) = HistOilVolume(i) / HistDays(i)
      Else
        HistOilRate(i) = 0
      End If


      If HistDays(i) > 0 Then
        HistWaterRate(i) = HistWaterVolume(i) / HistDays(i)
      Else
        HistWaterRate(i) = 0
      End If

      If HistDays(i) > 0 Then
        HistLiquidRate(i) = (HistOilVolume(i) + HistWaterVolume(i)) / HistDays(i)
      Else
        HistLiquidRate(i) = 0
      End If

      If HistDays(i) > 0 Then
        HistWIRate(i) = HistWIVolume(i) / HistDays(i)
      Else
        HistWIRate(i) = 0
      End If
    Next

    ' Months are listed from the last stored index backwards, and selecting index 0 picks
    ' HistMonth(NoHistoryPoints).
    With lstPredictFrom
      .Items.Clear()
      For i = NoHistoryPoints To 1 Step -1
        .Items.Add(HistMonth(i).ToString("MMM-yyyy"))
      Next i
      .SelectedIndex = 0
    End With

  End Sub

  Private Sub GridHistory_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridHistory.Leave
    Call TabChange_GridHistory()
  End Sub

  Private Sub Grid_HistoryCalc(ByVal NoHistoryPoints As Integer)
    Dim i As Integer

    ' Cumulative volumes are divided by 1,000,000 before use, so STOOIP is compared in millions of
    ' the same volume unit.
    STOOIP = udIterate.Value

    ' With zero points, the calculation and chart update are skipped, but the grid is still
    ' rebuilt with only its header row.
    If NoHistoryPoints > 0 Then
      For i = 1 To NoHistoryPoints
        HistNp(i) = (HistCumOilVolume(i) / 1000000) / STOOIP
        HistNpd(i) = func_Npd(STOOIP, (HistCumOilVolume(i) / 1000000), Bo, Bo, AvgSwc)
        HistWid(i) = func_Wid(STOOIP, (HistCumWIVolume(i) / 1000000), Bo, AvgSwc)
        Histfwe(i) = func_fwe(HistWatercut(i), Bo, Bw)
        HistSwe(i) = func_Swe(HistNpd(i), HistWid(i), Histfwe(i), AvgSwc)
      Next i
      Call chartHistFw_AddXY(NoHistoryPoints)
    End If

    With gridHistoryCalc
      Dim j As Integer

      .Clear()
      .Cols.Count = 13
      .Rows.Count = NoHistoryPoints + 1
      .Rows(0).Height = 2 * .Rows.DefaultSize

      .Cols(0).Caption = "Month"
      .Cols(1).Caption = "Oil Rate"
      .Cols(2).Caption = "Water Rate"
      .Cols(3).Caption = "Liquid Rate"
      .Cols(4).Caption = "WI Rate"
      .Cols(5).Caption = "Cumulative" & vbCrLf & "Oil"
      .Cols(6).Caption = "Cumulative" & vbCrLf & "Water"
      .Cols(7).Caption = "Cumulative" & vbCrLf & "WI"
      .Cols(8).Caption = "fws"
      .Cols(9).Caption = "Npd (PV)"
      .Cols(10).Caption = "Wid (PV)"
      .Cols(11).Caption = "Swe"
      .Cols(12).Caption = "fwe"
      For i = 1 To NoHistoryPoints
        gridHistoryCalc(i, 0) = HistMonth(i).ToString("MMM-yyyy")
        ' Displayed rates are divided by 1,000 and cumulatives by 1,000,000, while fws, Npd, Wid,
        ' Swe and fwe are shown unscaled.
        gridHistoryCalc(i, 1) = Format(HistOilRate(i) / 1000, "N4")
        gridHistoryCalc(i, 2) = Format(HistWaterRate(i) / 1000, "N4")
        gridHistoryCalc(i, 3) = Format(HistLiquidRate(i) / 1000, "N4")
        gridHistoryCalc(i, 4) = Format(HistWIRate(i) / 1000, "N4")
        gridHistoryCalc(i, 5) = Format(HistCumOilVolume(i) / 1000000, "N4")
        gridHistoryCalc(i, 6) = Format(HistCumWaterVolume(i) / 1000000, "N4")
        gridHistoryCalc(i, 7) = Format(HistCumWIVolume(i) / 1000000, "N4")
        gridHistoryCalc(i, 8) = Format(HistWatercut(i), "N4")
        gridHistoryCalc(i, 9) = Format(HistNpd(i), "N4")
        gridHistoryCalc(i, 10) = Format(HistWid(i), "N4")
        gridHistoryCalc(i, 11) = Format(HistSwe(i), "N4")
        gridHistoryCalc(i, 12) = Format(Histfwe(i), "N4")
      Next

      For j = 0 To .Cols.Count - 1
        .Cols(j).Width = -1
        .Cols(j).TextAlignFixed = TextAlignEnum.CenterCenter
      Next
      .Visible = True
    End With

  End Sub
#End Region

#End Region

End Class
