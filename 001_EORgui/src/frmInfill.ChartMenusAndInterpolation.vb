' Redraws the prediction chart when a series is picked, copies or saves the chart as an image, and
' provides 1-D and 2-D linear interpolation over 1-based arrays. The combo handler picks one of
' two plotting routines from CalcFrequency and passes it a series label. The two menu handlers
' send ChartPrediction to SaveChart or CopyChart, which report success or an exception's message
' in a message box titled APP_NAME. SDINT and TODINT share no state with the chart code or with
' each other. Each scans its grid in order, works for ascending or descending axes, and passes
' results back through ByRef parameters.
Option Strict Off
Option Explicit On

Imports System.Drawing
Imports DevComponents.DotNetBar
Imports System.IO

Partial Friend Class frmInfill
	Inherits System.Windows.Forms.Form
    Implements DocumentInterface
	
	
	

    ''' <summary>
    ''' Indexes 0 to 5 map to the six series labels below, and any other index draws nothing.
    ''' </summary>
    Private Sub cboPredictionChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPredictionChart.SelectedIndexChanged

        ' Below 3 the chart is drawn by chartPrediction_AddXY, guarded by ReportPoints; otherwise
        ' chartPrediction_AddXY2 is used, guarded by NoCalcPoints, and a zero count leaves the
        ' chart as it is.
        If CalcFrequency < 3 Then
            If ReportPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    'Noninfill Oil
                    chartPrediction_AddXY("Noninfill Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    'Noninfill Water
                    chartPrediction_AddXY("Noninfill Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    'Noninfill Liquid
                    chartPrediction_AddXY("Noninfill Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    'Infill Oil
                    chartPrediction_AddXY("Infill Oil")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    'Infill Water
                    chartPrediction_AddXY("Infill Water")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    'Infill Liquid
                    chartPrediction_AddXY("Infill Liquid")
                End If
            End If
        Else
            If NoCalcPoints > 0 Then
                If cboPredictionChart.SelectedIndex = 0 Then
                    'Noninfill Oil
                    chartPrediction_AddXY2("Noninfill Oil")
                ElseIf cboPredictionChart.SelectedIndex = 1 Then
                    'Noninfill Water
                    chartPrediction_AddXY2("Noninfill Water")
                ElseIf cboPredictionChart.SelectedIndex = 2 Then
                    'Noninfill Liquid
                    chartPrediction_AddXY2("Noninfill Liquid")
                ElseIf cboPredictionChart.SelectedIndex = 3 Then
                    'Infill Oil
                    chartPrediction_AddXY2("Infill Oil")
                ElseIf cboPredictionChart.SelectedIndex = 4 Then
                    'Infill Water
                    chartPrediction_AddXY2("Infill Water")
                ElseIf cboPredictionChart.SelectedIndex = 5 Then
                    'Infill Liquid
                    chartPrediction_AddXY2("Infill Liquid")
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
    ''' The image format follows the last characters of the chosen file name, compared without
    ''' regard to case, so ".PNG" and ".png" both give PNG.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As Global.System.Windows.Forms.DataVisualization.Charting.Chart)
        Try
            ' sdlgTextFile is a form-level dialog, so its settings are overwritten on every call,
            ' and FileName is cleared so the prompt does not open with an earlier name.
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
                'OK button was pressed.
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    If .FileName.EndsWith("png", System.StringComparison.OrdinalIgnoreCase) = True Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", System.StringComparison.OrdinalIgnoreCase) = True Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", System.StringComparison.OrdinalIgnoreCase) = True Then
                        ChartName.SaveImage(.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                    Call MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                ' The generic title is restored after the dialog closes, whether OK or Cancel was
                ' pressed, so later uses of the same dialog do not show the chart caption.
                .Title = "Save As ..."
            End With
        Catch excep As Exception
            ' Errors from the dialog or from SaveImage are shown to the user instead of being
            ' raised.
            MessageBox.Show(excep.Message, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Renders the chart into memory as BMP and loads that data into a Bitmap, which is placed on
    ''' the clipboard.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As Global.System.Windows.Forms.DataVisualization.Charting.Chart)
        Dim strm As New System.IO.MemoryStream

        Try
            ChartName.SaveImage(strm, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
            ' A Bitmap built from a stream needs that stream open for its whole life, so the
            ' stream is disposed in Finally, after the Using block has released the bitmap.
            Using bmp As New Bitmap(strm)
                ' Passing True keeps the image on the clipboard after the application exits.
                Clipboard.SetDataObject(bmp, True)
            End Using
            Call MessageBox.Show("Chart copied to clipboard successfully", APP_NAME)
        Catch excep As Exception
            MessageBox.Show(excep.Message, APP_NAME)
        Finally
            strm.Dispose()
        End Try


    End Sub
    ''' <summary>
    ''' Interpolates linearly between neighbouring points of xarg and yarg, which are read from
    ''' index 1 to n. No return type is declared, so the result is an Object. j receives the last
    ''' index scanned.
    ''' </summary>
    Public Function SDINT(ByVal xarg() As Double, ByVal yarg() As Double, ByVal n As Double, ByVal xval As Double, ByRef j As Double, ByRef jerr As Double)

        '********************************************************
        '*                                                      *
        '*      Spline function to interpolate values 1-d       *    
        '*                                                      *
        '*          xarg - x variable array                     *
        '*          yarg - y variable array                     *
        '*               n - numbers of x,y values              *
        '*             xval - point to be interpolated          *
        '*              j - grid location on x axis             *
        '*            jerr- if xval oustside grid,jerr=1        *
        '*                                                      *
        '********************************************************

        Dim k As Double
        Dim mul As Double
        Dim tmp As Double
        '
        jerr = 0

        mul = 1
        ' mul is -1 for a grid running from high to low, which flips every difference below so
        ' that one set of tests serves both orders.
        If xarg(1) >= xarg(n) Then mul = -1

        ' If every point lies before xval, the loop ends without assigning SDINT, so Nothing is
        ' returned, with j equal to n and jerr 1.
        For k = 1 To n
            j = k

            ' Points still before xval set jerr to 1 and the scan moves on, and nothing later in
            ' the loop sets it back to 0.
            If (mul * xarg(k) - mul * xval) < 0 Then
                jerr = 1
            Else
                ' An exact hit on a grid point returns that point's y without interpolating.
                If (mul * xarg(k) - mul * xval) = 0 Then
                    SDINT = yarg(j)
                    Exit For
                Else
                    If (mul * xarg(k) - mul * xval) > 0 Then
                        ' The first point already lies past xval, so xval is before the grid: jerr
                        ' becomes 1 and the result is clamped to yarg(1).
                        If j <= 1 Then jerr = 1

                        If j <= 1 Then
                            SDINT = yarg(j)
                            Exit For
                        Else
                            ' With xarg = 1, 2, 3, yarg = 10, 20, 40 and xval = 2.5, the bracket
                            ' is j = 3, the slope is (40 - 20) / (3 - 2) = 20, and the result is
                            ' 40 - 20 * 0.5 = 30.
                            tmp = (yarg(j) - yarg(j - 1)) / (xarg(j) - xarg(j - 1))
                            SDINT = yarg(j) - tmp * (xarg(j) - xval)

                            Exit For

                        End If
                    End If
                End If
            End If

        Next k


    End Function

    ''' <summary>
    ''' Bilinear interpolation of f(ix, iy) on the 1-based axes xs(1..nx) and ys(1..ny), with the
    ''' result written to intValue. The function's own return value is never set. When no column or
    ''' no row lies strictly past the point, intValue keeps the value the caller passed in.
    ''' </summary>
    Public Function TODINT(ByVal xarg As Double, ByVal yarg As Double, ByVal nx As Double, ByVal ny As Double, ByVal xs() As Double, _
        ByVal ys() As Double, ByVal f(,) As Double, ByRef intValue As Double)
        '********************************************************
        '*                                                      *
        '*      LINEAR 2-D INTERPOLATION                        *    
        '*                                                      *
        '*          XS                                          *
        '*          ys                                          *
        '*          F                                           *
        '*          nx, ny - number of grid points on x and y   *
        '*          value - interpolated point                  *
        '*                                                      *
        '********************************************************

        Dim jx, jy As Double
        Dim dx, dy As Double
        Dim kx, ky As Double


        ' kx and ky are +1 for an ascending axis and -1 for a descending one, taken from the first
        ' two entries. Equal first entries give 0/0 = NaN, every later comparison fails, and
        ' intValue is not changed.
        kx = (xs(2) - xs(1)) / Math.Abs(xs(2) - xs(1))
        ky = (ys(2) - ys(1)) / Math.Abs(ys(2) - ys(1))

        '
        For jx = 1 To nx

            ' Finds the first column strictly past xarg. A value equal to xs(jx) moves on to the
            ' next column, where dx comes out 0, so it still returns the grid value; at the last
            ' column it finds no bracket.
            If (xarg - xs(jx)) * kx < 0 Then

                For jy = 1 To ny

                    ' Within that column, finds the first row strictly past yarg, by the same rule
                    ' as for columns.
                    If (yarg - ys(jy)) * ky < 0 Then

                        '       x < 1 st grid position
                        '       y =< 1 st grid pt
                        If jx <= 1 Then
                            ' xarg lies before the first column, so x is clamped to column 1: the
                            ' result is f(1,1) if y is also before the grid, otherwise a linear
                            ' blend along column 1.
                            intValue = f(1, 1)
                            If jy <= 1 Then
                                Exit Function
                            Else
                                '       interpolate 2 pt
                                dy = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                                intValue = f(1, jy - 1) + dy * (f(1, jy) - f(1, jy - 1))
                                Exit Function
                            End If


                        Else
                            ' yarg lies before the first row, so y is clamped to row 1 and only x
                            ' is interpolated.
                            If jy <= 1 Then
                                '       interop 2 pt in x
                                dx = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                                intValue = f(jx - 1, 1) + dx * (f(jx, 1) - f(jx - 1, 1))
                                Exit Function
                            Else
                                ' When the bracketing index reaches nx, the cell between columns
                                ' nx - 1 and nx is used.
                                If jx >= nx Then
                                    dx = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                                    If jy >= ny Then
                                        dy = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                                        ' Each corner is weighted by the area fraction of the
                                        ' opposite corner, so the four weights sum to 1. The four
                                        ' bilinear branches in this block use the same formula.
                                        intValue = (1 - dx) * (1 - dy) * f(jx - 1, jy - 1) + dy * (1 - dx) * f(jx - 1, jy) + dx * (1 - dy) * f(jx, jy - 1) + dx * dy * f(jx, jy)
                                        Exit Function
                                    Else
                                        '       interp in x and y
                                        dy = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                                        intValue = (1 - dx) * (1 - dy) * f(jx - 1, jy - 1) + dy * (1 - dx) * f(jx - 1, jy) + dx * (1 - dy) * f(jx, jy - 1) + dx * dy * f(jx, jy)
                                        Exit Function
                                    End If
                                Else

                                    ' When the bracketing index reaches ny, the cell between rows
                                    ' ny - 1 and ny is used.
                                    If jy >= ny Then
                                        dx = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                                        dy = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))
                                        intValue = (1 - dx) * (1 - dy) * f(jx - 1, jy - 1) + dy * (1 - dx) * f(jx - 1, jy) + dx * (1 - dy) * f(jx, jy - 1) + dx * dy * f(jx, jy)
                                        Exit Function
                                    Else
                                        '       interpolate all the way 4 pts
                                        dx = (xarg - xs(jx - 1)) / (xs(jx) - xs(jx - 1))
                                        dy = (yarg - ys(jy - 1)) / (ys(jy) - ys(jy - 1))

                                        ' With xs = 0, 10, ys = 0, 100, f(1,1) = 1, f(1,2) = 3,
                                        ' f(2,1) = 5, f(2,2) = 7, xarg = 5 and yarg = 25, we get
                                        ' dx = 0.5 and dy = 0.25. The sum is 0.375 + 0.375 + 1.875
                                        ' + 0.875 = 3.5, which lies midway between 1.5 at x = 0
                                        ' and 5.5 at x = 10.
                                        intValue = (1 - dx) * (1 - dy) * f(jx - 1, jy - 1) + dy * (1 - dx) * f(jx - 1, jy) + dx * (1 - dy) * f(jx, jy - 1) + dx * dy * f(jx, jy)

                                        Exit Function
                                    End If
                                End If
                            End If

                        End If

                    End If

                Next jy

            End If
        Next jx
    End Function
End Class
