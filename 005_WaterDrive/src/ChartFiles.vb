' Copy and save of chart images and grid tables for the tool forms that have no helpers of their
' own (frmLogWOR, frmRevWelge): the same steps as the SaveChart/CopyChart routines of the other
' tool forms.
Imports System.Windows.Forms.DataVisualization.Charting

Friend Module ChartFiles

    Friend Sub CopyChartImage(ByVal ChartName As Chart, ByVal Title As String)
        Try
            Using aMS As New System.IO.MemoryStream
                ChartName.SaveImage(aMS, ChartImageFormat.Bmp)
                ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
                Clipboard.SetImage(New Bitmap(aMS))
            End Using
            MessageBox.Show("Copied Chart successfully", Title)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Title)
        End Try
    End Sub

    Friend Sub SaveChartImage(ByVal ChartName As Chart, ByVal dlg As SaveFileDialog, ByVal Title As String)
        Try
            With dlg
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .OverwritePrompt = True
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog = DialogResult.OK Then
                    Dim fmt As ChartImageFormat = ChartImageFormat.Png
                    If .FileName.ToLower().EndsWith("bmp") Then fmt = ChartImageFormat.Bmp
                    If .FileName.ToLower().EndsWith("jpg") Then fmt = ChartImageFormat.Jpeg
                    ChartName.SaveImage(.FileName, fmt)
                    MessageBox.Show("Saved Chart successfully", Title)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Title)
        End Try
    End Sub

    ' The grid as tab-separated text (captions first, line breaks in them as spaces).
    Friend Function GridText(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid) As String
        Dim s As New System.Text.StringBuilder
        For r As Integer = 0 To grid.Rows.Count - 1
            For c As Integer = 0 To grid.Cols.Count - 1
                Dim v As Object = If(r = 0, grid.Cols(c).Caption, grid.Item(r, c))
                s.Append(CStr(If(v, "")).Replace(vbCrLf, " "))
                s.Append(If(c < grid.Cols.Count - 1, vbTab, vbCrLf))
            Next
        Next
        Return s.ToString()
    End Function

    Friend Sub CopyGridText(ByVal grid As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Title As String)
        Try
            Clipboard.SetDataObject(GridText(grid), True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, Title)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Title)
        End Try
    End Sub

End Module
