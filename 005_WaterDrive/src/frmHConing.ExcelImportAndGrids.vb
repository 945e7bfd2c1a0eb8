' Exports the coning inputs and results to an Excel workbook, imports a time versus water-cut
' history from a text file, and sets up the results grid, history grid and chart on the form. The
' history lives in the arrays ActTime and ActWatercut, indexed from 1, with NoNpPoints holding the
' last usable index. The importer fills those arrays, MoveGrid_TimeFw copies them into
' C1FlexHistory, and TabChange_TimeFw reads edited grid rows back into them when the grid loses
' focus. The export reads the input and result text boxes directly, so their text must parse as
' numbers under curC, and it places a snapshot of chartMain beside the table. InitChartSettings
' only styles chartMain from appearance values such as ChartBackColor and LegendType, and adds no
' data.
#Region " Imports "

Imports System
Imports System.IO
Imports System.Math
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

#End Region

Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Export To MS Excel"
    '===================
    'Export to MS Excel
    '===================
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click

        ' Holds the PNG rendering of chartMain. The Bitmap built from it reads from this stream,
        ' so the stream is disposed only in Finally, after the Bitmap.
        Dim MemStream As New System.IO.MemoryStream
        Dim No As Int32
        Dim I As Int32
        Dim USFormat As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        ' Allows signs, surrounding whitespace, a decimal point, group separators and exponents.
        ' Text such as "1,250.5" or "1.2E+03" therefore parses, provided curC uses those
        ' separators.
        Dim StyleNumber As Globalization.NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or _
                                                NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or _
                                                NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or _
                                                NumberStyles.AllowExponent

        ' Any parse failure below jumps to the Catch before book.Save runs, so no file is written
        ' and the error message is shown instead.
        Try
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."

                ' OverwritePrompt is turned off further down, so picking an existing file name
                ' replaces that file without asking.
                .AddExtension = True
                ''' define check path
                .CheckPathExists = True
                ''' define prompt to create a file before saving
                .CreatePrompt = False
                ''' define overwrite prompt
                .OverwritePrompt = False
                ''' define validate file name
                .ValidateNames = True
                ''' define default extesion
                .DefaultExt = "xls"
                ''' set dialog filter
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                ''' define default file name
                .FileName = ""
                ''' show dialog
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    ''' open the file for writing

                    Dim book As New C1XLBook
                    ' A new book starts with one sheet. Adding two more makes indexes 0 to 2 valid
                    ' for the three sheet lookups that follow.
                    For No = 1 To 2
                        book.Sheets.Add()
                    Next No
                    ''' Change pointer to hour glass
                    Me.Cursor = Cursors.WaitCursor

                    Dim SheetInputs As XLSheet = book.Sheets(0)
                    Dim sheetResults As XLSheet = book.Sheets(1)
                    Dim sheetHistory As XLSheet = book.Sheets(2)

                    ''' Define the styles
                    Dim styleTableHeader As New XLStyle(book)
                    ' A medium bottom border and left alignment mark the header rows. This one
                    ' style object is shared by every header cell.
                    styleTableHeader.BorderBottom = XLLineStyleEnum.Medium
                    styleTableHeader.AlignHorz = XLAlignHorzEnum.Left

                    ''' Write Model Inputs
                    ''' *****************
                    SheetInputs.Name = "Horizontal Coning Calculations"

                    ' Cells are addressed as (row, column) from zero. Labels go in column 2 and
                    ' values in column 3, which leaves the first rows and columns blank as a
                    ' margin.
                    SheetInputs(2, 2).Value = "File name"
                    SheetInputs(2, 3).Value = ConingFileName

                    SheetInputs(4, 2).Value = "Input Data"

                    ' Styles both the caption cell and the value cell of the header row.
                    For I = 2 To 3
                        SheetInputs(4, I).Style = styleTableHeader
                    Next I

                    SheetInputs(5, 2).Value = lblOilZone.Text
                    ' Each value is parsed rather than copied as text, so Excel stores it as a
                    ' number. An empty or non-numeric box throws here and aborts the whole export.
                    SheetInputs(5, 3).Value = Double.Parse(txtOilZone.Text, StyleNumber, curC)

                    SheetInputs(6, 2).Value = lblWaterZone.Text
                    SheetInputs(6, 3).Value = Double.Parse(txtWaterZone.Text, StyleNumber, curC)

                    SheetInputs(7, 2).Value = lblGOC.Text
                    SheetInputs(7, 3).Value = Double.Parse(txtGOC.Text, StyleNumber, curC)

                    SheetInputs(8, 2).Value = lblOWC.Text
                    SheetInputs(8, 3).Value = Double.Parse(txtOWC.Text, StyleNumber, curC)

                    SheetInputs(9, 2).Value = lblWellLength.Text
                    SheetInputs(9, 3).Value = Double.Parse(txtWellLength.Text, StyleNumber, curC)

                    SheetInputs(10, 2).Value = lblWellRadius.Text
                    SheetInputs(10, 3).Value = Double.Parse(txtWellRadius.Text, StyleNumber, curC)

                    SheetInputs(11, 2).Value = lblXe.Text
                    SheetInputs(11, 3).Value = Double.Parse(txtXe.Text, StyleNumber, curC)

                    SheetInputs(12, 2).Value = lblYe.Text
                    SheetInputs(12, 3).Value = Double.Parse(txtYe.Text, StyleNumber, curC)

                    SheetInputs(13, 2).Value = lblPoro.Text
                    SheetInputs(13, 3).Value = Double.Parse(txtPoro.Text, StyleNumber, curC)

                    SheetInputs(14, 2).Value = lblRadPerm.Text
                    SheetInputs(14, 3).Value = Double.Parse(txtRadPerm.Text, StyleNumber, curC)

                    SheetInputs(15, 2).Value = lblVertPerm.Text
                    SheetInputs(15, 3).Value = Double.Parse(txtVertPerm.Text, StyleNumber, curC)

                    ' For the density rows, the unit chosen in the matching combo box is appended
                    ' to the label, so the sheet records which unit the number is in.
                    SheetInputs(16, 2).Value = lblGasDens.Text & ", " & cboGasDensityRC.SelectedItem
                    SheetInputs(16, 3).Value = Double.Parse(txtGasDens.Text, StyleNumber, curC)

                    SheetInputs(17, 2).Value = lblOilDens.Text & ", " & cboOilDensityRC.SelectedItem
                    SheetInputs(17, 3).Value = Double.Parse(txtOilDens.Text, StyleNumber, curC)

                    SheetInputs(18, 2).Value = lblWatDens.Text & ", " & cboWatDensityRC.SelectedItem
                    SheetInputs(18, 3).Value = Double.Parse(txtWatDens.Text, StyleNumber, curC)

                    SheetInputs(19, 2).Value = lblOilBo.Text
                    SheetInputs(19, 3).Value = Double.Parse(txtOilBo.Text, StyleNumber, curC)

                    SheetInputs(20, 2).Value = lblWaterBw.Text
                    SheetInputs(20, 3).Value = Double.Parse(txtWaterBw.Text, StyleNumber, curC)

                    SheetInputs(21, 2).Value = lblOilUo.Text
                    SheetInputs(21, 3).Value = Double.Parse(txtOilUo.Text, StyleNumber, curC)

                    SheetInputs(22, 2).Value = lblWaterUw.Text
                    SheetInputs(22, 3).Value = Double.Parse(txtWaterUw.Text, StyleNumber, curC)

                    SheetInputs(23, 2).Value = lblSwc.Text
                    SheetInputs(23, 3).Value = Double.Parse(txtSwc.Text, StyleNumber, curC)

                    SheetInputs(24, 2).Value = lblSor.Text
                    SheetInputs(24, 3).Value = Double.Parse(txtSor.Text, StyleNumber, curC)

                    SheetInputs(25, 2).Value = lblEPkro.Text
                    SheetInputs(25, 3).Value = Double.Parse(txtEPkro.Text, StyleNumber, curC)

                    SheetInputs(26, 2).Value = lblEPkrw.Text
                    SheetInputs(26, 3).Value = Double.Parse(txtEPkrw.Text, StyleNumber, curC)

                    SheetInputs(27, 2).Value = lblOilFlowRate.Text
                    SheetInputs(27, 3).Value = Double.Parse(txtOilFlowRate.Text, StyleNumber, curC)

                    ' Each result block starts with a header row naming its group box, followed by
                    ' one row per result box.
                    SheetInputs(29, 2).Value = "Method"
                    SheetInputs(29, 3).Value = grpCritRate.Text
                    For I = 2 To 3
                        SheetInputs(29, I).Style = styleTableHeader
                    Next I

                    SheetInputs(30, 2).Value = lblCritRate1.Text
                    ' The result boxes go through ResultCell, so a blank result becomes an empty
                    ' cell instead of aborting the export as a blank input does.
                    SheetInputs(30, 3).Value = ResultCell(txtCritRate1)

                    SheetInputs(31, 2).Value = lblCritRate2.Text
                    SheetInputs(31, 3).Value = ResultCell(txtCritRate2)

                    SheetInputs(32, 2).Value = lblCritRate3.Text
                    SheetInputs(32, 3).Value = ResultCell(txtCritRate3)

                    SheetInputs(33, 2).Value = lblCritRate4.Text
                    SheetInputs(33, 3).Value = ResultCell(txtCritRate4)

                    SheetInputs(35, 2).Value = "Method"
                    SheetInputs(35, 3).Value = grpTimeBT.Text
                    For I = 2 To 3
                        SheetInputs(35, I).Style = styleTableHeader
                    Next I

                    SheetInputs(36, 2).Value = lblTimeBT1.Text
                    SheetInputs(36, 3).Value = ResultCell(txtTimeBT1)

                    SheetInputs(37, 2).Value = lblTimeBT2.Text
                    SheetInputs(37, 3).Value = ResultCell(txtTimeBT2)

                    SheetInputs(39, 2).Value = "Method"
                    SheetInputs(39, 3).Value = grpOptHeight.Text
                    For I = 2 To 3
                        SheetInputs(39, I).Style = styleTableHeader
                    Next I

                    SheetInputs(40, 2).Value = lblOptHeight.Text
                    SheetInputs(40, 3).Value = ResultCell(txtOptHeight)

                    ' Column 1 is kept narrow as a spacer, while columns 2 and 3 are widened to
                    ' fit the labels and values.
                    SheetInputs.Columns(1).Width = 390
                    SheetInputs.Columns(2).Width = 3510
                    SheetInputs.Columns(3).Width = 4940

                    ''' Add chart as picture to Inputs sheet
                    chartMain.SaveImage(MemStream, DataVisualization.Charting.ChartImageFormat.Png)
                    ' The Bitmap reads its pixels from MemStream, so the stream must stay open
                    ' until after this Bitmap is disposed.
                    Dim ImageDensity As New Bitmap(MemStream)
                    Dim PicShpDensity As New C1.C1Excel.XLPictureShape(ImageDensity)
                    ' Assigning the picture shape to a cell anchors the chart image at row 5,
                    ' column 7, to the right of the input table.
                    SheetInputs(5, 7).Value = PicShpDensity

                    ''' Change pointer to default
                    Me.Cursor = Cursors.Default

                    ''' Save Microsoft Excel Workbook
                    book.Save(.FileName)
                    ' Disposed only after Save, because the picture shape written into the book is
                    ' built on this Bitmap.
                    ImageDensity.Dispose()

                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                ' Restores a generic title for other uses of sdlgTextFile. This line runs after a
                ' cancel as well, but not after an exception.
                .Title = "Save As ..."
            End With

        Catch exp As Exception
            ''' Display  error message
            MessageBox.Show(exp.Message, Me.Text)
        Finally
            ' The wait cursor is set before the sheet is filled, so it is reset here even when
            ' parsing or saving failed.
            Me.Cursor = Cursors.Default
            MemStream.Dispose()
        End Try

    End Sub
#End Region

    ' Each calculation mode fills only its own result boxes; a box it leaves empty is written as
    ' an empty cell.
    Private Function ResultCell(ByVal box As Control) As Object
        ' Whitespace-only text counts as blank, so "  " gives an empty string. Any other text must
        ' parse; for example, "125.4" becomes 125.4 under a culture that uses a period as its
        ' decimal point.
        If box.Text.Trim() = "" Then Return ""
        Return Double.Parse(box.Text, styles, curC)
    End Function

#Region "Open Raw ASCII File"
    '========================
    'Open Raw ASCII File
    '========================
    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click
        Dim FileName As String
        Dim DataRead As String
        ' Marker compared against each split field to test whether the field held text.
        Const NullChar As String = ""
        Dim I As Integer = 1
        Dim Splitter As Object()
        Dim MyStream As StreamReader
        Dim Dummy As MsgBoxResult

        With odlgTextFile
            ''' define check path
            .CheckFileExists = True
            .CheckPathExists = True
            ''' define default extesion
            .DefaultExt = "csv"
            ''' define dereference links
            .DereferenceLinks = True
            ''' set dialog filter
            .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
            ' Only one file is imported per click.
            .Multiselect = False
            '''set restore directory
            .RestoreDirectory = True
            ''' define show help
            .ShowHelp = False
            ''' define show read only
            .ShowReadOnly = False
            ''' define default file name
            .FileName = ""
            ''' set dialog title
            .Title = "Select an ASCII datafile to import"
            ''' define validate file name
            .ValidateNames = True

            ' On cancel nothing is read and NoNpPoints keeps its previous value, but the chart and
            ' grid refresh after the With block still run.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                ' Reset before reading, so a file with no complete line leaves the history empty.
                NoNpPoints = 0

                ''' open file to read
                MyStream = New StreamReader(.OpenFile)
                Try
                ' Reading starts from the first byte of the opened stream.
                MyStream.BaseStream.Seek(0, SeekOrigin.Begin)

                ''' start loading the file
                I = 1
                Do While MyStream.Peek > -1
                    DataRead = MyStream.ReadLine
                    ' Field 0 is taken as the time and field 1 as the water cut.
                    Splitter = Split_String(DataRead, " ")

                    ' Each field is stored on its own, so a line holding only a time still
                    ' overwrites ActTime at that index.
                    If CStr(Splitter(0)) <> NullChar Then
                        ' These parses use the current culture, not curC as the export does.
                        ActTime(I) = Double.Parse(CStr(Splitter(0)))
                    End If
                    If CStr(Splitter(1)) <> NullChar Then
                        ActWatercut(I) = Double.Parse(CStr(Splitter(1)))
                    End If
                    If CStr(Splitter(0)) <> NullChar And CStr(Splitter(1)) <> NullChar Then
                        NoNpPoints = I
                    End If
                    I = I + 1
                Loop
                Finally
                    ' Closes the file even when a parse throws. The exception then leaves the
                    ' handler, so the refresh below is skipped.
                    MyStream.Close()
                End Try

            End If
        End With
        ' Redraws the chart and reloads the history grid from the arrays, including after a
        ' cancel.
        chartMain_AddXY()
        MoveGrid_TimeFw()

        ' MyStream stays Nothing when the dialog was cancelled, hence the check.
        If MyStream IsNot Nothing Then
            MyStream.Close()
        End If

    End Sub
#End Region

#Region "Results Grid Initialization"
    '============================
    'Results Grid Initialisation
    '============================
    Private Sub Init_ResultsGrid()
        Dim Col As Int32

        With C1FlexGridResults
            ' Clearing everything also drops earlier captions and styles before they are set
            ' again.
            .Clear(ClearFlags.All)
            ' The double height gives room for the two-line captions built with vbCrLf.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            ' Column 0 holds the ratio t/t(bt). Columns 1 and 2 give time in days by two methods,
            ' and column 3 gives water cut by a third.
            .Cols(0).Caption = "t/t(bt)"
            .Cols(1).Caption = "Ozkan and Raghavan" & vbCrLf & "Time (days)"
            .Cols(2).Caption = "Papatzacos" & vbCrLf & "Time (days)"
            .Cols(3).Caption = "Kuo and DesBrisay" & vbCrLf & "fw (fraction)"

            For Col = 0 To .Cols.Count - 1
                .Cols(Col).TextAlignFixed = TextAlignEnum.CenterCenter
            Next Col
            ' Fits the column widths to the new captions.
            .AutoSizeCols(15)
        End With

    End Sub
#End Region

#Region "Initialize History Grid"
    '============================
    'Initialize History Grid
    '============================
    Private Sub Init_History()
        Dim Col As Integer

        With C1FlexHistory
            .Clear(ClearFlags.All)
            ' Doubled to match the header height of the results grid.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(0).Caption = "Time (Days)"
            .Cols(1).Caption = "fw (fraction)"

            For Col = 0 To .Cols.Count - 1
                ' A width of -1 returns each column to the grid's default width.
                .Cols(Col).Width = -1
                .Cols(Col).TextAlignFixed = TextAlignEnum.CenterCenter
            Next Col
        End With

    End Sub
#End Region

#Region "Move Grid Ti,Wi to Grid History_TimeFw"
    '================================================
    'Move Grid Time Vs fw to Grid History_TimeFw
    '================================================
    Private Sub MoveGrid_TimeFw()
        Dim I As Integer

        ' Old rows are emptied first, so a shorter history leaves no earlier values below it.
        C1FlexHistory.Clear(ClearFlags.Content)
        Init_History()

        If NoNpPoints > 0 Then
            For I = 1 To NoNpPoints
                C1FlexHistory(I, 0) = ActTime(I)
                C1FlexHistory(I, 1) = ActWatercut(I)
            Next I
        End If

    End Sub
#End Region

#Region "Update Time Vs fw With GridHistoryFw"
    '=========================================
    'Update Time Vs fw With GridHistoryFw
    '=========================================
    Private Sub TabChange_TimeFw()
        Dim I As Integer

        NoNpPoints = 0
        ' Starts at 1 to skip the caption row and scans every row, so the count follows the grid's
        ' last complete row.
        For I = 1 To C1FlexHistory.Rows.Count - 1
            ' A row is read only when both the time and the water-cut cells hold text.
            If CStr(C1FlexHistory(I, 0)) <> "" AndAlso CStr(C1FlexHistory(I, 1)) <> "" Then
                ' NoNpPoints is rebuilt from the grid here, so emptying trailing rows in the grid
                ' shortens the history.
                If NoNpPoints < I Then NoNpPoints = I
                ' Rows with one cell blank are skipped and leave that array index untouched. For
                ' example, with rows 1, 2 and 4 complete, NoNpPoints is 4 and index 3 keeps its
                ' earlier values. The parse uses the current culture.
                ActTime(I) = Double.Parse(CStr(C1FlexHistory(I, 0)))
                ActWatercut(I) = Double.Parse(CStr(C1FlexHistory(I, 1)))
            End If
        Next I

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the history grid, so edits made there are copied into ActTime,
    ''' ActWatercut and NoNpPoints.
    ''' </summary>
    Private Sub C1FlexHistory_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FlexHistory.Leave

        TabChange_TimeFw()

    End Sub
#End Region

#Region "Init Chart Settings"
    '========================
    'Init Chart Settings
    '========================
    Private Sub InitChartSettings()
        ' Copies appearance values into chartMain and sets no series or data.
        With chartMain
            '''Apply chart background mode
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = ChartBackGradientType

            ''' Apply chart area background mode
            If Transparent = True Then
                ' When Transparent is set, the plot area and legend let the chart's own background
                ' show through, and their gradient is turned off.
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None

                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                ' Otherwise the plot area and legend share the same colour and gradient settings.
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = ChartChartBackGradientType

                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = ChartChartBackGradientType
            End If

            ''' Apply chart area axis label color
            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor

            ''' Apply chart area axis line color
            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor

            ''' Apply chart area axis line style
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = ChartAxisXLineStyle
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = ChartAxisXMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle

            ''' Apply chart area axis line width
            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ''' Apply chart area axis 2 properties
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            ' The secondary Y axis takes the primary Y axis settings, so both sides of the plot
            ' look alike.
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = ChartAxisYLineStyle
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = ChartAxisYMajorGridLineStyle
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            ''' Apply chart area axis label font
            .ChartAreas("ChartArea1").AxisX.TitleFont = New Font(AxisFont, AxisFontSize)
            ' A new Font is built for each property from AxisFont and AxisFontSize.
            .ChartAreas("ChartArea1").AxisY.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New Font(AxisFont, AxisFontSize)

            ''' Apply chart border properties
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = ChartBorderStyle
            .BorderWidth = ChartBorderWidth

            ''' Apply chart shadow
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset

            ''' Apply chart area scroll bar color
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            ' The scroll bars use system colours looked up by name, while their lines follow the
            ' axis line colours.
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = ChartAxisYLineColor

            ''' Apply legend properties
            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = Charting.ChartDashStyle.Solid
            .Legends("Legend1").Font = New Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' Any LegendType other than "Row" or "Column" gives the table style.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = Charting.LegendStyle.Table
            End If
            ' Any LegendDock value other than "Top", "Bottom" or "Left" docks the legend on the
            ' right.
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = Charting.Docking.Right
            End If
            ' Values other than "Near" and "Center" align the legend to the far side.
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = System.Drawing.StringAlignment.Far
            End If
            ' Naming the chart area places the legend inside it, while an empty name keeps it
            ' outside.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If

            ''' Define chart area properties
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            ' Both axes are made to include zero rather than starting at the data minimum.
            .ChartAreas("ChartArea1").AxisX.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisY.IsStartedFromZero = True
            .ChartAreas("ChartArea1").AxisX.IsMarginVisible = True
            ' Antialiasing is applied to both text and graphics.
            .AntiAliasing = Charting.AntiAliasingStyles.All
        End With

    End Sub
#End Region

End Class
