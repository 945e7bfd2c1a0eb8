' Exports the form's inputs, its history grid, three trend prediction grids and chart images into
' a six-sheet Excel workbook through C1Excel. It can also copy the form's client area to the
' clipboard and load saved marker and colour choices for the main chart's series. The export runs
' top to bottom inside one click handler. The Save dialog chooses the path, then the input and
' summary sheet is filled from text boxes gated by the Calc_LOW, Calc_MID and Calc_HIGH flags,
' then the history sheet and the three prediction sheets are filled from their grids. Each chart
' image is captured by selecting an entry in a chart combo box and calling its
' SelectedIndexChanged handler directly, so each picture shows whatever that handler last drew.
' Numbers typed in text boxes are parsed with curC, while grid text is parsed with the current
' thread culture.
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Excel
Imports System.IO
Imports System.Windows.Forms.DataVisualization

Partial Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Form level variable declarations"
    '------------------------------------------------------------
    'string form level variable holding the filename
    '------------------------------------------------------------

#End Region

#Region "Form controls"
    ''' <summary>
    ''' Save dialog reused by the Excel export; its Title is changed for the export and set back to
    ''' "Save As ..." when the handler ends, whether the user saves or cancels.
    ''' </summary>
    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Public WithEvents txtMidFinalValue As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblFinalValue As DevComponents.DotNetBar.LabelX
    Public WithEvents lblInitialValue As DevComponents.DotNetBar.LabelX
    Public WithEvents txtMidIntercept As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblIntercept As DevComponents.DotNetBar.LabelX
    Public WithEvents txtMidGradient As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblGradient As DevComponents.DotNetBar.LabelX
    Public WithEvents txtMidPredRate As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblPredRate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblConvertTime As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The only input the export lets stay empty; the other parsed boxes in the trend blocks must
    ''' hold numeric text.
    ''' </summary>
    Public WithEvents txtSTOOIP As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblSTOOIP As DevComponents.DotNetBar.LabelX
    Public WithEvents txtHighPredRate As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHighGradient As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHighFinalValue As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtHighIntercept As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLowPredRate As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLowGradient As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLowFinalValue As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLowIntercept As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Public WithEvents lblEndDate As DevComponents.DotNetBar.LabelX
    Public WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Public WithEvents txtHigh_RemRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtMid_RemRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLow_RemRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblRemainingRecovery As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The ultimate recovery boxes are written to Excel as raw text. The matching remaining
    ''' recovery boxes below them are parsed as numbers.
    ''' </summary>
    Public WithEvents txtHigh_UltRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtMid_UltRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtLow_UltRec As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lblUltimateRecovery As DevComponents.DotNetBar.LabelX
#End Region

