Imports C1.Win.C1Command
Imports System.IO
Imports System.Math

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    ''' <summary>
    ''' Saves the well chart as a PNG, bitmap or JPEG image chosen through the shared save dialog.
    ''' </summary>
    Private Sub btnSaveChartWell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartWell.Click
        Try
            ' Every dialog option is set again on each call, so nothing left by an earlier use of
            ' this dialog changes how this save behaves.
            With sdlgTextFile
                ' When a name is typed without an extension, the dialog appends one, so the suffix
                ' checks below can match.
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|" & _
                          "Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                ' Clears the name left over from an earlier save, because the dialog is shared.
                .FileName = ""
                ' Cancelling saves nothing and shows no message.
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' The form-level FileName takes the chosen path before the type is checked, so
                    ' it keeps this name even when the type is rejected or SaveImage throws.
                    FileName = .FileName

                    ' The file name's suffix chooses the image encoding; the filter only narrows
                    ' which files the dialog lists.
                    If (.FileName.EndsWith("png", System.StringComparison.OrdinalIgnoreCase)) Then
                        ' The suffix test ignores case and needs no dot, so "Chart.PNG" and
                        ' "chart.png" both take this branch, and so would a name such as
                        ' "data.xpng".
                        chartWell.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf (.FileName.EndsWith("bmp", System.StringComparison.OrdinalIgnoreCase)) Then
                        chartWell.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf (.FileName.EndsWith("jpg", System.StringComparison.OrdinalIgnoreCase) OrElse .FileName.EndsWith("jpeg", System.StringComparison.OrdinalIgnoreCase)) Then
                        ' A name ending in .jpeg is also saved as JPEG, although the filter lists
                        ' only *.jpg.
                        chartWell.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        MsgBox("Unsupported image file type", MsgBoxStyle.Exclamation, APP_NAME)
                        ' An unsupported suffix returns before any image is written, so no success
                        ' message follows.
                        Exit Sub
                    End If
                    ' Reached only after SaveImage returned without throwing, so the message means
                    ' the image was written.
                    MsgBox("Saved Chart successfully", MsgBoxStyle.Information, APP_NAME)
                End If
            End With
        Catch ex As Exception
            ' A failed save skips the success message and shows the exception text instead.
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the well chart save, for the gas-oil-ratio chart.
    ''' </summary>
    Private Sub btnSaveChartGOR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartGOR.Click
        ' Follows the same dialog setup and suffix dispatch as the well chart save. Only the chart
        ' that is written differs.
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|" & _
                          "Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' The shared FileName field is overwritten here as well, so it holds whichever
                    ' chart path was saved most recently.
                    FileName = .FileName

                    If (.FileName.EndsWith("png", System.StringComparison.OrdinalIgnoreCase)) Then
                        ' chartGORNp is the only chart this handler writes, in whichever of the
                        ' three formats the suffix selects.
                        chartGORNp.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf (.FileName.EndsWith("bmp", System.StringComparison.OrdinalIgnoreCase)) Then
                        chartGORNp.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf (.FileName.EndsWith("jpg", System.StringComparison.OrdinalIgnoreCase) OrElse .FileName.EndsWith("jpeg", System.StringComparison.OrdinalIgnoreCase)) Then
                        chartGORNp.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        MsgBox("Unsupported image file type", MsgBoxStyle.Exclamation, APP_NAME)
                        ' Leaves the method with nothing written and no success message, as in the
                        ' well chart save.
                        Exit Sub
                    End If
                    MsgBox("Saved Chart successfully", MsgBoxStyle.Information, APP_NAME)
                End If
            End With
        Catch ex As Exception
            ' The exception text is shown with APP_NAME as the caption. The handler then returns
            ' normally, and no partial-save message is given.
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the well chart save, for the water production chart.
    ''' </summary>
    Private Sub btnSaveChartWater_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartWater.Click
        ' Follows the same dialog setup and suffix dispatch as the well chart save. Only the chart
        ' that is written differs.
        Try
            With sdlgTextFile
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|" & _
                          "Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                    ' As in the other two handlers, the shared FileName field takes the path
                    ' before the save, even if the save then fails.
                    FileName = .FileName

                    If (.FileName.EndsWith("png", System.StringComparison.OrdinalIgnoreCase)) Then
                        ' chartNpfw is the only chart this handler writes. Its suffix checks match
                        ' the other handlers, so "water.jpeg" is saved as JPEG.
                        chartNpfw.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf (.FileName.EndsWith("bmp", System.StringComparison.OrdinalIgnoreCase)) Then
                        chartNpfw.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf (.FileName.EndsWith("jpg", System.StringComparison.OrdinalIgnoreCase) OrElse .FileName.EndsWith("jpeg", System.StringComparison.OrdinalIgnoreCase)) Then
                        chartNpfw.SaveImage(FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        MsgBox("Unsupported image file type", MsgBoxStyle.Exclamation, APP_NAME)
                        Exit Sub
                    End If
                    ' Shown only when one of the three SaveImage calls finished without an
                    ' exception.
                    MsgBox("Saved Chart successfully", MsgBoxStyle.Information, APP_NAME)
                End If
            End With
        Catch ex As Exception
            ' Any exception raised by the dialog or by SaveImage ends here, so the success message
            ' above is skipped.
            MessageBox.Show(ex.Message, APP_NAME)
        End Try
    End Sub

End Class
