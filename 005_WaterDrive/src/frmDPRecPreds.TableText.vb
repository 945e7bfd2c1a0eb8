' Turns five grids into tab-separated text, one method per grid, each rebuilding its ByRef
' ResultString from empty. Cells in a row are joined by tabs and rows by CRLF, with nothing after
' the final cell. The four loop-based methods turn any CRLF inside a cell into a space, so a cell
' cannot break the row layout. PrepareSw1 instead reads a fixed three columns and takes its row
' count from NoPoints.
Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Walks the extended profile grid row by row. A 2x2 grid holding a, b / c, d gives "a", Tab,
    ''' "b", CRLF, "c", Tab, "d". A grid with no rows gives an empty string.
    ''' </summary>
    Private Sub PrepareSw5(ByRef ResultString As String)

        ResultString = ""


        For I = 0 To gridExtendedProfile.Rows.Count - 1
            For j = 0 To gridExtendedProfile.Cols.Count - 1
                If j < gridExtendedProfile.Cols.Count - 1 Then
                    ResultString += gridExtendedProfile.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.Tab
                Else
                    ' The last column ends the row, so it gets CRLF unless this is the last row.
                    If I < gridExtendedProfile.Rows.Count - 1 Then
                        ResultString += gridExtendedProfile.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.CrLf
                    Else
                        ' The very last cell gets no separator, so the text has no trailing line
                        ' break.
                        ResultString += gridExtendedProfile.Item(I, j).Replace(ControlChars.CrLf, " ")
                    End If
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Uses the same layout as PrepareSw5, applied to the simple profile grid.
    ''' </summary>
    Private Sub PrepareSw4(ByRef ResultString As String)

        ResultString = ""


        For I = 0 To gridSimpleProfile.Rows.Count - 1
            For j = 0 To gridSimpleProfile.Cols.Count - 1
                If j < gridSimpleProfile.Cols.Count - 1 Then
                    ResultString += gridSimpleProfile.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.Tab
                Else
                    If I < gridSimpleProfile.Rows.Count - 1 Then
                        ResultString += gridSimpleProfile.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.CrLf
                    Else
                        ResultString += gridSimpleProfile.Item(I, j).Replace(ControlChars.CrLf, " ")
                    End If
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Uses the same layout as PrepareSw5, applied to the EWOR recovery grid.
    ''' </summary>
    Private Sub PrepareSw3(ByRef ResultString As String)

        ResultString = ""


        For I = 0 To gridEWORRecovery.Rows.Count - 1
            For j = 0 To gridEWORRecovery.Cols.Count - 1
                If j < gridEWORRecovery.Cols.Count - 1 Then
                    ResultString += gridEWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.Tab
                Else
                    If I < gridEWORRecovery.Rows.Count - 1 Then
                        ResultString += gridEWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.CrLf
                    Else
                        ResultString += gridEWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ")
                    End If
                End If
            Next

        Next
    End Sub

    ''' <summary>
    ''' Uses the same layout as PrepareSw5, applied to the SWOR recovery grid.
    ''' </summary>
    Private Sub PrepareSw2(ByRef ResultString As String)

        ResultString = ""


        For I = 0 To gridSWORRecovery.Rows.Count - 1
            For j = 0 To gridSWORRecovery.Cols.Count - 1
                If j < gridSWORRecovery.Cols.Count - 1 Then
                    ResultString += gridSWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.Tab
                Else
                    If I < gridSWORRecovery.Rows.Count - 1 Then
                        ResultString += gridSWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ") & ControlChars.CrLf
                    Else
                        ResultString += gridSWORRecovery.Item(I, j).Replace(ControlChars.CrLf, " ")
                    End If
                End If
            Next

        Next
    End Sub

    Private Sub PrepareSw1(ByRef ResultString As String)
        ResultString = ""
        ' Row 0 is the header. Only these three cells get the CRLF-to-space replacement, and the
        ' header always ends in CRLF.
        ResultString = gridRelPerms.Item(0, 0).Replace(ControlChars.CrLf, " ") & ControlChars.Tab & _
                                            gridRelPerms.Item(0, 1).Replace(ControlChars.CrLf, " ") & ControlChars.Tab & _
                                            gridRelPerms.Item(0, 2).Replace(ControlChars.CrLf, " ") & ControlChars.CrLf


        ' Data rows run from 1 to NoPoints, so the grid needs at least NoPoints + 1 rows. If
        ' NoPoints is 0, the loop is skipped and the text ends with the header's CRLF.
        For I = 1 To NoPoints
            If I < NoPoints Then
                ResultString &= gridRelPerms.Item(I, 0) & ControlChars.Tab & gridRelPerms.Item(I, 1) & ControlChars.Tab & gridRelPerms.Item(I, 2) & ControlChars.CrLf
            Else
                ' Data cells are appended as they stand, without the line-break replacement.
                ResultString &= gridRelPerms.Item(I, 0) & ControlChars.Tab & gridRelPerms.Item(I, 1) & ControlChars.Tab & gridRelPerms.Item(I, 2)
            End If
        Next
    End Sub

End Class
