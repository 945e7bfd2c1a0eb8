' Reads a saved combustion-model input file in XML and copies it into the form. Each recognised
' element's text is parsed into a form-level field of the same name, and for most fields it is
' also shown in the matching text box or list selection. One forward pass over the reader
' dispatches on element names. A second group of names is honoured only while IECON is 1, so the
' file must give IECON before those elements. After the pass, if IECON is 1, up to five
' comma-separated PATI strings are unpacked into the 1-based PATI array and the year grid is
' filled.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Partial Friend Class frmCombustion
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface
	
	''' <summary>
	''' Takes the path of the file to open and puts its name in the window caption first. Fields and
	''' controls are overwritten only for elements the file contains. Anything absent keeps the
	''' value it held before the call, so values from an earlier load survive unless they are reset
	''' beforehand.
	''' </summary>
	Private Sub LoadData(ByVal file_name As String)
		' **************************************************
		' SUBROUTINE   :  LoadData
		' CREATION DATE:  3/29/2007
		'**Read in data from GUI xml input file
		' **************************************************
		Me.Text = "Insitu Combustion Predictive Model [" & FileTitle(file_name) & "]"
		' Loop index shared by every PATI unpacking loop after the main read.
		Dim j As Integer
		Dim XmlReader As System.Xml.XmlTextReader = Nothing
		' The reader is created before the Try so that the Finally block always has a reader to
		' close.
		XmlReader = New System.Xml.XmlTextReader(file_name)
		' Whitespace-only nodes between tags are not returned, so the loop sees only elements,
		' text and end tags.
		XmlReader.WhitespaceHandling = Xml.WhitespaceHandling.None
		' With no resolver, external DTDs or entities referenced by the file are not fetched while
		' reading.
		XmlReader.XmlResolver = Nothing
		' Every failure inside, whether a bad number, a bad date, an out-of-range list index or a
		' short PATI string, ends the load at that point and goes to the single Catch below.
		Try

			With XmlReader
				' Each node is visited once, in document order. Element names are matched at any
				' nesting depth and the comparison is case-sensitive. When an element appears more
				' than once, the last occurrence wins.
				Do While .Read()
					' IsStartElement excludes the closing tag, which has the same name. Without
					' it, the end tag would trigger another Read and parse the node that follows
					' it.
					If .Name.Equals("Title") AndAlso .IsStartElement Then
                        ' This moves to the element's text node. A self-closing title is not read
                        ' past, and its .Value is "". For an empty element such as <DEPTH/>, the
                        ' read moves to the next tag instead, .Value is "", and a numeric parse
                        ' throws into the Catch.
                        If Not .IsEmptyElement Then
                            .Read()
                        End If
						' TITLE keeps the file's text even when it is empty, but an empty title
						' leaves txtTitle showing its previous text.
						TITLE = .Value
						If Not (TITLE = "") Then
							Me.txtTitle.Text = TITLE
						End If
					ElseIf .Name.Equals("IECON") AndAlso .IsStartElement Then
                        .Read()
                        ' CInt parses the text with the current culture and rounds a fractional
                        ' value to a whole number. The Double fields below are instead parsed
                        ' through styles and invC.
                        IECON = CInt(.Value)

                        ' The stored number is used directly as the combo's index, so it must fall
                        ' within cboIECON's item range or the assignment throws into the Catch.
                        ' IECON also decides, for every later node, whether the economic block
                        ' below is consulted.
                        Me.cboIECON.SelectedIndex = IECON

					ElseIf .Name.Equals("DEPTH") AndAlso .IsStartElement Then
                        .Read()
                        ' All Double fields are parsed with the same styles and invC arguments, so
                        ' every numeric element follows one number format set outside this method.
                        DEPTH = Double.Parse(.Value, styles, invC)
						' A zero is stored in DEPTH but not displayed, leaving the text box as it
						' was. Option Strict Off lets the Double go into Text by implicit
						' conversion, which formats with the current culture, so 1500.5 may show
						' as "1500,5" on a system that uses a comma for decimals.
						If Not (DEPTH = 0.0) Then
							Me.txtDEPTH.Text = DEPTH
						End If
					ElseIf .Name.Equals("PFORM") AndAlso .IsStartElement Then
                        .Read()
                        PFORM = Double.Parse(.Value, styles, invC)
						If Not (PFORM = 0.0) Then
							Me.txtPFORM.Text = PFORM
						End If
					ElseIf .Name.Equals("TFORM") AndAlso .IsStartElement Then
                        .Read()
                        TFORM = Double.Parse(.Value, styles, invC)
						If Not (TFORM = 0.0) Then
							Me.txtTFORM.Text = TFORM
						End If
					ElseIf .Name.Equals("TNET") AndAlso .IsStartElement Then
                        .Read()
                        TNET = Double.Parse(.Value, styles, invC)
						' TNET, like SOI, SWI and POM, is written to its text box without the zero
						' test, so a zero from the file replaces the displayed value.
						Me.txtTNET.Text = TNET
					ElseIf .Name.Equals("PERM") AndAlso .IsStartElement Then
                        .Read()
                        PERM = Double.Parse(.Value, styles, invC)
						If Not (PERM = 0.0) Then
							Me.txtPERM.Text = PERM
						End If
					ElseIf .Name.Equals("POROS") AndAlso .IsStartElement Then
                        .Read()
                        POROS = Double.Parse(.Value, styles, invC)
						If Not (POROS = 0.0) Then
							Me.txtPOROS.Text = POROS
						End If
					ElseIf .Name.Equals("SOI") AndAlso .IsStartElement Then
                        .Read()
                        SOI = Double.Parse(.Value, styles, invC)
						Me.txtSOI.Text = SOI
					ElseIf .Name.Equals("SGI") AndAlso .IsStartElement Then
                        .Read()
                        SGI = Double.Parse(.Value, styles, invC)
						If Not (SGI = 0.0) Then
							Me.txtSGI.Text = SGI
						End If
					ElseIf .Name.Equals("SWI") AndAlso .IsStartElement Then
                        .Read()
                        SWI = Double.Parse(.Value, styles, invC)
						Me.txtSWI.Text = SWI
					ElseIf .Name.Equals("API") AndAlso .IsStartElement Then
                        .Read()
                        API = Double.Parse(.Value, styles, invC)
						If Not (API = 0.0) Then
							Me.txtAPI.Text = API
						End If
					ElseIf .Name.Equals("VISO") AndAlso .IsStartElement Then
                        .Read()
                        VISO = Double.Parse(.Value, styles, invC)
						If Not (VISO = 0.0) Then
							Me.txtVISO.Text = VISO
						End If
					ElseIf .Name.Equals("BOI") AndAlso .IsStartElement Then
                        .Read()
                        BOI = Double.Parse(.Value, styles, invC)
						If Not (BOI = 0.0) Then
							Me.txtBOI.Text = BOI
						End If
					ElseIf .Name.Equals("BWI") AndAlso .IsStartElement Then
                        .Read()
                        BWI = Double.Parse(.Value, styles, invC)
						If Not (BWI = 0.0) Then
							Me.txtBWI.Text = BWI
						End If
					ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement Then
                        .Read()
                        AreaUnits = CInt(.Value)
                        ' The same index rule as IECON applies: the stored number picks cboArea's
                        ' item directly and must be within its range.
                        Me.cboArea.SelectedIndex = AreaUnits
					ElseIf .Name.Equals("AREAINP") AndAlso .IsStartElement Then
                        .Read()
                        AREAINP = Double.Parse(.Value, styles, invC)
						If Not (AREAINP = 0.0) Then
							Me.txtArea.Text = AREAINP
						End If
					ElseIf .Name.Equals("WELLSP") AndAlso .IsStartElement Then
                        .Read()
                        WELLSP = Double.Parse(.Value, styles, invC)
						If Not (WELLSP = 0.0) Then
							Me.txtWELLSP.Text = WELLSP
						End If
					ElseIf .Name.Equals("ARIN") AndAlso .IsStartElement Then
                        .Read()
                        ARIN = Double.Parse(.Value, styles, invC)
						If Not (ARIN = 0.0) Then
							Me.txtARIN.Text = ARIN
						End If
					ElseIf .Name.Equals("FWA") AndAlso .IsStartElement Then
                        .Read()
                        FWA = Double.Parse(.Value, styles, invC)
						If Not (FWA = 0.0) Then
							Me.txtFWA.Text = FWA
						End If
					ElseIf .Name.Equals("SWEEP") AndAlso .IsStartElement Then
                        .Read()
                        SWEEP = Double.Parse(.Value, styles, invC)
						If Not (SWEEP = 0.0) Then
							Me.txtSWEEP.Text = SWEEP
						End If
					ElseIf .Name.Equals("BRNMX") AndAlso .IsStartElement Then
                        .Read()
                        BRNMX = Double.Parse(.Value, styles, invC)
						If Not (BRNMX = 0.0) Then
							Me.txtBRNMX.Text = BRNMX
						End If
					ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
                        ' The text node after the tag holds the date. Other part orders fail:
                        ' "2010-03-05" becomes "2010/03/05", which does not fit dd/MM/yyyy. A
                        ' trailing time such as "05/03/2010 08:00" adds extra parts. Both throw a
                        ' FormatException into the Catch.
                        .Read()
                        ' Any run of non-digits between the parts is read as the date separator,
                        ' so the date reads the same under every culture. Under this pattern,
                        ' "05/03/2010" is 5 March.
                        StartDate = DateTime.ParseExact(System.Text.RegularExpressions.Regex.Replace(.Value, "\D+", "/"), "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                        dtSStartDate.Value = StartDate
					ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement Then
                        .Read()
                        CalcFrequency = CInt(.Value)
                        ' CalcFrequency becomes lstFrequency's selected index, so it must name an
                        ' existing entry.
                        lstFrequency.SelectedIndex = CalcFrequency
					End If
					' This test runs for every node, separately from the chain above, using IECON
					' as read so far. Economic elements placed before IECON in the file, or any
					' file whose IECON is not 1, are skipped and those fields keep their earlier
					' values. After a branch above has called Read, the current node is a text
					' node, so none of these names match it.
					If IECON = 1 Then
						If .Name.Equals("MYears") AndAlso .IsStartElement Then
						    .Read()
                            ' MYears also decides, after the loop, how many PATI entries are
                            ' unpacked, and it is the count passed to the grid fill. The zero test
                            ' compares this integer against 0.0, and a zero leaves txtM unchanged.
                            MYears = CInt(.Value)
							If Not (MYears = 0.0) Then
                                txtM.Text = MYears
							End If
						ElseIf .Name.Equals("IDISC") AndAlso .IsStartElement Then
                            .Read()
                            IDISC = CInt(.Value)
                            ' IDISC and IPLIF, like IECON, are used directly as combo indexes and
                            ' must lie within their item ranges.
                            cboIDISC.SelectedIndex = IDISC
						ElseIf .Name.Equals("IPLIF") AndAlso .IsStartElement Then
                            .Read()
                            IPLIF = CInt(.Value)
                            cboIPLIF.SelectedIndex = IPLIF
						' From here the cost, rate and escalation fields all follow one pattern:
						' parse through styles and invC, store the field, and display it unless it
						' is zero.
						ElseIf .Name.Equals("CCOST") AndAlso .IsStartElement Then
                            .Read()
                            CCOST = Double.Parse(.Value, styles, invC)
                            If Not (CCOST = 0.0) Then
                                txtCCOST.Text = CCOST
                            End If
						ElseIf .Name.Equals("GTRT") AndAlso .IsStartElement Then
                            .Read()
                            GTRT = Double.Parse(.Value, styles, invC)
                            If Not (GTRT = 0.0) Then
                                txtGTRT.Text = GTRT
                            End If
						ElseIf .Name.Equals("WTRT") AndAlso .IsStartElement Then
                            .Read()
                            WTRT = Double.Parse(.Value, styles, invC)
                            If Not (WTRT = 0.0) Then
                                txtWTRT.Text = WTRT
                            End If
						ElseIf .Name.Equals("CTACR") AndAlso .IsStartElement Then
                            .Read()
                            CTACR = Double.Parse(.Value, styles, invC)
                            If Not (CTACR = 0.0) Then
                                txtCTACR.Text = CTACR
                            End If
						ElseIf .Name.Equals("DCE") AndAlso .IsStartElement Then
                            .Read()
                            DCE = Double.Parse(.Value, styles, invC)
                            If Not (DCE = 0.0) Then
                                txtDCE.Text = DCE
                            End If
						ElseIf .Name.Equals("PLANT") AndAlso .IsStartElement Then
                            .Read()
                            PLANT = Double.Parse(.Value, styles, invC)
                            If Not (PLANT = 0.0) Then
                                txtPLANT.Text = PLANT
                            End If
						ElseIf .Name.Equals("WOCOST") AndAlso .IsStartElement Then
                            .Read()
                            WOCOST = Double.Parse(.Value, styles, invC)
                            If Not (WOCOST = 0.0) Then
                                txtWOCOST.Text = WOCOST
                            End If
						ElseIf .Name.Equals("WTCOST") AndAlso .IsStartElement Then
                            .Read()
                            WTCOST = Double.Parse(.Value, styles, invC)
                            If Not (WTCOST = 0.0) Then
                                txtWTCOST.Text = WTCOST
                            End If
						ElseIf .Name.Equals("WDCOST") AndAlso .IsStartElement Then
                            .Read()
                            WDCOST = Double.Parse(.Value, styles, invC)
                            If Not (WDCOST = 0.0) Then
                                txtWDCOST.Text = WDCOST
                            End If
						ElseIf .Name.Equals("COSTML") AndAlso .IsStartElement Then
                            .Read()
                            COSTML = Double.Parse(.Value, styles, invC)
                            If Not (COSTML = 0.0) Then
                                txtCOSTML.Text = COSTML
                            End If
						ElseIf .Name.Equals("COSTTI") AndAlso .IsStartElement Then
                            .Read()
                            COSTTI = Double.Parse(.Value, styles, invC)
                            If Not (COSTTI = 0.0) Then
                                txtCOSTTI.Text = COSTTI
                            End If
						ElseIf .Name.Equals("WCAP") AndAlso .IsStartElement Then
                            .Read()
                            WCAP = Double.Parse(.Value, styles, invC)
                            If Not (WCAP = 0.0) Then
                                txtWCAP.Text = WCAP
                            End If
						ElseIf .Name.Equals("UNCO") AndAlso .IsStartElement Then
                            .Read()
                            UNCO = Double.Parse(.Value, styles, invC)
                            If Not (UNCO = 0.0) Then
                                txtUNCO.Text = UNCO
                            End If
						ElseIf .Name.Equals("COSTRT") AndAlso .IsStartElement Then
                            .Read()
                            COSTRT = Double.Parse(.Value, styles, invC)
                            If Not (COSTRT = 0.0) Then
                                txtCOSTRT.Text = COSTRT
                            End If
						ElseIf .Name.Equals("XDR") AndAlso .IsStartElement Then
                            .Read()
                            XDR = Double.Parse(.Value, styles, invC)
                            If Not (XDR = 0.0) Then
                                txtXDR.Text = XDR
                            End If
						ElseIf .Name.Equals("XINF") AndAlso .IsStartElement Then
                            .Read()
                            XINF = Double.Parse(.Value, styles, invC)
                            If Not (XINF = 0.0) Then
                                txtXINF.Text = XINF
                            End If
						ElseIf .Name.Equals("XROY") AndAlso .IsStartElement Then
                            .Read()
                            XROY = Double.Parse(.Value, styles, invC)
                            If Not (XROY = 0.0) Then
                                txtXROY.Text = XROY
                            End If
						ElseIf .Name.Equals("XSEV") AndAlso .IsStartElement Then
                            .Read()
                            XSEV = Double.Parse(.Value, styles, invC)
                            If Not (XSEV = 0.0) Then
                                txtXSEV.Text = XSEV
                            End If
						ElseIf .Name.Equals("XFIT") AndAlso .IsStartElement Then
                            .Read()
                            XFIT = Double.Parse(.Value, styles, invC)
                            If Not (XFIT = 0.0) Then
                                txtXFIT.Text = XFIT
                            End If
						ElseIf .Name.Equals("DTIM") AndAlso .IsStartElement Then
                            .Read()
                            DTIM = Double.Parse(.Value, styles, invC)
                            If Not (DTIM = 0.0) Then
                                txtDTIM.Text = DTIM
                            End If
						ElseIf .Name.Equals("XSTX") AndAlso .IsStartElement Then
                            .Read()
                            XSTX = Double.Parse(.Value, styles, invC)
                            If Not (XSTX = 0.0) Then
                                txtXSTX.Text = XSTX
                            End If
						ElseIf .Name.Equals("ESCPO") AndAlso .IsStartElement Then
                            .Read()
                            ESCPO = Double.Parse(.Value, styles, invC)
                            If Not (ESCPO = 0.0) Then
                                txtESCPO.Text = ESCPO
                            End If
						ElseIf .Name.Equals("ESCPG") AndAlso .IsStartElement Then
                            .Read()
                            ESCPG = Double.Parse(.Value, styles, invC)
                            If Not (ESCPG = 0.0) Then
                                txtESCPG.Text = ESCPG
                            End If
						ElseIf .Name.Equals("ESCFO") AndAlso .IsStartElement Then
                            .Read()
                            ESCFO = Double.Parse(.Value, styles, invC)
                            If Not (ESCFO = 0.0) Then
                                txtESCFO.Text = ESCFO
                            End If
						ElseIf .Name.Equals("ESCED") AndAlso .IsStartElement Then
                            .Read()
                            ESCED = Double.Parse(.Value, styles, invC)
                            If Not (ESCED = 0.0) Then
                                txtESCED.Text = ESCED
                            End If
						ElseIf .Name.Equals("ESCCT") AndAlso .IsStartElement Then
                            .Read()
                            ESCCT = Double.Parse(.Value, styles, invC)
                            If Not (ESCCT = 0.0) Then
                                txtESCCT.Text = ESCCT
                            End If
						ElseIf .Name.Equals("ESCCI") AndAlso .IsStartElement Then
                            .Read()
                            ESCCI = Double.Parse(.Value, styles, invC)
                            If Not (ESCCI = 0.0) Then
                                txtESCCI.Text = ESCCI
                            End If
						ElseIf .Name.Equals("ESCWO") AndAlso .IsStartElement Then
                            .Read()
                            ESCWO = Double.Parse(.Value, styles, invC)
                            If Not (ESCWO = 0.0) Then
                                txtESCWO.Text = ESCWO
                            End If
						ElseIf .Name.Equals("POM") AndAlso .IsStartElement Then
                            .Read()
                            POM = Double.Parse(.Value, styles, invC)
                            ' POM is shown even when zero, unlike POL and POH next to it.
                            txtPOM.Text = POM
						ElseIf .Name.Equals("POL") AndAlso .IsStartElement Then
                            .Read()
                            POL = Double.Parse(.Value, styles, invC)
                            If Not (POL = 0.0) Then
                                txtPOL.Text = POL
                            End If
						ElseIf .Name.Equals("POH") AndAlso .IsStartElement Then
                            .Read()
                            POH = Double.Parse(.Value, styles, invC)
                            If Not (POH = 0.0) Then
                                txtPOH.Text = POH
                            End If
						ElseIf .Name.Equals("FOCM") AndAlso .IsStartElement Then
                            .Read()
                            FOCM = Double.Parse(.Value, styles, invC)
                            If Not (FOCM = 0.0) Then
                                txtFOCM.Text = FOCM
                            End If
						ElseIf .Name.Equals("FOCL") AndAlso .IsStartElement Then
                            .Read()
                            FOCL = Double.Parse(.Value, styles, invC)
                            If Not (FOCL = 0.0) Then
                                txtFOCL.Text = FOCL
                            End If
						ElseIf .Name.Equals("FOCH") AndAlso .IsStartElement Then
                            .Read()
                            FOCH = Double.Parse(.Value, styles, invC)
                            If Not (FOCH = 0.0) Then
                                txtFOCH.Text = FOCH
                            End If
						ElseIf .Name.Equals("OPCM") AndAlso .IsStartElement Then
                            .Read()
                            OPCM = Double.Parse(.Value, styles, invC)
                            If Not (OPCM = 0.0) Then
                                txtOPCM.Text = OPCM
                            End If
						ElseIf .Name.Equals("OPCL") AndAlso .IsStartElement Then
                            .Read()
                            OPCL = Double.Parse(.Value, styles, invC)
                            If Not (OPCL = 0.0) Then
                                txtOPCL.Text = OPCL
                            End If
						ElseIf .Name.Equals("OPCH") AndAlso .IsStartElement Then
                            .Read()
                            OPCH = Double.Parse(.Value, styles, invC)
                            If Not (OPCH = 0.0) Then
                                txtOPCH.Text = OPCH
                            End If
						ElseIf .Name.Equals("EDPM") AndAlso .IsStartElement Then
                            .Read()
                            EDPM = Double.Parse(.Value, styles, invC)
                            If Not (EDPM = 0.0) Then
                                txtEDPM.Text = EDPM
                            End If
						ElseIf .Name.Equals("EDPL") AndAlso .IsStartElement Then
                            .Read()
                            EDPL = Double.Parse(.Value, styles, invC)
                            If Not (EDPL = 0.0) Then
                                txtEDPL.Text = EDPL
                            End If
						ElseIf .Name.Equals("EDPH") AndAlso .IsStartElement Then
                            .Read()
                            EDPH = Double.Parse(.Value, styles, invC)
                            If Not (EDPH = 0.0) Then
                                txtEDPH.Text = EDPH
                            End If
						ElseIf .Name.Equals("CTPM") AndAlso .IsStartElement Then
                            .Read()
                            CTPM = Double.Parse(.Value, styles, invC)
                            If Not (CTPM = 0.0) Then
                                txtCTPM.Text = CTPM
                            End If
						ElseIf .Name.Equals("CTPL") AndAlso .IsStartElement Then
                            .Read()
                            CTPL = Double.Parse(.Value, styles, invC)
                            If Not (CTPL = 0.0) Then
                                txtCTPL.Text = CTPL
                            End If
						ElseIf .Name.Equals("CTPH") AndAlso .IsStartElement Then
                            .Read()
                            CTPH = Double.Parse(.Value, styles, invC)
                            If Not (CTPH = 0.0) Then
                                txtCTPH.Text = CTPH
                            End If
						ElseIf .Name.Equals("CIPM") AndAlso .IsStartElement Then
                            .Read()
                            CIPM = Double.Parse(.Value, styles, invC)
                            If Not (CIPM = 0.0) Then
                                txtCIPM.Text = CIPM
                            End If
						ElseIf .Name.Equals("CIPL") AndAlso .IsStartElement Then
                            .Read()
                            CIPL = Double.Parse(.Value, styles, invC)
                            If Not (CIPL = 0.0) Then
                                txtCIPL.Text = CIPL
                            End If
						ElseIf .Name.Equals("CIPH") AndAlso .IsStartElement Then
                            .Read()
                            CIPH = Double.Parse(.Value, styles, invC)
                            If Not (CIPH = 0.0) Then
                                txtCIPH.Text = CIPH
                            End If
						' The five PATI strings are kept only as raw text here and are split after
						' the loop. By then MYears is known, wherever it appeared in the file
						' relative to these elements.
						ElseIf .Name.Equals("PATI_String1") AndAlso .IsStartElement Then
                            .Read()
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
            ' PATI is rebuilt only when the IECON value left at the end of the read is 1.
            If IECON = 1 Then
				' Each PATI string holds up to ten comma-separated values, one per year in order:
				' string 1 covers years 1 to 10, string 2 covers 11 to 20, and so on up to five
				' strings and 50 years. For MYears = 23, PATI(1..10) come from all of string 1,
				' PATI(11..20) from string 2, and PATI(21..23) from the first three entries of
				' string 3. An MYears of zero, a negative value or above 50 matches no branch, so
				' PATI keeps its earlier contents.
				If MYears > 0 And MYears <= 10 Then
                    ' Split on "," keeps empty entries and spaces as written. An entry that fails
                    ' to parse, or a string with fewer entries than the years it must cover,
                    ' throws into the Catch and leaves PATI partly filled.
                    Dim temp() As String = PATI_String1.Split(",")
                    For j = 0 To MYears - 1
                        ' PATI is indexed from 1, so year j+1 takes entry j of the split string.
                        ' Entries beyond the number of years needed are ignored.
                        PATI(j + 1) = Double.Parse(temp(j), styles, invC)
                    Next j
                ElseIf MYears > 10 And MYears <= 20 Then
                    Dim temp() As String = PATI_String1.Split(",")
                    For j = 0 To 10 - 1
                        PATI(j + 1) = Double.Parse(temp(j), styles, invC)
                    Next j
                    temp = PATI_String2.Split(",")
                    ' The offset j - 10 restarts at entry 0 of the second string, so j = 12 (year
                    ' 13) reads temp(2).
                    For j = 10 To MYears - 1
                        PATI(j + 1) = Double.Parse(temp(j - 10), styles, invC)
                    Next j
                ElseIf MYears > 20 And MYears <= 30 Then
                    Dim temp() As String = PATI_String1.Split(",")
                    For j = 0 To 10 - 1
                        PATI(j + 1) = Double.Parse(temp(j), styles, invC)
                    Next j
                    temp = PATI_String2.Split(",")
                    For j = 10 To 20 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 10), styles, invC)
                    Next j
                    temp = PATI_String3.Split(",")
                    ' Only the years past 20 are taken from the third string. For MYears = 23 that
                    ' is j = 20 to 22, reading temp(0) to temp(2).
                    For j = 20 To MYears - 1
                        PATI(j + 1) = Double.Parse(temp(j - 20), styles, invC)
                    Next j
                ElseIf MYears > 30 And MYears <= 40 Then
                    Dim temp() As String = PATI_String1.Split(",")
                    For j = 0 To 10 - 1
                        PATI(j + 1) = Double.Parse(temp(j), styles, invC)
                    Next j
                    temp = PATI_String2.Split(",")
                    For j = 10 To 20 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 10), styles, invC)
                    Next j
                    temp = PATI_String3.Split(",")
                    For j = 20 To 30 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 20), styles, invC)
                    Next j
                    temp = PATI_String4.Split(",")
                    For j = 30 To MYears - 1
                        PATI(j + 1) = Double.Parse(temp(j - 30), styles, invC)
                    Next j
				ElseIf MYears > 40 And MYears <= 50 Then
                    Dim temp() As String = PATI_String1.Split(",")
                    For j = 0 To 10 - 1
                        PATI(j + 1) = Double.Parse(temp(j), styles, invC)
                    Next j
                    temp = PATI_String2.Split(",")
                    For j = 10 To 20 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 10), styles, invC)
                    Next j
                    temp = PATI_String3.Split(",")
                    For j = 20 To 30 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 20), styles, invC)
                    Next j
                    temp = PATI_String4.Split(",")
                    For j = 30 To 40 - 1
                        PATI(j + 1) = Double.Parse(temp(j - 30), styles, invC)
                    Next j
                    ' The fifth string supplies years 41 to MYears. For example, j = 44 (year 45)
                    ' reads temp(4).
                    temp = PATI_String5.Split(",")
                    For j = 40 To MYears - 1
                        PATI(j + 1) = Double.Parse(temp(j - 40), styles, invC)
                    Next j
                End If

                ' 4.13.12 added call to update grid. If don't click, will run out of pati, pati is zero. 
                'load grid. 
                gridfill_gridPatternsPerYear(MYears)
            End If

		Catch eBadXml As Exception

            ' The cursor is reset before the modal message so that the box appears with the
            ' default pointer. The Finally block resets it again on every path.
            Cursor = Cursors.Default
            ' Only the exception's own text is shown, so the message does not say which element or
            ' value caused the failure.
            MsgBox(eBadXml.Message)

            ' The failed path is taken off the recent-files list, so it is no longer offered
            ' there. Fields and controls set before the failure keep their new values, because
            ' nothing is rolled back.
            Me.m_MruList.Remove(file_name)

        Finally
            Cursor = Cursors.Default
            ' Closing releases the file whether loading succeeded or failed.
            XmlReader.Close()
        End Try
    End Sub
End Class
