' Turns the six reservoir inputs and the monthly history and prediction volumes into dimensionless
' pore-volume quantities, then shows them in grids and charts. btnCalculate_Click reads the unit
' choice and properties into form fields and walks each 1-based history array, then each
' prediction array, through Npd, Wid, fwe, Swe and Ed in that order, because Swe needs the first
' three and Ed needs Swe. The results go into the form's history and prediction arrays, which the
' grid routines and the chart-adding routines then read. The three Init routines only set up axis
' scaling, formats and titles for the charts.
Imports alglib
Imports System.Math
Imports System.Double
Imports C1.Win.C1FlexGrid

Partial Friend Class frmRevWelge
   Inherits System.Windows.Forms.Form
   Implements DocumentInterface

#Region "Declarations"
#Region "Constants"

#End Region

#Region "User Settings"
#End Region

   'History
   'Rate
   'Reverse Welge stuff

   '-------------------- Prediction --------------------
   'Month 
   'Rate
   'Reverse Welge stuff

   'Model Variables

#End Region

#Region "Controls"
   ''' <summary>
   ''' The text of this box is parsed into Swc by btnCalculate_Click, and that one value enters Npd,
   ''' Wid, Swe and the Ed denominator.
   ''' </summary>
   Public WithEvents txtSwc As DevComponents.DotNetBar.Controls.TextBoxX
   Public WithEvents lblBoi As DevComponents.DotNetBar.LabelX
   Public WithEvents txtSor As DevComponents.DotNetBar.Controls.TextBoxX
   Public WithEvents lblBo As DevComponents.DotNetBar.LabelX
   Public WithEvents txtBo As DevComponents.DotNetBar.Controls.TextBoxX
#End Region

