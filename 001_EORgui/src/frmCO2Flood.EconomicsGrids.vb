' Lays out and fills the economics grids of the CO2 flood form, shows or hides the economics and
' debt controls from their combo boxes, and copies grid text to the clipboard. The init routines
' set captions, titles, units and number formats. The fill routines call them first and then write
' values from the shared per-year and summary arrays. The year count MYears is read from txtM and
' clamped to 0–50 when the box loses focus. It sizes the pattern and results grids and gates
' charting, so each per-year array must hold entries 1 through MYears.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Declare Variables"

#End Region

#Region "Initialize Grids"
    ''' <summary>
    ''' Builds the two-column pattern schedule with one header row plus one row per year, numbering
    ''' the years in column 1. When txtM is blank it falls back to 51 rows, which is 50 years.
    ''' </summary>
    Private Sub Init_gridPatternsPerYear()

        With tblPatternPerYear
            .Clear(ClearFlags.All)
            ' The header is twice the default height so the two-line captions split by vbCrLf stay
            ' visible.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            .Cols(1).Caption = "Time" & vbCrLf & "[Years]"
            .Cols(2).Caption = "Number of" & vbCrLf & "Patterns Per Year"

            If txtM.Text <> "" Then
                ' Val reads the leading number, so "12" gives 13 rows, with years 1 to 12 in
                ' column 1. Non-numeric text gives 0 and leaves only the header row.
                .Rows.Count = Val(txtM.Text) + 1
            Else
                .Rows.Count = 51
            End If

            For i = 1 To .Rows.Count - 1
                tblPatternPerYear(i, 1) = i
            Next i

            For i = 0 To .Cols.Count - 1
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
            Next i

        End With

    End Sub

    ''' <summary>
    ''' Lays out 41 summary rows: the title in column 1 and the unit in column 3, both read from
    ''' zero-based arrays at index i-1. Column 2 is left for the values written by
    ''' gridFill_gridEconomicSummary.
    ''' </summary>
    Public Sub Init_gridEconomicSummary()

        With gridEconomicSummary
            .Clear(ClearFlags.All)
            .Cols.Count = 4
            .Cols.Fixed = 1
            .Rows.Count = 42

            Dim i As Integer

            For i = 1 To 41
                gridEconomicSummary(i, 1) = EcoSummaryTitles(i - 1)
                gridEconomicSummary(i, 3) = EcoSummaryUnits(i - 1)
            Next i

            .Cols(2).Format = "F3"
            .AutoSizeCols(15)

        End With

    End Sub
    ''' <summary>
    ''' Sizes the results grid to one row per year plus the header, with 41 data columns after fixed
    ''' column 0. Captions come from EconomicsTitles at index i-1, and the header is three rows tall
    ''' for wrapped captions.
    ''' </summary>
    Public Sub Init_gridEconomicResults()

        With gridEconomicResults
            .Clear(ClearFlags.All)
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 42
            .Cols.Fixed = 1
            .Rows.Count = MYears + 1

            Dim i As Integer

            For i = 1 To 41
                .Cols(i).Caption = EconomicsTitles(i - 1)
                .Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(i).Format = "F2"
            Next i

            ' Column 1 holds the year number, so it overrides the two-decimal format set in the
            ' loop with whole numbers.
            .Cols(1).Format = "F0"

        End With

    End Sub
#End Region

