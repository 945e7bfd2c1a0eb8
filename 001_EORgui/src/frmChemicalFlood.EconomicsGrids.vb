' Lays out and fills the economics grids of the chemical flood form, handles the economics
' controls, and copies grids and chart to the clipboard. The summary grid has a title, a value and
' a unit per row. The yearly results grid has one row per year. Both fill methods call their Init
' routine first, so the layout is rebuilt before values are written. The shared year count MYears
' sets the results row count, the per-year pattern table size and whether the chart can be drawn;
' it is kept between 0 and 50 when entered.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    '******************Economic Module Variables*********************

    '******************End Ecnomic Module Variables*********************************

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Builds the fixed 39-row, 4-column layout: row 0 is the header, column 0 is fixed, and rows 1
    ''' to 38 get a title in column 1 and a unit in column 3. Column 2 stays empty for the values
    ''' written later.
    ''' </summary>
    Sub Init_gridEconomicSummary()
        With Me.gridEconomicSummary
            .Clear(ClearFlags.All)
            .Cols.Count = 4
            .Cols.Fixed = 1
            .Rows.Count = 39
            Dim c As Integer
            For c = 1 To 38
                ' The title and unit arrays are zero-based, so grid row 1 takes element 0.
                Me.gridEconomicSummary(c, 1) = EcoSummaryTitles(c - 1)
                Me.gridEconomicSummary(c, 3) = EcoSummaryUnits(c - 1)
            Next
            .Cols(2).Format = "F3"
            .AutoSizeCols(15)
        End With
    End Sub

    ''' <summary>
    ''' Sizes the results grid to one data column per caption (1 to 41) and one row per year plus
    ''' the header row. When MYears is 0, only the header remains.
    ''' </summary>
    Sub Init_gridEconomicResults()
        With Me.gridEconomicResults
            .Clear(ClearFlags.All)
            ' Makes the header three default rows tall to give the 41 captions more room.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 42
            .Cols.Fixed = 1
            .Rows.Count = MYears + 1

            Dim c As Integer
            For c = 1 To 41
                .Cols(c).Caption = EconomicsTitles(c - 1)
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(c).Format = "F2"
            Next
            ' Column 1 holds the year number, so this whole-number format replaces the F2 set in
            ' the loop.
            .Cols(1).Format = "F0"
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the summary layout, then writes the 38 values into column 2 and resizes the columns
    ''' to fit them.
    ''' </summary>
    Private Sub gridFill_gridEconomicSummary()
        Me.gridEconomicSummary.Clear(ClearFlags.Content)
        Init_gridEconomicSummary()
        Dim i As Integer
        For i = 1 To 38
            ' eSummaryValues is read from index 1 while the titles are read from 0, so value i
            ' lands on the row of title i-1.
            Me.gridEconomicSummary(i, 2) = eSummaryValues(i)
        Next
        Me.gridEconomicSummary.AutoSizeCols(15)
    End Sub

    ''' <summary>
    ''' Writes one row per year from the year-indexed arrays, starting at index 1. The column order
    ''' must match the caption order set from EconomicsTitles in Init_gridEconomicResults.
    ''' </summary>
    Private Sub gridFill_gridEconomicResults()
        Me.gridEconomicResults.Clear(ClearFlags.Content)
        Init_gridEconomicResults()
        Dim i As Integer
        For i = 1 To MYears
            Me.gridEconomicResults(i, 1) = eYears(i)
            Me.gridEconomicResults(i, 2) = eOVOL(i)
            Me.gridEconomicResults(i, 3) = eGVOL(i)
            Me.gridEconomicResults(i, 4) = eWVOL(i)
            Me.gridEconomicResults(i, 5) = eSURFVOL(i)
            Me.gridEconomicResults(i, 6) = ePOLYVOL(i)
            Me.gridEconomicResults(i, 7) = eORATE(i)
            Me.gridEconomicResults(i, 8) = eGRATE(i)
            Me.gridEconomicResults(i, 9) = eWRATE(i)
            Me.gridEconomicResults(i, 10) = eSURFRATE(i)
            Me.gridEconomicResults(i, 11) = ePOLYRATE(i)
            Me.gridEconomicResults(i, 12) = eOSOLD(i)
            Me.gridEconomicResults(i, 13) = eGSOLD(i)
            Me.gridEconomicResults(i, 14) = eOPRICE(i)
            Me.gridEconomicResults(i, 15) = eGPRICE(i)
            Me.gridEconomicResults(i, 16) = eOSALES(i)
            Me.gridEconomicResults(i, 17) = eGSALES(i)
            Me.gridEconomicResults(i, 18) = eTSALES(i)
            Me.gridEconomicResults(i, 19) = eROY(i)
            Me.gridEconomicResults(i, 20) = ENETSALES(i)
            Me.gridEconomicResults(i, 21) = eSEVT(i)
            Me.gridEconomicResults(i, 22) = eFOC(i)
            Me.gridEconomicResults(i, 23) = eVOC(i)
            Me.gridEconomicResults(i, 24) = eCHEMPUR(i)
            Me.gridEconomicResults(i, 25) = eCHEMHC(i)
            Me.gridEconomicResults(i, 26) = eWWOC(i)
            Me.gridEconomicResults(i, 27) = ePWTC(i)
            Me.gridEconomicResults(i, 28) = eOVHD(i)
            Me.gridEconomicResults(i, 29) = eTOC(i)
            Me.gridEconomicResults(i, 30) = eNOI(i)
            Me.gridEconomicResults(i, 31) = eCNOI(i)
            Me.gridEconomicResults(i, 32) = eWC(i)
            Me.gridEconomicResults(i, 33) = eTC(i)
            Me.gridEconomicResults(i, 34) = eIC(i)
            Me.gridEconomicResults(i, 35) = eCCFBT(i)
            Me.gridEconomicResults(i, 36) = eSTIT(i)
            Me.gridEconomicResults(i, 37) = eIDEP(i)
            Me.gridEconomicResults(i, 38) = eNTI(i)
            Me.gridEconomicResults(i, 39) = eFIT(i)
            Me.gridEconomicResults(i, 40) = eAATCF(i)
            Me.gridEconomicResults(i, 41) = eCCFAT(i)
        Next
    End Sub

    ''' <summary>
    ''' Index 0 hides both economics tabs and index 1 shows them; any other index leaves them as
    ''' they are.
    ''' </summary>
    Private Sub cboEconomics_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboIECON.SelectedIndexChanged
        If Me.cboIECON.SelectedIndex = 0 Then
            Me.TabEconomicSetup.Visible = False
            Me.TabEconomicResults.Visible = False
        ElseIf Me.cboIECON.SelectedIndex = 1 Then
            Me.TabEconomicSetup.Visible = True
            Me.TabEconomicResults.Visible = True
        End If

    End Sub

    Private Sub txtM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtM.Leave
        ' Val reads empty or non-numeric text as 0, so the table is left with its header row.
        MYears = Val(Me.txtM.Text)
        ' Clamps the year count to 0..50 and writes the clamped value back to the box. For
        ' example, "75" becomes 50, so the pattern table gets 51 rows.
        If MYears > 50 Then
            MYears = 50
            Me.txtM.Text = MYears
        End If
        If MYears < 0 Then
            MYears = 0
            Me.txtM.Text = MYears
        End If
        Me.tblPatternPerYear.Rows.Count = MYears + 1
        Call gridfill_gridPatternsPerYear(MYears)
    End Sub

    ''' <summary>
    ''' Repeats the clamping and table refill of txtM_Leave, so either focus event leaves MYears and
    ''' the pattern table in the same state.
    ''' </summary>
    Private Sub txtM_LostFocus(sender As Object, e As System.EventArgs) Handles txtM.LostFocus
        MYears = Val(Me.txtM.Text)
        If MYears > 50 Then
            MYears = 50
            Me.txtM.Text = MYears
        End If
        If MYears < 0 Then
            MYears = 0
            Me.txtM.Text = MYears
        End If
        Me.tblPatternPerYear.Rows.Count = MYears + 1
        Call gridfill_gridPatternsPerYear(MYears)
    End Sub

    Private Sub cboEcoChart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEcoChart.SelectedIndexChanged

        Dim i As Integer
        'Called when user changes the Y-axis variable selection

        If MYears <= 0 Then Exit Sub

        ' The combo index is zero-based while chartEconomics_AddXY takes a 1-based variable
        ' number, so the first item passes 1.
        i = Me.cboEcoChart.SelectedIndex + 1

        Call chartEconomics_AddXY(i)

    End Sub

    ''' <summary>
    ''' Includes header row 0 and fixed column 0. Each row's cells are joined with tabs, and CR+LF
    ''' ends each row; with 42 columns a line has 41 tabs. Any exception is reported in a message
    ''' box and nothing is placed on the clipboard.
    ''' </summary>
    Private Sub ctmnuCopyEconomics1_Click(sender As Object, e As EventArgs) Handles ctmnuCopyEconomics1.Click    'Copy the contents of the EconomicResults grid to the clipboard
        Dim i As Integer
        Dim j As Integer
        Dim myCopiedText As String = ""

        Try
            For i = 0 To Me.gridEconomicResults.Rows.Count - 1
                For j = 0 To Me.gridEconomicResults.Cols.Count - 1
                    If j < Me.gridEconomicResults.Cols.Count - 1 Then
                        myCopiedText = myCopiedText & Me.gridEconomicResults(i, j) & Chr(9)
                    ElseIf j = Me.gridEconomicResults.Cols.Count - 1 Then
                        myCopiedText = myCopiedText & Me.gridEconomicResults(i, j) & Chr(13) + Chr(10)
                    End If
                Next
            Next
            ' Passing True keeps the text on the clipboard after the application exits.
            Clipboard.SetDataObject(myCopiedText, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-separated export for the summary grid: 39 lines of four cells, three tabs each,
    ''' ending in CR+LF.
    ''' </summary>
    Private Sub ctmnuCopyEconomics2_Click(sender As Object, e As EventArgs) Handles ctmnuCopyEconomics2.Click
        Dim i As Integer
        Dim j As Integer
        Dim myCopiedText As String = ""

        Try
            For i = 0 To Me.gridEconomicSummary.Rows.Count - 1
                For j = 0 To Me.gridEconomicSummary.Cols.Count - 1
                    If j < Me.gridEconomicSummary.Cols.Count - 1 Then
                        myCopiedText = myCopiedText & Me.gridEconomicSummary(i, j) & Chr(9)
                    ElseIf j = Me.gridEconomicSummary.Cols.Count - 1 Then
                        myCopiedText = myCopiedText & Me.gridEconomicSummary(i, j) & Chr(13) + Chr(10)
                    End If
                Next
            Next
            Clipboard.SetDataObject(myCopiedText, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the economics chart to the shared CopyChart routine.
    ''' </summary>
    Private Sub ctmnuCopyChartEconomics_Click(sender As Object, e As EventArgs) Handles ctmnuCopyChartEconomics.Click
        CopyChart(Me.chartEconomics)
    End Sub

    ''' <summary>
    ''' Hands the economics chart to the shared SaveChart routine.
    ''' </summary>
    Private Sub ctmnuSaveChartEconomics_Click(sender As Object, e As EventArgs) Handles ctmnuSaveChartEconomics.Click
        SaveChart(Me.chartEconomics)
    End Sub

End Class
