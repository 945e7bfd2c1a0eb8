' Fills the profiles grid from the shared Report* arrays, redraws the prediction chart for the
' series picked in a combo box, copies the grid as text or a chart as an image to the clipboard,
' and saves chart images to a file. It also holds two table-lookup routines: one-dimensional
' linear interpolation and two-dimensional bilinear interpolation over 1-based arrays. Form-level
' state steers the output. CalcFrequency selects the date format and which point count guards
' chart redraws, and IRES decides whether the gas, second-recovery, total-HCPV and WAG columns are
' written. The clipboard copy reads whatever the grid currently holds, so it should run after the
' grid has been filled.
Option Strict Off
Option Explicit On
Imports C1.Win.C1FlexGrid

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form

#Region "DECLARATIONS"
#End Region

    ''' <summary>
    ''' Rebuilds the grid from row 1 to NoPoints, reading each Report* array at the same index, so
    ''' every array must hold at least NoPoints entries from index 1. Row 0 is kept for the header
    ''' set up by Init_gridProfiles.
    ''' </summary>
    Private Sub GridFill_gridProfiles2(ByVal CalcFrequency As Object, ByVal NoPoints As Object)
        Dim RowNo As Integer
        ' Clearing content first matters because the IRES-gated columns are skipped rather than
        ' blanked, and would otherwise keep values from an earlier run.
        gridProfiles.Clear(ClearFlags.Content)
        Init_gridProfiles(CalcFrequency)
        ' One extra row for the header, because data rows start at 1.
        gridProfiles.Rows.Count = NoPoints + 1
        For RowNo = 1 To NoPoints
            With gridProfiles
                ' A CalcFrequency of 2 shows only the year, and any other value shows month and
                ' year.
                If CalcFrequency = 2 Then
                    .Item(RowNo, 1) = Format(ReportDates(RowNo), "yyyy")
                Else
                    .Item(RowNo, 1) = Format(ReportDates(RowNo), "MMM-yyyy")
                End If
                .Item(RowNo, 2) = Format(ReportDimTime(RowNo), "0.00")
                .Item(RowNo, 3) = Format(ReportOilRate(RowNo), "0.0")
                .Item(RowNo, 4) = Format(ReportWaterRate(RowNo), "0.0")
                If IRES > 1.0# Then .Item(RowNo, 5) = Format(ReportGasRate(RowNo), "0.0")
                .Item(RowNo, 6) = Format(ReportCO2Rate(RowNo), "0.0")
                .Item(RowNo, 7) = Format(ReportOilCum(RowNo), "0.00")
                .Item(RowNo, 8) = Format(ReportWaterCum(RowNo), "0.00")
                If IRES > 1.0# Then .Item(RowNo, 9) = Format(ReportGasCum(RowNo), "0.00")
                .Item(RowNo, 10) = Format(ReportCO2Cum(RowNo), "0.00")
                .Item(RowNo, 11) = Format(ReportGOR(RowNo), "0.00")
                .Item(RowNo, 12) = Format(ReportWOR(RowNo), "0.00")
                ' Turns the water-oil ratio into a water fraction of liquid, WOR/(1+WOR). With WOR
                ' = 3, 1/(1+1/3) = 0.7500.
                .Item(RowNo, 13) = Format(1.0# / (1.0# + (1.0# / ReportWOR(RowNo))), "0.0000")
                .Item(RowNo, 14) = Format(ReportOilRec1(RowNo), "0.0000")
                If IRES > 1.0# Then .Item(RowNo, 15) = Format(ReportOilRec2(RowNo), "0.0000")
                .Item(RowNo, 16) = Format(ReportWIRate(RowNo), "0.0")
                .Item(RowNo, 17) = Format(ReportCO2IRate(RowNo), "0.0")
                .Item(RowNo, 18) = Format(ReportWICum(RowNo), "0.00")
                .Item(RowNo, 19) = Format(ReportCO2ICum(RowNo), "0.00")
                .Item(RowNo, 20) = Format(ReportHCPVWater(RowNo), "0.000")
                .Item(RowNo, 21) = Format(ReportHCPVCO2(RowNo), "0.000")
                If IRES > 1.0# Then .Item(RowNo, 22) = Format(ReportHCPVTotal(RowNo), "0.000")
                If IRES > 1.0# Then .Item(RowNo, 23) = Format(ReportWAGRatio(RowNo), "0.000")
            End With
        Next
    End Sub

    ''' <summary>
    ''' Maps combo indices 0–5 to series keys for chartPrediction_AddXY. Any other index leaves the
    ''' chart unchanged.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged
        ' For CalcFrequency below 3 the redraw is guarded by ReportPoints, and otherwise by
        ' NoCalcPoints. Both branches use the same index-to-series mapping, so a change to one
        ' must be made to the other.
        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("CO2")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY("WaterInjection")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    chartPrediction_AddXY("CO2Inj")
                End If
            End If
        Else
            If NoCalcPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    chartPrediction_AddXY("Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    chartPrediction_AddXY("Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    chartPrediction_AddXY("Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    chartPrediction_AddXY("CO2")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    chartPrediction_AddXY("WaterInjection")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    chartPrediction_AddXY("CO2Inj")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds tab-separated text from every grid row, header row 0 included, so the result pastes
    ''' into a spreadsheet as a table.
    ''' </summary>
    Private Sub ctmnuCopyProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyProfile.Click
        Dim oData As String = ""
        Dim nRowNo As Integer
        Dim nColNo As Integer
        Try
            For nRowNo = 0 To gridProfiles.Rows.Count - 1
                For nColNo = 0 To gridProfiles.Cols.Count - 1
                    ' Cells are followed by a tab, except the last column, which ends the line
                    ' with CRLF.
                    If nColNo < gridProfiles.Cols.Count - 1 Then
                        oData &= gridProfiles.Item(nRowNo, nColNo) & vbTab
                    ElseIf nColNo = gridProfiles.Cols.Count - 1 Then
                        oData &= gridProfiles.Item(nRowNo, nColNo) & vbCrLf
                    End If
                Next nColNo
            Next nRowNo
            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(oData, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    Private Sub ctmnuCopyChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartPrediction.Click
        CopyChart(ChartPrediction)
    End Sub

    Private Sub ctmnuSaveChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartPrediction.Click
        SaveChart(ChartPrediction)
    End Sub

    ''' <summary>
    ''' Chooses the image format from the chosen file name's extension, case-insensitively. PNG is
    ''' the default extension when the user types none.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)" & _
                          "|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If .FileName.ToLowerInvariant().EndsWith("png") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.ToLowerInvariant().EndsWith("bmp") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.ToLowerInvariant().EndsWith("jpg") Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                    Windows.Forms.MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                ' sdlgTextFile is a shared form field, so its generic title is put back for other
                ' users of the same dialog.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Renders the chart as a bitmap into memory and then places a Bitmap built from that stream on
    ''' the clipboard.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim oStream As New System.IO.MemoryStream
        Dim imgStream As Drawing.Bitmap = Nothing

        Try
            ' Writing to a stream avoids a temporary file.
            ChartName.SaveImage(oStream, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            imgStream = New Drawing.Bitmap(oStream)

            Clipboard.SetDataObject(imgStream, True)
            Windows.Forms.MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            ' The bitmap is disposed before the stream it was decoded from, and both are released
            ' even when the copy fails.
            If imgStream IsNot Nothing Then imgStream.Dispose()
            oStream.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the value as Object, because there is no As clause, and also passes back j and jerr
    ''' by reference. It scans for the first entry that lies past xval in the table's direction and
    ''' interpolates between that entry and the one before it. Example: xarg = 0,10,20 and yarg =
    ''' 5,15,45 with xval = 12. The scan stops at i = 3, slope = (45−15)/(20−10) = 3, and the result
    ''' is 45 − 3·8 = 21.
    ''' </summary>
    Function SDINT(ByRef xarg() As Double, ByRef yarg() As Double, ByRef n As Double, ByRef xval As Double, ByRef j As Double, ByRef jerr As Double)
        ' SUBROUTINE FOR CALCULATING Y AT X INPUT FOR SINGLE-VALUE
        ' INTERPOLATION OF TABULATED VALUES
        ' XARG    X-ARRAY
        ' YARG    Y-ARRAY
        ' N       NO. OF DATA IN ARRAY
        ' XVAL    INPUT VALUE
        ' YVAL    CALCULATED VALUE AT XVAL
        ' J       COUNTER
        ' JERR    FLAG WHICH IS SET IF INPUT IS OUTSIDE OF TABLE
        jerr = 0
        ' ss is +1 for an ascending table and −1 for a descending one. Multiplying by it lets a
        ' single "past xval" test serve both directions.
        Dim slope As Double, ss As Double = 1, i As Double

        ' The direction comes from the first and last entries only, so the table must be
        ' monotonic.
        If xarg(1) >= xarg(n) Then ss = -1
        For i = 1 To n
            j = i
            ' This entry is still before xval. jerr is set provisionally and stays 1 if the scan
            ' runs off the end.
            If ss * xarg(i) - ss * xval < 0 Then
                jerr = 1
            ElseIf ss * xarg(i) - ss * xval = 0 Then
                jerr = 0
                SDINT = yarg(j)
                Exit Function
            ElseIf ss * xarg(i) - ss * xval > 0 Then
                ' If the first entry is already past xval, the value lies before the table. The
                ' result is clamped to yarg(1) and jerr is 1.
                If j <= 1 Then jerr = 1
                If j <= 1 Then
                    SDINT = yarg(j)
                    Exit Function
                Else
                    jerr = 0
                    ' The slope comes from the bracketing pair j−1 and j, and the result is
                    ' extrapolated back from yarg(j).
                    slope = (yarg(j) - yarg(j - 1)) / (xarg(j) - xarg(j - 1))
                    SDINT = yarg(j) - slope * (xarg(j) - xval)
                    Exit Function
                End If

            End If
        Next i

        ' xval lies beyond the last entry, so the result is clamped to yarg(n) and jerr stays 1
        ' from the final iteration.
        SDINT = yarg(n)
        Return SDINT

    End Function

    ''' <summary>
    ''' Finds the first xs and first ys entry lying strictly past the arguments in each table's
    ''' direction, then blends the four surrounding f values. The result goes out through intValue,
    ''' and the function itself returns Nothing. Visual Basic names are case-insensitive, so XJ/xj
    ''' and YJ/yj are the same variables.
    ''' </summary>
    Function TODINT(ByVal xarg As Double, ByVal yarg As Double, ByVal nx As Double,
  ByVal ny As Double, ByVal xs() As Double, ByVal ys() As Double, ByVal f(,) As Double,
  ByRef intValue As Double)
        '   ROUTINE UTILIZING BI-LINEAR INERPOLATION TO INTERPOLATE
        '   A YARG VALUE CORRESPONDING TO AN XARG VALUE IN A TWO DIMENSIONAL
        '   DATA
        '   XARG    =    X COORDINATE
        '   YARG    =    Y COORDINATE
        '   NX      =    NO. OF X DATA IN X ARRAY
        '   NY      =    NO. OF Y DATA IN Y ARRAY
        '   XS(NX)  =      X   ARRAY
        '   YS(NY)  =      Y   ARRAY
        '   F(NX,NY)=    TWO DIMENSIONAL ARRAY
        '   DELTAX  =    ( XARG - XS(I-1) ) /( XS(I)- XS(I-1) ) FOR X-DIR.
        '   DELTAY  =    ( YARG - YS(J-1) ) /(Y(J)-YS(J-1) ) FOR Y-DIRECTION
        Dim xj As Double, xd As Double, sxs As Double, sys As Double
        ' sxs and sys are ±1 direction signs taken from the first two entries of each axis.
        sxs = (xs(2) - xs(1)) / System.Math.Abs(xs(2) - xs(1))
        sys = (ys(2) - ys(1)) / System.Math.Abs(ys(2) - ys(1))
        ' An exact match with xs(k) is not "past", so the scan picks k+1. DELTAX is then 0, which
        ' reproduces the column at xs(k).
        For XJ = 1 To nx
            xd = XJ
            If (xarg - xs(XJ)) * sxs < 0.0# Then
                Dim yj As Double, yd As Double
                For YJ = 1 To ny
                    yd = YJ
                    ' If xarg or yarg sits at or beyond the last entry on its axis, no branch
                    ' assigns intValue, and it keeps the caller's value.
                    If (yarg - ys(yj)) * sys < 0.0# Then
                        xj = xd
                        yj = yd
                        ' If xarg is before the first x entry, column 1 is used: the corner f(1,1)
                        ' when y is also before the table, otherwise linear interpolation along y.
                        If xj <= 1 Then
                            intValue = f(1, 1)
                            If yj <= 1 Then
                                Exit Function
                            End If
                            Dim DELTAY As Double
                            DELTAY = (yarg - ys(yj - 1)) / (ys(yj) - ys(yj - 1))
                            intValue = f(1, yj - 1) + DELTAY * (f(1, yj) - f(1, yj - 1))
                            Exit Function
                        ElseIf yj <= 1 Then
                            Dim DELTAX As Double
                            DELTAX = (xarg - xs(xj - 1)) / (xs(xj) - xs(xj - 1))
                            intValue = f(xj - 1, 1) + DELTAX * (f(xj, 1) - f(xj - 1, 1))
                            Exit Function
                        ElseIf xd > nx Then
                            intValue = f(nx, ny)
                            If yj >= ny Then
                                Exit Function
                            End If
                            Dim DELTAY As Double
                            DELTAY = (yarg - ys(yj - 1)) / (ys(yj) - ys(yj - 1))
                            intValue = f(nx, yj - 1) + DELTAY * (f(nx, yj) - f(nx, yj - 1))
                            Exit Function
                        ElseIf yj > ny Then
                            Dim DELTAX As Double
                            DELTAX = (xarg - xs(xj - 1)) / (xs(xj) - xs(xj - 1))
                            intValue = f(xj - 1, ny) + DELTAX * (f(xj, ny) - f(xj - 1, ny))
                            Exit Function
                        Else
                            ' Example: xs = 0,10 and ys = 0,100, with f(1,1)=1, f(1,2)=3,
                            ' f(2,1)=5, f(2,2)=9, at (5,25). DELTAX = 0.5 and DELTAY = 0.25, so
                            ' the result is 0.375 + 0.375 + 1.875 + 1.125 = 3.75.
                            Dim DELTAX, DELTAY As Double
                            DELTAX = (xarg - xs(xj - 1)) / (xs(xj) - xs(xj - 1))
                            DELTAY = (yarg - ys(yj - 1)) / (ys(yj) - ys(yj - 1))
                            intValue = (1.0# - DELTAX) * (1.0# - DELTAY) * f(xj - 1, yj - 1) +
                            DELTAY * (1.0# - DELTAX) * f(xj - 1, yj) +
                            DELTAX * (1.0# - DELTAY) * f(xj, yj - 1) +
                            DELTAX * DELTAY * f(xj, yj)
                            Exit Function

                        End If
                    End If
                Next YJ
            End If
        Next xj

        ' The function's own result is always Nothing, so callers must read intValue instead.
        Return Nothing
    End Function

End Class
