' Loads a saved infill model from an XML file into the form. A forward-only XmlTextReader walks
' the file, and each start element is matched by name. Its text is parsed into the form-level
' variable of the same name and copied into the matching text box or combo box. The three
' per-layer strings are held until the whole file has been read, then split into VH1, VPHI and VKX
' for layers 1 to ILAYER, and the layer grid is refilled. Any exception shows its message and
' drops the file from m_MruList; the Finally block always resets the cursor and closes the reader.
Option Strict Off
Option Explicit On
Imports System.Globalization 
Imports System.Xml
Partial Friend Class frmInfill
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface

	Private Sub LoadData(ByVal file_name As String)

		' The caption shows the model name followed by the result of FileTitle for the chosen path
		' in square brackets.
		Text = "Infill Predictive Model [" & FileTitle(file_name) & "]"

		Dim I As Integer
		Dim Dxt As System.Xml.XmlTextReader = Nothing
		Dxt = New System.Xml.XmlTextReader(file_name)
		' With whitespace nodes suppressed, the single Read after a start element lands on its
		' text node rather than on indentation, so .Value holds the stored value.
		Dxt.WhitespaceHandling = WhitespaceHandling.None
		' With no resolver, external references named in the file are not fetched while it is
		' read.
		Dxt.XmlResolver = Nothing

		Try
			With Dxt
				' These strings are buffered rather than parsed on sight because they can only be
				' split once ILAYER is known, and the element order in the file is not fixed.
				Dim tplayers As String		 'thickness of layers string
				Dim pxlayers As String		 'porosity of layers string
				Dim xklayers As String		 'permeability of layers string

				' Each branch tests IsStartElement so that end tags, which carry the same name,
				' are ignored. For example, <NX>25</NX> matches on the start node, the inner Read
				' moves to the text "25", and the loop's next Read reaches the end tag, which
				' matches nothing.
				Do While .Read
					If .Name.Equals("Title") AndAlso .IsStartElement Then
						' An empty <Title/> has no text child, so no inner Read is made, .Value on
						' the element node is empty, and txtTitle keeps its current text.
						If Not .IsEmptyElement Then .Read()
						TITLE = .Value
						If TITLE <> "" Then txtTitle.Text = TITLE
					ElseIf .Name.Equals("IARRP") AndAlso .IsStartElement Then
						.Read()
						IARRP = CInt(.Value)
						' Stored codes are used directly as zero-based list indices, so a value
						' outside the list's range throws and is handled by the Catch below.
						cboIARRP.SelectedIndex = IARRP
					ElseIf .Name.Equals("ISTRMP") AndAlso .IsStartElement Then
						.Read()
						ISTRMP = CInt(.Value)
						cboISTRMP.SelectedIndex = ISTRMP
					ElseIf .Name.Equals("NUMTUB") AndAlso .IsStartElement Then
						.Read()
						NUMTUB = Double.Parse(.Value, styles, invC)
						' A zero is never written to its box, so the box keeps whatever it already
						' showed. Under Option Strict Off, the Double is turned into text with the
						' current culture's formatting.
						If NUMTUB <> 0.0# Then txtNUMTUB.Text = (NUMTUB)
					ElseIf .Name.Equals("DYKST") AndAlso .IsStartElement Then
						.Read()
						DYKST = Double.Parse(.Value, styles, invC)
						If DYKST <> 0.0# Then txtDYKST.Text = (DYKST)
					ElseIf .Name.Equals("IGOIN") AndAlso .IsStartElement Then
						.Read()
						IGOIN = CInt(.Value)
                        cboIGOIN.SelectedIndex = CInt(IGOIN)
					ElseIf .Name.Equals("ILAYER") AndAlso .IsStartElement Then
						.Read()
						ILAYER = CInt(.Value)
                        ' ILAYER is stored as a layer count while the list starts at one layer, so
                        ' 3 layers selects index 2.
                        cboLayers.SelectedIndex = CInt(ILAYER - 1)
					ElseIf .Name.Equals("NX") AndAlso .IsStartElement Then
						.Read()
						NX = Double.Parse(.Value, styles, invC)
						If NX <> 0.0# Then txtNX.Text = (NX)
					ElseIf .Name.Equals("VANIS") AndAlso .IsStartElement Then
						.Read()
						VANIS = Double.Parse(.Value, styles, invC)
						If VANIS <> 0.0# Then txtVANIS.Text = (VANIS)
					ElseIf .Name.Equals("VKZKH") AndAlso .IsStartElement Then
						.Read()
						VKZKH = Double.Parse(.Value, styles, invC)
						If VKZKH <> 0.0# Then txtVKZKH.Text = (VKZKH)
					ElseIf .Name.Equals("IPAT9V") AndAlso .IsStartElement Then
						.Read()
						IPAT9V = Double.Parse(.Value, styles, invC)
                        ' IPAT9V is parsed as a Double and CInt rounds it to the nearest whole
                        ' number before it is used as an index.
                        cboIPAT9V.SelectedIndex = CInt(IPAT9V)
					ElseIf .Name.Equals("AreaUnits") AndAlso .IsStartElement Then
						.Read()
						AreaUnits = CInt(.Value)
                        cboArea.SelectedIndex = AreaUnits
                    ElseIf .Name.Equals("AREA") AndAlso .IsStartElement Then
                        .Read()
                        AREA = Double.Parse(.Value, styles, invC)
                        If AREA <> 0.0# Then txtArea.Text = (AREA)
					ElseIf .Name.Equals("VDW100") AndAlso .IsStartElement Then
						.Read()
						VDW100 = Double.Parse(.Value, styles, invC)
						If VDW100 <> 0.0# Then txtVDW100.Text = (VDW100)
                    ElseIf .Name.Equals("VDBWLS") AndAlso .IsStartElement Then
						.Read()
						VDBWLS = Double.Parse(.Value, styles, invC)
                        If VDBWLS <> 0.0# Then txtVDBWLS.Text = (VDBWLS)
                    ElseIf .Name.Equals("VCONEC") AndAlso .IsStartElement Then
                        .Read()
                        VCONEC = Double.Parse(.Value, styles, invC)
						' Unlike the neighbouring fields, VCONEC is shown even when it is zero.
						txtVCONEC.Text = (VCONEC)

					ElseIf .Name.Equals("VRATE") AndAlso .IsStartElement Then
						.Read()
						VRATE = Double.Parse(.Value, styles, invC)
						If VRATE <> 0.0# Then txtVRATE.Text = (VRATE)
					ElseIf .Name.Equals("VRATE1") AndAlso .IsStartElement Then
						.Read()
						VRATE1 = Double.Parse(.Value, styles, invC)
                        If VRATE1 <> 0.0# Then txtVRATE1.Text = (VRATE1)
					ElseIf .Name.Equals("VCUT") AndAlso .IsStartElement Then
						.Read()
						VCUT = Double.Parse(.Value, styles, invC)
						If VCUT <> 0.0# Then txtVCUT.Text = (VCUT)
					ElseIf .Name.Equals("CUTMAX") AndAlso .IsStartElement Then
						.Read()
						CUTMAX = Double.Parse(.Value, styles, invC)
						If CUTMAX <> 0.0# Then txtCUTMAX.Text = (CUTMAX)
					ElseIf .Name.Equals("DTMAX") AndAlso .IsStartElement Then
						.Read()
						DTMAX = Double.Parse(.Value, styles, invC)
						If DTMAX <> 0.0# Then txtDTMAX.Text = (DTMAX)
                    ElseIf .Name.Equals("VCROC") AndAlso .IsStartElement Then
                        .Read()
                        VCROC = Double.Parse(.Value, styles, invC)
                        If VCROC <> 0.0# Then txtVCROC.Text = (VCROC)
                    ElseIf .Name.Equals("VREFP") AndAlso .IsStartElement Then
						.Read()
						VREFP = Double.Parse(.Value, styles, invC)
						If VREFP <> 0.0# Then txtVREFP.Text = (VREFP)
					ElseIf .Name.Equals("VRESP") AndAlso .IsStartElement Then
						.Read()
						VRESP = Double.Parse(.Value, styles, invC)
						If VRESP <> 0.0# Then txtVRESP.Text = (VRESP)
					ElseIf .Name.Equals("VTOP") AndAlso .IsStartElement Then
						.Read()
						VTOP = Double.Parse(.Value, styles, invC)
						If VTOP <> 0.0# Then txtVTOP.Text = (VTOP)
					ElseIf .Name.Equals("VTEMP") AndAlso .IsStartElement Then
						.Read()
						VTEMP = Double.Parse(.Value, styles, invC)
						If VTEMP <> 0.0# Then txtVTEMP.Text = (VTEMP)
					ElseIf .Name.Equals("DENWST") AndAlso .IsStartElement Then
						.Read()
						DENWST = Double.Parse(.Value, styles, invC)
						If DENWST <> 0.0# Then txtDENWST.Text = (DENWST)
					ElseIf .Name.Equals("BWI") AndAlso .IsStartElement Then
						.Read()
						BWI = Double.Parse(.Value, styles, invC)
						If BWI <> 0.0# Then txtBWI.Text = (BWI)
					ElseIf .Name.Equals("CMPWTR") AndAlso .IsStartElement Then
						.Read()
						CMPWTR = Double.Parse(.Value, styles, invC)
						If CMPWTR <> 0.0# Then txtCMPWTR.Text = (CMPWTR)
					ElseIf .Name.Equals("VISWTR") AndAlso .IsStartElement Then
						.Read()
						VISWTR = Double.Parse(.Value, styles, invC)
						If VISWTR <> 0.0# Then txtVISWTR.Text = (VISWTR)
					ElseIf .Name.Equals("SGGV") AndAlso .IsStartElement Then
						.Read()
						SGGV = Double.Parse(.Value, styles, invC)
						If SGGV <> 0.0# Then txtSGGV.Text = (SGGV)
					ElseIf .Name.Equals("APIV") AndAlso .IsStartElement Then
						.Read()
						APIV = Double.Parse(.Value, styles, invC)
						If APIV <> 0.0# Then txtAPI.Text = (APIV)
					ElseIf .Name.Equals("BOI") AndAlso .IsStartElement Then
						.Read()
						BOI = Double.Parse(.Value, styles, invC)
						If BOI <> 0.0# Then txtBOI.Text = (BOI)
					ElseIf .Name.Equals("CMPOIL") AndAlso .IsStartElement Then
						.Read()
						CMPOIL = Double.Parse(.Value, styles, invC)
						If CMPOIL <> 0.0# Then txtCMPOIL.Text = (CMPOIL)
					ElseIf .Name.Equals("VISOIL") AndAlso .IsStartElement Then
						.Read()
						VISOIL = Double.Parse(.Value, styles, invC)
						If VISOIL <> 0.0# Then txtVISOIL.Text = (VISOIL)
					ElseIf .Name.Equals("GORV") AndAlso .IsStartElement Then
						.Read()
						GORV = Double.Parse(.Value, styles, invC)
						If GORV <> 0.0# Then txtGORV.Text = (GORV)
					ElseIf .Name.Equals("VSWC") AndAlso .IsStartElement Then
						.Read()
						VSWC = Double.Parse(.Value, styles, invC)
						If VSWC <> 0.0# Then txtVSWC.Text = (VSWC)
					ElseIf .Name.Equals("VSORW") AndAlso .IsStartElement Then
						.Read()
						VSORW = Double.Parse(.Value, styles, invC)
						If VSORW <> 0.0# Then txtVSORW.Text = (VSORW)
					ElseIf .Name.Equals("VXKROE") AndAlso .IsStartElement Then
						.Read()
						VXKROE = Double.Parse(.Value, styles, invC)
						If VXKROE <> 0.0# Then txtXKROE.Text = (VXKROE)
					ElseIf .Name.Equals("VXKRWE") AndAlso .IsStartElement Then
						.Read()
						VXKRWE = Double.Parse(.Value, styles, invC)
						If VXKRWE <> 0.0# Then txtXKRWE.Text = (VXKRWE)
					ElseIf .Name.Equals("VXNO") AndAlso .IsStartElement Then
						.Read()
						VXNO = Double.Parse(.Value, styles, invC)
						If VXNO <> 0.0# Then txtVXNO.Text = (VXNO)
					ElseIf .Name.Equals("VXNW") AndAlso .IsStartElement Then
						.Read()
						VXNW = Double.Parse(.Value, styles, invC)
						If VXNW <> 0.0# Then txtVXNW.Text = (VXNW)
					ElseIf .Name.Equals("SOI") AndAlso .IsStartElement Then
						.Read()
						SOI = Double.Parse(.Value, styles, invC)
						If SOI <> 0.0# Then txtSOI.Text = (SOI)
					ElseIf .Name.Equals("IDYST") AndAlso .IsStartElement Then
						.Read()
						IDYST = Double.Parse(.Value, styles, invC)
						' IDYST is one-based like ILAYER, so a stored 1 selects the first entry.
						cboLayerCalc.SelectedIndex = CInt(IDYST - 1)
					ElseIf .Name.Equals("ThicknessString") AndAlso .IsStartElement Then
						.Read()
						tplayers = .Value
					ElseIf .Name.Equals("PoroString") AndAlso .IsStartElement Then
						.Read()
						pxlayers = .Value
					ElseIf .Name.Equals("PermString") AndAlso .IsStartElement Then
						.Read()
						xklayers = .Value
					ElseIf .Name.Equals("StartDate") AndAlso .IsStartElement Then
						.Read()
						' Any run of non-digits between the parts is read as the date separator, so
						' the date reads the same under every culture.
						StartDate = Date.ParseExact(System.Text.RegularExpressions.Regex.Replace(.Value(), "\D+", "/"), "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
						dtSStartDate.Value = StartDate
					ElseIf .Name.Equals("CalcFrequency") AndAlso .IsStartElement Then
						.Read()
						CalcFrequency = CInt(.Value())
						' CalcFrequency is stored as the zero-based position in lstFrequency.
						lstFrequency.SelectedIndex = CalcFrequency
					End If
				Loop
				' The layer strings are only split when at least one layer was loaded. Each string
				' must then hold at least ILAYER comma-separated values, or the index fails and
				' the Catch runs.
				If ILAYER > 0.0# Then
					' CType turns the one-character string into a one-element Char array, so only
					' commas separate entries.
					Dim lstth() As String = tplayers.Split(CType(",", Char()))
					Dim lstpx() As String = pxlayers.Split(CType(",", Char()))
					Dim lstxk() As String = xklayers.Split(CType(",", Char()))
					' The arrays are filled from index 1 while the split parts start at 0. For
					' example, "10,20,15" with ILAYER 3 gives VH1(1)=10, VH1(2)=20 and VH1(3)=15.
					For I = 1 To CInt(ILAYER)
						VH1(I) = Double.Parse(lstth(I - 1), styles, invC)
						VPHI(I) = Double.Parse(lstpx(I - 1), styles, invC)
						VKX(I) = Double.Parse(lstxk(I - 1), styles, invC)
					Next I
					' The grid is refilled only after all three arrays hold the new layer values.
					Call GridFill_gridLayers()

				End If

			End With

		Catch ex As System.Exception
			' Fields parsed before the failure keep their new values, so a bad file can leave the
			' form partly loaded.
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Call MsgBox(ex.Message)
			' The failing path is removed from m_MruList.
			Call m_MruList.Remove(file_name)
		Finally

			' This runs on both success and failure, so the cursor is restored and the file handle
			' held by the reader is released.
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' Dxt is assigned before the Try, so it is set whenever this line runs.
			Dxt.Close()
		End Try

	End Sub

End Class
