Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Globalization
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Type
Imports System.IO
Imports _Shared

Partial Friend Class frmCO2Flood
	Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '                CO2 - EOR FLOODING
    '
    '                  PHASE II EOR MODEL
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub btnExample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExample.Click

        ' Loads a fixed sample case: each field is set first, then copied into its control, so the
        ' stored value and the screen show the same figures.
        CaseTitle = "SLAUGHTER" '1
        txtTitle.Text = CaseTitle

        IRES = 3 '2
        cboIRES.SelectedIndex = 0

        ' DISPLAY OUTPUT STARTING PRODUCTION YEAR
        '---------------------------------


        IOUT = 3 '3
        cboIOUT.SelectedIndex = 0


        ' GAS MISCIBLE WITH OIL AT INCREASED PRESSURE = 0
        ' CO2 FLOOD MISCIBLE
        ' RETURNED GAS MISCIBLE 
        '---------------------------------


        ISOL = 0 '4
        ' The stored code is used directly as the list index, so the items in cboISOL must stay in
        ' code order (code 0 is the first item).
        cboISOL.SelectedIndex = CInt(ISOL)


        ' OIL PRODUCED WITH GAS
        ' OIL NOT PRODUCED WITH GAS
        '---------------------------------


        IECON = 1 '5
        ' As with cboISOL, IECON doubles as the index, so reordering the items would show a
        ' different option than the one stored.
        cboIECON.SelectedIndex = CInt(IECON)

        ' DEPTH OF RESERVOIR IN FEET
        '---------------------------------

        DEPTH = 5000 '6
        txtDEPTH.Text = CStr(DEPTH)

        ' AREA
        '---------------------------------
        AreaUnits = 0
        cboArea.SelectedIndex = AreaUnits


        AREA = 40 '8
        txtArea.Text = CStr(AREA)


        POROS = 0.113 '9
        ' CStr formats with the current culture, so in a comma-decimal locale this box shows 0,113
        ' rather than 0.113.
        txtPOROS.Text = CStr(POROS)
        ' POROSITY (FRACTION)
        '---------------------------------

        ' PERMEABILITY (MILLIDARCIES)
        '---------------------------------


        PERM = 6 '10
        txtPERM.Text = CStr(PERM)


        ' NET THICKNESS PORTION OF THE RESERVOIR (FEET)
        '---------------------------------


        THICK = 77.5 '11
        txtTHICK.Text = CStr(THICK)

        ' RATIO OF VERTICAL TO HORIZONTAL PERMEABILITY
        '---------------------------------


        XKVH = 0.01 '12
        txtXKVH.Text = CStr(XKVH)

        ' DYKSTRA-PARSONS COEFFICIENT OF PERMEABILITY VARIATION (USE 0)
        '---------------------------------


        VDPL = 0.48 '13
        txtVDPL.Text = CStr(VDPL)

        ' CALCULATION OF OIL RESERVES ONLY


        API = 32 '14
        txtAPI.Text = CStr(API)

        ' END POINT RELATIVE PERMEABILITY,OIL PHASE, FOR 2 PHASE SYSTEM(0-1)
        '---------------------------------


        XKROE = 1 '15
        txtXKROE.Text = CStr(XKROE)

        ' END PT RELATIVE PERMEABILITY WATER PHASE, FOR 2 PHASE SYSTEM (0-1)
        '---------------------------------


        XKRWE = 0.34 '16
        txtXKRWE.Text = CStr(XKRWE)

        ' OIL RELATIVE PERMEABILITY EXPONENT
        '---------------------------------


        XNO = 2.55 '17
        txtXNO.Text = CStr(XNO)

        ' WATER RELATIVE PERMEABILITY EXPONENT
        '---------------------------------


        XNW = 1.78 '18
        txtXNW.Text = CStr(XNW)

        ' CONNATE WATER SATURATION,FRACTION
        '---------------------------------


        SWCN = 0.08 '19
        txtSWCN.Text = CStr(SWCN)

        ' RESIDUAL OIL SATURATION TO WATER, FRACTION
        '---------------------------------


        SORW = 0.31 '20
        txtSORW.Text = CStr(SORW)

        ' INITIAL RESERVOIR PRESSURE
        '---------------------------------


        PRES = 2000 '21
        txtPRES.Text = CStr(PRES)

        ' INITIAL RESERVOIR TEMPERATURE
        '---------------------------------


        TRES = 105 '22
        txtTRES.Text = CStr(TRES)

        ' NUMBER OF LAYERS FOR COMMERCIAL MODEL
        '---------------------------------


        LAYERS = 3 '23
        ' Set by text, not by index, so unlike the coded lists this one does not depend on item
        ' order.
        cboLayers.Text = CStr(LAYERS)

        ' PORE VOLUME DISPLACEMENT PER DAY (FRACTION)
        '---------------------------------


        VDP = 0.48 '24
        txtVDP.Text = CStr(VDP)

        ' FOR CO2          1 YEAR
        '---------------------------------
        YK = 0 '25
        txtYK.Text = CStr(YK)

        ' GAS SPECIFIC GRAVITY (AIR=1)
        '---------------------------------


        SGG = 0.8 '26
        txtSGG.Text = CStr(SGG)

        ' GAS/OIL RATIO (SCF/STB)
        '---------------------------------


        RS = 600 '27
        txtRS.Text = CStr(RS)

        ' GAS FORMATION VOLUME FACTOR (RESERVOIR VOL/STD VOL)
        '---------------------------------


        BO = 1.22 '28
        txtBO.Text = CStr(BO)

        ' CO2 FORMATION VOLUME FACTOR-=0 FOR COMPUTER
        '---------------------------------


        BCO2 = 0 '29
        txtBCO2.Text = CStr(BCO2)

        ' WATER FORMATION VOLUME FACTOR (USE 1.0)
        '---------------------------------


        BW = 1 '30
        txtBW.Text = CStr(BW)

        ' SALINITY (PPM NACL EQUIV.)
        '---------------------------------


        SALN = 50000 '31
        txtSALN.Text = CStr(SALN)

        ' OIL VISCOSITY (OPTIONAL)
        '---------------------------------


        VOIL = 2 '32
        txtVOIL.Text = CStr(VOIL)

        ' CO2 VISCOSITY
        '---------------------------------


        VISC = 0.074 '33
        txtVISC.Text = CStr(VISC)

        ' WATER VISCOSITY
        '---------------------------------


        VWAT = 0.8 '34
        txtVWAT.Text = CStr(VWAT)

        ' INITIAL OIL RESERVES, STB
        '---------------------------------


        FOINIT = 0.13 '35
        txtFOINIT.Text = CStr(FOINIT)

        ' INITIAL CO2 RESERVES,MCF
        '---------------------------------


        DELTR = 0.5 '36
        txtDELTR.Text = CStr(DELTR)

        ' MINIMUM CONCENTRATION OF CO2 DELTR,MCF
        '---------------------------------


        DELC3 = 0.001 '37
        txtDELC3.Text = CStr(DELC3)

        ' ESTIMATED PRIMARY RESERVES
        '---------------------------------


        QRES = 390 '38
        txtQRES.Text = CStr(QRES)

        ' WAG RATIO (R/R)
        '---------------------------------


        WAG = 1 '39
        ' A NumericUpDown throws if Value is outside its Minimum and Maximum, so the control's
        ' range must include this WAG value.
        udWAG.Value = CDec(WAG)

        ' HIGH PROFILE TO DEPRESS INJECTION VOIDAGE TO STORE CO2
        '---------------------------------


        HPVWSI = 1.5 '40
        txtHPVWSI.Text = CStr(HPVWSI)

        ' DEMARCATION OF HIGH INJECTION VOIDAGE (GT. NO. INJ. WLLS)
        '---------------------------------


        PVMAX = 4 '41
        txtPVMAX.Text = CStr(PVMAX)

        ' PROJECTED STARTING DATE OF CO2 FLOOD (MO.,YR.)
        '---------------------------------


        StartDate = DateTime.ParseExact("01/01/2008", "dd/MM/yyyy", CultureInfo.InvariantCulture)
        ' Parsing with a fixed pattern and the invariant culture makes the start date independent
        ' of the user's regional settings.
        dtSStartDate.Value = StartDate

        ' MINIMUM TIME INTERVAL BETWEEN WATERFLOOD RE-EVALUATIONS

        CalcFrequency = 2 '43 

        ' The value itself is the index, so CalcFrequency 2 selects the third entry of
        ' lstFrequency.
        lstFrequency.SelectedIndex = CalcFrequency

        ' NUMBER OF ECONOMIC CALCULATION YEARS
        '---------------------------------


        MYears = 40 '45
        txtM.Text = CStr(MYears)

        ' DISCOUNTING OPTION: IDISC=0,MONTHLY; IDISC=1, YEARLY
        '---------------------------------


        IDISC = 1 '46
        ' IDISC 0 and 1 map to the first and second items, so the list order must match the codes
        ' in the comment above.
        cboIDISC.SelectedIndex = IDISC

        ' OPTION TO PLACE PRODUCED GAS WITH COMPANY'S PRODUCED GAS
        ' 0 =NO
        ' 1 =YES AND OVERFLOW TO A GATHERING SYSTEM
        '---------------------------------


        IPLIF = 0 '47
        cboIPLIF.SelectedIndex = IPLIF

        ' STATE TAX STARTS IN YEAR=IYPL


        IYPL = 1 '49
        txtIYPL.Text = CStr(IYPL)

        ' CLASS 1 & 2 EXPENSES & CREDITS STARTS IN YEAR=IYCS


        IYCS = 1 '50
        txtIYCS.Text = CStr(IYCS)

        ' OPTION OF DEBT CALCULATION: IDEBT=0,ACTUAL INSTALLMENTS; IDEBT=1, CALCUL COEFFIC
        '---------------------------------


        IDEBT = 0 '51
        cboIDEBT.SelectedIndex = IDEBT


        ' CO2 SEPARATION FACILITY INVESTMENT $
        '---------------------------------


        CSEP = 69000 '52
        txtCSEP.Text = CStr(CSEP)

        ' CO2 SEPARATION FACILITY CAPACITY MMCF/YR
        '---------------------------------


        CSCAP = 200 '53
        txtCSCAP.Text = CStr(CSCAP)

        ' COST PER BARREL TO DISPOSE OF WATER
        '---------------------------------


        WOCOST = 6.545 '54
        txtWOCOST.Text = CStr(WOCOST)

        ' COST PER BARREL TO INJECT WATER
        '---------------------------------


        WTCOST = 0.029 '55
        txtWTCOST.Text = CStr(WTCOST)

        ' LOW VALUE OF TOTAL FACILITIES COST USE LOW.AND.HIGH VALUES OF NONSENSE
        ' AND COMPUTE PAYOUT OF THE SE SENSE MEETS CRITERIA THEN RELEVANT GREEN
        ' LIGHT COLOR IS ASSINGNED THE CO2 RATHER THAN THE WATERFLOOD PATTERN
        '---------------------------------


        UNCO = 0.001 '56
        txtUNCO.Text = CStr(UNCO)

        ' DEPRECIATION RATE
        '---------------------------------


        XDR = 0.1 '57
        txtXDR.Text = CStr(XDR)

        ' PRODUCTION ROYALTY RATE
        '---------------------------------


        XROY = 0.125 '58
        txtXROY.Text = CStr(XROY)

        ' SEVERANCE & ALLOCATED AD VALOM TAX RATES
        '---------------------------------


        XSEV = 0.08 '59
        txtXSEV.Text = CStr(XSEV)


        ' FEDERAL INCOME TAX RATE
        '---------------------------------


        XFIT = 0.46 '60
        txtXFIT.Text = CStr(XFIT)

        ' DISTANCE IN MILES BETWEEN CENTRAL BTRY & CO2 PLANT
        '---------------------------------


        DTIM = 5 '61
        txtDTIM.Text = CStr(DTIM)

        ' ESCALATION RATE FACTOR
        '---------------------------------


        ESCFO = 0.03 '62
        txtESCFO.Text = CStr(ESCFO)

        ' ESCALATION RATE FACTOR
        '---------------------------------


        ESCTR = 0.03 '63
        txtESCTR.Text = CStr(ESCTR)

        ' ESCALATION RATE FACTOR
        '---------------------------------


        ESCCT = 0.03 '64
        txtESCCT.Text = CStr(ESCCT)


        ' ESCALATION RATE FACTOR
        '---------------------------------


        ESCCI = 0.03 '65
        txtESCCI.Text = CStr(ESCCI)

        ' ESCALATION RATE FACTOR
        '---------------------------------


        ESCWO = 0.03 '66
        txtESCWO.Text = CStr(ESCWO)

        ' PRICE PER BARREL OF OIL
        '---------------------------------


        POM = 85.0# '67
        txtPOM.Text = CStr(POM)

        ' LOW VALUE OF OIL PRICE USE LOW.AND.HIGH VALUES OF NONSENSE
        ' AND COMPUTE PAYOUT OF THE SE SENSE MEETS CRITERIA THEN RELEVANT GREEN
        ' LIGHT COLOR IS ASSINGNED THE CO2 RATHER THAN THE WATERFLOOD PATTERN
        '---------------------------------


        POL = 70 '68
        txtPOL.Text = CStr(POL)

        ' HIGH VALUE OF TOTAL FACILITIES COST USE LOW.AND.HIGH VALUES OF NONSENSE
        ' AND COMPUTE PAYOUT OF THE SE SENSE MEETS CRITERIA THEN RELEVANT GREEN
        ' LIGHT COLOR IS ASSINGNED THE CO2 RATHER THAN THE WATERFLOOD PATTERN
        '---------------------------------


        POH = 110 '69
        txtPOH.Text = CStr(POH)

        ' PRICE PER MCF OF GAS
        '---------------------------------


        PGM = 4.17 '70
        txtPGM.Text = CStr(PGM)

        ' LOW VALUE OF GAS PRICE USE LOW.AND.HIGH VALUES OF NONSENSE
        ' AND COMPUTE PAYOUT OF THE SE SENSE MEETS CRITERIA THEN RELEVANT GREEN
        ' LIGHT COLOR IS ASSINGNED THE CO2 RATHER THAN THE WATERFLOOD PATTERN
        '---------------------------------


        PGL = 3.33 '71
        txtPGL.Text = CStr(PGL)

        ' HIGH VALUE OF GAS PRICE USE LOW.AND.HIGH VALUES OF NONSENSE
        ' AND COMPUTE PAYOUT OF THE SE SENSE MEETS CRITERIA THEN RELEVANT GREEN
        ' LIGHT COLOR IS ASSINGNED THE CO2 RATHER THAN THE WATERFLOOD PATTERN
        '---------------------------------


        PGH = 5 '72
        txtPGH.Text = CStr(PGH)

        ' INITIAL PRICE PER MCF OF CO2 PRODUCED WITH PRIMARY OIL PRODUCTION
        '---------------------------------


        PIM = 1.13 '73
        txtPIM.Text = CStr(PIM)

        ' LOW VALUE OF PIM (SEE COMMENTS FOR PIM AND POL VARIABELS)
        '---------------------------------


        PIL = 0.9 '74
        txtPIL.Text = CStr(PIL)

        ' HIGH VALUE OF PIM (SEE COMMENTS FOR PIM AND POL VARIABELS)
        '---------------------------------


        PIH = 1.35 '75
        txtPIH.Text = CStr(PIH)

        ' FIXED OPERATING CHARGES ($/MONTH)
        '---------------------------------


        FOCM = 35 '76
        txtFOCM.Text = CStr(FOCM)

        ' LOW VALUE FOR FOCH (SEE COMMENTS FOR POM AND POL VARIABLES)
        ' NOT USED
        '---------------------------------


        FOCL = 28 '77
        txtFOCL.Text = CStr(FOCL)

        ' HIGH VALUE FOR FOCM (SEE COMMENT FOR POM AND POL VARIABLES)
        ' EFFECTIVE LABOR HOURS
        '---------------------------------


        FOCH = 42 '78
        txtFOCH.Text = CStr(FOCH)

        ' VARIABLE OPERATING CHARGE  PER BARREL OF OIL PRODUCED
        '---------------------------------


        OPCM = 0.493 '79
        txtOPCM.Text = CStr(OPCM)

        ' LOW VALUE FOR OPCM (SEE COMMENTS FOR POM AND POL VARIABLES)
        '---------------------------------


        OPCL = 0.397 '80
        txtOPCL.Text = CStr(OPCL)

        ' HIGH VALUE FOR OPCM (SEE COMMENTS FOR POM AND POL VARIABLES)
        '---------------------------------


        OPCH = 0.56 '81
        txtOPCH.Text = CStr(OPCH)

        ' VARIABLE OPERATING CHARGES PER MCF OF CO2 PRODUCED
        '---------------------------------


        TRPM = 0.29 '82
        txtTRPM.Text = CStr(TRPM)

        ' LOW VALUE FOR FOR TRPM ( SEE COMMENTS FOR POM AND POL VARIABLES)
        '---------------------------------


        TRPL = 0.232 '83
        txtTRPL.Text = CStr(TRPL)

        ' HIGH VALUE FOR TRPM (SEE COMMENTS FOR POM AND POL VARIABLES)
        '---------------------------------


        TRPH = 0.346 '84
        txtTRPH.Text = CStr(TRPH)

        ' INITIAL CO2 PURCHASE PRICE PER MCF (ONLY IF IECON=0)
        '---------------------------------


        CTPM = 27.241 '85
        txtCTPM.Text = CStr(CTPM)

        ' INITIAL CO2 PLANT COST PER MCF (ONLY IF IECON=0)
        '---------------------------------


        CIPM = 144.388 '86
        txtCIPM.Text = CStr(CIPM)

        ' INITIALIZE PATTERN INJECTION ARRAY VALUES
        '---------------------------------
        For i As Integer = 1 To 10
            ' Only slots 1 to 10 are filled; slot 0 is left as it was.
            PATI(i) = 158
        Next


        ' Runs last so that MYears (40 here) is already set when the grid is built.
        gridfill_gridPatternsPerYear(MYears)


    End Sub
    ''' <summary>
    ''' Reads the simulator's fixed-width economics report. Yearly figures come from the
    ''' undiscounted mean value tables and single values from the production summary table.
    ''' </summary>
    Private Sub ImportOutput_Economics(ByVal file_name As String)
        Dim sr As StreamReader
        Dim Total_Rows As Integer
        Dim TempSplitLine() As String
        Dim TempLine As String

        Dim production_row As Integer
        Dim summary_row As Integer

        ' Five yearly tables of 45 lines each fill rows 1 to 225, and each table holds up to 10
        ' year columns, for 50 years in all.
        Dim temp_Production_Array(225, 10) As String
        ' Index 0 is the row label (characters 2 to 38); columns 1 to 10 start at 39 + 9*(col-1)
        ' and are 9 characters wide, so column 10 spans 120 to 128.
        Dim var_startByte() As Integer = {2, 39, 48, 57, 66, 75, 84, 93, 102, 111, 120}
        Dim var_lenByte() As Integer = {37, 9, 9, 9, 9, 9, 9, 9, 9, 9, 9}
        ' Summary lines hold a 41-character label at position 4 and a value at 45; the first nine
        ' rows use an 11-character value and later rows a 12-character one.
        Dim var_startByte_Table() As Integer = {4, 45}
        Dim var_lenByte_Table() As Integer = {41, 11}
        Dim var_startByte_Table1() As Integer = {4, 45}
        Dim var_lenByte_Table1() As Integer = {41, 12}


        ' ReDim without Preserve clears the previous import. Year slots 1 to 50 are used and slot
        ' 0 stays 0.
        ReDim eYears(50)
        ReDim eOVOL(50)
        ReDim eGVOL(50)
        ReDim eWVOL(50)
        ReDim eCO2VOL(50)
        ReDim eCO2VOLPUR(50)
        ReDim eORATE(50)
        ReDim eGRATE(50)
        ReDim eWRATE(50)
        ReDim eCO2RATE(50)
        ReDim eCO2RATEPUR(50)
        ReDim eOSOLD(50)
        ReDim eGSOLD(50)
        ReDim eOPRICE(50)
        ReDim eGPRICE(50)
        ReDim eOSALES(50)
        ReDim eGSALES(50)
        ReDim eTSALES(50)
        ReDim eROY(50)
        ReDim ENETSALES(50)
        ReDim eSEVT(50)
        ReDim eFOC(50)
        ReDim eVOC(50)
        ReDim eCO2PUR(50)
        ReDim eCO2PLT(50)
        ReDim eWWOC(50)
        ReDim ePWTC(50)
        ReDim eOVHD(50)
        ReDim eTOC(50)
        ReDim eNOI(50)
        ReDim eCNOI(50)
        ReDim eWC(50)
        ReDim eTC(50)
        ReDim eIC(50)
        ReDim eCCFBT(50)

        ReDim eSTIT(50)
        ReDim eIDEP(50)
        ReDim eNTI(50)
        ReDim eFIT(50)
        ReDim eAATCF(50)
        ReDim eCCFAT(50)


        Dim temp_summary_array1(50, 1) As String

        ' Slots 1 to 41 receive the summary values; slot 0 is not written.
        ReDim eSummaryValues(41)

        Try
            sr = New StreamReader(file_name)
            Total_Rows = GetTotalRows(sr)
            Erase ImportRows
            ' Sized to the line count, giving Total_Rows + 1 slots.
            ReDim ImportRows(Total_Rows)
            ' Rewinds the stream so the parse below starts from the beginning of the file.
            sr.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim row As Integer
            Dim col As Integer
            Dim var As Integer

            production_row = 0
            summary_row = 0
            var = 0

            ' The first line of the report is read and never examined.
            TempLine = sr.ReadLine()
            Do While (sr.Peek() > -1)

                TempLine = sr.ReadLine()
                If TempLine <> "" Then

                    TempSplitLine = Split_String(TempLine, " ")

                    ' The check on at least three tokens guards the indexes 0 to 2 used in both
                    ' tests below.
                    If TempSplitLine.Length > 2 Then

                        ' The leading 0 is part of the first token as it appears in the report, so
                        ' the match must include it.
                        If (Trim(TempSplitLine(0)) = "0UNDISCOUNTED" And Trim(TempSplitLine(1)) = "MEAN" And Trim(TempSplitLine(2)) = "VALUES") Then
                            'this is the first year table

                            TempLine = sr.ReadLine() ' "              BARRELS-        THOUSANDS OF CUBIC FEET--------------     THOUSANDS     MEGATONS     DOLLARS PER BARREL-------------         THOUSANDS OF DOLLARS"


                            Do
                                TempLine = sr.ReadLine()
                                TempSplitLine = Split_String(TempLine, " ")

                                ' Lines with fewer than two tokens, including the closing "1"
                                ' line, are not counted as table rows.
                                If TempSplitLine.Length > 1 Then
                                    production_row = production_row + 1
                                    ' A line's length tells how many year columns it carries: 39 +
                                    ' 9*n characters means n values, so 48 means 1 and 120 means
                                    ' 9. Any other length is read as a full ten-column line.
                                    Select Case TempLine.Length
                                        Case Is = 48
                                            var = 1
                                        Case Is = 57
                                            var = 2
                                        Case Is = 66
                                            var = 3
                                        Case Is = 75
                                            var = 4
                                        Case Is = 84
                                            var = 5
                                        Case Is = 93
                                            var = 6
                                        Case Is = 102
                                            var = 7
                                        Case Is = 111
                                            var = 8
                                        Case Is = 120
                                            var = 9
                                        Case Else
                                            var = 10
                                    End Select
                                    'fill all of the parts of the table
                                    For col = 1 To var
                                        ' Columns beyond a short line stay Nothing; TryParse later
                                        ' turns those into 0, so years past the end of the report
                                        ' read as zero.
                                        temp_Production_Array(production_row, col) = TempLine.Substring(var_startByte(col), var_lenByte(col))
                                    Next
                                End If
                            Loop While Not (TempSplitLine.Length = 1 And TempSplitLine(0) = "1")




                        ElseIf (Trim(TempSplitLine(0)) = "0" And Trim(TempSplitLine(1)) = "PRODUCTION" And Trim(TempSplitLine(2)) = "SUMMARY") Then
                            'this is the production summary table

                            Do
                                TempLine = sr.ReadLine()
                                TempSplitLine = Split_String(TempLine, " ")

                                ' Lines whose first token is "0" are skipped and not counted, so
                                ' summary_row counts only value lines.
                                If TempSplitLine.Length > 1 And TempSplitLine(0) <> "0" Then
                                    summary_row = summary_row + 1

                                    ' Column 0 keeps the label text; only column 1, the value, is
                                    ' parsed later.
                                    For col = 0 To 1
                                        If summary_row <= 9 Then
                                            'these are the things in column 1  (PATTERN, WELLS, OIL, GAS)
                                            temp_summary_array1(summary_row, col) = TempLine.Substring(var_startByte_Table(col), var_lenByte_Table(col))
                                        Else
                                            'these are the things in column 2 
                                            temp_summary_array1(summary_row, col) = TempLine.Substring(var_startByte_Table1(col), var_lenByte_Table1(col))
                                        End If
                                    Next
                                End If
                            Loop While Not (TempSplitLine.Length = 1 And TempSplitLine(0) = "1")

                        End If
                    End If
                End If
            Loop


            ' Double.Parse throws on a missing or non-numeric value. Because this runs before the
            ' yearly loop, one bad summary entry leaves all yearly arrays at 0.
            For col = 1 To 41
                eSummaryValues(col) = Double.Parse(temp_summary_array1(col, 1), styles, invC)
            Next


            For col = 1 To 5
                For row = 1 To 10

                    Double.TryParse(temp_Production_Array(1 + (col - 1) * 45, row), styles, invC, eYears((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(2 + (col - 1) * 45, row), styles, invC, eOVOL((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(3 + (col - 1) * 45, row), styles, invC, eGVOL((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(4 + (col - 1) * 45, row), styles, invC, eWVOL((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(5 + (col - 1) * 45, row), styles, invC, eCO2VOL((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(6 + (col - 1) * 45, row), styles, invC, eCO2VOLPUR((col - 1) * 10 + row))
                    ' Dividing by 0.365 is the same as multiplying by 1000 and dividing by 365
                    ' days, so a yearly 36.5 gives a daily 100. These lines must follow the volume
                    ' parses above.
                    eORATE((col - 1) * 10 + row) = eOVOL((col - 1) * 10 + row) / 0.365
                    eGRATE((col - 1) * 10 + row) = eGVOL((col - 1) * 10 + row) / 0.365
                    eWRATE((col - 1) * 10 + row) = eWVOL((col - 1) * 10 + row) / 0.365
                    eCO2RATE((col - 1) * 10 + row) = eCO2VOL((col - 1) * 10 + row) / 0.365
                    eCO2RATEPUR((col - 1) * 10 + row) = eCO2VOLPUR((col - 1) * 10 + row) / 0.365
                    Double.TryParse(temp_Production_Array(11 + (col - 1) * 45, row), styles, invC, eOSOLD((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(12 + (col - 1) * 45, row), styles, invC, eGSOLD((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(13 + (col - 1) * 45, row), styles, invC, eOPRICE((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(14 + (col - 1) * 45, row), styles, invC, eGPRICE((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(15 + (col - 1) * 45, row), styles, invC, eOSALES((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(16 + (col - 1) * 45, row), styles, invC, eGSALES((col - 1) * 10 + row))

                    Double.TryParse(temp_Production_Array(17 + (col - 1) * 45, row), styles, invC, eTSALES((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(18 + (col - 1) * 45, row), styles, invC, eROY((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(19 + (col - 1) * 45, row), styles, invC, ENETSALES((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(20 + (col - 1) * 45, row), styles, invC, eSEVT((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(21 + (col - 1) * 45, row), styles, invC, eFOC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(22 + (col - 1) * 45, row), styles, invC, eVOC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(23 + (col - 1) * 45, row), styles, invC, eCO2PUR((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(24 + (col - 1) * 45, row), styles, invC, eCO2PLT((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(25 + (col - 1) * 45, row), styles, invC, eWWOC((col - 1) * 10 + row))

                    Double.TryParse(temp_Production_Array(26 + (col - 1) * 45, row), styles, invC, ePWTC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(27 + (col - 1) * 45, row), styles, invC, eOVHD((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(28 + (col - 1) * 45, row), styles, invC, eTOC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(29 + (col - 1) * 45, row), styles, invC, eNOI((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(30 + (col - 1) * 45, row), styles, invC, eCNOI((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(31 + (col - 1) * 45, row), styles, invC, eWC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(32 + (col - 1) * 45, row), styles, invC, eTC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(33 + (col - 1) * 45, row), styles, invC, eIC((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(34 + (col - 1) * 45, row), styles, invC, eCCFBT((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(39 + (col - 1) * 45, row), styles, invC, eSTIT((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(40 + (col - 1) * 45, row), styles, invC, eIDEP((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(41 + (col - 1) * 45, row), styles, invC, eNTI((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(43 + (col - 1) * 45, row), styles, invC, eFIT((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(44 + (col - 1) * 45, row), styles, invC, eAATCF((col - 1) * 10 + row))
                    Double.TryParse(temp_Production_Array(45 + (col - 1) * 45, row), styles, invC, eCCFAT((col - 1) * 10 + row))

                Next
            Next


        Catch ex As Exception
            ' Any exception, such as a missing file, too many summary lines or a bad summary
            ' value, ends the import here. Arrays keep whatever was filled before the error.
            MessageBox.Show(ex.Message, Text)
        Finally
            ' sr is still Nothing if the StreamReader constructor failed, so there is nothing to
            ' close.
            If Not (sr Is Nothing) Then
                sr.Close()
            End If
        End Try
    End Sub


End Class
