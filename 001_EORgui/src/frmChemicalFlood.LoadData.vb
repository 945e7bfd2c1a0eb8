' Restores a saved case from an XML file into this form: each recognised element's text is stored
' in a form field and, for most fields, copied into the matching text box, combo box, date picker
' or list box. A single forward pass of an XmlTextReader drives everything, and the element name
' alone picks the target. Economic elements are honoured only while IECON equals 1 at the moment
' they are met. The per-year PATI values arrive as up to five comma-separated strings, which are
' split into the 1-based PATI array after the pass, once MYears is final, and then the patterns
' grid is refilled. Any exception stops the load, shows its message and drops the file from the
' MRU list, and the reader is closed whether or not loading succeeds.
Imports System.Xml
Imports System.Globalization
Imports System.Text.RegularExpressions


Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    ''' <summary>
    ''' Reads the file named by file_name and pushes its values into the form's fields and controls.
    ''' Nothing is cleared first, so any field or control whose element is missing, or whose zero
    ''' value is skipped below, keeps what it held before the call.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' The caption is set before any parsing, so it names this file even when the load later
        ' fails part way through.
        Me.Text = "Chemical Flood Predictive Model" & " [" & FileTitle(file_name) & "]"
        Dim XmlFile As XmlTextReader = Nothing

        XmlFile = New XmlTextReader(file_name)
        ' Whitespace-only nodes are not reported, so the reader steps only through elements, text
        ' and other significant nodes, and the Read after a start tag is not stopped by formatting
        ' alone.
        XmlFile.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, external resources such as DTDs or external entities referenced by the
        ' file are not fetched while it is read.
        XmlFile.XmlResolver = Nothing


        Try
            ' Scratch variables used only in the PATI parsing after the read loop.
            Dim strings() As String
            Dim i As Integer
            With XmlFile
                ' Walks every node in document order. The element's place in the tree is ignored,
                ' so a matching name anywhere in the file is taken. Names are compared
                ' case-sensitively with String.Equals.
                While .Read()

                    ' Each branch below does the same three steps: it matches a start tag by name,
                    ' calls Read to step onto its text node, then converts Value into the field.
                    ' If conversion or a control assignment throws, the whole load jumps to the
                    ' Catch block.
                    If .Name.Equals("Title") AndAlso .IsStartElement Then
                        ' This moves from the start tag onto its text node, whose Value is the
                        ' element's content. A self-closing element has no text node, so it is not
                        ' read past, and its Value is "".
                        If Not .IsEmptyElement Then .Read()
                        CaseTitle = .Value
                        ' An empty title leaves txtTitle showing whatever it had, while CaseTitle
                        ' still becomes "".
                        If CaseTitle <> "" Then
                            txtTitle.Text = CaseTitle
                        End If

                    ElseIf .Name.Equals("ICAUST") AndAlso .IsStartElement Then
                        .Read()
                        ' The text is converted implicitly to ICAUST's type and then used directly
                        ' as a list position. An index that is below -1 or not less than the
                        ' combo's item count makes SelectedIndex throw, which ends the load in the
                        ' Catch block.
                        ICAUST = .Value
                        cboICAUST.SelectedIndex = ICAUST

                    ElseIf .Name.Equals("NPC") AndAlso .IsStartElement Then
                        .Read()
                        ' Like ICAUST, the stored number is used as-is for the combo position, so
                        ' file values must match the combo's item order.
                        NPC = .Value
                        cboNPC.SelectedIndex = NPC

                    ElseIf .Name.Equals("ILIT") AndAlso .IsStartElement Then
                        .Read()
                        ILIT = .Value
                        ' Only zero selects the first item. Any other stored number, for example 1
                        ' or 5, selects the second item, so the combo shows two states even though
                        ' ILIT keeps the exact number read.
                        If ILIT = 0 Then
                            cboILIT.SelectedIndex = 0
                        Else
                            cboILIT.SelectedIndex = 1
                        End If

                    ElseIf .Name.Equals("IECON") AndAlso .IsStartElement Then
                        .Read()
                        ' IECON is set here during the pass. Because the economic block below
                        ' checks IECON on every node, economic elements only load if they come
                        ' after this element in the file, or if IECON was already 1 before loading
                        ' started.
                        IECON = .Value
                        cboIECON.SelectedIndex = IECON

                    ElseIf .Name.Equals("DEPTH") AndAlso .IsStartElement Then
                        .Read()
                        ' Numbers are parsed with the shared styles and invC settings rather than
                        ' the machine's own culture. Display, by contrast, converts the Double
                        ' back to text implicitly with the current culture.
                        DEPTH = Double.Parse(.Value, styles, invC)
                        ' A zero value is stored in DEPTH but not shown. For example, a file with
                        ' DEPTH 0 leaves txtDEPTH with its previous text while the field holds 0.
                        ' The same zero test is used for most of the numeric fields that follow.
                        If DEPTH <> 0.0 Then txtDEPTH.Text = DEPTH

                    ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement Then
                        .Read()
                        AreaUnits = .Value
                        ' AreaUnits picks the combo position directly, under the same range rule
                        ' as ICAUST.
                        cboArea.SelectedIndex = AreaUnits

                    ElseIf .Name.Equals("AREA") AndAlso .IsStartElement Then
                        .Read()
                        AREA = Double.Parse(.Value, styles, invC)
                        If AREA <> 0.0 Then txtArea.Text = AREA

                    ElseIf .Name.Equals("API") AndAlso .IsStartElement Then
                        .Read()
                        API = Double.Parse(.Value, styles, invC)
                        If API <> 0.0 Then txtAPI.Text = API

                    ElseIf .Name.Equals("POROS") AndAlso .IsStartElement Then
                        .Read()
                        POROS = Double.Parse(.Value, styles, invC)
                        If POROS <> 0.0 Then txtPHI.Text = POROS

                    ElseIf .Name.Equals("PERM") AndAlso .IsStartElement Then
                        .Read()
                        PERM = Double.Parse(.Value, styles, invC)
                        If PERM <> 0.0 Then txtPERM.Text = PERM

                    ElseIf .Name.Equals("THICK") AndAlso .IsStartElement Then
                        .Read()
                        THICK = Double.Parse(.Value, styles, invC)
                        If THICK <> 0.0 Then txtPAY.Text = THICK

                    ElseIf .Name.Equals("XKVKH") AndAlso .IsStartElement Then
                        .Read()
                        XKVKH = Double.Parse(.Value, styles, invC)
                        If XKVKH <> 0.0 Then txtXKVKH.Text = XKVKH

                    ElseIf .Name.Equals("VDP") AndAlso .IsStartElement Then
                        .Read()
                        VDP = Double.Parse(.Value, styles, invC)
                        If VDP <> 0.0 Then txtVDP.Text = VDP

                    ElseIf .Name.Equals("XKROE") AndAlso .IsStartElement Then
                        .Read()
                        XKROE = Double.Parse(.Value, styles, invC)
                        If XKROE <> 0.0 Then txtKORO.Text = XKROE

                    ElseIf .Name.Equals("XKRWE") AndAlso .IsStartElement Then
                        .Read()
                        XKRWE = Double.Parse(.Value, styles, invC)
                        If XKRWE <> 0.0 Then txtKORW.Text = XKRWE

                    ElseIf .Name.Equals("XNO") AndAlso .IsStartElement Then
                        .Read()
                        XNO = Double.Parse(.Value, styles, invC)
                        If XNO <> 0.0 Then txtXNO.Text = XNO

                    ElseIf .Name.Equals("XNW") AndAlso .IsStartElement Then
                        .Read()
                        XNW = Double.Parse(.Value, styles, invC)
                        If XNW <> 0.0 Then txtXNW.Text = XNW

                    ElseIf .Name.Equals("SWCN") AndAlso .IsStartElement Then
                        .Read()
                        SWCN = Double.Parse(.Value, styles, invC)
                        If SWCN <> 0.0 Then txtSWC.Text = SWCN

                    ElseIf .Name.Equals("SORW") AndAlso .IsStartElement Then
                        .Read()
                        SORW = Double.Parse(.Value, styles, invC)
                        If SORW <> 0.0 Then txtSORW.Text = SORW

                    ElseIf .Name.Equals("PFORM") AndAlso .IsStartElement Then
                        .Read()
                        PFORM = Double.Parse(.Value, styles, invC)
                        If PFORM <> 0.0 Then txtPFORM.Text = PFORM

                    ElseIf .Name.Equals("TEMP") AndAlso .IsStartElement Then
                        .Read()
                        TEMP = Double.Parse(.Value, styles, invC)
                        If TEMP <> 0.0 Then txtTEMP.Text = TEMP

                    ElseIf .Name.Equals("SGG") AndAlso .IsStartElement Then
                        .Read()
                        SGG = Double.Parse(.Value, styles, invC)
                        If SGG <> 0.0 Then txtSGG.Text = SGG

                    ElseIf .Name.Equals("RS") AndAlso .IsStartElement Then
                        .Read()
                        RS = Double.Parse(.Value, styles, invC)
                        If RS <> 0.0 Then txtRS.Text = RS

                    ElseIf .Name.Equals("BOI") AndAlso .IsStartElement Then
                        .Read()
                        BOI = Double.Parse(.Value, styles, invC)
                        If BOI <> 0.0 Then txtBOI.Text = BOI

                    ElseIf .Name.Equals("BOF") AndAlso .IsStartElement Then
                        .Read()
                        BOF = Double.Parse(.Value, styles, invC)
                        If BOF <> 0.0 Then txtBOF.Text = BOF

                    ElseIf .Name.Equals("BW") AndAlso .IsStartElement Then
                        .Read()
                        BW = Double.Parse(.Value, styles, invC)
                        If BW <> 0.0 Then txtBWF.Text = BW

                    ElseIf .Name.Equals("SALN") AndAlso .IsStartElement Then
                        .Read()
                        SALN = Double.Parse(.Value, styles, invC)
                        ' Unlike its neighbours, SALN is written to its text box even when it is
                        ' 0, so a zero value is shown rather than skipped. FBW, FGC, POM and PGM
                        ' behave the same way.
                        txtSALN.Text = SALN

                    ElseIf .Name.Equals("VISO") AndAlso .IsStartElement Then
                        .Read()
                        VISO = Double.Parse(.Value, styles, invC)
                        If VISO <> 0.0 Then txtVISO.Text = VISO

                    ElseIf .Name.Equals("VISW") AndAlso .IsStartElement Then
                        .Read()
                        VISW = Double.Parse(.Value, styles, invC)
                        If VISW <> 0.0 Then txtVISW.Text = VISW

                    ElseIf .Name.Equals("OOIP") AndAlso .IsStartElement Then
                        .Read()
                        OOIP = Double.Parse(.Value, styles, invC)
                        If OOIP <> 0.0 Then txtOOIP.Text = OOIP

                    ElseIf .Name.Equals("COIL") AndAlso .IsStartElement Then
                        .Read()
                        COIL = Double.Parse(.Value, styles, invC)
                        If COIL <> 0.0 Then txtCOIL.Text = COIL

                    ElseIf .Name.Equals("FBW") AndAlso .IsStartElement Then
                        .Read()
                        FBW = Double.Parse(.Value, styles, invC)
                        ' No zero test here, so a stored 0 replaces whatever txtFBW held.
                        txtFBW.Text = FBW

                    ElseIf .Name.Equals("FGC") AndAlso .IsStartElement Then
                        .Read()
                        FGC = Double.Parse(.Value, styles, invC)
                        ' No zero test here either, so a stored 0 for FGC is shown.
                        txtFGC.Text = FGC

                    ElseIf .Name.Equals("DSIN") AndAlso .IsStartElement Then
                        .Read()
                        DSIN = Double.Parse(.Value, styles, invC)
                        If DSIN <> 0.0 Then txtDSIN.Text = DSIN

                    ElseIf .Name.Equals("WCLAY") AndAlso .IsStartElement Then
                        .Read()
                        WCLAY = Double.Parse(.Value, styles, invC)
                        If WCLAY <> 0.0 Then txtWCLAY.Text = WCLAY

                    ElseIf .Name.Equals("RHOR") AndAlso .IsStartElement Then
                        .Read()
                        RHOR = Double.Parse(.Value, styles, invC)
                        If RHOR <> 0.0 Then txtRHOR.Text = RHOR

                    ElseIf .Name.Equals("RHOS") AndAlso .IsStartElement Then
                        .Read()
                        RHOS = Double.Parse(.Value, styles, invC)
                        If RHOS <> 0.0 Then txtRHOS.Text = RHOS

                    ElseIf .Name.Equals("CS") AndAlso .IsStartElement Then
                        .Read()
                        CS = Double.Parse(.Value, styles, invC)
                        If CS <> 0.0 Then txtCS.Text = CS

                    ElseIf .Name.Equals("VPSDS") AndAlso .IsStartElement Then
                        .Read()
                        VPSDS = Double.Parse(.Value, styles, invC)
                        If VPSDS <> 0.0 Then txtVPSDS.Text = VPSDS

                    ElseIf .Name.Equals("EDIN") AndAlso .IsStartElement Then
                        .Read()
                        EDIN = Double.Parse(.Value, styles, invC)
                        If EDIN <> 0.0 Then txtEDIN.Text = EDIN

                    ElseIf .Name.Equals("QSS") AndAlso .IsStartElement Then
                        .Read()
                        QSS = Double.Parse(.Value, styles, invC)
                        If QSS <> 0.0 Then txtQSS.Text = QSS

                    ElseIf .Name.Equals("CP") AndAlso .IsStartElement Then
                        .Read()
                        CP = Double.Parse(.Value, styles, invC)
                        If CP <> 0.0 Then txtCP.Text = CP

                    ElseIf .Name.Equals("VPMB") AndAlso .IsStartElement Then
                        .Read()
                        VPMB = Double.Parse(.Value, styles, invC)
                        If VPMB <> 0.0 Then txtVPMB.Text = VPMB

                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                        ' Steps onto the element's text, which holds the date the case starts on.
                        .Read()
                        ' ParseExact requires exactly two-digit day, two-digit month and
                        ' four-digit year. Whatever separator the saving machine's culture used is
                        ' turned into "/" first and parsed with the invariant culture, so files
                        ' saved under any date separator are read the same way.
                        StartDate = Date.ParseExact(Regex.Replace(.Value, "\D+", "/"), "dd/MM/yyyy", CultureInfo.InvariantCulture)
                        ' A date outside the picker's allowed MinDate to MaxDate range makes this
                        ' assignment throw and ends the load.
                        dtSStartDate.Value = StartDate

                    ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement Then
                        .Read()
                        ' CalcFrequency is converted implicitly and then used as the list box
                        ' position, so an out-of-range number throws when it is applied.
                        CalcFrequency = .Value
                        lstFrequency.SelectedIndex = CalcFrequency
                    End If

                    ' Checked on every node, not once, so it uses IECON's value at this moment in
                    ' the pass. When the first chain has just called Read, the reader sits on a
                    ' text node whose Name is empty, so nothing in this chain matches on the same
                    ' pass.
                    If IECON = 1 Then

                        If .Name.Equals("MYears") AndAlso .IsStartElement Then
                            .Read()
                            ' MYears also decides after the loop how many PATI entries are parsed
                            ' and which PATI strings are read. It is shown only when non-zero.
                            MYears = .Value
                            If MYears <> 0 Then txtM.Text = MYears

                        ElseIf .Name.Equals("IDISC") AndAlso .IsStartElement Then
                            .Read()
                            IDISC = .Value
                            ' Same rule as the other combos: the stored number is the item
                            ' position.
                            cboIDISC.SelectedIndex = IDISC

                        ElseIf .Name.Equals("IPLIF") AndAlso .IsStartElement Then
                            .Read()
                            IPLIF = .Value
                            ' Same rule as the other combos: the stored number is the item
                            ' position.
                            cboIPLIF.SelectedIndex = IPLIF

                        ElseIf .Name.Equals("CCHM") AndAlso .IsStartElement Then
                            .Read()
                            CCHM = Double.Parse(.Value, styles, invC)
                            ' Cost and rate fields in this block follow the same pattern as the
                            ' reservoir fields: parse with styles and invC, and show only when
                            ' non-zero.
                            If CCHM <> 0.0 Then txtCCHM.Text = CCHM

                        ElseIf .Name.Equals("CSCAP") AndAlso .IsStartElement Then
                            .Read()
                            CSCAP = Double.Parse(.Value, styles, invC)
                            If CSCAP <> 0.0 Then txtCSCAP.Text = CSCAP

                        ElseIf .Name.Equals("CWAT") AndAlso .IsStartElement Then
                            .Read()
                            CWAT = Double.Parse(.Value, styles, invC)
                            If CWAT <> 0.0 Then txtCWAT.Text = CWAT

                        ElseIf .Name.Equals("CWCAP") AndAlso .IsStartElement Then
                            .Read()
                            CWCAP = Double.Parse(.Value, styles, invC)
                            If CWCAP <> 0.0 Then txtCWCAP.Text = CWCAP

                        ElseIf .Name.Equals("WOCOST") AndAlso .IsStartElement Then
                            .Read()
                            WOCOST = Double.Parse(.Value, styles, invC)
                            If WOCOST <> 0.0 Then txtWOCOST.Text = WOCOST

                        ElseIf .Name.Equals("WTCOST") AndAlso .IsStartElement Then
                            .Read()
                            WTCOST = Double.Parse(.Value, styles, invC)
                            If WTCOST <> 0.0 Then txtWTCOST.Text = WTCOST

                        ElseIf .Name.Equals("WCAP") AndAlso .IsStartElement Then
                            .Read()
                            WCAP = Double.Parse(.Value, styles, invC)
                            If WCAP <> 0.0 Then txtWCAP.Text = WCAP

                        ElseIf .Name.Equals("UNCO") AndAlso .IsStartElement Then
                            .Read()
                            UNCO = Double.Parse(.Value, styles, invC)
                            If UNCO <> 0.0 Then txtUNCO.Text = UNCO

                        ElseIf .Name.Equals("COSTRT") AndAlso .IsStartElement Then
                            .Read()
                            COSTRT = Double.Parse(.Value, styles, invC)
                            If COSTRT <> 0.0 Then txtCOSTRT.Text = COSTRT

                        ElseIf .Name.Equals("XDR") AndAlso .IsStartElement Then
                            .Read()
                            XDR = Double.Parse(.Value, styles, invC)
                            If XDR <> 0.0 Then txtXDR.Text = XDR

                        ElseIf .Name.Equals("XINF") AndAlso .IsStartElement Then
                            .Read()
                            XINF = Double.Parse(.Value, styles, invC)
                            If XINF <> 0.0 Then txtXINF.Text = XINF

                        ElseIf .Name.Equals("XROY") AndAlso .IsStartElement Then
                            .Read()
                            XROY = Double.Parse(.Value, styles, invC)
                            If XROY <> 0.0 Then txtXROY.Text = XROY

                        ElseIf .Name.Equals("XSEV") AndAlso .IsStartElement Then
                            .Read()
                            XSEV = Double.Parse(.Value, styles, invC)
                            If XSEV <> 0.0 Then txtXSEV.Text = XSEV

                        ElseIf .Name.Equals("XFIT") AndAlso .IsStartElement Then
                            .Read()
                            XFIT = Double.Parse(.Value, styles, invC)
                            If XFIT <> 0.0 Then txtXFIT.Text = XFIT

                        ElseIf .Name.Equals("DTIM") AndAlso .IsStartElement Then
                            .Read()
                            DTIM = Double.Parse(.Value, styles, invC)
                            If DTIM <> 0.0 Then txtDTIM.Text = DTIM

                        ElseIf .Name.Equals("XSTX") AndAlso .IsStartElement Then
                            .Read()
                            XSTX = Double.Parse(.Value, styles, invC)
                            If XSTX <> 0.0 Then txtXSTX.Text = XSTX

                        ElseIf .Name.Equals("ESCPO") AndAlso .IsStartElement Then
                            .Read()
                            ESCPO = Double.Parse(.Value, styles, invC)
                            If ESCPO <> 0.0 Then txtESCPO.Text = ESCPO

                        ElseIf .Name.Equals("ESCPG") AndAlso .IsStartElement Then
                            .Read()
                            ESCPG = Double.Parse(.Value, styles, invC)
                            If ESCPG <> 0.0 Then txtESCPG.Text = ESCPG

                        ElseIf .Name.Equals("ESCPI") AndAlso .IsStartElement Then
                            .Read()
                            ESCPI = Double.Parse(.Value, styles, invC)
                            If ESCPI <> 0.0 Then txtESCPI.Text = ESCPI

                        ElseIf .Name.Equals("ESCFO") AndAlso .IsStartElement Then
                            .Read()
                            ESCFO = Double.Parse(.Value, styles, invC)
                            If ESCFO <> 0.0 Then txtESCFO.Text = ESCFO

                        ElseIf .Name.Equals("ESCTR") AndAlso .IsStartElement Then
                            .Read()
                            ESCTR = Double.Parse(.Value, styles, invC)
                            If ESCTR <> 0.0 Then txtESCTR.Text = ESCTR

                        ElseIf .Name.Equals("ESCCT") AndAlso .IsStartElement Then
                            .Read()
                            ESCCT = Double.Parse(.Value, styles, invC)
                            If ESCCT <> 0.0 Then txtESCCT.Text = ESCCT

                        ElseIf .Name.Equals("ESCCI") AndAlso .IsStartElement Then
                            .Read()
                            ESCCI = Double.Parse(.Value, styles, invC)
                            If ESCCI <> 0.0 Then txtESCCI.Text = ESCCI

                        ElseIf .Name.Equals("ESCWO") AndAlso .IsStartElement Then
                            .Read()
                            ESCWO = Double.Parse(.Value, styles, invC)
                            If ESCWO <> 0.0 Then txtESCWO.Text = ESCWO

                        ElseIf .Name.Equals("POM") AndAlso .IsStartElement Then
                            .Read()
                            POM = Double.Parse(.Value, styles, invC)
                            ' POM is shown even when zero, as PGM is below, while the L and H
                            ' companions on either side are skipped at zero.
                            txtPOM.Text = POM

                        ElseIf .Name.Equals("POL") AndAlso .IsStartElement Then
                            .Read()
                            POL = Double.Parse(.Value, styles, invC)
                            If POL <> 0.0 Then txtPOL.Text = POL

                        ElseIf .Name.Equals("POH") AndAlso .IsStartElement Then
                            .Read()
                            POH = Double.Parse(.Value, styles, invC)
                            If POH <> 0.0 Then txtPOH.Text = POH

                        ElseIf .Name.Equals("PGM") AndAlso .IsStartElement Then
                            .Read()
                            PGM = Double.Parse(.Value, styles, invC)
                            ' Shown even at zero, like POM.
                            txtPGM.Text = PGM

                        ElseIf .Name.Equals("PGL") AndAlso .IsStartElement Then
                            .Read()
                            PGL = Double.Parse(.Value, styles, invC)
                            If PGL <> 0.0 Then txtPGL.Text = PGL

                        ElseIf .Name.Equals("PGH") AndAlso .IsStartElement Then
                            .Read()
                            PGH = Double.Parse(.Value, styles, invC)
                            If PGH <> 0.0 Then txtPGH.Text = PGH

                        ElseIf .Name.Equals("PIM") AndAlso .IsStartElement Then
                            .Read()
                            PIM = Double.Parse(.Value, styles, invC)
                            If PIM <> 0.0 Then txtPIM.Text = PIM

                        ElseIf .Name.Equals("PIL") AndAlso .IsStartElement Then
                            .Read()
                            PIL = Double.Parse(.Value, styles, invC)
                            If PIL <> 0.0 Then txtPIL.Text = PIL

                        ElseIf .Name.Equals("PIH") AndAlso .IsStartElement Then
                            .Read()
                            PIH = Double.Parse(.Value, styles, invC)
                            If PIH <> 0.0 Then txtPIH.Text = PIH

                        ElseIf .Name.Equals("PPM") AndAlso .IsStartElement Then
                            .Read()
                            PPM = Double.Parse(.Value, styles, invC)
                            If PPM <> 0.0 Then txtPPM.Text = PPM

                        ElseIf .Name.Equals("PPL") AndAlso .IsStartElement Then
                            .Read()
                            PPL = Double.Parse(.Value, styles, invC)
                            If PPL <> 0.0 Then txtPPL.Text = PPL

                        ElseIf .Name.Equals("PPH") AndAlso .IsStartElement Then
                            .Read()
                            PPH = Double.Parse(.Value, styles, invC)
                            If PPH <> 0.0 Then txtPPH.Text = PPH

                        ElseIf .Name.Equals("FOCM") AndAlso .IsStartElement Then
                            .Read()
                            FOCM = Double.Parse(.Value, styles, invC)
                            If FOCM <> 0.0 Then txtFOCM.Text = FOCM

                        ElseIf .Name.Equals("FOCL") AndAlso .IsStartElement Then
                            .Read()
                            FOCL = Double.Parse(.Value, styles, invC)
                            If FOCL <> 0.0 Then txtFOCL.Text = FOCL

                        ElseIf .Name.Equals("FOCH") AndAlso .IsStartElement Then
                            .Read()
                            FOCH = Double.Parse(.Value, styles, invC)
                            If FOCH <> 0.0 Then txtFOCH.Text = FOCH

                        ElseIf .Name.Equals("OPCM") AndAlso .IsStartElement Then
                            .Read()
                            OPCM = Double.Parse(.Value, styles, invC)
                            If OPCM <> 0.0 Then txtOPCM.Text = OPCM

                        ElseIf .Name.Equals("OPCL") AndAlso .IsStartElement Then
                            .Read()
                            OPCL = Double.Parse(.Value, styles, invC)
                            If OPCL <> 0.0 Then txtOPCL.Text = OPCL

                        ElseIf .Name.Equals("OPCH") AndAlso .IsStartElement Then
                            .Read()
                            OPCH = Double.Parse(.Value, styles, invC)
                            If OPCH <> 0.0 Then txtOPCH.Text = OPCH

                        ElseIf .Name.Equals("TRPM") AndAlso .IsStartElement Then
                            .Read()
                            TRPM = Double.Parse(.Value, styles, invC)
                            If TRPM <> 0.0 Then txtTRPM.Text = TRPM

                        ElseIf .Name.Equals("TRPL") AndAlso .IsStartElement Then
                            .Read()
                            TRPL = Double.Parse(.Value, styles, invC)
                            If TRPL <> 0.0 Then txtTRPL.Text = TRPL

                        ElseIf .Name.Equals("TRPH") AndAlso .IsStartElement Then
                            .Read()
                            TRPH = Double.Parse(.Value, styles, invC)
                            If TRPH <> 0.0 Then txtTRPH.Text = TRPH

                        ElseIf .Name.Equals("CTPM") AndAlso .IsStartElement Then
                            .Read()
                            CTPM = Double.Parse(.Value, styles, invC)
                            If CTPM <> 0.0 Then txtCTPM.Text = CTPM

                        ElseIf .Name.Equals("CTPL") AndAlso .IsStartElement Then
                            .Read()
                            CTPL = Double.Parse(.Value, styles, invC)
                            If CTPL <> 0.0 Then txtCTPL.Text = CTPL

                        ElseIf .Name.Equals("CTPH") AndAlso .IsStartElement Then
                            .Read()
                            CTPH = Double.Parse(.Value, styles, invC)
                            If CTPH <> 0.0 Then txtCTPH.Text = CTPH

                        ElseIf .Name.Equals("CIPM") AndAlso .IsStartElement Then
                            .Read()
                            CIPM = Double.Parse(.Value, styles, invC)
                            If CIPM <> 0.0 Then txtCIPM.Text = CIPM

                        ElseIf .Name.Equals("CIPL") AndAlso .IsStartElement Then
                            .Read()
                            CIPL = Double.Parse(.Value, styles, invC)
                            If CIPL <> 0.0 Then txtCIPL.Text = CIPL

                        ElseIf .Name.Equals("CIPH") AndAlso .IsStartElement Then
                            .Read()
                            CIPH = Double.Parse(.Value, styles, invC)
                            If CIPH <> 0.0 Then txtCIPH.Text = CIPH

                        ElseIf .Name.Equals("PATI_String1") AndAlso .IsStartElement Then
                            .Read()
                            ' The five PATI strings are kept as raw text here. They are split and
                            ' parsed only after the whole file has been read, when MYears holds
                            ' its final value. Each string carries up to ten comma-separated
                            ' yearly values.
                            PATI_String1 = .Value
                        ElseIf .Name.Equals("PATI_String2") AndAlso .IsStartElement Then
                            .Read()
                            PATI_String2 = .Value
                        ElseIf .Name.Equals("PATI_String3") AndAlso .IsStartElement Then
                            .Read()
                            PATI_String3 = .Value
                        ElseIf .Name.Equals("PATI_String4") AndAlso .IsStartElement Then
                            .Read()
                            PATI_String4 = .Value
                        ElseIf .Name.Equals("PATI_String5") AndAlso .IsStartElement Then
                            .Read()
                            PATI_String5 = .Value
                        End If
                    End If

                End While
            End With

            ' The PATI array and the grid are only touched when IECON ends the pass at 1.
            ' Otherwise PATI keeps whatever it held before.
            If IECON = 1 Then
                ' Years are packed ten per string, so MYears decides how many strings are read and
                ' how far into the last one. For example, MYears = 23 takes PATI(1..10) from
                ' string 1, PATI(11..20) from string 2 and PATI(21..23) from the first three
                ' entries of string 3. A string with fewer entries than needed throws
                ' IndexOutOfRangeException, which is caught below.
                If MYears > 0 And MYears <= 10 Then
                    strings = PATI_String1.Split(New Char() {","c})
                    For i = 0 To MYears - 1
                        ' PATI is filled from index 1, so year n of the file lands in PATI(n) and
                        ' PATI(0) is not written here.
                        PATI(i + 1) = Double.Parse(strings(i), styles, invC)
                    Next
                ElseIf MYears > 10 And MYears <= 20 Then
                    ' From 11 to 20 years, the first string is read in full and the second
                    ' supplies the rest.
                    strings = PATI_String1.Split(New Char() {","c})
                    For i = 0 To 9
                        PATI(i + 1) = Double.Parse(strings(i), styles, invC)
                    Next
                    strings = PATI_String2.Split(New Char() {","c})
                    ' The loop index runs over absolute years. Subtracting 10 maps year 11 back to
                    ' entry 0 of the second string.
                    For i = 10 To MYears - 1
                        PATI(i + 1) = Double.Parse(strings(i - 10), styles, invC)
                    Next

                ElseIf MYears > 20 And MYears <= 30 Then
                    ' From 21 to 30 years, the first two strings are read in full and the third
                    ' supplies the rest.
                    strings = PATI_String1.Split(New Char() {","c})
                    For i = 0 To 9
                        PATI(i + 1) = Double.Parse(strings(i), styles, invC)
                    Next
                    strings = PATI_String2.Split(New Char() {","c})
                    For i = 10 To 19
                        PATI(i + 1) = Double.Parse(strings(i - 10), styles, invC)
                    Next
                    strings = PATI_String3.Split(New Char() {","c})
                    ' Subtracting 20 maps year 21 to entry 0 of the third string. For MYears = 30
                    ' this reads entries 0 to 9.
                    For i = 20 To MYears - 1
                        PATI(i + 1) = Double.Parse(strings(i - 20), styles, invC)
                    Next

                ElseIf MYears > 30 And MYears <= 40 Then
                    ' From 31 to 40 years, three strings are read in full and the fourth supplies
                    ' the rest.
                    strings = PATI_String1.Split(New Char() {","c})
                    For i = 0 To 9
                        PATI(i + 1) = Double.Parse(strings(i), styles, invC)
                    Next
                    strings = PATI_String2.Split(New Char() {","c})
                    For i = 10 To 19
                        PATI(i + 1) = Double.Parse(strings(i - 10), styles, invC)
                    Next
                    strings = PATI_String3.Split(New Char() {","c})
                    For i = 20 To 29
                        PATI(i + 1) = Double.Parse(strings(i - 20), styles, invC)
                    Next
                    strings = PATI_String4.Split(New Char() {","c})
                    ' Subtracting 30 maps year 31 to entry 0 of the fourth string.
                    For i = 30 To MYears - 1
                        PATI(i + 1) = Double.Parse(strings(i - 30), styles, invC)
                    Next

                ElseIf MYears > 40 And MYears <= 50 Then
                    ' From 41 to 50 years, four strings are read in full and the fifth supplies
                    ' the rest. Any MYears of 0, negative or above 50 matches no branch, so PATI
                    ' is left unchanged.
                    strings = PATI_String1.Split(New Char() {","c})
                    For i = 0 To 9
                        PATI(i + 1) = Double.Parse(strings(i), styles, invC)
                    Next
                    strings = PATI_String2.Split(New Char() {","c})
                    For i = 10 To 19
                        PATI(i + 1) = Double.Parse(strings(i - 10), styles, invC)
                    Next
                    strings = PATI_String3.Split(New Char() {","c})
                    For i = 20 To 29
                        PATI(i + 1) = Double.Parse(strings(i - 20), styles, invC)
                    Next
                    strings = PATI_String4.Split(New Char() {","c})
                    For i = 30 To 39
                        PATI(i + 1) = Double.Parse(strings(i - 30), styles, invC)
                    Next
                    strings = PATI_String5.Split(New Char() {","c})
                    ' Subtracting 40 maps year 41 to entry 0 of the fifth string. For MYears = 50
                    ' this reads all ten entries.
                    For i = 40 To MYears - 1
                        PATI(i + 1) = Double.Parse(strings(i - 40), styles, invC)
                    Next
                End If

                ' Runs after PATI has been filled for this file, and it also runs when MYears fell
                ' outside 1 to 50 and no PATI entry was parsed.
                gridfill_gridPatternsPerYear(MYears)
            End If
        Catch excep As Exception
            ' Any failure lands here, such as unreadable XML, a number that does not parse, an
            ' out-of-range control index or a short PATI string. Fields and controls assigned
            ' before the failure keep their new values, so the form can show a partly loaded case.
            Cursor = Cursors.Default
            MsgBox(excep.Message)
            ' The file is dropped from the recently used list so the failing file is not offered
            ' there again.
            m_MruList.Remove(file_name)
        Finally
            ' Runs on success and failure alike, so the cursor is restored and the file handle
            ' released however the load ended.
            Cursor = Cursors.Default
            XmlFile.Close()
        End Try

    End Sub

End Class
