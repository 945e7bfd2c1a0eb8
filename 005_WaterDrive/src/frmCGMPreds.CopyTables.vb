' Copies three result grids on the form to the clipboard as tab-separated text, with one click
' handler per grid. Each handler treats row 0 as the header and turns line breaks inside header
' cells into spaces. It then appends every later row, joining cells with tabs and ending each row
' with CRLF. The text is built in a local string, so the handlers share no state. Any exception is
' shown in a message box, and nothing is copied.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Serializes gridPostBreakthrough; the three handlers differ only in the grid they read, so a
    ''' format change must be made in all three.
    ''' </summary>
    Private Sub btnCopyPostBreakTable_Click(sender As Object, e As EventArgs) Handles btnCopyPostBreakTable.Click
        Dim i As Integer, j As Integer
        Dim sText As String = ""

        Try
            For j = 0 To gridPostBreakthrough.Cols.Count - 1
                If j < (gridPostBreakthrough.Cols.Count - 1) Then
                    ' Header cells lose embedded CRLFs so a wrapped caption stays on one pasted
                    ' line; a header cell holding Nothing makes this Replace call throw, which
                    ' ends in the Catch.
                    sText = sText & gridPostBreakthrough(0, j).Replace(vbCrLf, " ") & vbTab
                ElseIf j = gridPostBreakthrough.Cols.Count - 1 Then
                    sText = sText & gridPostBreakthrough(0, j).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            ' Turns the header's trailing CRLF into a space before adding a fresh CRLF, e.g.
            ' captions A and B give "A<tab>B<space><CRLF>"; with zero columns the result is just
            ' CRLF.
            sText = sText.Replace(vbCrLf, " ") & vbCrLf
            ' Starts at row 1 because row 0 was already written as the header.
            For i = 1 To gridPostBreakthrough.Rows.Count - 1
                For j = 0 To gridPostBreakthrough.Cols.Count - 1
                    If j < (gridPostBreakthrough.Cols.Count - 1) Then
                        ' Data cells keep their line breaks, so a multi-line value splits its row
                        ' when pasted; an empty (Nothing) cell concatenates as an empty string.
                        sText = sText & gridPostBreakthrough(i, j) & vbTab
                    ElseIf j = gridPostBreakthrough.Cols.Count - 1 Then
                        sText = sText & gridPostBreakthrough(i, j) & vbCrLf
                    End If
                Next
            Next
            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(sText, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, APP_NAME)
        End Try
    End Sub
    ''' <summary>
    ''' Same format as the post-breakthrough copy, applied to gridCombinedResults.
    ''' </summary>
    Private Sub btnCopyBaseCombinedTable_Click(sender As Object, e As EventArgs) Handles btnCopyBaseCombinedTable.Click
        Dim i As Integer, j As Integer
        Dim sText As String = ""

        Try
            For j = 0 To gridCombinedResults.Cols.Count - 1
                If j < (gridCombinedResults.Cols.Count - 1) Then
                    sText = sText & gridCombinedResults(0, j).Replace(vbCrLf, " ") & vbTab
                ElseIf j = gridCombinedResults.Cols.Count - 1 Then
                    sText = sText & gridCombinedResults(0, j).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            ' Same header cleanup: the trailing CRLF becomes a space followed by a new CRLF.
            sText = sText.Replace(vbCrLf, " ") & vbCrLf
            For i = 1 To gridCombinedResults.Rows.Count - 1
                For j = 0 To gridCombinedResults.Cols.Count - 1
                    If j < (gridCombinedResults.Cols.Count - 1) Then
                        sText = sText & gridCombinedResults(i, j) & vbTab
                    ElseIf j = gridCombinedResults.Cols.Count - 1 Then
                        sText = sText & gridCombinedResults(i, j) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(sText, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, APP_NAME)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, APP_NAME)
        End Try
    End Sub
    ''' <summary>
    ''' Same format again, applied to gridCombinedLayerResults.
    ''' </summary>
    Private Sub btnCopyCombinedTable_Click(sender As Object, e As EventArgs) Handles btnCopyCombinedTable.Click
        Dim i As Integer, j As Integer
        Dim sText As String = ""

        Try
            For j = 0 To gridCombinedLayerResults.Cols.Count - 1
                If j < (gridCombinedLayerResults.Cols.Count - 1) Then
                    sText = sText & gridCombinedLayerResults(0, j).Replace(vbCrLf, " ") & vbTab
                ElseIf j = gridCombinedLayerResults.Cols.Count - 1 Then
                    sText = sText & gridCombinedLayerResults(0, j).Replace(vbCrLf, " ") & vbCrLf
                End If
            Next
            sText = sText.Replace(vbCrLf, " ") & vbCrLf
            For i = 1 To gridCombinedLayerResults.Rows.Count - 1
                For j = 0 To gridCombinedLayerResults.Cols.Count - 1
                    If j < (gridCombinedLayerResults.Cols.Count - 1) Then
                        sText = sText & gridCombinedLayerResults(i, j) & vbTab
                    ElseIf j = gridCombinedLayerResults.Cols.Count - 1 Then
                        sText = sText & gridCombinedLayerResults(i, j) & vbCrLf
                    End If
                Next
            Next
            Clipboard.SetDataObject(sText, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, APP_NAME)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, APP_NAME)
        End Try
    End Sub

End Class
