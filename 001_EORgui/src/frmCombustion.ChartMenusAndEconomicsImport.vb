' Serves a form's chart and grid menus, offers two table-interpolation functions, and loads yearly
' economics and a production summary from a fixed-column text report. The grid copy puts
' tab-separated text on the clipboard. The chart copy puts a bitmap there, and the chart save
' picks the image format from the chosen file ending. Choosing an entry in the prediction list
' redraws the chart through one of two plotting routines, picked by CalcFrequency and gated on
' ReportPoints or NoCalcPoints. The report import first fills string tables section by section,
' then converts them into the form's e-prefixed arrays and eSummaryValues, which it resizes and
' clears on each call.
Imports System.IO
Imports System.Globalization
Imports EOR_Subroutines_DLL._Shared

Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "  Variables and Methods for multiple document interface  "
#End Region

#Region "   Advanced Plot tab and Economics tab   "

    ''' <summary>
    ''' Builds one text block from every row and column of gridProfiles, starting at index 0, so the
    ''' grid pastes into a spreadsheet with the same layout.
    ''' </summary>
    Private Sub ctmnuCopyProfile_Click(sender As Object, e As EventArgs) Handles ctmnuCopyProfile.Click
        Dim i As Integer
        Dim j As Integer
        Dim strCopyString As String = ""
        Try
            For i = 0 To gridProfiles.Rows.Count - 1
                For j = 0 To gridProfiles.Cols.Count - 1
                    ' Cells within a row are joined by tabs, and the last column ends the line
                    ' with CRLF instead of a trailing tab.
                    If j < gridProfiles.Cols.Count - 1 Then
                        strCopyString &= gridProfiles(i, j) & vbTab
                    ElseIf j = gridProfiles.Cols.Count - 1 Then
                        strCopyString &= gridProfiles(i, j) & vbCrLf
                    End If
                Next
            Next
            ' The True argument keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(strCopyString, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the prediction chart for the chosen series. When CalcFrequency is below 3,
    ''' chartPrediction_AddXY is used and ReportPoints must be above zero; otherwise
    ''' chartPrediction_AddXY2 is used and NoCalcPoints must be above zero. Indexes 0 to 5 map in
    ''' order to the six series names. Any other index, or no points, leaves the chart as it is.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil Production")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water Production")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid Production")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("Waste Gas Production")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY("Air Injection")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    chartPrediction_AddXY("Water Injection")
                End If
            End If
        Else
            If NoCalcPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY2("Oil Production")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY2("Water Production")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY2("Liquid Production")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY2("Waste Gas Production")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY2("Air Injection")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    chartPrediction_AddXY2("Water Injection")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copy and save for the prediction chart share the helpers below, which accept any Chart.
    ''' </summary>
    Private Sub ctmnuCopyChartPrediction_Click(sender As Object, e As EventArgs) Handles ctmnuCopyChartPrediction.Click
        CopyChart(ChartPrediction)
    End Sub

    Private Sub ctmnuSaveChartPrediction_Click(sender As Object, e As EventArgs) Handles ctmnuSaveChartPrediction.Click
        SaveChart(ChartPrediction)
    End Sub

    ''' <summary>
    ''' Sets up the shared save dialog for PNG, BMP or JPEG. FileName is cleared so no earlier name
    ''' is offered, and OverwritePrompt asks before an existing file is replaced.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As DataVisualization.Charting.Chart)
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
                ' Nothing is written and no message appears unless the user confirms with OK.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The image format follows the file name ending, compared without regard to case.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                ' Gives the shared dialog back its general title for its next use.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Renders the chart as a BMP into memory and puts a Bitmap built from that stream on the
    ''' clipboard. The stream is left open, as a Bitmap created from a stream needs it while the
    ''' image is in use.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Dim oMemoryStream As New MemoryStream()
        Try
            ChartName.SaveImage(oMemoryStream, Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            Dim bm As New Bitmap(oMemoryStream)
            Clipboard.SetDataObject(bm, True)

            MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up a y value for xval by linear interpolation over the 1-based table xarg(1..n), which
    ''' must be sorted ascending or descending. It walks forward to the first entry past xval. An
    ''' exact match returns its y; otherwise the line through that entry and its predecessor is
    ''' used. Example: xarg = 1, 2, 4 and yarg = 10, 20, 40 with xval = 3 pass entries 1 and 2, then
    ''' stop at 4 with slope (40 - 20) / (4 - 2) = 10 and return 40 - 10 * (4 - 3) = 30.
    ''' </summary>
    Function SDINT(xarg() As Double, yarg() As Double, n As Double, xval As Double, j As Double, jerr As Double)
        jerr = 0
        Dim direction As Double = 1
        ' direction = -1 flips the sign of every comparison below, so a descending table is searched
        ' the same way as an ascending one.
        If xarg(1) >= xarg(n) Then direction = -1
        Dim i As Double
        Dim slope As Double
        ' If xval lies beyond the last entry in the search direction, the loop ends without a
        ' Return and the function gives back Nothing.
        For i = 1 To n
            j = i
            ' Entries still before xval set jerr and the search moves on to the next one.
            If direction * xarg(i) - direction * xval < 0 Then
                jerr = 1
            ElseIf direction * xarg(i) - direction * xval = 0 Then
                Return yarg(j)
            ElseIf direction * xarg(i) - direction * xval > 0 Then
                ' xval lies before the first entry, so there is no predecessor and yarg(1) is
                ' returned as is, without extrapolating.
                If j <= 1 Then
                    jerr = 1
                End If
                If j <= 1 Then
                    Return yarg(j)
                Else
                    slope = (yarg(j) - yarg(j - 1)) / (xarg(j) - xarg(j - 1))
                    Return yarg(j) - slope * (xarg(j) - xval)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Interpolates grid f at (xarg, yarg), where f(j, i) belongs to xs(j) and ys(i), all 1-based,
    ''' with nx and ny points per axis. It finds the first x value past xarg, then the first y value
    ''' past yarg, and blends the grid values around that cell. The result goes only into the ByRef
    ''' intValue; the function itself returns Nothing. If xarg or yarg is at or past the last grid
    ''' value, no cell matches and intValue keeps whatever it held before the call.
    ''' </summary>
    Function TODINT(xarg As Double, yarg As Double, nx As Double, ny As Double, xs() As Double, ys() As Double, f(,) As Double, ByRef intValue As Double)
        Dim j As Double
        Dim i As Double
        Dim xSign As Double
        Dim yFrac As Double
        Dim ySign As Double
        Dim xFrac As Double
        ' xSign and ySign are +1 for an ascending axis and -1 for a descending one, so one "< 0"
        ' test finds the first grid value past the argument either way. The first two values of
        ' each axis must differ, or the sign comes out NaN and no cell ever matches.
        xSign = (xs(2) - xs(1)) / Math.Abs(xs(2) - xs(1))
        ySign = (ys(2) - ys(1)) / Math.Abs(ys(2) - ys(1))

        For j = 1 To nx
            ' The test is strict, so an argument equal to xs(j) moves on to j + 1 and is reached
            ' there with xFrac = 0.
            If (xarg - xs(j)) * xSign < 0 Then
                For i = 1 To ny
                    If (yarg - ys(i)) * ySign < 0 Then
                        ' xarg lies before the first x value, so only row f(1, ·) is used, without
                        ' extrapolating in x. If yarg is also before the first y value, the corner
                        ' f(1, 1) is the result.
                        If j <= 1 Then
                            intValue = f(1, 1)
                            If i <= 1 Then
                                Exit Function
                            Else
                                ' Example: ys = 0, 10 and yarg = 4 give yFrac = 0.4, so f(1, 1) =
                                ' 5 and f(1, 2) = 15 yield 5 + 0.4 * 10 = 9.
                                yFrac = (yarg - ys(i - 1)) / (ys(i) - ys(i - 1))
                                intValue = f(1, i - 1) + yFrac * (f(1, i) - f(1, i - 1))
                            End If
                        ElseIf i <= 1 Then
                            ' yarg lies before the first y value while xarg is inside the grid, so
                            ' the result is linear in x along column f(·, 1) only.
                            xFrac = (xarg - xs(j - 1)) / (xs(j) - xs(j - 1))
                            intValue = f(j - 1, 1) + xFrac * (f(j, 1) - f(j - 1, 1))
                        ElseIf j >= nx Then
                            xFrac = (xarg - xs(nx - 1)) / (xs(nx) - xs(nx - 1))
                            yFrac = (yarg - ys(i - 1)) / (ys(i) - ys(i - 1))
                            intValue = (1 - xFrac) * (1 - yFrac) * f(nx - 1, i - 1) + yFrac * (1 - xFrac) * f(nx - 1, i) + xFrac * (1 - yFrac) * f(nx, i - 1) + xFrac * yFrac * f(nx, i)
                        ElseIf i >= ny Then
                            xFrac = (xarg - xs(j - 1)) / (xs(j) - xs(j - 1))
                            yFrac = (yarg - ys(ny - 1)) / (ys(ny) - ys(ny - 1))
                            intValue = (1 - xFrac) * (1 - yFrac) * f(j - 1, ny - 1) + yFrac * (1 - xFrac) * f(j - 1, ny) + xFrac * (1 - yFrac) * f(j, ny - 1) + xFrac * yFrac * f(j, ny)
                        Else
                            xFrac = (xarg - xs(j - 1)) / (xs(j) - xs(j - 1))
                            yFrac = (yarg - ys(i - 1)) / (ys(i) - ys(i - 1))
                            ' Bilinear blend of the four corners. With xFrac = 0.25 and yFrac =
                            ' 0.5 the weights are 0.375 for f(j-1, i-1), 0.375 for f(j-1, i),
                            ' 0.125 for f(j, i-1) and 0.125 for f(j, i), summing to 1.
                            intValue = (1 - xFrac) * (1 - yFrac) * f(j - 1, i - 1) + yFrac * (1 - xFrac) * f(j - 1, i) + xFrac * (1 - yFrac) * f(j, i - 1) + xFrac * yFrac * f(j, i)
                        End If
                        ' Leaving after the first matching cell keeps later cells from overwriting
                        ' the result.
                        Exit Function
                    End If
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads a fixed-column text report in one pass and collects two kinds of section. Blocks
    ''' headed "0UNDISCOUNTED MEAN VALUES" are copied column by column into arrValues. The "0
    ''' PRODUCTION SUMMARY" section has its label and value fields stored in summary_Array. Each
    ''' section runs until a line holding only "1". Afterwards the summary values, then the yearly
    ''' values, are converted to numbers. Errors are shown in a message box titled with the form's
    ''' text, and the reader is closed on every path.
    ''' </summary>
    Private Sub ImportOutput_Economics(file_name As String)
        Dim sr As System.IO.StreamReader = Nothing
        Dim arrValues(250, 10) As String ' 5 years per worksheet by 10 sets of data
        Dim summary_Array(,) As String
        Const MAX_ARRAY As Integer = 10
        Dim counter_rows As Integer
        ' Start offset and width of each fixed column. Index 0, the 40-character label starting at
        ' 2, is never read below. Value column k (1 to 10) is 8 characters starting at 42 + 8 * (k
        ' - 1), so column 3 starts at 58.
        Dim intBeginReadColumn() As Integer = {2, 42, 50, 58, 66, 74, 82, 90, 98, 106, 114}
        Dim intCharLenColumn() As Integer = {40, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8}
        ' firstRowIdx holds start offsets and firstColIdx holds widths. The label is 41 characters
        ' from offset 4 and the value 11 characters from offset 45, so a summary line needs at
        ' least 56 characters.
        Dim firstRowIdx() As Integer = {4, 45}
        Dim firstColIdx() As Integer = {41, 11}
        Dim row_index As Integer
        Dim col_index As Integer
        Dim strRecord As String
        Dim i As Integer, jj As Integer

        ' Each e-array gets indexes 0 to 50, of which 1 to 50 are filled: five blocks of ten
        ' columns. ReDim without Preserve also clears values left from an earlier import.
        ReDim eYears(MAX_ARRAY * 5)
        ReDim eOVOL(MAX_ARRAY * 5)
        ReDim eGVOL(MAX_ARRAY * 5)
        ReDim eWVOL(MAX_ARRAY * 5)
        ReDim eAIRVOL(MAX_ARRAY * 5)
        ReDim eORATE(MAX_ARRAY * 5)
        ReDim eGRATE(MAX_ARRAY * 5)
        ReDim eWRATE(MAX_ARRAY * 5)
        ReDim eAIRRATE(MAX_ARRAY * 5)
        ReDim eOSOLD(MAX_ARRAY * 5)
        ReDim eOPRICE(MAX_ARRAY * 5)
        ReDim eOSALES(MAX_ARRAY * 5)
        ReDim eROY(MAX_ARRAY * 5)
        ReDim ENETSALES(MAX_ARRAY * 5)
        ReDim eSEVT(MAX_ARRAY * 5)
        ReDim eFOC(MAX_ARRAY * 5)
        ReDim eVOC(MAX_ARRAY * 5)
        ReDim eEDOPEX(MAX_ARRAY * 5)
        ReDim eCMLBR(MAX_ARRAY * 5)
        ReDim eTINC(MAX_ARRAY * 5)
        ReDim eWWOC(MAX_ARRAY * 5)
        ReDim ePWTC(MAX_ARRAY * 5)
        ReDim ePWDC(MAX_ARRAY * 5)
        ReDim eOVHD(MAX_ARRAY * 5)
        ReDim eTOC(MAX_ARRAY * 5)
        ReDim eNOI(MAX_ARRAY * 5)
        ReDim eCNOI(MAX_ARRAY * 5)
        ReDim eWC(MAX_ARRAY * 5)
        ReDim eTC(MAX_ARRAY * 5)
        ReDim eIC(MAX_ARRAY * 5)
        ReDim eCCFBT(MAX_ARRAY * 5)
        ReDim eSTIT(MAX_ARRAY * 5)
        ReDim eIDEP(MAX_ARRAY * 5)
        ReDim eNTI(MAX_ARRAY * 5)
        ReDim eFIT(MAX_ARRAY * 5)
        ReDim eAATCF(MAX_ARRAY * 5)
        ReDim eCCFAT(MAX_ARRAY * 5)
        ' summary_Array and eSummaryValues hold summary rows from index 1 to 38; a 39th summary
        ' line raises an index error that the Catch reports.
        ReDim summary_Array(38, 1)
        ReDim eSummaryValues(38)
        Try
            sr = New StreamReader(file_name)
            counter_rows = CInt(GetTotalRows(sr))
            ' ImportRows is sized from the row count but not filled here.
            ReDim ImportRows(counter_rows)
            sr.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim row_idxA As Integer = 0
            Dim row_idxB As Integer = 0
            Dim intColumn As Integer = 0
            ' The first line of the file is read and discarded before scanning begins.
            strRecord = sr.ReadLine
            While sr.Peek() > -1
                strRecord = sr.ReadLine
                ' Only non-empty lines that split into more than two words can start a section.
                If strRecord <> "" Then
                    Dim words() As String = Split_String(strRecord, " ")
                    If words.Length > 2 Then
                        If Trim(words(0)) = "0UNDISCOUNTED" And Trim(words(1)) = "MEAN" And Trim(words(2)) = "VALUES" Then
                            ' The line right after the heading is skipped before the data lines.
                            strRecord = sr.ReadLine
                            Do
                                strRecord = sr.ReadLine
                                words = Split_String(strRecord, " ")
                                If words.Length > 1 Then
                                    ' row_idxA keeps counting across every mean-values block in
                                    ' the file, so each block's rows follow those of earlier
                                    ' blocks. The conversion below assumes 46 rows per block.
                                    row_idxA += 1
                                    ' Line length gives the number of value columns, since each
                                    ' adds 8 characters after the 42-character lead: 50 means one
                                    ' column, 58 two, and so on up to 114 for nine. Any other
                                    ' length is read as ten columns, which needs at least 122
                                    ' characters, or Substring throws.
                                    If strRecord.Length = 50 Then
                                        intColumn = 1
                                    ElseIf strRecord.Length = 58 Then
                                        intColumn = 2
                                    ElseIf strRecord.Length = 66 Then
                                        intColumn = 3
                                    ElseIf strRecord.Length = 74 Then
                                        intColumn = 4
                                    ElseIf strRecord.Length = 82 Then
                                        intColumn = 5
                                    ElseIf strRecord.Length = 90 Then
                                        intColumn = 6
                                    ElseIf strRecord.Length = 98 Then
                                        intColumn = 7
                                    ElseIf strRecord.Length = 106 Then
                                        intColumn = 8
                                    ElseIf strRecord.Length = 114 Then
                                        intColumn = 9
                                    Else
                                        intColumn = 10
                                    End If
                                    ' Columns past intColumn stay Nothing in arrValues, and the
                                    ' TryParse calls below turn those into 0.
                                    For jj = 1 To intColumn
                                        arrValues(row_idxA, jj) = strRecord.Substring(intBeginReadColumn(jj), intCharLenColumn(jj))
                                    Next
                                End If
                            Loop Until words.Length = 1 And words(0) = "1"
                        ElseIf Trim(words(0)) = "0" And Trim(words(1)) = "PRODUCTION" And Trim(words(2)) = "SUMMARY" Then
                            Do
                                strRecord = sr.ReadLine
                                words = Split_String(strRecord, " ")
                                ' Lines whose first word is "0" are not counted as summary rows.
                                If words.Length > 1 And words(0) <> "0" Then
                                    row_idxB += 1
                                    For col_index = 0 To 1
                                        summary_Array(row_idxB, col_index) = strRecord.Substring(firstRowIdx(col_index), firstColIdx(col_index))
                                    Next
                                End If
                            Loop Until words.Length = 1 And words(0) = "1"
                        End If
                    End If
                End If
            End While
            ' Exactly 38 summary rows are expected, and Double.Parse throws on a missing or
            ' non-numeric one. Because this runs before the yearly conversion, such a failure
            ' leaves every e-array at zero.
            For row_index = 1 To 38
                eSummaryValues(row_index) = Double.Parse(summary_Array(row_index, 1), styles, invC)
            Next
            ' col_index is the block number b (1 to 5) and rr its column. Row k of block b is
            ' arrValues(k + 46 * (b - 1), rr) and is stored at index 10 * (b - 1) + rr. Example:
            ' row 3 of block 2, column 4 reads arrValues(49, 4) into eOVOL(14). A field that fails
            ' to parse stores 0. Rows 2, 7 to 11, 17, 35 to 38, 41 and 42 are read but never used.
            For col_index = 1 To 5
                For rr = 1 To 10
                    Double.TryParse(arrValues(1 + (col_index - 1) * 46, rr), styles, invC, eYears((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(3 + (col_index - 1) * 46, rr), styles, invC, eOVOL((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(4 + (col_index - 1) * 46, rr), styles, invC, eGVOL((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(5 + (col_index - 1) * 46, rr), styles, invC, eWVOL((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(6 + (col_index - 1) * 46, rr), styles, invC, eAIRVOL((col_index - 1) * 10 + rr))
                    ' The four rates are derived from the volumes just parsed, not read from the
                    ' file, so a rate is zero wherever its volume failed to parse.
                    eORATE((col_index - 1) * 10 + rr) = eOVOL((col_index - 1) * 10 + rr) / 0.365
                    eGRATE((col_index - 1) * 10 + rr) = eGVOL((col_index - 1) * 10 + rr) / 0.365
                    eWRATE((col_index - 1) * 10 + rr) = eWVOL((col_index - 1) * 10 + rr) / 0.365
                    eAIRRATE((col_index - 1) * 10 + rr) = eAIRVOL((col_index - 1) * 10 + rr) / 0.365
                    Double.TryParse(arrValues(12 + (col_index - 1) * 46, rr), styles, invC, eOSOLD((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(13 + (col_index - 1) * 46, rr), styles, invC, eOPRICE((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(14 + (col_index - 1) * 46, rr), styles, invC, eOSALES((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(15 + (col_index - 1) * 46, rr), styles, invC, eROY((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(16 + (col_index - 1) * 46, rr), styles, invC, ENETSALES((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(18 + (col_index - 1) * 46, rr), styles, invC, eSEVT((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(19 + (col_index - 1) * 46, rr), styles, invC, eFOC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(20 + (col_index - 1) * 46, rr), styles, invC, eVOC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(21 + (col_index - 1) * 46, rr), styles, invC, eEDOPEX((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(22 + (col_index - 1) * 46, rr), styles, invC, eCMLBR((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(23 + (col_index - 1) * 46, rr), styles, invC, eTINC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(24 + (col_index - 1) * 46, rr), styles, invC, eWWOC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(25 + (col_index - 1) * 46, rr), styles, invC, ePWTC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(26 + (col_index - 1) * 46, rr), styles, invC, ePWDC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(27 + (col_index - 1) * 46, rr), styles, invC, eOVHD((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(28 + (col_index - 1) * 46, rr), styles, invC, eTOC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(29 + (col_index - 1) * 46, rr), styles, invC, eNOI((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(30 + (col_index - 1) * 46, rr), styles, invC, eCNOI((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(31 + (col_index - 1) * 46, rr), styles, invC, eWC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(32 + (col_index - 1) * 46, rr), styles, invC, eTC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(33 + (col_index - 1) * 46, rr), styles, invC, eIC((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(34 + (col_index - 1) * 46, rr), styles, invC, eCCFBT((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(39 + (col_index - 1) * 46, rr), styles, invC, eSTIT((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(40 + (col_index - 1) * 46, rr), styles, invC, eIDEP((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(43 + (col_index - 1) * 46, rr), styles, invC, eNTI((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(44 + (col_index - 1) * 46, rr), styles, invC, eFIT((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(45 + (col_index - 1) * 46, rr), styles, invC, eAATCF((col_index - 1) * 10 + rr))
                    Double.TryParse(arrValues(46 + (col_index - 1) * 46, rr), styles, invC, eCCFAT((col_index - 1) * 10 + rr))
                Next
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)
        Finally
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try
    End Sub

#End Region

End Class
