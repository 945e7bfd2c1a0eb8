' Saves the combustion model's form inputs to an indented UTF-8 XML file under a Combustion_Data
' root, and handles the exit, screen-capture and resize events. SaveData reads the controls in a
' fixed order. Each value is parsed into the shared model variable of the same name and then
' written as one element, so saving also copies the form into those variables. The economic block,
' including five strings that flatten the per-year pattern grid, is written only when IECON is 1.
' Option Strict Off lets integers and text pass into string and numeric slots by implicit
' conversion.
Option Strict Off
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Globalization
Imports System.Xml

Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "General Declarations"

    '/ Application name

    '   Input Data Variables...



#End Region


#Region "Data Save Sub-Routine"
    '/ Write data to XML file
    Private Sub SaveData(ByVal file_name As String)
        ' The caption gets the FileTitle of the path in brackets before anything is written, so it
        ' changes even when the save later fails.
        Text = "Insitu Combustion Predictive Model [" &
            FileTitle(file_name) & "]"

        ' Process file.
        Dim xml_file As XmlTextWriter

        ' Make an XmlTextWriter to write the file.
        xml_file = New XmlTextWriter(file_name _
            , System.Text.Encoding.UTF8)
        ' Indented output at four spaces per level puts each element on its own line, which keeps
        ' the file readable by hand.
        xml_file.Formatting = Formatting.Indented
        xml_file.Indentation = 4

        ' The XmlTextWriter above is built on a file path, which creates or overwrites that file,
        ' and it is built outside this Try. A path that cannot be opened therefore throws straight
        ' to the caller, with no message box, after the caption has already changed.
        Try
            ' File schema.
            xml_file.WriteStartElement("Combustion_Data")

            ' Save the general project data.
            TITLE = txtTitle.Text
            ' TITLE takes the raw text box contents, and the writer escapes any XML special
            ' characters in it.
            xml_file.WriteElementString("Title", TITLE)

            ' Each numeric field follows the same two steps: parse the text with the styles and
            ' curC settings into the shared variable, then write it. When parsing fails,
            ' Double.TryParse stores 0, so an empty or malformed box both saves 0 and sets the
            ' model variable to 0. The Boolean result is ignored.
            Double.TryParse(txtDEPTH.Text, styles, curC, DEPTH)
            ' Numbers are written in the invariant culture, as LoadData reads them, like the start
            ' date and the pattern strings.
            xml_file.WriteElementString("DEPTH", DEPTH.ToString(invC))

            Double.TryParse(txtPFORM.Text, styles, curC, PFORM)
            xml_file.WriteElementString("PFORM", PFORM.ToString(invC))

            Double.TryParse(txtTFORM.Text, styles, curC, TFORM)
            xml_file.WriteElementString("TFORM", TFORM.ToString(invC))

            Double.TryParse(txtTNET.Text, styles, curC, TNET)
            xml_file.WriteElementString("TNET", TNET.ToString(invC))

            Double.TryParse(txtPERM.Text, styles, curC, PERM)
            xml_file.WriteElementString("PERM", PERM.ToString(invC))

            Double.TryParse(txtPOROS.Text, styles, curC, POROS)
            xml_file.WriteElementString("POROS", POROS.ToString(invC))

            Double.TryParse(txtSOI.Text, styles, curC, SOI)
            xml_file.WriteElementString("SOI", SOI.ToString(invC))

            Double.TryParse(txtSGI.Text, styles, curC, SGI)
            xml_file.WriteElementString("SGI", SGI.ToString(invC))

            Double.TryParse(txtSWI.Text, styles, curC, SWI)
            xml_file.WriteElementString("SWI", SWI.ToString(invC))

            Double.TryParse(txtAPI.Text, styles, curC, API)
            xml_file.WriteElementString("API", API.ToString(invC))

            Double.TryParse(txtVISO.Text, styles, curC, VISO)
            xml_file.WriteElementString("VISO", VISO.ToString(invC))

            Double.TryParse(txtBOI.Text, styles, curC, BOI)
            xml_file.WriteElementString("BOI", BOI.ToString(invC))

            Double.TryParse(txtBWI.Text, styles, curC, BWI)
            xml_file.WriteElementString("BWI", BWI.ToString(invC))

            ' The area is stored as typed, and its unit is the AreaUnits index written next;
            ' nothing is converted between units here.
            Double.TryParse(txtArea.Text, styles, curC, AREAINP)
            xml_file.WriteElementString("AREAINP", AREAINP.ToString(invC))

            ' SelectedIndex is -1 when nothing is chosen. The integer reaches WriteElementString
            ' through implicit string conversion, so that case saves "-1".
            AreaUnits = cboArea.SelectedIndex
            xml_file.WriteElementString("AreaUnits", AreaUnits)

            Double.TryParse(txtWELLSP.Text, styles, curC, WELLSP)
            xml_file.WriteElementString("WELLSP", WELLSP.ToString(invC))

            Double.TryParse(txtARIN.Text, styles, curC, ARIN)
            xml_file.WriteElementString("ARIN", ARIN.ToString(invC))

            Double.TryParse(txtFWA.Text, styles, curC, FWA)
            xml_file.WriteElementString("FWA", FWA.ToString(invC))

            Double.TryParse(txtSWEEP.Text, styles, curC, SWEEP)
            xml_file.WriteElementString("SWEEP", SWEEP.ToString(invC))

            Double.TryParse(txtBRNMX.Text, styles, curC, BRNMX)
            xml_file.WriteElementString("BRNMX", BRNMX.ToString(invC))


            ' StartDate is written only when the picker shows text; otherwise the file has no
            ' StartDate element at all.
            If dtSStartDate.Text.Length > 0 Then
                ' The saved date is one day after whatever FindEOPM returns for the picked date,
                ' not the picked date itself.
                StartDate = DateAdd(DateInterval.Day, 1, FindEOPM(dtSStartDate.Value))
                xml_file.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If

            ' The frequency is stored as the list position, not the item text, so reordering the
            ' list items changes what old files mean.
            CalcFrequency = lstFrequency.SelectedIndex
            xml_file.WriteElementString("CalcFrequency", CalcFrequency)


            ' When IECON is any value other than 1, none of the economic elements or pattern
            ' strings below are written.
            If IECON = 1 Then

                ' MYears is taken straight from the text box by implicit conversion. Text that
                ' cannot become a number fails either here or at the For loop below, and the Catch
                ' reports it.
                MYears = txtM.Text
                xml_file.WriteElementString("MYears", MYears)

                ' IDISC and IPLIF, like AreaUnits, are saved as combo positions and can be -1 when
                ' nothing is selected.
                IDISC = cboIDISC.SelectedIndex
                xml_file.WriteElementString("IDISC", IDISC)

                IPLIF = cboIPLIF.SelectedIndex
                xml_file.WriteElementString("IPLIF", IPLIF)

                ' The economic inputs use the same parse-then-write pattern as the general data,
                ' so an invalid entry is saved as 0.
                Double.TryParse(txtCCOST.Text, styles, curC, CCOST)
                xml_file.WriteElementString("CCOST", CCOST.ToString(invC))

                Double.TryParse(txtGTRT.Text, styles, curC, GTRT)
                xml_file.WriteElementString("GTRT", GTRT.ToString(invC))

                Double.TryParse(txtWTRT.Text, styles, curC, WTRT)
                xml_file.WriteElementString("WTRT", WTRT.ToString(invC))

                Double.TryParse(txtCTACR.Text, styles, curC, CTACR)
                xml_file.WriteElementString("CTACR", CTACR.ToString(invC))

                Double.TryParse(txtDCE.Text, styles, curC, DCE)
                xml_file.WriteElementString("DCE", DCE.ToString(invC))

                Double.TryParse(txtPLANT.Text, styles, curC, PLANT)
                xml_file.WriteElementString("PLANT", PLANT.ToString(invC))

                Double.TryParse(txtWOCOST.Text, styles, curC, WOCOST)
                xml_file.WriteElementString("WOCOST", WOCOST.ToString(invC))

                Double.TryParse(txtWTCOST.Text, styles, curC, WTCOST)
                xml_file.WriteElementString("WTCOST", WTCOST.ToString(invC))

                Double.TryParse(txtWDCOST.Text, styles, curC, WDCOST)
                xml_file.WriteElementString("WDCOST", WDCOST.ToString(invC))

                Double.TryParse(txtCOSTML.Text, styles, curC, COSTML)
                xml_file.WriteElementString("COSTML", COSTML.ToString(invC))

                Double.TryParse(txtCOSTTI.Text, styles, curC, COSTTI)
                xml_file.WriteElementString("COSTTI", COSTTI.ToString(invC))

                Double.TryParse(txtWCAP.Text, styles, curC, WCAP)
                xml_file.WriteElementString("WCAP", WCAP.ToString(invC))

                Double.TryParse(txtUNCO.Text, styles, curC, UNCO)
                xml_file.WriteElementString("UNCO", UNCO.ToString(invC))

                Double.TryParse(txtCOSTRT.Text, styles, curC, COSTRT)
                xml_file.WriteElementString("COSTRT", COSTRT.ToString(invC))

                Double.TryParse(txtXDR.Text, styles, curC, XDR)
                xml_file.WriteElementString("XDR", XDR.ToString(invC))

                Double.TryParse(txtXINF.Text, styles, curC, XINF)
                xml_file.WriteElementString("XINF", XINF.ToString(invC))

                Double.TryParse(txtXROY.Text, styles, curC, XROY)
                xml_file.WriteElementString("XROY", XROY.ToString(invC))

                Double.TryParse(txtXSEV.Text, styles, curC, XSEV)
                xml_file.WriteElementString("XSEV", XSEV.ToString(invC))

                Double.TryParse(txtXFIT.Text, styles, curC, XFIT)
                xml_file.WriteElementString("XFIT", XFIT.ToString(invC))

                Double.TryParse(txtDTIM.Text, styles, curC, DTIM)
                xml_file.WriteElementString("DTIM", DTIM.ToString(invC))

                Double.TryParse(txtXSTX.Text, styles, curC, XSTX)
                xml_file.WriteElementString("XSTX", XSTX.ToString(invC))

                Double.TryParse(txtESCPO.Text, styles, curC, ESCPO)
                xml_file.WriteElementString("ESCPO", ESCPO.ToString(invC))

                Double.TryParse(txtESCPG.Text, styles, curC, ESCPG)
                xml_file.WriteElementString("ESCPG", ESCPG.ToString(invC))

                Double.TryParse(txtESCFO.Text, styles, curC, ESCFO)
                xml_file.WriteElementString("ESCFO", ESCFO.ToString(invC))

                Double.TryParse(txtESCED.Text, styles, curC, ESCED)
                xml_file.WriteElementString("ESCED", ESCED.ToString(invC))

                Double.TryParse(txtESCCT.Text, styles, curC, ESCCT)
                xml_file.WriteElementString("ESCCT", ESCCT.ToString(invC))

                Double.TryParse(txtESCCI.Text, styles, curC, ESCCI)
                xml_file.WriteElementString("ESCCI", ESCCI.ToString(invC))

                Double.TryParse(txtESCWO.Text, styles, curC, ESCWO)
                xml_file.WriteElementString("ESCWO", ESCWO.ToString(invC))


                ' The remaining values come in triples whose names differ only in a final M, L or
                ' H. Each is parsed and written on its own, so one bad entry zeroes only that
                ' value.
                Double.TryParse(txtPOM.Text, styles, curC, POM)
                xml_file.WriteElementString("POM", POM.ToString(invC))

                Double.TryParse(txtPOL.Text, styles, curC, POL)
                xml_file.WriteElementString("POL", POL.ToString(invC))

                Double.TryParse(txtPOH.Text, styles, curC, POH)
                xml_file.WriteElementString("POH", POH.ToString(invC))

                Double.TryParse(txtFOCM.Text, styles, curC, FOCM)
                xml_file.WriteElementString("FOCM", FOCM.ToString(invC))

                Double.TryParse(txtFOCL.Text, styles, curC, FOCL)
                xml_file.WriteElementString("FOCL", FOCL.ToString(invC))

                Double.TryParse(txtFOCH.Text, styles, curC, FOCH)
                xml_file.WriteElementString("FOCH", FOCH.ToString(invC))

                Double.TryParse(txtOPCM.Text, styles, curC, OPCM)
                xml_file.WriteElementString("OPCM", OPCM.ToString(invC))

                Double.TryParse(txtOPCL.Text, styles, curC, OPCL)
                xml_file.WriteElementString("OPCL", OPCL.ToString(invC))

                Double.TryParse(txtOPCH.Text, styles, curC, OPCH)
                xml_file.WriteElementString("OPCH", OPCH.ToString(invC))

                Double.TryParse(txtEDPM.Text, styles, curC, EDPM)
                xml_file.WriteElementString("EDPM", EDPM.ToString(invC))

                Double.TryParse(txtEDPL.Text, styles, curC, EDPL)
                xml_file.WriteElementString("EDPL", EDPL.ToString(invC))

                Double.TryParse(txtEDPH.Text, styles, curC, EDPH)
                xml_file.WriteElementString("EDPH", EDPH.ToString(invC))

                Double.TryParse(txtCTPM.Text, styles, curC, CTPM)
                xml_file.WriteElementString("CTPM", CTPM.ToString(invC))

                Double.TryParse(txtCTPL.Text, styles, curC, CTPL)
                xml_file.WriteElementString("CTPL", CTPL.ToString(invC))

                Double.TryParse(txtCTPH.Text, styles, curC, CTPH)
                xml_file.WriteElementString("CTPH", CTPH.ToString(invC))

                Double.TryParse(txtCIPM.Text, styles, curC, CIPM)
                xml_file.WriteElementString("CIPM", CIPM.ToString(invC))

                Double.TryParse(txtCIPL.Text, styles, curC, CIPL)
                xml_file.WriteElementString("CIPL", CIPL.ToString(invC))

                Double.TryParse(txtCIPH.Text, styles, curC, CIPH)
                xml_file.WriteElementString("CIPH", CIPH.ToString(invC))


                ' These strings are shared fields that keep their text between saves. Clearing
                ' them first stops a second save from appending onto the previous file's pattern.
                PATI_String1 = ""
                PATI_String2 = ""
                PATI_String3 = ""
                PATI_String4 = ""
                PATI_String5 = ""

                ' With MYears of 0 or less the loop does not run, and all five pattern strings are
                ' saved empty.
                For I As Integer = 1 To MYears
                    PATI(I) = tblPatternPerYear(I, 2)

                    ' Each string holds ten years: 1-10, 11-20, 21-30, 31-40 and 41-50. The
                    ' separator is dropped after year 10, 20, 30 or 40 and after the last year,
                    ' so MYears = 12 gives String2 = "a, b".
                    If I > 0 And I <= 10 Then
                        ' Year 10 or the final year takes the Else branch, so MYears = 10 writes
                        ' ten values in String1 with no trailing separator.
                        If I < 10 And I < MYears Then
                            PATI_String1 = PATI_String1 & PATI(I).ToString(invC) & ", "
                        Else
                            PATI_String1 = PATI_String1 & PATI(I).ToString(invC)

                        End If

                    ElseIf I > 10 And I <= 20 Then
                        If I < 20 And I < MYears Then
                            PATI_String2 = PATI_String2 & PATI(I).ToString(invC) & ", "
                        Else
                            PATI_String2 = PATI_String2 & PATI(I).ToString(invC)
                        End If

                    ElseIf I > 20 And I <= 30 Then
                        If I < 30 And I < MYears Then
                            PATI_String3 = PATI_String3 & PATI(I).ToString(invC) & ", "
                        Else
                            PATI_String3 = PATI_String3 & PATI(I).ToString(invC)
                        End If

                    ElseIf I > 30 And I <= 40 Then
                        If I < 40 And I < MYears Then
                            PATI_String4 = PATI_String4 & PATI(I).ToString(invC) & ", "
                        Else
                            PATI_String4 = PATI_String4 & PATI(I).ToString(invC)
                        End If

                    ElseIf I > 40 And I <= 50 Then
                        If I < MYears Then
                            PATI_String5 = PATI_String5 & PATI(I).ToString(invC) & ", "
                        Else
                            PATI_String5 = PATI_String5 & PATI(I).ToString(invC)
                        End If
                    End If
                Next I
                ' All five elements are written even when empty. With MYears = 3, for example,
                ' String1 holds three values and String2 to String5 are empty elements, so a
                ' reader always finds five.
                xml_file.WriteElementString("PATI_String1", PATI_String1)
                xml_file.WriteElementString("PATI_String2", PATI_String2)
                xml_file.WriteElementString("PATI_String3", PATI_String3)
                xml_file.WriteElementString("PATI_String4", PATI_String4)
                xml_file.WriteElementString("PATI_String5", PATI_String5)
            End If

            'End data save

            xml_file.WriteEndElement()

            ' Close the file.
            xml_file.Close()
        Catch ex As Exception
            ' The error is shown but not rethrown. The caller carries on as if the save succeeded,
            ' and the caption already names the new file.
            MsgBox(ex.Message)
        Finally
            ' Close the file.
            xml_file.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form; this handler does not call SaveData.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

#End Region

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' The handle is passed to ScreenCapture.GrabWindow as a 32-bit integer. Passing True to
        ' SetDataObject keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        ' APP_NAME is used as the dialog caption.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub frmCombustion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize can fire while sbcProgressBar is still Nothing, for example before it is
        ' assigned, so the check skips those events instead of dereferencing a null field.
        If Not sbcProgressBar Is Nothing Then sbcProgressBar.Resize()
    End Sub

End Class
