' Renders this form's vertical-well water coning inputs and results into a three-page PDF using
' the shared _c1pdf document, then lets the user save and open it. Layout is done by hand: a
' working rectangle starts from GetPageRect and is stepped down one text line at a time. Label and
' value columns are sized as fractions of the page width. Page one holds the input data, critical
' rates and breakthrough results read from the form's controls, page two the chart image, and page
' three the first 40 grid rows passed to RenderResultTable. Footers are added only after every
' page exists, and the file dialog comes last.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.C1Pdf

Partial Friend Class frmWConing
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface
	
	''' <summary>
	''' Form controls whose Text values are copied into the PDF; lblSC and lblBJ label rows of the
	''' results block on page one, and lblCritRate1 to lblCritRate5 label the critical-rate rows.
	''' </summary>
	Public WithEvents lblBJ As DevComponents.DotNetBar.LabelX
	Public WithEvents lblSC As DevComponents.DotNetBar.LabelX
	Public WithEvents txtOilBo As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtOilUo As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtRadPerm As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtEPkro As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents lblCritRate3 As DevComponents.DotNetBar.LabelX
	Public WithEvents lblCritRate5 As DevComponents.DotNetBar.LabelX
	Public WithEvents lblCritRate4 As DevComponents.DotNetBar.LabelX
	Public WithEvents lblCritRate2 As DevComponents.DotNetBar.LabelX
	Public WithEvents lblCritRate1 As DevComponents.DotNetBar.LabelX
	Public WithEvents lblkvkh As DevComponents.DotNetBar.LabelX

	''' <summary>
	''' Save dialog held by the form; btnPDF_Click sets its title, filter, extension and prompt
	''' options each time it is used.
	''' </summary>
	Dim WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog

