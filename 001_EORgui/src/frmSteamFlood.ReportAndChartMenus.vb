' Builds the steam-flood prediction report and handles the form's optional-input, copy,
' chart-selection and chart-export menus. Calculate_Report turns the rate series indexed by
' TimeYRS into monthly periods from a start date and accumulates volumes. It then regroups them
' into monthly, six-month or yearly Report arrays, which are form-level fields that outlive the
' call. btnOptional_Click reads the reservoir inputs into form fields and fills defaults for blank
' optional ones. The chart combo picks a charting routine from CalcFrequency, and the two chart
' menu items route through SaveChart and CopyChart.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting


Partial Friend Class frmSteamFlood
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Fills the monthly c-prefixed arrays, then the Report arrays for CalcFrequency 0 (one row per
	''' month), 1 (six-month buckets) or 2 (yearly buckets). Any other value returns after the
	''' monthly arrays are filled and leaves the Report arrays as they were. Results go only into
	''' form fields, so callers read ReportPoints and the Report arrays afterwards.
	''' </summary>
	Private Sub Calculate_Report(ByVal CalcFrequency As Integer)
		
		Dim DoubleZero As Object
		Dim I As Integer
		Dim reportJ As Integer
		Dim indexJ As Integer
		Dim Prompt As String
		Dim MsgBoxStyle As MsgBoxStyle
		Dim DlgTitle As String

		MsgBoxStyle = MsgBoxStyle.Critical
		DlgTitle = "Please input a value"
		
		' Without a start date nothing is recalculated and focus goes back to the picker;
		' otherwise StartDate is one day after the date FindEOPM returns.
		If dtSStartDate.Text.Length > 0 Then
			StartDate = DateAdd(DateInterval.Day, 1, _Shared.FindEOPM(dtSStartDate.Value))
		Else
			Prompt = "Please input a Start Date"
			MsgBox(Prompt, MsgBoxStyle, DlgTitle)
			_Shared.ControlSetFocus(dtSStartDate)
			Exit Sub
		End If

		' There is one period per month up to the last input time, so a final TimeYRS of 10 gives
		' 120 periods. Index 0 of each array is left at zero and serves as the starting
		' cumulative.
		NumCalcPeriods = (TimeYRS(NoCalcPoints) * 12)
		reportJ = 1
		indexJ = 1
		
		ReDim CalcDates(NumCalcPeriods)
		ReDim CalcDays(NumCalcPeriods)
		ReDim cTimeYRS(NumCalcPeriods)
		ReDim cOilRate(NumCalcPeriods)
		ReDim cGasRate(NumCalcPeriods)
		ReDim cWaterRate(NumCalcPeriods)
		ReDim cCumOil(NumCalcPeriods)
		ReDim cCumGas(NumCalcPeriods)
		ReDim cCumWater(NumCalcPeriods)
		ReDim cSteamRate(NumCalcPeriods)
		ReDim cCumSteam(NumCalcPeriods)
		
		' Period 1 runs from StartDate to the date FindEOCM returns, counted inclusively, so a
		' period starting on the first of a 31-day month has 30 + 1 = 31 days.
		CalcDates(1) = StartDate
		CalcDays(1) = DateDiff(DateInterval.Day, CalcDates(1), _Shared.FindEOCM(CalcDates(1))) + 1
		cTimeYRS(1) = (1 / 12)
		Do
			reportJ = reportJ + 1
			' Each date is offset from StartDate rather than from the previous date, so short
			' months do not shift the day of month. cTimeYRS(n) = n/12 places period n at the end
			' of its nth month.
			CalcDates(reportJ) = DateAdd(DateInterval.Month, (reportJ - 1), StartDate)
			CalcDays(reportJ) = DateDiff(DateInterval.Day, CalcDates(reportJ), _Shared.FindEOCM(CalcDates(reportJ))) + 1
			cTimeYRS(reportJ) = (reportJ / 12)
		Loop While reportJ < NumCalcPeriods
		
		For I = 1 To NumCalcPeriods
			' Each rate comes from SDINT at the period's time in years, measured against the input
			' TimeYRS series. The same indexJ is handed to all four calls and carried across
			' periods.
			cOilRate(I) = SDINT(TimeYRS, OilRate, NoCalcPoints, cTimeYRS(I), indexJ, DoubleZero)
			cGasRate(I) = SDINT(TimeYRS, GasRate, NoCalcPoints, cTimeYRS(I), indexJ, DoubleZero)
			cWaterRate(I) = SDINT(TimeYRS, WaterRate, NoCalcPoints, cTimeYRS(I), indexJ, DoubleZero)
			cSteamRate(I) = SDINT(TimeYRS, SteamRate, NoCalcPoints, cTimeYRS(I), indexJ, DoubleZero)
			
			' The cumulative grows by rate times days over 1000, so a rate of 200 over 30 days
			' adds 6. At I = 1 this adds to the zero left at index 0.
			cCumOil(I) = cCumOil(I - 1) + (cOilRate(I) * CalcDays(I) / 1000)
			cCumGas(I) = cCumGas(I - 1) + (cGasRate(I) * CalcDays(I) / 1000)
			cCumWater(I) = cCumWater(I - 1) + (cWaterRate(I) * CalcDays(I) / 1000)
			cCumSteam(I) = cCumSteam(I - 1) + (cSteamRate(I) * CalcDays(I) / 1000)
		Next I
		
		If CalcFrequency = 0 Then
			'monthly
			ReportPoints = NumCalcPeriods
			ReDim ReportDates(ReportPoints)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportSteamCum(ReportPoints)
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportSteamRate(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)

			For reportJ = 1 To ReportPoints
				ReportDates(reportJ) = CalcDates(reportJ)
				ReportDays(reportJ) = CalcDays(reportJ)
				ReportOilCum(reportJ) = cCumOil(reportJ)
				ReportGasCum(reportJ) = cCumGas(reportJ)
				ReportWaterCum(reportJ) = cCumWater(reportJ)
				ReportSteamCum(reportJ) = cCumSteam(reportJ)
				ReportOilRate(reportJ) = cOilRate(reportJ)
				ReportGasRate(reportJ) = cGasRate(reportJ)
				ReportWaterRate(reportJ) = cWaterRate(reportJ)
				ReportSteamRate(reportJ) = cSteamRate(reportJ)

				' WOR is water rate over oil rate, and is set to zero when oil is zero so there is
				' no division by it.
				If ReportOilRate(reportJ) <> 0 Then
					ReportWOR(reportJ) = ReportWaterRate(reportJ) / ReportOilRate(reportJ)
				Else
					ReportWOR(reportJ) = 0
				End If

				' fw = 1/(1 + 1/WOR) equals water/(water + oil): water 300 and oil 100 give WOR 3
				' and fw 0.75. The zero check keeps 1/WOR defined.
				If ReportWOR(reportJ) <> 0 Then
					Reportfw(reportJ) = 1 / (1 + 1 / ReportWOR(reportJ))
				Else
					Reportfw(reportJ) = 0
				End If
			Next reportJ

		ElseIf CalcFrequency = 1 Then
			'quarterly
			ReportPoints = NumCalcPeriods / 6
			' There are six months per report point, so 120 periods give 20 points, and the
			' Integer assignment rounds a fractional quotient. ReportDates has one extra slot
			' because each bucket's upper bound is ReportDates(j + 1).
			ReDim ReportDates(ReportPoints + 1)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportSteamCum(ReportPoints)
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportSteamRate(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)

			' Bucket boundaries start at the date FindSOCSY gives for the first period and step by
			' two quarters. They fill ReportDates 2 through ReportPoints + 1.
			ReportDates(1) = _Shared.FindSOCSY(CalcDates(1))
			reportJ = 1
			Do
				reportJ = reportJ + 1
				ReportDates(reportJ) = DateAdd(DateInterval.Quarter, 2 * (reportJ - 1), ReportDates(1))
			Loop While reportJ <= ReportPoints
			For reportJ = 1 To ReportPoints
				For indexJ = 1 To NumCalcPeriods
					' A month belongs to bucket j when its date lies in [ReportDates(j),
					' ReportDates(j + 1)), and its days add to the bucket's total. Months are
					' visited in date order, so the bucket's cumulatives end as those of its last
					' month.
					If CalcDates(indexJ) >= ReportDates(reportJ) And CalcDates(indexJ) < ReportDates(reportJ + 1) Then
						ReportDays(reportJ) += CalcDays(indexJ)
						ReportOilCum(reportJ) = cCumOil(indexJ)
						ReportGasCum(reportJ) = cCumGas(indexJ)
						ReportWaterCum(reportJ) = cCumWater(indexJ)
						ReportSteamCum(reportJ) = cCumSteam(indexJ)
					End If
				Next indexJ
				' The last bucket's cumulatives are pinned to the final monthly totals, so the
				' report always ends at the overall totals even if some months fall past its upper
				' bound.
				ReportOilCum(ReportPoints) = cCumOil(NumCalcPeriods)
				ReportGasCum(ReportPoints) = cCumGas(NumCalcPeriods)
				ReportWaterCum(ReportPoints) = cCumWater(NumCalcPeriods)
				ReportSteamCum(ReportPoints) = cCumSteam(NumCalcPeriods)

				' A bucket's rate is the rise in cumulative divided by the bucket's days, times
				' 1000, which reverses the monthly accumulation: a rise from 10 to 28 over 181
				' days gives 18 / 181 * 1000 ≈ 99.4. For j = 1 the previous cumulative is the zero
				' at index 0. An unchanged cumulative gives a rate of zero.
				If ReportOilCum(reportJ) <> ReportOilCum(reportJ - 1) Then
					ReportOilRate(reportJ) = ((ReportOilCum(reportJ) - ReportOilCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				Else
					ReportOilRate(reportJ) = 0
				End If
				If ReportGasCum(reportJ) <> ReportGasCum(reportJ - 1) Then
					ReportGasRate(reportJ) = ((ReportGasCum(reportJ) - ReportGasCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				Else
					ReportGasRate(reportJ) = 0
				End If
				If ReportWaterCum(reportJ) <> ReportWaterCum(reportJ - 1) Then
					ReportWaterRate(reportJ) = ((ReportWaterCum(reportJ) - ReportWaterCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				Else
					ReportWaterRate(reportJ) = 0
				End If
				If ReportSteamCum(reportJ) <> ReportSteamCum(reportJ - 1) Then
					ReportSteamRate(reportJ) = ((ReportSteamCum(reportJ) - ReportSteamCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				Else
					ReportSteamRate(reportJ) = 0
				End If

				If ReportOilRate(reportJ) <> 0 Then
					ReportWOR(reportJ) = ReportWaterRate(reportJ) / ReportOilRate(reportJ)
				Else
					ReportWOR(reportJ) = 0
				End If

				If ReportWOR(reportJ) <> 0 Then
					Reportfw(reportJ) = 1 / (1 + 1 / ReportWOR(reportJ))
				Else
					Reportfw(reportJ) = 0
				End If

			Next reportJ

		ElseIf CalcFrequency = 2 Then
			'annually
			ReportPoints = NumCalcPeriods / 12
			' There are twelve months per point, so 120 periods give 10 points. The spare
			' ReportDates slot again holds the last bucket's upper bound.
			ReDim ReportDates(ReportPoints + 1)
			ReDim ReportDays(ReportPoints)
			ReDim ReportOilCum(ReportPoints)
			ReDim ReportGasCum(ReportPoints)
			ReDim ReportWaterCum(ReportPoints)
			ReDim ReportSteamCum(ReportPoints)
			ReDim ReportOilRate(ReportPoints)
			ReDim ReportGasRate(ReportPoints)
			ReDim ReportWaterRate(ReportPoints)
			ReDim ReportSteamRate(ReportPoints)
			ReDim ReportWOR(ReportPoints)
			ReDim Reportfw(ReportPoints)

			' Yearly boundaries start at the date FindSOCY gives for the first period and step by
			' one year.
			ReportDates(1) = _Shared.FindSOCY(CalcDates(1))
			reportJ = 1
			Do
				reportJ = reportJ + 1
				ReportDates(reportJ) = DateAdd(DateInterval.Year, (reportJ - 1), ReportDates(1))
			Loop While reportJ <= ReportPoints
			For reportJ = 1 To ReportPoints
				For indexJ = 1 To NumCalcPeriods
					' The last bucket is open-ended through the reportJ = ReportPoints test, so
					' later months fold into it instead of its totals being pinned afterwards as
					' in the six-month branch.
					If CalcDates(indexJ) >= ReportDates(reportJ) And (CalcDates(indexJ) < ReportDates(reportJ + 1) Or reportJ = ReportPoints) Then
						ReportDays(reportJ) += CalcDays(indexJ)
						ReportOilCum(reportJ) = cCumOil(indexJ)
						ReportGasCum(reportJ) = cCumGas(indexJ)
						ReportWaterCum(reportJ) = cCumWater(indexJ)
						ReportSteamCum(reportJ) = cCumSteam(indexJ)
					End If
				Next indexJ
				' This uses the same average-rate formula as the six-month branch, but without its
				' check for an unchanged cumulative.
				ReportOilRate(reportJ) = ((ReportOilCum(reportJ) - ReportOilCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				ReportGasRate(reportJ) = ((ReportGasCum(reportJ) - ReportGasCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				ReportWaterRate(reportJ) = ((ReportWaterCum(reportJ) - ReportWaterCum(reportJ - 1)) / ReportDays(reportJ)) * 1000
				ReportSteamRate(reportJ) = ((ReportSteamCum(reportJ) - ReportSteamCum(reportJ - 1)) / ReportDays(reportJ)) * 1000

				If ReportOilRate(reportJ) <> 0 Then
					ReportWOR(reportJ) = ReportWaterRate(reportJ) / ReportOilRate(reportJ)
				Else
					ReportWOR(reportJ) = 0
				End If

				If ReportWOR(reportJ) <> 0 Then
					Reportfw(reportJ) = 1 / (1 + 1 / ReportWOR(reportJ))
				Else
					Reportfw(reportJ) = 0
				End If
			Next reportJ
		Else
			Exit Sub
		End If
		
	End Sub
	''' <summary>
	''' Blanks only the TextBox controls placed directly in grpOptResData; text boxes nested in
	''' another container inside the group are not reached.
	''' </summary>
	Private Sub btnClearOptional_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClearOptional.Click
		
		Dim foo As Object
		
		For	Each foo In grpOptResData.Controls
			If TypeOf foo Is TextBox Then
				Dim txtfoo As TextBox = foo
				txtfoo.Text = ""
			End If
		Next foo
				
	End Sub
	
	Private Sub btnOptional_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOptional.Click
		
		Dim Prompt As String
		Dim MsgBoxStyle As MsgBoxStyle
		Dim DlgTitle As String

		MsgBoxStyle = MsgBoxStyle.Critical
		DlgTitle = "Please input a value"
		
		' Depth, net thickness and area are required. A blank one shows a message, takes focus and
		' ends the handler, while values parsed before it stay assigned to their fields.
		If txtDEPTH.Text <> "" Then
			DEPTH = Double.Parse(txtDEPTH.Text, styles, curC)
		Else
			Prompt = "Please input a value for " & lblDepth.Text
			MsgBox(Prompt, MsgBoxStyle, DlgTitle)
			_Shared.ControlSetFocus(txtDEPTH)
			Exit Sub
		End If
		
		If txtTNET.Text <> "" Then
			TNET = Double.Parse(txtTNET.Text, styles, curC)
		Else
			Prompt = "Please input a value for " & lblTNET.Text
			MsgBox(Prompt, MsgBoxStyle, DlgTitle)
			_Shared.ControlSetFocus(txtTNET)
			Exit Sub
		End If
		
		If txtArea.Text <> "" Then
			' cboArea picks the unit: index 0 takes the value as acres, 1 divides by acrestofeet2,
			' and 2 converts through metre2tofeet2 first. With no selection ACRES keeps its
			' previous value.
			If cboArea.SelectedIndex = 0 Then
				ACRES = Double.Parse(txtArea.Text, styles, curC)
			ElseIf cboArea.SelectedIndex = 1 Then
				ACRES = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
			ElseIf cboArea.SelectedIndex = 2 Then 
				ACRES = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2
			End If
		Else
			Prompt = "Please input a value for " & lblArea.Text
			MsgBox(Prompt, MsgBoxStyle, DlgTitle)
			_Shared.ControlSetFocus(txtArea)
			Exit Sub
		End If
		
		' Blank optional inputs get defaults that are written back to their text boxes. The user
		' sees what was used, and the next click parses those values as entered ones.
		If txtPFORM.Text <> "" Then
			PFORM = Double.Parse(txtPFORM.Text, styles, curC)
		Else
			' Relies on DEPTH being parsed above: a depth of 1000 gives 14.7 + 1000 * 0.433 / 2 =
			' 231.2.
			PFORM = 14.7 + (DEPTH * 0.433 / 2)
			txtPFORM.Text = Format(PFORM, "0.00")
		End If
		
		If txtTFORM.Text <> "" Then
			TFORM = Double.Parse(txtTFORM.Text, styles, curC)
		Else
			' A depth of 1000 gives 70 + 1000 * 0.011 = 81.
			TFORM = 70 + (DEPTH * 0.011)
			txtTFORM.Text = Format(TFORM, "0.00")
		End If
		
		If txtTGROSS.Text <> "" Then
			TGROSS = Double.Parse(txtTGROSS.Text, styles, curC)
		Else
			' Relies on TNET being parsed above: a net value of 40 gives 50.
			TGROSS = TNET * 1.25
			txtTGROSS.Text = Format(TGROSS, "0.00")
		End If
		
		If txtRHORK.Text <> "" Then
			RHORK = Double.Parse(txtRHORK.Text, styles, curC)
		Else
			RHORK = 165
			txtRHORK.Text = Format(RHORK, "0.00")
		End If
		
		If txtALPHA.Text <> "" Then
			ALPHA = Double.Parse(txtALPHA.Text, styles, curC)
		Else
			ALPHA = 0.0306
			txtALPHA.Text = Format(ALPHA, "0.0000")
		End If
		
		If txtFTAVG.Text <> "" Then
			FTAVG = Double.Parse(txtFTAVG.Text, styles, curC)
		Else
			FTAVG = 0.6
			txtFTAVG.Text = Format(FTAVG, "0.00")
		End If
		
	End Sub
	
	Private Sub ctmnuCopyProfile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ctmnuCopyProfile.Click
		
		Dim s As String
		Dim i, j As Integer
		s = ""
			' Copies every row of gridProfiles, fixed rows included, as tab-separated cells with
			' CRLF ending each row, a layout that spreadsheets paste as a table. Passing True
			' keeps the text on the clipboard after the application exits.
			Try 'Copy output to clipboard
				With gridProfiles
					For i = 0 To .Rows.Count - 1
						For j = 0 To .Cols.Count - 1
							If j < .Cols.Count - 1 Then
								s = s & .Item(i, j) & Chr(9)
							ElseIf j = .Cols.Count - 1 Then
								s = s & .Item(i, j) & Chr(13) & Chr(10) 'new row
							End If
						Next j
					Next i
				End With
				Clipboard.SetDataObject(s, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try

	End Sub

    ''' <summary>
    ''' Uses the form-level CalcFrequency, not Calculate_Report's parameter. Values below 3 chart
    ''' the Report arrays once ReportPoints is positive, and others chart through
    ''' chartPrediction_AddXY2 once NoCalcPoints is positive. Indexes 0 to 3 select the Oil, Water,
    ''' Liquid and SteamInjection series, and any other index leaves the chart alone.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged

        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("SteamInjection")
                End If
            End If
        Else
            If NoCalcPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY2("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY2("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY2("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY2("SteamInjection")
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Both chart menu items act only on ChartPrediction.
    ''' </summary>
    Private Sub ctmnuCopyChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartPrediction.Click
        CopyChart(ChartPrediction)
    End Sub
    Private Sub ctmnuSaveChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartPrediction.Click
        SaveChart(ChartPrediction)
    End Sub

    ''' <summary>
    ''' Reuses the shared sdlgTextFile dialog, so its Title is set back to "Save As ..." after a
    ''' normal run. Errors from the dialog or SaveImage are shown in a message box instead of
    ''' propagating.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = ("PNG (Portable Network Graphics) file (*.png)|*.png|" & "Bitmap file (*.bmp)|*.bmp|" & "JPEG file (*.jpg)|*.jpg")
                .FileName = ""
                If .ShowDialog() = DialogResult.OK Then
                    ' The format follows the file name's ending, and EndsWith here ignores
                    ' case.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, ChartImageFormat.Jpeg)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The bitmap starts as Nothing so the Finally block can tell whether it was created. The
    ''' bitmap and the stream are both released whether or not the copy succeeded.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As Chart)
        Dim bmp As System.Drawing.Bitmap = Nothing
        Dim ms As New IO.MemoryStream 'MS as in Memory Stream
        Try
            ' The chart is rendered to a memory stream because the clipboard takes a Bitmap, not a
            ' Chart. The stream stays open while the Bitmap reads from it.
            ChartName.SaveImage(ms, ChartImageFormat.Bmp)
            bmp = New System.Drawing.Bitmap(ms)
            Clipboard.SetDataObject(bmp, True)
            MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            If bmp IsNot Nothing Then bmp.Dispose()
            ms.Dispose()
        End Try
    End Sub

End Class
