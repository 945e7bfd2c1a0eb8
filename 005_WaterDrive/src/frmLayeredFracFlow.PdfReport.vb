Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmLayeredFracFlow

    ''' <summary>
    ''' PDF report through the form's report helpers (.19): the inputs and averages, the fractional
    ''' flow, Welge and prediction tables, and the charts, one page each, with the footers.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPDF.Click
        ' The same save dialog is reconfigured here for PDF, and clearing FileName keeps a
        ' previously chosen name from being offered again.
        With sdlgTextFile
            .Title = "Save Adobe PDF Report As ..."
            .AddExtension = True
            .OverwritePrompt = True
            .DefaultExt = "pdf"
            .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
            .FileName = ""
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Try
                WriteReport(.FileName)
                ' The saved file is opened with the shell's associated program, which happens only
                ' if WriteReport finished without throwing.
                System.Diagnostics.Process.Start(.FileName)
            Catch ex As Exception
                MessageBox.Show(ex.Message, APP_NAME)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End With
    End Sub

    Friend Sub WriteReport(ByVal file_name As String)
        With _c1pdf
            ' Clearing the shared document first makes each export start empty instead of adding
            ' pages to an earlier report.
            .Clear()
            .DocumentInfo.Title = Me.Text
            .DocumentInfo.Author = Environment.UserName
            .DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
            .DocumentInfo.Creator = "WaterDrive. " + CopyRightString
            .DocumentInfo.CreationDate = Now
        End With
        Dim titleFont As New Font(_Shared.ReportFont, _Shared.ReportFontSize + 4, FontStyle.Bold)
        Dim rcPage As RectangleF = GetPageRect()
        ' Passing True for outline gives the title a top-level bookmark and a rule above it, and
        ' the returned rectangle starts just below the title.
        Dim rc As RectangleF = RenderParagraph(Me.Text, titleFont, rcPage, rcPage, True)
        ' Inputs and averages: label and value of each box of the two panels.
        For Each grp As Control In {grpInput, grpAverage}
            Dim rows As New List(Of String)
            For Each c As Control In grp.Controls
                If TypeOf c Is TextBox AndAlso c.Text <> "" Then
                    ' A text box is paired with its label by position: the first non-TextBox in
                    ' the panel whose Top is within 8 units of the box's Top, so a label at 40
                    ' pairs with a box at 45. If none matches, the box's Name is used instead.
                    Dim lbl As Control = grp.Controls.Cast(Of Control).Where(Function(x) Not TypeOf x Is TextBox AndAlso Math.Abs(x.Top - c.Top) < 8).FirstOrDefault()
                    ' Semicolons in the label become commas because RenderTableRow splits each row
                    ' on ";" into cells.
                    rows.Add(If(lbl Is Nothing, c.Name, lbl.Text).Replace(";", ",") & "; " & c.Text)
                End If
            Next
            If rows.Count > 0 Then rc = RenderTable(rc, rcPage, {grp.Text, "Value"}, rows.ToArray())
        Next
        For Each g As C1.Win.C1FlexGrid.C1FlexGrid In {gridRelPerm, gridWelge, gridWelgePrediction}
            ' Grids holding only the caption row, or hidden grids, are skipped so they produce no
            ' blank page.
            If g.Rows.Count < 2 OrElse Not g.Visible Then Continue For
            _c1pdf.NewPage()
            Dim fields(g.Cols.Count - 1) As String
            For c As Integer = 0 To g.Cols.Count - 1
                fields(c) = CStr(If(g.Cols(c).Caption, "")).Replace(vbCrLf, " ")
            Next
            Dim rows As New List(Of String)
            For r As Integer = 1 To g.Rows.Count - 1
                rows.Add(String.Join("; ", Enumerable.Range(0, g.Cols.Count).Select(Function(c) CStr(If(g(r, c), "")))))
            Next
            ' The return value is not needed because the next grid or chart starts on a new page.
            RenderResultTable(rcPage, rcPage, fields, rows.ToArray())
        Next
        For Each ch As Chart In {chartRelPerm, chartWelge, chartPLT, ChartPrediction}
            If Not ch.Visible OrElse ch.Series.Count = 0 Then Continue For
            _c1pdf.NewPage()
            Using ms As New System.IO.MemoryStream
                ch.SaveImage(ms, ChartImageFormat.Png)
                _c1pdf.DrawImage(New Bitmap(ms), rcPage, ContentAlignment.TopCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)
            End Using
        Next
        ' Footers come last so that "Page i of n" sees the final page count.
        AddFooters()
        _c1pdf.Save(file_name)
    End Sub

End Class