#Region "File Output"

	''' <summary>
	''' Builds the whole report in memory before asking for a file name, so a cancelled dialog
	''' writes nothing. Each section's starting Y comes from the previous section's column
	''' rectangle, so the sections must be drawn in this order.
	''' </summary>
	Private Sub btnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDF.Click
		Me.Cursor = Cursors.WaitCursor

		Dim bmp As Bitmap

		Dim strm As New System.IO.MemoryStream

		' Clear drops pages and content left from an earlier click, so each report starts from an
		' empty document.
		_c1pdf.Clear()

		With _c1pdf.DocumentInfo
			.Title = Text
			.Author = Environment.UserName.ToString
			.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
			.Creator = "WaterDrive. " + _Shared.CopyRightString
			.CreationDate = Format(Now, "Long Date")
		End With


		' The title font is two points above the body size and the small font two below; with a
		' ReportFontSize of 10 this gives 12 bold, 10 and 8. All three are disposed in the Finally
		' block.
		Dim rptFont As Font = New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
		Dim rptFontBody As Font = New Font(ReportFont, ReportFontSize, FontStyle.Regular)
		Dim rptFontBodySmall As Font = New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

		Dim rect As RectangleF = GetPageRect()
		Dim newrect As RectangleF = rect
		Dim newrect2 As RectangleF

		_c1pdf.DrawString("WaterDrive Vertical Well Water Coning Calculations Report", rptFont, Brushes.Silver, newrect)

		' Each step moves Y down by a font size plus a gap and recomputes Height as rect.Height
		' minus the new Y, so the drawing box shrinks as the cursor descends. Header steps use a
		' 12-point gap; table rows later use 6.
		newrect.Y = newrect.Y + (rptFont.Size + 12)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString("File Name : " & ConingFileName, rptFontBodySmall, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 12)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString("Input Data", rptFontBody, Brushes.Silver, newrect)

		Dim newrect2col1 As RectangleF
		Dim newrect2col2 As RectangleF
		newrect2col1 = newrect
		newrect2col2 = newrect2col1
		newrect2col1 = newrect
		' Splits the area into two columns, each half the width less 12, with the second aligned
		' to the right edge, leaving a 24-point gutter. The height reserves 18 rows, one per input
		' drawn below; with a 10-point body font that is 16 * 18 = 288 points. The next section
		' starts from this height, so adding a row means raising the 18.
		newrect2col1.Width = ((rect.Width / 2) - 12)
		newrect2col1.Height = (rptFontBody.Size + 6) * 18
		newrect2col2 = newrect2col1
		newrect2col2.X = (rect.Right - newrect2col2.Width)
		newrect = newrect2col1

		' Every row advances before drawing, so the first label sits one row below the Input Data
		' heading rather than on top of it.
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblPerf.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblOilZone.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblThickness.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblWellRadius.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblDrainageRadius.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblPoro.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblRadPerm.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblVertPerm.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblkvkh.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblEPkro.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblEPkrw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		' The density labels get the unit selected in the matching combo box appended, while the
		' value column draws txtOilDens.Text and txtWatDens.Text alone.
		_c1pdf.DrawString(lblOilDens.Text & ", " & cboOilDensityRC.SelectedItem, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblWatDens.Text & ", " & cboWatDensityRC.SelectedItem, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblOilBo.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblWatBw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblOilUo.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblWatUw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblOilFlowRate.Text, rptFontBody, Brushes.Black, newrect)

		' Values restart at the top of the right column and step by the same amounts as the
		' labels, so each value lines up with its label only while both lists keep the same order.
		newrect = newrect2col2
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtPerf.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtOilZone.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtThickness.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtWellRadius.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtDrainageRadius.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtPoro.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtRadPerm.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtVertPerm.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtkvkh.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtEPkro.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtEPkrw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtOilDens.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtWatDens.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtOilBo.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtWatBw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtOilUo.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtWatUw.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtOilFlowRate.Text, rptFontBody, Brushes.Black, newrect)

		newrect = rect
		' The next section starts below the reserved 18-row block plus a 10-point gap, whatever
		' the length of the last label.
		newrect.Y = newrect2col1.Y + newrect2col1.Height
		newrect.Y = newrect.Y + (rptFontBody.Size + 10)
		newrect.Height = rect.Height - newrect.Y
		' Newlines in the label are replaced with spaces so this heading stays on one line; the
		' same text is drawn later unchanged as a column heading.
		_c1pdf.DrawString(lblCritRate.Text.Replace(vbNewLine, " "), rptFontBody, Brushes.Silver, newrect)

		newrect2col1 = newrect
		newrect2col1.Width = (rect.Width / 2) - 12
		' Five label/value rows for the critical rates reuse the half-width split; the 5 in the
		' height must match the number of rows drawn, because the next section starts below it.
		newrect2col1.Height = (rptFontBody.Size + 6) * 5
		newrect2col2 = newrect2col1
		newrect2col2.X = (rect.Right - newrect2col1.Width)
		newrect = newrect2col1


		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate1.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate2.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate3.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate4.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate5.Text, rptFontBody, Brushes.Black, newrect)

		newrect = newrect2col2
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRate1.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRate2.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRate3.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRate4.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRate5.Text, rptFontBody, Brushes.Black, newrect)


		newrect = rect
		newrect.Y = newrect2col1.Y + newrect2col1.Height
		newrect.Y = newrect.Y + (rptFontBody.Size + 10)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString("Results for Production above Critical Rate", rptFontBody, Brushes.Silver, newrect)

		newrect2col1 = rect
		newrect2col2 = newrect2col1
		newrect2 = newrect2col1
		newrect2col1 = newrect
		' Three columns, each a third of the width less 12: newrect2col1 keeps the left edge for
		' row labels, newrect2 sits two widths from the right edge for critical rates, and
		' newrect2col2 is flush right for breakthrough times. The height reserves 4 rows: the
		' heading row plus the SC, BJ and actual rows.
		newrect2col1.Width = (rect.Width / 3) - 12
		newrect2col1.Height = (rptFontBody.Size + 6) * 4
		newrect2 = newrect2col1
		newrect2.X = (rect.Right - (2 * newrect2.Width))
		newrect2col2 = newrect2col1
		newrect2col2.X = rect.Right - newrect2col2.Width
		newrect = newrect2col1


		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		' A blank fills the heading row of the label column. The following step uses a 14-point
		' gap instead of 6, leaving room under the column headings, where lblCritRate's text keeps
		' its line breaks.
		_c1pdf.DrawString(" ", rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 14)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblSC.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblBJ.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString("Actual Breakthrough Time", rptFontBody, Brushes.Black, newrect)

		newrect = newrect2
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblCritRate.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 14)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRateSC.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtCritRateBJ.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		' The actual-breakthrough row has no critical-rate value, so a blank string is drawn in
		' its place.
		_c1pdf.DrawString(" ", rptFontBody, Brushes.Black, newrect)

		newrect = newrect2col2
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(lblBreakthrough.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 14)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtBreakthroughSC.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtBreakthroughBJ.Text, rptFontBody, Brushes.Black, newrect)

		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		newrect.Height = rect.Height - newrect.Y
		_c1pdf.DrawString(txtBreakthroughAct.Text, rptFontBody, Brushes.Black, newrect)

		' Page two holds only the title and the chart.
		_c1pdf.NewPage()

		newrect = rect
		_c1pdf.DrawString("Results for Production above Critical Rate", rptFont, Brushes.Silver, newrect)
		newrect.Y = newrect.Y + (rptFontBody.Size + 6)
		' Inflate with a negative height moves the top down and the bottom up by the title size
		' plus 6 each, on top of the earlier body-size step. Height is then fixed at 370 points
		' whatever the page size.
		newrect.Inflate(0, -rptFont.Size - 6)
		newrect.Height = 370

		' The chart is exported as PNG into a memory stream, and the position is rewound to 0 so
		' Bitmap reads from the start. GDI+ needs the stream to stay open while the bitmap is in
		' use, so both are disposed only in Finally.
		chartMain.SaveImage(strm, DataVisualization.Charting.ChartImageFormat.Png)
		strm.Position = 0
		bmp = New Bitmap(strm)
		' Scale with MiddleCenter fits the image inside the 370-point box and centres it.
		_c1pdf.DrawImage(bmp, newrect, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

		_c1pdf.NewPage()
		newrect = rect
		_c1pdf.DrawString("Results for Production above Critical Rate", rptFont, Brushes.Silver, newrect)
		newrect.Inflate(0, -rptFont.Size - 6)
		' The header array has one entry per grid column, filled from each column's Caption.
		Dim hdrArray(C1FlexGridResults.Cols.Count - 1) As String
		' Exactly 40 data rows are exported, grid rows 1 to 40, because of the r + 1 offset. Each
		' string starts as Nothing, which & treats as empty.
		Dim DataArray(39) As String

		Dim c As Integer
		Dim r As Integer
		With C1FlexGridResults
			For c = 0 To .Cols.Count - 1
				hdrArray(c) = .Cols(c).Caption
			Next
			For r = 0 To 39
				For c = 0 To .Cols.Count - 1
					' Cells are joined with ", " and the last column is appended without a
					' separator, so a row with three cells a, b, c becomes "a, b, c".
					If c < .Cols.Count - 1 Then
						DataArray(r) = DataArray(r) & C1FlexGridResults(r + 1, c) & ", "
					ElseIf c = .Cols.Count - 1 Then
						DataArray(r) = DataArray(r) & C1FlexGridResults(r + 1, c)
					End If
				Next
			Next
		End With
		' newrect is the area under the page-three title and rect the full page area.
		RenderResultTable(newrect, rect, hdrArray, DataArray)


		' Footers are added only after all three pages have been created.
		AddFooters()

		' The normal cursor is restored before the modal dialog opens.
		Me.Cursor = Cursors.Default

		Try
			With sdlgTextFile
				.Title = "Save Adobe PDF Report As ..."
				.AddExtension = True
				.CheckPathExists = True
				.CreatePrompt = False
				.OverwritePrompt = True
				.ValidateNames = True
				.DefaultExt = "pdf"
				.Filter = "Adobe PDF Report (*.pdf)|*.pdf"
				.FileName = ""
				' Only an OK result saves. The saved file is then opened through Process.Start
				' with its associated program, and any exception from saving or opening is shown
				' by the Catch under the form's caption.
				If .ShowDialog() = Windows.Forms.DialogResult.OK Then
					_c1pdf.Save(.FileName)
					Process.Start(.FileName)
					MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME)
				End If
				' Leaves the dialog with a generic title; this step is skipped if saving or
				' opening throws.
				.Title = "Save As ..."
			End With

		Catch ex As Exception
			MessageBox.Show(ex.Message, Text)
		Finally
			' Releases the chart bitmap, its backing stream and the three report fonts whether or
			' not saving succeeded.
			bmp.Dispose()
			strm.Dispose()
			rptFont.Dispose()
			rptFontBody.Dispose()
			rptFontBodySmall.Dispose()
		End Try
	End Sub

#End Region
End Class
