' Shows and manages the economics part of the polymer form. It builds a yearly results grid from
' per-year arrays and fills a summary grid from summary values. It also shows or hides the
' economics tabs, limits the year count, copies the grids to the clipboard and loads a complete
' example case. MYears is the shared state: the year-count box and the example set it, and the
' grid fill, pattern grid and chart handler read it. The results grid must be sized by
' Init_gridEconomicResults before rows 1 to MYears are written, so the fill routine calls it
' first.
Imports C1.Win.C1FlexGrid
Imports System.Globalization

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clear(All) removes content and formatting, then the grid is rebuilt as 40 columns with
    ''' column 0 fixed. Data columns 1 to 39 take captions EconomicsTitles(0) to (38). Rows are
    ''' MYears plus one header row: for example, 15 years gives 16 rows.
    ''' </summary>
    Public Sub Init_gridEconomicResults()
        Dim t As Integer
        With gridEconomicResults
            .Clear(ClearFlags.All)
            ' The header row is three rows tall so the long column titles fit.
            .Rows(0).Height = 3 * .Rows.DefaultSize
            .Cols.Count = 40
            .Cols.Fixed = 1
            .Rows.Count = MYears + 1
            For t = 1 To 39
                .Cols(t).Caption = EconomicsTitles(t - 1)
                .Cols(t).TextAlignFixed = TextAlignEnum.CenterCenter
                .Cols(t).Format = "N2"
            Next
            ' Column 1 holds the year, so it uses a whole-number format instead of N2. A year
            ' therefore shows without a thousands separator or decimals.
            .Cols(1).Format = "F0"
        End With
    End Sub
    ''' <summary>
    ''' Clears only cell content and reinitialises the summary grid. It then writes
    ''' eSummaryValues(1) to (38) into column 2 of rows 1 to 38, so each value's row matches its
    ''' index.
    ''' </summary>
    Private Sub gridFill_gridEconomicSummary()
        Dim j As Integer
        Call gridEconomicSummary.Clear(ClearFlags.Content)
        Call Init_gridEconomicSummary()
        For j = 1 To 38
            gridEconomicSummary(j, 2) = eSummaryValues(j)
        Next j
        gridEconomicSummary.AutoSizeCols(15)
    End Sub
    ''' <summary>
    ''' Copies each per-year array into row t, one array per column. The column order must stay in
    ''' step with EconomicsTitles, because Init_gridEconomicResults labels column t with
    ''' EconomicsTitles(t - 1).
    ''' </summary>
    Private Sub gridFill_gridEconomicResults()
        Dim t As Integer

        With gridEconomicResults
            .Clear(ClearFlags.Content)

            ' Init runs after the content clear and resets the row count to MYears + 1, so every
            ' row written below exists.
            Call Init_gridEconomicResults()
            ' With MYears at 0 the loop is skipped and only the header row remains.
            For t = 1 To MYears
                .Item(t, 1) = eYears(t)
                .Item(t, 2) = eOVOL(t)
                .Item(t, 3) = eGVOL(t)
                .Item(t, 4) = eWVOL(t)
                .Item(t, 5) = ePOLYVOL(t)
                .Item(t, 6) = eORATE(t)
                .Item(t, 7) = eGRATE(t)
                .Item(t, 8) = eWRATE(t)
                .Item(t, 9) = ePOLYRATE(t)
                .Item(t, 10) = eOSOLD(t)
                .Item(t, 11) = eGSOLD(t)
                .Item(t, 12) = eOPRICE(t)
                .Item(t, 13) = eGPRICE(t)
                .Item(t, 14) = eOSALES(t)
                .Item(t, 15) = eGSALES(t)
                .Item(t, 16) = eTSALES(t)
                .Item(t, 17) = eROY(t)
                .Item(t, 18) = ENETSALES(t)
                .Item(t, 19) = eSEVT(t)
                .Item(t, 20) = eFOC(t)
                .Item(t, 21) = eVOC(t)
                .Item(t, 22) = ePOLYPUR(t)
                .Item(t, 23) = ePOLYHC(t)
                .Item(t, 24) = eWWOC(t)
                .Item(t, 25) = ePWTC(t)
                .Item(t, 26) = eOVHD(t)
                .Item(t, 27) = eTOC(t)
                .Item(t, 28) = eNOI(t)
                .Item(t, 29) = eCNOI(t)
                .Item(t, 30) = eWC(t)
                .Item(t, 31) = eTC(t)
                .Item(t, 32) = eIC(t)
                .Item(t, 33) = eCCFBT(t)
                .Item(t, 34) = eSTIT(t)
                .Item(t, 35) = eIDEP(t)
                .Item(t, 36) = eNTI(t)
                .Item(t, 37) = eFIT(t)
                .Item(t, 38) = eAATCF(t)
                .Item(t, 39) = eCCFAT(t)

            Next
        End With


    End Sub
    ''' <summary>
    ''' Index 0 hides both economics tabs and index 1 shows both; any other index leaves their
    ''' visibility as it was.
    ''' </summary>
    Private Sub cboEconomics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboIECON.SelectedIndexChanged
#Region "Show economics"
        If (cboIECON.SelectedIndex = 0) Then
            TabEconomicSetup.Visible = False
            TabEconomicResults.Visible = False
        ElseIf (cboIECON.SelectedIndex = 1) Then
            TabEconomicSetup.Visible = True
            TabEconomicResults.Visible = True
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Leave and LostFocus both run this same code, so the pattern grid is rebuilt each time.
    ''' Val reads empty or non-numeric text as 0. CInt rounds half to even, so 2.5 gives 2
    ''' and 3.5 gives 4.
    ''' </summary>
    Private Sub txtM_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtM.Leave
