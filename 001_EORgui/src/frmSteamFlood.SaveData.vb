' Saves the steam flood form's inputs to an XML file and holds a few small form event handlers.
' SaveData reads each control, stores the value in the matching shared variable, and writes it as
' one child element under a single SteamFlood_Data root, so a save also refreshes those variables
' from the screen. Numbers are parsed with the current culture but written with the invariant one,
' and each tabulated array goes out as one comma-joined element. The other handlers close the
' form, copy a screenshot to the clipboard, and resize the progress bar with the form.
Imports System.Text
Imports System.IO
Imports System.Xml
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Object
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting


Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Writes the elements in a fixed order: title and combo options, then the counts NVT and NST,
    ''' then their tables, then reservoir and fluid scalars, then well and surface counts and
    ''' lengths, then more scalars, then the start date and frequency. An exception inside the Try
    ''' stops writing at that point and shows its message, so the file keeps only the elements
    ''' written before it.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        ' Open the XML file for writing.
        Me.Text = "Steam Flood Predictive Model [" & FileTitle(file_name) & "]"
        ' The writer is created before the Try, so an error while opening the file goes to the
        ' caller instead of the message box below.
        Dim xml_out As New XmlTextWriter(file_name, Encoding.UTF8)
        ' Loop counters for the four tabulated arrays, which are all read from index 1 up to their
        ' count.
        Dim iCount As Integer, htmp As Integer, vtmp As Integer, wtmp As Integer
        ' Each of these string builders starts as Nothing; VB treats Nothing as an empty string
        ' when it is concatenated, which the single-entry case in the loops depends on.
        Dim TIABstring As String
        Dim UMUTBstring As String
        Dim UMUTLstring As String
        Dim PTABstring As String
        Dim TTABstring As String
        Dim SLTABstring As String
        Dim SGTABstring As String
        Dim ENTBLstring As String
        Dim ENTBGstring As String
        Dim ZENTRLstring As String
        Dim ZENTRGstring As String
        Dim DELZstring As String
        Dim DELSstring As String
        ' Indented output with four spaces per level; this only affects how the file looks, not
        ' what a reader sees in it.
        xml_out.Formatting = Formatting.Indented
        xml_out.Indentation = 4

        ' The root element is written directly with no WriteStartDocument call, so the
        ' XmlTextWriter emits no XML declaration.
        Try
            ' Save the document.
            xml_out.WriteStartElement("SteamFlood_Data")

            TITLE = txtTitle.Text
            xml_out.WriteElementString("Title", TITLE)

            ' A combo box's SelectedIndex is -1 when nothing is selected, and that -1 is then
            ' saved as it is.
            IDHT = cboIDHT.SelectedIndex
            xml_out.WriteElementString("IDHT", IDHT)

            IWRIS = cboIWRIS.SelectedIndex
            xml_out.WriteElementString("IWRIS", IWRIS)

            IWRIT = cboIWRIT.SelectedIndex
            xml_out.WriteElementString("IWRIT", IWRIT)

            ISTAB = cboISTAB.SelectedIndex
            xml_out.WriteElementString("ISTAB", ISTAB)

            IHTX = cboIHTX.SelectedIndex
            xml_out.WriteElementString("IHTX", IHTX)

            IRES = cboIRES.SelectedIndex
            xml_out.WriteElementString("IRES", IRES)

            ' CInt throws when the combo text is not a whole number; the Catch then shows the
            ' message and the file ends after the last element already written.
            NVT = CInt(cboNVT.Text)
            xml_out.WriteElementString("NVT", NVT)

            NST = CInt(cboNST.Text)
            xml_out.WriteElementString("NST", NST)

            ' The three viscosity-table elements are written only when NVT is above zero, so
            ' anything that loads this file must handle their absence.
            If (NVT > 0) Then
                For vtmp = 1 To NVT
                    ' The first entry starts the string and later entries are appended, with a
                    ' comma after each entry except the last. For NVT = 3 and TIAB values 100,
                    ' 200, 300 the result is "100,200,300". When NVT = 1 the first branch is
                    ' skipped because 1 < 1 is false, and the last branch appends to Nothing,
                    ' which gives just "100".
                    If (vtmp = 1 And vtmp < NVT) Then
                        ' The invariant culture keeps the decimal point as a dot, so a comma
                        ' inside a number cannot be mistaken for the list separator.
                        TIABstring = TIAB(vtmp).ToString(invC) & ","
                        UMUTBstring = UMUTB(vtmp).ToString(invC) & ","
                        UMUTLstring = UMUTL(vtmp).ToString(invC) & ","
                    ElseIf (vtmp > 1 And vtmp < NVT) Then
                        TIABstring = TIABstring & TIAB(vtmp).ToString(invC) & ","
                        UMUTBstring = UMUTBstring & UMUTB(vtmp).ToString(invC) & ","
                        UMUTLstring = UMUTLstring & UMUTL(vtmp).ToString(invC) & ","
                    ElseIf (vtmp = NVT) Then
                        TIABstring = TIABstring & TIAB(vtmp).ToString(invC)
                        UMUTBstring = UMUTBstring & UMUTB(vtmp).ToString(invC)
                        UMUTLstring = UMUTLstring & UMUTL(vtmp).ToString(invC)
                    End If
                Next vtmp
                xml_out.WriteElementString("VTempString", TIABstring)
                xml_out.WriteElementString("VSTEAMString", UMUTBstring)
                xml_out.WriteElementString("VWATERString", UMUTLstring)
            End If

            ' The steam table's eight arrays are joined in the same way over indices 1 to NST. All
            ' eight strings have NST entries each, so entry k in one list lines up with entry k in
            ' the others.
            If (NST > 0) Then
                For htmp = 1 To NST
                    If (htmp = 1 And htmp < NST) Then
                        PTABstring = PTAB(htmp).ToString(invC) & ","
                        TTABstring = TTAB(htmp).ToString(invC) & ","
                        SLTABstring = SLTAB(htmp).ToString(invC) & ","
                        SGTABstring = SGTAB(htmp).ToString(invC) & ","
                        ENTBLstring = ENTBL(htmp).ToString(invC) & ","
                        ENTBGstring = ENTBG(htmp).ToString(invC) & ","
                        ZENTRLstring = ZENTRL(htmp).ToString(invC) & ","
                        ZENTRGstring = ZENTRG(htmp).ToString(invC) & ","
                    ElseIf (htmp > 1 And htmp < NST) Then
                        PTABstring = PTABstring & PTAB(htmp).ToString(invC) & ","
                        TTABstring = TTABstring & TTAB(htmp).ToString(invC) & ","
                        SLTABstring = SLTABstring & SLTAB(htmp).ToString(invC) & ","
                        SGTABstring = SGTABstring & SGTAB(htmp).ToString(invC) & ","
                        ENTBLstring = ENTBLstring & ENTBL(htmp).ToString(invC) & ","
                        ENTBGstring = ENTBGstring & ENTBG(htmp).ToString(invC) & ","
                        ZENTRLstring = ZENTRLstring & ZENTRL(htmp).ToString(invC) & ","
                        ZENTRGstring = ZENTRGstring & ZENTRG(htmp).ToString(invC) & ","
                    ElseIf (htmp = NST) Then
                        PTABstring = PTABstring & PTAB(htmp).ToString(invC)
                        TTABstring = TTABstring & TTAB(htmp).ToString(invC)
                        SLTABstring = SLTABstring & SLTAB(htmp).ToString(invC)
                        SGTABstring = SGTABstring & SGTAB(htmp).ToString(invC)
                        ENTBLstring = ENTBLstring & ENTBL(htmp).ToString(invC)
                        ENTBGstring = ENTBGstring & ENTBG(htmp).ToString(invC)
                        ZENTRLstring = ZENTRLstring & ZENTRL(htmp).ToString(invC)
                        ZENTRGstring = ZENTRGstring & ZENTRG(htmp).ToString(invC)
                    End If
                Next htmp
                ' These elements are written only when NST is positive; with NST = 0 or less none
                ' of the eight appears in the file.
                xml_out.WriteElementString("SPressString", PTABstring)
                xml_out.WriteElementString("STempString", TTABstring)
                xml_out.WriteElementString("SLTABString", SLTABstring)
                xml_out.WriteElementString("SGTABString", SGTABstring)
                xml_out.WriteElementString("ENTBLString", ENTBLstring)
                xml_out.WriteElementString("ENTBGString", ENTBGstring)
                xml_out.WriteElementString("ZENTRLString", ZENTRLstring)
                xml_out.WriteElementString("ZENTRGString", ZENTRGstring)
            End If

            ' Double.TryParse reads the text with the given styles and the current culture. If
            ' parsing fails, for example on an empty box, it sets the target to 0, so 0 is saved
            ' and also kept in the shared variable. In a culture that uses a decimal comma, "1,5"
            ' is parsed as 1.5 and written as "1.5".
            Double.TryParse(txtDepth.Text, styles, curC, DEPTH)
            xml_out.WriteElementString("DEPTH", DEPTH.ToString(invC))

            Double.TryParse(txtPFORM.Text, styles, curC, PFORM)
            xml_out.WriteElementString("PFORM", PFORM.ToString(invC))

            Double.TryParse(txtTFORM.Text, styles, curC, TFORM)
            xml_out.WriteElementString("TFORM", TFORM.ToString(invC))

            Double.TryParse(txtTGROSS.Text, styles, curC, TGROSS)
            xml_out.WriteElementString("TGROSS", TGROSS.ToString(invC))

            Double.TryParse(txtTNET.Text, styles, curC, TNET)
            xml_out.WriteElementString("TNET", TNET.ToString(invC))

            Double.TryParse(txtPERM.Text, styles, curC, PERM)
            xml_out.WriteElementString("PERM", PERM.ToString(invC))

            Double.TryParse(txtPOROS.Text, styles, curC, POROS)
            xml_out.WriteElementString("POROS", POROS.ToString(invC))

            Double.TryParse(txtRHORK.Text, styles, curC, RHORK)
            xml_out.WriteElementString("RHORK", RHORK.ToString(invC))

            Double.TryParse(txtHCAPR.Text, styles, curC, HCAPR)
            xml_out.WriteElementString("HCAPR", HCAPR.ToString(invC))

            Double.TryParse(txtALPHA.Text, styles, curC, ALPHA)
            xml_out.WriteElementString("ALPHA", ALPHA.ToString(invC))

            Double.TryParse(txtArea.Text, styles, curC, AREA)
            xml_out.WriteElementString("AREA", AREA.ToString(invC))

            ' The area unit is saved as the combo index, not as text, so its meaning depends on
            ' the order of the combo's items.
            AreaUnits = cboArea.SelectedIndex
            xml_out.WriteElementString("AreaUnits", AreaUnits)

            Double.TryParse(txtPIINI.Text, styles, curC, PIINI)
            xml_out.WriteElementString("PIINI", PIINI.ToString(invC))

            Double.TryParse(txtEHTI.Text, styles, curC, EHTI)
            xml_out.WriteElementString("EHTI", EHTI.ToString(invC))

            Double.TryParse(txtFTAVG.Text, styles, curC, FTAVG)
            xml_out.WriteElementString("FTAVG", FTAVG.ToString(invC))

            Double.TryParse(txtDIP.Text, styles, curC, DIP)
            xml_out.WriteElementString("DIP", DIP.ToString(invC))

            ' Only entries 1, 3 and 4 of SOR and SWR come from the form and are saved here; entry
            ' 2 is not touched.
            Double.TryParse(txtSOR1.Text, styles, curC, SOR(1))
            xml_out.WriteElementString("SOR1", SOR(1).ToString(invC))

            Double.TryParse(txtSOR3.Text, styles, curC, SOR(3))
            xml_out.WriteElementString("SOR3", SOR(3).ToString(invC))

            Double.TryParse(txtSOR4.Text, styles, curC, SOR(4))
            xml_out.WriteElementString("SOR4", SOR(4).ToString(invC))

            Double.TryParse(txtSWR1.Text, styles, curC, SWR(1))
            xml_out.WriteElementString("SWR1", SWR(1).ToString(invC))

            Double.TryParse(txtSWR3.Text, styles, curC, SWR(3))
            xml_out.WriteElementString("SWR3", SWR(3).ToString(invC))

            Double.TryParse(txtSWR4.Text, styles, curC, SWR(4))
            xml_out.WriteElementString("SWR4", SWR(4).ToString(invC))

            Double.TryParse(txtSOI.Text, styles, curC, SOI)
            xml_out.WriteElementString("SOI", SOI.ToString(invC))

            Double.TryParse(txtSGI.Text, styles, curC, SGI)
            xml_out.WriteElementString("SGI", SGI.ToString(invC))

            Double.TryParse(txtSWI.Text, styles, curC, SWI)
            xml_out.WriteElementString("SWI", SWI.ToString(invC))

            Double.TryParse(txtSST.Text, styles, curC, SST)
            xml_out.WriteElementString("SST", SST.ToString(invC))

            Double.TryParse(txtRS.Text, styles, curC, RS)
            xml_out.WriteElementString("RS", RS.ToString(invC))

            Double.TryParse(txtAPI.Text, styles, curC, API)
            xml_out.WriteElementString("API", API.ToString(invC))

            Double.TryParse(txtSGW.Text, styles, curC, SGW)
            xml_out.WriteElementString("SGW", SGW.ToString(invC))

            Double.TryParse(txtSGG.Text, styles, curC, SGG)
            xml_out.WriteElementString("SGG", SGG.ToString(invC))

            Double.TryParse(txtRHO1.Text, styles, curC, RHO1)
            xml_out.WriteElementString("RHO1", RHO1.ToString(invC))

            Double.TryParse(txtRHO4.Text, styles, curC, RHO4)
            xml_out.WriteElementString("RHO4", RHO4.ToString(invC))

            Double.TryParse(txtHCAPO.Text, styles, curC, HCAPO)
            xml_out.WriteElementString("HCAPO", HCAPO.ToString(invC))

            Double.TryParse(txtHCAPW.Text, styles, curC, HCAPW)
            xml_out.WriteElementString("HCAPW", HCAPW.ToString(invC))

            Double.TryParse(txtVIS1.Text, styles, curC, VIS1)
            xml_out.WriteElementString("VIS1", VIS1.ToString(invC))

            Double.TryParse(txtVISA.Text, styles, curC, VISA)
            xml_out.WriteElementString("VISA", VISA.ToString(invC))

            Double.TryParse(txtKRWROI.Text, styles, curC, KRWROI)
            xml_out.WriteElementString("KRWROI", KRWROI.ToString(invC))

            Double.TryParse(txtKRWROT.Text, styles, curC, KRWROT)
            xml_out.WriteElementString("KRWROT", KRWROT.ToString(invC))

            Double.TryParse(txtKROCWI.Text, styles, curC, KROCWI)
            xml_out.WriteElementString("KROCWI", KROCWI.ToString(invC))

            Double.TryParse(txtKROCWT.Text, styles, curC, KROCWT)
            xml_out.WriteElementString("KROCWT", KROCWT.ToString(invC))

            Double.TryParse(txtKRGROI.Text, styles, curC, KRGROI)
            xml_out.WriteElementString("KRGROI", KRGROI.ToString(invC))

            Double.TryParse(txtKRGROT.Text, styles, curC, KRGROT)
            xml_out.WriteElementString("KRGROT", KRGROT.ToString(invC))

            Double.TryParse(txtNWI.Text, styles, curC, NWI)
            xml_out.WriteElementString("NWI", NWI.ToString(invC))

            Double.TryParse(txtNWP.Text, styles, curC, NWP)
            xml_out.WriteElementString("NWP", NWP.ToString(invC))

            Double.TryParse(txtNOW.Text, styles, curC, NOW)
            xml_out.WriteElementString("NOW", NOW.ToString(invC))

            Double.TryParse(txtNOG.Text, styles, curC, NOG)
            xml_out.WriteElementString("NOG", NOG.ToString(invC))

            Double.TryParse(txtNG.Text, styles, curC, NG)
            xml_out.WriteElementString("NG", NG.ToString(invC))

            ' The well count is taken from the combo text with TryParse, so text that is not a
            ' number gives 0 and the well-length list is then skipped.
            Double.TryParse(cboNWELL.Text, styles, curC, NWELL)
            xml_out.WriteElementString("NWELL", NWELL.ToString(invC))

            ' These option indices are written with an invariant ToString, unlike the earlier
            ' combo indices, which are converted implicitly; for whole numbers both give the same
            ' digits.
            IUTYP = cboIUTYP.SelectedIndex
            xml_out.WriteElementString("IUTYP", IUTYP.ToString(invC))

            Double.TryParse(cboNSURF.Text, styles, curC, NSURF)
            xml_out.WriteElementString("NSURF", NSURF.ToString(invC))

            ITYPE = cboITYPE.SelectedIndex
            xml_out.WriteElementString("ITYPE", ITYPE.ToString(invC))

            IPSUR = cboIPSUR.SelectedIndex
            xml_out.WriteElementString("IPSUR", IPSUR.ToString(invC))

            ' Well lengths DELZ(1) to DELZ(NWELL) are joined with commas in the same way as the
            ' tables above, and the element is left out when NWELL is not positive.
            If (NWELL > 0) Then
                For wtmp = 1 To NWELL
                    If (wtmp = 1 And wtmp < NWELL) Then
                        DELZstring = DELZ(wtmp).ToString(invC) & ","
                    ElseIf (wtmp > 1 And wtmp < NWELL) Then
                        DELZstring = DELZstring & DELZ(wtmp).ToString(invC) & ","
                    ElseIf (wtmp = NWELL) Then
                        DELZstring = DELZstring & DELZ(wtmp).ToString(invC)
                    End If
                Next wtmp
                xml_out.WriteElementString("WellLengthString", DELZstring)
            End If

            ' Surface segment lengths DELS(1) to DELS(NSURF) are joined in the same way; with
            ' NSURF = 2 and values 10 and 20 the element holds "10,20".
            If (NSURF > 0) Then
                For iCount = 1 To NSURF
                    If (iCount = 1 And iCount < NSURF) Then
                        DELSstring = DELS(iCount).ToString(invC) & ","
                    ElseIf (iCount > 1 And iCount < NSURF) Then
                        DELSstring = DELSstring & DELS(iCount).ToString(invC) & ","
                    ElseIf (iCount = NSURF) Then
                        DELSstring = DELSstring & DELS(iCount).ToString(invC)
                    End If
                Next iCount
                xml_out.WriteElementString("SurfaceLengthString", DELSstring)
            End If

            Double.TryParse(txtAKCEM.Text, styles, curC, AKCEM)
            xml_out.WriteElementString("AKCEM", AKCEM.ToString(invC))

            Double.TryParse(txtAKE.Text, styles, curC, AKE)
            xml_out.WriteElementString("AKE", AKE.ToString(invC))

            Double.TryParse(txtAKHA.Text, styles, curC, AKHA)
            xml_out.WriteElementString("AKHA", AKHA.ToString(invC))

            Double.TryParse(txtAKINS.Text, styles, curC, AKINS)
            xml_out.WriteElementString("AKINS", AKINS.ToString(invC))

            Double.TryParse(txtXCOEF.Text, styles, curC, XCOEF)
            xml_out.WriteElementString("XCOEF", XCOEF.ToString(invC))

            Double.TryParse(txtEPSTO.Text, styles, curC, EPSTO)
            xml_out.WriteElementString("EPSTO", EPSTO.ToString(invC))

            Double.TryParse(txtEPSCI.Text, styles, curC, EPSCI)
            xml_out.WriteElementString("EPSCI", EPSCI.ToString(invC))

            Double.TryParse(txtUTOL.Text, styles, curC, UTOL)
            xml_out.WriteElementString("UTOL", UTOL.ToString(invC))

            Double.TryParse(txtRH.Text, styles, curC, RH)
            xml_out.WriteElementString("RH", RH.ToString(invC))

            Double.TryParse(txtRCO.Text, styles, curC, RCO)
            xml_out.WriteElementString("RCO", RCO.ToString(invC))

            Double.TryParse(txtRCI.Text, styles, curC, RCI)
            xml_out.WriteElementString("RCI", RCI.ToString(invC))

            Double.TryParse(txtRINS.Text, styles, curC, RINS)
            xml_out.WriteElementString("RINS", RINS.ToString(invC))

            Double.TryParse(txtRTO.Text, styles, curC, RTO)
            xml_out.WriteElementString("RTO", RTO.ToString(invC))

            Double.TryParse(txtRTI.Text, styles, curC, RTI)
            xml_out.WriteElementString("RTI", RTI.ToString(invC))

            Double.TryParse(txtEPSR.Text, styles, curC, EPSR)
            xml_out.WriteElementString("EPSR", EPSR.ToString(invC))

            Double.TryParse(txtRHOAN.Text, styles, curC, RHOAN)
            xml_out.WriteElementString("RHOAN", RHOAN.ToString(invC))

            Double.TryParse(txtUMUAN.Text, styles, curC, UMUAN)
            xml_out.WriteElementString("UMUAN", UMUAN.ToString(invC))

            Double.TryParse(txtCAN.Text, styles, curC, CAN)
            xml_out.WriteElementString("CAN", CAN.ToString(invC))

            Double.TryParse(txtTEANN.Text, styles, curC, TEANN)
            xml_out.WriteElementString("TEANN", TEANN.ToString(invC))

            Double.TryParse(txtGGRAD.Text, styles, curC, GGRAD)
            xml_out.WriteElementString("GGRAD", GGRAD.ToString(invC))

            Double.TryParse(txtRSURI.Text, styles, curC, RSURI)
            xml_out.WriteElementString("RSURI", RSURI.ToString(invC))

            Double.TryParse(txtEPSC.Text, styles, curC, EPSC)
            xml_out.WriteElementString("EPSC", EPSC.ToString(invC))

            Double.TryParse(txtUSURF.Text, styles, curC, USURF)
            xml_out.WriteElementString("USURF", USURF.ToString(invC))

            ' Only the first entry of TGRG is taken from the form and saved.
            Double.TryParse(txtTGRG1.Text, styles, curC, TGRG(1))
            xml_out.WriteElementString("TGRG1", TGRG(1).ToString(invC))

            Double.TryParse(txtBEAND.Text, styles, curC, BEAND)
            xml_out.WriteElementString("BEAND", BEAND.ToString(invC))

            Double.TryParse(txtDELPC.Text, styles, curC, DELPC)
            xml_out.WriteElementString("DELPC", DELPC.ToString(invC))

            Double.TryParse(txtHTPR.Text, styles, curC, HTPR)
            xml_out.WriteElementString("HTPR", HTPR.ToString(invC))

            Double.TryParse(txtE11.Text, styles, curC, E11)
            xml_out.WriteElementString("E11", E11.ToString(invC))

            Double.TryParse(txtTIMAX.Text, styles, curC, TIMAX)
            xml_out.WriteElementString("TIMAX", TIMAX.ToString(invC))

            Double.TryParse(txtECO.Text, styles, curC, ECO)
            xml_out.WriteElementString("ECO", ECO.ToString(invC))

            Double.TryParse(txtOVERI.Text, styles, curC, OVERI)
            xml_out.WriteElementString("OVERI", OVERI.ToString(invC))

            ' NTS is parsed as a floating-point value like the other fields, so whatever type the
            ' variable has, the text is read through TryParse and falls back to 0 when it cannot
            ' be parsed.
            Double.TryParse(txtNTS.Text, styles, curC, NTS)
            xml_out.WriteElementString("NTS", NTS.ToString(invC))

            Double.TryParse(txtTIMINC.Text, styles, curC, TIMINC)
            xml_out.WriteElementString("TIMINC", TIMINC.ToString(invC))

            Double.TryParse(txtWI.Text, styles, curC, WI)
            xml_out.WriteElementString("WI", WI.ToString(invC))

            Double.TryParse(txtPGENS.Text, styles, curC, PGENS)
            xml_out.WriteElementString("PGENS", PGENS.ToString(invC))

            Double.TryParse(txtXQUAL.Text, styles, curC, XQUAL)
            xml_out.WriteElementString("XQUAL", XQUAL.ToString(invC))

            ' The start date is saved only when the picker shows text. The stored value is one day
            ' after what FindEOPM returns for the picked date, so the shared StartDate can differ
            ' from what the picker shows.
            If (dtSStartDate.Text.Length > 0) Then
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                ' The fixed day/month/year pattern with the invariant culture makes the saved text
                ' the same on every machine, so a reader has to parse it with that same pattern.
                xml_out.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If

            ' The frequency is saved as the list's selected index, which is -1 when no entry is
            ' selected.
            CalcFrequency = lstFrequency.SelectedIndex
            xml_out.WriteElementString("CalcFrequency", CalcFrequency)

            ' Closes the SteamFlood_Data root; every element above is a direct child of it, with
            ' no nesting.
            xml_out.WriteEndElement()

            ' Close the XmlTextWriter.
            xml_out.Close()
        Catch ex As Exception
            ' Display a message.
            MsgBox(ex.Message)
        Finally
            ' Finally also closes the writer when an exception ended the Try early, so the file
            ' handle is released on both paths.
            xml_out.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form when the exit button is clicked.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies an image of this window to the clipboard. The True argument to SetDataObject keeps
    ''' the image on the clipboard after the application exits. The window handle is passed as a
    ''' 32-bit integer, as GrabWindow takes it here.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' OK, capture the data.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        ' The confirmation is shown after SetDataObject returns, so an exception from the capture
        ' or the clipboard skips this message.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Keeps the status-bar progress bar sized to the form whenever the form is resized.
    ''' </summary>
    Private Sub frmSteamFlood_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize can be raised while sbcProgressBar is still Nothing, for example while the form
        ' is being built, and this check skips the call in that case.
        If Not sbcProgressBar Is Nothing Then
            sbcProgressBar.Resize()
        End If
    End Sub

End Class
