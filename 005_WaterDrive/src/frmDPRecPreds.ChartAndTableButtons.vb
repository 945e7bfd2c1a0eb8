' Handles the form's chart and table buttons. One handler resizes the markers of named series on
' all four charts, and each save or copy button passes its chart to SaveChart or CopyChart. Two
' handlers turn a grid into tab-separated text on the clipboard. The field MarkerSize carries the
' size between the saved setting and the series. SaveChart reuses the form's sdlgTextFile dialog,
' and errors in the save and copy routines are caught and shown in a message box.
Imports System.IO

Partial Friend Class frmDPRecPreds

    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


#Region "Chart"

    ''' <summary>
    ''' Serves the marker buttons of all four charts, so pressing any one of them resizes the series
    ''' on every chart, not only on the chart next to the button.
    ''' </summary>
    Private Sub btnMarkerSizeWOR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMarkerSizeWOR.Click, btnMarkerSizeWORE.Click, btnMarkerSizeERates.Click, btnMarkerSizeRates.Click

        ' Starting from the saved setting means the prompt shows the last stored size, and a
        ' rejected entry falls back to it.
        MarkerSize = My.Settings.MarkerSize

        Dim strResp As String = InputBox("Please input Marker Size", "Change Series Marker Size", CStr(MarkerSize))
        ' InputBox returns an empty string both on Cancel and when the box is cleared, so either
        ' one leaves the series untouched.
        If strResp = "" Then
            ' user selected no values, so do nothing
            Exit Sub
        End If
        ' An entry that is not a number, like zero or less, leaves the size as saved.
        Dim dblResp As Double
        If Double.TryParse(strResp, dblResp) AndAlso dblResp > 0 Then
            MarkerSize = CType(dblResp, Single)
            ' The setting stores a whole number. An entry of 4.6 keeps 4.6 in MarkerSize but saves
            ' 5, and the series below also get CInt, so 5 is the size that shows.
            My.Settings.MarkerSize = CInt(MarkerSize)
        End If

        ' Each series is indexed by name only after IndexOf finds it, so a chart lacking that
        ' series is skipped. These lines run even when the entry was rejected, which sets the
        ' series to the saved size.
        If chartSWORRecovery.Series.IndexOf("WOR") > -1 Then chartSWORRecovery.Series("WOR").MarkerSize = CInt(MarkerSize)
        If chartEWORRecovery.Series.IndexOf("WOR") > -1 Then chartEWORRecovery.Series("WOR").MarkerSize = CInt(MarkerSize)

        ' Only these four named series on each profile chart take the new size; series under any
        ' other name keep their own.
        If chartSimpleProfile.Series.IndexOf("Oil Rate") > -1 Then chartSimpleProfile.Series("Oil Rate").MarkerSize = CInt(MarkerSize)
        If chartSimpleProfile.Series.IndexOf("Water Rate") > -1 Then chartSimpleProfile.Series("Water Rate").MarkerSize = CInt(MarkerSize)
        If chartSimpleProfile.Series.IndexOf("WI Rate") > -1 Then chartSimpleProfile.Series("WI Rate").MarkerSize = CInt(MarkerSize)
        If chartSimpleProfile.Series.IndexOf("Watercut") > -1 Then chartSimpleProfile.Series("Watercut").MarkerSize = CInt(MarkerSize)

        If chartExtendedProfile.Series.IndexOf("Oil Rate") > -1 Then chartExtendedProfile.Series("Oil Rate").MarkerSize = CInt(MarkerSize)
        If chartExtendedProfile.Series.IndexOf("Water Rate") > -1 Then chartExtendedProfile.Series("Water Rate").MarkerSize = CInt(MarkerSize)
        If chartExtendedProfile.Series.IndexOf("WI Rate") > -1 Then chartExtendedProfile.Series("WI Rate").MarkerSize = CInt(MarkerSize)
        If chartExtendedProfile.Series.IndexOf("Watercut") > -1 Then chartExtendedProfile.Series("Watercut").MarkerSize = CInt(MarkerSize)

    End Sub