#Region "CallgridEconomicSetupTable"
        MYears = CInt(Val(txtM.Text))
        ' The count is held to 0 to 50, and the text box is rewritten so it shows the capped
        ' value.
        If MYears > 50 Then
            MYears = 50
            txtM.Text = MYears
        End If
        If MYears < 0 Then
            MYears = 0
            txtM.Text = MYears
        End If

        ' Row 0 is the header, so the pattern table gets one row per year.
        tblPatternPerYear.Rows.Count = MYears + 1
        gridfill_gridPatternsPerYear(MYears)
#End Region
    End Sub

    ''' <summary>
    ''' Same steps as txtM_Leave. Any change to the clamping or the grid update must be made in both
    ''' handlers.
    ''' </summary>
    Private Sub txtM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtM.LostFocus
#Region "CallgridEconomicSetupTable"
        ' For example, "75" becomes 50 and "-3" becomes 0, and in each case the box is rewritten
        ' to show the clamped value.
        MYears = CInt(Val(txtM.Text))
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
#End Region
    End Sub

    '========================================================================================= pressEconomics

    Private Sub cboEcoChart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEcoChart.SelectedIndexChanged
#Region "Charts"
        Dim yindex As Integer       ' index of variable to plot
        ' No chart is drawn when there are no years. The combo index is 0-based, so the first
        ' entry plots variable 1.
        If MYears > 0 Then
            yindex = cboEcoChart.SelectedIndex + 1
            chartEconomics_AddXY(yindex)
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Builds tab-separated text row by row, including header row 0 and fixed column 0. Each cell
    ''' is followed by a tab, except the last cell of a row, which ends with a newline. Passing True
    ''' to SetDataObject keeps the text on the clipboard after the application exits. Any error is
    ''' shown in a message box instead of being raised.
    ''' </summary>
    Private Sub ctmnuCopyEconomics1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics1.Click
