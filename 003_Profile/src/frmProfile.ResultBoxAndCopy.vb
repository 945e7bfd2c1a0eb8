' Handles the result panel and the export actions of the profile form: it colours the result
' labels, splits text into words, sizes facility capacities on top of the main calculation, builds
' chart tooltips, and copies grids and charts to the clipboard or saves the main chart to a file.
' The capacity sizing and the tooltips both read the monthly_ and rpt_ arrays together with
' FieldType, so their output reflects whatever btnCalculate_Click last filled in. The two
' grid-copy handlers share one pattern: row 0 becomes a single header line and every later row
' becomes one tab-separated line.
Partial Class frmProfile
	Inherits C1.Win.C1Ribbon.C1RibbonForm

	''' <summary>
	''' Applies one back colour to every output label of the result box, including the six facility
	''' capacity labels written by btnQuickFacCalc_Click, so a single call restyles the whole panel.
	''' </summary>
	Private Sub Init_ResultBox(ByVal SetResultColor As Color)
		lblBUProduction.BackColor = SetResultColor
		lblOfftakeRate.BackColor = SetResultColor
		lblPlatEnd.BackColor = SetResultColor
		lblPlatEndProd.BackColor = SetResultColor
		lblPlatEndProdPercent.BackColor = SetResultColor
		lblDeclineDuration.BackColor = SetResultColor
		lblTotalDuration.BackColor = SetResultColor
		lblTotalProduction.BackColor = SetResultColor
		lblAbandonRate.BackColor = SetResultColor
		lblAcreWell.BackColor = SetResultColor
		lblNoProdWells.BackColor = SetResultColor
		lblNoInjWells.BackColor = SetResultColor
		lblResPerWell.BackColor = SetResultColor
		lblNoWorkovers.BackColor = SetResultColor
		lblResPerWO.BackColor = SetResultColor
		lblFOilSep2.BackColor = SetResultColor
		lblFTotLiq2.BackColor = SetResultColor
		lblFWatProd2.BackColor = SetResultColor
		lblFWatInj2.BackColor = SetResultColor
		lblFGasInj2.BackColor = SetResultColor
		lblFGasComp2.BackColor = SetResultColor
		lblPRecovery.BackColor = SetResultColor
		lblGasSF2.BackColor = SetResultColor
	End Sub

	'Section : Split string using defined delimiters

	Public Function Split_String(ByVal InputText As String, Optional ByVal Delimiter As String = " ") As Object
		' Tabs become spaces, each of the fourteen punctuation and bracket characters becomes a
		' space, runs of spaces are collapsed, and the rest is split; for example "a,(b)  c" turns
		' into "a b c" and then into the array {"a","b","c"}, returned as an Object.
		Dim i As Integer
		' remove the following characters: !?,;:"'()[]{}=
		Dim Str As String = Trim(Replace(InputText, ControlChars.Tab, " "))
		' The doubled quote inside the literal is a single character, so the length is 14 and the
		' loop visits each character once.
		Dim MaxGroupingChars As Integer = Len("!?,;:""'()[]{}=")

		For i = 1 To MaxGroupingChars
			' Mid is 1-based, so i runs from 1 to 14; the Trim after each pass drops any space
			' that a replacement created at either end.
			Str = Trim(Replace(Str, Mid("!?,;:""'()[]{}=", i, 1), " "))
		Next

		' A single Replace pass is not enough: three spaces become two, so the loop repeats until
		' InStr returns 0, which reads as False.
		Do While InStr(Str, "  ")
			Str = Replace(Str, "  ", " ")
		Loop


		' An empty delimiter falls back to Split's default of a space, because an empty delimiter
		' would return the whole string as one element.
		If Len(Delimiter) = 0 Then
			Split_String = Split(Str)
		Else
			Split_String = Split(Str, Delimiter)
		End If
		'End Section : Split string using defined delimiters		
	End Function



	Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
		' The About form is modal and owned by this form; because ShowDialog leaves the form
		' undisposed, Dispose is called after it closes.
		Dim frmAbout As New frmAbout
		frmAbout.ShowDialog(Me)
		frmAbout.Dispose()
	End Sub

	Private Sub btnQuickFacCalc_Click(sender As Object, e As EventArgs) Handles btnQuickFacCalc.Click
		Dim str As String

		' These are Object variables that start as Nothing, and late-bound comparison treats
		' Nothing as zero. Despite the sum names, the loop below stores peak monthly values in
		' them, not sums.
		Dim sumGasComBO, sumMonthlyGasComp, sumMonthlyLiqProd, SumMonthlyFWProd, sumMonthlyGasSales, sumMonthlyWatCyc, sumMonthlyGasCyc, sysAvailability, sumOilProd, sumMonthlyWIRate As Object
		Dim i As Integer
		Dim dblUptime As Double
		'Section : Calculate and display the facility capacities
		If txtQLFDowntime.Text <> "" Then
			' The entry is a percentage, so 95 gives an availability of 0.95, and every capacity
			' below is divided by it.
			Double.TryParse(txtQLFDowntime.Text, AllNumberStyles, curC, dblUptime)
			sysAvailability = dblUptime / 100
		Else
			str = "Please input a value for System Uptime [%]"
			MsgBox(str, MsgBoxStyle.Critical, "Please input a value")
			ControlSetFocus(txtQLFDowntime)
			Exit Sub
		End If
		' The calculation runs first, so TotalMonths and the monthly arrays reflect the current
		' inputs before their peaks are taken.
		btnCalculate_Click(btnCalculate, New System.EventArgs)
		' Each capacity is sized on the highest monthly rate from month 1 to TotalMonths, so a
		' later, lower rise after a dip does not replace an earlier peak.
		For i = 1 To TotalMonths
			If monthly_WaterProd(i) > sumMonthlyWatCyc Then sumMonthlyWatCyc = monthly_WaterProd(i)
			If monthly_GIRate(i) > sumMonthlyGasCyc Then sumMonthlyGasCyc = monthly_GIRate(i)
			' Oil fields track the oil, liquid and water-injection peaks, plus the peak of gas
			' lift plus produced gas in the same month. Other field types only track
			' monthly_OilProd, which here holds the main gas rate (the tooltip labels it "Gas
			' rate"), as the compression peak.
			If FieldType = "Oil" Then
				If monthly_OilProd(i) > sumMonthlyGasComp Then sumMonthlyGasComp = monthly_OilProd(i)
				If monthly_TotalLiqProd(i) > sumMonthlyLiqProd Then sumMonthlyLiqProd = monthly_TotalLiqProd(i)
				If monthly_WIRate(i) > sumMonthlyWIRate Then sumMonthlyWIRate = monthly_WIRate(i)
				If monthly_GasLift(i) + monthly_GasProd(i) > sumGasComBO Then sumGasComBO = monthly_GasLift(i) + monthly_GasProd(i)
			Else
				If monthly_OilProd(i) > sumGasComBO Then sumGasComBO = monthly_OilProd(i)
			End If
		Next
		If FieldType = "Oil" Then
			' Each capacity is the peak divided by availability; for example, an oil peak of 9500
			' at 95% uptime is shown as "10000.0" in the oil separation label.
			lblFOilSep2.Text = Format(sumMonthlyGasComp / sysAvailability, "0.0")
			lblFTotLiq2.Text = Format(sumMonthlyLiqProd / sysAvailability, "0.0")
			lblFWatInj2.Text = Format(sumMonthlyWIRate / sysAvailability, "0.0")
		Else
			' Oil separation, total liquid and water injection have no meaning outside an oil
			' field, so those labels are cleared.
			lblFOilSep2.Text = ""
			lblFTotLiq2.Text = ""
			lblFWatInj2.Text = ""
		End If

		' Water production, gas injection and gas compression are sized for every field type.
		lblFWatProd2.Text = Format(sumMonthlyWatCyc / sysAvailability, "0.0")
		lblFGasInj2.Text = Format(sumMonthlyGasCyc / sysAvailability, "0.0")
		lblFGasComp2.Text = Format(sumGasComBO / sysAvailability, "0.0")
		'End Section : Calculate and display the facility capacities
	End Sub

	Private Sub chartMain_AxisScrollBarClicked(sender As Object, e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked

		' Any axis's zoom-reset button resets X, Y and the secondary Y axis together; setting
		' IsHandled stops the chart's own reset of just the clicked axis.
		If (e.ButtonType = System.Windows.Forms.DataVisualization.Charting.ScrollBarButtonType.ZoomReset) Then
			e.IsHandled = True
			chartMain.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
			chartMain.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
			chartMain.ChartAreas("ChartArea1").AxisY2.ScaleView.ZoomReset()
		End If

	End Sub

	Private Sub Chart_CursorPositionChanging(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.CursorEventArgs) Handles chartMain.CursorPositionChanging
		' Passes the axis and the proposed cursor position on each cursor move.
		SetPosition(e.Axis, e.NewPosition)
	End Sub
	Private Sub SetPosition(ByVal axis As System.Windows.Forms.DataVisualization.Charting.Axis, ByVal position As Double)
		' The position is NaN when the cursor is cleared, and there is nothing to place then.
		If Double.IsNaN(position) Then
			Return
		End If
		If axis.Name = 0 Then
		Else
		End If
	End Sub

	Private Sub chartMain_GetToolTipText(sender As Object, e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartMain.GetToolTipText
		Dim iSeries As Integer
		Dim iPointStart As Integer
		Dim iPointEnd As Integer
		Dim result As System.Windows.Forms.DataVisualization.Charting.HitTestResult
		Dim ToolTipText As String


		' Only data points get a tooltip. The chart is hit-tested again at the mouse position to
		' get the series and point index, and the report arrays are read at that index plus one.
		Select Case e.HitTestResult.ChartElementType
			Case System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint
				'Find the selected series and datapointindex
				iSeries = 1
				result = chartMain.HitTest(e.X, e.Y)
				If result.ChartElementType = System.Windows.Forms.DataVisualization.Charting.ChartElementType.DataPoint Then
					' The series name picks the tooltip layout: the rate breakdown, the well
					' count, or the cumulative volumes.
					If result.Series.Name = "Field Profile" Then
						ToolTipText = "Date : " & Format(rpt_Dates(result.PointIndex), "MMM-yyyy")
						' For oil fields, each optional line is added only when its rate at that
						' point is nonzero, which keeps tooltips short in months without water,
						' injection or gas lift.
						If FieldType = "Oil" Then
							ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Oil rate : " & Format(rpt_OilProd(result.PointIndex + 1), "0.00")
							If Not rpt_GasProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas rate : " & Format(rpt_GasProd(result.PointIndex + 1), "0.00")
							If Not rpt_WaterProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Water rate : " & Format(rpt_WaterProd(result.PointIndex + 1), "0.00")
							If Not rpt_WaterProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Liquid rate : " & Format(rpt_TotalLiqProd(result.PointIndex + 1), "0.00")
							' Watercut is water over total liquid at the same point; for example,
							' 300 water in 1200 liquid is shown as "25.0%".
							If Not rpt_WaterProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Watercut : " & Format(rpt_WaterProd(result.PointIndex + 1) / rpt_TotalLiqProd(result.PointIndex + 1), "0.0%")

							If Not rpt_WIRate(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Water Injection : " & Format(rpt_WIRate(result.PointIndex + 1), "0.00")
							If Not monthly_GIRate(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas Injection : " & Format(rpt_GIRate(result.PointIndex + 1), "0.00")
							If Not monthly_GasLift(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas Lift : " & Format(rpt_GasLift(result.PointIndex + 1), "0.00")
							' Gas compression is gas lift plus produced gas, the same sum that
							' btnQuickFacCalc_Click uses to size compression.
							If Not rpt_GasProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas Compression : " & Format(rpt_GasLift(result.PointIndex + 1) + rpt_GasProd(result.PointIndex + 1), "0.00")
							If Not monthly_GasSales(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas Sales : " & Format(rpt_GasSales(result.PointIndex + 1), "0.00")

						Else
							' For non-oil fields, the oil array is labelled as the gas rate and
							' the gas array as condensate, the same reading used for capacity
							' sizing.
							ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Gas rate : " & Format(rpt_OilProd(result.PointIndex + 1), "0.00")
							If Not rpt_GasProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & "Condensate rate : " & Format(rpt_GasProd(result.PointIndex + 1), "0.00")
						End If
						e.Text = ToolTipText
					ElseIf result.Series.Name = "Well Potential" Then
						' The "####" format prints nothing for zero, but the nonzero check on the
						' next line already skips that case.
						ToolTipText = "Date : " & rpt_Dates(result.PointIndex + 1)
						If Not monthly_WellNo(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
						ControlChars.NewLine & "Production Wells : " & Format(rpt_WellNo(result.PointIndex + 1), "####")
						e.Text = ToolTipText
					ElseIf result.Series.Name = "Cumulative" Then
						ToolTipText = "Date : " & rpt_Dates(result.PointIndex + 1)

						ToolTipText = ToolTipText & _
						ControlChars.NewLine & "Cumulatives"
						' Cumulative volumes follow the same rule: an item is listed only when its
						' monthly rate at that point is nonzero, even though the printed number is
						' the running total.
						If FieldType = "Oil" Then
							ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Oil : " & Format(rpt_CumOilProd(result.PointIndex + 1), "0.0")
							If Not rpt_GasProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Gas : " & Format(rpt_CumGasProd(result.PointIndex + 1), "0.0")
							If Not rpt_WaterProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Water : " & Format(rpt_CumWaterProd(result.PointIndex + 1), "0.0")
							If Not rpt_WaterProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Liquid : " & Format(rpt_CumTotalLiqProd(result.PointIndex + 1), "0.0")
							If Not rpt_WIRate(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Water Injection : " & Format(rpt_CumWI(result.PointIndex + 1), "0.0")
							If Not monthly_GIRate(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Gas Injection : " & Format(rpt_CumGI(result.PointIndex + 1), "0.0")
							If Not monthly_GasSales(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Gas Sales : " & Format(rpt_CumGasSales(result.PointIndex + 1), "0.0")
						Else
							ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Gas : " & Format(rpt_CumOilProd(result.PointIndex + 1), "0.0")
							If Not rpt_GasProd(result.PointIndex + 1) = 0 Then ToolTipText = ToolTipText & _
							ControlChars.NewLine & " Condensate : " & Format(rpt_CumGasProd(result.PointIndex + 1), "0.00")
						End If
						e.Text = ToolTipText
					End If
				End If
		End Select

	End Sub

	Private Sub cboMainChart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMainChart.SelectedIndexChanged
		' The chart is only redrawn after a calculation has produced report points. When no
		' profile type has been chosen yet, the saved setting is used.
		If ReportPoints > 0 Then
			If ProfileType = Nothing Then ProfileType = My.Settings.ProfileType
			chartMain_AddXY(ProfileType, ReportPoints)
		End If
	End Sub

	Private Sub btnCopyFieldGrid_Click(sender As Object, e As EventArgs) Handles btnCopyFieldGrid.Click
		Dim i, j As Integer
		Dim CopyString As String = ""
		Try
			' Header captions may contain line breaks, so those are replaced with spaces to keep
			' the header on one line. Cells are separated by tabs, and the last column ends the
			' line.
			For j = 0 To gridField.Cols.Count - 1
				If j < (gridField.Cols.Count - 1) Then
					CopyString = CopyString & gridField(0, j).Replace(ControlChars.NewLine, " ") & ControlChars.Tab
				ElseIf j = (gridField.Cols.Count - 1) Then
					CopyString = CopyString & gridField(0, j).Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
				End If
			Next
			' This Replace turns the header's closing newline into a trailing space before a
			' single newline is added back, so the header always ends with exactly one line break.
			CopyString = CopyString.Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
			' Data rows start at 1 and copy cell values as they are, giving tab-separated text
			' that pastes cell by cell into a spreadsheet.
			For i = 1 To gridField.Rows.Count - 1
				For j = 0 To gridField.Cols.Count - 1
					If j < (gridField.Cols.Count - 1) Then
						CopyString = CopyString & gridField(i, j) & ControlChars.Tab
					ElseIf j = (gridField.Cols.Count - 1) Then
						CopyString = CopyString & gridField(i, j) & ControlChars.NewLine
					End If
				Next
			Next
			' Passing True keeps the text on the clipboard after the application exits. Any error
			' while reading the grid or setting the clipboard skips the success message and shows
			' the exception text.
			Clipboard.SetDataObject(CopyString, True)
			MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
		End Try
	End Sub

	Private Sub btnCopyWellGrid_Click(sender As Object, e As EventArgs) Handles btnCopyWellGrid.Click
		Dim i, j As Integer
		Dim CopyString As String = ""
		Try
			' This is the same header and row layout as the field grid copy, applied to the wells
			' grid.
			For j = 0 To gridWells.Cols.Count - 1
				If j < (gridWells.Cols.Count - 1) Then
					CopyString = CopyString & gridWells(0, j).Replace(ControlChars.NewLine, " ") & ControlChars.Tab
				ElseIf j = (gridWells.Cols.Count - 1) Then
					CopyString = CopyString & gridWells(0, j).Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
				End If
			Next
			CopyString = CopyString.Replace(ControlChars.NewLine, " ") & ControlChars.NewLine
			For i = 1 To gridWells.Rows.Count - 1
				For j = 0 To gridWells.Cols.Count - 1
					If j < (gridWells.Cols.Count - 1) Then
						CopyString = CopyString & gridWells(i, j) & ControlChars.Tab
					ElseIf j = (gridWells.Cols.Count - 1) Then
						CopyString = CopyString & gridWells(i, j) & ControlChars.NewLine
					End If
				Next
			Next
			Clipboard.SetDataObject(CopyString, True)
			MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
		End Try
	End Sub

	Private Sub btnCopyChartMain_Click(sender As Object, e As EventArgs) Handles btnCopyChartMain.Click
		Dim streamMeta As New System.IO.MemoryStream()
		Dim btm As Bitmap
		' The chart is rendered into memory as a BMP, then loaded back as a Bitmap so it can be
		' placed on the clipboard as an image rather than as a file.
		chartMain.SaveImage(streamMeta, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
		btm = New Bitmap(streamMeta)

		Clipboard.SetImage(btm)
		MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
	End Sub
	Private Sub btnCopyChartWell_Click(sender As Object, e As EventArgs) Handles btnCopyChartWell.Click
		Dim streamMeta As New System.IO.MemoryStream()
		Dim btm As Bitmap
		' This is the same in-memory copy, applied to the well chart.
		chartWell.SaveImage(streamMeta, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
		btm = New Bitmap(streamMeta)

		Clipboard.SetImage(btm)
		MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
	End Sub
	Private Sub btnCopyChartGOR_Click(sender As Object, e As EventArgs) Handles btnCopyChartGOR.Click
		Dim streamMeta As New System.IO.MemoryStream()
		Dim btm As Bitmap
		' This is the same in-memory copy, applied to the GOR chart.
		chartGORNp.SaveImage(streamMeta, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
		btm = New Bitmap(streamMeta)

		Clipboard.SetImage(btm)
		MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
	End Sub
	Private Sub mnuCopyChartWater_Click(sender As Object, e As EventArgs) Handles btnCopyChartWater.Click
		Dim streamMeta As New System.IO.MemoryStream()
		Dim btm As Bitmap
		' This is the same in-memory copy, applied to the water chart; the handler is wired to the
		' copy-water button.
		chartNpfw.SaveImage(streamMeta, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
		btm = New Bitmap(streamMeta)

		Clipboard.SetImage(btm)
		MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.Information, "Copy Chart to Clipboard")
	End Sub

	Private Sub btnSaveChartMain_Click(sender As Object, e As EventArgs) Handles btnSaveChartMain.Click
		' save the main chart as an image
		Try
			With sdlgTextFile
				.Title = "Save Main Chart Image As ..."
				.AddExtension = True
				.CheckPathExists = True
				.CreatePrompt = False
				.OverwritePrompt = True
				.ValidateNames = True
				.DefaultExt = "PNG"
				.Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
				.FileName = ""
				If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
					FileName = .FileName
					' The image format comes from the file name's ending, ignoring case, so
					' "Profile.JPG" is saved as JPEG. Both "jpg" and "jpeg" endings are accepted.
					If .FileName.EndsWith("png", System.StringComparison.OrdinalIgnoreCase) Then
						chartMain.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
					ElseIf .FileName.EndsWith("bmp", System.StringComparison.OrdinalIgnoreCase) Then
						chartMain.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
					ElseIf .FileName.EndsWith("jpg", System.StringComparison.OrdinalIgnoreCase) OrElse .FileName.EndsWith("jpeg", System.StringComparison.OrdinalIgnoreCase) Then
						chartMain.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
					Else
						' A name typed with any other ending is rejected without saving anything.
						MsgBox("Unsupported image file type", MsgBoxStyle.Exclamation, APP_NAME)
						.Title = "Save As ..."
						Exit Sub
					End If

					MsgBox("Saved Chart successfully", MsgBoxStyle.Information, APP_NAME)
				End If

				' The dialog is a form-level field, so its title is put back to "Save As ..." on
				' every path through the handler, including the unsupported-type exit.
				.Title = "Save As ..."
			End With
		Catch Exp As Exception
			MessageBox.Show(Exp.Message, APP_NAME)
		End Try
	End Sub
End Class
