' Saves the CO2 flood case on the form to an XML file and handles the form's exit, screen-capture
' and resize events. SaveData reads each input control and assigns the parsed value to a variable
' declared outside the method. It then writes that value as a child of a CO2Flood_Data root, so
' after a save those variables hold exactly what went to disk. Numbers are parsed with the current
' culture (curC) and written with the invariant culture (invC), which keeps the file independent
' of the user's decimal separator. The economic block, including debt terms and the per-year
' pattern strings, is written only when IECON is 1.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting
Imports VB = Microsoft.VisualBasic
Imports System.Xml
Imports System.Text
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Charts

Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Builds the whole document in a temporary file first. file_name is replaced only when every
    ''' element has been written and the writer closed. An exception raised inside the Try is shown
    ''' in a message box, and file_name keeps its previous contents.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        Dim writer As XmlTextWriter = Nothing
        Dim i As Integer

        ' The caption is updated before any writing starts, so it shows the new file title even
        ' when the save later fails.
        Me.Text = "CO2 Miscible Flood Predictive Model" & " [" & FileTitle(file_name) & "]"

        ' Use indenting for readability.
        Dim tmp_name As String = Path.GetTempFileName()
        ' This constructor sits outside the Try, so an exception from GetTempFileName or from
        ' opening the writer goes to the caller rather than to the message box below.
        writer = New XmlTextWriter(tmp_name, System.Text.Encoding.UTF8)
        ' The writer is created on a temporary file before the Try, and that file is copied over
        ' file_name only after the whole case is written.
        writer.Formatting = System.Xml.Formatting.Indented

        ' Use automatic indentation for the output file.
        writer.Indentation = 4

        Try
            ' Write the root element.
            writer.WriteStartElement("CO2Flood_Data")

            ' CaseTitle is refreshed from the text box as a side effect of saving, like every
            ' other field below.
            CaseTitle = txtTitle.Text
            writer.WriteElementString("Title", CaseTitle)

            'Recovery Options
            If cboIRES.SelectedIndex = 0 Then
                ' The combo order and the stored code do not match. Index 0 saves 3 and index 2
                ' saves 1. Any other index, including -1 when nothing is selected, saves 2.
                IRES = 3  'Water
            ElseIf cboIRES.SelectedIndex = 2 Then
                IRES = 1  'Oil
            Else
                IRES = 2  'Gas
            End If
            writer.WriteElementString("IRES", IRES)

            'cO2 Production
            If cboIOUT.SelectedIndex = 0 Then
                ' Only indexes 0, 1 and 2 are mapped, to 3, 4 and 10. Any other index, such as -1,
                ' leaves IOUT at the value it already held, and that value is the one written.
                IOUT = 3 '60 Days
            ElseIf cboIOUT.SelectedIndex = 1 Then
                IOUT = 4 '90 Days
            ElseIf cboIOUT.SelectedIndex = 2 Then
                IOUT = 10 '400 Days
            End If
            writer.WriteElementString("IOUT", IOUT)

            ' ISOL and IECON are saved as raw combo indexes. IECON also decides below whether the
            ' economic block is written at all.
            ISOL = cboISOL.SelectedIndex
            writer.WriteElementString("ISOL", ISOL)
            IECON = cboIECON.SelectedIndex
            writer.WriteElementString("IECON", IECON)


            ' Double.TryParse sets DEPTH to 0 when the text is empty or does not parse under
            ' styles and curC, so a bad entry is saved as 0 and the save continues. Every TryParse
            ' in this method behaves the same way. Because the output uses invC, 1234,5 typed
            ' under a comma-decimal culture is stored as 1234.5.
            Double.TryParse(txtDEPTH.Text, styles, curC, DEPTH)
            writer.WriteElementString("DEPTH", DEPTH.ToString(invC))

            Double.TryParse(txtArea.Text, styles, curC, AREA)
            writer.WriteElementString("AREA", AREA.ToString(invC))

            ' The area unit is kept as the selected index, not as a unit name or factor.
            AreaUnits = cboArea.SelectedIndex
            writer.WriteElementString("AreaUnits", AreaUnits)


            Double.TryParse(txtPOROS.Text, styles, curC, POROS)
            writer.WriteElementString("POROS", POROS.ToString(invC))

            Double.TryParse(txtPERM.Text, styles, curC, PERM)
            writer.WriteElementString("PERM", PERM.ToString(invC))

            Double.TryParse(txtTHICK.Text, styles, curC, THICK)
            writer.WriteElementString("THICK", THICK.ToString(invC))

            Double.TryParse(txtXKVH.Text, styles, curC, XKVH)
            writer.WriteElementString("XKVH", XKVH.ToString(invC))

            Double.TryParse(txtVDPL.Text, styles, curC, VDPL)
            writer.WriteElementString("VDPL", VDPL.ToString(invC))

            Double.TryParse(txtAPI.Text, styles, curC, API)
            writer.WriteElementString("API", API.ToString(invC))

            Double.TryParse(txtXKROE.Text, styles, curC, XKROE)
            writer.WriteElementString("XKROE", XKROE.ToString(invC))

            Double.TryParse(txtXKRWE.Text, styles, curC, XKRWE)
            writer.WriteElementString("XKRWE", XKRWE.ToString(invC))

            Double.TryParse(txtXNO.Text, styles, curC, XNO)
            writer.WriteElementString("XNO", XNO.ToString(invC))

            Double.TryParse(txtXNW.Text, styles, curC, XNW)
            writer.WriteElementString("XNW", XNW.ToString(invC))

            Double.TryParse(txtSWCN.Text, styles, curC, SWCN)
            writer.WriteElementString("SWCN", SWCN.ToString(invC))


            Double.TryParse(txtSORW.Text, styles, curC, SORW)
            writer.WriteElementString("SORW", SORW.ToString(invC))

            Double.TryParse(txtPRES.Text, styles, curC, PRES)
            writer.WriteElementString("PRES", PRES.ToString(invC))

            Double.TryParse(txtTRES.Text, styles, curC, TRES)
            writer.WriteElementString("TRES", TRES.ToString(invC))

            ' The layer count is parsed from the combo's displayed Text rather than its
            ' SelectedIndex. It is written under the tag NoLayers, not LAYERS.
            Double.TryParse(cboLayers.Text, styles, curC, LAYERS)
            writer.WriteElementString("NoLayers", LAYERS.ToString(invC))

            Double.TryParse(txtVDP.Text, styles, curC, VDP)
            writer.WriteElementString("VDP", VDP.ToString(invC))

            Double.TryParse(txtYK.Text, styles, curC, YK)

            writer.WriteElementString("YK", YK.ToString(invC))

            Double.TryParse(txtSGG.Text, styles, curC, SGG)
            writer.WriteElementString("SGG", SGG.ToString(invC))

            Double.TryParse(txtRS.Text, styles, curC, RS)
            writer.WriteElementString("RS", RS.ToString(invC))

            Double.TryParse(txtBO.Text, styles, curC, BO)
            writer.WriteElementString("BO", BO.ToString(invC))

            Double.TryParse(txtBCO2.Text, styles, curC, BCO2)
            writer.WriteElementString("BCO2", BCO2.ToString(invC))

            Double.TryParse(txtBW.Text, styles, curC, BW)
            writer.WriteElementString("BW", BW.ToString(invC))

            Double.TryParse(txtSALN.Text, styles, curC, SALN)
            writer.WriteElementString("SALN", SALN.ToString(invC))

            Double.TryParse(txtVOIL.Text, styles, curC, VOIL)
            writer.WriteElementString("VOIL", VOIL.ToString(invC))

            Double.TryParse(txtVISC.Text, styles, curC, VISC)
            writer.WriteElementString("VISC", VISC.ToString(invC))

            Double.TryParse(txtVWAT.Text, styles, curC, VWAT)
            writer.WriteElementString("VWAT", VWAT.ToString(invC))

            Double.TryParse(txtFOINIT.Text, styles, curC, FOINIT)
            writer.WriteElementString("FOINIT", FOINIT.ToString(invC))

            Double.TryParse(txtDELTR.Text, styles, curC, DELTR)
            writer.WriteElementString("DELTR", DELTR.ToString(invC))

            Double.TryParse(txtDELC3.Text, styles, curC, DELC3)
            writer.WriteElementString("DELC3", DELC3.ToString(invC))

            Double.TryParse(txtQRES.Text, styles, curC, QRES)
            writer.WriteElementString("QRES", QRES.ToString(invC))


            ' WAG comes from the control's Value and, with Option Strict Off, is converted to text
            ' implicitly. It does not go through the TryParse and invC path the other numeric
            ' fields use.
            WAG = udWAG.Value
            writer.WriteElementString("WAG", WAG)


            Double.TryParse(txtHPVWSI.Text, styles, curC, HPVWSI)
            writer.WriteElementString("HPVWSI", HPVWSI.ToString(invC))


            Double.TryParse(txtPVMAX.Text, styles, curC, PVMAX)
            writer.WriteElementString("PVMAX", PVMAX.ToString(invC))

            ' With no text in the picker, no StartDate element is written and StartDate keeps its
            ' earlier value. Otherwise the saved date is one day after whatever FindEOPM returns
            ' for the picked value. It is written day first with the invariant culture, so it does
            ' not depend on the machine's date settings.
            If dtSStartDate.Text.Length > 0 Then
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                writer.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If

            ' The frequency is saved as the list's selected index. That is -1 when nothing is
            ' selected.
            CalcFrequency = lstFrequency.SelectedIndex
            writer.WriteElementString("CalcFrequency", CalcFrequency)


            ' None of the elements inside this block exist in a file saved with any other IECON
            ' value, so a reader must treat them all as optional.
            If IECON = 1 Then
                ' CInt throws on empty or non-numeric text. The Catch then reports it, and
                ' file_name is not replaced. CInt also rounds a fractional entry, with ties to
                ' even, so 2.5 becomes 2. MYears sets the bound of the pattern loop further down.
                MYears = CInt(txtM.Text)
                writer.WriteElementString("MYears", MYears)

                IDISC = cboIDISC.SelectedIndex
                writer.WriteElementString("IDISC", IDISC)

                IPLIF = cboIPLIF.SelectedIndex()
                writer.WriteElementString("IPLIF", IPLIF)

                ' Like MYears, IYPL and IYCS use CInt, so a non-integer entry is rounded and a
                ' non-numeric one aborts the save.
                IYPL = CInt(txtIYPL.Text)
                writer.WriteElementString("IYPL", IYPL)

                IYCS = CInt(txtIYCS.Text)
                writer.WriteElementString("IYCS", IYCS)

                IDEBT = cboIDEBT.SelectedIndex()
                writer.WriteElementString("IDEBT", IDEBT)

                ' The four debt terms are written only when the debt option index is 1. For any
                ' other index they are absent from the file and their variables keep their old
                ' values.
                If IDEBT = 1 Then
                    Double.TryParse(txtPCTDBT.Text, styles, curC, PCTDBT)
                    writer.WriteElementString("PCTDBT", PCTDBT.ToString(invC))

                    Double.TryParse(txtDBTINT.Text, styles, curC, DBTINT)
                    writer.WriteElementString("DBTINT", DBTINT.ToString(invC))

                    Double.TryParse(txtNYRRPY.Text, styles, curC, NYRRPY)
                    writer.WriteElementString("NYRRPY", NYRRPY.ToString(invC))

                    Double.TryParse(txtNYPAID.Text, styles, curC, NYPAID)
                    writer.WriteElementString("NYPAID", NYPAID.ToString(invC))
                End If


                ' From here on, the cost, tax, escalation and price fields are written whenever
                ' IECON is 1, whatever the debt setting.
                Double.TryParse(txtCSEP.Text, styles, curC, CSEP)
                writer.WriteElementString("CSEP", CSEP.ToString(invC))


                Double.TryParse(txtCSCAP.Text, styles, curC, CSCAP)
                writer.WriteElementString("CSCAP", CSCAP.ToString(invC))


                Double.TryParse(txtWOCOST.Text, styles, curC, WOCOST)
                writer.WriteElementString("WOCOST", WOCOST.ToString(invC))


                Double.TryParse(txtWTCOST.Text, styles, curC, WTCOST)
                writer.WriteElementString("WTCOST", WTCOST.ToString(invC))


                Double.TryParse(txtWCAP.Text, styles, curC, WCAP)
                writer.WriteElementString("WCAP", WCAP.ToString(invC))


                Double.TryParse(txtUNCO.Text, styles, curC, UNCO)
                writer.WriteElementString("UNCO", UNCO.ToString(invC))


                Double.TryParse(txtCOSTRT.Text, styles, curC, COSTRT)
                writer.WriteElementString("COSTRT", COSTRT.ToString(invC))


                Double.TryParse(txtCPIPL.Text, styles, curC, CPIPL)
                writer.WriteElementString("CPIPL", CPIPL.ToString(invC))


                Double.TryParse(txtPIPEL.Text, styles, curC, PIPEL)
                writer.WriteElementString("PIPEL", PIPEL.ToString(invC))


                Double.TryParse(txtPCAP.Text, styles, curC, PCAP)
                writer.WriteElementString("PCAP", PCAP.ToString(invC))


                Double.TryParse(txtPDPM.Text, styles, curC, PDPM)
                writer.WriteElementString("PDPM", PDPM.ToString(invC))


                Double.TryParse(txtPFOC.Text, styles, curC, PFOC)
                writer.WriteElementString("PFOC", PFOC.ToString(invC))


                Double.TryParse(txtXDR.Text, styles, curC, XDR)
                writer.WriteElementString("XDR", XDR.ToString(invC))


                Double.TryParse(txtXINF.Text, styles, curC, XINF)
                writer.WriteElementString("XINF", XINF.ToString(invC))


                Double.TryParse(txtXROY.Text, styles, curC, XROY)
                writer.WriteElementString("XROY", XROY.ToString(invC))


                Double.TryParse(txtXSEV.Text, styles, curC, XSEV)
                writer.WriteElementString("XSEV", XSEV.ToString(invC))


                Double.TryParse(txtXFIT.Text, styles, curC, XFIT)
                writer.WriteElementString("XFIT", XFIT.ToString(invC))


                Double.TryParse(txtDTIM.Text, styles, curC, DTIM)
                writer.WriteElementString("DTIM", DTIM.ToString(invC))


                Double.TryParse(txtXSTX.Text, styles, curC, XSTX)
                writer.WriteElementString("XSTX", XSTX.ToString(invC))


                Double.TryParse(txtESCPO.Text, styles, curC, ESCPO)
                writer.WriteElementString("ESCPO", ESCPO.ToString(invC))


                Double.TryParse(txtESCPG.Text, styles, curC, ESCPG)
                writer.WriteElementString("ESCPG", ESCPG.ToString(invC))


                Double.TryParse(txtESCPI.Text, styles, curC, ESCPI)
                writer.WriteElementString("ESCPI", ESCPI.ToString(invC))


                Double.TryParse(txtESCFO.Text, styles, curC, ESCFO)
                writer.WriteElementString("ESCFO", ESCFO.ToString(invC))


                Double.TryParse(txtESCTR.Text, styles, curC, ESCTR)
                writer.WriteElementString("ESCTR", ESCTR.ToString(invC))


                Double.TryParse(txtESCCT.Text, styles, curC, ESCCT)
                writer.WriteElementString("ESCCT", ESCCT.ToString(invC))


                Double.TryParse(txtESCCI.Text, styles, curC, ESCCI)
                writer.WriteElementString("ESCCI", ESCCI.ToString(invC))


                Double.TryParse(txtESCWO.Text, styles, curC, ESCWO)
                writer.WriteElementString("ESCWO", ESCWO.ToString(invC))


                ' These price and cost entries come in groups of three with M, L and H suffixes.
                ' Each group is written in that order.
                Double.TryParse(txtPOM.Text, styles, curC, POM)
                writer.WriteElementString("POM", POM.ToString(invC))


                Double.TryParse(txtPOL.Text, styles, curC, POL)
                writer.WriteElementString("POL", POL.ToString(invC))


                Double.TryParse(txtPOH.Text, styles, curC, POH)
                writer.WriteElementString("POH", POH.ToString(invC))


                Double.TryParse(txtPGM.Text, styles, curC, PGM)
                writer.WriteElementString("PGM", PGM.ToString(invC))


                Double.TryParse(txtPGL.Text, styles, curC, PGL)
                writer.WriteElementString("PGL", PGL.ToString(invC))


                Double.TryParse(txtPGH.Text, styles, curC, PGH)
                writer.WriteElementString("PGH", PGH.ToString(invC))


                Double.TryParse(txtPIM.Text, styles, curC, PIM)
                writer.WriteElementString("PIM", PIM.ToString(invC))


                Double.TryParse(txtPIL.Text, styles, curC, PIL)
                writer.WriteElementString("PIL", PIL.ToString(invC))


                Double.TryParse(txtPIH.Text, styles, curC, PIH)
                writer.WriteElementString("PIH", PIH.ToString(invC))


                Double.TryParse(txtFOCM.Text, styles, curC, FOCM)
                writer.WriteElementString("FOCM", FOCM.ToString(invC))


                Double.TryParse(txtFOCL.Text, styles, curC, FOCL)
                writer.WriteElementString("FOCL", FOCL.ToString(invC))


                Double.TryParse(txtFOCH.Text, styles, curC, FOCH)
                writer.WriteElementString("FOCH", FOCH.ToString(invC))

                Double.TryParse(txtOPCM.Text, styles, curC, OPCM)
                writer.WriteElementString("OPCM", OPCM.ToString(invC))


                Double.TryParse(txtOPCL.Text, styles, curC, OPCL)
                writer.WriteElementString("OPCL", OPCL.ToString(invC))


                Double.TryParse(txtOPCH.Text, styles, curC, OPCH)
                writer.WriteElementString("OPCH", OPCH.ToString(invC))


                Double.TryParse(txtTRPM.Text, styles, curC, TRPM)
                writer.WriteElementString("TRPM", TRPM.ToString(invC))


                Double.TryParse(txtTRPL.Text, styles, curC, TRPL)
                writer.WriteElementString("TRPL", TRPL.ToString(invC))


                Double.TryParse(txtTRPH.Text, styles, curC, TRPH)
                writer.WriteElementString("TRPH", TRPH.ToString(invC))


                Double.TryParse(txtCTPM.Text, styles, curC, CTPM)
                writer.WriteElementString("CTPM", CTPM.ToString(invC))


                Double.TryParse(txtCTPL.Text, styles, curC, CTPL)
                writer.WriteElementString("CTPL", CTPL.ToString(invC))


                Double.TryParse(txtCTPH.Text, styles, curC, CTPH)
                writer.WriteElementString("CTPH", CTPH.ToString(invC))


                Double.TryParse(txtCIPM.Text, styles, curC, CIPM)
                writer.WriteElementString("CIPM", CIPM.ToString(invC))


                Double.TryParse(txtCIPL.Text, styles, curC, CIPL)
                writer.WriteElementString("CIPL", CIPL.ToString(invC))


                Double.TryParse(txtCIPH.Text, styles, curC, CIPH)
                writer.WriteElementString("CIPH", CIPH.ToString(invC))

                'Get Pattern Data
                PATI_String1 = ""
                ' All five pattern strings are cleared before the loop, so text from an earlier
                ' save or load cannot leak into this one.
                PATI_String2 = ""
                PATI_String3 = ""
                PATI_String4 = ""
                PATI_String5 = ""

                ' Reads rows 1 through MYears of column 2 in the pattern grid. Val returns 0 for a
                ' cell with no leading number. When MYears is 0 or negative the loop body never
                ' runs, and five empty elements are written.
                For i = 1 To MYears
                    PATI(i) = Val(tblPatternPerYear(i, 2))
                    ' Values are joined with ", ". The separator is dropped at years 10, 20, 30
                    ' and 40 and after the last year, so MYears = 12 gives PATI_String2 =
                    ' "a11, a12".
                    If i > 0 And i <= 10 Then
                        ' Worked case with MYears = 5: at i = 5 the test i < MYears fails, so
                        ' PATI_String1 becomes "a1, a2, a3, a4, a5" with no trailing separator,
                        ' and strings 2 to 5 stay empty.
                        If i < 10 And i < MYears Then
                            PATI_String1 = PATI_String1 & PATI(i).ToString(invC) & ", "
                        Else
                            PATI_String1 = PATI_String1 & PATI(i).ToString(invC)
                        End If
                    ElseIf i > 10 And i <= 20 Then
                        If i < 20 And i < MYears Then
                            PATI_String2 = PATI_String2 & PATI(i).ToString(invC) & ", "
                        Else
                            PATI_String2 = PATI_String2 & PATI(i).ToString(invC)
                        End If
                    ElseIf i > 20 And i <= 30 Then
                        If i < 30 And i < MYears Then
                            PATI_String3 = PATI_String3 & PATI(i).ToString(invC) & ", "
                        Else
                            PATI_String3 = PATI_String3 & PATI(i).ToString(invC)
                        End If
                    ElseIf i > 30 And i <= 40 Then
                        If i < 40 And i < MYears Then
                            PATI_String4 = PATI_String4 & PATI(i).ToString(invC) & ", "
                        Else
                            PATI_String4 = PATI_String4 & PATI(i).ToString(invC)
                        End If
                    ElseIf i > 40 And i <= 50 Then
                        ' The last group tests only i < MYears, because no later group follows it.
                        ' A year above 50 matches none of the branches and adds nothing to any
                        ' string.
                        If i < MYears Then
                            PATI_String5 = PATI_String5 & PATI(i).ToString(invC) & ", "
                        Else
                            PATI_String5 = PATI_String5 & PATI(i).ToString(invC)
                        End If
                    End If
                Next

                ' All five elements are always written inside the economic block, even when most
                ' of them are empty, so the file layout is the same for any number of years.
                writer.WriteElementString("PATI_String1", PATI_String1)
                writer.WriteElementString("PATI_String2", PATI_String2)
                writer.WriteElementString("PATI_String3", PATI_String3)
                writer.WriteElementString("PATI_String4", PATI_String4)
                writer.WriteElementString("PATI_String5", PATI_String5)
            End If


            ' Close the root element.
            writer.WriteEndElement()
            ' Closing flushes the writer, so the temporary file is complete before it is copied.
            ' The True argument lets File.Copy overwrite an existing file_name.
            writer.Close()
            File.Copy(tmp_name, file_name, True)

        Catch ex As Exception
            ' Handle the exception.
            MsgBox(ex.Message)

        Finally
            ' Close the XmlTextWriter.
            writer.Close()
            ' Finally runs on both paths, so the temporary file is removed whether the copy
            ' happened or an exception was reported.
            File.Delete(tmp_name)
        End Try

    End Sub

    ''' <summary>
    ''' Closing the form runs its normal close sequence. Nothing is saved here.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click

        ' The window is captured by its handle as a 32-bit integer. Passing True to SetDataObject
        ' keeps the image on the clipboard after the application exits. The confirmation appears
        ' only if the capture and the clipboard call return without throwing.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Handle.ToInt32), True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Sub

    ''' <summary>
    ''' The resize is forwarded to the progress bar object only when it exists, so the form can
    ''' resize before that object is created.
    ''' </summary>
    Private Sub frmCO2Flood_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'If using progress bar on form

        If sbcProgressBar IsNot Nothing Then sbcProgressBar.Resize()
    End Sub
End Class
