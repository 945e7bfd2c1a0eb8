' Collects reservoir, fluid, rock and layer inputs from the form into shared fields, fills blank
' boxes with fixed defaults or values derived from earlier inputs, and hands them to an external
' calculation program through text files. btnCalculate_Click reads the boxes, then calls
' GoFortran. GoFortran writes IDPMIN.DAT, deletes any old IDPMOUT.DAT, runs IDPM.EXE hidden, waits
' for it to finish and copies the raw output into txtboxResults. The click handler then passes
' that same output file to ImportOutput. The selected frequency decides whether results go to
' gridProfiles and the velocity chart, or through Calculate_Report to gridProfiles2. Every file
' and the working directory sit in one folder under the common application data path.
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting

Partial Friend Class frmInfill
    Inherits Form
    Implements DocumentInterface

    ''' <summary>
    ''' Inputs are read in a fixed order because later defaults depend on earlier ones. A blank
    ''' required field shows a message, focuses the box and exits before any file is written.
    ''' Double.Parse on non-numeric text throws into the Catch below, which shows its message.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click

        Dim SCREEN As String
        Dim ERRTYP As MsgBoxStyle = MsgBoxStyle.Critical
        ' HLP is passed as the MsgBox title, so every missing-field prompt below shares this
        ' caption and the Critical icon.
        Dim HLP As String = "Please input a value"

        ' IECONR and IANALP have no controls on the form. GoFortran writes them as the fourth and
        ' second fields of the second line of IDPMIN.DAT.
        IECONR = 0
        IANALP = 1          'SET 1 FOR NON-INFILL CALC

        'IARRP*
        IARRP = cboIARRP.SelectedIndex

        'ISTRMP*
        ISTRMP = cboISTRMP.SelectedIndex

        ' The combo reads above cannot raise a parse error, so only the text parsing and the run
        ' itself sit inside the Try.
        Try
        'NUMTUB*
        If txtVANIS.Text <> "" Then
            ' Boxes are parsed with styles and curC, but GoFortran writes every number with invC,
            ' so the file's number format does not follow the form's parsing culture.
            VANIS = Double.Parse(txtVANIS.Text, styles, curC)
        Else
            ' VANIS must be set before NUMTUB because a blank NUMTUB is picked from it.
            VANIS = 1   'needed to calculate NUMTUB
        End If
        If txtNUMTUB.Text <> "" Then
            NUMTUB = Double.Parse(txtNUMTUB.Text, styles, curC)
        Else
            ' Each bound is inclusive. For example, VANIS 2 gives 12, VANIS 3 gives 10, VANIS 5
            ' gives 8 and VANIS 20 gives 6.
            If VANIS <= 2 Then
                NUMTUB = 12
            ElseIf VANIS <= 4 Then
                NUMTUB = 10
            ElseIf VANIS <= 10 Then
                NUMTUB = 8
            Else
                NUMTUB = 6
            End If
        End If

        'IGOIN*
        IGOIN = cboIGOIN.SelectedIndex

        'ILAYER*
        ILAYER = cboLayers.SelectedIndex + 1

        'NX*
        If txtNX.Text <> "" Then
            NX = Double.Parse(txtNX.Text, styles, curC)
        Else
            NX = 15
        End If

        'VKZKH*
        If txtVKZKH.Text <> "" Then
            VKZKH = Double.Parse(txtVKZKH.Text, styles, curC)
        Else
            VKZKH = 0
        End If

        'IPAT9V*
        IPAT9V = cboIPAT9V.SelectedIndex

        'Area*
        If txtArea.Text <> "" Then
            ' VAREA is kept in acres. Index 1 divides square feet by acrestofeet2, and index 2
            ' first turns square metres into square feet. Any other index assigns nothing, so
            ' VAREA keeps its earlier value.
            If cboArea.SelectedIndex = 0 Then
                VAREA = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then
                VAREA = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2  'Convert ft2 to acres
            ElseIf cboArea.SelectedIndex = 2 Then
                VAREA = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2  'Convert m2 to acres
            End If
        Else
            SCREEN = "Please input a value for " & lblArea.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtArea)
            Exit Sub
        End If

        'VDW100*
        If txtVDW100.Text <> "" Then
            VDW100 = Double.Parse(txtVDW100.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblVDW100.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtVDW100)
            Exit Sub
        End If

        'VDBWLS*
        If txtVDBWLS.Text <> "" Then
            VDBWLS = Double.Parse(txtVDBWLS.Text, styles, curC)
        Else
            ' The default depends on VAREA, so the area block must stay above this one. For
            ' example, VAREA 40 gives Sqrt(871200), about 933.4.
            VDBWLS = Math.Sqrt(21780 * VAREA) 'Derived value
        End If

        'VCONEC*
        If txtVCONEC.Text <> "" Then
            VCONEC = Double.Parse(txtVCONEC.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblVCONEC.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtVCONEC)
            Exit Sub
        End If

        'VRATE*
        If txtVRATE.Text <> "" Then
            VRATE = Double.Parse(txtVRATE.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblVRATE.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtVRATE)
            Exit Sub
        End If

        'VRATE1*
        If txtVRATE1.Text <> "" Then
            VRATE1 = Double.Parse(txtVRATE1.Text, styles, curC)
        Else
            ' The default needs VRATE to be read first. For example, VRATE 500 gives VRATE1 1000.
            VRATE1 = 2 * VRATE
        End If

        'VCUT*
        If txtVCUT.Text <> "" Then
            VCUT = Double.Parse(txtVCUT.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblVCUT.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtVCUT)
            Exit Sub
        End If

        'CUTMAX*
        If txtCUTMAX.Text <> "" Then
            CUTMAX = Double.Parse(txtCUTMAX.Text, styles, curC)
        Else
            ' A blank maximum cut falls back to the entered VCUT, so the two limits are equal.
            CUTMAX = VCUT
        End If

        'DTMAX*
        If txtDTMAX.Text <> "" Then DTMAX = Double.Parse(txtDTMAX.Text, styles, curC)

        'VTOP*
        If txtVTOP.Text <> "" Then
            ' The DTMAX line just above has no Else, so a blank box leaves DTMAX at whatever value
            ' it already held, and that value is written to the file.
            VTOP = Double.Parse(txtVTOP.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblVTOP.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtVTOP)
            Exit Sub
        End If

        'VCROC*
        If txtVCROC.Text <> "" Then
            VCROC = Double.Parse(txtVCROC.Text, styles, curC)
        Else
            VCROC = 0.000003
        End If

        'VRESP*
        If txtVRESP.Text <> "" Then
            VRESP = Double.Parse(txtVRESP.Text, styles, curC)
        Else
            ' For example, VTOP 5000 gives 15 + 2165 = 2180. The value is written back to the box,
            ' so a later click parses it instead of recomputing it. After changing VTOP, clear
            ' this box to get a new default.
            VRESP = 15 + VTOP * 0.433
            txtVRESP.Text = Format(VRESP, "0.00")
        End If

        'VTEMP*
        If txtVTEMP.Text <> "" Then
            VTEMP = Double.Parse(txtVTEMP.Text, styles, curC)
        Else
            ' For example, VTOP 5000 gives 60 + 85 = 145. Like VRESP, it is written back to the
            ' box and then stays fixed.
            VTEMP = 60 + VTOP * 0.017
            txtVTEMP.Text = Format(VTEMP, "0.00")
        End If

        'VREFP* 
        If txtVREFP.Text <> "" Then
            VREFP = Double.Parse(txtVREFP.Text, styles, curC)
        Else
            ' Defaults to the reservoir pressure, so VRESP must already be set here.
            VREFP = VRESP
        End If

        'DENWST*
        If txtDENWST.Text <> "" Then
            DENWST = Double.Parse(txtDENWST.Text, styles, curC)
        Else
            DENWST = 62.4
        End If

        'BWI*
        If txtBWI.Text <> "" Then
            BWI = Double.Parse(txtBWI.Text, styles, curC)
        Else
            ' For example, VTEMP 145 and VRESP 2180 give 1 + 0.0102 + 0.007225 − 0.00726, about
            ' 1.0102. This value is not written back to the box.
            BWI = 1 + 0.00012 * (VTEMP - 60) + 0.000001 * (VTEMP - 60) ^ 2 - 0.00000333 * VRESP
        End If

        'VCMPWTR*
        If txtCMPWTR.Text <> "" Then
            CMPWTR = Double.Parse(txtCMPWTR.Text, styles, curC)
        Else
            CMPWTR = 0.000003
        End If

        'VISWTR*
        If txtVISWTR.Text <> "" Then
            VISWTR = Double.Parse(txtVISWTR.Text, styles, curC)
        Else
            ' For example, VTEMP 145 gives −1.439 × 2.1614 + 3.74486, about 0.635.
            VISWTR = -1.439 * Math.Log10(VTEMP) + 3.74486
        End If

        'ApiV*
        If txtAPI.Text <> "" Then
            APIV = Double.Parse(txtAPI.Text, styles, curC)
        Else
            SCREEN = "Please input a value for " & lblAPI.Text
            MsgBox(SCREEN, ERRTYP, HLP)
            ControlSetFocus(txtAPI)
            Exit Sub
        End If

        'SGGV*
        If txtSGGV.Text <> "" Then
            SGGV = Double.Parse(txtSGGV.Text, styles, curC)
        Else
            ' Math.Log(x)/Math.Log(10) is a base-10 log. The constant is below 1, so its log is
            ' negative and the correction lowers SGGV below 0.8 for positive APIV and VTEMP.
            SGGV = 0.8 * (1 + 0.00005912 * APIV * VTEMP * Math.Log(0.5640802092414996) / Math.Log(10))
        End If

        'CmpOil*
        If txtCMPOIL.Text <> "" Then
            CMPOIL = Double.Parse(txtCMPOIL.Text, styles, curC)
        Else
            CMPOIL = 0.000003
        End If

        'GORV*
        If txtGORV.Text <> "" Then
            GORV = Double.Parse(txtGORV.Text, styles, curC)
        Else
            Dim C1, C2, C3, BOIRD As Double
            ' BOIRD scales the same correction by SGGV, so SGGV and APIV must both be set first.
            ' An APIV of exactly 30 uses the second set of coefficients.
            BOIRD = SGGV * (1 + 0.00005912 * APIV * VTEMP * Math.Log(0.5640802092414996) / Math.Log(10))
            If APIV > 30 Then
                C1 = 0.0178
                C2 = 1.187
                C3 = 23.931
            Else
                C1 = 0.0362
                C2 = 1.0937
                C3 = 25.724
            End If
            ' The exponent divides by temperature plus 460. The result is shown with two decimals,
            ' and BOI and VISOIL below read this GORV.
            GORV = C1 * BOIRD * VRESP ^ C2 * Math.Exp(C3 * APIV / (VTEMP + 460))
            txtGORV.Text = Format(GORV, "0.00")
        End If

        'BOI*
        If txtBOI.Text <> "" Then
            BOI = Double.Parse(txtBOI.Text, styles, curC)
        Else
            ' The BOI default needs GORV, whether typed or computed just above. It recomputes
            ' BOIRD and picks its coefficients with the same APIV > 30 test.
            Dim C1, C2, C3, BOIRD As Double
            BOIRD = SGGV * (1 + 0.00005912 * APIV * VTEMP * Math.Log(0.5640802092414996) / Math.Log(10))
            If APIV > 30 Then
                C1 = 0.000467
                C2 = 0.000011
                C3 = 0.000000001337
            Else
                C1 = 0.0004677
                C2 = 0.00001751
                C3 = -0.00000001811
            End If
            BOI = 1 + C1 * GORV + C2 * (VTEMP - 60) * (APIV / BOIRD) _
            + C3 * GORV * (VTEMP - 60) * (APIV / BOIRD)
            txtBOI.Text = Format(BOI, "0.0000")
        End If

        'ViSOIL*
        If txtVISOIL.Text <> "" Then
            VISOIL = Double.Parse(txtVISOIL.Text, styles, curC)
        Else
            Dim VISDU As Double
            ' VISDU depends only on APIV and VTEMP. VISOIL then corrects it by GORV, and a larger
            ' GORV lowers both the factor and the exponent.
            VISDU = 10 ^ (10 ^ (3.0324 - 0.02023 * APIV) / VTEMP ^ 1.163) - 1
            VISOIL = 10.715 / (GORV + 100) ^ 0.515 * VISDU ^ (5.44 / (GORV + 150) ^ 0.338)
            txtVISOIL.Text = Format(VISOIL, "0.0000")
        End If

        'VNO*
        If txtVXNO.Text <> "" Then
            VXNO = Double.Parse(txtVXNO.Text, styles, curC)
        Else
            ' VXNO, VXNW, VXKROE, VXKRWE, VSWC and VSORW each fall back to a fixed constant and
            ' are not written back to their boxes.
            VXNO = 2
        End If

        'VNW*
        If txtVXNW.Text <> "" Then
            VXNW = Double.Parse(txtVXNW.Text, styles, curC)
        Else
            VXNW = 2
        End If

        'VKROE*
        If txtXKROE.Text <> "" Then
            VXKROE = Double.Parse(txtXKROE.Text, styles, curC)
        Else
            VXKROE = 0.8
        End If

        'VKRWE*
        If txtXKRWE.Text <> "" Then
            VXKRWE = Double.Parse(txtXKRWE.Text, styles, curC)
        Else
            VXKRWE = 0.2
        End If

        'VSWC*
        If txtVSWC.Text <> "" Then
            VSWC = Double.Parse(txtVSWC.Text, styles, curC)
        Else
            VSWC = 0.2
        End If

        'VSORW*
        If txtVSORW.Text <> "" Then
            VSORW = Double.Parse(txtVSORW.Text, styles, curC)
        Else
            VSORW = 0.25
        End If

        'SOI*
        If txtSOI.Text <> "" Then
            SOI = Double.Parse(txtSOI.Text, styles, curC)
        Else
            ' A blank SOI box sends 0 to the program.
            SOI = 0
        End If

        ' Choices 0 and 1 use a single property set with a variation coefficient. IDYST becomes 1
        ' or 2, and only the first entry of each layer array is sent.
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            IDYST = cboLayerCalc.SelectedIndex + 1
            ILAYER = cboLayers.SelectedIndex + 1           'Just set layer
            ' TryParse is used here, so bad text gives the prompt rather than an exception
            ' reaching the Catch.
            If Not Double.TryParse(txtDYKST.Text, styles, curC, DYKST) Then
                SCREEN = "Please input a value for the variation coefficient"
                MsgBox(SCREEN, ERRTYP, HLP)
                ControlSetFocus(txtDYKST)
                Exit Sub
            End If
            VPHIL = VPHI(1)                         'Always set VPHIL
            VKXL = VKX(1)                           'Always set VKXL
            VHL = VH1(1)                            'Always set VHL
        Else
            ' −1 marks layer-by-layer input: GoFortran compares DYKST with −1 to write every
            ' layer. A typed coefficient of −1 in the branch above would take the same path.
            DYKST = -1
            ILAYER = cboLayers.SelectedIndex + 1    'Still use the layer number list
        End If

            ' The wait cursor covers GoFortran, which blocks the UI thread until the external
            ' program exits.
            Me.Cursor = Cursors.WaitCursor

            '*************************************
            ' CALL FORTRAN PROGRAM LOGIC
            '-----------------------------------
            'GoFortran sets up I.O. files and runs program.
            GoFortran()

            '--------------------------------------------------------------
            ' READ RESULTS
            '--------------------------------------------------------------
            ImportOutput(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\IDPMOUT.DAT")

            ' Index 3 selects the velocity output. Every other index goes through Calculate_Report
            ' with ReportPoints.
            CalcFrequency = lstFrequency.SelectedIndex

            If CalcFrequency = 3 Then ' frequency - Velocity
                ' The chart selector is reset to 0 before plotting so the chart matches the
                ' "Noninfill Oil" series drawn next.
                GridFill_gridProfiles(CalcFrequency, NoCalcPoints)                  'Fill grid with Final Results
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY2("Noninfill Oil")                             'Fill chart with selected item 
            Else
                Calculate_Report(CalcFrequency)             'For calculated items in gridProfiles2
                GridFill_gridProfiles2(CalcFrequency, ReportPoints)
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY("Noninfill Oil")
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' This reset is needed because an exception skips the cursor reset at the end of the
            ' Try.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try


    End Sub

    ''' <summary>
    ''' Call this only after every field it writes has been set, because it reads the shared fields
    ''' directly. Any I/O or process error propagates to the caller's Catch.
    ''' </summary>
    Public Sub GoFortran()
        '------------------------------------------------------------------------------
        'GoFortran:  Writes input file, calls fortran program, returns results
        '------------------------------------------------------------------------------

        'Write the input file with parameters
        TITLE = txtTitle.Text

        ' This StreamWriter constructor creates or overwrites the file. A missing folder throws,
        ' which leaves the earlier IDPMOUT.DAT untouched.
        Dim appLogFile As System.IO.StreamWriter = New System.IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\IDPMIN.DAT")
        appLogFile.WriteLine(TITLE)
        ' Fields on a line are separated by a comma and a space. The program reads them by
        ' position, so the order of each line must not change.
        appLogFile.WriteLine(IARRP & ", " & _
                             IANALP & ", " & _
                             ISTRMP & ", " & _
                             IECONR & ", " & _
                             NUMTUB.ToString(invC) & ", " & _
                             DYKST.ToString(invC))
        appLogFile.WriteLine(IGOIN.ToString(invC) & ", " & _
                             ILAYER.ToString(invC) & ", " & _
                             NX.ToString(invC) & ", " & _
                             VANIS.ToString(invC) & ", " & _
                             VKZKH.ToString(invC) & ", " & _
                             IPAT9V.ToString(invC))
        appLogFile.WriteLine(VAREA.ToString(invC) & ", " & _
                             VDW100.ToString(invC) & ", " & _
                             VDBWLS.ToString(invC) & ", " & _
                             VCONEC.ToString(invC) & ", " & _
                             VRATE.ToString(invC) & ", " & _
                             VRATE1.ToString(invC) & ", " & _
                             VCUT.ToString(invC) & ", " & _
                             CUTMAX.ToString(invC) & ", " & _
                             DTMAX.ToString(invC))
        appLogFile.WriteLine(VCROC.ToString(invC) & ", " & _
                             VREFP.ToString(invC) & ", " & _
                             VRESP.ToString(invC) & ", " & _
                             (-VTOP).ToString(invC) & ", " & _
                             VTEMP.ToString(invC))
        appLogFile.WriteLine(DENWST.ToString(invC) & ", " & _
                             BWI.ToString(invC) & ", " & _
                             CMPWTR.ToString(invC) & ", " & _
                             VISWTR.ToString(invC) & ", " & _
                             SGGV.ToString(invC))
        appLogFile.WriteLine(APIV.ToString(invC) & ", " & _
                             BOI.ToString(invC) & ", " & _
                             CMPOIL.ToString(invC) & ", " & _
                             VISOIL.ToString(invC) & ", " & _
                             GORV.ToString(invC))
        appLogFile.WriteLine(VXNO.ToString(invC) & ", " & _
                             VXNW.ToString(invC) & ", " & _
                             VXKROE.ToString(invC) & ", " & _
                             VXKRWE.ToString(invC) & ", " & _
                             VSWC.ToString(invC) & ", " & _
                             VSORW.ToString(invC) & ", " & _
                             SOI.ToString(invC))
        ' In single-set mode, one IDYST line is followed by one property line. Otherwise each
        ' layer gets its own line.
        If DYKST <> -1 Then
            appLogFile.WriteLine(IDYST.ToString(invC))
            appLogFile.WriteLine(VPHIL.ToString(invC) & ", " & _
                                 VKXL.ToString(invC) & ", " & _
                                 VHL.ToString(invC))
        Else
            ' The loop reads entries 1 to ILAYER, so VPHI, VKX and VH1 must hold at least ILAYER
            ' entries from index 1, and index 0 is not used.
            For ii As Integer = 1 To ILAYER
                appLogFile.WriteLine(VPHI(ii).ToString(invC) & ", " & _
                             VKX(ii).ToString(invC) & ", " & _
                             VH1(ii).ToString(invC))
            Next
        End If

        ' END closes the input. Flush and Close must come before the process starts so the program
        ' sees the complete file.
        appLogFile.WriteLine("END")
        appLogFile.Flush()
        appLogFile.Close()

        '----------------------------------
        'Start the program
        Dim exeName As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\IDPMOUT.DAT"
        ' exeName holds the output path here. Deleting the old output means a run that writes
        ' nothing makes the read below throw instead of showing stale results.
        If System.IO.File.Exists(exeName) Then System.IO.File.Delete(exeName)

        Dim objProcess As New System.Diagnostics.Process()
        objProcess.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui"
        objProcess.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\IDPM.EXE"
        objProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        objProcess.Start()
        ' WaitForExit has no timeout and the exit code is never checked. Success is judged only by
        ' the output file existing.
        objProcess.WaitForExit()
        objProcess.Close()

        '-------------------------------------------
        'Show results in output textbox
        txtboxResults.Text = ""

        ' The whole output goes into the text box as is. ImportOutput reads the same file again
        ' for the grids and charts.
        Dim srFile As StreamReader = New StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\IDPMOUT.DAT")
        txtboxResults.Text = srFile.ReadToEnd()
        srFile.Close()
    End Sub

End Class
