' Restores a saved polymer model from an XML file into this form by reading the file node by node.
' Each recognised element's text is stored in the matching form field and, for most of them, also
' shown in its control. Per-layer values and per-year PATI values arrive as comma-separated
' strings; they are held while the file is read and split into 1-based arrays only after the last
' node, after which the grid fill methods are called. Economics elements are read only while IECON
' equals 1, so the IECON element must come before them in the file. Any exception shows a message
' and drops the file from the MRU list, and values already applied stay as they are.
Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Reads the whole file in one forward pass. Most branches assume that the node right after a
    ''' start tag is that element's text, which holds because whitespace-only nodes are dropped
    ''' below. Values go straight into the form's fields and controls as they are met, so there is
    ''' no separate validation step and no rollback.
    ''' </summary>
    Private Sub LoadData(ByVal file_name As String)

        Dim k, j As Integer
        Dim arrE() As String
        Dim arrP() As String
        Dim arrF() As String
        Dim sArr() As String
        ' These four locals collect the thickness, poro, perm and Swc lists while the file is
        ' read. Each stays Nothing when its element is absent, and they are split only after the
        ' loop, once NLAYER is known.
        Dim PaFlstr As String
        Dim PaElstr As String
        Dim PaPlstr As String
        Dim PaSl As String
        ' Pa and the Pa* strings below are working copies used when the lists are split after the
        ' loop. arrF is reused for both the perm list and each PATI string, so its contents change
        ' between those two stages.
        Dim Pa As String
        Dim PaE As String
        Dim PaF As String
        Dim PaP As String
        Dim PaS As String

        ' The caption is set before the file is opened, so it names the file even when the load
        ' fails.
        Text = "Polymer Predictive Model [" & _Shared.FileTitle(file_name) & "]"

        Dim reader As Xml.XmlTextReader = Nothing


        ' Open the file.
        reader = New Xml.XmlTextReader(file_name)
        ' Without this, indentation between tags would come back as whitespace nodes, and the
        ' single extra Read in each branch would land on them instead of on the element's text.
        reader.WhitespaceHandling = Xml.WhitespaceHandling.None
        ' With no resolver, external resources that the document refers to, such as a DTD, are not
        ' fetched.
        reader.XmlResolver = Nothing

        ' The Try covers both the node loop and the list splitting after it, so a failure at any
        ' stage is handled once by the Catch below.
        Try
            ' Read until the end of the file.
            Do While reader.Read()
                ' Display elements.
                If reader.Name.Equals("Title") _
                    AndAlso reader.IsStartElement Then
                    ' Moves from the start tag to its text node; the Value of the element node
                    ' itself is empty. For an empty element this lands on the end tag, whose Value
                    ' is "". A self-closing element has no content to move to, so it is not read past.
                    If Not reader.IsEmptyElement Then reader.Read()
                    TITLE = reader.Value
                    ' An empty title keeps whatever txtTitle already shows.
                    If TITLE <> "" Then
                        txtTitle.Text = TITLE
                    End If
                ElseIf reader.Name.Equals("IOPT") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' The text is taken as it stands, and VB's implicit conversion produces the
                    ' Integer that SelectedIndex needs. Non-numeric text therefore throws and ends
                    ' the load in the Catch.
                    IOPT = reader.Value
                    ' The stored value is used directly as the 0-based list position. A value
                    ' outside the list's range makes the ComboBox throw
                    ' ArgumentOutOfRangeException.
                    cboIOPT.SelectedIndex = IOPT
                ElseIf reader.Name.Equals("IOUT") _
                    AndAlso reader.IsStartElement Then
                    ' IOUT is read like IOPT, but its value is not used as an index.
                    reader.Read()
                    IOUT = reader.Value
                    ' Only 0 selects the first entry. Any other stored value, for example 2 or -1,
                    ' selects the second.
                    If IOUT = 0 Then
                        cboIOUT.SelectedIndex = 0
                    Else
                        cboIOUT.SelectedIndex = 1
                    End If
                ElseIf reader.Name.Equals("IAROPT") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' IAROPT, ILIT and IECON below use the same direct mapping as IOPT: the stored
                    ' value is the list position.
                    IAROPT = reader.Value
                    cboIAROPT.SelectedIndex = IAROPT
                ElseIf reader.Name.Equals("ILIT") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ILIT = reader.Value
                    cboILIT.SelectedIndex = ILIT
                ElseIf reader.Name.Equals("IECON") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    IECON = reader.Value
                    ' IECON also gates the economics block further down, for every node read after
                    ' this one. Its element must therefore be read before those elements appear in
                    ' the file.
                    cboIECON.SelectedIndex = IECON
                    'Cadena at movement simulation
                ElseIf reader.Name.Equals("BO") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' The number is parsed with the shared styles and invC settings, the same ones
                    ' used later for the layer and PATI lists. Text they reject throws a
                    ' FormatException, which ends the load.
                    BO = Double.Parse(reader.Value(), styles, invC)
                    If BO <> 0 Then
                        ' A parsed 0 leaves txtBO as it was, so a stored zero never shows,
                        ' although the field BO is still set to 0. Assigning the Double to Text
                        ' converts it with the current culture.
                        Me.txtBO.Text = BO
                    End If
                ElseIf reader.Name.Equals("BW") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' BW and the fluid fields that follow use the same pattern as BO: parse, store
                    ' the field, and show the value only when it is non-zero.
                    BW = Double.Parse(reader.Value(), styles, invC)
                    If BW <> 0 Then
                        Me.txtBW.Text = BW
                    End If
                ElseIf reader.Name.Equals("VISO") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    VISO = Double.Parse(reader.Value(), styles, invC)
                    If VISO <> 0 Then
                        Me.txtVISO.Text = VISO
                    End If
                ElseIf reader.Name.Equals("VISW") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    VISW = Double.Parse(reader.Value(), styles, invC)
                    If VISW <> 0 Then
                        Me.txtVISW.Text = VISW
                    End If
                ElseIf reader.Name.Equals("API") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    API = Double.Parse(reader.Value(), styles, invC)
                    If API <> 0 Then
                        Me.txtAPI.Text = API
                    End If
                ElseIf reader.Name.Equals("TEMP") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    TEMP = Double.Parse(reader.Value(), styles, invC)
                    If TEMP <> 0 Then
                        Me.txtTEMP.Text = TEMP
                    End If
                ElseIf reader.Name.Equals("GOR") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    GOR = Double.Parse(reader.Value(), styles, invC)
                    If GOR <> 0 Then
                        Me.txtGOR.Text = GOR
                    End If
                ElseIf reader.Name.Equals("SGG") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    SGG = Double.Parse(reader.Value(), styles, invC)
                    If SGG <> 0 Then
                        Me.txtSSG.Text = SGG
                    End If
                ElseIf reader.Name.Equals("PFORM") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    PFORM = Double.Parse(reader.Value(), styles, invC)
                    If PFORM <> 0 Then
                        Me.txtPFORM.Text = PFORM
                    End If
                ElseIf reader.Name.Equals("LYROPT") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    LYROPT = reader.Value
                    ' LYROPT is stored 1-based and the combo is 0-based, so LYROPT 2 selects index
                    ' 1. A stored 0 gives -1, which clears the selection.
                    Me.cboLayerCalc.SelectedIndex = LYROPT - 1
                ElseIf reader.Name.Equals("VDP") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    VDP = Double.Parse(reader.Value(), styles, invC)
                    ' This group tests > 0, so a negative value leaves the text box untouched,
                    ' just as zero does.
                    If VDP > 0 Then
                        Me.txtVDP.Text = VDP
                    End If
                ElseIf reader.Name.Equals("NLAYER") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    NLAYER = reader.Value
                    ' NLAYER is 1-based like LYROPT, so 3 layers select index 2. It also sets how
                    ' many entries the layer loop after the node loop reads from each list.
                    Me.cboLayers.SelectedIndex = NLAYER - 1
                ElseIf reader.Name.Equals("ThicknessString") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' The raw comma-separated list is kept and split only after the loop, because
                    ' NLAYER may appear before or after these strings in the file.
                    PaSl = reader.Value
                ElseIf reader.Name.Equals("PoroString") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    PaElstr = reader.Value
                ElseIf reader.Name.Equals("PermString") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    PaFlstr = reader.Value
                ElseIf reader.Name.Equals("SwcString") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    PaPlstr = reader.Value
                ElseIf reader.Name.Equals("CONCP") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' CONCP, VISP and the movement values below follow the same > 0 rule as VDP.
                    CONCP = Double.Parse(reader.Value(), styles, invC)
                    If CONCP > 0 Then
                        Me.txtCONCP.Text = CONCP
                    End If
                ElseIf reader.Name.Equals("VISP") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    VISP = Double.Parse(reader.Value(), styles, invC)
                    If VISP > 0 Then
                        Me.txtVISP.Text = VISP
                    End If
                    'Cadena at movement simulation
                ElseIf reader.Name.Equals("RF") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    RF = Double.Parse(reader.Value(), styles, invC)
                    If RF > 0 Then
                        Me.txtRF.Text = RF
                    End If
                ElseIf reader.Name.Equals("DSPAF") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    DSPAF = Double.Parse(reader.Value(), styles, invC)
                    If DSPAF > 0 Then
                        Me.txtDSPAF.Text = DSPAF
                    End If
                ElseIf reader.Name.Equals("RRF") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    RRF = Double.Parse(reader.Value(), styles, invC)
                    If RRF > 0 Then
                        Me.txtRRF.Text = RRF
                    End If
                ElseIf reader.Name.Equals("VPMB") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    VPMB = Double.Parse(reader.Value(), styles, invC)
                    If VPMB > 0 Then
                        Me.txtVPMB.Text = VPMB
                    End If
                ElseIf reader.Name.Equals("VIMAX") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    VIMAX = Double.Parse(reader.Value(), styles, invC)
                    If VIMAX > 0 Then
                        Me.txtVIMAX.Text = VIMAX
                    End If
                    'Cadena logging simulation
                ElseIf reader.Name.Equals("XKPL") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' XKPL and XNPL also use > 0, so negatives are not shown.
                    XKPL = Double.Parse(reader.Value(), styles, invC)
                    If XKPL > 0 Then
                        Me.txtXKPL.Text = XKPL
                    End If
                ElseIf reader.Name.Equals("XNPL") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    XNPL = Double.Parse(reader.Value(), styles, invC)
                    If XNPL > 0 Then
                        Me.txtXNPL.Text = XNPL
                    End If
                    'Cadena PorePerme sudo Data Table
                ElseIf reader.Name.Equals("SWC") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    SWC = Double.Parse(reader.Value(), styles, invC)
                    ' The saturation and relative-permeability group goes back to the <> 0 rule,
                    ' so negative values are shown here.
                    If SWC <> 0 Then
                        Me.txtSWC.Text = SWC
                    End If
                ElseIf reader.Name.Equals("SORW") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    SORW = Double.Parse(reader.Value(), styles, invC)
                    If SORW <> 0 Then
                        Me.txtSORW.Text = SORW
                    End If
                ElseIf reader.Name.Equals("XKROE") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    XKROE = Double.Parse(reader.Value(), styles, invC)
                    If XKROE <> 0 Then
                        Me.txtXKROE.Text = XKROE
                    End If
                ElseIf reader.Name.Equals("XKRWE") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    XKRWE = Double.Parse(reader.Value(), styles, invC)
                    If XKRWE <> 0 Then
                        Me.txtXKRWE.Text = XKRWE
                    End If
                ElseIf reader.Name.Equals("XNO") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    XNO = Double.Parse(reader.Value(), styles, invC)
                    If XNO <> 0 Then
                        Me.txtXNO.Text = XNO
                    End If
                ElseIf reader.Name.Equals("XNW") _
                    AndAlso reader.IsStartElement Then
                    reader.Read()
                    XNW = Double.Parse(reader.Value(), styles, invC)
                    If XNW <> 0 Then
                        Me.txtXNW.Text = XNW
                    End If
                    'Cadena Saturation, Stres, Streanching, Cap. Press Data Table 
                ElseIf reader.Name.Equals("DEPTH") _
                   AndAlso reader.IsStartElement Then
                    reader.Read()
                    ' DEPTH, AREA, RW, CP and QRES all follow the <> 0 rule.
                    DEPTH = Double.Parse(reader.Value(), styles, invC)
                    If DEPTH <> 0 Then
                        Me.txtDEPTH.Text = DEPTH
                    End If
                ElseIf reader.Name.Equals("AreaUnits") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    AreaUnits = reader.Value
                    ' AreaUnits is used directly as the 0-based unit index, as IOPT is.
                    Me.cboArea.SelectedIndex = AreaUnits
                ElseIf reader.Name.Equals("AREA") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    AREA = Double.Parse(reader.Value(), styles, invC)
                    If AREA <> 0 Then
                        Me.txtArea.Text = AREA
                    End If
                ElseIf reader.Name.Equals("RW") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    RW = Double.Parse(reader.Value(), styles, invC)
                    If RW <> 0 Then
                        Me.txtRW.Text = RW
                    End If
                ElseIf reader.Name.Equals("CP") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    CP = Double.Parse(reader.Value(), styles, invC)
                    If CP <> 0 Then
                        Me.txtCP.Text = CP
                    End If

                ElseIf reader.Name.Equals("QRES") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    QRES = Double.Parse(reader.Value(), styles, invC)
                    If QRES <> 0 Then
                        Me.txtQRES.Text = QRES
                    End If
                ElseIf reader.Name.Equals("StartDate") _
                  AndAlso reader.IsStartElement Then
                    ' This moves to the text node before the date text is normalised below.
                    reader.Read()
                    ' Any run of non-digits between the parts is read as the date separator, so
                    ' the date reads the same under every culture. The stored text must have
                    ' exactly two-digit day and month.
                    StartDate = Date.ParseExact(System.Text.RegularExpressions.Regex.Replace(reader.Value(), "\D+", "/"), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
                    ' DateTimePicker rejects a date outside its MinDate/MaxDate range with an
                    ' exception, which ends the load.
                    dtSStartDate.Value = StartDate
                    'Cadena Gas injection Project Selection & Economics Form 
                ElseIf reader.Name.Equals("CalcFrequency") _
                  AndAlso reader.IsStartElement Then
                    reader.Read()
                    CalcFrequency = reader.Value
                    ' The value is used as the 0-based ListBox position, and an out-of-range value
                    ' throws.
                    Me.lstFrequency.SelectedIndex = CalcFrequency
                End If
                ' This test runs at every node, not once. An economics element that comes before
                ' the IECON element is read only if IECON already held 1 from earlier state;
                ' otherwise it is skipped. None of these names appear in the chain above, so a
                ' node matches at most one branch.
                If IECON = 1 Then
                    If reader.Name.Equals("MYears") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ' MYears fills txtM and also sets how many PATI entries are parsed after
                        ' the loop. A stored 0 leaves txtM unchanged.
                        MYears = reader.Value
                        If MYears <> 0 Then
                            Me.txtM.Text = CStr(MYears)
                        End If
                    ElseIf reader.Name.Equals("IDISC") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        IDISC = reader.Value
                        ' IDISC and IPLIF map straight to 0-based combo positions, like IOPT.
                        Me.cboIDISC.SelectedIndex = IDISC
                    ElseIf reader.Name.Equals("IPLIF") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        IPLIF = reader.Value
                        Me.cboIPLIF.SelectedIndex = IPLIF
                    ElseIf reader.Name.Equals("CCHM") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ' CStr formats with the current culture, the same as the implicit Text
                        ' conversions elsewhere in this method.
                        CCHM = Double.Parse(reader.Value(), styles, invC)
                        If CCHM <> 0 Then
                            Me.txtCCHM.Text = CStr(CCHM)
                        End If
                    ElseIf reader.Name.Equals("CSCAP") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        CSCAP = Double.Parse(reader.Value(), styles, invC)
                        If CSCAP <> 0 Then
                            Me.txtCSCAP.Text = CSCAP
                        End If
                    ElseIf reader.Name.Equals("CWAT") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        CWAT = Double.Parse(reader.Value(), styles, invC)
                        If CWAT <> 0 Then
                            Me.txtCWAT.Text = CWAT
                        End If
                    ElseIf reader.Name.Equals("CWCAP") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        CWCAP = Double.Parse(reader.Value(), styles, invC)
                        If CWCAP <> 0 Then
                            Me.txtCWCAP.Text = CWCAP
                        End If
                    ElseIf reader.Name.Equals("WOCOST") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        WOCOST = Double.Parse(reader.Value(), styles, invC)
                        If WOCOST <> 0 Then
                            Me.txtWOCOST.Text = WOCOST
                        End If
                    ElseIf reader.Name.Equals("WTCOST") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        WTCOST = Double.Parse(reader.Value(), styles, invC)
                        If WTCOST <> 0 Then
                            Me.txtWTCOST.Text = WTCOST
                        End If
                    ElseIf reader.Name.Equals("WCAP") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        WCAP = Double.Parse(reader.Value(), styles, invC)
                        If WCAP <> 0 Then
                            Me.txtWCAP.Text = WCAP
                        End If
                    ElseIf reader.Name.Equals("UNCO") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        UNCO = Double.Parse(reader.Value(), styles, invC)
                        If UNCO <> 0 Then
                            Me.txtUNCO.Text = UNCO
                        End If
                    ElseIf reader.Name.Equals("COSTRT") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        COSTRT = Double.Parse(reader.Value(), styles, invC)
                        If COSTRT <> 0 Then
                            Me.txtCOSTRT.Text = COSTRT
                        End If
                    ElseIf reader.Name.Equals("XDR") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        XDR = Double.Parse(reader.Value(), styles, invC)
                        If XDR <> 0 Then
                            Me.txtXDR.Text = XDR
                        End If
                    ElseIf reader.Name.Equals("XINF") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        XINF = Double.Parse(reader.Value(), styles, invC)
                        If XINF <> 0 Then
                            Me.txtXINF.Text = XINF
                        End If
                    ElseIf reader.Name.Equals("XROY") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        XROY = Double.Parse(reader.Value(), styles, invC)
                        If XROY <> 0 Then
                            Me.txtXROY.Text = XROY
                        End If
                    ElseIf reader.Name.Equals("XSEV") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        XSEV = Double.Parse(reader.Value(), styles, invC)
                        If XSEV <> 0 Then
                            Me.txtXSEV.Text = XSEV
                        End If
                    ElseIf reader.Name.Equals("XFIT") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        XFIT = Double.Parse(reader.Value(), styles, invC)
                        If XFIT <> 0 Then
                            Me.txtXFIT.Text = XFIT
                        End If
                    ElseIf reader.Name.Equals("DTIM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        DTIM = Double.Parse(reader.Value(), styles, invC)
                        If DTIM <> 0 Then
                            Me.txtDTIM.Text = DTIM
                        End If
                    ElseIf reader.Name.Equals("XSTX") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        XSTX = Double.Parse(reader.Value(), styles, invC)
                        If XSTX <> 0 Then
                            Me.txtXSTX.Text = XSTX
                        End If
                    ElseIf reader.Name.Equals("ESCPO") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        ' The ESC group keeps the <> 0 rule of the cost fields above it.
                        ESCPO = Double.Parse(reader.Value(), styles, invC)
                        If ESCPO <> 0 Then
                            Me.txtESCPO.Text = ESCPO
                        End If
                    ElseIf reader.Name.Equals("ESCPG") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCPG = Double.Parse(reader.Value(), styles, invC)
                        If ESCPG <> 0 Then
                            Me.txtESCPG.Text = ESCPG
                        End If
                    ElseIf reader.Name.Equals("ESCPI") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCPI = Double.Parse(reader.Value(), styles, invC)
                        If ESCPI <> 0 Then
                            Me.txtESCPI.Text = ESCPI
                        End If
                    ElseIf reader.Name.Equals("ESCFO") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCFO = Double.Parse(reader.Value(), styles, invC)
                        If ESCFO <> 0 Then
                            Me.txtESCFO.Text = ESCFO
                        End If
                    ElseIf reader.Name.Equals("ESCTR") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCTR = Double.Parse(reader.Value(), styles, invC)
                        If ESCTR <> 0 Then
                            Me.txtESCTR.Text = ESCTR
                        End If
                    ElseIf reader.Name.Equals("ESCCT") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCCT = Double.Parse(reader.Value(), styles, invC)
                        If ESCCT <> 0 Then
                            Me.txtESCCT.Text = ESCCT
                        End If
                    ElseIf reader.Name.Equals("ESCCI") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCCI = Double.Parse(reader.Value(), styles, invC)
                        If ESCCI <> 0 Then
                            Me.txtESCCI.Text = ESCCI
                        End If
                    ElseIf reader.Name.Equals("ESCWO") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        ESCWO = Double.Parse(reader.Value(), styles, invC)
                        If ESCWO <> 0 Then
                            Me.txtESCWO.Text = ESCWO
                        End If
                    ElseIf reader.Name.Equals("POM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        POM = Double.Parse(reader.Value(), styles, invC)
                        ' POM is shown even when it is 0, unlike its neighbours.
                        Me.txtPOM.Text = POM
                    ElseIf reader.Name.Equals("POL") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        POL = Double.Parse(reader.Value(), styles, invC)
                        If POL <> 0 Then
                            Me.txtPOL.Text = POL
                        End If
                    ElseIf reader.Name.Equals("POH") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        POH = Double.Parse(reader.Value(), styles, invC)
                        If POH <> 0 Then
                            Me.txtPOH.Text = POH
                        End If
                    ElseIf reader.Name.Equals("PGM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PGM = Double.Parse(reader.Value(), styles, invC)
                        ' PGM, like POM, is shown without a zero check.
                        Me.txtPGM.Text = PGM
                    ElseIf reader.Name.Equals("PGL") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PGL = Double.Parse(reader.Value(), styles, invC)
                        If PGL <> 0 Then
                            Me.txtPGL.Text = PGL
                        End If
                    ElseIf reader.Name.Equals("PGH") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PGH = Double.Parse(reader.Value(), styles, invC)
                        If PGH <> 0 Then
                            Me.txtPGH.Text = PGH
                        End If
                    ElseIf reader.Name.Equals("PPM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PPM = Double.Parse(reader.Value(), styles, invC)
                        If PPM <> 0 Then
                            Me.txtPPM.Text = PPM
                        End If
                    ElseIf reader.Name.Equals("PPL") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PPL = Double.Parse(reader.Value(), styles, invC)
                        If PPL <> 0 Then
                            Me.txtPPL.Text = PPL
                        End If
                    ElseIf reader.Name.Equals("PPH") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        PPH = Double.Parse(reader.Value(), styles, invC)
                        If PPH <> 0 Then
                            Me.txtPPH.Text = PPH
                        End If
                    ElseIf reader.Name.Equals("FOCM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        ' FOC, OPC, TRP, CTP and CIP each come in M, L and H triples, and all of
                        ' them use the <> 0 rule.
                        FOCM = Double.Parse(reader.Value(), styles, invC)
                        If FOCM <> 0 Then
                            Me.txtFOCM.Text = FOCM
                        End If
                    ElseIf reader.Name.Equals("FOCL") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        FOCL = Double.Parse(reader.Value(), styles, invC)
                        If FOCL <> 0 Then
                            Me.txtFOCL.Text = FOCL
                        End If
                    ElseIf reader.Name.Equals("FOCH") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        FOCH = Double.Parse(reader.Value(), styles, invC)
                        If FOCH <> 0 Then
                            Me.txtFOCH.Text = FOCH
                        End If
                    ElseIf reader.Name.Equals("OPCM") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        OPCM = Double.Parse(reader.Value(), styles, invC)
                        If OPCM <> 0 Then
                            Me.txtOPCM.Text = OPCM
                        End If
                    ElseIf reader.Name.Equals("OPCL") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        OPCL = Double.Parse(reader.Value(), styles, invC)
                        If OPCL <> 0 Then
                            Me.txtOPCL.Text = OPCL
                        End If
                    ElseIf reader.Name.Equals("OPCH") _
                     AndAlso reader.IsStartElement Then
                        reader.Read()
                        OPCH = Double.Parse(reader.Value(), styles, invC)
                        If OPCH <> 0 Then
                            Me.txtOPCH.Text = OPCH
                        End If
                    ElseIf reader.Name.Equals("TRPM") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        TRPM = Double.Parse(reader.Value(), styles, invC)
                        If TRPM <> 0 Then
                            Me.txtTRPM.Text = TRPM
                        End If
                    ElseIf reader.Name.Equals("TRPL") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        TRPL = Double.Parse(reader.Value(), styles, invC)
                        If TRPL <> 0 Then
                            Me.txtTRPL.Text = TRPL
                        End If
                    ElseIf reader.Name.Equals("TRPH") _
                        AndAlso reader.IsStartElement Then
                        reader.Read()
                        TRPH = Double.Parse(reader.Value(), styles, invC)
                        If TRPH <> 0 Then
                            Me.txtTRPH.Text = TRPH
                        End If
                    ElseIf reader.Name.Equals("CTPM") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CTPM = Double.Parse(reader.Value(), styles, invC)
                        If CTPM <> 0 Then
                            Me.txtCTPM.Text = CTPM
                        End If
                    ElseIf reader.Name.Equals("CTPL") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CTPL = Double.Parse(reader.Value(), styles, invC)
                        If CTPL <> 0 Then
                            Me.txtCTPL.Text = CTPL
                        End If
                    ElseIf reader.Name.Equals("CTPH") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CTPH = Double.Parse(reader.Value(), styles, invC)
                        If CTPH <> 0 Then
                            Me.txtCTPH.Text = CTPH
                        End If
                    ElseIf reader.Name.Equals("CIPM") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CIPM = Double.Parse(reader.Value(), styles, invC)
                        If CIPM <> 0 Then
                            Me.txtCIPM.Text = CIPM
                        End If
                    ElseIf reader.Name.Equals("CIPL") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CIPL = Double.Parse(reader.Value(), styles, invC)
                        If CIPL <> 0 Then
                            Me.txtCIPL.Text = CIPL
                        End If
                    ElseIf reader.Name.Equals("CIPH") _
                    AndAlso reader.IsStartElement Then
                        reader.Read()
                        CIPH = Double.Parse(reader.Value(), styles, invC)
                        If CIPH <> 0 Then
                            Me.txtCIPH.Text = CIPH
                        End If
                    ElseIf reader.Name.Equals("PATI_String1") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        ' Each PATI string holds up to ten comma-separated yearly values. Strings
                        ' 1 to 5 cover years 1–10, 11–20, 21–30, 31–40 and 41–50.
                        PATI_String1 = reader.Value
                    ElseIf reader.Name.Equals("PATI_String2") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        PATI_String2 = reader.Value
                    ElseIf reader.Name.Equals("PATI_String3") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        PATI_String3 = reader.Value
                    ElseIf reader.Name.Equals("PATI_String4") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        PATI_String4 = reader.Value
                    ElseIf reader.Name.Equals("PATI_String5") _
                      AndAlso reader.IsStartElement Then
                        reader.Read()
                        PATI_String5 = reader.Value
                    End If
                End If
            Loop
            ' This runs after the loop, so all four lists and NLAYER are known whatever their
            ' order in the file.
            If NLAYER > 0 Then
                PaS = PaSl
                PaE = PaElstr
                PaF = PaFlstr
                PaP = PaPlstr
                ' Each list is split on commas and must have at least NLAYER entries; extra
                ' entries are ignored. A missing element leaves its string Nothing, so Split
                ' throws into the Catch.
                sArr = PaS.Split(",")
                arrE = PaE.Split(",")
                arrF = PaF.Split(",")
                arrP = PaP.Split(",")
                ' Entry k-1 goes to slot k because the layer arrays are 1-based. With NLAYER 3 and
                ' ThicknessString "10,20,15", PAYL(1)=10, PAYL(2)=20 and PAYL(3)=15, and slot 0 is
                ' not written.
                For k = 1 To NLAYER
                    PAYL(k) = Double.Parse(sArr(k - 1), styles, invC)
                    PHIL(k) = Double.Parse(arrE(k - 1), styles, invC)
                    PERML(k) = Double.Parse(arrF(k - 1), styles, invC)
                    SWIL(k) = Double.Parse(arrP(k - 1), styles, invC)
                Next k
                ' This is called only once all four arrays hold the file's values.
                GridFill_gridLayers()
            End If
            If IECON = 1 Then
                ' MYears decides how many PATI strings are read, ten years per string. A value of
                ' 0, a negative value or one above 50 matches no branch, so PATI keeps its
                ' previous contents.
                If MYears > 0 And MYears <= 10 Then

                    Pa = PATI_String1
                    arrF = Pa.Split(",")
                    ' Years j = 0 to MYears-1 go to PATI(1) to PATI(MYears). For example, MYears 4
                    ' reads the first four entries of PATI_String1.
                    For j = 0 To MYears - 1
                        PATI(j + 1) = Double.Parse(arrF(j), styles, invC)
                    Next j

                ElseIf MYears > 10 And MYears <= 20 Then
                    ' From eleven years on, the first string must be full, because indices 0 to 9
                    ' are read unconditionally.
                    PaF = PATI_String1
                    arrF = PaF.Split(",")
                    For j = 0 To 9
                        PATI(j + 1) = Double.Parse(arrF(j), styles, invC)
                    Next
                    PaF = PATI_String2
                    arrF = PaF.Split(",")
                    ' The index j-10 restarts at 0 in the second string. For example, MYears 13
                    ' reads entries 0 to 2 of PATI_String2 into PATI(11) to PATI(13).
                    For j = 10 To MYears - 1
                        PATI(j + 1) = Double.Parse(arrF(j - 10), styles, invC)
                    Next j

                ElseIf MYears > 20 And MYears <= 30 Then
                    PaF = PATI_String1
                    arrF = PaF.Split(",")
                    For j = 0 To 9
                        PATI(j + 1) = Double.Parse(arrF(j), styles, invC)
                    Next
                    PaF = PATI_String2
                    arrF = PaF.Split(",")
                    For j = 10 To 19
                        PATI(j + 1) = Double.Parse(arrF(j - 10), styles, invC)
                    Next j
                    PaF = PATI_String3
                    arrF = PaF.Split(",")
                    ' Worked example with MYears 23: PATI(1..10) come from string 1, PATI(11..20)
                    ' from string 2, and entries 0 to 2 of string 3 go into PATI(21..23).
                    For j = 20 To MYears - 1
                        PATI(j + 1) = Double.Parse(arrF(j - 20), styles, invC)
                    Next j
                ElseIf MYears > 30 And MYears <= 40 Then
                    PaF = PATI_String1
                    arrF = PaF.Split(",")
                    For j = 0 To 9
                        PATI(j + 1) = Double.Parse(arrF(j), styles, invC)
                    Next
                    PaF = PATI_String2
                    arrF = PaF.Split(",")
                    For j = 10 To 19
                        PATI(j + 1) = Double.Parse(arrF(j - 10), styles, invC)
                    Next j
                    PaF = PATI_String3
                    arrF = PaF.Split(",")
                    For j = 20 To 29
                        PATI(j + 1) = Double.Parse(arrF(j - 20), styles, invC)
                    Next j
                    PaF = PATI_String4
                    arrF = PaF.Split(",")
                    ' Only the last string in use is read partially. Each earlier string must hold
                    ' all ten entries, or indexing past its end throws.
                    For j = 30 To MYears - 1
                        PATI(j + 1) = Double.Parse(arrF(j - 30), styles, invC)
                    Next j
                ElseIf MYears > 40 And MYears <= 50 Then
                    PaF = PATI_String1
                    arrF = PaF.Split(",")
                    For j = 0 To 9
                        PATI(j + 1) = Double.Parse(arrF(j), styles, invC)
                    Next
                    PaF = PATI_String2
                    arrF = PaF.Split(",")
                    For j = 10 To 19
                        PATI(j + 1) = Double.Parse(arrF(j - 10), styles, invC)
                    Next j
                    PaF = PATI_String3
                    arrF = PaF.Split(",")
                    For j = 20 To 29
                        PATI(j + 1) = Double.Parse(arrF(j - 20), styles, invC)
                    Next j
                    PaF = PATI_String4
                    arrF = PaF.Split(",")
                    For j = 30 To 39
                        PATI(j + 1) = Double.Parse(arrF(j - 30), styles, invC)
                    Next j
                    PaF = PATI_String5
                    arrF = PaF.Split(",")
                    ' MYears 50 reads all ten entries of PATI_String5 into PATI(41..50).
                    For j = 40 To MYears - 1
                        PATI(j + 1) = Double.Parse(arrF(j - 40), styles, invC)
                    Next j
                End If
                ' This is called whenever IECON is 1, including when MYears fell outside 1–50 and
                ' PATI was left unchanged.
                gridfill_gridPatternsPerYear(MYears)
            End If

        Catch ex As Exception
            ' The cursor is reset before the message box appears, and Finally repeats this on both
            ' paths.
            Me.Cursor = Cursors.Default
            ' Only the exception text is shown. Fields and controls set before the failure keep
            ' their new values.
            MsgBox(ex.Message)
            ' Remove the file from the MRU list.
            m_MruList.Remove(file_name)
        Finally
            ' Finally runs after success and after the Catch, so the cursor and the reader are
            ' released either way.
            Me.Cursor = Cursors.Default
            ' Closing here releases the file even when parsing stopped partway through.
            reader.Close()
        End Try

    End Sub

End Class
