' Copies the facility data arrays into gridFacCon and reads the edited grid back into them.
' FacConPoints holds the number of used elements in FacDate, FacOil, FacWater, FacLiquid and
' FacWaterInj. MoveGrid_FacCon writes array element i to grid row i, and TabChange_FacCon, run
' when the grid loses focus, rebuilds the arrays from the grid. ValidDateInput checks a date text
' box separately and returns a message for the user.
Imports System.Globalization

Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Private Sub MoveGrid_FacCon(ByVal FacConPoints As Integer)
        Dim G As C1.Win.C1FlexGrid.C1FlexGrid = gridFacCon
        Init_GridFacCon()

        ' Element i goes to grid row i, so the arrays are read from index 1, the same row the
        ' reading loop in TabChange_FacCon starts at.
        For i As Integer = 1 To FacConPoints
            gridFacCon.Item(i, 0) = FacDate(i).ToString("MMM-yyyy")
            gridFacCon.Item(i, 1) = Format(FacOil(i), "N4")
            gridFacCon.Item(i, 2) = Format(FacWater(i), "N4")
            gridFacCon.Item(i, 3) = Format(FacLiquid(i), "N4")
            gridFacCon.Item(i, 4) = Format(FacWaterInj(i), "N4")
        Next

        For col As Integer = 0 To G.Cols.Count - 1
            G.Cols(col).Width = -1
            G.Cols(col).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
        Next
        G.Visible = True
        G = Nothing
    End Sub
    Private Sub TabChange_FacCon()
        Dim fr As Integer

        ' The count is reset so the arrays are rebuilt from the grid alone. Skipped rows close up:
        ' if rows 1 and 3 are valid and row 2 is blank, FacConPoints ends at 2 and row 3 is stored
        ' in element 2. Elements past the new count keep old values but lie outside the count.
        FacConPoints = 0

        With gridFacCon
            For fr = 1 To .Rows.Count - 1
                If ((CStr(.Item(fr, 0)) <> "") And (CStr(.Item(fr, 1)) <> "") And (CStr(.Item(fr, 2)) <> "") And (CStr(.Item(fr, 3)) <> "") And (CStr(.Item(fr, 4)) <> "")) Then
                    ' FacConPoints counts the rows read, stored consecutively from element 1.
                    ' This must match the "MMM-yyyy" format written in MoveGrid_FacCon, read in
                    ' the same culture. A row with any other text is not read.
                    ' The "N4" grid text has group separators, which Double.TryParse accepts by
                    ' default, so the round trip holds.
                    Dim RowDate As Date
                    Dim RowOil, RowWater, RowLiquid, RowWaterInj As Double
                    If Date.TryParseExact(CStr(.Item(fr, 0)), "MMM-yyyy", CultureInfo.CurrentCulture, DateTimeStyles.None, RowDate) _
                            AndAlso Double.TryParse(CStr(.Item(fr, 1)), RowOil) _
                            AndAlso Double.TryParse(CStr(.Item(fr, 2)), RowWater) _
                            AndAlso Double.TryParse(CStr(.Item(fr, 3)), RowLiquid) _
                            AndAlso Double.TryParse(CStr(.Item(fr, 4)), RowWaterInj) Then
                        FacConPoints += 1
                        FacDate(FacConPoints) = RowDate
                        FacOil(FacConPoints) = RowOil
                        FacWater(FacConPoints) = RowWater
                        FacLiquid(FacConPoints) = RowLiquid
                        FacWaterInj(FacConPoints) = RowWaterInj
                    End If
                End If
            Next

        End With
    End Sub
    Private Sub gridFacCon_Leave(sender As Object, e As EventArgs) Handles gridFacCon.Leave
        ' Leaving the grid pushes any edits back into the arrays before other code reads them.
        TabChange_FacCon()
    End Sub
    Private Function ValidDateInput(ByVal textBox As TextBox, ByVal label As Label, ByRef errorMessage As String) As Boolean
        ' The empty check comes first so a blank box gets its own message rather than the
        ' invalid-date one. errorMessage is set on every path and cleared on success.
        If textBox.Text.Length = 0 Then
            errorMessage = "Please input a date value for " & label.Text
            Return False
        End If

        If Not IsDate(textBox.Text) Then
            errorMessage = "Please input a valid date value and format for " & label.Text
            Return False
        End If

        errorMessage = ""
        Return True
    End Function

End Class