#Region "Fill Grids"
    ''' <summary>
    ''' Init_gridEconomicSummary clears everything, so calling it here restores the titles and units
    ''' before the values go in. Note that eSummaryValues is read from index 1 to 41, one-based,
    ''' unlike the title and unit arrays.
    ''' </summary>
    Private Sub gridFill_gridEconomicSummary()

        gridEconomicSummary.Clear(ClearFlags.Content)
        Init_gridEconomicSummary()

        For i = 1 To 41
            gridEconomicSummary(i, 2) = eSummaryValues(i)
        Next i

        gridEconomicSummary.AutoSizeCols(15)
    End Sub
    ''' <summary>
    ''' Re-initialising first resizes the grid to the current MYears, and then each year fills one
    ''' row. Column j shows the array listed here, and its caption is EconomicsTitles(j-1), so
    ''' reordering either one means editing both.
    ''' </summary>
    Private Sub gridFill_gridEconomicResults()

        gridEconomicResults.Clear(ClearFlags.Content)
        Init_gridEconomicResults()
        Dim y As Integer
        For y = 1 To MYears 'set to time
            With gridEconomicResults
                .Item(y, 1) = eYears(y)
                .Item(y, 2) = eOVOL(y)
                .Item(y, 3) = eGVOL(y)
                .Item(y, 4) = eWVOL(y)
                .Item(y, 5) = eCO2VOL(y)
                .Item(y, 6) = eCO2VOLPUR(y)
                .Item(y, 7) = eORATE(y)
                .Item(y, 8) = eGRATE(y)
                .Item(y, 9) = eWRATE(y)
                .Item(y, 10) = eCO2RATE(y)
                .Item(y, 11) = eCO2RATEPUR(y)
                .Item(y, 12) = eOSOLD(y) 'Fill oil volumes
                .Item(y, 13) = eGSOLD(y) 'Fill gas volumes
                .Item(y, 14) = eOPRICE(y)
                .Item(y, 15) = eGPRICE(y)
                .Item(y, 16) = eOSALES(y)
                .Item(y, 17) = eGSALES(y)
                .Item(y, 18) = eTSALES(y)
                .Item(y, 19) = eROY(y)
                .Item(y, 20) = ENETSALES(y)
                .Item(y, 21) = eSEVT(y)
                .Item(y, 22) = eFOC(y)
                .Item(y, 23) = eVOC(y)
                .Item(y, 24) = eCO2PUR(y)
                .Item(y, 25) = eCO2PLT(y)
                .Item(y, 26) = eWWOC(y)
                .Item(y, 27) = ePWTC(y)
                .Item(y, 28) = eOVHD(y)
                .Item(y, 29) = eTOC(y)
                .Item(y, 30) = eNOI(y)
                .Item(y, 31) = eCNOI(y)
                .Item(y, 32) = eWC(y) 'working capital
                .Item(y, 33) = eTC(y)
                .Item(y, 34) = eIC(y) 'intangible capital
                .Item(y, 35) = eCCFBT(y)
                .Item(y, 36) = eSTIT(y)
                .Item(y, 37) = eIDEP(y)
                .Item(y, 38) = eNTI(y)
                .Item(y, 39) = eFIT(y)
                .Item(y, 40) = eAATCF(y)
                .Item(y, 41) = eCCFAT(y)

            End With

        Next y

    End Sub
#End Region

#Region "cboEconomics Event"

    ''' <summary>
    ''' Index 0 hides both economics tabs and index 1 shows them; any other index leaves them as
    ''' they are.
    ''' </summary>
    Private Sub cboEconomics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIECON.SelectedIndexChanged

        If cboIECON.SelectedIndex = 0 Then

            TabEconomicSetup.Visible = False
            TabEconomicResults.Visible = False

        ElseIf cboIECON.SelectedIndex = 1 Then

            TabEconomicSetup.Visible = True
            TabEconomicResults.Visible = True

        End If

    End Sub
#End Region

