' Handlers on the main form keep paired PVT input fields in step, load the ribbon font controls,
' and import well data from text files. Leaving a PVT text box parses it with Val, stores it in
' the arrays at the slot for the entry selected in lstPVTName, then recomputes and redisplays the
' partner fields. The two import buttons read a file line by line into two-dimensional arrays
' indexed by the selected well in lstWellName and by a one-based row counter. They then redraw the
' grid and chart through Move_Grid/Series_AddXY or the layer versions, even after a read error.
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Globalization

Partial Public Class frmMain
	Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region " Variables and Constants declaration "

	'=============================================

	'----------------------------------------------

#End Region

	''' <summary>
	''' API gravity sets both specific gravity and standard-condition density; for example API 35
	''' gives SG 141.5/166.5 = 0.849850 and density 0.849850 × 62.43 = 53.0561.
	''' </summary>
	Private Sub txtAPIGravity_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAPIGravity.Leave

		' Arrays are one-based here, so list index 0 maps to slot 1, and no selection (-1) maps to
		' slot 0.
		PVTSelect = lstPVTName.SelectedIndex + 1

		' Emptying the box only blanks the derived boxes; the values already stored in the arrays
		' are kept.
		If Not txtAPIGravity.Text = "" Then
			' Val reads the leading numeric part of the text and returns 0 for text that starts
			' with no number.
			APIGravity(PVTSelect) = Val(txtAPIGravity.Text)
			OilDensSC(PVTSelect) = (141.5 / (APIGravity(PVTSelect) + 131.5)) * 62.43
			OilSG(PVTSelect) = 141.5 / (APIGravity(PVTSelect) + 131.5)
			txtODensSC.Text = Format(OilDensSC(PVTSelect), "0.0000")
			txtOilSG.Text = Format(OilSG(PVTSelect), "0.000000")
		ElseIf txtAPIGravity.Text = "" Then
			txtODensSC.Text = ""
			txtOilSG.Text = ""
		End If

	End Sub

	Private Sub txtOilSG_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOilSG.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtOilSG.Text = "" Then
			OilSG(PVTSelect) = Val(txtOilSG.Text)
			' This inverts the API formula, e.g. SG 0.85 gives 141.5/0.85 − 131.5 = 34.97, and
			' density follows from that API value.
			APIGravity(PVTSelect) = (141.5 / OilSG(PVTSelect)) - 131.5
			OilDensSC(PVTSelect) = (141.5 / (APIGravity(PVTSelect) + 131.5)) * 62.43
			txtAPIGravity.Text = Format(APIGravity(PVTSelect), "0.00")
			txtODensSC.Text = Format(OilDensSC(PVTSelect), "0.0000")
		ElseIf txtOilSG.Text = "" Then
			txtAPIGravity.Text = ""
			txtODensSC.Text = ""
		End If

	End Sub

	Private Sub txtODensSC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtODensSC.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtODensSC.Text = "" Then
			OilDensSC(PVTSelect) = Val(txtODensSC.Text)
			' Density over 62.43 is the specific gravity, which is turned into API; SG is then
			' recomputed from API, so it round-trips to density/62.43.
			APIGravity(PVTSelect) = (141.5 / (OilDensSC(PVTSelect) / 62.43)) - 131.5
			OilSG(PVTSelect) = 141.5 / (APIGravity(PVTSelect) + 131.5)
			txtAPIGravity.Text = Format(APIGravity(PVTSelect), "0.00")
			txtOilSG.Text = Format(OilSG(PVTSelect), "0.000000")
		ElseIf txtODensSC.Text = "" Then
			txtAPIGravity.Text = ""
			txtOilSG.Text = ""
		End If

	End Sub

	Private Sub txtGasGravityO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGasGravityO.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtGasGravityO.Text = "" Then
			GasGravityO(PVTSelect) = Val(txtGasGravityO.Text)
			' Gas density is gravity × 0.0763, e.g. 0.65 gives 0.049595; Val here re-parses the
			' stored number.
			GasDensSC(PVTSelect) = 0.0763 * Val(GasGravityO(PVTSelect))
			txtGasDensSC.Text = Format(GasDensSC(PVTSelect), "0.000000")
		ElseIf txtGasGravityO.Text = "" Then
			txtGasDensSC.Text = ""
		End If

	End Sub

	Private Sub txtGasDensSC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGasDensSC.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtGasDensSC.Text = "" Then
			GasDensSC(PVTSelect) = Val(txtGasDensSC.Text)
			' This inverts the gravity-to-density factor used in txtGasGravityO_Leave.
			GasGravityO(PVTSelect) = GasDensSC(PVTSelect) / 0.0763
			txtGasGravityO.Text = Format(GasGravityO(PVTSelect), "0.0000")
		ElseIf txtGasDensSC.Text = "" Then
			txtGasGravityO.Text = ""
		End If

	End Sub

	Private Sub txtOilRs_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOilRs.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		' Solution ratio and formation volume factor have no derived fields, so they are only
		' stored; empty text leaves the old value.
		If Not txtOilRs.Text = "" Then RsRFT(PVTSelect) = Val(txtOilRs.Text)

	End Sub

	Private Sub txtOilBo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOilBo.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtOilBo.Text = "" Then BoRFT(PVTSelect) = Val(txtOilBo.Text)

	End Sub

	Private Sub txtODensRC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtODensRC.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtODensRC.Text = "" Then
			OilDensRC(PVTSelect) = Val(txtODensRC.Text)
			' Gradient is density/144, e.g. 50 gives 0.347222; txtOilGradient_Leave applies the
			' reverse.
			OilGradient(PVTSelect) = OilDensRC(PVTSelect) / 144
			txtOilGradient.Text = Format(OilGradient(PVTSelect), "0.000000")
		ElseIf txtODensRC.Text = "" Then
			txtOilGradient.Text = ""
		End If

	End Sub

	Private Sub txtOilGradient_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOilGradient.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtOilGradient.Text = "" Then
			OilGradient(PVTSelect) = Val(txtOilGradient.Text)
			OilDensRC(PVTSelect) = OilGradient(PVTSelect) * 144
			txtODensRC.Text = Format(OilDensRC(PVTSelect), "0.0000")
		ElseIf txtOilGradient.Text = "" Then
			txtODensRC.Text = ""
		End If

	End Sub

	Private Sub txtWDensRC_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWDensRC.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtWDensRC.Text = "" Then
			WaterDensRC(PVTSelect) = Val(txtWDensRC.Text)
			WaterGradient(PVTSelect) = WaterDensRC(PVTSelect) / 144
			txtWaterGradient.Text = Format(WaterGradient(PVTSelect), "0.000000")
		ElseIf txtWDensRC.Text = "" Then
			txtWaterGradient.Text = ""
		End If

	End Sub

	Private Sub txtWaterGradient_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWaterGradient.Leave

		PVTSelect = lstPVTName.SelectedIndex + 1

		If Not txtWaterGradient.Text = "" Then
			WaterGradient(PVTSelect) = Val(txtWaterGradient.Text)
			' Multiplying by 144 undoes txtWDensRC_Leave, e.g. gradient 0.433 gives 62.3520.
			WaterDensRC(PVTSelect) = WaterGradient(PVTSelect) * 144
			txtWDensRC.Text = Format(WaterDensRC(PVTSelect), "0.0000")
		ElseIf txtWaterGradient.Text = "" Then
			txtWDensRC.Text = ""
		End If

	End Sub

	''' <summary>
	''' Adds one RibbonButton per font family reported by a temporary Graphics object, which is
	''' disposed once the list is read.
	''' </summary>
	Private Sub InitializeFontFaceComboBox()

		' Enumerate font families
		Dim objGraphics As Graphics = CreateGraphics()
		Dim aryFontFamilies() As FontFamily = FontFamily.GetFamilies(objGraphics)
		objGraphics.Dispose()

		' Add each FontFamily object to the ComboBox. 
		Dim objFontFamily As FontFamily
		For Each objFontFamily In aryFontFamilies
			FontFaceComboBox.Items.Add(New C1.Win.C1Ribbon.RibbonButton(objFontFamily.Name))
		Next objFontFamily

	End Sub

	' Updates the font ComboBoxes from the current report font.
	Private Sub UpdateFontGroupBasedOnCurrentTextSelection()

		' The font is built from the stored name and size, so the combo boxes show the family name
		' the constructed Font carries.
		Dim Font As Font = New Font(ReportFont, ReportFontSize)

		If Font Is Nothing Then
			' Clear font face and font size ComboBoxes.
			FontFaceComboBox.Text = ""
			FontSizeComboBox.Text = ""
		Else
			FontFaceComboBox.Text = Font.FontFamily.Name
			FontSizeComboBox.Text = Font.Size.ToString()
		End If

	End Sub

	Private Sub FontFaceComboBox_ChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontFaceComboBox.ChangeCommitted

		' The choice is written to both the user settings and the field, so the current session
		' and later runs use the same font.
		My.Settings.ReportFont = FontFaceComboBox.Text
		ReportFont = FontFaceComboBox.Text

	End Sub

	Private Sub FontSizeComboBox_ChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSizeComboBox.ChangeCommitted

		My.Settings.ReportFontSize = FontSizeComboBox.Text
		ReportFontSize = FontSizeComboBox.Text

	End Sub
	''' <summary>
	''' A line with exactly two fields is read as depth and pressure; any other line is read as ten
	''' fields: test number, MD, depth, pressure, HB and HA pressure, mobility, temperature, tool
	''' time and comment. Non-numeric text such as a header row makes Double.Parse throw, and a line
	''' with one field, such as a blank line, fails on Splitter(1); the Catch block then handles
	''' either case.
	''' </summary>
	Private Sub btnImportCSV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV1.Click

		Dim rdr As StreamReader
		Dim Line As String
		Dim Splitter() As Object
		Dim RowCount As Integer
		' A fixed en-US culture makes '.' the decimal point whatever the machine's regional
		' settings are.
		Dim Provider As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
		Dim Style As NumberStyles = (NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent)

		Try
			With odlgTextFile
				.CheckFileExists = True
				.CheckPathExists = True
				.DefaultExt = "txt"
				.DereferenceLinks = True
				.Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
				.Multiselect = False
				.RestoreDirectory = True
				.ShowHelp = False
				.ShowReadOnly = False
				.FileName = ""
				.Title = "Select a Pressure Depth datafile to import"
				.ValidateNames = True

				If .ShowDialog = Windows.Forms.DialogResult.OK Then

					rdr = New StreamReader(.OpenFile)
					' Positions the stream at its start so ReadLine begins at the first line of
					' the file.
					rdr.BaseStream.Seek(0, SeekOrigin.Begin)

					' Rows start at 1 and advance once per file line, so row N always holds line N
					' of the file.
					RowCount = 1

					WellSelect = lstWellName.SelectedIndex + 1

					Do Until rdr.Peek = -1

						Line = rdr.ReadLine
						Splitter = Line.Split(",")

						' Empty fields are skipped, which leaves whatever value that array cell
						' already held.
						If Splitter.GetLength(0) = 2 Then
							If Not Splitter(0) = "" Then Depth(WellSelect, RowCount) = Double.Parse(Splitter(0), Style, Provider)
							If Not Splitter(1) = "" Then Pressure(WellSelect, RowCount) = Double.Parse(Splitter(1), Style, Provider)
							Checked(WellSelect, RowCount) = True
						Else
							If Not Splitter(0) = "" Then TestNo(WellSelect, RowCount) = Double.Parse(Splitter(0), Style, Provider)
							If Not Splitter(1) = "" Then DepthMD(WellSelect, RowCount) = Double.Parse(Splitter(1), Style, Provider)
							If Not Splitter(2) = "" Then Depth(WellSelect, RowCount) = Double.Parse(Splitter(2), Style, Provider)
							If Not Splitter(3) = "" Then Pressure(WellSelect, RowCount) = Double.Parse(Splitter(3), Style, Provider)
							If Not Splitter(4) = "" Then HBPressure(WellSelect, RowCount) = Double.Parse(Splitter(4), Style, Provider)
							If Not Splitter(5) = "" Then HAPressure(WellSelect, RowCount) = Double.Parse(Splitter(5), Style, Provider)
							If Not Splitter(6) = "" Then Mobility(WellSelect, RowCount) = Double.Parse(Splitter(6), Style, Provider)
							If Not Splitter(7) = "" Then Temperature(WellSelect, RowCount) = Double.Parse(Splitter(7), Style, Provider)
							If Not Splitter(8) = "" Then ToolTime(WellSelect, RowCount) = Double.Parse(Splitter(8), Style, Provider)
							If Not Splitter(9) = "" Then PDComment(WellSelect, RowCount) = Splitter(9)
							Checked(WellSelect, RowCount) = True
						End If

						' The point count becomes the last row whose first two fields are both
						' filled, so a trailing partial row does not extend it.
						If Splitter(0) <> "" And Splitter(1) <> "" Then NoPoints_PD(WellSelect) = RowCount

						RowCount = RowCount + 1

					Loop

					' Repeats Replace until InStr finds no comma, so no stored comment contains
					' one.
					For RowCount = 1 To NoPoints_PD(WellSelect)
						Do Until InStr(PDComment(WellSelect, RowCount), ",") = 0
							PDComment(WellSelect, RowCount) = Replace(PDComment(WellSelect, RowCount), ",", " ")
						Loop
					Next

					' Redraws the grid and the chart series for the well that was just filled.
					Move_Grid()
					Series_AddXY(WellSelect)

				End If

			End With
		Catch ex As Exception
			' The rows parsed before the failure stay in the arrays, so the grid and chart are
			' still refreshed to show them.
			MessageBox.Show(ex.Message, Me.Text)
			Move_Grid()
			Series_AddXY(WellSelect)
		Finally
			' Closing the reader also closes the stream opened by the dialog; rdr is unset when
			' the dialog is cancelled.
			If Not rdr Is Nothing Then rdr.Close()
		End Try

	End Sub
	''' <summary>
	''' Each line of the layer file fills one LDepth row from its first field only; RowCount
	''' advances on every line, including blank ones.
	''' </summary>
	Private Sub btnImportCSV2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV2.Click

		Dim rdr As StreamReader
		Dim Line As String
		Dim Splitter() As Object
		Dim RowCount As Integer
		Dim Provider As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
		Dim Style As NumberStyles = (NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent)

		Try
			With odlgTextFile
				.CheckFileExists = True
				.CheckPathExists = True
				.DefaultExt = "txt"
				.DereferenceLinks = True
				.Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
				.Multiselect = False
				.RestoreDirectory = True
				.ShowHelp = False
				.ShowReadOnly = False
				.FileName = ""
				.Title = "Select a Layer Depth values datafile to import"
				.ValidateNames = True

				If .ShowDialog = Windows.Forms.DialogResult.OK Then

					rdr = New StreamReader(.OpenFile)
					rdr.BaseStream.Seek(0, SeekOrigin.Begin)

					RowCount = 1

					WellSelect = lstWellName.SelectedIndex + 1

					Do Until rdr.Peek = -1

						Line = rdr.ReadLine

						' The line is split on spaces with the shared helper rather than on
						' commas.
						Splitter = Shared_Variables.Split_String(Line, " ")

						If Splitter(0) <> "" Then LDepth(WellSelect, RowCount) = Double.Parse(Splitter(0), Style, Provider)

						RowCount = RowCount + 1

					Loop

					' Refreshes the layer grid and draws the layer series on chartMain for the
					' selected well.
					Move_Grid_Layer()
					Series_AddXY_Layer(WellSelect, chartMain)

				End If

			End With
		Catch ex As Exception
			MessageBox.Show(ex.Message, Me.Text)
			Move_Grid_Layer()
			Series_AddXY_Layer(WellSelect, chartMain)
		Finally
			If Not rdr Is Nothing Then rdr.Close()
		End Try

	End Sub

End Class
