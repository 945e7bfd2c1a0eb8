' Loads a saved CO2 flood case from an XML file into the form. Each recognised element's text is
' parsed into the matching class-level field, and for most elements it is also copied into an
' input control. The file is walked once, node by node, so file order matters where one value
' gates others. Economic elements count only after IECON has been read as 1, and the four debt
' elements only after IDEBT has been read as 1. After the pass, when IECON is 1, the per-year PATI
' values are rebuilt from up to five comma-separated strings and passed to
' gridfill_gridPatternsPerYear. Any conversion or control error ends the load, shows the message
' and drops the file from m_MruList; values set before the error stay in place.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Xml
Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
 
    ''' <summary>
    ''' Most branches below follow one pattern. On a start tag with the wanted name, one extra Read
    ''' moves onto the element's text node, and that node's Value is parsed. The loop's next Read
    ''' then steps onto the matching end tag, so each element is handled in one pass.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)

        ' The caption is set from the file name before any content is read, so it shows the new
        ' name even when the load fails part way.
        Me.Text = "CO2 Miscible Flood Predictive Model [" & FileTitle(file_name) & "]"

        Dim objReader As System.Xml.XmlTextReader = Nothing
        objReader = New XmlTextReader(file_name)
        ' Whitespace-only nodes are not returned, so each Read lands on an element, text or
        ' end-tag node rather than on indentation between tags.
        objReader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, external DTDs or entities named in the file are not fetched while it
        ' is read.
        objReader.XmlResolver = Nothing

        Try
            With objReader
                ' A single forward pass over every node; Read returns False at the end of the
                ' document and the loop stops.
                Do While .Read()
                    'Interpret the Xml using standard .Net Xml methods
                    'Heriarchy is not interogated , simple a read exercise
                    If .Name.Equals("Title") AndAlso .IsStartElement Then
                        ' Only this branch guards against an empty element. For an empty Title
                        ' element the extra Read is skipped, and the element's own Value is the
                        ' empty string. For a Title element containing the text Case A, the Read
                        ' moves onto the text node and CaseTitle becomes Case A.
                        If Not .IsEmptyElement Then .Read()
                        CaseTitle = .Value
                        ' An empty title leaves the text box showing whatever it had before, while
                        ' CaseTitle is still set to the empty string.
                        If CaseTitle <> "" Then txtTitle.Text = CaseTitle
                    ElseIf .Name.Equals("IRES") AndAlso .IsStartElement Then
                        ' Every branch except Title reads unconditionally. On an empty element
                        ' this Read lands on the following node, whose Value is normally empty, so
                        ' the conversion on the next line throws and control passes to the Catch.
                        .Read()
                        IRES = CInt(.Value)
                        ' The stored code and the list position differ. Code 3 selects the first
                        ' item, code 1 the third, and every other code, such as 2, the second.
                        ' IRES itself keeps the exact code read.
                        If IRES = 3 Then
                            cboIRES.SelectedIndex = 0
                        ElseIf IRES = 1 Then
                            cboIRES.SelectedIndex = 2
                        Else
                            cboIRES.SelectedIndex = 1
                        End If
                    ElseIf .Name.Equals("IOUT") AndAlso .IsStartElement Then
                        .Read()
                        IOUT = CInt(.Value)
                        ' Code 3 selects the first item and 4 the second. Any other code, for
                        ' example 1 or 2, selects the third, so different codes can show the same
                        ' entry while IOUT keeps the value read.
                        If IOUT = 3 Then
                            cboIOUT.SelectedIndex = 0
                        ElseIf IOUT = 4 Then
                            cboIOUT.SelectedIndex = 1
                        Else
                            cboIOUT.SelectedIndex = 2
                        End If
                    ElseIf .Name.Equals("ISOL") AndAlso .IsStartElement Then
                        .Read()
                        ISOL = CInt(.Value)
                        ' ISOL is used directly as the list position. A value outside the combo
                        ' box's range makes the SelectedIndex setter throw
                        ' ArgumentOutOfRangeException, which ends the load in the Catch.
                        cboISOL.SelectedIndex = ISOL
                    ElseIf .Name.Equals("IECON") AndAlso .IsStartElement Then
                        .Read()
                        ' IECON is kept in the field, not just shown, because the economic block
                        ' further down tests this field on every later node. IECON must therefore
                        ' come before those elements in the file.
                        IECON = CInt(.Value)
                        cboIECON.SelectedIndex = IECON
                    ElseIf .Name.Equals("DEPTH") AndAlso .IsStartElement Then
                        .Read()
                        ' Numbers are parsed with the class-level styles and invC rather than the
                        ' thread's culture. The Text assignment below turns the Double back into a
                        ' string implicitly, which Option Strict Off allows and which follows the
                        ' current culture.
                        DEPTH = Double.Parse(.Value, styles, invC)
                        ' A zero value updates the field but leaves the text box unchanged, so the
                        ' box keeps whatever it showed before and can disagree with DEPTH until
                        ' the user edits it.
                        If DEPTH <> 0 Then txtDEPTH.Text = DEPTH
                    ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement Then
                        .Read()
                        ' The raw text is assigned without Double.Parse, so any numeric conversion
                        ' here is an implicit one allowed by Option Strict Off. The next line uses
                        ' the result as a list position, and non-numeric or out-of-range text
                        ' throws into the Catch.
                        AreaUnits = .Value
                        cboArea.SelectedIndex = AreaUnits
                    ElseIf .Name.Equals("AREA") AndAlso .IsStartElement Then
                        .Read()
                        AREA = Double.Parse(.Value, styles, invC)
                        If AREA <> 0 Then txtArea.Text = AREA
                    ElseIf .Name.Equals("POROS") AndAlso .IsStartElement Then
                        .Read()
                        POROS = Double.Parse(.Value, styles, invC)
                        If POROS <> 0 Then txtPOROS.Text = POROS
                    ElseIf .Name.Equals("PERM") AndAlso .IsStartElement Then
                        .Read()
                        PERM = Double.Parse(.Value, styles, invC)
                        If PERM <> 0 Then txtPERM.Text = PERM
                    ElseIf .Name.Equals("THICK") AndAlso .IsStartElement Then
                        .Read()
                        THICK = Double.Parse(.Value, styles, invC)
                        If THICK <> 0 Then txtTHICK.Text = THICK
                    ElseIf .Name.Equals("XKVH") AndAlso .IsStartElement Then
                        .Read()
                        XKVH = Double.Parse(.Value, styles, invC)
                        ' Unlike most fields, XKVH is shown even when it is zero. VDP, YK, BCO2,
                        ' SALN, VISC, POM and PGM behave the same way, so a stored zero replaces
                        ' the control's previous text.
                        txtXKVH.Text = XKVH
                    ElseIf .Name.Equals("VDPL") AndAlso .IsStartElement Then
                        .Read()
                        VDPL = Double.Parse(.Value, styles, invC)
                        If VDPL <> 0 Then txtVDPL.Text = VDPL
                    ElseIf .Name.Equals("API") AndAlso .IsStartElement Then
                        .Read()
                        API = Double.Parse(.Value, styles, invC)
                        If API <> 0 Then txtAPI.Text = API
                    ElseIf .Name.Equals("XKROE") AndAlso .IsStartElement Then
                        .Read()
                        XKROE = Double.Parse(.Value, styles, invC)
                        If XKROE <> 0 Then txtXKROE.Text = XKROE
                    ElseIf .Name.Equals("XKRWE") AndAlso .IsStartElement Then
                        .Read()
                        XKRWE = Double.Parse(.Value, styles, invC)
                        If XKRWE <> 0 Then txtXKRWE.Text = XKRWE
                    ElseIf .Name.Equals("XNO") AndAlso .IsStartElement Then
                        .Read()
                        XNO = Double.Parse(.Value, styles, invC)
                        If XNO <> 0 Then txtXNO.Text = XNO
                    ElseIf .Name.Equals("XNW") AndAlso .IsStartElement Then
                        .Read()
                        XNW = Double.Parse(.Value, styles, invC)
                        If XNW <> 0 Then txtXNW.Text = XNW
                    ElseIf .Name.Equals("SWCN") AndAlso .IsStartElement Then
                        .Read()
                        SWCN = Double.Parse(.Value, styles, invC)
                        If SWCN <> 0 Then txtSWCN.Text = SWCN
                    ElseIf .Name.Equals("SORW") AndAlso .IsStartElement Then
                        .Read()
                        SORW = Double.Parse(.Value, styles, invC)
                        If SORW <> 0 Then txtSORW.Text = SORW
                    ElseIf .Name.Equals("PRES") AndAlso .IsStartElement Then
                        .Read()
                        PRES = Double.Parse(.Value, styles, invC)
                        If PRES <> 0 Then txtPRES.Text = PRES
                    ElseIf .Name.Equals("TRES") AndAlso .IsStartElement Then
                        .Read()
                        TRES = Double.Parse(.Value, styles, invC)
                        If TRES <> 0 Then txtTRES.Text = TRES
                    ElseIf .Name.Equals("NoLayers") AndAlso .IsStartElement Then
                        .Read()
                        ' The element is named NoLayers but fills LAYERS. It is parsed as a Double
                        ' and written to the combo box text rather than to SelectedIndex.
                        LAYERS = Double.Parse(.Value, styles, invC)
                        If LAYERS <> 0 Then cboLayers.Text = LAYERS
                    ElseIf .Name.Equals("VDP") AndAlso .IsStartElement Then
                        .Read()
                        VDP = Double.Parse(.Value, styles, invC)
                        txtVDP.Text = VDP
                    ElseIf .Name.Equals("YK") AndAlso .IsStartElement Then
                        .Read()
                        YK = Double.Parse(.Value, styles, invC)
                        txtYK.Text = YK
                    ElseIf .Name.Equals("SGG") AndAlso .IsStartElement Then
                        .Read()
                        SGG = Double.Parse(.Value, styles, invC)
                        If SGG <> 0 Then txtSGG.Text = SGG
                    ElseIf .Name.Equals("RS") AndAlso .IsStartElement Then
                        .Read()
                        RS = Double.Parse(.Value, styles, invC)
                        If RS <> 0 Then txtRS.Text = RS
                    ElseIf .Name.Equals("BO") AndAlso .IsStartElement Then
                        .Read()
                        BO = Double.Parse(.Value, styles, invC)
                        If BO <> 0 Then txtBO.Text = BO
                    ElseIf .Name.Equals("BCO2") AndAlso .IsStartElement Then
                        .Read()
                        BCO2 = Double.Parse(.Value, styles, invC)
                        txtBCO2.Text = BCO2
                    ElseIf .Name.Equals("BW") AndAlso .IsStartElement Then
                        .Read()
                        BW = Double.Parse(.Value, styles, invC)
                        If BW <> 0 Then txtBW.Text = BW
                    ElseIf .Name.Equals("SALN") AndAlso .IsStartElement Then
                        .Read()
                        SALN = Double.Parse(.Value, styles, invC)
                        txtSALN.Text = SALN
                    ElseIf .Name.Equals("VOIL") AndAlso .IsStartElement Then
                        .Read()
                        VOIL = Double.Parse(.Value, styles, invC)
                        If VOIL <> 0 Then txtVOIL.Text = VOIL
                    ElseIf .Name.Equals("VISC") AndAlso .IsStartElement Then
                        .Read()
                        VISC = Double.Parse(.Value, styles, invC)
                        txtVISC.Text = VISC
                    ElseIf .Name.Equals("VWAT") AndAlso .IsStartElement Then
                        .Read()
                        VWAT = Double.Parse(.Value, styles, invC)
                        If VWAT <> 0 Then txtVWAT.Text = VWAT
                    ElseIf .Name.Equals("FOINIT") AndAlso .IsStartElement Then
                        .Read()
                        FOINIT = Double.Parse(.Value, styles, invC)
                        If FOINIT <> 0 Then txtFOINIT.Text = FOINIT
                    ElseIf .Name.Equals("DELTR") AndAlso .IsStartElement Then
                        .Read()
                        DELTR = Double.Parse(.Value, styles, invC)
                        If DELTR <> 0 Then txtDELTR.Text = DELTR
                    ElseIf .Name.Equals("DELC3") AndAlso .IsStartElement Then
                        .Read()
                        DELC3 = Double.Parse(.Value, styles, invC)
                        If DELC3 <> 0 Then txtDELC3.Text = DELC3
                    ElseIf .Name.Equals("QRES") AndAlso .IsStartElement Then
                        .Read()
                        QRES = Double.Parse(.Value, styles, invC)
                        If QRES <> 0 Then txtQRES.Text = QRES
                    ElseIf .Name.Equals("WAG") AndAlso .IsStartElement Then
                        .Read()
                        WAG = Double.Parse(.Value, styles, invC)
                        ' The value goes to udWAG.Value rather than to a Text property, and only
                        ' when it is non-zero.
                        If WAG <> 0 Then udWAG.Value = WAG
                    ElseIf .Name.Equals("HPVWSI") AndAlso .IsStartElement Then
                        .Read()
                        HPVWSI = Double.Parse(.Value, styles, invC)
                        If HPVWSI <> 0 Then txtHPVWSI.Text = HPVWSI
                    ElseIf .Name.Equals("PVMAX") AndAlso .IsStartElement Then
                        .Read()
                        PVMAX = Double.Parse(.Value, styles, invC)
                        If PVMAX <> 0 Then txtPVMAX.Text = PVMAX
                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                        .Read()
                        ' The text must match day/month/four-digit-year exactly. Any run of
                        ' non-digit characters between the parts is read as the date separator,
                        ' so the file text may use whichever separator it was saved with.
                        StartDate = DateTime.ParseExact(Regex.Replace(.Value, "\D+", "/"), "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                        ' Text that does not fit the exact pattern, for example a two-digit year,
                        ' makes ParseExact throw FormatException, and the load ends in the Catch.
                        dtSStartDate.Value = StartDate
                    ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement Then
                        .Read()
                        ' Like AreaUnits, the raw text is stored and then used as a list position
                        ' for lstFrequency.
                        CalcFrequency = .Value
                        lstFrequency.SelectedIndex = CalcFrequency
                    End If
                    ' This If is separate from the ElseIf chain above and is tested on every node.
                    ' When a branch above has just matched, its extra Read has moved onto a text
                    ' node whose Name is empty, so nothing here can match the same element again.
                    ' While IECON is not 1, every element in this block is ignored, including any
                    ' that appear in the file before IECON.
                    If IECON = 1 Then
                        If .Name.Equals("MYears") AndAlso .IsStartElement Then
                            .Read()
                            ' MYears is taken from the raw text by implicit conversion. After the
                            ' loop it decides how many PATI values are parsed and what is passed
                            ' to the grid fill.
                            MYears = .Value
                            If MYears <> 0 Then txtM.Text = MYears
                        ElseIf .Name.Equals("IDISC") AndAlso .IsStartElement Then
                            .Read()
                            IDISC = .Value
                            ' IDISC is used directly as the list position, so a value outside the
                            ' list's range throws into the Catch.
                            cboIDISC.SelectedIndex = IDISC
                        ElseIf .Name.Equals("IPLIF") AndAlso .IsStartElement Then
                            .Read()
                            IPLIF = .Value
                            cboIPLIF.SelectedIndex = IPLIF
                        ElseIf .Name.Equals("IYPL") AndAlso .IsStartElement Then
                            .Read()
                            IYPL = .Value
                            If IYPL <> 0 Then txtIYPL.Text = IYPL
                        ElseIf .Name.Equals("IYCS") AndAlso .IsStartElement Then
                            .Read()
                            IYCS = .Value
                            If IYCS <> 0 Then txtIYCS.Text = IYCS
                        ElseIf .Name.Equals("IDEBT") AndAlso .IsStartElement Then
                            .Read()
                            ' IDEBT is stored and shown here and then tested by the next four
                            ' branches. IDEBT must come before PCTDBT, DBTINT, NYRRPY and NYPAID
                            ' in the file, otherwise they are skipped.
                            IDEBT = .Value
                            cboIDEBT.SelectedIndex = IDEBT
                        ElseIf IDEBT = 1 AndAlso .Name.Equals("PCTDBT") AndAlso .IsStartElement Then
                            .Read()
                            PCTDBT = Double.Parse(.Value, styles, invC)
                            If PCTDBT <> 0 Then txtPCTDBT.Text = PCTDBT
                        ElseIf IDEBT = 1 AndAlso .Name.Equals("DBTINT") AndAlso .IsStartElement Then
                            .Read()
                            DBTINT = Double.Parse(.Value, styles, invC)
                            If DBTINT <> 0 Then txtDBTINT.Text = DBTINT
                        ElseIf IDEBT = 1 AndAlso .Name.Equals("NYRRPY") AndAlso .IsStartElement Then
                            .Read()
                            NYRRPY = Double.Parse(.Value, styles, invC)
                            If NYRRPY <> 0 Then txtNYRRPY.Text = NYRRPY
                        ElseIf IDEBT = 1 AndAlso .Name.Equals("NYPAID") AndAlso .IsStartElement Then
                            .Read()
                            NYPAID = Double.Parse(.Value, styles, invC)
                            If NYPAID <> 0 Then txtNYPAID.Text = NYPAID
                        ElseIf .Name.Equals("CSEP") AndAlso .IsStartElement Then
                            .Read()
                            CSEP = Double.Parse(.Value, styles, invC)
                            If CSEP <> 0 Then txtCSEP.Text = CSEP
                        ElseIf .Name.Equals("CSCAP") AndAlso .IsStartElement Then
                            .Read()
                            CSCAP = Double.Parse(.Value, styles, invC)
                            If CSCAP <> 0 Then txtCSCAP.Text = CSCAP
                        ElseIf .Name.Equals("WOCOST") AndAlso .IsStartElement Then
                            .Read()
                            WOCOST = Double.Parse(.Value, styles, invC)
                            If WOCOST <> 0 Then txtWOCOST.Text = WOCOST
                        ElseIf .Name.Equals("WTCOST") AndAlso .IsStartElement Then
                            .Read()
                            WTCOST = Double.Parse(.Value, styles, invC)
                            If WTCOST <> 0 Then txtWTCOST.Text = WTCOST
                        ElseIf .Name.Equals("WCAP") AndAlso .IsStartElement Then
                            .Read()
                            WCAP = Double.Parse(.Value, styles, invC)
                            If WCAP <> 0 Then txtWCAP.Text = WCAP
                        ElseIf .Name.Equals("UNCO") AndAlso .IsStartElement Then
                            .Read()
                            UNCO = Double.Parse(.Value, styles, invC)
                            If UNCO <> 0 Then txtUNCO.Text = UNCO
                        ElseIf .Name.Equals("COSTRT") AndAlso .IsStartElement Then
                            .Read()
                            COSTRT = Double.Parse(.Value, styles, invC)
                            If COSTRT <> 0 Then txtCOSTRT.Text = COSTRT
                        ElseIf .Name.Equals("CPIPL") AndAlso .IsStartElement Then
                            .Read()
                            CPIPL = Double.Parse(.Value, styles, invC)
                            If CPIPL <> 0 Then txtCPIPL.Text = CPIPL
                        ElseIf .Name.Equals("PIPEL") AndAlso .IsStartElement Then
                            .Read()
                            PIPEL = Double.Parse(.Value, styles, invC)
                            If PIPEL <> 0 Then txtPIPEL.Text = PIPEL
                        ElseIf .Name.Equals("PCAP") AndAlso .IsStartElement Then
                            .Read()
                            PCAP = Double.Parse(.Value, styles, invC)
                            If PCAP <> 0 Then txtPCAP.Text = PCAP
                        ElseIf .Name.Equals("PDPM") AndAlso .IsStartElement Then
                            .Read()
                            PDPM = Double.Parse(.Value, styles, invC)
                            If PDPM <> 0 Then txtPDPM.Text = PDPM
                        ElseIf .Name.Equals("PFOC") AndAlso .IsStartElement Then
                            .Read()
                            PFOC = Double.Parse(.Value, styles, invC)
                            If PFOC <> 0 Then txtPFOC.Text = PFOC
                        ElseIf .Name.Equals("XDR") AndAlso .IsStartElement Then
                            .Read()
                            XDR = Double.Parse(.Value, styles, invC)
                            If XDR <> 0 Then txtXDR.Text = XDR
                        ElseIf .Name.Equals("XINF") AndAlso .IsStartElement Then
                            .Read()
                            XINF = Double.Parse(.Value, styles, invC)
                            If XINF <> 0 Then txtXINF.Text = XINF
                        ElseIf .Name.Equals("XROY") AndAlso .IsStartElement Then
                            .Read()
                            XROY = Double.Parse(.Value, styles, invC)
                            If XROY <> 0 Then txtXROY.Text = XROY
                        ElseIf .Name.Equals("XSEV") AndAlso .IsStartElement Then
                            .Read()
                            XSEV = Double.Parse(.Value, styles, invC)
                            If XSEV <> 0 Then txtXSEV.Text = XSEV
                        ElseIf .Name.Equals("XFIT") AndAlso .IsStartElement Then
                            .Read()
                            XFIT = Double.Parse(.Value, styles, invC)
                            If XFIT <> 0 Then txtXFIT.Text = XFIT
                        ElseIf .Name.Equals("DTIM") AndAlso .IsStartElement Then
                            .Read()
                            DTIM = Double.Parse(.Value, styles, invC)
                            If DTIM <> 0 Then txtDTIM.Text = DTIM
                        ElseIf .Name.Equals("XSTX") AndAlso .IsStartElement Then
                            .Read()
                            XSTX = Double.Parse(.Value, styles, invC)
                            If XSTX <> 0 Then txtXSTX.Text = XSTX
                        ElseIf .Name.Equals("ESCPO") AndAlso .IsStartElement Then
                            .Read()
                            ESCPO = Double.Parse(.Value, styles, invC)
                            If ESCPO <> 0 Then txtESCPO.Text = ESCPO
                        ElseIf .Name.Equals("ESCPG") AndAlso .IsStartElement Then
                            .Read()
                            ESCPG = Double.Parse(.Value, styles, invC)
                            If ESCPG <> 0 Then txtESCPG.Text = ESCPG
                        ElseIf .Name.Equals("ESCPI") AndAlso .IsStartElement Then
                            .Read()
                            ESCPI = Double.Parse(.Value, styles, invC)
                            If ESCPI <> 0 Then txtESCPI.Text = ESCPI
                        ElseIf .Name.Equals("ESCFO") AndAlso .IsStartElement Then
                            .Read()
                            ESCFO = Double.Parse(.Value, styles, invC)
                            If ESCFO <> 0 Then txtESCFO.Text = ESCFO
                        ElseIf .Name.Equals("ESCTR") AndAlso .IsStartElement Then
                            .Read()
                            ESCTR = Double.Parse(.Value, styles, invC)
                            If ESCTR <> 0 Then txtESCTR.Text = ESCTR
                        ElseIf .Name.Equals("ESCCT") AndAlso .IsStartElement Then
                            .Read()
                            ESCCT = Double.Parse(.Value, styles, invC)
                            If ESCCT <> 0 Then txtESCCT.Text = ESCCT
                        ElseIf .Name.Equals("ESCCI") AndAlso .IsStartElement Then
                            .Read()
                            ESCCI = Double.Parse(.Value, styles, invC)
                            If ESCCI <> 0 Then txtESCCI.Text = ESCCI
                        ElseIf .Name.Equals("ESCWO") AndAlso .IsStartElement Then
                            .Read()
                            ESCWO = Double.Parse(.Value, styles, invC)
                            If ESCWO <> 0 Then txtESCWO.Text = ESCWO
                        ElseIf .Name.Equals("POM") AndAlso .IsStartElement Then
                            .Read()
                            POM = Double.Parse(.Value, styles, invC)
                            ' POM is written to its text box even when zero, unlike POL and POH
                            ' next to it; PGM below is treated the same way.
                            txtPOM.Text = POM
                        ElseIf .Name.Equals("POL") AndAlso .IsStartElement Then
                            .Read()
                            POL = Double.Parse(.Value, styles, invC)
                            If POL <> 0 Then txtPOL.Text = POL
                        ElseIf .Name.Equals("POH") AndAlso .IsStartElement Then
                            .Read()
                            POH = Double.Parse(.Value, styles, invC)
                            If POH <> 0 Then txtPOH.Text = POH
                        ElseIf .Name.Equals("PGM") AndAlso .IsStartElement Then
                            .Read()
                            PGM = Double.Parse(.Value, styles, invC)
                            txtPGM.Text = PGM
                        ElseIf .Name.Equals("PGL") AndAlso .IsStartElement Then
                            .Read()
                            PGL = Double.Parse(.Value, styles, invC)
                            If PGL <> 0 Then txtPGL.Text = PGL
                        ElseIf .Name.Equals("PGH") AndAlso .IsStartElement Then
                            .Read()
                            PGH = Double.Parse(.Value, styles, invC)
                            If PGH <> 0 Then txtPGH.Text = PGH
                        ElseIf .Name.Equals("PIM") AndAlso .IsStartElement Then
                            .Read()
                            PIM = Double.Parse(.Value, styles, invC)
                            If PIM <> 0 Then txtPIM.Text = PIM
                        ElseIf .Name.Equals("PIL") AndAlso .IsStartElement Then
                            .Read()
                            PIL = Double.Parse(.Value, styles, invC)
                            If PIL <> 0 Then txtPIL.Text = PIL
                        ElseIf .Name.Equals("PIH") AndAlso .IsStartElement Then
                            .Read()
                            PIH = Double.Parse(.Value, styles, invC)
                            If PIH <> 0 Then txtPIH.Text = PIH
                        ElseIf .Name.Equals("FOCM") AndAlso .IsStartElement Then
                            .Read()
                            FOCM = Double.Parse(.Value, styles, invC)
                            If FOCM <> 0 Then txtFOCM.Text = FOCM
                        ElseIf .Name.Equals("FOCL") AndAlso .IsStartElement Then
                            .Read()
                            FOCL = Double.Parse(.Value, styles, invC)
                            If FOCL <> 0 Then txtFOCL.Text = FOCL
                        ElseIf .Name.Equals("FOCH") AndAlso .IsStartElement Then
                            .Read()
                            FOCH = Double.Parse(.Value, styles, invC)
                            If FOCH <> 0 Then txtFOCH.Text = FOCH
                        ElseIf .Name.Equals("OPCM") AndAlso .IsStartElement Then
                            .Read()
                            OPCM = Double.Parse(.Value, styles, invC)
                            If OPCM <> 0 Then txtOPCM.Text = OPCM
                        ElseIf .Name.Equals("OPCL") AndAlso .IsStartElement Then
                            .Read()
                            OPCL = Double.Parse(.Value, styles, invC)
                            If OPCL <> 0 Then txtOPCL.Text = OPCL
                        ElseIf .Name.Equals("OPCH") AndAlso .IsStartElement Then
                            .Read()
                            OPCH = Double.Parse(.Value, styles, invC)
                            If OPCH <> 0 Then txtOPCH.Text = OPCH
                        ElseIf .Name.Equals("TRPM") AndAlso .IsStartElement Then
                            .Read()
                            TRPM = Double.Parse(.Value, styles, invC)
                            If TRPM <> 0 Then txtTRPM.Text = TRPM
                        ElseIf .Name.Equals("TRPL") AndAlso .IsStartElement Then
                            .Read()
                            TRPL = Double.Parse(.Value, styles, invC)
                            If TRPL <> 0 Then txtTRPL.Text = TRPL
                        ElseIf .Name.Equals("TRPH") AndAlso .IsStartElement Then
                            .Read()
                            TRPH = Double.Parse(.Value, styles, invC)
                            If TRPH <> 0 Then txtTRPH.Text = TRPH
                        ElseIf .Name.Equals("CTPM") AndAlso .IsStartElement Then
                            .Read()
                            CTPM = Double.Parse(.Value, styles, invC)
                            If CTPM <> 0 Then txtCTPM.Text = CTPM
                        ElseIf .Name.Equals("CTPL") AndAlso .IsStartElement Then
                            .Read()
                            CTPL = Double.Parse(.Value, styles, invC)
                            If CTPL <> 0 Then txtCTPL.Text = CTPL
                        ElseIf .Name.Equals("CTPH") AndAlso .IsStartElement Then
                            .Read()
                            CTPH = Double.Parse(.Value, styles, invC)
                            If CTPH <> 0 Then txtCTPH.Text = CTPH
                        ElseIf .Name.Equals("CIPM") AndAlso .IsStartElement Then
                            .Read()
                            CIPM = Double.Parse(.Value, styles, invC)
                            If CIPM <> 0 Then txtCIPM.Text = CIPM
                        ElseIf .Name.Equals("CIPL") AndAlso .IsStartElement Then
                            .Read()
                            CIPL = Double.Parse(.Value, styles, invC)
                            If CIPL <> 0 Then txtCIPL.Text = CIPL
                        ElseIf .Name.Equals("CIPH") AndAlso .IsStartElement Then
                            .Read()
                            CIPH = Double.Parse(.Value, styles, invC)
                            If CIPH <> 0 Then txtCIPH.Text = CIPH
                        ElseIf .Name.Equals("PATI_String1") AndAlso .IsStartElement Then
                            .Read()
                            ' The five PATI strings are only stored during the pass. They are
                            ' split after the whole file has been read, so their position relative
                            ' to MYears in the file does not matter, as long as IECON was already
                            ' 1.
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
                Loop
            End With

            ' key holds the comma-separated parts of whichever PATI string is being read, and
            ' index counts years from zero across all five strings.
            Dim key As String() = Nothing
            Dim index%

            ' This tests the last IECON value read from the file, the same field that gated the
            ' economic elements during the pass.
            If IECON = 1 Then
                ' Each PATI string carries up to ten yearly values. Year n, stored in PATI(n)
                ' counting from 1, comes from string number (n - 1) \ 10 + 1 at position (n - 1)
                ' Mod 10. For MYears = 23, PATI(1) to PATI(10) come from PATI_String1, PATI(11) to
                ' PATI(20) from PATI_String2, and PATI(21) to PATI(23) from the first three
                ' entries of PATI_String3.
                If MYears > 0 And MYears <= 10 Then
                    key = PATI_String1.Split(New [Char]() {","c})
                    For index = 0 To MYears - 1
                        ' Entries past MYears are ignored. If the string has fewer entries than
                        ' MYears, key(index) throws IndexOutOfRangeException and the load ends in
                        ' the Catch.
                        PATI(index + 1) = Double.Parse(key(index), styles, invC)
                    Next
                ElseIf MYears > 10 And MYears <= 20 Then
                    ' Above ten years the first string is read in full, so PATI_String1 must hold
                    ' at least ten entries. Each later full block likewise needs ten.
                    key = PATI_String1.Split(New [Char]() {","c})
                    For index = 0 To 9
                        PATI(index + 1) = Double.Parse(key(index), styles, invC)
                    Next
                    key = PATI_String2.Split(New [Char]() {","c})
                    ' index keeps counting years across strings, and subtracting 10 gives the
                    ' position within PATI_String2. Year 11 (index 10) therefore reads key(0), and
                    ' year 20 (index 19) reads key(9).
                    For index = 10 To MYears - 1
                        PATI(index + 1) = Double.Parse(key(index - 10), styles, invC)
                    Next
                ElseIf MYears > 20 And MYears <= 30 Then
                    key = PATI_String1.Split(New [Char]() {","c})
                    For index = 0 To 9
                        PATI(index + 1) = Double.Parse(key(index), styles, invC)
                    Next
                    key = PATI_String2.Split(New [Char]() {","c})
                    For index = 10 To 19
                        PATI(index + 1) = Double.Parse(key(index - 10), styles, invC)
                    Next
                    key = PATI_String3.Split(New [Char]() {","c})
                    ' Positions within PATI_String3 are index - 20. With MYears = 23 this loop
                    ' reads key(0) to key(2).
                    For index = 20 To MYears - 1
                        PATI(index + 1) = Double.Parse(key(index - 20), styles, invC)
                    Next
                ElseIf MYears > 30 And MYears <= 40 Then
                    key = PATI_String1.Split(New [Char]() {","c})
                    For index = 0 To 9
                        PATI(index + 1) = Double.Parse(key(index), styles, invC)
                    Next
                    key = PATI_String2.Split(New [Char]() {","c})
                    For index = 10 To 19
                        PATI(index + 1) = Double.Parse(key(index - 10), styles, invC)
                    Next
                    key = PATI_String3.Split(New [Char]() {","c})
                    For index = 20 To 29
                        PATI(index + 1) = Double.Parse(key(index - 20), styles, invC)
                    Next
                    key = PATI_String4.Split(New [Char]() {","c})
                    For index = 30 To MYears - 1
                        ' Only the first MYears - 30 entries of PATI_String4 are parsed. With
                        ' MYears = 31 this loop reads key(0) alone.
                        PATI(index + 1) = Double.Parse(key(index - 30), styles, invC)
                    Next
                ElseIf MYears > 40 And MYears <= 50 Then
                    key = PATI_String1.Split(New [Char]() {","c})
                    For index = 0 To 9
                        PATI(index + 1) = Double.Parse(key(index), styles, invC)
                    Next
                    key = PATI_String2.Split(New [Char]() {","c})
                    For index = 10 To 19
                        PATI(index + 1) = Double.Parse(key(index - 10), styles, invC)
                    Next
                    key = PATI_String3.Split(New [Char]() {","c})
                    For index = 20 To 29
                        PATI(index + 1) = Double.Parse(key(index - 20), styles, invC)
                    Next
                    key = PATI_String4.Split(New [Char]() {","c})
                    For index = 30 To 39
                        PATI(index + 1) = Double.Parse(key(index - 30), styles, invC)
                    Next
                    key = PATI_String5.Split(New [Char]() {","c})
                    ' The last block reads key(index - 40). At MYears = 50 that is positions 0 to
                    ' 9 of PATI_String5, and MYears above 50 or at most 0 matches no branch,
                    ' leaving PATI unchanged.
                    For index = 40 To MYears - 1
                        PATI(index + 1) = Double.Parse(key(index - 40), styles, invC)
                    Next
                End If
                ' The grid is filled for any MYears once IECON is 1, including values outside 1 to
                ' 50 for which no PATI entries were parsed.
                Call gridfill_gridPatternsPerYear(MYears)
            End If
        Catch ex As Exception
            ' The cursor is restored before the message box appears; Finally restores it again on
            ' every path.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
            ' The file is removed from m_MruList after any failure, even one bad value near the
            ' end of the file. Fields and controls already updated before the failure keep their
            ' new values.
            m_MruList.Remove(file_name)
        Finally
            Me.Cursor = Cursors.Default
            ' Closing in Finally releases the file whether the load finished or stopped in the
            ' Catch.
            objReader.Close()
        End Try

    End Sub

End Class
