' Builds tab-separated text from the form's input and result grids, one string per grid, returned
' through a ByRef argument that is first reset to empty. Cells in a row are joined by tabs and
' rows by CRLF, and nothing follows the final cell, so the text has no trailing line break. The
' five result-grid routines copy every row and column. The two input-grid routines copy a fixed
' set of columns for the header row plus a counted number of data rows.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.C1Pdf
Imports System.Drawing.Printing

Partial Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "printing/view procedures"


    ''' <summary>
    ''' Walks gridCombinedLayerResults row by row, header rows included, and replaces CRLF inside
    ''' each cell with a space so a cell cannot break the line layout. For a grid of two rows and
    ''' three columns holding a b c / d e f, the result is
    ''' "a&lt;tab&gt;b&lt;tab&gt;c&lt;CRLF&gt;d&lt;tab&gt;e&lt;tab&gt;f".
    ''' </summary>
    Private Sub PrepareSw7(ByRef ResultString As String)
        ResultString = ""
        For i As Integer = 0 To gridCombinedLayerResults.Rows.Count - 1
            For j As Integer = 0 To gridCombinedLayerResults.Cols.Count - 1
                ' Non-final columns get a tab. A final column gets a CRLF only when it is not in
                ' the last row.
                If (j < gridCombinedLayerResults.Cols.Count - 1) Then
                    ResultString += gridCombinedLayerResults(i, j).Replace(vbCrLf, " ") & vbTab
                ElseIf i < gridCombinedLayerResults.Rows.Count - 1 Then
                    ResultString += gridCombinedLayerResults(i, j).Replace(vbCrLf, " ") & vbCrLf
                Else
                    ' The last cell of the last row gets no terminator. A grid with no rows or
                    ' columns leaves the result empty.
                    ResultString += gridCombinedLayerResults(i, j).Replace(vbCrLf, " ")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same row, column and terminator rules as PrepareSw7, applied to
    ''' gridCombinedResults.
    ''' </summary>
    Private Sub PrepareSw6(ByRef ResultString As String)
        ResultString = ""
        For i As Integer = 0 To gridCombinedResults.Rows.Count - 1
            For j As Integer = 0 To gridCombinedResults.Cols.Count - 1
                If (j < gridCombinedResults.Cols.Count - 1) Then
                    ResultString += gridCombinedResults(i, j).Replace(vbCrLf, " ") & vbTab
                ElseIf i < gridCombinedResults.Rows.Count - 1 Then
                    ResultString += gridCombinedResults(i, j).Replace(vbCrLf, " ") & vbCrLf
                Else
                    ResultString += gridCombinedResults(i, j).Replace(vbCrLf, " ")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same pattern, applied to gridPostBreakthrough.
    ''' </summary>
    Private Sub PrepareSw5(ByRef ResultString As String)
        ResultString = ""
        For i As Integer = 0 To gridPostBreakthrough.Rows.Count - 1
            For j As Integer = 0 To gridPostBreakthrough.Cols.Count - 1
                If (j < gridPostBreakthrough.Cols.Count - 1) Then
                    ResultString += gridPostBreakthrough(i, j).Replace(vbCrLf, " ") & vbTab
                ElseIf i < gridPostBreakthrough.Rows.Count - 1 Then
                    ResultString += gridPostBreakthrough(i, j).Replace(vbCrLf, " ") & vbCrLf
                Else
                    ResultString += gridPostBreakthrough(i, j).Replace(vbCrLf, " ")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same pattern, applied to gridBreakthrough.
    ''' </summary>
    Private Sub PrepareSw4(ByRef ResultString As String)
        ResultString = ""
        For i As Integer = 0 To gridBreakthrough.Rows.Count - 1
            For j As Integer = 0 To gridBreakthrough.Cols.Count - 1
                If (j < gridBreakthrough.Cols.Count - 1) Then
                    ResultString += gridBreakthrough(i, j).Replace(vbCrLf, " ") & vbTab
                ElseIf i < gridBreakthrough.Rows.Count - 1 Then
                    ResultString += gridBreakthrough(i, j).Replace(vbCrLf, " ") & vbCrLf
                Else
                    ResultString += gridBreakthrough(i, j).Replace(vbCrLf, " ")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Uses the same pattern, applied to gridInterference.
    ''' </summary>
    Private Sub PrepareSw3(ByRef ResultString As String)
        ResultString = ""
        For i As Integer = 0 To gridInterference.Rows.Count - 1
            For j As Integer = 0 To gridInterference.Cols.Count - 1
                If (j < gridInterference.Cols.Count - 1) Then
                    ResultString += gridInterference(i, j).Replace(vbCrLf, " ") & vbTab
                ElseIf i < gridInterference.Rows.Count - 1 Then
                    ResultString += gridInterference(i, j).Replace(vbCrLf, " ") & vbCrLf
                Else
                    ResultString += gridInterference(i, j).Replace(vbCrLf, " ")
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Copies only the first four columns of gridLayerInput. Row 0 is treated as the header and
    ''' always ends with CRLF.
    ''' </summary>
    Private Sub PrepareSw2(ByRef ResultString As String)
        ResultString = ""
        ResultString = gridLayerInput(0, 0).Replace(vbCrLf, " ") & vbTab & gridLayerInput(0, 1).Replace(vbCrLf, " ") & vbTab & gridLayerInput(0, 2).Replace(vbCrLf, " ") & vbTab & gridLayerInput(0, 3).Replace(vbCrLf, " ") & vbCrLf
        ' The row count comes from NoLayers rather than from the grid. When NoLayers is 0 the loop
        ' is skipped, so the text is the header line plus its trailing CRLF.
        For i As Integer = 1 To NoLayers
            If (i < NoLayers) Then
                ' CRLF is replaced with a space only in the header cells. Data cells are copied as
                ' they are.
                ResultString &= gridLayerInput(i, 0) & vbTab & gridLayerInput(i, 1) & vbTab & gridLayerInput(i, 2) & vbTab & gridLayerInput(i, 3) & vbCrLf
            Else
                ResultString &= gridLayerInput(i, 0) & vbTab & gridLayerInput(i, 1) & vbTab & gridLayerInput(i, 2) & vbTab & gridLayerInput(i, 3)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the first three columns of gridRelPerms, with a header row followed by NoPoints data
    ''' rows.
    ''' </summary>
    Private Sub PrepareSw1(ByRef ResultString As String)
        ResultString = ""
        ResultString = gridRelPerms(0, 0).Replace(vbCrLf, " ") & vbTab & gridRelPerms(0, 1).Replace(vbCrLf, " ") & vbTab & gridRelPerms(0, 2).Replace(vbCrLf, " ") & vbCrLf
        ' With NoPoints = 2, rows 1 and 2 are appended, and only row 1 ends with CRLF.
        For i As Integer = 1 To NoPoints
            If (i < NoPoints) Then
                ResultString &= gridRelPerms(i, 0) & vbTab & gridRelPerms(i, 1) & vbTab & gridRelPerms(i, 2) & vbCrLf
            Else
                ResultString &= gridRelPerms(i, 0) & vbTab & gridRelPerms(i, 1) & vbTab & gridRelPerms(i, 2)
            End If

        Next
    End Sub

#End Region

End Class