#Region "Debt Selection"
    ''' <summary>
    ''' The debt inputs are editable only when index 1 is selected; index 0 disables the group.
    ''' </summary>
    Private Sub cboDebt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIDEBT.SelectedIndexChanged
        If cboIDEBT.SelectedIndex = 0 Then
            grpDebt.Enabled = False
        ElseIf cboIDEBT.SelectedIndex = 1 Then
            grpDebt.Enabled = True
        End If
    End Sub
#End Region

#Region "Number of Wells Per Year Grid Fill"
    ''' <summary>
    ''' Clamps the year count into 0..50 and writes the clamped value back so the text box matches.
    ''' For example, "75" becomes 50 and "-3" becomes 0. It then resizes the pattern grid to
    ''' MYears+1 rows and passes the count to gridfill_gridPatternsPerYear.
    ''' </summary>
    Private Sub txtM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtM.Leave

        MYears = Val(txtM.Text)
        If MYears > 50 Then
            MYears = 50
            txtM.Text = MYears
        End If
        If MYears < 0 Then
            MYears = 0
            txtM.Text = MYears
        End If
        tblPatternPerYear.Rows.Count = MYears + 1

        gridfill_gridPatternsPerYear(MYears)

    End Sub
    ''' <summary>
    ''' Repeats the txtM_Leave steps for the LostFocus event, so any change to the clamp range or
    ''' the resize must be made in both handlers.
    ''' </summary>
    Private Sub txtM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtM.LostFocus

        MYears = Val(txtM.Text)
        If MYears > 50 Then
            MYears = 50
            txtM.Text = MYears
        End If
        If MYears < 0 Then
            MYears = 0
            txtM.Text = MYears
        End If
        tblPatternPerYear.Rows.Count = MYears + 1

        gridfill_gridPatternsPerYear(MYears)

    End Sub
#End Region

    ''' <summary>
    ''' Chart series are numbered from one, so the third list item requests series 3. Nothing is
    ''' plotted while there are no years.
    ''' </summary>
    Private Sub cboEcoChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEcoChart.SelectedIndexChanged
        If MYears > 0 Then
            Dim i As Integer = cboEcoChart.SelectedIndex + 1
            chartEconomics_AddXY(i)
        End If
    End Sub

#Region "toolstrip"

    ''' <summary>
    ''' Copies every cell, including the header row and fixed column 0, as tab-separated text. The
    ''' last column of each row ends with a newline instead of a tab. Passing True to SetDataObject
    ''' keeps the data on the clipboard after the application exits, and any exception is reported
    ''' in a message box.
    ''' </summary>
    Private Sub ctmnuCopyEconomics1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics1.Click
        Dim row As Integer
        Dim col As Integer
        Dim sCopy As String = ""

        Try

            For row = 0 To gridEconomicResults.Rows.Count - 1

                For col = 0 To gridEconomicResults.Cols.Count - 1
                    If col < gridEconomicResults.Cols.Count - 1 Then
                        sCopy &= (gridEconomicResults(row, col) & vbTab)
                    ElseIf col = gridEconomicResults.Cols.Count - 1 Then
                        sCopy &= (gridEconomicResults(row, col) & vbNewLine)
                    End If
                Next col

            Next row

            Clipboard.SetDataObject(sCopy, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Uses the same tab-separated export for the summary grid, so each line holds a title, a value
    ''' and a unit.
    ''' </summary>
    Private Sub ctmnuCopyEconomics2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics2.Click
        Dim row As Integer
        Dim col As Integer
        Dim sCopy As String = ""

        Try

            For row = 0 To gridEconomicSummary.Rows.Count - 1

                For col = 0 To gridEconomicSummary.Cols.Count - 1
                    If col < gridEconomicSummary.Cols.Count - 1 Then
                        sCopy &= (gridEconomicSummary(row, col) & vbTab)
                    ElseIf col = gridEconomicSummary.Cols.Count - 1 Then
                        sCopy &= (gridEconomicSummary(row, col) & vbNewLine)
                    End If
                Next col

            Next row

            Clipboard.SetDataObject(sCopy, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Copying and saving the chart are handed to the shared CopyChart and SaveChart routines.
    ''' </summary>
    Private Sub ctmnuCopyChartEconomics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartEconomics.Click
        CopyChart(chartEconomics)
    End Sub
    Private Sub ctmnuSaveChartEconomics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartEconomics.Click
        SaveChart(chartEconomics)
    End Sub

#End Region

End Class