#Region "Export Data to Excel"

    ''' <summary>
    ''' Builds and saves the whole workbook in one pass. Nothing reaches disk until WB.Save near the
    ''' end, so an exception from any Double.Parse along the way leaves no file behind. Side effects
    ''' stay on the form, though: the chart combo boxes keep the indexes chosen during export.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        '------------------------------------------------------------------------------------------
        '  Build the default excel file name from the title in the window
        '------------------------------------------------------------------------------------------
        Dim MyCulture As System.IFormatProvider = _
            System.Globalization.CultureInfo.CreateSpecificCulture("en-US")

        ' Lets one parse accept padding, a sign at either end, group separators and an exponent.
        ' For example, " -1,234.5E+02 " parses to -123450 under a culture that uses ',' for groups
        ' and '.' for decimals.
        Dim MyStyle As System.Globalization.NumberStyles = _
            System.Globalization.NumberStyles.AllowLeadingWhite Or _
            System.Globalization.NumberStyles.AllowTrailingWhite Or _
            System.Globalization.NumberStyles.AllowLeadingSign Or _
            System.Globalization.NumberStyles.AllowTrailingSign Or _
            System.Globalization.NumberStyles.AllowDecimalPoint Or _
            System.Globalization.NumberStyles.AllowThousands Or _
            System.Globalization.NumberStyles.AllowExponent

        '------------------------------------------------
        'initialize the dialog filters and save the file
        '------------------------------------------------
        With sdlgTextFile
            .Title = "Save Microsoft Excel Report As ..."
            .AddExtension = True
            .CheckPathExists = True
            .CreatePrompt = False
            ' No confirmation is asked when the chosen file already exists; WB.Save simply
            ' replaces it.
            .OverwritePrompt = False
            .ValidateNames = True

            .DefaultExt = "xls"
            .Filter = "Microsoft Excel Report (*.xls)|*.xls"
            .FileName = ""

            ' Only an OK result runs the export. On cancel, control skips straight to the Title
            ' reset.
            If (.ShowDialog = DialogResult.OK) Then

                Dim WB As New C1XLBook
                Dim ExcelHistPlotStream As MemoryStream
                Dim ExcelHistTrendStream As MemoryStream


                Dim ExcelHistPlotImage As Bitmap
                Dim ExcelHistTrendImage As Bitmap

                Dim ExcelLowPrediction As MemoryStream
                Dim ExcelMidPrediction As MemoryStream
                Dim ExcelHighPrediction As MemoryStream

                Dim ExcelLowPredImage As Bitmap
                Dim ExcelMidPredImage As Bitmap
                Dim ExcelHighPredImage As Bitmap


                Dim ExcelImage As XLPictureShape

                ' Add some blank sheets... 
                For i As Integer = 1 To 5
                    ' Sheets(5) is read below, so the book must hold six sheets once these five
                    ' have been added.
                    WB.Sheets.Add()
                Next

                ' Set the cursor to a busy pointer
                Cursor = Cursors.WaitCursor

                Dim Sheet1 As XLSheet = WB.Sheets(0)
                Dim Sheet2 As XLSheet = WB.Sheets(1)
                Dim Sheet3 As XLSheet = WB.Sheets(2)
                Dim Sheet4 As XLSheet = WB.Sheets(3)
                Dim Sheet5 As XLSheet = WB.Sheets(4)
                Dim Sheet6 As XLSheet = WB.Sheets(5)

                '------------------------------------------------------------
                'format cells
                '------------------------------------------------------------
                Dim BorderStyle As XLStyle = New XLStyle(WB)         'Create a new style to underline input data
                ' Underlines the section headings written to the sheets below.
                BorderStyle.BorderBottom = XLLineStyleEnum.Medium

                Dim TextCenterStyle As XLStyle = New XLStyle(WB)     'Create a new style for right aligned text 
                TextCenterStyle.AlignHorz = XLAlignHorzEnum.Right

                Dim TextCenterWordWrapStyle As XLStyle = New XLStyle(WB)    'Create a new style for right aligned text in a cell that
                TextCenterWordWrapStyle.AlignHorz = XLAlignHorzEnum.Right   'allows text to wrap to next line
                TextCenterWordWrapStyle.WordWrap = True
                TextCenterWordWrapStyle.BorderBottom = XLLineStyleEnum.[Double]
                TextCenterWordWrapStyle.BorderTop = XLLineStyleEnum.Thin

                Dim ScientificStyle As XLStyle = New XLStyle(WB)     'Create a new style for scientific number format
                ScientificStyle.Format = "0.00E+00"

                Dim NumberFormatStyle As XLStyle = New XLStyle(WB)   'Create a new style for 4 decimal place format
                NumberFormatStyle.Format = "N4"

                '------------------------------------------------------------
                ' OUTPUT INPUT DATA SHEET REPORT
                '------------------------------------------------------------

                ' set name for first sheet/grid 
                Dim RowNum As Integer
                Dim ColNum As Integer

                Sheet1.Name = "Input Data and Summary Results"
                Sheet1(2, 2).Value = "File name"
                ' m_FileName is written as it stands, so the report shows whatever name the form
                ' currently holds.
                Sheet1(2, 3).Value = m_FileName

                Sheet1(4, 2).Value = "Input Data"
                Sheet1(4, 2).Style = BorderStyle
                Sheet1(4, 3).Style = BorderStyle

                Sheet1(5, 2).Value = Me.lblSTOOIP.Text + " : "
                ' STOOIP is optional (the prediction runs without it), so an empty box leaves the
                ' cell empty. Every other Double.Parse in this block throws on empty or
                ' non-numeric text, which ends the export before the file is saved.
                If Me.txtSTOOIP.Text <> "" Then Sheet1(5, 3).Value = Double.Parse(Me.txtSTOOIP.Text, MyStyle, _
                                                    curC)
                Sheet1(6, 2).Value = Me.lblStartDate.Text + " : "
                ' The date pickers' display text is stored, so the cell holds a string in the
                ' picker's format, not an Excel date.
                Sheet1(6, 3).Value = Me.dtSStartDate.Text


                Sheet1(7, 2).Value = Me.lblEndDate.Text + " : "
                Sheet1(7, 3).Value = Me.dtSEndDate.Text
                Sheet1(8, 2).Value = Me.lblFrequency.Text + " : "
                Sheet1(8, 3).Value = Me.lstFrequency.SelectedItem

                Sheet1.Columns(2).Width = 3510
                Sheet1.Columns(3).Width = 2600
                ' Column 1 stays narrow as a margin; labels sit in column 2 and values in column
                ' 3.
                Sheet1.Columns(1).Width = 390

                ' Each trend block takes a heading row plus eight value rows, and two rows are
                ' added after each block whether it was written or not. With all three flags on,
                ' the headings fall on rows 10, 20 and 30. With Calc_LOW off, the mid heading
                ' moves up to row 12.
                RowNum = 10

                ' The low block is written only when the low trend was calculated; otherwise its
                ' text boxes are never read or parsed.
                If Calc_LOW = True Then
                    Sheet1(RowNum, 2).Value = "Low Trend Values"
                    Sheet1(RowNum, 2).Style = BorderStyle
                    Sheet1(RowNum, 3).Style = BorderStyle

                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblGradient.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtLowGradient.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblIntercept.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtLowIntercept.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblInitialValue.Text + " : "
                    ' The combo box's selected item object is stored as it is, not parsed.
                    Sheet1(RowNum, 3).Value = Me.cboLowInitialValue.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblFinalValue.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtLowFinalValue.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblConvertTime.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.cboLowConvertTime.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblPredRate.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtLowPredRate.Text, MyStyle, _
                                                           curC)

                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblUltimateRecovery.Text + " : "
                    ' Copied as text, so any content, including an empty box, is written without a
                    ' parse.
                    Sheet1(RowNum, 3).Value = Me.txtLow_UltRec.Text
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblRemainingRecovery.Text + " : "
                    ' Unlike ultimate recovery, remaining recovery must parse as a number or the
                    ' export stops here.
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtLow_RemRec.Text, _
                                                           MyStyle, curC)
                End If

                ' Leaves one blank row between the last low row (18 when written) and the mid
                ' heading (20).
                RowNum += 2

                ' Same eight-row layout as the low block, read from the Mid controls.
                If Calc_MID = True Then
                    Sheet1(RowNum, 2).Value = "Mid Trend Values"
                    Sheet1(RowNum, 2).Style = BorderStyle
                    Sheet1(RowNum, 3).Style = BorderStyle

                    RowNum += 1

                    Sheet1(RowNum, 2).Value = Me.lblGradient.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtMidGradient.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblIntercept.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtMidIntercept.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblInitialValue.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.cboMidInitialValue.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblFinalValue.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtMidFinalValue.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblConvertTime.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.cboMidConvertTime.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblPredRate.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtMidPredRate.Text, MyStyle, _
                                                           curC)

                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblUltimateRecovery.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.txtMid_UltRec.Text
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblRemainingRecovery.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtMid_RemRec.Text, _
                                                           MyStyle, curC)

                End If

                ' After a full mid block the row is 28, so the high heading lands on row 30.
                RowNum += 2

                ' Same eight-row layout again, read from the High controls.
                If Calc_HIGH = True Then
                    Sheet1(RowNum, 2).Value = "High Trend Values"
                    Sheet1(RowNum, 2).Style = BorderStyle
                    Sheet1(RowNum, 3).Style = BorderStyle

                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblGradient.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtHighGradient.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblIntercept.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtHighIntercept.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblInitialValue.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.cboHighInitialValue.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblFinalValue.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtHighFinalValue.Text, MyStyle, _
                                                           curC)
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblConvertTime.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.cboHighConvertTime.SelectedItem
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblPredRate.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtHighPredRate.Text, MyStyle, _
                                                           curC)

                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblUltimateRecovery.Text + " : "
                    Sheet1(RowNum, 3).Value = Me.txtHigh_UltRec.Text
                    RowNum += 1
                    Sheet1(RowNum, 2).Value = Me.lblRemainingRecovery.Text + " : "
                    Sheet1(RowNum, 3).Value = Double.Parse(Me.txtHigh_RemRec.Text, _
                                                           MyStyle, curC)
                End If

                '------------------------------------------------------------
                'OUTPUT "Trend Calculations" SHEET TO EXCEL
                '------------------------------------------------------------
                Sheet2.Name = "Historical Calculations"
                Sheet2(1, 1).Value = "Historical Calculations"
                ' Underlines row 1 across as many columns as the grid has, which matches the
                ' columns 1 to Cols.Count that the data loop fills.
                For ColNum = 1 To Me.gridHistoryCalc.Cols.Count
                    Sheet2(1, ColNum).Style = BorderStyle
                Next

                ' Captions go on row 4, and the first data row is 5 because RowNum is incremented
                ' before each row is written.
                RowNum = 4

                ' With no history points, the sheet keeps only its title and neither history chart
                ' is captured.
                If NoHistoryPoints > 0 Then
                    For ColNum = 0 To Me.gridHistoryCalc.Cols.Count - 1
                        Sheet2(RowNum, ColNum + 1).Value = Me.gridHistoryCalc.Cols(ColNum).Caption
                    Next

                    '-----------------------------------------------------------------------------
                    ' RETRIEVE DATA FROM THE GRID 'gridHistoryCalc' 
                    '-----------------------------------------------------------------------------
                    For RowCounter As Integer = 1 To Me.NoHistoryPoints
                        ' Grid rows 1 to NoHistoryPoints are copied, so the grid must hold at
                        ' least NoHistoryPoints + 1 rows.
                        RowNum += 1
                        For ColNum = 0 To Me.gridHistoryCalc.Cols.Count - 1
                            If ColNum = 0 Then
                                ' The first column is copied as the grid's own value, with no
                                ' parse.
                                Sheet2(RowNum, ColNum + 1).Value = Me.gridHistoryCalc.Item(RowCounter, ColNum)
                            ElseIf CStr(Me.gridHistoryCalc.Item(RowCounter, ColNum)) <> "" Then
                                ' Only the first grid column is copied unchanged. Every other
                                ' column is stored as a number; an empty cell (Npn without
                                ' STOOIP) stays empty. This overload reads separators from the
                                ' current thread culture.
                                Sheet2(RowNum, ColNum + 1).Value = _
                                    Double.Parse(Me.gridHistoryCalc.Item(RowCounter, ColNum), MyStyle)
                            End If
                        Next
                    Next

                    ' Set the default chart
                    Me.cboHistoryChart.SelectedIndex = 0
                    ' Force the change to ensure the latest chart is plotted
                    cboHistoryChart_SelectedIndexChanged(Me.cboHistoryChart, New System.EventArgs)

                    ' Ensure the chart has been fully drawn
                    chartMain.Invalidate()
                    ' Refresh paints the chart synchronously after Invalidate, so the redraw done
                    ' by the handler is complete before SaveImage renders it.
                    chartMain.Refresh()

                    ' Convert the chart to an excel image 
                    ExcelHistPlotStream = New MemoryStream()
                    ' The chart is rendered as PNG into memory, then wrapped in a Bitmap and an
                    ' XLPictureShape so C1Excel can place it in a cell.
                    chartMain.SaveImage(ExcelHistPlotStream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ExcelHistPlotImage = New Bitmap(ExcelHistPlotStream)
                    ExcelImage = New XLPictureShape(ExcelHistPlotImage)
                    ' The picture is anchored at row 4, column 12, to the right of the data
                    ' columns, with its top-left at that cell.
                    Sheet2(4, 12).Value = ExcelImage


                    '-----------------------------------------------------------------------------
                    ' FINAL HISTORY TREND PLOT
                    '-----------------------------------------------------------------------------
                    ' Set the trend chart
                    Me.cboHistoryChart.SelectedIndex = 1
                    ' Force the change to ensure the latest chart is plotted
                    cboHistoryChart_SelectedIndexChanged(Me.cboHistoryChart, New System.EventArgs)

                    ' Ensure the chart has been fully drawn
                    chartMain.Invalidate()
                    chartMain.Refresh()

                    ' Convert the chart to an excel image 
                    ExcelHistTrendStream = New MemoryStream()
                    chartMain.SaveImage(ExcelHistTrendStream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ExcelHistTrendImage = New Bitmap(ExcelHistTrendStream)
                    ExcelImage = New XLPictureShape(ExcelHistTrendImage)
                    ' The second picture is anchored at row 35 of the same column, below the
                    ' first.
                    Sheet2(35, 12).Value = ExcelImage

                    '-----------------------------------------------------------------------------
                End If

                '------------------------------------------------------------
                'OUTPUT Low Trend Prediction SHEET TO EXCEL
                '------------------------------------------------------------
                Sheet3.Name = "Low Trend Prediction"
                Sheet3(1, 1).Value = "Low Trend Prediction"
                ' Columns 1 to 9 are always underlined here, whatever the grid's column count.
                For ColNum = 1 To 9
                    Sheet3(1, ColNum).Style = BorderStyle
                Next

                RowNum = 4

                ' ReportPoints gates all three prediction sheets. The number of rows copied comes
                ' from each grid's own row count, starting at grid row 1.
                If ReportPoints > 0 Then
                    For ColNum = 0 To Me.gridLowPrediction.Cols.Count - 1
                        Sheet3(RowNum, ColNum + 1).Value = Me.gridLowPrediction.Cols(ColNum).Caption
                    Next

                    '-----------------------------------------------------------------------------
                    ' LOOP THROUGH THE 'gridLowPrediction' ROWS
                    '-----------------------------------------------------------------------------
                    For RowCounter As Integer = 1 To Me.gridLowPrediction.Rows.Count - 1
                        RowNum += 1
                        For ColNum = 0 To Me.gridLowPrediction.Cols.Count - 1
                            If ColNum = 0 Then
                                Sheet3(RowNum, ColNum + 1).Value = Me.gridLowPrediction.Item(RowCounter, ColNum)
                            Else
                                ' Every column after the first must hold numeric text, because
                                ' there is no empty-text check as there is on the history sheet.
                                Sheet3(RowNum, ColNum + 1).Value = _
                                    Double.Parse(Me.gridLowPrediction.Item(RowCounter, ColNum), MyStyle)
                            End If
                        Next
                    Next
                End If

                '------------------------------------------------------------
                'OUTPUT Mid Trend Prediction SHEET TO EXCEL
                '------------------------------------------------------------
                Sheet4.Name = "Mid Trend Prediction"
                ' Laid out like the low sheet: title on row 1, captions on row 4, data from row 5.
                Sheet4(1, 1).Value = "Mid Trend Prediction"
                For ColNum = 1 To 9
                    Sheet4(1, ColNum).Style = BorderStyle
                Next

                RowNum = 4

                If ReportPoints > 0 Then
                    For ColNum = 0 To Me.gridMidPrediction.Cols.Count - 1
                        Sheet4(RowNum, ColNum + 1).Value = Me.gridMidPrediction.Cols(ColNum).Caption
                    Next

                    '-----------------------------------------------------------------------------
                    ' LOOP THROUGH THE 'gridMidPrediction' ROWS
                    '-----------------------------------------------------------------------------
                    For RowCounter As Integer = 1 To Me.gridMidPrediction.Rows.Count - 1
                        RowNum += 1
                        For ColNum = 0 To Me.gridMidPrediction.Cols.Count - 1
                            If ColNum = 0 Then
                                Sheet4(RowNum, ColNum + 1).Value = Me.gridMidPrediction.Item(RowCounter, ColNum)
                            Else
                                Sheet4(RowNum, ColNum + 1).Value = _
                                    Double.Parse(Me.gridMidPrediction.Item(RowCounter, ColNum), MyStyle)
                            End If
                        Next
                    Next
                End If

                '------------------------------------------------------------
                'OUTPUT High Trend Prediction SHEET TO EXCEL
                '------------------------------------------------------------
                Sheet5.Name = "High Trend Prediction"
                ' Laid out like the low sheet, reading gridHighPrediction.
                Sheet5(1, 1).Value = "High Trend Prediction"
                For ColNum = 1 To 9
                    Sheet5(1, ColNum).Style = BorderStyle
                Next

                RowNum = 4

                If ReportPoints > 0 Then
                    For ColNum = 0 To Me.gridHighPrediction.Cols.Count - 1
                        Sheet5(RowNum, ColNum + 1).Value = Me.gridHighPrediction.Cols(ColNum).Caption
                    Next

                    '-----------------------------------------------------------------------------
                    ' LOOP THROUGH THE 'gridHighPrediction' ROWS
                    '-----------------------------------------------------------------------------
                    For RowCounter As Integer = 1 To Me.gridHighPrediction.Rows.Count - 1
                        RowNum += 1
                        For ColNum = 0 To Me.gridHighPrediction.Cols.Count - 1
                            If ColNum = 0 Then
                                Sheet5(RowNum, ColNum + 1).Value = Me.gridHighPrediction.Item(RowCounter, ColNum)
                            Else
                                Sheet5(RowNum, ColNum + 1).Value = _
                                    Double.Parse(Me.gridHighPrediction.Item(RowCounter, ColNum), MyStyle)
                            End If
                        Next
                    Next
                End If


                '------------------------------------------------------------
                ' OUTPUT PREDICTION CHART TO EXCEL
                '------------------------------------------------------------
                Sheet6.Name = "Prediction Profiles"

                ' Set the default chart
                Me.cboPredictionChart.SelectedIndex = 0
                ' Force the change to ensure the latest chart is plotted
                cboPredictionChart_SelectedIndexChanged(Me.cboPredictionChart, New System.EventArgs)
                ' Index 0 of cboPredictionChart is the low chart, 1 the mid and 2 the high, going
                ' by the sheet positions below. Each index is selected and then drawn through the
                ' handler before its capture.
                ExcelLowPrediction = New MemoryStream()
                ChartPrediction.SaveImage(ExcelLowPrediction, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                ExcelLowPredImage = New Bitmap(ExcelLowPrediction)
                ' Add image  to cell
                ExcelImage = New XLPictureShape(ExcelLowPredImage)
                ' The three prediction pictures are stacked in column 1 at rows 1, 35 and 70.
                Sheet6(1, 1).Value = ExcelImage

                ' Set the Mid chart
                Me.cboPredictionChart.SelectedIndex = 1
                ' Force the change to ensure the latest chart is plotted
                cboPredictionChart_SelectedIndexChanged(Me.cboPredictionChart, New System.EventArgs)
                ExcelMidPrediction = New MemoryStream()
                ChartPrediction.SaveImage(ExcelMidPrediction, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                ExcelMidPredImage = New Bitmap(ExcelMidPrediction)
                ' Add image  to cell
                ExcelImage = New XLPictureShape(ExcelMidPredImage)
                ' The mid profile sits below the low one at row 35.
                Sheet6(35, 1).Value = ExcelImage

                ' Set the High chart
                Me.cboPredictionChart.SelectedIndex = 2
                ' Force the change to ensure the latest chart is plotted
                cboPredictionChart_SelectedIndexChanged(Me.cboPredictionChart, New System.EventArgs)
                ExcelHighPrediction = New MemoryStream()
                ChartPrediction.SaveImage(ExcelHighPrediction, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                ExcelHighPredImage = New Bitmap(ExcelHighPrediction)
                ' Add image  to cell
                ExcelImage = New XLPictureShape(ExcelHighPredImage)
                ' The high profile sits lowest, at row 70.
                Sheet6(70, 1).Value = ExcelImage

                '-----------------------------------------------------------------------------
                ' Set back to the default chart type 
                Me.cboPredictionChart.SelectedIndex = 0

                ' The busy cursor is cleared just before the file is written.
                Cursor = Cursors.Default
                ' Writes the workbook to the path from the dialog. Because AddExtension is True, a
                ' name typed without an extension gets ".xls".
                WB.Save(.FileName)

                ' Shown only after Save returns without an exception.
                MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
            End If

            .Title = "Save As ..." 'returns the title to the default windows "Save As" title.
        End With

    End Sub
#End Region

#Region "Capture screen to clipboard"

    ''' <summary>
    ''' Captures the form's client area as a bitmap through captureForm, puts it on the clipboard
    ''' and confirms with a message box.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        'captures the form  
        Dim bmp As Bitmap = captureForm(Me, area.clientRectangle)
        ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
        Clipboard.SetImage(bmp)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
#End Region

#Region "Plot Series Options"

    ''' <summary>
    ''' Copies the saved marker and colour choices for four series (oil rate, water rate, watercut
    ''' and WOR) into the form's Select fields. Changing the settings has no effect on these fields
    ''' until this method runs again.
    ''' </summary>
    Private Sub Setup_ChartSeriesOptions()
        'Procedure to set the series Options for the main chart.

        ' Set the markers to the present settings
        SelectMarkerOilRate = My.Settings.MarkerOilRate
        SelectMarkerWaterRate = My.Settings.MarkerWaterRate
        SelectMarkerWatercut = My.Settings.MarkerWatercut
        SelectMarkerWOR = My.Settings.MarkerWOR

        ' Set the colors to the present settings
        SelectColorOilRate = My.Settings.ColorOilRate
        SelectColorWaterRate = My.Settings.ColorWaterRate
        SelectColorWatercut = My.Settings.ColorWatercut
        SelectColorWOR = My.Settings.ColorWOR
    End Sub

#End Region

End Class