#Region "Form Routines"
   ''' <summary>
   ''' Rebuilds the history grid from the Hist arrays: row 0 is the header and rows
   ''' 1..NoHistoryPoints map straight to array indices 1..N, so index 0 of each array is never
   ''' shown. The grid is cleared with all flags first, so a shorter run leaves no stale rows or
   ''' captions behind.
   ''' </summary>
   Private Sub Grid_HistoryCalc(ByVal NoHistoryPoints As Integer)
      With gridHistoryCalc
         .Clear(ClearFlags.All)
         .Cols.Count = 14
         .Rows.Count = NoHistoryPoints + 1
         ' The header row is three rows tall because the cumulative captions carry two line breaks
         ' and need three text lines.
         .Rows(0).Height = 3 * .Rows.DefaultSize
         .Cols(0).Caption = "Month"
         ' Any AppUnits value other than "Oilfield" gets the metric captions. Only the captions
         ' change; the values are scaled the same way in both unit systems.
         If AppUnits = "Oilfield" Then
            .Cols(1).Caption = "Oil Rate" & vbNewLine & "[mbbls/d]"
            .Cols(2).Caption = "Water Rate" & vbNewLine & "[mbbls/d]"
            .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[mbbls/d]"
            .Cols(4).Caption = "WI Rate" & vbNewLine & "[mbbls/d]"
            .Cols(5).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMbbls]"
            .Cols(6).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMbbls]"
            .Cols(7).Caption = "Cumulative" & vbNewLine & "WI" & vbNewLine & "[MMbbls]"
         Else
            .Cols(1).Caption = "Oil Rate" & vbNewLine & "[km³/d]"
            .Cols(2).Caption = "Water Rate" & vbNewLine & "[km³/d]"
            .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[km³/d]"
            .Cols(4).Caption = "WI Rate" & vbNewLine & "[km³/d]"
            .Cols(5).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[Mm³]"
            .Cols(6).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[Mm³]"
            .Cols(7).Caption = "Cumulative" & vbNewLine & "WI" & vbNewLine & "[Mm³]"
         End If
         .Cols(8).Caption = "fws"
         .Cols(9).Caption = "Npd (PV)"
         .Cols(10).Caption = "Wid (PV)"
         .Cols(11).Caption = "Ed"
         .Cols(12).Caption = "Swe"
         .Cols(13).Caption = "fwe"

         Dim i As Integer
         For i = 1 To NoHistoryPoints
            .Item(i, 0) = HistMonth(i).ToString("MMM-yyyy")
            ' Rates are divided by 1000 and cumulatives by 1000^2 to match the caption units. For
            ' example, a rate of 2500 shows as "2.5000" and a cumulative of 3,200,000 shows as
            ' "3.2000".
            .Item(i, 1) = Format(HistOilRate(i) / 1000, "N4")
            .Item(i, 2) = Format(HistWaterRate(i) / 1000, "N4")
            .Item(i, 3) = Format(HistLiquidRate(i) / 1000, "N4")
            .Item(i, 4) = Format(HistWIRate(i) / 1000, "N4")
            .Item(i, 5) = Format(HistCumOilVolume(i) / 1000 ^ 2, "N4")
            .Item(i, 6) = Format(HistCumWaterVolume(i) / 1000 ^ 2, "N4")
            .Item(i, 7) = Format(HistCumWIVolume(i) / 1000 ^ 2, "N4")
            ' Columns 8 to 13 are dimensionless fractions, so they are written unscaled.
            .Item(i, 8) = Format(HistWatercut(i), "N4")
            .Item(i, 9) = Format(HistNpd(i), "N4")
            .Item(i, 10) = Format(HistWid(i), "N4")
            .Item(i, 11) = Format(HistEd(i), "N4")
            .Item(i, 12) = Format(HistSwe(i), "N4")
            .Item(i, 13) = Format(Histfwe(i), "N4")
         Next

         Dim j As Integer
         ' The loop covers all 14 columns, including Month, and centres the header text of each
         ' one.
         For j = 0 To .Cols.Count - 1
            .Cols(j).Width = -1
            .Cols(j).TextAlignFixed = TextAlignEnum.CenterCenter
         Next
         .Visible = True
      End With
   End Sub
   ''' <summary>
   ''' Mirrors Grid_HistoryCalc column for column but reads the Pred arrays. If a column is added or
   ''' reordered in one routine, the other must match so the two grids stay comparable.
   ''' </summary>
   Private Sub Grid_PredictionCalc(ByVal NoPredictionPoints As Integer)
      With gridPredictionCalc
         .Clear(ClearFlags.All)
         .Cols.Count = 14
         .Rows.Count = NoPredictionPoints + 1
         .Rows(0).Height = 3 * .Rows.DefaultSize
         .Cols(0).Caption = "Month"
         If AppUnits = "Oilfield" Then
            .Cols(1).Caption = "Oil Rate" & vbNewLine & "[mbbls/d]"
            .Cols(2).Caption = "Water Rate" & vbNewLine & "[mbbls/d]"
            .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[mbbls/d]"
            .Cols(4).Caption = "WI Rate" & vbNewLine & "[mbbls/d]"
            .Cols(5).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[MMbbls]"
            .Cols(6).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[MMbbls]"
            .Cols(7).Caption = "Cumulative" & vbNewLine & "WI" & vbNewLine & "[MMbbls]"
         Else
            .Cols(1).Caption = "Oil Rate" & vbNewLine & "[km³/d]"
            .Cols(2).Caption = "Water Rate" & vbNewLine & "[km³/d]"
            .Cols(3).Caption = "Liquid Rate" & vbNewLine & "[km³/d]"
            .Cols(4).Caption = "WI Rate" & vbNewLine & "[km³/d]"
            .Cols(5).Caption = "Cumulative" & vbNewLine & "Oil" & vbNewLine & "[Mm³]"
            .Cols(6).Caption = "Cumulative" & vbNewLine & "Water" & vbNewLine & "[Mm³]"
            .Cols(7).Caption = "Cumulative" & vbNewLine & "WI" & vbNewLine & "[Mm³]"
         End If
         .Cols(8).Caption = "fws"
         .Cols(9).Caption = "Npd (PV)"
         .Cols(10).Caption = "Wid (PV)"
         .Cols(11).Caption = "Ed"
         .Cols(12).Caption = "Swe"
         .Cols(13).Caption = "fwe"

         Dim i As Integer
         For i = 1 To NoPredictionPoints
            .Item(i, 0) = PredMonth(i).ToString("MMM-yyyy")
            .Item(i, 1) = Format(PredOilRate(i) / 1000, "N4")
            .Item(i, 2) = Format(PredWaterRate(i) / 1000, "N4")
            .Item(i, 3) = Format(PredLiquidRate(i) / 1000, "N4")
            .Item(i, 4) = Format(PredWIRate(i) / 1000, "N4")
            .Item(i, 5) = Format(PredCumOilVolume(i) / 1000 ^ 2, "N4")
            .Item(i, 6) = Format(PredCumWaterVolume(i) / 1000 ^ 2, "N4")
            .Item(i, 7) = Format(PredCumWIVolume(i) / 1000 ^ 2, "N4")
            .Item(i, 8) = Format(PredWatercut(i), "N4")
            .Item(i, 9) = Format(PredNpd(i), "N4")
            .Item(i, 10) = Format(PredWid(i), "N4")
            .Item(i, 11) = Format(PredEd(i), "N4")
            .Item(i, 12) = Format(PredSwe(i), "N4")
            .Item(i, 13) = Format(Predfwe(i), "N4")
         Next

         Dim j As Integer
         For j = 0 To .Cols.Count - 1
            .Cols(j).Width = -1
            .Cols(j).TextAlignFixed = TextAlignEnum.CenterCenter
         Next
         .Visible = True
      End With
   End Sub