#Region "Copy table to clipboard"
        Dim A As String = ""
        Dim i As Integer
        Dim j As Integer
        Try
            For i = 0 To gridEconomicResults.Rows.Count - 1

                For j = 0 To gridEconomicResults.Cols.Count - 1

                    If (j < gridEconomicResults.Cols.Count - 1) Then
                        A = A & gridEconomicResults.Item(i, j) & vbTab
                    ElseIf j = gridEconomicResults.Cols.Count - 1 Then
                        A = A & gridEconomicResults.Item(i, j) & vbNewLine
                    End If
                Next
            Next i
            Clipboard.SetDataObject(A, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
#End Region
    End Sub

    ''' <summary>
    ''' Same tab-and-newline export as the results grid, applied to the summary grid.
    ''' </summary>
    Private Sub ctmnuCopyEconomics2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyEconomics2.Click
#Region "Copy table to clipboard"
        Dim A As String = ""
        Dim i As Integer
        Dim j As Integer
        Try
            For i = 0 To gridEconomicSummary.Rows.Count - 1

                For j = 0 To gridEconomicSummary.Cols.Count - 1

                    If (j < gridEconomicSummary.Cols.Count - 1) Then
                        A = A & gridEconomicSummary.Item(i, j) & vbTab
                    ElseIf j = gridEconomicSummary.Cols.Count - 1 Then
                        A = A & gridEconomicSummary.Item(i, j) & vbNewLine
                    End If
                Next
            Next i
            Clipboard.SetDataObject(A, True)
            MsgBox("Table data copied to clipboard successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, APP_NAME)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, APP_NAME)
        Finally
        End Try
#End Region
    End Sub
    ''' <summary>
    ''' Hands the economics chart to the shared copy helper.
    ''' </summary>
    Private Sub ctmnuCopyChartEconomics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartEconomics.Click
        Call CopyChart(chartEconomics)
    End Sub

    ''' <summary>
    ''' Hands the economics chart to the shared save helper.
    ''' </summary>
    Private Sub ctmnuSaveChartEconomics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartEconomics.Click
        Call SaveChart(chartEconomics)
    End Sub


    ''' <summary>
    ''' Loads a fixed example case. Each module-level value is assigned first and then mirrored into
    ''' its control, so the stored values and the form agree. The nonzero or positive checks leave a
    ''' text box untouched when a value is zero. Every value shown here except CP, QRES and the zero
    ''' costs passes that check.
    ''' </summary>
    Private Sub btnExample_Click(sender As Object, e As EventArgs) Handles btnExample.Click
        TITLE = "DOE Polymer Example"
        txtTitle.Text = TITLE

        IOPT = 2
        cboIOPT.SelectedIndex = IOPT
        IOUT = 10
        ' IOUT is 10, so the output combo is set to index 1; only 0 maps to index 0.
        If IOUT = 0 Then
            cboIOUT.SelectedIndex = 0
        Else
            cboIOUT.SelectedIndex = 1
        End If
        IAROPT = 2
        cboIAROPT.SelectedIndex = IAROPT
        ILIT = 0
        cboILIT.SelectedIndex = ILIT

        IECON = 1
        ' Setting the index raises SelectedIndexChanged when the index changes, and index 1 makes
        ' both economics tabs visible.
        cboIECON.SelectedIndex = IECON

        BO = 1.104
        If BO <> 0 Then txtBO.Text = BO
        BW = 1.008
        If BW <> 0 Then txtBW.Text = BW
        VISO = 5
        If VISO <> 0 Then txtVISO.Text = VISO
        VISW = 0.6
        If VISW <> 0 Then txtVISW.Text = VISW
        API = 25
        If API <> 0 Then txtAPI.Text = API
        TEMP = 125
        If TEMP <> 0 Then txtTEMP.Text = TEMP
        GOR = 175
        If GOR <> 0 Then txtGOR.Text = GOR
        SGG = 0.7
        If SGG <> 0 Then txtSSG.Text = SGG
        PFORM = 1000
        If PFORM <> 0 Then txtPFORM.Text = PFORM

        LYROPT = 2
        ' LYROPT counts from 1 while the combo counts from 0, so option 2 selects index 1. NLAYER
        ' 10 below likewise selects index 9.
        cboLayerCalc.SelectedIndex = LYROPT - 1
        VDP = 0.6
        If (VDP > 0#) Then txtVDP.Text = VDP
        NLAYER = 10
        cboLayers.SelectedIndex = NLAYER - 1
        ' The layer arrays are replaced outright with 11 entries each. Only index 1 has nonzero
        ' values.
        PAYL = {0, 50, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        PHIL = {0, 0.3, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        PERML = {0, 200, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        SWIL = {0, 0.5, 0, 0, 0, 0, 0, 0, 0, 0, 0}
        ' The layer grid is filled from the arrays just assigned, so this call must follow them.
        Call GridFill_gridLayers()

        CONCP = 900
        If (CONCP > 0#) Then txtCONCP.Text = CONCP
        VISP = 10.9
        If (VISP > 0#) Then txtVISP.Text = VISP
        RF = 12
        If (RF > 0#) Then txtRF.Text = RF
        DSPAF = 100
        If (DSPAF > 0#) Then txtDSPAF.Text = DSPAF
        RRF = 1.101
        If (RRF > 0#) Then txtRRF.Text = RRF
        VPMB = 0.3
        If (VPMB > 0#) Then txtVPMB.Text = VPMB
        VIMAX = 3
        If (VIMAX > 0#) Then txtVIMAX.Text = VIMAX
        XKPL = 4
        If (XKPL > 0#) Then txtXKPL.Text = XKPL
        XNPL = 0.6
        If (XNPL > 0#) Then txtXNPL.Text = XNPL
        SWC = 0.3
        If SWC <> 0 Then txtSWC.Text = SWC
        SORW = 0.25
        If SORW <> 0 Then txtSORW.Text = SORW
        XKROE = 0.8
        If XKROE <> 0 Then txtXKROE.Text = XKROE
        XKRWE = 0.2
        If XKRWE <> 0 Then txtXKRWE.Text = XKRWE
        XNO = 2
        If XNO <> 0 Then txtXNO.Text = XNO
        XNW = 2
        If XNW <> 0 Then txtXNW.Text = XNW

        DEPTH = 2500
        If DEPTH <> 0 Then txtDEPTH.Text = DEPTH
        AreaUnits = 0
        cboArea.SelectedIndex = AreaUnits
        AREA = 20
        If AREA <> 0 Then txtArea.Text = AREA
        RW = 0.5
        If RW <> 0 Then txtRW.Text = RW
        ' Both values are zero, so the CP and QRES boxes are left empty.
        CP = 0#
        txtCP.Text = If(CP <> 0, CStr(CP), "")
        QRES = 0#
        txtQRES.Text = If(QRES <> 0, CStr(QRES), "")

        ' ParseExact with a fixed day/month/year pattern and the invariant culture gives the same
        ' date whatever the user's regional settings.
        StartDate = DateTime.ParseExact("01/01/2008", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        dtSStartDate.Value = StartDate
        CalcFrequency = 2
        lstFrequency.SelectedIndex = CalcFrequency
        MYears = 15
        ' Setting Text does not raise Leave or LostFocus, so the pattern grid is not refreshed
        ' here. It is refilled explicitly at the end.
        txtM.Text = MYears

#Region "     ECONOMICS      "
        'Select economic cost model
        IDISC = 1
        cboIDISC.SelectedIndex = IDISC
        'select option of inlcude amortization of implementation previously expanded (1) or not (0)
        IPLIF = 0
        cboIPLIF.SelectedIndex = IPLIF
        CCHM = 0.0  'cost of chemicals
        ' A zero chemical cost and surface capital are shown as "0". A zero water cost and water
        ' capital are shown as blank, through the If expressions below.
        txtCCHM.Text = CCHM
        CSCAP = 0.0 'capital cost of surface facilities
        txtCSCAP.Text = CSCAP
        CWAT = 0.0  ' cost of water
        txtCWAT.Text = If(CWAT <> 0, CStr(CWAT), "")
        CWCAP = 0.0 'capital cost of water facilities 
        txtCWCAP.Text = If(CWCAP <> 0, CStr(CWCAP), "")
        WOCOST = 5.103
        txtWOCOST.Text = WOCOST
        WTCOST = 0.03
        txtWTCOST.Text = WTCOST
        UNCO = 0.001
        txtUNCO.Text = UNCO
        XDR = 0.1
        txtXDR.Text = XDR
        XROY = 0.125
        txtXROY.Text = XROY
        XSEV = 0.08
        txtXSEV.Text = XSEV
        XFIT = 0.46
        txtXFIT.Text = XFIT
        DTIM = 0.0  'constant dollars
        txtDTIM.Text = DTIM
        ESCFO = 0.03
        txtESCFO.Text = ESCFO
        ESCTR = 0.03
        txtESCTR.Text = ESCTR
        ESCCT = 0.03
        txtESCCT.Text = ESCCT
        ESCCI = 0.03
        txtESCCI.Text = ESCCI
        ESCWO = 0.03
        txtESCWO.Text = ESCWO

        POM = 85.0
        txtPOM.Text = POM
        POL = 70.0
        txtPOL.Text = POL
        POH = 110.0
        txtPOH.Text = POH
        PGM = 4.17
        txtPGM.Text = PGM
        PGL = 3.33
        txtPGL.Text = PGL
        PGH = 5.0
        txtPGH.Text = PGH
        PPM = 1.6
        txtPPM.Text = PPM
        ' Revised for inflation to 2012 values for cost of FOCM and majors, basis 2004 price impacted by inflation 
        FOCM = 25.8
        txtFOCM.Text = FOCM

        ' The two PATI entries are set before the final pattern-grid refill.
        PATI(1) = 10.0
        PATI(2) = 10.0
        'Send over the default case data
        Call gridfill_gridPatternsPerYear(MYears)

#End Region


    End Sub
End Class
