' Builds a six-sheet Excel workbook from the form's current state when the Excel button is
' clicked, then saves it to a path the user picks. The first sheet copies the input text boxes,
' the prediction setup, the selected Swe/fwe points and the constraints table. The next three
' sheets hold the history, prediction and Welge report arrays, scaled and formatted as text. The
' last two sheets hold PNG captures of the charts. Bitmaps and streams made for the captures are
' gathered in one list and disposed in the Finally block, after the book has been saved.
Imports System.IO
Imports C1.C1Excel

Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form

    Implements DocumentInterface

#Region "Global Declarations"

    'Declare history variables 


    'Declare prediction variables  and fucntion

    'Declare custom Swe and fwe selected table 

    'Declare facies conditions variables and function

    'Declare Report Variables
#End Region

    ''' <summary>
    ''' Labels and text boxes read only for their Text on the first sheet: lblFrequency sits beside
    ''' lstFrequency, and lblTerm1 to lblTerm3 head the columns that hold txtSwea, txtSweb and
    ''' txtSwec.
    ''' </summary>
    Public WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSwec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblTerm3 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSweb As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblTerm2 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtSwea As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblTerm1 As DevComponents.DotNetBar.LabelX


#Region "Functions"

    ''' <summary>
    ''' Export runs only when the dialog returns OK; a cancel writes nothing and just resets the
    ''' dialog title. Any exception shows its message, and then the Finally block restores the
    ''' cursor and releases every image resource made so far.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        'this is to save the facies data to a Excel Workbook
        Dim i As Integer
        Dim uiCulture As System.IFormatProvider = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Dim myNumberStyle As System.Globalization.NumberStyles = _
      (System.Globalization.NumberStyles.AllowLeadingWhite Or _
      System.Globalization.NumberStyles.AllowTrailingWhite Or _
      System.Globalization.NumberStyles.AllowLeadingSign Or _
      System.Globalization.NumberStyles.AllowTrailingSign Or _
      System.Globalization.NumberStyles.AllowDecimalPoint Or _
      System.Globalization.NumberStyles.AllowThousands Or _
      System.Globalization.NumberStyles.AllowExponent)
        ' Collects each chart Bitmap together with the MemoryStream it was decoded from. GDI+
        ' needs the source stream open for the Bitmap's lifetime, so neither is disposed until
        ' after Book.Save.
        Dim exportImages As New System.Collections.Generic.List(Of IDisposable)

        Try
            ' Everything below sits inside this With block, so the later .FileName passed to
            ' Book.Save is the path chosen in this dialog.
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                ' With OverwritePrompt off, an existing file at the chosen path is replaced
                ' without asking. AddExtension with DefaultExt turns a typed "report" into
                ' "report.xls".
                .CreatePrompt = False
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                ' Clears any name left from an earlier use of the same dialog.
                .FileName = ""

                If .ShowDialog = Windows.Forms.DialogResult.OK Then

                    Dim Book As New C1XLBook()


                    ' Indexes 0 to 5 are read below, so after this loop the book must hold six
                    ' sheets.
                    For i = 1 To 5
                        Book.Sheets.Add()
                    Next

                    ' The wait cursor is set back both at the normal end and in Finally, so a
                    ' failure partway through does not leave it showing.
                    Cursor = Cursors.WaitCursor

                    Dim Sheet0 As XLSheet = Book.Sheets(0)
                    Dim Sheet1 As XLSheet = Book.Sheets(1)
                    Dim Sheet2 As XLSheet = Book.Sheets(2)
                    Dim Sheet3 As XLSheet = Book.Sheets(3)
                    Dim Sheet4 As XLSheet = Book.Sheets(4)
                    Dim Sheet5 As XLSheet = Book.Sheets(5)

                    'Sheet number 0 is input data and constrainsts entered by the user
                    Dim MonthStyle As New XLStyle(Book)
                    ' Despite its name, this style marks every section heading and column-header
                    ' row, not only month cells.
                    MonthStyle.BorderBottom = XLLineStyleEnum.Medium
                    MonthStyle.AlignHorz = XLAlignHorzEnum.Left
                    Dim HeadersStyle As New XLStyle(Book)
                    HeadersStyle.AlignHorz = XLAlignHorzEnum.Right
                    Dim HistoryStyle As New XLStyle(Book)
                    HistoryStyle.AlignHorz = XLAlignHorzEnum.Right
                    HistoryStyle.WordWrap = True
                    HistoryStyle.BorderBottom = XLLineStyleEnum.Double
                    HistoryStyle.BorderTop = XLLineStyleEnum.Thin
                    Dim Scientific As New XLStyle(Book)
                    Scientific.Format = "0.00E+00"
                    Dim Full As New XLStyle(Book)
                    Full.Format = "N4"


                    Sheet0.Name = "Input Data and Prediction Setup"
                    With Sheet0
                        ' Sheet 0 layout: labels in column 2 with values in column 3 (rows 2 to
                        ' 17), the polynomial terms and Swe/fwe points in columns 5 to 7, and the
                        ' constraints table in columns 12 to 16.
                        .Item(2, 2).Value = "File name"
                        .Item(2, 3).Value = RWelgeFileName

                        .Item(4, 2).Value = "Input Data"
                        .Item(4, 2).Style = MonthStyle
                        ' Each label's own caption, plus " : ", is written beside its text box
                        ' value, so renaming a label on the form changes the sheet heading too.
                        .Item(5, 2).Value = lblSTOOIP.Text & " : "
                        .Item(5, 3).Value = txtSTOOIP.Text
                        .Item(6, 2).Value = lblBoi.Text & " : "
                        .Item(6, 3).Value = txtBoi.Text
                        .Item(7, 2).Value = lblBo.Text & " : "
                        .Item(7, 3).Value = txtBo.Text
                        .Item(8, 2).Value = lblBw.Text & " : "
                        .Item(8, 3).Value = txtBw.Text
                        .Item(9, 2).Value = lblSwc.Text & " : "
                        .Item(9, 3).Value = txtSwc.Text

                        .Item(10, 2).Value = lblSor.Text & " : "
                        .Item(10, 3).Value = txtSor.Text


                        .Item(12, 2).Value = "Prediction Setup"
                        .Item(12, 2).Style = MonthStyle


                        .Item(14, 2).Value = "Prediction Timeframe"

                        .Item(15, 2).Value = lblStartDate.Text
                        .Item(15, 3).Value = dtSStartDate.Text
                        .Item(16, 2).Value = lblEndDate.Text
                        .Item(16, 3).Value = dtSEndDate.Text
                        .Item(17, 2).Value = lblFrequency.Text
                        .Item(17, 3).Value = lstFrequency.Text

                        ' Column 2 is wider for the long labels; the 390-wide columns are narrow
                        ' spacers between the blocks.
                        .Columns(2).Width = 3510
                        .Columns(3).Width = 1950

                        .Columns(1).Width = 390
                        .Columns(4).Width = 390
                        .Columns(11).Width = 390
                        .Columns(17).Width = 390

                        .Item(14, 5).Value = "Bestfit a Prediction Polynomial"
                        .Item(14, 5).Style = MonthStyle
                        .Item(16, 5).Value = lblTerm1.Text
                        .Item(16, 6).Value = lblTerm2.Text
                        .Item(16, 7).Value = lblTerm3.Text

                        .Item(17, 5).Value = txtSwea.Text
                        .Item(17, 6).Value = txtSweb.Text
                        .Item(17, 7).Value = txtSwec.Text



                        ' Sets columns 5 to 10 and 12 to 17 to the data width. At i = 10, column
                        ' 17's spacer width from above becomes 1950, while column 11 keeps 390 as
                        ' the gap between the Swe/fwe block and the constraints table.
                        For i = 5 To 10
                            .Columns(i).Width = 1950
                            .Columns(i + 7).Width = 1950
                        Next

                        .Item(22, 5).Value = "Swe [fraction]"
                        .Item(22, 6).Value = "fwe [fraction]"
                        ' The arrays are 1-based, so point i lands on row 22 + i and the first
                        ' point is on row 23. With zero points, only the two headers in row 22
                        ' appear.
                        If SelectNumberPoints > 0 Then
                            For i = 1 To SelectNumberPoints
                                ' Written as strings with six decimals (e.g. 0.4 becomes
                                ' "0.400000"), so Excel receives text rather than numbers.
                                .Item(22 + i, 5).Value = Format(SelectSw(i), "N6")
                                .Item(22 + i, 6).Value = Format(Selectfw(i), "N6")
                            Next
                        End If

                        ' Grid captions can span two lines; the line breaks become spaces and the
                        ' result is trimmed so each header fits in one cell.
                        Dim OilCol As String = gridFacCon.Cols(1).Caption
                        OilCol = Trim(Replace(OilCol, vbCrLf, " "))
                        Dim WaterCol As String = gridFacCon.Cols(2).Caption
                        WaterCol = Trim(Replace(WaterCol, vbCrLf, " "))
                        Dim LiquidCol As String = gridFacCon.Cols(3).Caption
                        LiquidCol = Trim(Replace(LiquidCol, vbCrLf, " "))
                        Dim WICol As String = gridFacCon.Cols(4).Caption
                        WICol = Trim(Replace(WICol, vbCrLf, " "))

                        .Item(14, 12).Value = grpConstraints.Text
                        .Item(14, 12).Style = MonthStyle

                        .Item(15, 12).Value = gridFacCon.Cols(0).Caption
                        .Item(15, 13).Value = OilCol
                        .Item(15, 14).Value = WaterCol
                        .Item(15, 15).Value = LiquidCol
                        .Item(15, 16).Value = WICol
                        ' Constraint row i goes to row 15 + i, directly under the captions in row
                        ' 15. The date is reduced to month and year, and the four rates are
                        ' written unformatted.
                        If FacConPoints > 0 Then
                            For i = 1 To FacConPoints
                                .Item(15 + i, 12).Value = Format(FacDate(i), "MM/yyyy")
                                .Item(15 + i, 13).Value = FacOil(i)
                                .Item(15 + i, 14).Value = FacWater(i)
                                .Item(15 + i, 15).Value = FacLiquid(i)
                                .Item(15 + i, 16).Value = FacWaterInj(i)
                            Next
                        End If


                    End With


                    'Sheet number 1 is input history data Table
                    Sheet1.Name = "Input History Data"

                    ' Columns 2 to 14 hold the thirteen headers set below, and each header cell in
                    ' row 2 gets the heading style.
                    Sheet1.Columns(1).Width = 390
                    For i = 2 To 14
                        Sheet1.Columns(i).Width = 1950
                        Sheet1.Item(2, i).Style = MonthStyle
                    Next
                    Sheet1.Item(2, 2).Value = "Month"

                    Sheet1.Item(2, 3).Value = "Oil Rate"
                    Sheet1.Item(2, 4).Value = "Water Rate"
                    Sheet1.Item(2, 5).Value = "Liquid Rate"
                    Sheet1.Item(2, 6).Value = "WI Rate"
                    Sheet1.Item(2, 7).Value = "Watercut"
                    Sheet1.Item(2, 8).Value = "Cumulative Oil"
                    Sheet1.Item(2, 9).Value = "Cumulative Water"
                    Sheet1.Item(2, 10).Value = "Cumulative WI"
                    Sheet1.Item(2, 11).Value = "Npd (PV)"
                    Sheet1.Item(2, 12).Value = "Wid (PV)"
                    Sheet1.Item(2, 13).Value = "Swe"
                    Sheet1.Item(2, 14).Value = "fwe"

                    If NoHistoryPoints > 0 Then
                        ' Rates are divided by 1000 and cumulative volumes by 1,000,000 before
                        ' formatting. For example, an oil rate of 2500 becomes "2.5000", and a
                        ' cumulative of 12,345,678 becomes "12.3457". Watercut keeps six decimals
                        ' because it is a fraction.
                        For i = 1 To NoHistoryPoints
                            Sheet1.Item(2 + i, 2).Value = Format(HistMonth(i), "MM/yyyy")
                            Sheet1.Item(2 + i, 3).Value = Format(HistOilRate(i) / 1000, "N4")
                            Sheet1.Item(2 + i, 4).Value = Format(HistWaterRate(i) / 1000, "N4")
                            Sheet1.Item(2 + i, 5).Value = Format(HistLiquidRate(i) / 1000, "N4")
                            Sheet1.Item(2 + i, 6).Value = Format(HistWIRate(i) / 1000, "N4")
                            Sheet1.Item(2 + i, 7).Value = Format(HistWatercut(i), "N6")
                            Sheet1.Item(2 + i, 8).Value = Format(HistCumOilVolume(i) / 1000000, "N4")
                            Sheet1.Item(2 + i, 9).Value = Format(HistCumWaterVolume(i) / 1000000, "N4")
                            Sheet1.Item(2 + i, 10).Value = Format(HistCumWIVolume(i) / 1000000, "N4")
                            Sheet1.Item(2 + i, 11).Value = Format(HistNpd(i), "N4")
                            Sheet1.Item(2 + i, 12).Value = Format(HistWid(i), "N4")
                            Sheet1.Item(2 + i, 13).Value = Format(HistSwe(i), "N4")
                            Sheet1.Item(2 + i, 14).Value = Format(Histfwe(i), "N4")
                        Next
                    End If

                    'Sheet number 2 is input prediction data table 
                    Sheet2.Name = "Input Prediction Data"

                    ' Same layout and scaling as the history sheet, so the two tables line up
                    ' column for column.
                    Sheet2.Columns(1).Width = 390
                    For i = 2 To 14
                        Sheet2.Columns(i).Width = 1950
                        Sheet2.Item(2, i).Style = MonthStyle
                    Next
                    Sheet2.Item(2, 2).Value = "Month"

                    Sheet2.Item(2, 3).Value = "Oil Rate"
                    Sheet2.Item(2, 4).Value = "Water Rate"
                    Sheet2.Item(2, 5).Value = "Liquid Rate"
                    Sheet2.Item(2, 6).Value = "WI Rate"
                    Sheet2.Item(2, 7).Value = "Watercut"
                    Sheet2.Item(2, 8).Value = "Cumulative Oil"
                    Sheet2.Item(2, 9).Value = "Cumulative Water"
                    Sheet2.Item(2, 10).Value = "Cumulative WI"
                    Sheet2.Item(2, 11).Value = "Npd (PV)"
                    Sheet2.Item(2, 12).Value = "Wid (PV)"
                    Sheet2.Item(2, 13).Value = "Swe"
                    Sheet2.Item(2, 14).Value = "fwe"

                    If NoPredictionPoints > 0 Then
                        ' Prediction point i goes to row 2 + i; with NoPredictionPoints at zero,
                        ' the sheet holds only its header row.
                        For i = 1 To NoPredictionPoints
                            Sheet2.Item(2 + i, 2).Value = Format(PredMonth(i), "MM/yyyy")
                            Sheet2.Item(2 + i, 3).Value = Format(PredOilRate(i) / 1000, "N4")
                            Sheet2.Item(2 + i, 4).Value = Format(PredWaterRate(i) / 1000, "N4")
                            Sheet2.Item(2 + i, 5).Value = Format(PredLiquidRate(i) / 1000, "N4")
                            Sheet2.Item(2 + i, 6).Value = Format(PredWIRate(i) / 1000, "N4")
                            Sheet2.Item(2 + i, 7).Value = Format(PredWatercut(i), "N6")
                            Sheet2.Item(2 + i, 8).Value = Format(PredCumOilVolume(i) / 1000000, "N4")
                            Sheet2.Item(2 + i, 9).Value = Format(PredCumWaterVolume(i) / 1000000, "N4")
                            Sheet2.Item(2 + i, 10).Value = Format(PredCumWIVolume(i) / 1000000, "N4")
                            Sheet2.Item(2 + i, 11).Value = Format(PredNpd(i), "N4")
                            Sheet2.Item(2 + i, 12).Value = Format(PredWid(i), "N4")
                            Sheet2.Item(2 + i, 13).Value = Format(PredSwe(i), "N4")
                            Sheet2.Item(2 + i, 14).Value = Format(Predfwe(i), "N4")
                        Next

                    End If

                    'Sheet 3 is welge prediction calculations table 
                    Sheet3.Name = "Welge Prediction Calculations"

                    Sheet3.Columns(1).Width = 390
                    ' This sheet has fourteen data columns, one more than the two before it,
                    ' because of the added cumulative liquid column.
                    For i = 2 To 15
                        Sheet3.Columns(i).Width = 1950
                        Sheet3.Item(2, i).Style = MonthStyle
                    Next
                    Sheet3.Item(2, 2).Value = "Month"

                    Sheet3.Item(2, 3).Value = "Oil Capacity"
                    Sheet3.Item(2, 4).Value = "Water Capacity"
                    Sheet3.Item(2, 5).Value = "Liquid Capacity"
                    Sheet3.Item(2, 6).Value = "WI Capacity"
                    Sheet3.Item(2, 7).Value = "Oil Rate"
                    Sheet3.Item(2, 8).Value = "Water Rate"
                    Sheet3.Item(2, 9).Value = "Liquid Rate"
                    Sheet3.Item(2, 10).Value = "WI Rate"
                    Sheet3.Item(2, 11).Value = "Watercut"
                    Sheet3.Item(2, 12).Value = "Cumulative Oil"
                    Sheet3.Item(2, 13).Value = "Cumulative Water"
                    Sheet3.Item(2, 14).Value = "Cumulative Liquid"
                    Sheet3.Item(2, 15).Value = "Cumulative WI"

                    If ReportPoints > 0 Then
                        For i = 1 To ReportPoints
                            ' The month column depends on ReportFrequency: below 2 it shows month
                            ' and year, 2 shows the year alone, and any other value leaves the
                            ' cell empty while the rest of the row is still filled.
                            If ReportFrequency < 2 Then
                                Sheet3.Item(2 + i, 2).Value = ReportDates(i).ToString("MMM-yyyy")
                            ElseIf ReportFrequency = 2 Then
                                Sheet3.Item(2 + i, 2).Value = ReportDates(i).ToString("yyyy")
                            End If

                            Sheet3.Item(2 + i, 3).Value = Format(ReportOilCapRate(i), "N1")
                            Sheet3.Item(2 + i, 4).Value = Format(ReportWaterCapRate(i), "N1")
                            ' Liquid capacity is not stored and is computed here as oil plus water
                            ' capacity, e.g. 1200.0 + 300.0 gives "1500.0". Liquid rate in column
                            ' 9 is computed the same way from the oil and water rates.
                            Sheet3.Item(2 + i, 5).Value = Format(ReportOilCapRate(i) + ReportWaterCapRate(i), "N1")
                            Sheet3.Item(2 + i, 6).Value = Format(ReportWICapRate(i), "N1")
                            Sheet3.Item(2 + i, 7).Value = Format(ReportOilRate(i), "N1")
                            Sheet3.Item(2 + i, 8).Value = Format(ReportWaterRate(i), "N1")
                            Sheet3.Item(2 + i, 9).Value = Format(ReportOilRate(i) + ReportWaterRate(i), "N1")
                            Sheet3.Item(2 + i, 10).Value = Format(ReportWIRate(i), "N1")
                            Sheet3.Item(2 + i, 11).Value = Format(Reportfw(i), "N6")
                            ' Only the cumulatives are divided by 1,000,000; the capacities and
                            ' rates on this sheet are written unscaled, with one decimal.
                            Sheet3.Item(2 + i, 12).Value = Format(ReportOilCum(i) / 1000000, "N4")
                            Sheet3.Item(2 + i, 13).Value = Format(ReportWaterCum(i) / 1000000, "N4")
                            ' Cumulative liquid is the sum of oil and water cumulatives, taken
                            ' before scaling, e.g. 8,000,000 + 2,000,000 gives "10.0000".
                            Sheet3.Item(2 + i, 14).Value = Format((ReportOilCum(i) + ReportWaterCum(i)) / 1000000, "N4")
                            Sheet3.Item(2 + i, 15).Value = Format(ReportWICum(i) / 1000000, "N4")
                        Next
                    End If

                    'Sheet 4 is the main chart
                    Sheet4.Name = "Main Charts"

                    'Try saving the first chart  
                    Dim MainRevWelgePlot As New MemoryStream
                    ' The chart is rendered as PNG into memory, and a Bitmap is decoded from that
                    ' stream to become the sheet picture.
                    chartMain.SaveImage(MainRevWelgePlot, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim MainImg As New Bitmap(MainRevWelgePlot)
                    ' The Bitmap and the stream are registered for disposal right away, so they
                    ' are released even if a later step throws.
                    exportImages.AddRange(New IDisposable() {MainImg, MainRevWelgePlot})
                    Dim MainpicShape As New XLPictureShape(MainImg)
                    ' Assigning a picture shape as a cell value anchors the image at that cell.
                    ' The second chart is placed at row 50 so it sits below the first.
                    Sheet4.Item(2, 2).Value = MainpicShape


                    'Try saving the second chart  
                    Dim Rates As New MemoryStream
                    ' The rates chart is captured the same way as the main chart.
                    chartRates.SaveImage(Rates, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim RateImg As New Bitmap(Rates)
                    exportImages.AddRange(New IDisposable() {RateImg, Rates})
                    Dim picShape As New XLPictureShape(RateImg)
                    ' Row 50 leaves room beneath the main chart image that starts at row 2.
                    Sheet4.Item(50, 2).Value = picShape

                    'Sheet 5 is the prediction charts
                    Sheet5.Name = "Welge Prediction Charts"

                    'Try saving the History Sw Vs. Fw Fractional Flow Chart chart 
                    cboPredictionChart.SelectedIndex = 0
                    Dim HistorySwcVsFwPlot As New MemoryStream
                    ' ChartPrediction is captured four times, once after each change of
                    ' cboPredictionChart.SelectedIndex from 0 to 3. Each capture is placed 50 rows
                    ' below the last: rows 2, 52, 102 and 152.
                    ChartPrediction.SaveImage(HistorySwcVsFwPlot, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Sw_Fw_Img As New Bitmap(HistorySwcVsFwPlot)
                    ' Registered for disposal as soon as it is made, like the two charts on the
                    ' previous sheet.
                    exportImages.AddRange(New IDisposable() {Sw_Fw_Img, HistorySwcVsFwPlot})
                    Dim Sw_Fw_picShape As New XLPictureShape(Sw_Fw_Img)
                    Sheet5.Item(2, 2).Value = Sw_Fw_picShape

                    'Try saving the History Sw Vs. Kro/Krw Relative Permeability Chart chart 
                    cboPredictionChart.SelectedIndex = 1
                    Dim HistorySwcVsKroKrwPlot As New MemoryStream
                    ' Second capture, taken with index 1 selected.
                    ChartPrediction.SaveImage(HistorySwcVsKroKrwPlot, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Sw_KroKrw_Img As New Bitmap(HistorySwcVsKroKrwPlot)
                    exportImages.AddRange(New IDisposable() {Sw_KroKrw_Img, HistorySwcVsKroKrwPlot})
                    Dim Sw_KroKrw_picShape As New XLPictureShape(Sw_KroKrw_Img)
                    Sheet5.Item(52, 2).Value = Sw_KroKrw_picShape

                    'Try saving the Swe Vs. Fwe Fractional Flow Chart chart 
                    cboPredictionChart.SelectedIndex = 2
                    Dim SweVsfwePlot As New MemoryStream
                    ' Third capture, taken with index 2 selected.
                    ChartPrediction.SaveImage(SweVsfwePlot, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Swe_fwe_Img As New Bitmap(SweVsfwePlot)
                    exportImages.AddRange(New IDisposable() {Swe_fwe_Img, SweVsfwePlot})
                    Dim Swe_fwe_picShape As New XLPictureShape(Swe_fwe_Img)
                    Sheet5.Item(102, 2).Value = Swe_fwe_picShape


                    'Try saving the  Swe Vs. Kro/Krw Relative Permeability Chart chart 
                    cboPredictionChart.SelectedIndex = 3
                    Dim SweVsKroKrwPlot As New MemoryStream
                    ' Fourth capture, taken with index 3 selected.
                    ChartPrediction.SaveImage(SweVsKroKrwPlot, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    Dim Swe_KroKrw_Img As New Bitmap(SweVsKroKrwPlot)
                    exportImages.AddRange(New IDisposable() {Swe_KroKrw_Img, SweVsKroKrwPlot})
                    Dim Swe_KroKrw_picShape As New XLPictureShape(Swe_KroKrw_Img)
                    Sheet5.Item(152, 2).Value = Swe_KroKrw_picShape

                    ' Puts the selector back to its first entry so the form shows the same view it
                    ' shows at the start of the capture sequence.
                    cboPredictionChart.SelectedIndex = 0

                    Cursor = Cursors.Default

                    ' The book is written only after every sheet and picture is in place. An
                    ' exception before this line leaves no file at the chosen path.
                    Book.Save(.FileName)
                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)

                End If

                ' Resets the shared dialog's title once this export is finished, whether or not a
                ' file was saved. An exception skips this line.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' The error message is shown with the form's own caption as the title, and the Finally
            ' block then runs the cleanup.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            Cursor = Cursors.Default
            ' Disposes each Bitmap and its stream in the order they were added. This happens only
            ' here, after Book.Save has run or an error has been reported.
            For Each item As IDisposable In exportImages
                item.Dispose()
            Next
        End Try

    End Sub

#End Region

End Class
