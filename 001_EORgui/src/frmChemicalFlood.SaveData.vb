' Saves the chemical flood form's inputs to an XML file and provides the form's Exit and
' screen-capture buttons. SaveData reads each control, copies the value into the form's field of
' the same name, and writes that field as a child element of one root element. The first group of
' values, the StartDate and the CalcFrequency index are always written. The economic values and
' the yearly pattern strings are written only when IECON is 1. Because of this, saving also
' updates the in-memory fields to match the screen, and any code that reads those fields later
' sees the saved values.
Option Strict Off
Option Explicit On

Imports System
Imports System.io
Imports System.Math
Imports System.Xml
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Friend Class frmChemicalFlood
	Inherits System.Windows.Forms.Form
	Implements DocumentInterface
	''' <summary>
	''' Writes one XML element per input, in a fixed order under a ChemicalFlood_Data root. Combo
	''' boxes are stored as their SelectedIndex, so a box with no selection is saved as -1.
	''' Reordering a list's items would change what existing files mean.
	''' </summary>
	Private Sub SaveData(file_name As String)
		' The title shows the new file name before anything is written, and the previous title
		' is put back if writing then fails.
		Dim oldTitle As String = Me.Text
		Me.Text = "Chemical Flood Predictive Model [" + _Shared.FileTitle(file_name) + "]"

		Dim chemFile As XmlTextWriter = Nothing
		Dim i As Integer

		' This constructor creates the file, or truncates it if it already exists. The output uses
		' UTF-8 and four-space indentation, so it is readable in a text editor.
		chemFile = New XmlTextWriter(file_name, System.Text.Encoding.UTF8)
		chemFile.Formatting = Formatting.Indented
		chemFile.Indentation = 4

		Try
			chemFile.WriteStartElement("ChemicalFlood_Data")
			' Each step copies a control into its field before writing it. The field therefore
			' keeps the saved value after this method returns.
			CaseTitle = txtTitle.Text
			chemFile.WriteElementString("Title", CaseTitle)
			ICAUST = cboICAUST.SelectedIndex
			chemFile.WriteElementString("ICAUST", ICAUST)
			NPC = cboNPC.SelectedIndex
			chemFile.WriteElementString("NPC", NPC)
			ILIT = cboILIT.SelectedIndex
			chemFile.WriteElementString("ILIT", ILIT)

			' Numbers are parsed with curC and written with invC. For example, if curC uses a
			' comma decimal, "1,5" is read as 1.5 and written as "1.5". If TryParse fails, it sets
			' the field to 0, so an empty or non-numeric box is saved as 0 and replaces the
			' field's earlier value.
			Double.TryParse(txtDEPTH.Text, styles, curC, DEPTH)
			chemFile.WriteElementString("DEPTH", DEPTH.ToString(invC))
			Double.TryParse(txtArea.Text, styles, curC, AREA)
			chemFile.WriteElementString("AREA", AREA.ToString(invC))
			AreaUnits = cboArea.SelectedIndex
			chemFile.WriteElementString("AreaUnits", AreaUnits)

			Double.TryParse(txtAPI.Text, styles, curC, API)
			chemFile.WriteElementString("API", API.ToString(invC))
			Double.TryParse(txtPHI.Text, styles, curC, POROS)
			chemFile.WriteElementString("POROS", POROS.ToString(invC))
			Double.TryParse(txtPERM.Text, styles, curC, PERM)
			chemFile.WriteElementString("PERM", PERM.ToString(invC))
			Double.TryParse(txtPAY.Text, styles, curC, THICK)
			chemFile.WriteElementString("THICK", THICK.ToString(invC))

			Double.TryParse(txtXKVKH.Text, styles, curC, XKVKH)
			chemFile.WriteElementString("XKVKH", XKVKH.ToString(invC))
			Double.TryParse(txtVDP.Text, styles, curC, VDP)
			chemFile.WriteElementString("VDP", VDP.ToString(invC))

			Double.TryParse(txtKORO.Text, styles, curC, XKROE)
			chemFile.WriteElementString("XKROE", XKROE.ToString(invC))
			Double.TryParse(txtKORW.Text, styles, curC, XKRWE)
			chemFile.WriteElementString("XKRWE", XKRWE.ToString(invC))
			Double.TryParse(txtXNO.Text, styles, curC, XNO)
			chemFile.WriteElementString("XNO", XNO.ToString(invC))
			Double.TryParse(txtXNW.Text, styles, curC, XNW)
			chemFile.WriteElementString("XNW", XNW.ToString(invC))
			Double.TryParse(txtSWC.Text, styles, curC, SWCN)
			chemFile.WriteElementString("SWCN", SWCN.ToString(invC))
			Double.TryParse(txtSORW.Text, styles, curC, SORW)
			chemFile.WriteElementString("SORW", SORW.ToString(invC))

			Double.TryParse(txtPFORM.Text, styles, curC, PFORM)
			chemFile.WriteElementString("PFORM", PFORM.ToString(invC))

			Double.TryParse(txtTEMP.Text, styles, curC, TEMP)
			chemFile.WriteElementString("TEMP", TEMP.ToString(invC))
			Double.TryParse(txtSGG.Text, styles, curC, SGG)
			chemFile.WriteElementString("SGG", SGG.ToString(invC))
			Double.TryParse(txtRS.Text, styles, curC, RS)
			chemFile.WriteElementString("RS", RS.ToString(invC))
			Double.TryParse(txtBOI.Text, styles, curC, BOI)
			chemFile.WriteElementString("BOI", BOI.ToString(invC))
			Double.TryParse(txtBOF.Text, styles, curC, BOF)
			chemFile.WriteElementString("BOF", BOF.ToString(invC))
			Double.TryParse(txtBWF.Text, styles, curC, BW)
			chemFile.WriteElementString("BW", BW.ToString(invC))
			Double.TryParse(txtSALN.Text, styles, curC, SALN)
			chemFile.WriteElementString("SALN", SALN.ToString(invC))
			Double.TryParse(txtVISO.Text, styles, curC, VISO)
			chemFile.WriteElementString("VISO", VISO.ToString(invC))
			Double.TryParse(txtVISW.Text, styles, curC, VISW)
			chemFile.WriteElementString("VISW", VISW.ToString(invC))
			Double.TryParse(txtOOIP.Text, styles, curC, OOIP)
			chemFile.WriteElementString("OOIP", OOIP.ToString(invC))
			Double.TryParse(txtCOIL.Text, styles, curC, COIL)
			chemFile.WriteElementString("COIL", COIL.ToString(invC))
			Double.TryParse(txtFBW.Text, styles, curC, FBW)
			chemFile.WriteElementString("FBW", FBW.ToString(invC))
			Double.TryParse(txtFGC.Text, styles, curC, FGC)
			chemFile.WriteElementString("FGC", FGC.ToString(invC))

			Double.TryParse(txtDSIN.Text, styles, curC, DSIN)
			chemFile.WriteElementString("DSIN", DSIN.ToString(invC))
			Double.TryParse(txtWCLAY.Text, styles, curC, WCLAY)
			chemFile.WriteElementString("WCLAY", WCLAY.ToString(invC))
			Double.TryParse(txtRHOR.Text, styles, curC, RHOR)
			chemFile.WriteElementString("RHOR", RHOR.ToString(invC))
			Double.TryParse(txtRHOS.Text, styles, curC, RHOS)
			chemFile.WriteElementString("RHOS", RHOS.ToString(invC))
			Double.TryParse(txtCS.Text, styles, curC, CS)
			chemFile.WriteElementString("CS", CS.ToString(invC))
			Double.TryParse(txtVPSDS.Text, styles, curC, VPSDS)
			chemFile.WriteElementString("VPSDS", VPSDS.ToString(invC))

			Double.TryParse(txtEDIN.Text, styles, curC, EDIN)
			chemFile.WriteElementString("EDIN", EDIN.ToString(invC))
			Double.TryParse(txtQSS.Text, styles, curC, QSS)
			chemFile.WriteElementString("QSS", QSS.ToString(invC))
			Double.TryParse(txtCP.Text, styles, curC, CP)
			chemFile.WriteElementString("CP", CP.ToString(invC))
			Double.TryParse(txtVPMB.Text, styles, curC, VPMB)
			chemFile.WriteElementString("VPMB", VPMB.ToString(invC))
			' If the picker's text is empty, no StartDate element is written and the StartDate
			' field keeps whatever value it had before.
			If dtSStartDate.Text.Length > 0 Then
				' The stored date is one day after the date that _Shared.FindEOPM returns for the
				' picker's value, not the picker's value itself.
				StartDate = DateAdd(DateInterval.Day, 1, _Shared.FindEOPM(dtSStartDate.Value))
				' The date is written day first with the invariant culture, so "/" is
				' always the separator.
				chemFile.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
			End If

			' The frequency is stored as the list position, just like the combo boxes.
			CalcFrequency = lstFrequency.SelectedIndex
			chemFile.WriteElementString("CalcFrequency", CalcFrequency)

			' The economic block and the yearly pattern are written only when IECON is 1. For any
			' other value, the file ends after CalcFrequency.
			If IECON = 1 Then
				' Unlike the TryParse fields, CInt throws on text that is not numeric. The
				' Catch below then shows the error and removes the partly written file.
				MYears = CInt(txtM.Text)
				' MYears is written before the pattern strings. It gives the number of yearly
				' values that follow in the PATI strings.
				chemFile.WriteElementString("MYears", MYears)
				IDISC = cboIDISC.SelectedIndex
				chemFile.WriteElementString("IDISC", IDISC)
				IPLIF = cboIPLIF.SelectedIndex
				chemFile.WriteElementString("IPLIF", IPLIF)
				Double.TryParse(txtCCHM.Text, styles, curC, CCHM)
				chemFile.WriteElementString("CCHM", CCHM.ToString(invC))
				Double.TryParse(txtCSCAP.Text, styles, curC, CSCAP)
				chemFile.WriteElementString("CSCAP", CSCAP.ToString(invC))
				Double.TryParse(txtCWAT.Text, styles, curC, CWAT)
				chemFile.WriteElementString("CWAT", CWAT.ToString(invC))
				Double.TryParse(txtCWCAP.Text, styles, curC, CWCAP)
				chemFile.WriteElementString("CWCAP", CWCAP.ToString(invC))
				Double.TryParse(txtWOCOST.Text, styles, curC, WOCOST)
				chemFile.WriteElementString("WOCOST", WOCOST.ToString(invC))
				Double.TryParse(txtWTCOST.Text, styles, curC, WTCOST)
				chemFile.WriteElementString("WTCOST", WTCOST.ToString(invC))
				Double.TryParse(txtWCAP.Text, styles, curC, WCAP)
				chemFile.WriteElementString("WCAP", WCAP.ToString(invC))
				Double.TryParse(txtUNCO.Text, styles, curC, UNCO)
				chemFile.WriteElementString("UNCO", UNCO.ToString(invC))
				Double.TryParse(txtCOSTRT.Text, styles, curC, COSTRT)
				chemFile.WriteElementString("COSTRT", COSTRT.ToString(invC))
				Double.TryParse(txtXDR.Text, styles, curC, XDR)
				chemFile.WriteElementString("XDR", XDR.ToString(invC))
				Double.TryParse(txtXINF.Text, styles, curC, XINF)
				chemFile.WriteElementString("XINF", XINF.ToString(invC))
				Double.TryParse(txtXROY.Text, styles, curC, XROY)
				chemFile.WriteElementString("XROY", XROY.ToString(invC))
				Double.TryParse(txtXSEV.Text, styles, curC, XSEV)
				chemFile.WriteElementString("XSEV", XSEV.ToString(invC))
				Double.TryParse(txtXFIT.Text, styles, curC, XFIT)
				chemFile.WriteElementString("XFIT", XFIT.ToString(invC))
				Double.TryParse(txtDTIM.Text, styles, curC, DTIM)
				chemFile.WriteElementString("DTIM", DTIM.ToString(invC))
				Double.TryParse(txtXSTX.Text, styles, curC, XSTX)
				chemFile.WriteElementString("XSTX", XSTX.ToString(invC))
				Double.TryParse(txtESCPO.Text, styles, curC, ESCPO)
				chemFile.WriteElementString("ESCPO", ESCPO.ToString(invC))
				Double.TryParse(txtESCPG.Text, styles, curC, ESCPG)
				chemFile.WriteElementString("ESCPG", ESCPG.ToString(invC))
				Double.TryParse(txtESCPI.Text, styles, curC, ESCPI)
				chemFile.WriteElementString("ESCPI", ESCPI.ToString(invC))
				Double.TryParse(txtESCFO.Text, styles, curC, ESCFO)
				chemFile.WriteElementString("ESCFO", ESCFO.ToString(invC))
				Double.TryParse(txtESCTR.Text, styles, curC, ESCTR)
				chemFile.WriteElementString("ESCTR", ESCTR.ToString(invC))
				Double.TryParse(txtESCCT.Text, styles, curC, ESCCT)
				chemFile.WriteElementString("ESCCT", ESCCT.ToString(invC))
				Double.TryParse(txtESCCI.Text, styles, curC, ESCCI)
				chemFile.WriteElementString("ESCCI", ESCCI.ToString(invC))
				Double.TryParse(txtESCWO.Text, styles, curC, ESCWO)
				chemFile.WriteElementString("ESCWO", ESCWO.ToString(invC))
				Double.TryParse(txtPOM.Text, styles, curC, POM)
				chemFile.WriteElementString("POM", POM.ToString(invC))
				Double.TryParse(txtPOL.Text, styles, curC, POL)
				chemFile.WriteElementString("POL", POL.ToString(invC))
				Double.TryParse(txtPOH.Text, styles, curC, POH)
				chemFile.WriteElementString("POH", POH.ToString(invC))
				Double.TryParse(txtPGM.Text, styles, curC, PGM)
				chemFile.WriteElementString("PGM", PGM.ToString(invC))
				Double.TryParse(txtPGL.Text, styles, curC, PGL)
				chemFile.WriteElementString("PGL", PGL.ToString(invC))
				Double.TryParse(txtPGH.Text, styles, curC, PGH)
				chemFile.WriteElementString("PGH", PGH.ToString(invC))
				Double.TryParse(txtPIM.Text, styles, curC, PIM)
				chemFile.WriteElementString("PIM", PIM.ToString(invC))
				Double.TryParse(txtPIL.Text, styles, curC, PIL)
				chemFile.WriteElementString("PIL", PIL.ToString(invC))
				Double.TryParse(txtPIH.Text, styles, curC, PIH)
				chemFile.WriteElementString("PIH", PIH.ToString(invC))
				Double.TryParse(txtPPM.Text, styles, curC, PPM)
				chemFile.WriteElementString("PPM", PPM.ToString(invC))
				Double.TryParse(txtPPL.Text, styles, curC, PPL)
				chemFile.WriteElementString("PPL", PPL.ToString(invC))
				Double.TryParse(txtPPH.Text, styles, curC, PPH)
				chemFile.WriteElementString("PPH", PPH.ToString(invC))
				Double.TryParse(txtFOCM.Text, styles, curC, FOCM)
				chemFile.WriteElementString("FOCM", FOCM.ToString(invC))
				Double.TryParse(txtFOCL.Text, styles, curC, FOCL)
				chemFile.WriteElementString("FOCL", FOCL.ToString(invC))
				Double.TryParse(txtFOCH.Text, styles, curC, FOCH)
				chemFile.WriteElementString("FOCH", FOCH.ToString(invC))
				Double.TryParse(txtOPCM.Text, styles, curC, OPCM)
				chemFile.WriteElementString("OPCM", OPCM.ToString(invC))
				Double.TryParse(txtOPCL.Text, styles, curC, OPCL)
				chemFile.WriteElementString("OPCL", OPCL.ToString(invC))
				Double.TryParse(txtOPCH.Text, styles, curC, OPCH)
				chemFile.WriteElementString("OPCH", OPCH.ToString(invC))
				Double.TryParse(txtTRPM.Text, styles, curC, TRPM)
				chemFile.WriteElementString("TRPM", TRPM.ToString(invC))
				Double.TryParse(txtTRPL.Text, styles, curC, TRPL)
				chemFile.WriteElementString("TRPL", TRPL.ToString(invC))
				Double.TryParse(txtTRPH.Text, styles, curC, TRPH)
				chemFile.WriteElementString("TRPH", TRPH.ToString(invC))
				Double.TryParse(txtCTPM.Text, styles, curC, CTPM)
				chemFile.WriteElementString("CTPM", CTPM.ToString(invC))
				Double.TryParse(txtCTPL.Text, styles, curC, CTPL)
				chemFile.WriteElementString("CTPL", CTPL.ToString(invC))
				Double.TryParse(txtCTPH.Text, styles, curC, CTPH)
				chemFile.WriteElementString("CTPH", CTPH.ToString(invC))
				Double.TryParse(txtCIPM.Text, styles, curC, CIPM)
				chemFile.WriteElementString("CIPM", CIPM.ToString(invC))
				Double.TryParse(txtCIPL.Text, styles, curC, CIPL)
				chemFile.WriteElementString("CIPL", CIPL.ToString(invC))
				Double.TryParse(txtCIPH.Text, styles, curC, CIPH)
				chemFile.WriteElementString("CIPH", CIPH.ToString(invC))

				' The strings are cleared first because they are fields. Without this, a second
				' save would append to the text built by the first save.
				PATI_String1 = ""
				PATI_String2 = ""
				PATI_String3 = ""
				PATI_String4 = ""
				PATI_String5 = ""

				' If MYears is 0 or less, the loop body never runs and all five strings are
				' written empty.
				For i = 1 To MYears
					' Each year's value comes from column 2 of tblPatternPerYear, row i, and is
					' also kept in PATI(i).
					PATI(i) = tblPatternPerYear(i, 2)

					' Years are split into groups of ten, one string per group, separated by ", ".
					' A separator is added unless i is the last year of its group or the last year
					' overall. For example, with MYears = 12, String1 holds years 1 to 9 each
					' followed by ", " and then year 10 with no separator. String2 holds "year11,
					' year12". Strings 3 to 5 stay empty.
					If i > 0 And i <= 10 Then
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
						' Only years 1 to 50 are placed in the five strings, so a value for a
						' later year is stored in PATI but not written.
						If i < MYears Then
							PATI_String5 = PATI_String5 & PATI(i).ToString(invC) & ", "
						Else
							PATI_String5 = PATI_String5 & PATI(i).ToString(invC)
						End If
					End If
				Next i

				' All five elements are written even when they are empty. A file therefore
				' contains the same element names whatever MYears is.
				chemFile.WriteElementString("PATI_String1", PATI_String1)
				chemFile.WriteElementString("PATI_String2", PATI_String2)
				chemFile.WriteElementString("PATI_String3", PATI_String3)
				chemFile.WriteElementString("PATI_String4", PATI_String4)
				chemFile.WriteElementString("PATI_String5", PATI_String5)
			End If

			' Closing the root element here completes the document before the writer is closed.
			chemFile.WriteEndElement()
			chemFile.Close()

		Catch ex As Exception
			' The error text is shown in a message box. The file is closed and then deleted, so a
			' failed save does not leave a partial file behind.
			MsgBox(ex.Message)
			chemFile.Close()
			File.Delete(file_name)
			Me.Text = oldTitle
		Finally
			chemFile.Close()
		End Try
	End Sub

	''' <summary>
	''' Closes only this form through the normal close path.
	''' </summary>
	Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
		Me.Close()
	End Sub

	Private Sub btnScreen_Click(sender As System.Object, e As System.EventArgs) Handles btnScreen.Click
		' Passing True to SetDataObject keeps the image on the clipboard after the application
		' exits. ScreenCapture.GrabWindow receives this form's window handle converted to a 32-bit
		' integer.
		Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)

		' This message is reached only if neither the capture nor SetDataObject throws. It is
		' shown with APP_NAME as the caption.
		MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
End Class
