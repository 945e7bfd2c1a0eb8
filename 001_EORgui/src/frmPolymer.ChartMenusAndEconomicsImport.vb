' Drives the polymer form's prediction chart and reads economics results. Picking a series in the
' prediction combo box replots it through one of two plotting routines. Chart menu items copy the
' chart to the clipboard or save it as an image through the shared save dialog. SDINT and TODINT
' interpolate in one- and two-dimensional tables. ImportOutput_Economics parses a fixed-width
' economics report into the form's e-prefixed yearly arrays and eSummaryValues, which other code
' then reads.
Partial Class frmPolymer
  Inherits System.Windows.Forms.Form
  Implements DocumentInterface
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property

#Region "Declarations"

#Region "Import output arrays"
#End Region
#End Region

#Region "Prediction Chart close tabs"
  ''' <summary>
  ''' Combo index 0 to 4 maps to the Oil, Water, Liquid, WaterInjection and PolymerInjection series.
  ''' Any other index, such as -1 when nothing is selected, leaves the chart unchanged.
  ''' </summary>
  Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        ' CalcFrequency picks the plotting routine. Values below 3 use chartPrediction_AddXY,
        ' gated by ReportPoints. Other values use chartPrediction_AddXY2, gated by NoCalcPoints. A
        ' zero count skips plotting entirely.
        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("WaterInjection")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY("PolymerInjection")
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
                    chartPrediction_AddXY2("WaterInjection")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY2("PolymerInjection")
                End If
            End If
        End If
    End Sub

  Private Sub ctmnuCopyChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartPrediction.Click
    CopyChart(ChartPrediction)
  End Sub

  Private Sub ctmnuSaveChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartPrediction.Click
    SaveChart(ChartPrediction)
  End Sub

  ''' <summary>
  ''' The image format comes from the typed file name's ending, compared case-insensitively, not
  ''' from the chosen filter. For example, "plot.JPG" is saved as Jpeg. Any error is shown in a
  ''' message box rather than raised to the caller.
  ''' </summary>
  Private Sub SaveChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Try

            ' sdlgTextFile is shared with other save actions, so its title and file name are set
            ' here and the title is put back to "Save As ..." on every exit from the dialog block.
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                ' Clearing the name stops the dialog from offering the last file chosen through
                ' it.
                .FileName = ""
                If .ShowDialog() = DialogResult.OK Then
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        MessageBox.Show("Chart was not saved. Use a png, bmp or jpg file name.", APP_NAME)
                        ' This early return skips the reset below, so the title is restored here
                        ' as well.
                        .Title = "Save As ..."
                        Return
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

  Private Sub CopyChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
    Dim m As New System.IO.MemoryStream

    Try
      ChartName.SaveImage(m, DataVisualization.Charting.ChartImageFormat.Bmp)
      ' A Bitmap built from a stream needs that stream open for its whole life, so m is
      ' disposed only after bm.
      Dim bm As New Bitmap(m)
      ' With True, the clipboard keeps the image after this program exits, so the local bitmap can
      ' be disposed right away.
      Clipboard.SetDataObject(bm, True)
      bm.Dispose()
      MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
    Catch ex As Exception
      MessageBox.Show(ex.Message, APP_NAME)
    Finally
      ' Runs on success and on failure, so the memory stream is always released.
      m.Dispose()
    End Try
  End Sub
#End Region

  ''' <summary>
  ''' Linear interpolation in 1-based arrays xarg(1..n) and yarg(1..n); index 0 is unused. It works
  ''' whether xarg ascends or descends. Example: xarg = 1,2,4 and yarg = 10,20,40 with xval = 3
  ''' gives slope (40-20)/(4-2) = 10 and result 40-10*(4-3) = 30.
  ''' </summary>
  Public Function SDINT(ByVal xarg() As Double, ByVal yarg() As Double, ByVal n As Double, ByVal xval As Double, ByVal j As Double, ByVal jerr As Double) As Double
    Dim result As Double
    jerr = 0
    Dim i, slope As Double
    Dim direction As Double = 1
    ' If the first x is not below the last, the table is treated as descending. Multiplying by -1
    ' then lets the same "before or past xval" tests work both ways.
    If xarg(1) >= xarg(CInt(n)) Then direction = -1
    For i = 1 To n
      j = i
      ' Points still before xval are passed over. The first point equal to or past xval decides
      ' the result.
      If direction * xarg(CInt(i)) - direction * xval < 0 Then
        jerr = 1
      ElseIf direction * xarg(CInt(i)) - direction * xval = 0 Then
        result = yarg(CInt(j))
        Exit For
      ElseIf direction * xarg(CInt(i)) - direction * xval > 0 Then
        ' When even the first point is past xval, no left neighbour exists, so yarg(1) is returned
        ' without extrapolation.
        If j <= 1 Then jerr = 1
        If j <= 1 Then
          result = yarg(CInt(j))
          Exit For
        End If
        ' Interpolates on the segment from point j-1 to point j, which brackets xval.
        slope = (yarg(CInt(j)) - yarg(CInt(j - 1))) / (xarg(CInt(j)) - xarg(CInt(j - 1)))
        result = yarg(CInt(j)) - slope * (xarg(CInt(j)) - xval)
        Exit For
      End If
    Next
    ' If every point lies before xval, nothing is assigned and 0 is returned.
    Return result
  End Function

  ''' <summary>
  ''' Bilinear interpolation in the grid f(ix, iy), with axes xs(1..nx) and ys(1..ny). The result
  ''' goes only into the ByRef intValue. The Object return value is never set, and intValue is left
  ''' unchanged when no bracket is found.
  ''' </summary>
  Public Function TODINT(ByVal xarg As Double, ByVal yarg As Double, ByVal nx As Double, ByVal ny As Double, ByVal xs() As Double, ByVal ys() As Double, ByVal f(,) As Double, ByRef intValue As Double) As Object
    Dim xFrac, yFrac, ix, ixFound, iy, iyFound As Double
    ' Each axis direction (+1 or -1) is taken from its first two entries, so ascending and
    ' descending axes both work.
    Dim xSign As Double = (xs(2) - xs(1)) / Math.Abs(xs(2) - xs(1))
    Dim ySign As Double = (ys(2) - ys(1)) / Math.Abs(ys(2) - ys(1))

    ' Finds the first x-node strictly past xarg, then the first y-node strictly past yarg. A value
    ' equal to or beyond the last node finds none.
    For ix = 1 To nx
      ixFound = ix
      If (xarg - xs(CInt(ix))) * xSign < 0 Then
        For iy = 1 To ny
          iyFound = iy
          If (yarg - ys(CInt(iy))) * ySign < 0 Then
            ix = ixFound
            iy = iyFound
            ' xarg lies before the first x-node, so only the first column is used. Along it, the
            ' code takes f(1,1) or interpolates in y.
            If ixFound <= 1 Then
              intValue = f(1, 1)
              If iyFound <= 1 Then Exit Function
              yFrac = (yarg - ys(CInt(iy - 1))) / (ys(CInt(iy)) - ys(CInt(iy - 1)))
              intValue = f(1, CInt(iy - 1)) + yFrac * (f(1, CInt(iy)) - f(1, CInt(iy - 1)))
              Exit Function
            End If
            ' yarg lies before the first y-node, so only the first row is interpolated along x.
            If iyFound <= 1 Then
              xFrac = (xarg - xs(CInt(ix - 1))) / (xs(CInt(ix)) - xs(CInt(ix - 1)))
              intValue = f(CInt(ix - 1), 1) + xFrac * (f(CInt(ix), 1) - f(CInt(ix - 1), 1))
              Exit Function
            End If
            If ixFound > nx Then
              intValue = f(CInt(nx), CInt(ny))
              If iyFound >= ny Then Exit Function
              yFrac = (yarg - ys(CInt(iy - 1))) / (ys(CInt(iy)) - ys(CInt(iy - 1)))
              intValue = f(CInt(nx), CInt(iy - 1)) + yFrac * (f(CInt(nx), CInt(iy)) - f(CInt(nx), CInt(iy - 1)))
              Exit Function
            End If
            If iyFound > ny Then
              xFrac = (xarg - xs(CInt(ix - 1))) / (xs(CInt(ix)) - xs(CInt(ix - 1)))
              intValue = f(CInt(ix - 1), CInt(ny)) + xFrac * (f(CInt(ix), CInt(ny)) - f(CInt(ix - 1), CInt(ny)))
              Exit Function
            End If
            ' Fractions run from 0 at node ix-1 (or iy-1) to 1 at node ix (or iy).
            xFrac = (xarg - xs(CInt(ix - 1))) / (xs(CInt(ix)) - xs(CInt(ix - 1)))
            yFrac = (yarg - ys(CInt(iy - 1))) / (ys(CInt(iy)) - ys(CInt(iy - 1)))
            ' Worked example: xs = 0,10; ys = 0,10; f(1,1)=0, f(1,2)=10, f(2,1)=20, f(2,2)=30. At
            ' (5,5) both fractions are 0.5, giving 0.25 times (0+10+20+30) = 15.
            intValue = (1 - xFrac) * (1 - yFrac) * f(CInt(ix - 1), CInt(iy - 1)) + yFrac * (1 - xFrac) * f(CInt(ix - 1), CInt(iy)) + xFrac * (1 - yFrac) * f(CInt(ix), CInt(iy - 1)) + xFrac * yFrac * f(CInt(ix), CInt(iy))
            Exit Function
          End If
        Next
      End If
    Next
  End Function

  ''' <summary>
  ''' Reads a fixed-width text report in two passes over its lines. First, the yearly-table blocks
  ''' are stacked into econData and the summary block into summaryData. Then those cells are parsed
  ''' into the yearly arrays, indexed 1 to 50, and into eSummaryValues, indexed 1 to 38.
  ''' </summary>
  Private Sub ImportOutput_Economics(ByVal file_name As String)
    Dim reader As System.IO.StreamReader = Nothing
    Dim econData(250, 10) As String
    ' Column 0 is a 40-character label, which is never stored. Columns 1 to 10 are 8-character
    ' year values starting at offset 42, one every 8 characters.
    Dim colStart() As Integer = {2, 42, 50, 58, 66, 74, 82, 90, 98, 106, 114}
    Dim colWidth() As Integer = {40, 8, 8, 8, 8, 8, 8, 8, 8, 8, 8}
    ' Summary lines hold a 41-character label at offset 4 and an 11-character value at offset 45.
    Dim sumStart() As Integer = {4, 45}
    Dim sumWidth() As Integer = {41, 11}
    Dim totalRows As Integer
    Dim colCount, i, j As Integer
    Dim line As String
    Dim econRow, sumRow As Integer
    Dim parts() As String

    ' ReDim without Preserve clears every yearly array. Years absent from the file therefore stay
    ' 0.
    ReDim eYears(50)
    ReDim eOVOL(50)
    ReDim eGVOL(50)
    ReDim eWVOL(50)
    ReDim ePOLYVOL(50)
    ReDim eORATE(50)
    ReDim eGRATE(50)
    ReDim eWRATE(50)
    ReDim ePOLYRATE(50)
    ReDim eOSOLD(50)
    ReDim eGSOLD(50)
    ReDim eOPRICE(50)
    ReDim eGPRICE(50)
    ReDim eOSALES(50)
    ReDim eGSALES(50)
    ReDim eTSALES(50)
    ReDim eROY(50)
    ReDim ENETSALES(50)
    ReDim eSEVT(50)
    ReDim eFOC(50)
    ReDim eVOC(50)
    ReDim ePOLYPUR(50)
    ReDim ePOLYHC(50)
    ReDim eWWOC(50)
    ReDim ePWTC(50)
    ReDim eOVHD(50)
    ReDim eTOC(50)
    ReDim eNOI(50)
    ReDim eCNOI(50)
    ReDim eWC(50)
    ReDim eTC(50)
    ReDim eIC(50)
    ReDim eCCFBT(50)
    ReDim eSTIT(50)
    ReDim eIDEP(50)
    ReDim eNTI(50)
    ReDim eFIT(50)
    ReDim eAATCF(50)
    ReDim eCCFAT(50)
    ' Indices 1 to 38 are used. A 39th summary row raises an index error, which the Catch below
    ' reports.
    Dim summaryData(38, 1) As String
    ReDim eSummaryValues(38)

    Try
      reader = New System.IO.StreamReader(file_name)
      totalRows = CInt(_Shared.GetTotalRows(reader))
      ImportRows = Nothing
      ReDim ImportRows(totalRows)
      ' Returns to the start of the file after the row count, so the parse reads every line.
      reader.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)
      econRow = 0
      sumRow = 0
      colCount = 0
      ' The file's first line is read here and never examined, because the loop reads the next
      ' line before testing.
      line = reader.ReadLine()
      Do While reader.Peek() > -1
        line = reader.ReadLine()
        If line <> "" Then
          parts = CType(_Shared.Split_String(line, " "), String())
          If parts.Length > 2 Then
            ' Each "0UNDISCOUNTED MEAN VALUES" header opens a table block. econRow is not reset
            ' between blocks, so successive blocks stack downward in econData.
            If Trim(parts(0)) = "0UNDISCOUNTED" And Trim(parts(1)) = "MEAN" And Trim(parts(2)) = "VALUES" Then
              ' The line right after the header is skipped. Rows are then read until a line that
              ' splits into just "1".
              line = reader.ReadLine()
              Do
                line = reader.ReadLine()
                parts = CType(_Shared.Split_String(line, " "), String())
                If parts.Length > 1 Then
                  econRow = econRow + 1
                  ' The number of year columns follows from the line length: 50 gives 1, and each
                  ' further 8 characters adds one. For example, length 66 gives 3 columns read at
                  ' offsets 42, 50 and 58. Any length not listed is read as 10 columns.
                  If line.Length = 50 Then
                    colCount = 1
                  ElseIf line.Length = 58 Then
                    colCount = 2
                  ElseIf line.Length = 66 Then
                    colCount = 3
                  ElseIf line.Length = 74 Then
                    colCount = 4
                  ElseIf line.Length = 82 Then
                    colCount = 5
                  ElseIf line.Length = 90 Then
                    colCount = 6
                  ElseIf line.Length = 98 Then
                    colCount = 7
                  ElseIf line.Length = 106 Then
                    colCount = 8
                  ElseIf line.Length = 114 Then
                    colCount = 9
                  Else
                    colCount = 10
                  End If
                  For i = 1 To colCount
                    econData(econRow, i) = line.Substring(colStart(i), colWidth(i))
                  Next
                End If
              Loop Until parts.Length = 1 And parts(0) = "1"
            ElseIf Trim(parts(0)) = "0" And Trim(parts(1)) = "PRODUCTION" And Trim(parts(2)) = "SUMMARY" Then
              Do
                line = reader.ReadLine()
                parts = CType(_Shared.Split_String(line, " "), String())
                If parts.Length > 1 And parts(0) <> "0" Then
                  sumRow = sumRow + 1
                  For i = 0 To 1
                    summaryData(sumRow, i) = line.Substring(sumStart(i), sumWidth(i))
                  Next
                End If
              Loop Until parts.Length = 1 And parts(0) = "1"
            End If
          End If
        End If
      Loop

      ' Double.Parse throws on a missing or malformed summary value. That aborts the import at
      ' this point and shows the error message.
      For i = 1 To 38
        eSummaryValues(i) = Double.Parse(summaryData(i, 1), styles, invC)
      Next

      ' Block i (1 to 5) is assumed to span 47 rows, with year column j stored at index
      ' (i-1)*10+j. For example, i = 2 and j = 3 puts econData(50,3) into eOVOL(13). Row offsets
      ' not named below are not imported.
      For i = 1 To 5
        For j = 1 To 10
          ' TryParse leaves 0 for empty or unreadable cells, so short blocks do not stop the
          ' import.
          Double.TryParse(econData(1 + (i - 1) * 47, j), styles, invC, eYears((i - 1) * 10 + j))
          Double.TryParse(econData(3 + (i - 1) * 47, j), styles, invC, eOVOL((i - 1) * 10 + j))
          Double.TryParse(econData(4 + (i - 1) * 47, j), styles, invC, eGVOL((i - 1) * 10 + j))
          Double.TryParse(econData(5 + (i - 1) * 47, j), styles, invC, eWVOL((i - 1) * 10 + j))
          Double.TryParse(econData(6 + (i - 1) * 47, j), styles, invC, ePOLYVOL((i - 1) * 10 + j))
          ' These rates are derived from the volumes parsed just above, so they must stay after
          ' those parses.
          eORATE((i - 1) * 10 + j) = eOVOL((i - 1) * 10 + j) / 0.365
          eGRATE((i - 1) * 10 + j) = eGVOL((i - 1) * 10 + j) / 0.365
          eWRATE((i - 1) * 10 + j) = eWVOL((i - 1) * 10 + j) / 0.365
          ePOLYRATE((i - 1) * 10 + j) = ePOLYVOL((i - 1) * 10 + j) / 0.365
          Double.TryParse(econData(11 + (i - 1) * 47, j), styles, invC, eOSOLD((i - 1) * 10 + j))
          Double.TryParse(econData(12 + (i - 1) * 47, j), styles, invC, eGSOLD((i - 1) * 10 + j))
          Double.TryParse(econData(13 + (i - 1) * 47, j), styles, invC, eOPRICE((i - 1) * 10 + j))
          Double.TryParse(econData(14 + (i - 1) * 47, j), styles, invC, eGPRICE((i - 1) * 10 + j))
          Double.TryParse(econData(15 + (i - 1) * 47, j), styles, invC, eOSALES((i - 1) * 10 + j))
          Double.TryParse(econData(16 + (i - 1) * 47, j), styles, invC, eGSALES((i - 1) * 10 + j))
          Double.TryParse(econData(17 + (i - 1) * 47, j), styles, invC, eTSALES((i - 1) * 10 + j))
          Double.TryParse(econData(18 + (i - 1) * 47, j), styles, invC, eROY((i - 1) * 10 + j))
          Double.TryParse(econData(19 + (i - 1) * 47, j), styles, invC, ENETSALES((i - 1) * 10 + j))
          Double.TryParse(econData(21 + (i - 1) * 47, j), styles, invC, eSEVT((i - 1) * 10 + j))
          Double.TryParse(econData(22 + (i - 1) * 47, j), styles, invC, eFOC((i - 1) * 10 + j))
          Double.TryParse(econData(23 + (i - 1) * 47, j), styles, invC, eVOC((i - 1) * 10 + j))
          Double.TryParse(econData(24 + (i - 1) * 47, j), styles, invC, ePOLYPUR((i - 1) * 10 + j))
          Double.TryParse(econData(25 + (i - 1) * 47, j), styles, invC, ePOLYHC((i - 1) * 10 + j))
          Double.TryParse(econData(26 + (i - 1) * 47, j), styles, invC, eWWOC((i - 1) * 10 + j))
          Double.TryParse(econData(27 + (i - 1) * 47, j), styles, invC, ePWTC((i - 1) * 10 + j))
          Double.TryParse(econData(28 + (i - 1) * 47, j), styles, invC, eOVHD((i - 1) * 10 + j))
          Double.TryParse(econData(29 + (i - 1) * 47, j), styles, invC, eTOC((i - 1) * 10 + j))
          Double.TryParse(econData(30 + (i - 1) * 47, j), styles, invC, eNOI((i - 1) * 10 + j))
          Double.TryParse(econData(31 + (i - 1) * 47, j), styles, invC, eCNOI((i - 1) * 10 + j))
          Double.TryParse(econData(32 + (i - 1) * 47, j), styles, invC, eWC((i - 1) * 10 + j))
          Double.TryParse(econData(33 + (i - 1) * 47, j), styles, invC, eTC((i - 1) * 10 + j))
          Double.TryParse(econData(34 + (i - 1) * 47, j), styles, invC, eIC((i - 1) * 10 + j))
          Double.TryParse(econData(35 + (i - 1) * 47, j), styles, invC, eCCFBT((i - 1) * 10 + j))
          Double.TryParse(econData(41 + (i - 1) * 47, j), styles, invC, eSTIT((i - 1) * 10 + j))
          Double.TryParse(econData(42 + (i - 1) * 47, j), styles, invC, eIDEP((i - 1) * 10 + j))
          Double.TryParse(econData(44 + (i - 1) * 47, j), styles, invC, eNTI((i - 1) * 10 + j))
          Double.TryParse(econData(45 + (i - 1) * 47, j), styles, invC, eFIT((i - 1) * 10 + j))
          Double.TryParse(econData(46 + (i - 1) * 47, j), styles, invC, eAATCF((i - 1) * 10 + j))
          Double.TryParse(econData(47 + (i - 1) * 47, j), styles, invC, eCCFAT((i - 1) * 10 + j))
        Next
      Next
    Catch ex As Exception
      If reader IsNot Nothing Then reader.Close()
      ' Any failure, including a missing file, is reported with the form's caption as the title.
      ' Arrays already filled keep their partial contents.
      MessageBox.Show(ex.Message, Text)
    Finally
      If reader IsNot Nothing Then reader.Close()
    End Try
  End Sub

End Class
