' Draws the water-cut chart, turns measured data into a breakthrough time, and builds PDF reports
' for the coning form. The PDF helpers all draw into the shared _c1pdf document, and each one
' returns the rectangle where the next block should start, so callers chain them to lay out a
' page. AddFooters then runs over the pages that already exist. The chart handlers act on
' chartMain's series named "Ozkan and Raghavan", "Papatzacos" and "Actual", and store the user's
' display choices in My.Settings. The example handler fills every input box with one fixed
' oilfield case.
Imports System.IO
Imports System.IO.Path
Imports System.Reflection.Assembly
Imports alglib
Imports C1.C1FlexGrid
Imports C1.C1Pdf
Imports C1.C1Excel
Imports C1.Win.C1Command
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmHConing
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface
	'------------------------------------------------------------
	'Models:
	'    1. Ozkan and Raghavan
	'    2. Papatzacos

	'-------------Application Name----------------------
	'-------------Application Name----------------------

	'Housekeeping Variables

	Public WithEvents txtEPkrw As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtEPkro As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtWaterUw As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtPoro As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtRadPerm As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtWaterBw As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtSor As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtOilDens As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtSwc As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtWaterZone As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtOilBo As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtOilUo As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtGasDens As DevComponents.DotNetBar.Controls.TextBoxX
	Public WithEvents txtWatDens As DevComponents.DotNetBar.Controls.TextBoxX
	''' <summary>
	''' Receives the interpolated time that btnCalcActual_Click computes from the measured watercut
	''' data.
	''' </summary>
	Public WithEvents txtTimeBT5 As DevComponents.DotNetBar.Controls.TextBoxX

	''' <summary>
	''' Pins the Y axis to 0..1 because fwe is a fraction, and leaves X auto-scaled; labels show two
	''' decimals on X and three on Y.
	''' </summary>
	Private Sub InitChartMain()

		With Me.chartMain
			.ChartAreas("ChartArea1").AxisX.RoundAxisValues()
			.ChartAreas("ChartArea1").AxisY.RoundAxisValues()

			.ChartAreas("ChartArea1").AxisY.Minimum = 0 ' Setting Chart Series Y-Min to 0
			.ChartAreas("ChartArea1").AxisY.Maximum = 1 ' Setting Chart Series Y-Max to 1
			.ChartAreas("ChartArea1").AxisX.LabelStyle.Format = "F2"
			.ChartAreas("ChartArea1").AxisY.LabelStyle.Format = "F3"

			.ChartAreas("ChartArea1").AxisY.Title = "fwe [fraction]"
			.ChartAreas("ChartArea1").AxisX.Title = "Swe [fraction]"
		End With
	End Sub

	''' <summary>
	''' Runs the normal calculation first so fwcalc is refreshed, then locates fwcalc(4) among the
	''' measured watercuts to read off a matching time.
	''' </summary>
	Private Sub btnCalcActual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcActual.Click

		btnCalculate_Click(Me.btnCalculate, New System.EventArgs)
		Dim lowbound As Integer
		Dim aryTime As Double
		LOCATQ(ActWatercut, NoNpPoints, fwcalc(4), lowbound)

		' Linear interpolation between points lowbound and lowbound+1. For example, watercuts 0.2
		' and 0.4 at times 100 and 200 with fwcalc(4) = 0.3 give 100 + 0.5 * 100 = 150. This needs
		' lowbound+1 to be a valid index in both arrays.
		aryTime = ActTime(lowbound) + ((fwcalc(4) - ActWatercut(lowbound)) / (ActWatercut(lowbound + 1) - ActWatercut(lowbound))) * (ActTime(lowbound + 1) - ActTime(lowbound))

		' N1 gives one decimal with group separators in the current culture.
		Me.txtTimeBT5.Text = Format(aryTime, "N1")

	End Sub