#Region "Save and Copy Charts"


    ''' <summary>
    ''' Writes the given chart to an image file the user picks, choosing the image format from the
    ''' ending of the chosen name.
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
                ' Clearing the name stops an earlier save's file name from being offered again.
                .FileName = ""

                If .ShowDialog() = DialogResult.OK Then

                    ' EndsWith ignores case, and a name matching none of the three endings
                    ' writes no file.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If

                    MessageBox.Show("Saved Chart successfully", APP_NAME)

                End If
                ' The title is set back to a generic one, so a later use of sdlgTextFile does not
                ' show the chart wording.
                .Title = "Save As ..."

            End With

        Catch ex As Exception

            MessageBox.Show(ex.Message, APP_NAME)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Renders the chart as a BMP into memory and places the resulting Bitmap on the clipboard, so
    ''' no file is written.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)

        Try

            Dim InputStream As New MemoryStream
            ChartName.SaveImage(InputStream, DataVisualization.Charting.ChartImageFormat.Bmp)
            Dim bmp As New Bitmap(InputStream)

            ' SetImage: Mono's clipboard holds no image for a Bitmap given to SetDataObject.
            Clipboard.SetImage(bmp)

            MessageBox.Show("Copied Chart successfully", APP_NAME)

        Catch ex As Exception

            MessageBox.Show(ex.Message, APP_NAME)

        Finally

        End Try

    End Sub

    Private Sub btnCopyChartRates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartRates.Click
        CopyChart(chartSimpleProfile)
    End Sub
    Private Sub btnCopyChartWOR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartWOR.Click
        CopyChart(chartSWORRecovery)
    End Sub
    Private Sub btnCopyChartWORE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartWORE.Click
        CopyChart(chartEWORRecovery)
    End Sub
    Private Sub btnCopyChartERates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyChartERates.Click
        CopyChart(chartExtendedProfile)
    End Sub

    Private Sub btnSaveChartRates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartRates.Click
        SaveChart(chartSimpleProfile)
    End Sub
    Private Sub btnSaveChartWOR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartWOR.Click
        SaveChart(chartSWORRecovery)
    End Sub
    Private Sub btnSaveChartWORE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartWORE.Click
        SaveChart(chartEWORRecovery)
    End Sub
    Private Sub btnSaveChartERates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveChartERates.Click
        SaveChart(chartExtendedProfile)
    End Sub
#End Region

#End Region

#Region "Copy Table"

    ''' <summary>
    ''' Builds tab-separated text from gridSimpleProfile: row 0 becomes the header line, and each
    ''' later row becomes one data line.
    ''' </summary>
    Private Sub btnCopySimpleTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopySimpleTable.Click

        Dim strClipText As String = ""
        Try

            For c As Integer = 0 To gridSimpleProfile.Cols.Count - 1

                ' Every cell but the last in a row is followed by a tab, and the last by a line
                ' break. With three columns A, B and C, the header becomes A tab B tab C, then a
                ' break.
                If c < gridSimpleProfile.Cols.Count - 1 Then
                    ' Line breaks inside a header caption become spaces so each header stays on
                    ' one text line; a caption written as Oil, break, Rate is copied as Oil Rate.
                    strClipText = strClipText & gridSimpleProfile.Item(0, c).Replace(vbNewLine, " ") & vbTab
                ElseIf c = gridSimpleProfile.Cols.Count - 1 Then
                    strClipText = strClipText & gridSimpleProfile.Item(0, c).Replace(vbNewLine, " ") & vbNewLine
                End If

            Next
            ' This turns the break after the last header into a space and then adds a fresh break,
            ' so the header line ends with a space before its break. Data cells below are copied
            ' as they stand, line breaks included.
            strClipText = strClipText.Replace(vbNewLine, " ") & vbNewLine

            'get data
            For r As Integer = 1 To gridSimpleProfile.Rows.Count - 1

                For c As Integer = 0 To gridSimpleProfile.Cols.Count - 1

                    If c < gridSimpleProfile.Cols.Count - 1 Then
                        strClipText = strClipText & gridSimpleProfile.Item(r, c) & vbTab
                    ElseIf c = gridSimpleProfile.Cols.Count - 1 Then
                        strClipText = strClipText & gridSimpleProfile.Item(r, c) & vbNewLine
                    End If

                Next

            Next

            ' Passing True keeps the text on the clipboard after the application closes.
            Clipboard.SetDataObject(strClipText, True)

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)

        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Same steps as the simple table copy but reading gridExtendedProfile: header captions are
    ''' flattened onto one line, then rows from 1 onward are written tab-separated.
    ''' </summary>
    Private Sub btnCopyExtendedTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyExtendedTable.Click

        Dim strClipText As String = ""
        Try

            For c As Integer = 0 To gridExtendedProfile.Cols.Count - 1

                If c < gridExtendedProfile.Cols.Count - 1 Then
                    strClipText = strClipText & gridExtendedProfile.Item(0, c).Replace(vbNewLine, " ") & vbTab
                ElseIf c = gridExtendedProfile.Cols.Count - 1 Then
                    strClipText = strClipText & gridExtendedProfile.Item(0, c).Replace(vbNewLine, " ") & vbNewLine
                End If

            Next
            ' As in the simple table, the header line ends with a space before its line break.
            strClipText = strClipText.Replace(vbNewLine, " ") & vbNewLine

            'get data
            For r As Integer = 1 To gridExtendedProfile.Rows.Count - 1

                For c As Integer = 0 To gridExtendedProfile.Cols.Count - 1

                    If c < gridExtendedProfile.Cols.Count - 1 Then
                        strClipText = strClipText & gridExtendedProfile.Item(r, c) & vbTab
                    ElseIf c = gridExtendedProfile.Cols.Count - 1 Then
                        strClipText = strClipText & gridExtendedProfile.Item(r, c) & vbNewLine
                    End If

                Next

            Next

            Clipboard.SetDataObject(strClipText, True)

            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)

        Finally

        End Try

    End Sub

#End Region

End Class
