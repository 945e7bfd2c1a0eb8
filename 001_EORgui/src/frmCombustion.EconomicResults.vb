' Lays out, fills and exports the form's economic results, and loads an example case.
' gridFill_gridEconomicResults and gridFill_gridEconomicSummary copy form-level result arrays into
' two grids after resetting each grid's layout, so they must run after those arrays are computed
' and sized for the current MYears. MYears comes from txtM or from the example. It sets the row
' count of the results grid and the pattern-per-year table, and it gates charting. The copy menu
' items turn either grid into tab-separated text on the clipboard, and cboIECON shows or hides the
' economic tabs.
Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface




    ''' <summary>
    ''' Resets the results grid fully, captions included, then gives it one fixed header row plus
    ''' one row per year, and one fixed column plus 37 data columns. Caption c comes from
    ''' EconomicsTitles(c - 1), so that array needs at least 37 entries. For example, MYears = 30
    ''' gives 31 rows and 38 columns.
    ''' </summary>
    Public Sub Init_gridEconomicResults()

        With gridEconomicResults
            .Clear(C1.Win.C1FlexGrid.ClearFlags.All)
            ' The header row is three default rows tall, which leaves room for long captions.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 38
            .Cols.Fixed = 1
            .Rows.Count = MYears + 1
            Dim c As Integer
            For c = 1 To 37
                ' SET CAPTIONS FOR DYNAMIC GRID COLUMNS FROM THE ECONOMICS TITLES
                .Cols(c).Caption = EconomicsTitles(c - 1)
                .Cols(c).TextAlignFixed = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                .Cols(c).Format = "F2"
            Next
            ' Column 1 holds the year, so it replaces the two-decimal format set in the loop with
            ' a whole-number format.
            .Cols(1).Format = "F0"
        End With

    End Sub

    ''' <summary>
    ''' Writes eSummaryValues(1) through eSummaryValues(38) into column 2 of rows 1 to 38. Index 0
    ''' is never read, and the grid must already have at least 39 rows after
    ''' Init_gridEconomicSummary.
    ''' </summary>
    Private Sub gridFill_gridEconomicSummary()
        Dim r As Integer

        ' CLEAR GRID LAYOUT AND FORMATTING
        gridEconomicSummary.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)
        ' SET FORMAT FOR GRID COLUMNS
        Init_gridEconomicSummary()
        ' ADD DATA TO GRID
        For r = 1 To 38
            gridEconomicSummary(r, 2) = eSummaryValues(r)
        Next r
        ' RESIZE GRID COLUMNS
        gridEconomicSummary.AutoSizeCols(15)
    End Sub

    ''' <summary>
    ''' Every array read here is indexed from 1 to MYears, so each one must hold at least MYears + 1
    ''' elements. Row r shows year r, and column k matches caption k from Init_gridEconomicResults.
    ''' With MYears = 0 the loop does not run and only the header remains.
    ''' </summary>
    Private Sub gridFill_gridEconomicResults()
        Dim r As Integer

        ' CLEAR GRID LAYOUT AND FORMATTING
        gridEconomicResults.Clear(C1.Win.C1FlexGrid.ClearFlags.Content)


        ' SET FORMAT FOR GRID COLUMNS
        Init_gridEconomicResults()

        ' ADD DATA TO GRID
        For r = 1 To MYears
            gridEconomicResults(r, 1) = eYears(r)
            gridEconomicResults(r, 2) = eOVOL(r)
            gridEconomicResults(r, 3) = eGVOL(r)
            gridEconomicResults(r, 4) = eWVOL(r)
            gridEconomicResults(r, 5) = eAIRVOL(r)
            gridEconomicResults(r, 6) = eORATE(r)
            gridEconomicResults(r, 7) = eGRATE(r)
            gridEconomicResults(r, 8) = eWRATE(r)
            gridEconomicResults(r, 9) = eAIRRATE(r)
            gridEconomicResults(r, 10) = eOSOLD(r)
            gridEconomicResults(r, 11) = eOPRICE(r)
            gridEconomicResults(r, 12) = eOSALES(r)
            gridEconomicResults(r, 13) = eROY(r)
            gridEconomicResults(r, 14) = ENETSALES(r)
            gridEconomicResults(r, 15) = eSEVT(r)
            gridEconomicResults(r, 16) = eFOC(r)
            gridEconomicResults(r, 17) = eVOC(r)
            gridEconomicResults(r, 18) = eEDOPEX(r)
            gridEconomicResults(r, 19) = eCMLBR(r)
            gridEconomicResults(r, 20) = eTINC(r)
            gridEconomicResults(r, 21) = eWWOC(r)
            gridEconomicResults(r, 22) = ePWTC(r)
            gridEconomicResults(r, 23) = ePWDC(r)
            gridEconomicResults(r, 24) = eOVHD(r)
            gridEconomicResults(r, 25) = eTOC(r)
            gridEconomicResults(r, 26) = eNOI(r)
            gridEconomicResults(r, 27) = eCNOI(r)
            gridEconomicResults(r, 28) = eWC(r)
            gridEconomicResults(r, 29) = eTC(r)
            gridEconomicResults(r, 30) = eIC(r)
            gridEconomicResults(r, 31) = eCCFBT(r)
            gridEconomicResults(r, 32) = eSTIT(r)
            gridEconomicResults(r, 33) = eIDEP(r)
            gridEconomicResults(r, 34) = eNTI(r)
            gridEconomicResults(r, 35) = eFIT(r)
            gridEconomicResults(r, 36) = eAATCF(r)
            gridEconomicResults(r, 37) = eCCFAT(r)
        Next r

    End Sub

    Private Sub cboEconomics_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboIECON.SelectedIndexChanged
        ' Index 0 hides both economic tabs and index 1 shows them. Any other index leaves their
        ' visibility unchanged.
        If cboIECON.SelectedIndex = 0 Then
            TabEconomicSetup.Visible = False
            TabEconomicResults.Visible = False
        ElseIf cboIECON.SelectedIndex = 1 Then
            TabEconomicSetup.Visible = True
            TabEconomicResults.Visible = True
        End If

    End Sub

    Private Sub txtM_Leave(sender As System.Object, e As System.EventArgs) Handles txtM.Leave
        ' Val reads empty or non-numeric text as 0, and CInt rounds fractions to the nearest even
        ' number, so "12.5" gives 12. Values above 50 are capped at 50 and written back to the
        ' box, so the grids never get more than 51 rows.
        MYears = CInt(Val(txtM.Text))
        If MYears > 50 Then
            MYears = 50
            txtM.Text = CStr(MYears)
        End If
        If MYears < 0 Then
            MYears = 0
            txtM.Text = CStr(MYears)
        End If
        ' Row 0 is the header, so the table gets one row per year plus one.
        tblPatternPerYear.Rows.Count = MYears + 1
        gridfill_gridPatternsPerYear(MYears)
    End Sub

    ''' <summary>
    ''' Repeats the clamping and table rebuild of txtM_Leave. For example, "-5" becomes 0 and "80"
    ''' becomes 50, both written back to the box. Leaving the box can raise both events, and each
    ''' one rebuilds the table.
    ''' </summary>
    Private Sub txtM_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtM.LostFocus
        MYears = CInt(Val(txtM.Text))
        If MYears > 50 Then
            MYears = 50
            txtM.Text = CStr(MYears)
        End If
        If MYears < 0 Then
            MYears = 0
            txtM.Text = CStr(MYears)
        End If
        tblPatternPerYear.Rows.Count = MYears + 1
        gridfill_gridPatternsPerYear(MYears)
    End Sub

    Private Sub cboEcoChart_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEcoChart.SelectedIndexChanged
        ' ADD AND FORMAT CHART
        Dim i As Integer
        ' Nothing is drawn while MYears is 0, because there are no yearly values to plot.
        If MYears > 0 Then
            ' Chart series are numbered from 1, so the list index is shifted by one. The third
            ' entry (index 2) draws series 3.
            i = cboEcoChart.SelectedIndex + 1
            chartEconomics_AddXY(i)
        End If
    End Sub

    ''' <summary>
    ''' Builds tab-separated text with a CRLF after each row. It includes header row 0 and fixed
    ''' column 0, so it pastes into a spreadsheet as a table with captions, and empty cells become
    ''' empty fields. Any exception, such as a clipboard held by another program, is shown in a
    ''' message box instead of propagating.
    ''' </summary>
    Private Sub ctmnuCopyEconomics1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics1.Click
        ' COPY CONTENTS OF THE RESULTS GRID TO THE CLIPBOARD
        Dim iRow As Integer
        Dim iCol As Integer
        Dim sBuffer As String = ""
        Try
            ' LOOP THROUGH ROWS AND COLUMNS COPY CELL CONTENTS
            For iRow = 0 To gridEconomicResults.Rows.Count - 1
                ' LOOP THROUGH COLUMNS
                For iCol = 0 To gridEconomicResults.Cols.Count - 1
                    If iCol < gridEconomicResults.Cols.Count - 1 Then
                        sBuffer &= gridEconomicResults(iRow, iCol) & vbTab
                    ElseIf iCol = gridEconomicResults.Cols.Count - 1 Then
                        sBuffer &= gridEconomicResults(iRow, iCol) & vbCrLf
                    End If
                Next
            Next
            ' ADD TEXT TO CLIPBOARD
            Clipboard.SetDataObject(sBuffer, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            ' ERROR HANDLER. DISPLAY WARNING MESSAGE
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Does the same tab-separated export as ctmnuCopyEconomics1_Click, applied to the summary
    ''' grid, header row and label column included.
    ''' </summary>
    Private Sub ctmnuCopyEconomics2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics2.Click
        ' COPY CONTENTS OF THE SUMMARY GRID TO THE CLIPBOARD
        Dim iRow As Integer
        Dim iCol As Integer
        Dim sBuffer As String = ""
        Try
            ' LOOP THROUGH ROWS AND COLUMNS COPY CELL CONTENTS
            For iRow = 0 To gridEconomicSummary.Rows.Count - 1
                ' LOOP THROUGH COLUMNS
                For iCol = 0 To gridEconomicSummary.Cols.Count - 1
                    If iCol < gridEconomicSummary.Cols.Count - 1 Then
                        sBuffer &= gridEconomicSummary(iRow, iCol) & vbTab
                    ElseIf iCol = gridEconomicSummary.Cols.Count - 1 Then
                        sBuffer &= gridEconomicSummary(iRow, iCol) & vbCrLf
                    End If
                Next
            Next
            ' ADD TEXT TO CLIPBOARD
            Clipboard.SetDataObject(sBuffer, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information, APP_NAME)
        Catch ex As Exception
            ' ERROR HANDLER. DISPLAY WARNING MESSAGE
            MsgBox(ex.Message, MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
    End Sub

    Private Sub ctmnuCopyChartEconomics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartEconomics.Click
        CopyChart(chartEconomics)
    End Sub

    Private Sub ctmnuSaveChartEconomics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartEconomics.Click
        SaveChart(chartEconomics)
    End Sub

    ''' <summary>
    ''' Loads the example case into both the fields and their text boxes. The zero SGI, ARIN and
    ''' SWEEP leave their boxes empty, so Calculate takes their defaults as on a new form. DTIM,
    ''' TNET, SOI and SWI are written unconditionally.
    ''' </summary>
    Private Sub btnExample_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExample.Click
        Dim i As Integer
        TITLE = "US DOE Example - BASE CASE MODEL"
        If TITLE <> ("") Then txtTitle.Text = TITLE
        IECON = 1
        ' Changing the index raises cboIECON's SelectedIndexChanged, which shows the economic
        ' setup and results tabs.
        cboIECON.SelectedIndex = IECON
        DEPTH = 3000.0#
        If DEPTH <> 0 Then txtDEPTH.Text = CStr(DEPTH)
        PFORM = 500.0#
        If PFORM <> 0 Then txtPFORM.Text = CStr(PFORM)
        TFORM = 138.0#
        If TFORM <> 0 Then txtTFORM.Text = CStr(TFORM)
        TNET = 150.0#
        txtTNET.Text = CStr(TNET)
        PERM = 500.0#
        If PERM <> 0 Then txtPERM.Text = CStr(PERM)
        POROS = 0.25
        If POROS <> 0 Then txtPOROS.Text = CStr(POROS)
        SOI = 0.5
        txtSOI.Text = CStr(SOI)
        SGI = 0.0#
        txtSGI.Text = If(SGI <> 0, CStr(SGI), "")
        SWI = 0.5
        txtSWI.Text = CStr(SWI)
        API = 25.0#
        If API <> 0 Then txtAPI.Text = CStr(API)
        BOI = 1.1
        If BOI <> 0 Then txtBOI.Text = CStr(BOI)
        AreaUnits = 0
        cboArea.SelectedIndex = AreaUnits
        AREAINP = 600.0#
        If AREAINP <> 0 Then txtArea.Text = CStr(AREAINP)
        WELLSP = 80.0#
        If WELLSP <> 0 Then txtWELLSP.Text = CStr(WELLSP)
        ARIN = 0.0#
        txtARIN.Text = If(ARIN <> 0, CStr(ARIN), "")
        ' FWA is negative, not zero, so its box is still filled.
        FWA = -1.0#
        If FWA <> 0 Then txtFWA.Text = CStr(FWA)
        SWEEP = 0.0#
        txtSWEEP.Text = If(SWEEP <> 0, CStr(SWEEP), "")
        BRNMX = 1.0#
        If BRNMX <> 0 Then txtBRNMX.Text = CStr(BRNMX)
        ' ParseExact with the invariant culture reads the string as day/month/year, whatever the
        ' user's regional settings are.
        StartDate = Date.ParseExact("01/01/2008", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        dtSStartDate.Value = StartDate
        ' Index 2 selects the third entry of lstFrequency, because list indices start at 0.
        CalcFrequency = 2
        lstFrequency.SelectedIndex = CalcFrequency
        MYears = 30
        ' Setting Text here does not raise txtM's Leave or LostFocus, so the pattern table is
        ' refreshed explicitly at the end of this method.
        txtM.Text = CStr(MYears)
        IDISC = 1
        cboIDISC.SelectedIndex = IDISC
        IPLIF = 0
        cboIPLIF.SelectedIndex = IPLIF
        CCOST = 1000.0#
        txtCCOST.Text = CStr(CCOST)
        GTRT = 50.0#
        txtGTRT.Text = CStr(GTRT)
        WTRT = 75.0#
        If WTRT <> 0 Then txtWTRT.Text = CStr(WTRT)
        CTACR = 26500.0#
        If CTACR <> 0 Then txtCTACR.Text = CStr(CTACR)
        DCE = 100.0#
        txtDCE.Text = CStr(DCE)
        PLANT = 500.0#
        txtPLANT.Text = CStr(PLANT)
        WOCOST = 5.861
        txtWOCOST.Text = CStr(WOCOST)
        WTCOST = 0.125
        txtWTCOST.Text = CStr(WTCOST)
        WDCOST = 0.1
        txtWDCOST.Text = CStr(WDCOST)
        COSTML = 0.03
        txtCOSTML.Text = CStr(COSTML)
        COSTTI = 0.04
        txtCOSTTI.Text = CStr(COSTTI)
        UNCO = 0.001
        txtUNCO.Text = CStr(UNCO)
        XDR = 0.1
        txtXDR.Text = CStr(XDR)
        XROY = 0.125
        txtXROY.Text = CStr(XROY)
        XSEV = 0.08
        txtXSEV.Text = CStr(XSEV)
        XFIT = 0.46
        txtXFIT.Text = CStr(XFIT)
        DTIM = 0.0#
        txtDTIM.Text = CStr(DTIM)
        POM = 85.0#
        txtPOM.Text = CStr(POM)
        POL = 70.0#
        txtPOL.Text = CStr(POL)
        POH = 110.0#
        txtPOH.Text = CStr(POH)
        EDPM = 0.7
        txtEDPM.Text = CStr(EDPM)
        FOCM = 20.0#
        txtFOCM.Text = CStr(FOCM)
        OPCM = 3.0#
        txtOPCM.Text = CStr(OPCM)

        ' Pattern slots 1 to 10 each get 4.0. Slot 0 is not touched.
        For i = 1 To 10
            PATI(i) = 4.0#
        Next i
        ' Rebuilds the pattern-per-year display for the 30 example years now that MYears and PATI
        ' are both set.
        gridfill_gridPatternsPerYear(MYears)
    End Sub

End Class