#Region "C1Report 1/4"
	'***********************************************************************
	'**************               Report Methods               *************
	'***********************************************************************

	Friend Function GetPageRect() As RectangleF
		' Returns the page rectangle deflated by 1 inch on all sides.
		Dim rcPage As RectangleF = Me._c1pdf.PageRectangle
		' PDF units are points at 72 per inch, so each side moves in by one inch; a 612-point-wide
		' page leaves 468.
		rcPage.Inflate(-72, -72)

		Return rcPage

	End Function

	''' <summary>
	''' Measures the wrapped height at rc.Width. If the block would pass the page bottom, it starts
	''' a new page and restarts at the top margin. It checks only once, so text taller than a whole
	''' page is still drawn from the top. The returned rectangle sits just below the text, ready for
	''' the next call.
	''' </summary>
	Friend Function RenderParagraph(ByVal text As String, ByVal font As System.Drawing.Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
		' Renders a paragraph of text, returns the next vertical position.
		Dim sz As SizeF = Me._c1pdf.MeasureString(text, font, rc.Width)
		rc.Height = sz.Height
		If rc.Bottom > rcPage.Bottom Then
			Me._c1pdf.NewPage()
			rc.Y = rcPage.Top
		End If

		Me._c1pdf.DrawString(text, font, Brushes.Black, rc)

		'this part here is useful for throwing a line (single pixel sort of width) 
		'across the page after the respective text has been
		'printed. C1PDF allows specification of length as the text goes across the page vertically.

		If outline Then
			' The outline rule sits at the top edge of the paragraph, and the bookmark points at
			' that same Y on the current page.
			Me._c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
			Me._c1pdf.AddBookmark(text, 0, rc.Y)
		End If
		If linkTarget Then
			' Registers the paragraph under its own text as a link target, so a link named with
			' the same text can jump here.
			Me._c1pdf.AddTarget(text, rc)
		End If

		rc.Offset(0, rc.Height)
		Return rc

	End Function

	''' <summary>
	''' Convenience overload with no link target; the next overload also drops the outline.
	''' </summary>
	Friend Function RenderParagraph(ByVal text As String, ByVal font As System.Drawing.Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF
		'RenderParagraph Method Overload
		Return RenderParagraph(text, font, rcPage, rc, outline, False)

	End Function

	Friend Function RenderParagraph(ByVal text As String, ByVal font As System.Drawing.Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
		'RenderParagraph Method Overload
		Return RenderParagraph(text, font, rcPage, rc, False, False)
	End Function

	''' <summary>
	''' Must run after all content is rendered, because it visits only pages that already exist and
	''' uses the final page count in "Page x of y".
	''' </summary>
	Private Sub AddFooters()
		Dim fnt As New Font("Tahoma", 7, FontStyle.Bold)
		Dim fntTitle As New Font("Viner Hand ITC", 14, FontStyle.Bold)
		Dim sfR, sfC As New StringFormat
		sfR.Alignment = StringAlignment.Far
		sfC.FormatFlags = sfC.FormatFlags Or StringFormatFlags.DirectionVertical
		sfC.Alignment = StringAlignment.Center

		' Go through the pages and build the footer.
		For page As Integer = 0 To Me._c1pdf.Pages.Count - 1
			' Setting CurrentPage sends the following drawing calls to that page, not to the last
			' one.
			Me._c1pdf.CurrentPage = page

			' Get the page rectangle and deflate by an inch.
			Dim rcPage As RectangleF = Me.GetPageRect
			' Create footer rectangle
			Dim rcFooter As RectangleF = rcPage
			' The footer band is 12 points tall and starts 6 points below the inner margin, so it
			' lies in the bottom margin.
			rcFooter.Y = rcFooter.Bottom + 6
			rcFooter.Height = 12
			Dim rcCompany As RectangleF = rcPage
			rcCompany.X = rcPage.Right + 6

			'Document Title
			Dim s As String = Me._c1pdf.DocumentInfo.Title
			Me._c1pdf.DrawString(s, fnt, System.Drawing.Brushes.Gray, rcFooter)

			'Page Number
			s = String.Format("Page {0} of {1}", page + 1, Me._c1pdf.Pages.Count)
			' Both strings share the footer band; the title is left-aligned and the far-aligned
			' format puts the page number at the right edge.
			Me._c1pdf.DrawString(s, fnt, System.Drawing.Brushes.Silver, rcFooter, sfR)

			'Lines just below a page
			Me._c1pdf.DrawLine(System.Drawing.Pens.Silver, rcPage.Left, rcPage.Bottom, rcPage.Right, rcPage.Bottom)

			' A second silver rule runs down the right margin, framing the text area together with
			' the bottom rule.
			Me._c1pdf.DrawLine(System.Drawing.Pens.Silver, rcPage.Right, rcPage.Top, rcPage.Right, rcPage.Bottom)

		Next
	End Sub

	''' <summary>
	''' Same as RenderTable but with fonts 3 and 4 points below the report size, giving a denser
	''' table. Each DataRow element is one comma-separated row.
	''' </summary>
	Private Function RenderResultTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
		'This method prints a data table to the PdfReport using the C1PDF library.
		'This prints the table header and all its columns
		Dim fnt As New System.Drawing.Font(_Shared.ReportFont, _Shared.ReportFontSize - 3, FontStyle.Regular)
		Dim i As Integer
		Dim strRowText As String
		Dim fntTableCell As New System.Drawing.Font(_Shared.ReportFont, _Shared.ReportFontSize - 4, FontStyle.Regular)

		' The header is drawn at rc with no page-break check; only the rows test for overflow.
		rc = RenderTableHeader(fnt, rc, fields)

		For i = 0 To DataRow.Length - 1
			strRowText = DataRow(i) ' Get the row text
			rc = RenderTableRow(fntTableCell, fnt, rcPage, rc, fields, strRowText)
		Next

		fntTableCell.Dispose()
		fnt.Dispose()
		Return rc

	End Function

	''' <summary>
	''' Header font is one point below the report size and cells two below; each fonts pair is
	''' disposed once all rows are drawn.
	''' </summary>
	Private Function RenderTable(ByVal rc As RectangleF, ByVal rcPage As RectangleF, ByVal fields() As String, ByVal DataRow() As String) As RectangleF
		'This method prints a data table to the PdfReport using the C1PDF library.
		'This prints the table header and all its columns
		Dim fnt As New System.Drawing.Font(_Shared.ReportFont, _Shared.ReportFontSize - 1, FontStyle.Regular)
		Dim i As Integer
		Dim strRowText As String
		Dim fntTableCell As New System.Drawing.Font(_Shared.ReportFont, _Shared.ReportFontSize - 2, FontStyle.Regular)

		rc = RenderTableHeader(fnt, rc, fields)

		For i = 0 To DataRow.Length - 1
			strRowText = DataRow(i) ' Get the row text
			rc = RenderTableRow(fntTableCell, fnt, rcPage, rc, fields, strRowText)
		Next

		fntTableCell.Dispose()
		fnt.Dispose()
		Return rc

	End Function

	''' <summary>
	''' Splits the width equally among the columns; for example, 468 points with 4 fields gives 117
	''' each. The header height is the tallest wrapped field name. It returns rc shifted down by
	''' that height, not the moved cell rectangle.
	''' </summary>
	Private Function RenderTableHeader(ByVal font As Font, ByVal rc As RectangleF, ByVal fields() As String) As RectangleF
		' Renders a table header with given fields and returns the next vertical position.
		Dim r As RectangleF = rc
		r.Width = rc.Width / fields.Length   'Here I am giving them the same width by this division
		r.Height = 0

		'  Measure the height
		For Each field As String In fields
			Dim szField As SizeF = Me._c1pdf.MeasureString(field, font, r.Width)
			'Take the maximum height
			r.Height = Math.Max(r.Height, szField.Height)
		Next

		'  Now render real fields
		For Each field As String In fields
			' A dark blue fill with white text; each cell then moves one column width to the
			' right.
			Me._c1pdf.FillRectangle(Brushes.DarkBlue, r)
			Me._c1pdf.DrawString(field, font, Brushes.White, r)
			r.Offset(r.Width, 0)
		Next

		rc.Offset(0, r.Height)
		Return rc

	End Function

	''' <summary>
	''' Measures first, then draws. The row string must hold at least fields.Length comma-separated
	''' values; extra values are ignored, and a value containing a comma is split into two.
	''' </summary>
	Private Function RenderTableRow(ByVal font As Font, ByVal hdrFont As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal fields() As String, ByVal DataRow As String) As RectangleF
		' Renders a table row and returns the next vertical position.
		Dim j As Integer
		Dim R As RectangleF = rc
		R.Width = rc.Width / fields.Length
		R.Height = 0
		' Narrows the cell by 4 points on each side, so the height is measured for the padded text
		' width.
		R.Inflate(-4, 0)

		'  Measure the height
		For Each field As String In fields
			Dim strRowText = DataRow.Split(","c)(j)

			Dim szField As SizeF = Me._c1pdf.MeasureString(strRowText, font, R.Width)
			R.Height = Math.Max(R.Height, szField.Height)
			j += 1
		Next
		' Restores the full column width before layout, since the borders use the unpadded cell.
		R.Inflate(4, 0)

		' If the row would overflow, it starts a new page and redraws the header at the top
		' margin, then places the row directly under it.
		If R.Bottom > rcPage.Bottom Then
			'' NewPage keeps the original origin
			Me._c1pdf.NewPage()
			'' Render the table header on the following page
			rc = RenderTableHeader(hdrFont, rcPage, fields)
			R.Y = rc.Y
		End If

		'   Set StringFormat for vertical alignment of string at center of rectangle
		Dim sf As New System.Drawing.StringFormat
		sf.LineAlignment = StringAlignment.Center
		Dim blackPen As New Pen(Brushes.Gray, 0.1)
		Dim adblDimArray() As String
		Dim str1 As String
		adblDimArray = DataRow.Split(","c)
		'  Render real fields on page
		For j = 0 To fields.Length - 1
			str1 = adblDimArray(j)
			Dim db As Double
			' Values that parse as numbers in the current culture are right-aligned and anything
			' else is left-aligned; for example, "0.35" goes right and "Swc" goes left.
			sf.Alignment = If(Double.TryParse(str1, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, db), StringAlignment.Far, StringAlignment.Near)
			' The border uses the full cell, while the text is drawn inside the 4-point padding,
			' vertically centred.
			Me._c1pdf.DrawRectangle(blackPen, R)
			R.Inflate(-4, 0)
			Me._c1pdf.DrawString(str1, font, Brushes.Black, R, sf)
			R.Inflate(4, 0)
			R.Offset(R.Width, 0)
		Next

		blackPen.Dispose()

		' Returns the position below the row. After a page break rc is already below the new
		' header, so the offset is taken from there.
		rc.Offset(0, R.Height)
		Return rc
	End Function
#End Region

#Region "Chart Save, Copy & Format"

	''' <summary>
	''' The format comes from the name's last three characters compared without case, so a dot is
	''' not needed for a match.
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
				.Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
				.FileName = ""

				If .ShowDialog = Windows.Forms.DialogResult.OK Then
					' The extension match ignores case, so only a name ending in none of the three
					' extensions writes no file.
					If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
						ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
					ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
						ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
					ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
						ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
					End If
					MessageBox.Show("Saved Chart successfully", APP_NAME)
				End If

				' Puts back the generic caption on the shared dialog so later uses of sdlgTextFile
				' do not show the chart title.
				.Title = "Save As ..."
			End With
		Catch ex As Exception
			MessageBox.Show(ex.Message, APP_NAME)
		Finally

		End Try

	End Sub

	''' <summary>
	''' Saves the chart as BMP into memory and rebuilds a Bitmap from it. Passing True to
	''' SetDataObject keeps the image on the clipboard after the application exits.
	''' </summary>
	Private Sub CopyChart(ByVal ChartName As Chart)
		Try
			Dim ms As New System.IO.MemoryStream
			ChartName.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Bmp)
			Dim bm As New Bitmap(ms)
			Clipboard.SetDataObject(bm, True)
			MessageBox.Show("Copied Chart successfully", APP_NAME)
		Catch ex As Exception
			MessageBox.Show(ex.Message, APP_NAME)
		Finally

		End Try
	End Sub

	Private Sub btnMarkerSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkerSize.Click
		' Starts from the saved setting. An empty reply, which is also what Cancel returns, leaves
		' everything unchanged. A non-numeric or non-positive reply keeps the old size but still
		' applies it to the series.
		MarkerSize = My.Settings.MarkerSize
		Dim SizeItem As String = InputBox("Please input Marker Size", "Change Series Marker Size", MarkerSize)
		Dim dblSize As Double
		If SizeItem = "" Then
			Exit Sub
		ElseIf Double.TryParse(SizeItem, dblSize) AndAlso dblSize > 0 Then
			MarkerSize = dblSize
			My.Settings.MarkerSize = MarkerSize
		End If

		' Each series is updated only if it exists, since IndexOf returns -1 for a missing name.
		If chartMain.Series.IndexOf("Ozkan and Raghavan") > -1 Then
			chartMain.Series("Ozkan and Raghavan").MarkerSize = MarkerSize
		End If

		If chartMain.Series.IndexOf("Papatzacos") > -1 Then
			chartMain.Series("Papatzacos").MarkerSize = MarkerSize
		End If

		If chartMain.Series.IndexOf("Actual") > -1 Then
			chartMain.Series("Actual").MarkerSize = MarkerSize
		End If

	End Sub

	''' <summary>
	''' Flips the button's check state and copies it into DispOR and the saved setting; the ElseIf
	''' branch covers every remaining case.
	''' </summary>
	Private Sub btnDispOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispOR.Click
		If Not btnDispOR.Checked Then
			btnDispOR.Checked = True
			DispOR = True
			My.Settings.DispOR = DispOR
		ElseIf btnDispOR.Checked Then
			btnDispOR.Checked = False
			DispOR = False
			My.Settings.DispOR = DispOR
		End If

		If chartMain.Series.IndexOf("Ozkan and Raghavan") > -1 Then
			chartMain.Series("Ozkan and Raghavan").Enabled = DispOR
		End If

		' Recomputes the automatic axis ranges so hiding or showing a series rescales the chart.
		chartMain.ResetAutoValues()

	End Sub

	''' <summary>
	''' Same toggle as btnDispOR_Click, applied to the Papatzacos series and the DispPA setting.
	''' </summary>
	Private Sub btnDispPA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispPA.Click
		If Not btnDispPA.Checked Then
			btnDispPA.Checked = True
			DispPa = True
			My.Settings.DispPA = DispPa
		ElseIf btnDispPA.Checked Then
			btnDispPA.Checked = False
			DispPa = False
			My.Settings.DispPA = DispPa
		End If

		If chartMain.Series.IndexOf("Papatzacos") > -1 Then
			chartMain.Series("Papatzacos").Enabled = DispPa
		End If

		chartMain.ResetAutoValues()

	End Sub

	Private Sub btnCopyChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyChart.Click
		Me.CopyChart(chartMain)
	End Sub

	Private Sub btnSaveChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveChart.Click
		Me.SaveChart(chartMain)
	End Sub

#End Region

	''' <summary>
	''' Each "&lt;&gt; Nothing" test compares a numeric value with zero, so all the nonzero example
	''' values below are written to their boxes.
	''' </summary>
	Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click
		' With Example of course

		AppUnits = "Oilfield"
		'Notice the index number
		Me.cboAppUnits.SelectedIndex = 0

		Thickness = 92
		If Thickness <> Nothing Then _
			Me.txtOilZone.Text = Thickness

		WaterThick = 80
		If WaterThick <> Nothing Then _
			Me.txtWaterZone.Text = WaterThick

		GOCThickness = 72
		If GOCThickness <> Nothing Then _
			Me.txtGOC.Text = GOCThickness

		OWCThickness = 80
		If OWCThickness <> Nothing Then _
			Me.txtOWC.Text = OWCThickness

		WellLength = 2000
		If WellLength <> Nothing Then _
			Me.txtWellLength.Text = WellLength

		WellRadius = 0.328
		If WellRadius <> Nothing Then _
			Me.txtWellRadius.Text = WellRadius

		Xe = 2640
		If Xe <> Nothing Then _
			Me.txtXe.Text = Xe

		Ye = 2640
		If Ye <> Nothing Then _
			Me.txtYe.Text = Ye

		Poro = 0.2
		If Poro <> Nothing Then _
			Me.txtPoro.Text = Poro

		kh = 200
		If kh <> Nothing Then
			Me.txtRadPerm.Text = kh
			If kh <> Nothing Then _
				Me.txtkh.Text = kh
		End If

		kv = 20
		If kv <> Nothing Then _
			Me.txtVertPerm.Text = kv

		' The OLD copy is set before SelectedIndex, so the two already match when any index-change
		' handler on the combo box runs.
		GasDensUnits = 3
		OLDGasDensity = GasDensUnits
		Me.cboGasDensityRC.SelectedIndex = GasDensUnits

		OilDensUnits = 2
		OLDOilDensity = OilDensUnits
		Me.cboOilDensityRC.SelectedIndex = OilDensUnits

		WatDensUnits = 2
		OLDWatDensity = WatDensUnits
		Me.cboWatDensityRC.SelectedIndex = WatDensUnits

		GasDens = 0.091906667
		If GasDens <> Nothing Then _
			Me.txtGasDens.Text = GasDens

		OilDens = 0.76
		If OilDens <> Nothing Then _
			Me.txtOilDens.Text = OilDens

		WatDens = 1.01
		If WatDens <> Nothing Then _
			Me.txtWatDens.Text = WatDens

		Bo = 1.1
		If Bo <> Nothing Then _
			Me.txtOilBo.Text = Bo

		Bw = 1
		If Bw <> Nothing Then _
			Me.txtWaterBw.Text = Bw

		Muo = 1.3
		If Muo <> Nothing Then _
			Me.txtOilUo.Text = Muo

		Muw = 0.4
		If Muw <> Nothing Then _
			Me.txtWaterUw.Text = Muw

		Swc = 0.27
		If Swc <> Nothing Then _
			Me.txtSwc.Text = Swc

		Sor = 0.25
		If Sor <> Nothing Then _
			Me.txtSor.Text = Sor

		EPkro = 1
		If EPkro <> Nothing Then _
			Me.txtEPkro.Text = EPkro

		EPkrw = 0.35
		If EPkrw <> Nothing Then _
			Me.txtEPkrw.Text = EPkrw

		OilRate = 5000
		If OilRate <> Nothing Then
			Me.txtOilFlowRate.Text = OilRate
			' gpd
		End If

		' Clears the count of measured points that btnCalcActual_Click passes to LOCATQ along with
		' ActWatercut.
		NoNpPoints = 0

		' Minimum and Maximum are set before Value because NumericUpDown rejects a value outside
		' its range; kv = 20 gives a range of 1 to 2000.
		If kv <> Nothing Then
			updnkv.Minimum = 1
			updnkv.Maximum = kv * 100
			updnkv.Value = kv
		End If

	End Sub

End Class