#End Region

#Region "Document Interface"

   Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName

   End Function
   Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
      Get

      End Get
   End Property

   Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
      Me.Close()
   End Sub
   ''' <summary>
   ''' Validates the inputs in a fixed order, and the first empty box stops the run. In that case
   ''' the InputBox answer is written into the box and CalcSuccess is set False, but nothing is
   ''' computed until the button is clicked again. A parse error instead jumps to the Catch, where
   ''' CalcSuccess is left True.
   ''' </summary>
   Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
      Dim strMsgBoxPrompt As String
      Dim msgbtnStyle As MsgBoxStyle = MsgBoxStyle.Critical
      Dim MsgBoxTitle As String = "Please input a value"
      '1. Check Inputs
      CalcSuccess = True
      Try
         '   Input Properties
         '   Model Variables
         If cboAppUnits.SelectedIndex = 0 Then
            AppUnits = "Oilfield"
         Else
            AppUnits = "Metric"
         End If
         If txtSTOOIP.Text <> "" Then
            STOOIP = Double.Parse(txtSTOOIP.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblSTOOIP.Text
            ' If the prompt is cancelled, InputBox returns an empty string, so the next click
            ' prompts again for the same box.
            txtSTOOIP.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtSTOOIP)
            Exit Sub
         End If
         If txtBoi.Text <> "" Then
            Boi = Double.Parse(txtBoi.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblBoi.Text
            txtBoi.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtBoi)
            Exit Sub
         End If
         If txtBo.Text <> "" Then
            Bo = Double.Parse(txtBo.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblBo.Text
            txtBo.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtBo)
            Exit Sub
         End If
         If txtBw.Text <> "" Then
            Bw = Double.Parse(txtBw.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblBw.Text
            txtBw.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtBw)
            Exit Sub
         End If
         If txtSwc.Text <> "" Then
            Swc = Double.Parse(txtSwc.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblSwc.Text
            txtSwc.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtSwc)
            Exit Sub
         End If
         If txtSor.Text <> "" Then
            Sor = Double.Parse(txtSor.Text, _Shared.styles, _Shared.curC)
         Else
            strMsgBoxPrompt = "Please input a value for " + lblSor.Text
            txtSor.Text = InputBox(strMsgBoxPrompt, MsgBoxTitle)
            CalcSuccess = False
            _Shared.ControlSetFocus(txtSor)
            Exit Sub
         End If
         'History
         If NoHistoryPoints > 0 Then
            For i = 1 To NoHistoryPoints
               HistNpd(i) = Npd(STOOIP, HistCumOilVolume(i) / 1000 ^ 2, Boi, Bo, Swc)
               HistWid(i) = Wid(STOOIP, HistCumWIVolume(i) / 1000 ^ 2, Boi, Swc)
               Histfwe(i) = fwe(HistWatercut(i), Bo, Bw)
               HistSwe(i) = Swe(HistNpd(i), HistWid(i), Histfwe(i), Swc)
               ' Ed example: with Swc 0.2, Sor 0.25 and Swe 0.5, Ed = 0.3 / 0.55 = 0.5455. If Sor
               ' + Swc equals 1, the Double division yields Infinity or NaN rather than throwing.
               HistEd(i) = (HistSwe(i) - Swc) / (1 - Sor - Swc)
            Next
            Grid_HistoryCalc(NoHistoryPoints)
         End If
         ' The chart routines are called even when there are no points, and they receive the count
         ' as it is, which may be zero.
         chartRates_HistoryAddXY(NoHistoryPoints)
         '   Add variables to chartMain
         chartMain_HistoryAddXY(NoHistoryPoints)
         'Prediction
         If NoPredictionPoints > 0 Then
            For i = 1 To NoPredictionPoints
               PredNpd(i) = Npd(STOOIP, PredCumOilVolume(i) / 1000 ^ 2, Boi, Bo, Swc)
               PredWid(i) = Wid(STOOIP, PredCumWIVolume(i) / 1000 ^ 2, Boi, Swc)
               Predfwe(i) = fwe(PredWatercut(i), Bo, Bw)
               PredSwe(i) = Swe(PredNpd(i), PredWid(i), Predfwe(i), Swc)
               PredEd(i) = (PredSwe(i) - Swc) / (1 - Sor - Swc)
            Next
            Grid_PredictionCalc(NoPredictionPoints)
         End If
         chartMain_PredictionAddXY(NoPredictionPoints)
         chartRates_PredictionAddXY(NoPredictionPoints)
      Catch ex As Exception
         MessageBox.Show(ex.Message, APP_NAME)
      End Try

   End Sub

   ''' <summary>
   ''' Because VB evaluates left to right, this computes Np*Bo/(STOOIP*Boi) and then multiplies by
   ''' (1-Swc). For example, Np 10, Bo 1.2, STOOIP 100, Boi 1.3 and Swc 0.2 give 12/130*0.8 =
   ''' 0.07385.
   ''' </summary>
   Public Function Npd(ByVal STOOIP As Double, ByVal Np As Double, ByVal Boi As Double, ByVal Bo As Double, ByVal Swc As Double) As Double
      Return Np * Bo / (STOOIP * Boi) * (1 - Swc)
   End Function
   ''' <summary>
   ''' Uses the same scaling as Npd but with no Bo factor on the injected volume. For example, Wi
   ''' 20, STOOIP 100, Boi 1.3 and Swc 0.2 give 20/130*0.8 = 0.12308.
   ''' </summary>
   Public Function Wid(ByVal STOOIP As Double, ByVal Wi As Double, ByVal Boi As Double, ByVal Swc As Double) As Double
      Return Wi / (STOOIP * Boi) * (1 - Swc)
   End Function
   ''' <summary>
   ''' Converts the surface watercut into fwe through the Bo/Bw ratio. For example, fws 0.5, Bo 1.2
   ''' and Bw 1.0 give 1/(1+1.2*1) = 0.4545. When fws is 1 the result is 1. When fws is 0, 1/fws is
   ''' Infinity and the result is 0 for positive Bo/Bw.
   ''' </summary>
   Public Function fwe(ByVal fws As Double, ByVal Bo As Double, ByVal Bw As Double) As Double
      Return 1 / (1 + (Bo / Bw) * (1 / fws - 1))
   End Function
   ''' <summary>
   ''' Inverts fwe by swapping the ratio to Bw/Bo. Feeding back fwe 0.4545 with Bo 1.2 and Bw 1.0
   ''' gives 1/(1+1*1.2) = 0.4545 reversed to 0.5, which recovers the fws above.
   ''' </summary>
   Public Function fws(ByVal fwe As Double, ByVal Bo As Double, ByVal Bw As Double) As Double
      Return 1 / (1 + (Bw / Bo) * (1 / fwe - 1))
   End Function
   ''' <summary>
   ''' Continuing the examples above, Npd 0.07385, Wid 0.12308 and fwe 0.4545 give 0.07385 -
   ''' 0.5455*0.12308 + 0.2 = 0.2067.
   ''' </summary>
   Public Function Swe(ByVal Npd As Double, ByVal Wid As Double, ByVal fwe As Double, ByVal Swc As Double) As Double
      Return Npd - (1 - fwe) * Wid + Swc
   End Function

   ''' <summary>
   ''' Looks up ChartArea1 and Legend1 by name, so the chart must contain items with those names or
   ''' the lookup throws. The X axis shows dates at monthly intervals, and both Y axes are forced to
   ''' start from zero.
   ''' </summary>
   Private Sub InitChartRates()
      With chartRates
         .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
         .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
         .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = True
         .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
         .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
         .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
         .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
         .ChartAreas("ChartArea1").AxisY.Title = "Production Rates"
         .ChartAreas("ChartArea1").AxisY2.Title = "Watercut [fraction]"
      End With
   End Sub
   ''' <summary>
   ''' Uses the same date axis setup as InitChartRates, but the legend is laid out as a row and the
   ''' secondary Y axis, which holds cumulatives, is not forced to start at zero.
   ''' </summary>
   Private Sub InitChartPrediction()
      With ChartPrediction
         .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = False
         .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
         .ChartAreas("ChartArea1").AxisY2.IsStartedFromZero = False
         .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "MMM-yyyy"
         .ChartAreas("ChartArea1").AxisX.MajorGrid.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
         .ChartAreas("ChartArea1").AxisX.MajorTickMark.IntervalType = DataVisualization.Charting.DateTimeIntervalType.Months
         .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
         .ChartAreas("ChartArea1").AxisY.Title = "Production / Injection Rate"
         .ChartAreas("ChartArea1").AxisY2.Title = "Cumulative"
      End With
   End Sub
   ''' <summary>
   ''' Both axes are fixed to the range 0 to 1 because every quantity plotted here is a fraction.
   ''' The 0.0001 cursor interval and the 0.01 scroll sizes set the step used when selecting or
   ''' scrolling within that range.
   ''' </summary>
   Private Sub InitChartMain()
      With chartMain
         .ChartAreas("ChartArea1").AxisX.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisY.RoundAxisValues()
         .ChartAreas("ChartArea1").AxisX.Minimum = 0 'X axis needs to be scaled from 0 to 100% for chartMain
         .ChartAreas("ChartArea1").AxisX.Maximum = 1 'X axis maximum at 1
         .ChartAreas("ChartArea1").AxisY.Minimum = 0 'Y axis needs to be scaled from 0 to 100% for chartMain
         .ChartAreas("ChartArea1").AxisY.Maximum = 1 'Y axis maximum at 1
         .ChartAreas("ChartArea1").CursorX.Interval = 0.0001
         .ChartAreas("ChartArea1").CursorY.Interval = 0.0001
         .ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
         .ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F2"
         ' The titles follow the combo selections. An index the branches do not match, such as -1,
         ' leaves the previous title in place.
         If cboWYaxis.SelectedIndex = 0 Then
            .ChartAreas("ChartArea1").AxisY.Title = "fwe [fraction]"
         ElseIf cboWYaxis.SelectedIndex = 1 Then
            .ChartAreas("ChartArea1").AxisY.Title = "fws [fraction]"
         End If
         If cboWXaxis.SelectedIndex = 0 Then
            .ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"
         ElseIf cboWXaxis.SelectedIndex = 1 Then
            .ChartAreas("ChartArea1").AxisX.Title = "Npd [fraction]"
         ElseIf cboWXaxis.SelectedIndex = 2 Then
            .ChartAreas("ChartArea1").AxisX.Title = "Ed [fraction]"
         End If
         .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollSize = 0.01
         .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollSize = 0.01
         .ChartAreas("ChartArea1").AxisX.ScaleView.SmallScrollMinSize = 0.01
         .ChartAreas("ChartArea1").AxisY.ScaleView.SmallScrollMinSize = 0.01
      End With
   End Sub

#End Region


End Class
