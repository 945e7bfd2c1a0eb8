' Loads a saved steam flood case from an XML file into the form's variables and controls in a
' single forward pass. An XmlTextReader walks every node. For each recognised start element, the
' code steps onto its text, converts it, stores it in the variable of matching name, and usually
' mirrors it into a text box or combo box. Table data arrives as comma-separated strings that are
' only held during the pass. After the whole file is read, they are split into 1-based arrays
' using the row counts NVT, NST, NWELL and NSURF, and the matching GridFill_ routine is called.
' Any conversion, split or control error aborts the rest of the load, reports the message and
' drops the file from the recent-files list.
Imports System.Xml

Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' file_name is both the file opened and the key removed from m_MruList on failure. Elements
    ''' are matched by name alone, at any depth and in any order. A repeated element overwrites the
    ''' earlier value, and a missing one leaves its variable and control as they were before the
    ''' call.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)
        ' The caption is set before anything is read, so it names the file even when the load
        ' later fails.
        Text = "Steam Flood Predictive Model [" + _Shared.FileTitle(file_name) + "]"

        Dim i As Integer
        ' Raw table strings held until the loop ends. Their row counts may appear before or after
        ' them in the file, so splitting waits until every node has been seen. They start as
        ' Nothing. If a count is positive but its string element is absent, the later Split throws
        ' and the Catch handles it.
        Dim Stemp, Vsteam, Vwater, Spress, Ssattemp, Sgtable, Sltable, entablL, entablG, ZentryL, ZENTRYG, wellLength, surfaceLength As String

        ' Declared outside the Try so the Finally block can still reach and close it.
        Dim readObj As XmlTextReader = Nothing
        readObj = New XmlTextReader(file_name)
        ' Whitespace-only nodes are skipped, so the Read that follows a start tag lands on the
        ' element's text rather than on indentation between tags.
        readObj.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, external DTDs and entities referenced by the file are not fetched.
        readObj.XmlResolver = Nothing
        Try
            ' Split results, one array per table column. Each is indexed from 0, while the tables
            ' they feed are indexed from 1.
            Dim Temp, STEAM, WATER, SPS, STS, SLT, SGT, EBLT, EBLG, ZRL, ZRG, DELZS, DELZW As String()

            With readObj
                ' Each Read advances one node. A matched branch performs one extra Read onto the
                ' text node. The next loop Read then lands on the end tag, which matches no branch
                ' because it is not a start element.
                Do While .Read
                    ' The name is tested first. IsStartElement then confirms the node is an
                    ' opening tag, because the closing tag carries the same name and must not be
                    ' treated as a value.
                    If .Name.Equals("Title") AndAlso .IsStartElement() Then
                        ' After this .Read(), .Value is the element's text. An empty element
                        ' leaves the reader on the end tag, so .Value is "". CInt and Double.Parse
                        ' reject "", which sends the whole load to the Catch. A self-closing title
                        ' is not read past.
                        If Not .IsEmptyElement Then .Read()
                        ' TITLE is stored even when empty, but the text box is only overwritten by
                        ' a non-empty title, so an empty element keeps whatever title the form
                        ' already showed.
                        TITLE = .Value
                        If TITLE <> "" Then txtTitle.Text = TITLE
                    ElseIf .Name.Equals("IDHT") AndAlso .IsStartElement() Then
                        .Read()
                        ' CInt converts text with Visual Basic rules under the current culture and
                        ' rounds a fractional value half to even, so "2.5" gives 2. Non-numeric or
                        ' empty text throws and ends the load.
                        IDHT = CInt(.Value)
                        ' The stored integer is used directly as a list position, so codes in the
                        ' file must match the combo's item order. A value below -1 or at least the
                        ' item count makes SelectedIndex throw ArgumentOutOfRangeException, which
                        ' the Catch reports.
                        cboIDHT.SelectedIndex = IDHT
                    ElseIf .Name.Equals("IWRIS") AndAlso .IsStartElement() Then
                        .Read()
                        IWRIS = CInt(.Value)
                        cboIWRIS.SelectedIndex = IWRIS
                    ElseIf .Name.Equals("IWRIT") AndAlso .IsStartElement() Then
                        .Read()
                        IWRIT = CInt(.Value)
                        cboIWRIT.SelectedIndex = IWRIT
                    ElseIf .Name.Equals("ISTAB") AndAlso .IsStartElement() Then
                        .Read()
                        ISTAB = CInt(.Value)
                        cboISTAB.SelectedIndex = ISTAB
                    ElseIf .Name.Equals("IHTX") AndAlso .IsStartElement() Then
                        .Read()
                        IHTX = CInt(.Value)
                        cboIHTX.SelectedIndex = IHTX
                    ElseIf .Name.Equals("IRES") AndAlso .IsStartElement() Then
                        .Read()
                        IRES = CInt(.Value)
                        cboIRES.SelectedIndex = IRES
                    ElseIf .Name.Equals("NVT") AndAlso .IsStartElement() Then
                        .Read()
                        ' NVT is the row count later used to split the three viscosity strings.
                        NVT = CInt(.Value)
                        ' Fix on an Integer returns it unchanged, and assigning to Text turns it
                        ' into its decimal string. A zero count leaves the combo text alone and
                        ' also skips the viscosity table parse after the loop.
                        If NVT > 0 Then cboNVT.Text = Fix(NVT)
                    ElseIf .Name.Equals("NST") AndAlso .IsStartElement() Then
                        .Read()
                        NST = CInt(.Value)
                        ' NST is the row count for the eight steam-table strings. As with NVT,
                        ' zero leaves the combo and the tables untouched.
                        If NST > 0 Then cboNST.Text = Fix(NST)
                    ElseIf .Name.Equals("VTempString") AndAlso .IsStartElement() Then
                        .Read()
                        ' Only the raw comma-separated text is kept here. It is split and parsed
                        ' after the loop, once NVT is certainly known.
                        Stemp = .Value
                    ElseIf .Name.Equals("VSTEAMString") AndAlso .IsStartElement() Then
                        .Read()
                        Vsteam = .Value
                    ElseIf .Name.Equals("VWATERString") AndAlso .IsStartElement() Then
                        .Read()
                        Vwater = .Value
                    ElseIf .Name.Equals("SPressString") AndAlso .IsStartElement() Then
                        .Read()
                        Spress = .Value
                    ElseIf .Name.Equals("STempString") AndAlso .IsStartElement() Then
                        .Read()
                        Ssattemp = .Value
                    ElseIf .Name.Equals("SLTABString") AndAlso .IsStartElement() Then
                        .Read()
                        Sltable = .Value
                    ElseIf .Name.Equals("SGTABString") AndAlso .IsStartElement() Then
                        .Read()
                        Sgtable = .Value
                    ElseIf .Name.Equals("ENTBLString") AndAlso .IsStartElement() Then
                        .Read()
                        entablL = .Value
                    ElseIf .Name.Equals("ENTBGString") AndAlso .IsStartElement() Then
                        .Read()
                        entablG = .Value
                    ElseIf .Name.Equals("ZENTRLString") AndAlso .IsStartElement() Then
                        .Read()
                        ZentryL = .Value
                    ElseIf .Name.Equals("ZENTRGString") AndAlso .IsStartElement() Then
                        .Read()
                        ZENTRYG = .Value
                    ElseIf .Name.Equals("DEPTH") AndAlso .IsStartElement() Then
                        .Read()
                        ' Numbers are parsed with styles and invC rather than the current culture,
                        ' so a file reads the same on every machine. The reverse assignment to
                        ' Text converts the Double with the current culture, so 1.5 in the file
                        ' may show as "1,5" in the box.
                        DEPTH = Double.Parse(.Value(), styles, invC)
                        ' DEPTH, PFORM, TFORM and AREA are shown for any non-zero value, negatives
                        ' included. A zero still goes into the variable, but the text box keeps
                        ' its earlier text.
                        If DEPTH <> 0 Then txtDepth.Text = DEPTH
                    ElseIf .Name.Equals("PFORM") AndAlso .IsStartElement() Then
                        .Read()
                        PFORM = Double.Parse(.Value(), styles, invC)
                        If PFORM <> 0 Then txtPFORM.Text = PFORM
                    ElseIf .Name.Equals("TFORM") AndAlso .IsStartElement() Then
                        .Read()
                        TFORM = Double.Parse(.Value(), styles, invC)
                        If TFORM <> 0 Then txtTFORM.Text = TFORM
                    ElseIf .Name.Equals("TGROSS") AndAlso .IsStartElement() Then
                        .Read()
                        TGROSS = Double.Parse(.Value(), styles, invC)
                        ' From TGROSS onward most doubles use the stricter test: zero or negative
                        ' values are stored but not displayed, so the box keeps its earlier text
                        ' while the variable holds the new value.
                        If TGROSS > 0 Then txtTGROSS.Text = TGROSS
                    ElseIf .Name.Equals("TNET") AndAlso .IsStartElement() Then
                        .Read()
                        TNET = Double.Parse(.Value(), styles, invC)
                        If TNET > 0 Then txtTNET.Text = TNET
                    ElseIf .Name.Equals("PERM") AndAlso .IsStartElement() Then
                        .Read()
                        PERM = Double.Parse(.Value(), styles, invC)
                        If PERM > 0 Then txtPERM.Text = PERM
                    ElseIf .Name.Equals("POROS") AndAlso .IsStartElement() Then
                        .Read()
                        POROS = Double.Parse(.Value(), styles, invC)
                        If POROS > 0 Then txtPOROS.Text = POROS
                    ElseIf .Name.Equals("RHORK") AndAlso .IsStartElement() Then
                        .Read()
                        RHORK = Double.Parse(.Value(), styles, invC)
                        If RHORK > 0 Then txtRHORK.Text = RHORK
                    ElseIf .Name.Equals("HCAPR") AndAlso .IsStartElement() Then
                        .Read()
                        HCAPR = Double.Parse(.Value(), styles, invC)
                        If HCAPR > 0 Then txtHCAPR.Text = HCAPR
                    ElseIf .Name.Equals("ALPHA") AndAlso .IsStartElement() Then
                        .Read()
                        ALPHA = Double.Parse(.Value(), styles, invC)
                        If ALPHA > 0 Then txtALPHA.Text = ALPHA
                    ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement() Then
                        .Read()
                        ' AreaUnits picks the unit entry in cboArea by position. AREA is displayed
                        ' as stored, with no unit conversion in this method.
                        AreaUnits = CInt(.Value)
                        cboArea.SelectedIndex = AreaUnits
                    ElseIf .Name.Equals("AREA") AndAlso .IsStartElement() Then
                        .Read()
                        AREA = Double.Parse(.Value(), styles, invC)
                        If AREA <> 0 Then txtArea.Text = AREA
                    ElseIf .Name.Equals("PIINI") AndAlso .IsStartElement() Then
                        .Read()
                        PIINI = Double.Parse(.Value(), styles, invC)
                        If PIINI > 0 Then txtPIINI.Text = PIINI
                    ElseIf .Name.Equals("EHTI") AndAlso .IsStartElement() Then
                        .Read()
                        EHTI = Double.Parse(.Value(), styles, invC)
                        ' EHTI is the only double copied to its box unconditionally, so a zero or
                        ' negative value is shown exactly as read.
                        txtEHTI.Text = EHTI
                    ElseIf .Name.Equals("FTAVG") AndAlso .IsStartElement() Then
                        .Read()
                        FTAVG = Double.Parse(.Value(), styles, invC)
                        If FTAVG > 0 Then txtFTAVG.Text = FTAVG
                    ElseIf .Name.Equals("DIP") AndAlso .IsStartElement() Then
                        .Read()
                        DIP = Double.Parse(.Value(), styles, invC)
                        If DIP > 0 Then txtDIP.Text = DIP
                    ElseIf .Name.Equals("SOR1") AndAlso .IsStartElement() Then
                        .Read()
                        ' Only slots 1, 3 and 4 of SOR and SWR are read from the file. Any other
                        ' slot keeps its prior value.
                        SOR(1) = Double.Parse(.Value(), styles, invC)
                        If SOR(1) > 0 Then txtSOR1.Text = SOR(1)
                    ElseIf .Name.Equals("SOR3") AndAlso .IsStartElement() Then
                        .Read()
                        SOR(3) = Double.Parse(.Value(), styles, invC)
                        If SOR(3) > 0 Then txtSOR3.Text = SOR(3)
                    ElseIf .Name.Equals("SOR4") AndAlso .IsStartElement() Then
                        .Read()
                        SOR(4) = Double.Parse(.Value(), styles, invC)
                        If SOR(4) > 0 Then txtSOR4.Text = SOR(4)
                    ElseIf .Name.Equals("SWR1") AndAlso .IsStartElement() Then
                        .Read()
                        ' SWR follows the same slot pattern as SOR, each slot with its own text
                        ' box.
                        SWR(1) = Double.Parse(.Value(), styles, invC)
                        If SWR(1) > 0 Then txtSWR1.Text = SWR(1)
                    ElseIf .Name.Equals("SWR3") AndAlso .IsStartElement() Then
                        .Read()
                        SWR(3) = Double.Parse(.Value(), styles, invC)
                        If SWR(3) > 0 Then txtSWR3.Text = SWR(3)
                    ElseIf .Name.Equals("SWR4") AndAlso .IsStartElement() Then
                        .Read()
                        SWR(4) = Double.Parse(.Value(), styles, invC)
                        If SWR(4) > 0 Then txtSWR4.Text = SWR(4)
                    ElseIf .Name.Equals("SOI") AndAlso .IsStartElement() Then
                        .Read()
                        SOI = Double.Parse(.Value(), styles, invC)
                        If SOI > 0 Then txtSOI.Text = SOI
                    ElseIf .Name.Equals("SGI") AndAlso .IsStartElement() Then
                        .Read()
                        SGI = Double.Parse(.Value(), styles, invC)
                        If SGI > 0 Then txtSGI.Text = SGI
                    ElseIf .Name.Equals("SWI") AndAlso .IsStartElement() Then
                        .Read()
                        SWI = Double.Parse(.Value(), styles, invC)
                        If SWI > 0 Then txtSWI.Text = SWI
                    ElseIf .Name.Equals("SST") AndAlso .IsStartElement() Then
                        .Read()
                        SST = Double.Parse(.Value(), styles, invC)
                        If SST > 0 Then txtSST.Text = SST
                    ElseIf .Name.Equals("RS") AndAlso .IsStartElement() Then
                        .Read()
                        RS = Double.Parse(.Value(), styles, invC)
                        If RS > 0 Then txtRS.Text = RS
                    ElseIf .Name.Equals("API") AndAlso .IsStartElement() Then
                        .Read()
                        API = Double.Parse(.Value(), styles, invC)
                        If API > 0 Then txtAPI.Text = API
                    ElseIf .Name.Equals("SGW") AndAlso .IsStartElement() Then
                        .Read()
                        SGW = Double.Parse(.Value(), styles, invC)
                        If SGW > 0 Then txtSGW.Text = SGW
                    ElseIf .Name.Equals("SGG") AndAlso .IsStartElement() Then
                        .Read()
                        SGG = Double.Parse(.Value(), styles, invC)
                        If SGG > 0 Then txtSGG.Text = SGG
                    ElseIf .Name.Equals("RHO1") AndAlso .IsStartElement() Then
                        .Read()
                        RHO1 = Double.Parse(.Value(), styles, invC)
                        If RHO1 > 0 Then txtRHO1.Text = RHO1
                    ElseIf .Name.Equals("RHO4") AndAlso .IsStartElement() Then
                        .Read()
                        RHO4 = Double.Parse(.Value(), styles, invC)
                        If RHO4 > 0 Then txtRHO4.Text = RHO4
                    ElseIf .Name.Equals("HCAPO") AndAlso .IsStartElement() Then
                        .Read()
                        HCAPO = Double.Parse(.Value(), styles, invC)
                        If HCAPO > 0 Then txtHCAPO.Text = HCAPO
                    ElseIf .Name.Equals("HCAPW") AndAlso .IsStartElement() Then
                        .Read()
                        HCAPW = Double.Parse(.Value(), styles, invC)
                        If HCAPW > 0 Then txtHCAPW.Text = HCAPW
                    ElseIf .Name.Equals("VIS1") AndAlso .IsStartElement() Then
                        .Read()
                        VIS1 = Double.Parse(.Value(), styles, invC)
                        If VIS1 > 0 Then txtVIS1.Text = VIS1
                    ElseIf .Name.Equals("VISA") AndAlso .IsStartElement() Then
                        .Read()
                        VISA = Double.Parse(.Value(), styles, invC)
                        If VISA > 0 Then txtVISA.Text = VISA
                    ElseIf .Name.Equals("KRWROI") AndAlso .IsStartElement() Then
                        .Read()
                        KRWROI = Double.Parse(.Value(), styles, invC)
                        If KRWROI > 0 Then txtKRWROI.Text = KRWROI
                    ElseIf .Name.Equals("KRWROT") AndAlso .IsStartElement() Then
                        .Read()
                        KRWROT = Double.Parse(.Value(), styles, invC)
                        If KRWROT > 0 Then txtKRWROT.Text = KRWROT
                    ElseIf .Name.Equals("KROCWI") AndAlso .IsStartElement() Then
                        .Read()
                        KROCWI = Double.Parse(.Value(), styles, invC)
                        If KROCWI > 0 Then txtKROCWI.Text = KROCWI
                    ElseIf .Name.Equals("KROCWT") AndAlso .IsStartElement() Then
                        .Read()
                        KROCWT = Double.Parse(.Value(), styles, invC)
                        If KROCWT > 0 Then txtKROCWT.Text = KROCWT
                    ElseIf .Name.Equals("KRGROI") AndAlso .IsStartElement() Then
                        .Read()
                        KRGROI = Double.Parse(.Value(), styles, invC)
                        If KRGROI > 0 Then txtKRGROI.Text = KRGROI
                    ElseIf .Name.Equals("KRGROT") AndAlso .IsStartElement() Then
                        .Read()
                        KRGROT = Double.Parse(.Value(), styles, invC)
                        If KRGROT > 0 Then txtKRGROT.Text = KRGROT
                    ElseIf .Name.Equals("NWI") AndAlso .IsStartElement() Then
                        .Read()
                        NWI = Double.Parse(.Value(), styles, invC)
                        If NWI > 0 Then txtNWI.Text = NWI
                    ElseIf .Name.Equals("NWP") AndAlso .IsStartElement() Then
                        .Read()
                        NWP = Double.Parse(.Value(), styles, invC)
                        If NWP > 0 Then txtNWP.Text = NWP
                    ElseIf .Name.Equals("NOW") AndAlso .IsStartElement() Then
                        .Read()
                        NOW = Double.Parse(.Value(), styles, invC)
                        If NOW > 0 Then txtNOW.Text = NOW
                    ElseIf .Name.Equals("NOG") AndAlso .IsStartElement() Then
                        .Read()
                        NOG = Double.Parse(.Value(), styles, invC)
                        If NOG > 0 Then txtNOG.Text = NOG
                    ElseIf .Name.Equals("NG") AndAlso .IsStartElement() Then
                        .Read()
                        NG = Double.Parse(.Value(), styles, invC)
                        If NG > 0 Then txtNG.Text = NG
                    ElseIf .Name.Equals("NWELL") AndAlso .IsStartElement() Then
                        .Read()
                        ' NWELL is the number of values expected later in WellLengthString.
                        NWELL = CInt(.Value)
                        ' Unlike NVT and NST, the wellbore and surface counts are written to their
                        ' combos even when zero.
                        cboNWELL.Text = Fix(NWELL)
                    ElseIf .Name.Equals("IUTYP") AndAlso .IsStartElement() Then
                        .Read()
                        IUTYP = CInt(.Value)
                        ' IUTYP, ITYPE and IPSUR are list positions under the same range rule as
                        ' the other combo indexes.
                        cboIUTYP.SelectedIndex = IUTYP
                    ElseIf .Name.Equals("NSURF") AndAlso .IsStartElement() Then
                        .Read()
                        ' NSURF is the number of values expected later in SurfaceLengthString.
                        NSURF = CInt(.Value)
                        cboNSURF.Text = Fix(NSURF)
                    ElseIf .Name.Equals("ITYPE") AndAlso .IsStartElement() Then
                        .Read()
                        ITYPE = CInt(.Value)
                        cboITYPE.SelectedIndex = ITYPE
                    ElseIf .Name.Equals("IPSUR") AndAlso .IsStartElement() Then
                        .Read()
                        IPSUR = CInt(.Value)
                        cboIPSUR.SelectedIndex = IPSUR
                    ElseIf .Name.Equals("WellLengthString") AndAlso .IsStartElement() Then
                        .Read()
                        ' Held as text and parsed into DELZ after the loop, when NWELL is known.
                        wellLength = .Value
                    ElseIf .Name.Equals("SurfaceLengthString") AndAlso .IsStartElement() Then
                        .Read()
                        ' Held as text and parsed into DELS after the loop, when NSURF is known.
                        surfaceLength = .Value
                    ElseIf .Name.Equals("AKCEM") AndAlso .IsStartElement() Then
                        .Read()
                        AKCEM = Double.Parse(.Value(), styles, invC)
                        If AKCEM > 0 Then txtAKCEM.Text = AKCEM
                    ElseIf .Name.Equals("AKE") AndAlso .IsStartElement() Then
                        .Read()
                        AKE = Double.Parse(.Value(), styles, invC)
                        If AKE > 0 Then txtAKE.Text = AKE
                    ElseIf .Name.Equals("AKHA") AndAlso .IsStartElement() Then
                        .Read()
                        AKHA = Double.Parse(.Value(), styles, invC)
                        If AKHA > 0 Then txtAKHA.Text = AKHA
                    ElseIf .Name.Equals("AKINS") AndAlso .IsStartElement() Then
                        .Read()
                        AKINS = Double.Parse(.Value(), styles, invC)
                        If AKINS > 0 Then txtAKINS.Text = AKINS
                    ElseIf .Name.Equals("XCOEF") AndAlso .IsStartElement() Then
                        .Read()
                        XCOEF = Double.Parse(.Value(), styles, invC)
                        If XCOEF > 0 Then txtXCOEF.Text = XCOEF
                    ElseIf .Name.Equals("EPSTO") AndAlso .IsStartElement() Then
                        .Read()
                        EPSTO = Double.Parse(.Value(), styles, invC)
                        If EPSTO > 0 Then txtEPSTO.Text = EPSTO
                    ElseIf .Name.Equals("EPSCI") AndAlso .IsStartElement() Then
                        .Read()
                        EPSCI = Double.Parse(.Value(), styles, invC)
                        If EPSCI > 0 Then txtEPSCI.Text = EPSCI
                    ElseIf .Name.Equals("UTOL") AndAlso .IsStartElement() Then
                        .Read()
                        UTOL = Double.Parse(.Value(), styles, invC)
                        If UTOL > 0 Then txtUTOL.Text = UTOL
                    ElseIf .Name.Equals("RH") AndAlso .IsStartElement() Then
                        .Read()
                        RH = Double.Parse(.Value(), styles, invC)
                        If RH > 0 Then txtRH.Text = RH
                    ElseIf .Name.Equals("RCO") AndAlso .IsStartElement() Then
                        .Read()
                        RCO = Double.Parse(.Value(), styles, invC)
                        If RCO > 0 Then txtRCO.Text = RCO
                    ElseIf .Name.Equals("RCI") AndAlso .IsStartElement() Then
                        .Read()
                        RCI = Double.Parse(.Value(), styles, invC)
                        If RCI > 0 Then txtRCI.Text = RCI
                    ElseIf .Name.Equals("RINS") AndAlso .IsStartElement() Then
                        .Read()
                        RINS = Double.Parse(.Value(), styles, invC)
                        If RINS > 0 Then txtRINS.Text = RINS
                    ElseIf .Name.Equals("RTO") AndAlso .IsStartElement() Then
                        .Read()
                        RTO = Double.Parse(.Value(), styles, invC)
                        If RTO > 0 Then txtRTO.Text = RTO
                    ElseIf .Name.Equals("RTI") AndAlso .IsStartElement() Then
                        .Read()
                        RTI = Double.Parse(.Value(), styles, invC)
                        If RTI > 0 Then txtRTI.Text = RTI
                    ElseIf .Name.Equals("EPSR") AndAlso .IsStartElement() Then
                        .Read()
                        EPSR = Double.Parse(.Value(), styles, invC)
                        If EPSR > 0 Then txtEPSR.Text = EPSR
                    ElseIf .Name.Equals("RHOAN") AndAlso .IsStartElement() Then
                        .Read()
                        RHOAN = Double.Parse(.Value(), styles, invC)
                        If RHOAN > 0 Then txtRHOAN.Text = RHOAN
                    ElseIf .Name.Equals("UMUAN") AndAlso .IsStartElement() Then
                        .Read()
                        UMUAN = Double.Parse(.Value(), styles, invC)
                        If UMUAN > 0 Then txtUMUAN.Text = UMUAN
                    ElseIf .Name.Equals("CAN") AndAlso .IsStartElement() Then
                        .Read()
                        CAN = Double.Parse(.Value(), styles, invC)
                        If CAN > 0 Then txtCAN.Text = CAN
                    ElseIf .Name.Equals("TEANN") AndAlso .IsStartElement() Then
                        .Read()
                        TEANN = Double.Parse(.Value(), styles, invC)
                        If TEANN > 0 Then txtTEANN.Text = TEANN
                    ElseIf .Name.Equals("GGRAD") AndAlso .IsStartElement() Then
                        .Read()
                        GGRAD = Double.Parse(.Value(), styles, invC)
                        If GGRAD > 0 Then txtGGRAD.Text = GGRAD
                    ElseIf .Name.Equals("RSURI") AndAlso .IsStartElement() Then
                        .Read()
                        RSURI = Double.Parse(.Value(), styles, invC)
                        If RSURI > 0 Then txtRSURI.Text = RSURI
                    ElseIf .Name.Equals("EPSC") AndAlso .IsStartElement() Then
                        .Read()
                        EPSC = Double.Parse(.Value(), styles, invC)
                        If EPSC > 0 Then txtEPSC.Text = EPSC
                    ElseIf .Name.Equals("USURF") AndAlso .IsStartElement() Then
                        .Read()
                        USURF = Double.Parse(.Value(), styles, invC)
                        If USURF > 0 Then txtUSURF.Text = USURF
                    ElseIf .Name.Equals("TGRG1") AndAlso .IsStartElement() Then
                        .Read()
                        TGRG(1) = Double.Parse(.Value(), styles, invC)
                        ' CStr gives the same current-culture text as the implicit conversions
                        ' used for the other boxes.
                        If TGRG(1) > 0 Then txtTGRG1.Text = CStr(TGRG(1))
                    ElseIf .Name.Equals("BEAND") AndAlso .IsStartElement() Then
                        .Read()
                        BEAND = Double.Parse(.Value(), styles, invC)
                        If BEAND > 0 Then txtBEAND.Text = BEAND
                    ElseIf .Name.Equals("DELPC") AndAlso .IsStartElement() Then
                        .Read()
                        DELPC = Double.Parse(.Value(), styles, invC)
                        If DELPC > 0 Then txtDELPC.Text = DELPC
                    ElseIf .Name.Equals("HTPR") AndAlso .IsStartElement() Then
                        .Read()
                        HTPR = Double.Parse(.Value(), styles, invC)
                        If HTPR > 0 Then txtHTPR.Text = HTPR
                    ElseIf .Name.Equals("E11") AndAlso .IsStartElement() Then
                        .Read()
                        E11 = Double.Parse(.Value(), styles, invC)
                        If E11 > 0 Then txtE11.Text = E11
                    ElseIf .Name.Equals("TIMAX") AndAlso .IsStartElement() Then
                        .Read()
                        TIMAX = Double.Parse(.Value(), styles, invC)
                        If TIMAX > 0 Then txtTIMAX.Text = TIMAX
                    ElseIf .Name.Equals("ECO") AndAlso .IsStartElement() Then
                        .Read()
                        ECO = Double.Parse(.Value(), styles, invC)
                        If ECO > 0 Then txtECO.Text = ECO
                    ElseIf .Name.Equals("OVERI") AndAlso .IsStartElement() Then
                        .Read()
                        OVERI = Double.Parse(.Value(), styles, invC)
                        If OVERI > 0 Then txtOVERI.Text = OVERI
                    ElseIf .Name.Equals("NTS") AndAlso .IsStartElement() Then
                        .Read()
                        NTS = Double.Parse(.Value(), styles, invC)
                        ' NTS is parsed as a Double like its neighbours, not with CInt, so a
                        ' fractional value is kept as read.
                        If NTS > 0 Then txtNTS.Text = NTS
                    ElseIf .Name.Equals("TIMINC") AndAlso .IsStartElement() Then
                        .Read()
                        TIMINC = Double.Parse(.Value(), styles, invC)
                        If TIMINC > 0 Then txtTIMINC.Text = TIMINC
                    ElseIf .Name.Equals("WI") AndAlso .IsStartElement() Then
                        .Read()
                        WI = Double.Parse(.Value(), styles, invC)
                        If WI > 0 Then txtWI.Text = WI
                    ElseIf .Name.Equals("PGENS") AndAlso .IsStartElement() Then
                        .Read()
                        PGENS = Double.Parse(.Value(), styles, invC)
                        If PGENS > 0 Then txtPGENS.Text = PGENS
                    ElseIf .Name.Equals("XQUAL") AndAlso .IsStartElement() Then
                        .Read()
                        XQUAL = Double.Parse(.Value(), styles, invC)
                        If XQUAL > 0 Then txtXQUAL.Text = XQUAL
                    ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement() Then
                        .Read()
                        ' The first pattern matches a literal slash. The second keeps dates
                        ' written with the current culture's date separator readable. Numbers,
                        ' by contrast, are parsed with styles and invC.
                        StartDate = Date.ParseExact(.Value(), New String() {"dd'/'MM'/'yyyy", "dd/MM/yyyy"}, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None)
                        ' DateTimePicker.Value throws ArgumentOutOfRangeException for a date
                        ' outside its MinDate to MaxDate range, which ends the load in the Catch.
                        dtSStartDate.Value = StartDate
                    ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement() Then
                        .Read()
                        CalcFrequency = CInt(.Value)
                        ' CalcFrequency is applied as a list position, with the same range rule as
                        ' the combo indexes.
                        lstFrequency.SelectedIndex = CalcFrequency
                    End If

                Loop

            End With

            ' Tables are built only here, after the loop, so counts and strings may appear in any
            ' order in the file. Values beyond the count are ignored. Too few values make the
            ' indexing throw.
            If NVT > 0 Then
                Temp = Stemp.Split(", ")
                STEAM = (Vsteam).Split(",")
                WATER = (Vwater).Split(",")
                ' The three columns are filled in step, so each string must hold at least NVT
                ' values. Index i - 1 maps the 0-based split result onto the 1-based tables.
                For i = 1 To NVT
                    TIAB(i) = Double.Parse(Temp(i - 1), styles, invC)
                    UMUTB(i) = Double.Parse(STEAM(i - 1), styles, invC)
                    UMUTL(i) = Double.Parse(WATER(i - 1), styles, invC)
                Next i
                ' Called only after every row has parsed, so the grid is refreshed from complete
                ' arrays. A failure in the loop skips it.
                GridFill_gridViscosity()
            End If

            ' Example: NST = 2 and SPressString "14.7,100" give SPS = {"14.7", "100"}, so PTAB(1)
            ' = 14.7 from SPS(0) and PTAB(2) = 100 from SPS(1). An empty string splits to {""},
            ' and Double.Parse of "" throws FormatException.
            If NST > 0 Then
                SPS = (Spress).Split(",")
                STS = (Ssattemp).Split(",")
                SLT = (Sltable).Split(",")
                SGT = (Sgtable).Split(",")
                EBLT = (entablL).Split(",")
                EBLG = (entablG).Split(",")
                ZRL = (ZentryL).Split(",")
                ZRG = (ZENTRYG).Split(",")
                ' Each row fills all eight columns before the next row starts. A short column
                ' therefore stops the load partway through a row, leaving earlier rows set and
                ' later ones untouched.
                For i = 1 To NST
                    PTAB(i) = Double.Parse(SPS(i - 1), styles, invC)
                    TTAB(i) = Double.Parse(STS(i - 1), styles, invC)
                    SLTAB(i) = Double.Parse(SLT(i - 1), styles, invC)
                    SGTAB(i) = Double.Parse(SGT(i - 1), styles, invC)
                    ENTBL(i) = Double.Parse(EBLT(i - 1), styles, invC)
                    ENTBG(i) = Double.Parse(EBLG(i - 1), styles, invC)
                    ZENTRL(i) = Double.Parse(ZRL(i - 1), styles, invC)
                    ZENTRG(i) = Double.Parse(ZRG(i - 1), styles, invC)
                Next i
                ' Runs only when all NST rows of all eight columns parsed.
                GridFill_gridSteam()
            End If

            ' Same pattern as the tables above: NWELL values from WellLengthString go to DELZ(1)
            ' through DELZ(NWELL).
            If NWELL > 0 Then
                DELZW = wellLength.Split(",")
                For i = 1 To NWELL
                    DELZ(i) = Double.Parse(DELZW(i - 1), styles, invC)
                Next i
                ' Refreshes the wellbore grid only after every DELZ entry is in place.
                GridFill_gridWellbore()
            End If

            ' NSURF values from SurfaceLengthString go to DELS(1) through DELS(NSURF). A count
            ' larger than the list throws IndexOutOfRangeException.
            If NSURF > 0 Then
                DELZS = surfaceLength.Split(",")
                For i = 1 To NSURF
                    DELS(i) = Double.Parse(DELZS(i - 1), styles, invC)
                Next i
                ' Refreshes the surface grid only after every DELS entry is in place.
                GridFill_gridSurface()
            End If

        Catch ex As Exception
            ' Any exception from the reader, a conversion, a split index or a control assignment
            ' lands here. Values assigned before the failure stay in the variables and controls,
            ' so the form can hold a mix of earlier and newly loaded data. The cursor is reset
            ' first so the message box appears with the default pointer.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(ex.Message)
            ' Removal uses the same file_name string that was opened.
            m_MruList.Remove(file_name)
        Finally
            ' Runs on success and failure alike. Close releases the file held by the reader.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            readObj.Close()
        End Try
    End Sub

End Class
