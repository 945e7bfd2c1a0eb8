' Writes the polymer flood model's input screen to an XML file and handles the form's exit,
' screen-capture and resize events. SaveData copies each control's value into a like-named
' variable, then writes that variable as an element under a single PolymerFlood_Data root, so the
' variables and the file both match the screen afterwards. Numeric text is read with styles and
' curC and written with invC. Per-layer values come from the PAYL, PHIL, PERML and SWIL arrays
' rather than from controls, so those arrays must be current before SaveData runs. The economics
' fields and the drilling-pattern strings are written only when IECON is 1.
#Region "Option Statements"

Option Explicit On
Option Strict Off

#End Region

#Region "Imports Statements"

Imports System.Math
Imports C1.Win.C1FlexGrid

#End Region

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

#Region "Save Variables"

    ''' <summary>
    ''' Rebuilds the whole file on each call, because XmlTextWriter creates or overwrites file_name,
    ''' so nothing from an earlier save survives. An exception raised inside the Try is shown in a
    ''' message box and not rethrown. The file then holds only the elements written before the
    ''' failure.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        '*** SAVE SCREEN CHANGES SECTION ********************************************************************************
        '************************************************************************************************************

        Dim STRINGPHI As String
        ' The four layer strings start as Nothing. VB's & operator treats Nothing as an empty
        ' string, so appending works even when the first-layer branch is skipped, as it is for a
        ' single layer.
        Dim STRINGPAY As String
        Dim STRINGPERML As String
        Dim STRINGSWIL As String

        ' n is the counter for both the layer loop and the yearly drilling-pattern loop.
        Dim n As Integer

        ' The caption shows whatever _Shared.FileTitle returns for the path. It is set before any
        ' writing, so it names the target even if the save then fails.
        Me.Text = "Polymer Predictive Model [" & _Shared.FileTitle(file_name) & "]"

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Save data so reservoir arrays are up to date for current project
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim xml_out As System.Xml.XmlTextWriter = Nothing 'the XML file that is written to...

        'create a new file
        xml_out = New Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)

        'set the desired formatting...this is optional
        xml_out.Formatting = Xml.Formatting.Indented

        'Use four spaces to indent 
        xml_out.Indentation = 4

        ' The writer is created before this Try, so an exception from opening file_name, such as a
        ' bad path or denied access, goes to the caller instead of the Catch below.
        Try

            'write the start of this element
            xml_out.WriteStartElement("PolymerFlood_Data")

            'Write DataTitle
            TITLE = txtTitle.Text
            ' Elements follow a fixed order, but IOUT, the layer strings, StartDate and the
            ' economics block appear only under conditions, so the set of elements differs between
            ' files.
            xml_out.WriteElementString("Title", TITLE)

            'IOPT - predictive or analytical use
            IOPT = cboIOPT.SelectedIndex
            ' The combo's SelectedIndex is written as is, which is -1 when no item is selected.
            xml_out.WriteElementString("IOPT", IOPT)
            ' IOUT is never the combo index. The first item leaves IOUT at 0 and writes no
            ' element, and any other item sets 10 and writes it.
            If cboIOUT.SelectedIndex = 0 Then
                IOUT = 0
            Else
                IOUT = 10
                xml_out.WriteElementString("IOUT", IOUT)
            End If


            ' Combo settings are stored as item positions, not item text, so inserting or
            ' reordering items in any of these combos changes the meaning of files already saved.
            IAROPT = cboIAROPT.SelectedIndex
            xml_out.WriteElementString("IAROPT", IAROPT)
            ILIT = cboILIT.SelectedIndex
            xml_out.WriteElementString("ILIT", ILIT)
            IECON = cboIECON.SelectedIndex
            xml_out.WriteElementString("IECON", IECON)

            ' Double.TryParse sets BO to 0 when the text does not parse, so a blank or malformed
            ' entry is saved as 0 with no warning. The same holds for every TryParse field below.
            Double.TryParse(txtBO.Text, styles, curC, BO)
            xml_out.WriteElementString("BO", BO.ToString(invC))

            Double.TryParse(txtBW.Text, styles, curC, BW)
            xml_out.WriteElementString("BW", BW.ToString(invC))

            Double.TryParse(txtVISO.Text, styles, curC, VISO)
            xml_out.WriteElementString("VISO", VISO.ToString(invC))

            Double.TryParse(txtVISW.Text, styles, curC, VISW)
            xml_out.WriteElementString("VISW", VISW.ToString(invC))

            Double.TryParse(txtAPI.Text, styles, curC, API)
            xml_out.WriteElementString("API", API.ToString(invC))

            Double.TryParse(txtTEMP.Text, styles, curC, TEMP)
            xml_out.WriteElementString("TEMP", TEMP.ToString(invC))

            Double.TryParse(txtGOR.Text, styles, curC, GOR)
            xml_out.WriteElementString("GOR", GOR.ToString(invC))

            Double.TryParse(txtSSG.Text, styles, curC, SGG)
            xml_out.WriteElementString("SGG", SGG.ToString(invC))

            Double.TryParse(txtPFORM.Text, styles, curC, PFORM)
            xml_out.WriteElementString("PFORM", PFORM.ToString(invC))

            ' LYROPT is stored one-based: the first combo item saves 1 and the second saves 2.
            LYROPT = cboLayerCalc.SelectedIndex + 1
            xml_out.WriteElementString("LYROPT", LYROPT)

            Double.TryParse(txtVDP.Text, styles, curC, VDP)
            xml_out.WriteElementString("VDP", VDP.ToString(invC))


            'VERTICAL DISCRETIZATION
            NLAYER = (cboLayers.SelectedIndex + 1)
            ' NLAYER is the combo index plus one, so the first item means one layer. NLAYER is 0
            ' only when nothing is selected, and then the four layer elements are not written at
            ' all.
            xml_out.WriteElementString("NLAYER", NLAYER)

            'Number of layers > 0
            If NLAYER > 0 Then
                'Process pay thickness, porosity, permeability, and Swi strings
                For n = 1 To NLAYER
                    ' Builds comma-separated lists with no spaces and no trailing comma. For
                    ' NLAYER = 3 and PAYL(1..3) = 10, 20, 15, STRINGPAY becomes "10," then
                    ' "10,20," then "10,20,15". With NLAYER = 1, only the last-layer branch runs,
                    ' giving a single value with no comma.
                    If n = 1 And NLAYER > 1 Then
                        'First layer - new string required
                        STRINGPAY = PAYL(n).ToString(invC) & ","
                        STRINGPHI = PHIL(n).ToString(invC) & ","
                        STRINGPERML = PERML(n).ToString(invC) & ","
                        STRINGSWIL = SWIL(n).ToString(invC) & ","

                    ElseIf n > 1 And n < NLAYER Then
                        'Appended interior layers need to seperate with commas
                        STRINGPAY &= PAYL(n).ToString(invC) & ","
                        STRINGPHI &= PHIL(n).ToString(invC) & ","
                        STRINGPERML &= PERML(n).ToString(invC) & ","
                        STRINGSWIL &= SWIL(n).ToString(invC) & ","

                    ElseIf n = NLAYER Then
                        'Last layer - no comma required
                        STRINGPAY &= PAYL(n).ToString(invC)
                        STRINGPHI &= PHIL(n).ToString(invC)
                        STRINGPERML &= PERML(n).ToString(invC)
                        STRINGSWIL &= SWIL(n).ToString(invC)

                    End If
                Next n
                ' Each of these four elements holds NLAYER values in layer order, taken from
                ' arrays indexed from 1.
                xml_out.WriteElementString("ThicknessString", STRINGPAY)
                xml_out.WriteElementString("PoroString", STRINGPHI)
                xml_out.WriteElementString("PermString", STRINGPERML)
                xml_out.WriteElementString("SwcString", STRINGSWIL)
            End If

            'CONCP
            Double.TryParse(txtCONCP.Text, styles, curC, CONCP)
            xml_out.WriteElementString("CONCP", CONCP.ToString(invC))

            'VISP
            Double.TryParse(txtVISP.Text, styles, curC, VISP)
            xml_out.WriteElementString("VISP", VISP.ToString(invC))

            'RF
            Double.TryParse(txtRF.Text, styles, curC, RF)
            xml_out.WriteElementString("RF", RF.ToString(invC))

            'DSPAF
            Double.TryParse(txtDSPAF.Text, styles, curC, DSPAF)
            xml_out.WriteElementString("DSPAF", DSPAF.ToString(invC))

            'RRF
            Double.TryParse(txtRRF.Text, styles, curC, RRF)
            xml_out.WriteElementString("RRF", RRF.ToString(invC))

            'VPMB
            Double.TryParse(txtVPMB.Text, styles, curC, VPMB)
            xml_out.WriteElementString("VPMB", VPMB.ToString(invC))

            'VIMAX
            Double.TryParse(txtVIMAX.Text, styles, curC, VIMAX)
            xml_out.WriteElementString("VIMAX", VIMAX.ToString(invC))

            'XKPL
            Double.TryParse(txtXKPL.Text, styles, curC, XKPL)
            xml_out.WriteElementString("XKPL", XKPL.ToString(invC))

            'XNPL
            Double.TryParse(txtXNPL.Text, styles, curC, XNPL)
            xml_out.WriteElementString("XNPL", XNPL.ToString(invC))

            'SWC
            Double.TryParse(txtSWC.Text, styles, curC, SWC)
            xml_out.WriteElementString("SWC", SWC.ToString(invC))

            'SORW
            Double.TryParse(txtSORW.Text, styles, curC, SORW)
            xml_out.WriteElementString("SORW", SORW.ToString(invC))

            'XKROE
            Double.TryParse(txtXKROE.Text, styles, curC, XKROE)
            xml_out.WriteElementString("XKROE", XKROE.ToString(invC))

            'XKRWE
            Double.TryParse(txtXKRWE.Text, styles, curC, XKRWE)
            xml_out.WriteElementString("XKRWE", XKRWE.ToString(invC))

            'XNO
            Double.TryParse(txtXNO.Text, styles, curC, XNO)
            xml_out.WriteElementString("XNO", XNO.ToString(invC))

            'XNW
            Double.TryParse(txtXNW.Text, styles, curC, XNW)
            xml_out.WriteElementString("XNW", XNW.ToString(invC))

            'DEPTH
            Double.TryParse(txtDEPTH.Text, styles, curC, DEPTH)
            xml_out.WriteElementString("DEPTH", DEPTH.ToString(invC))

            'AREA
            Double.TryParse(txtArea.Text, styles, curC, AREA)
            xml_out.WriteElementString("AREA", AREA.ToString(invC))

            'AreaUnits
            AreaUnits = cboArea.SelectedIndex
            xml_out.WriteElementString("AreaUnits", AreaUnits)

            'RW
            Double.TryParse(txtRW.Text, styles, curC, RW)
            xml_out.WriteElementString("RW", RW.ToString(invC))

            'CP
            Double.TryParse(txtCP.Text, styles, curC, CP)
            xml_out.WriteElementString("CP", CP.ToString(invC))

            'QRES
            Double.TryParse(txtQRES.Text, styles, curC, QRES)
            xml_out.WriteElementString("QRES", QRES.ToString(invC))

            'save start date
            If dtSStartDate.Text.Length > 0 Then
                ' The saved date is one day after what _Shared.FindEOPM returns for the picker's
                ' value. The date is skipped entirely when the picker's text is empty.
                StartDate = DateAdd(DateInterval.Day, 1, EORgui._Shared.FindEOPM(dtSStartDate.Value)) 'grab first day of month
                ' The format is fixed as two-digit day, two-digit month and four-digit year with
                ' invC. Whatever reads the file must parse it with that exact pattern, not the
                ' machine's short date format.
                xml_out.WriteElementString("StartDate", StartDate.ToString("dd/MM/yyyy", invC))
            End If

            'save calculation frequency
            CalcFrequency = lstFrequency.SelectedIndex
            ' As with the combos, the list position is saved, so the order of items in
            ' lstFrequency is part of the file format.
            xml_out.WriteElementString("CalcFrequency", CalcFrequency)

            'SAVE ECONOMICS SECTION IF REQUIRED
            If IECON = 1 Then
                '++ Number of Years ++
                MYears = CInt(txtM.Text)
                ' MYears uses CInt instead of TryParse. Text that is not a number raises an
                ' exception and goes to the Catch, and decimal text is rounded. MYears also sets
                ' how many grid rows the pattern loop below reads.
                xml_out.WriteElementString("MYears", MYears)

                'IDISC
                IDISC = cboIDISC.SelectedIndex
                xml_out.WriteElementString("IDISC", IDISC)

                'IPLIF
                IPLIF = cboIPLIF.SelectedIndex
                xml_out.WriteElementString("IPLIF", IPLIF)

                'CCHM
                Double.TryParse(txtCCHM.Text, styles, curC, CCHM)
                xml_out.WriteElementString("CCHM", CCHM.ToString(invC))

                'CSCAP
                Double.TryParse(txtCSCAP.Text, styles, curC, CSCAP)
                xml_out.WriteElementString("CSCAP", CSCAP.ToString(invC))

                'CWAT
                Double.TryParse(txtCWAT.Text, styles, curC, CWAT)
                xml_out.WriteElementString("CWAT", CWAT.ToString(invC))

                'CWCAP
                Double.TryParse(txtCWCAP.Text, styles, curC, CWCAP)
                xml_out.WriteElementString("CWCAP", CWCAP.ToString(invC))

                'WOCOST
                Double.TryParse(txtWOCOST.Text, styles, curC, WOCOST)
                xml_out.WriteElementString("WOCOST", WOCOST.ToString(invC))

                'WTCOST
                Double.TryParse(txtWTCOST.Text, styles, curC, WTCOST)
                xml_out.WriteElementString("WTCOST", WTCOST.ToString(invC))

                'WCAP
                Double.TryParse(txtWCAP.Text, styles, curC, WCAP)
                xml_out.WriteElementString("WCAP", WCAP.ToString(invC))

                'UNCO
                Double.TryParse(txtUNCO.Text, styles, curC, UNCO)
                xml_out.WriteElementString("UNCO", UNCO.ToString(invC))

                'COSTRT
                Double.TryParse(txtCOSTRT.Text, styles, curC, COSTRT)
                xml_out.WriteElementString("COSTRT", COSTRT.ToString(invC))

                'XDR
                Double.TryParse(txtXDR.Text, styles, curC, XDR)
                xml_out.WriteElementString("XDR", XDR.ToString(invC))

                'XINF
                Double.TryParse(txtXINF.Text, styles, curC, XINF)
                xml_out.WriteElementString("XINF", XINF.ToString(invC))

                'XROY
                Double.TryParse(txtXROY.Text, styles, curC, XROY)
                xml_out.WriteElementString("XROY", XROY.ToString(invC))

                'XSEV
                Double.TryParse(txtXSEV.Text, styles, curC, XSEV)
                xml_out.WriteElementString("XSEV", XSEV.ToString(invC))

                'XFIT
                Double.TryParse(txtXFIT.Text, styles, curC, XFIT)
                xml_out.WriteElementString("XFIT", XFIT.ToString(invC))

                'DTIM
                Double.TryParse(txtDTIM.Text, styles, curC, DTIM)
                xml_out.WriteElementString("DTIM", DTIM.ToString(invC))

                'XSTX
                Double.TryParse(txtXSTX.Text, styles, curC, XSTX)
                xml_out.WriteElementString("XSTX", XSTX.ToString(invC))

                'ESCPO
                Double.TryParse(txtESCPO.Text, styles, curC, ESCPO)
                xml_out.WriteElementString("ESCPO", ESCPO.ToString(invC))

                'ESCPG
                Double.TryParse(txtESCPG.Text, styles, curC, ESCPG)
                xml_out.WriteElementString("ESCPG", ESCPG.ToString(invC))

                'ESCPI
                Double.TryParse(txtESCPI.Text, styles, curC, ESCPI)
                xml_out.WriteElementString("ESCPI", ESCPI.ToString(invC))

                'ESCFO
                Double.TryParse(txtESCFO.Text, styles, curC, ESCFO)
                xml_out.WriteElementString("ESCFO", ESCFO.ToString(invC))

                'ESCTR
                Double.TryParse(txtESCTR.Text, styles, curC, ESCTR)
                xml_out.WriteElementString("ESCTR", ESCTR.ToString(invC))

                'ESCCT
                Double.TryParse(txtESCCT.Text, styles, curC, ESCCT)
                xml_out.WriteElementString("ESCCT", ESCCT.ToString(invC))

                'ESCCI
                Double.TryParse(txtESCCI.Text, styles, curC, ESCCI)
                xml_out.WriteElementString("ESCCI", ESCCI.ToString(invC))

                'ESCWO
                Double.TryParse(txtESCWO.Text, styles, curC, ESCWO)
                xml_out.WriteElementString("ESCWO", ESCWO.ToString(invC))

                'POM
                Double.TryParse(txtPOM.Text, styles, curC, POM)
                xml_out.WriteElementString("POM", POM.ToString(invC))

                'POL
                Double.TryParse(txtPOL.Text, styles, curC, POL)
                xml_out.WriteElementString("POL", POL.ToString(invC))

                'POH
                Double.TryParse(txtPOH.Text, styles, curC, POH)
                xml_out.WriteElementString("POH", POH.ToString(invC))

                'PGM
                Double.TryParse(txtPGM.Text, styles, curC, PGM)
                xml_out.WriteElementString("PGM", PGM.ToString(invC))

                'PGL
                Double.TryParse(txtPGL.Text, styles, curC, PGL)
                xml_out.WriteElementString("PGL", PGL.ToString(invC))

                'PGH
                Double.TryParse(txtPGH.Text, styles, curC, PGH)
                xml_out.WriteElementString("PGH", PGH.ToString(invC))

                'PPM
                Double.TryParse(txtPPM.Text, styles, curC, PPM)
                xml_out.WriteElementString("PPM", PPM.ToString(invC))

                'PPL
                Double.TryParse(txtPPL.Text, styles, curC, PPL)
                xml_out.WriteElementString("PPL", PPL.ToString(invC))

                'PPH
                Double.TryParse(txtPPH.Text, styles, curC, PPH)
                xml_out.WriteElementString("PPH", PPH.ToString(invC))

                'FOCM
                Double.TryParse(txtFOCM.Text, styles, curC, FOCM)
                xml_out.WriteElementString("FOCM", FOCM.ToString(invC))

                'FOCL
                Double.TryParse(txtFOCL.Text, styles, curC, FOCL)
                xml_out.WriteElementString("FOCL", FOCL.ToString(invC))

                'FOCH
                Double.TryParse(txtFOCH.Text, styles, curC, FOCH)
                xml_out.WriteElementString("FOCH", FOCH.ToString(invC))

                'OPCM
                Double.TryParse(txtOPCM.Text, styles, curC, OPCM)
                xml_out.WriteElementString("OPCM", OPCM.ToString(invC))

                'OPCL
                Double.TryParse(txtOPCL.Text, styles, curC, OPCL)
                xml_out.WriteElementString("OPCL", OPCL.ToString(invC))

                'OPCH
                Double.TryParse(txtOPCH.Text, styles, curC, OPCH)
                xml_out.WriteElementString("OPCH", OPCH.ToString(invC))

                'TRPM
                Double.TryParse(txtTRPM.Text, styles, curC, TRPM)
                xml_out.WriteElementString("TRPM", TRPM.ToString(invC))

                'TRPL
                Double.TryParse(txtTRPL.Text, styles, curC, TRPL)
                xml_out.WriteElementString("TRPL", TRPL.ToString(invC))

                'TRPH
                Double.TryParse(txtTRPH.Text, styles, curC, TRPH)
                xml_out.WriteElementString("TRPH", TRPH.ToString(invC))

                'CTPM
                Double.TryParse(txtCTPM.Text, styles, curC, CTPM)
                xml_out.WriteElementString("CTPM", CTPM.ToString(invC))

                'CTPL
                Double.TryParse(txtCTPL.Text, styles, curC, CTPL)
                xml_out.WriteElementString("CTPL", CTPL.ToString(invC))

                'CTPH
                Double.TryParse(txtCTPH.Text, styles, curC, CTPH)
                xml_out.WriteElementString("CTPH", CTPH.ToString(invC))

                'CIPM
                Double.TryParse(txtCIPM.Text, styles, curC, CIPM)
                xml_out.WriteElementString("CIPM", CIPM.ToString(invC))

                'CIPL
                Double.TryParse(txtCIPL.Text, styles, curC, CIPL)
                xml_out.WriteElementString("CIPL", CIPL.ToString(invC))

                'CIPH
                Double.TryParse(txtCIPH.Text, styles, curC, CIPH)
                xml_out.WriteElementString("CIPH", CIPH.ToString(invC))

                '***********************************************************************************************
                'Drilling pattern strings
                '***********************************************************************************************

                PATI_String1 = ""
                ' These five strings are not declared in this method, so they keep their contents
                ' between calls. Clearing them here stops each save from appending to the previous
                ' save's values.
                PATI_String2 = ""
                PATI_String3 = ""
                PATI_String4 = ""
                PATI_String5 = ""

                ' For each year, PATI(n) is refreshed from the grid and then appended to one of
                ' five strings holding ten years each: years 1 to 10 go to PATI_String1, 11 to 20
                ' to PATI_String2, and so on up to 50 in PATI_String5.
                For n = 1 To MYears
                    ' This reads row n, column 2 of tblPatternPerYear, so the grid must have at
                    ' least MYears data rows with year n on row n. Option Strict Off lets the cell
                    ' value convert implicitly into PATI's element type.
                    PATI(n) = tblPatternPerYear(n, 2)
                    If n > 0 And n <= 10 Then
                        ' A value gets a comma and space after it unless it closes its group of
                        ' ten or is the final year. For MYears = 12, this gives PATI_String1 =
                        ' "p1, ..., p9, p10" with no trailing separator and PATI_String2 = "p11,
                        ' p12", and the other three strings stay empty.
                        If n < 10 And n < MYears Then
                            ' The separator here is a comma plus a space, unlike the bare comma
                            ' used in the layer strings.
                            PATI_String1 = PATI_String1 & PATI(n).ToString(invC) & ", "
                        Else
                            PATI_String1 &= PATI(n).ToString(invC)
                        End If
                    ElseIf n > 10 And n <= 20 Then
                        If n < 20 And n < MYears Then
                            PATI_String2 = PATI_String2 & PATI(n).ToString(invC) & ", "
                        Else
                            PATI_String2 &= PATI(n).ToString(invC)
                        End If
                    ElseIf n > 20 And n <= 30 Then
                        If n < 30 And n < MYears Then
                            PATI_String3 = PATI_String3 & PATI(n).ToString(invC) & ", "
                        Else
                            PATI_String3 &= PATI(n).ToString(invC)
                        End If
                    ElseIf n > 30 And n <= 40 Then
                        If n < 40 And n < MYears Then
                            PATI_String4 = PATI_String4 & PATI(n).ToString(invC) & ", "
                        Else
                            PATI_String4 &= PATI(n).ToString(invC)
                        End If
                    ElseIf n > 40 And n <= 50 Then
                        If n < MYears Then
                            PATI_String5 = PATI_String5 & PATI(n).ToString(invC) & ", "
                        Else
                            PATI_String5 &= PATI(n).ToString(invC)
                        End If
                    End If
                Next n
                ' All five elements are written whenever this block runs, empty ones included, so
                ' a short schedule still produces empty PATI_String3 to PATI_String5 elements.
                xml_out.WriteElementString("PATI_String1", PATI_String1)
                xml_out.WriteElementString("PATI_String2", PATI_String2)
                xml_out.WriteElementString("PATI_String3", PATI_String3)
                xml_out.WriteElementString("PATI_String4", PATI_String4)
                xml_out.WriteElementString("PATI_String5", PATI_String5)
            End If

            'write the end tag for the root element
            xml_out.WriteEndElement()

            ' write the XML to the file and close the file
            xml_out.Close()
        Catch ex As Exception
            ' Only the exception text is shown. The Finally below still runs, so whatever was
            ' written is closed out and the file is released.
            MsgBox(ex.Message)
        Finally
            ' This runs whether or not an exception occurred, so the file handle is also released
            ' after a failure partway through the save.
            xml_out.Close()
        End Try
    End Sub

#End Region

#Region "Form Buttons and Menu"

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        ' This handler does not call SaveData, so screen changes are not written to a file by
        ' closing the form here.
        Close()
    End Sub

    Private Sub btnScreen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' The window handle is passed to ScreenCapture.GrabWindow as an Int32. The True argument
        ' to SetDataObject keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        ' The confirmation appears only after SetDataObject returns. An exception from the capture
        ' or from the clipboard leaves this handler before the message.
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region

    Private Sub frmPolymer_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The check skips the call while sbcProgressBar is Nothing, so a resize that happens
        ' before it is assigned does nothing instead of failing.
        If sbcProgressBar IsNot Nothing Then
            sbcProgressBar.Resize()
        End If
    End Sub


End Class
