' Fills every input of the chemical flood form with one fixed example case when the example button
' is clicked. Each step assigns a value to an input variable and then copies it into its matching
' text box, combo box, list or date picker. Combo and list selections take their index straight
' from the integer code, so each code must be a valid position in that control's items. The method
' ends by filling PATI and passing MYears to gridfill_gridPatternsPerYear, so that call comes
' after PATI is set.
Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The variable is set before its control in every pair, so the variables hold the whole case
    ''' even where a box is left blank.
    ''' </summary>
    Private Sub btnExample_Click(sender As System.Object, e As System.EventArgs) Handles btnExample.Click
        TITLE = "DOE BASE CASE CFPM"
        txtTitle.Text = TITLE

        ICAUST = 0
        cboICAUST.SelectedIndex = ICAUST

        NPC = 0
        cboNPC.SelectedIndex = NPC

        ILIT = 0
        ' The flag is mapped to index 0 when zero and index 1 for any other value; with ILIT set
        ' to 0 just above, the first branch runs.
        If ILIT = 0 Then
            cboILIT.SelectedIndex = 0
        Else
            cboILIT.SelectedIndex = 1
        End If

        IECON = 1
        cboIECON.SelectedIndex = IECON
        'reservoir properties
        DEPTH = 2900
        ' The If Not X = 0 guard leaves a box unchanged for a zero value. Every guarded value in
        ' this block is nonzero, so each of these boxes is written. Assigning a number to Text
        ' converts it with the current culture, so 0.16 may show as 0,16.
        If Not DEPTH = 0 Then txtDEPTH.Text = DEPTH

        AreaUnits = 0
        ' AreaUnits 0 selects the first entry of cboArea, and AREA 20 is entered in that unit.
        cboArea.SelectedIndex = AreaUnits
        AREA = 20
        If Not AREA = 0 Then txtArea.Text = AREA
        API = 39
        If Not API = 0 Then txtAPI.Text = API
        POROS = 0.16
        If Not POROS = 0 Then txtPHI.Text = POROS
        PERM = 75
        If Not PERM = 0 Then txtPERM.Text = PERM
        THICK = 59
        If Not THICK = 0 Then txtPAY.Text = THICK
        XKVKH = 0.1
        If Not XKVKH = 0 Then txtXKVKH.Text = XKVKH
        VDP = 0.68
        If Not VDP = 0 Then txtVDP.Text = VDP
        XKROE = 0.8
        If Not XKROE = 0 Then txtKORO.Text = XKROE
        XKRWE = 0.2
        If Not XKRWE = 0 Then txtKORW.Text = XKRWE
        XNO = 2
        If Not XNO = 0 Then txtXNO.Text = XNO
        XNW = 2
        If Not XNW = 0 Then txtXNW.Text = XNW

        SWCN = 0.29
        If Not SWCN = 0 Then txtSWC.Text = SWCN
        SORW = 0.38
        If Not SORW = 0 Then txtSORW.Text = SORW

        PFORM = 1270
        If Not PFORM = 0 Then txtPFORM.Text = PFORM
        TEMP = 122
        If Not TEMP = 0 Then txtTEMP.Text = TEMP
        SGG = 0.8
        If Not SGG = 0 Then txtSGG.Text = SGG
        RS = 399
        If Not RS = 0 Then txtRS.Text = RS
        BOI = 1.2
        If Not BOI = 0 Then txtBOI.Text = BOI
        BOF = 1.05
        If Not BOF = 0 Then txtBOF.Text = BOF
        BW = 1
        If Not BW = 0 Then txtBWF.Text = BW
        SALN = 80000
        ' SALN has no zero guard, so its box is written whatever its value.
        txtSALN.Text = SALN
        VISO = 3
        If Not VISO = 0 Then txtVISO.Text = VISO
        VISW = 0.6
        If Not VISW = 0 Then txtVISW.Text = VISW
        OOIP = 795.191
        If Not OOIP = 0 Then txtOOIP.Text = OOIP
        COIL = 279.5
        If Not COIL = 0 Then txtCOIL.Text = COIL
        FBW = 0
        txtFBW.Text = FBW
        FGC = 0
        txtFGC.Text = FGC
        ' DSIN, EDIN, CWAT and CWCAP are zero in this case. Their boxes are written unconditionally
        ' so whatever the user typed earlier is replaced; DSIN and EDIN are left empty for 0.
        DSIN = 0
        txtDSIN.Text = ""
        WCLAY = 0.1
        If Not WCLAY = 0 Then txtWCLAY.Text = WCLAY
        RHOR = 2.68
        If Not RHOR = 0 Then txtRHOR.Text = RHOR
        RHOS = 1
        If Not RHOS = 0 Then txtRHOS.Text = RHOS
        CS = 0.05
        If Not CS = 0 Then txtCS.Text = CS
        VPSDS = 1.3
        If Not VPSDS = 0 Then txtVPSDS.Text = VPSDS
        EDIN = 0
        txtEDIN.Text = ""
        QSS = 540.04
        If Not QSS = 0 Then txtQSS.Text = QSS
        CP = 0.3
        If Not CP = 0 Then txtCP.Text = CP
        VPMB = 0.65
        If Not VPMB = 0 Then txtVPMB.Text = VPMB

        ' ParseExact with an explicit pattern and the invariant culture reads day and month in
        ' that order on any machine's regional settings.
        StartDate = Date.ParseExact("01/01/2008", "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        dtSStartDate.Value = StartDate
        CalcFrequency = 0
        ' Index 0 selects the first entry of lstFrequency.
        lstFrequency.SelectedIndex = CalcFrequency
        MYears = 40
        txtM.Text = MYears
        IDISC = 1
        cboIDISC.SelectedIndex = IDISC
        IPLIF = 0
        cboIPLIF.SelectedIndex = IPLIF
        CCHM = 0
        txtCCHM.Text = CCHM
        CSCAP = 0
        txtCSCAP.Text = CSCAP
        CWAT = 0
        txtCWAT.Text = CWAT
        CWCAP = 0
        txtCWCAP.Text = CWCAP
        ' From here on the cost and economic values are written without the zero guard, so zeros
        ' such as DTIM appear as 0 instead of keeping older text.
        WOCOST = 5.704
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
        DTIM = 0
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

        ' Like the cost values above, these price inputs are written without the zero guard.
        POM = 85
        txtPOM.Text = POM
        POL = 70
        txtPOL.Text = POL
        POH = 110
        txtPOH.Text = POH
        PGM = 4.17
        txtPGM.Text = PGM
        PGL = 3.33
        txtPGL.Text = PGL
        PGH = 5
        txtPGH.Text = PGH
        PIM = 7
        txtPIM.Text = PIM
        PPM = 1.6
        txtPPM.Text = PPM
        FOCM = 25.8
        txtFOCM.Text = FOCM

        ' PATI is only ever indexed from 1 here, so index 0 is untouched. The array must already
        ' hold at least 19 elements, or this line throws IndexOutOfRangeException. Years 1 to 17
        ' get 50 patterns and year 18 gets 4, for 17 × 50 + 4 = 854 in all. Later years are set
        ' to zero.
        For n = 1 To 17 Step 1
            PATI(n) = 50
        Next
        PATI(18) = 4
        For n = 19 To UBound(PATI) Step 1
            PATI(n) = 0
        Next
        ' MYears, set to 40 above, is passed here after PATI has been filled.
        gridfill_gridPatternsPerYear(MYears)


    End Sub
End Class
