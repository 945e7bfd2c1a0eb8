' Collects every input of the steam-flood form into the calculation fields, runs the external
' solver and shows its results. The Calculate click handler reads the combo selections first, then
' the text boxes group by group, stopping with a message and focus on the first required box left
' blank, and filling other blanks with derived values or zero. Wellbore and surface inputs are
' read only when the well and surface counts allow them. After GoFortran it imports STEAMOUT.DAT
' from the common application data folder and fills the profile grid and prediction chart, by
' calculation points or by report points depending on the chosen frequency.
Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


#Region "Controls"

    ''' <summary>
    ''' Each field is assigned in place and nothing is reset beforehand, so a box that is skipped
    ''' keeps the value from the previous run. An early Exit Sub also leaves every field parsed
    ''' before it already changed.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        Dim MsgBoxText As String, MsgStyle As MsgBoxStyle, MsgBoxTitle As String

        ' All blank-input messages share this critical style and title; only the text, built from
        ' the control's label, varies.
        MsgStyle = MsgBoxStyle.Critical

        MsgBoxTitle = "Please input a value"


        ' The combo reads sit outside the Try, and a combo with no selection gives -1 here instead
        ' of an error.
        IDHT = cboIDHT.SelectedIndex

        IWRIS = cboIWRIS.SelectedIndex
        IWRIT = cboIWRIT.SelectedIndex
        ' The third choice of cboIWRIT (index 2) is stored as 4; indices 0 and 1 pass through
        ' unchanged.
        If IWRIT = 2 Then IWRIT = 4

        ISTAB = cboISTAB.SelectedIndex

        IHTX = cboIHTX.SelectedIndex

        IRES = cboIRES.SelectedIndex

        ' IPAT and IECON are forced to 0 on every run, whatever an earlier run left in them.
        IPAT = 0
        IECON = 0

        ' From here on, a parse failure or an error from any later call lands in the single Catch
        ' at the end of the method.
        Try
        If ISTAB = 2 Then
            ' The counts are typed into editable combos, so they are parsed as Double and then
            ' rounded by CInt, which rounds halves to even: 2.5 gives 2 and 3.5 gives 4.
            NVT = CInt(Double.Parse(cboNVT.Text, styles, curC))
            NST = CInt(Double.Parse(cboNST.Text, styles, curC))
            ' NVT and NST are assigned before these two grid calls, and the calls run only when
            ' ISTAB is 2.
            TabChange_gridViscosity()
            TabChange_gridSteam()
        End If


        'Concentration Layer


        If txtDepth.Text <> "" Then
            ' A non-blank entry is parsed with no check. Non-numeric text throws, and the Catch
            ' below shows its message.
            DEPTH = Double.Parse(txtDepth.Text, styles, curC)
        Else
            ' DEPTH is the first required value. The message names the box through its label text,
            ' and Exit Sub returns before GoFortran, so no solver run happens on incomplete input.
            MsgBoxText = "Please input a value for " & lblDepth.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtDepth)
            Exit Sub
        End If

        If txtTNET.Text <> "" Then
            TNET = Double.Parse(txtTNET.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblTNET.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtTNET)
            Exit Sub
        End If

        ' A blank PFORM is derived from DEPTH, so DEPTH must already be parsed above. For example,
        ' DEPTH 1000 gives 14.7 + 1000 * 0.433 / 2 = 231.2.
        If txtPFORM.Text <> "" Then
            PFORM = Double.Parse(txtPFORM.Text, styles, curC)
        Else
            PFORM = 14.7 + DEPTH * 0.433 / 2
        End If

        If txtTFORM.Text <> "" Then
            TFORM = Double.Parse(txtTFORM.Text, styles, curC)
        Else
            ' A blank TFORM is also derived from DEPTH: 1000 gives 70 + 1000 * 0.011 = 81.
            TFORM = 70 + DEPTH * 0.011
        End If

        If txtTGROSS.Text <> "" Then
            TGROSS = Double.Parse(txtTGROSS.Text, styles, curC)
        Else
            ' A blank TGROSS is 1.25 times TNET, so TNET 40 gives 50. This is why TNET is required
            ' before this point.
            TGROSS = TNET * 1.25
        End If

        If txtPERM.Text <> "" Then
            PERM = Double.Parse(txtPERM.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblPERM.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtPERM)
            Exit Sub
        End If

        If txtPOROS.Text <> "" Then
            POROS = Double.Parse(txtPOROS.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblPOROS.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtPOROS)
            Exit Sub
        End If

        ' From here most optional boxes fall back to 0 when blank. Only the required ones (PERM,
        ' POROS, area, EHTI, DIP, API) stop the run.
        If txtRHORK.Text <> "" Then
            RHORK = Double.Parse(txtRHORK.Text, styles, curC)
        Else
            RHORK = 0
        End If

        If txtHCAPR.Text <> "" Then
            HCAPR = Double.Parse(txtHCAPR.Text, styles, curC)
        Else
            HCAPR = 0
        End If

        If txtALPHA.Text <> "" Then
            ALPHA = Double.Parse(txtALPHA.Text, styles, curC)
        Else
            ALPHA = 0
        End If

        If txtArea.Text <> "" Then
            ' The unit combo decides how the typed area becomes ACRES. If no unit is selected
            ' (index -1), none of the branches runs and ACRES keeps its previous value.
            If cboArea.SelectedIndex = 0 Then
                ACRES = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then
                ' Index 1 divides the typed number by acrestofeet2.
                ACRES = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
            ElseIf cboArea.SelectedIndex = 2 Then
                ' Index 2 converts through square feet: it multiplies by metre2tofeet2, then
                ' divides by acrestofeet2.
                ACRES = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2
            End If
        Else
            MsgBoxText = "Please input a value for " & lblArea.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtArea)
            Exit Sub
        End If

        If txtPIINI.Text <> "" Then
            PIINI = Double.Parse(txtPIINI.Text, styles, curC)
        Else
            PIINI = 0
        End If

        If txtEHTI.Text <> "" Then
            EHTI = Double.Parse(txtEHTI.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblEHTI.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtEHTI)
            Exit Sub
        End If

        If txtFTAVG.Text <> "" Then
            FTAVG = Double.Parse(txtFTAVG.Text, styles, curC)
        Else
            FTAVG = 0
        End If

        If txtDIP.Text <> "" Then
            DIP = Double.Parse(txtDIP.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblDIP.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtDIP)
            Exit Sub
        End If

        ' SOR and SWR are filled only at indices 1, 3 and 4; index 2 and any others are not
        ' touched by this handler.
        If txtSOR1.Text <> "" Then
            SOR(1) = Double.Parse(txtSOR1.Text, styles, curC)
        Else
            SOR(1) = 0
        End If

        If txtSOR3.Text <> "" Then
            SOR(3) = Double.Parse(txtSOR3.Text, styles, curC)
        Else
            SOR(3) = 0
        End If

        If txtSOR4.Text <> "" Then
            SOR(4) = Double.Parse(txtSOR4.Text, styles, curC)
        Else
            SOR(4) = 0
        End If

        If txtSWR1.Text <> "" Then
            SWR(1) = Double.Parse(txtSWR1.Text, styles, curC)
        Else
            SWR(1) = 0
        End If

        If txtSWR3.Text <> "" Then
            SWR(3) = Double.Parse(txtSWR3.Text, styles, curC)
        Else
            SWR(3) = 0
        End If

        If txtSWR4.Text <> "" Then
            SWR(4) = Double.Parse(txtSWR4.Text, styles, curC)
        Else
            SWR(4) = 0
        End If

        If txtSGI.Text <> "" Then
            SGI = Double.Parse(txtSGI.Text, styles, curC)
        Else
            SGI = 0
        End If

        If txtSWI.Text <> "" Then
            SWI = Double.Parse(txtSWI.Text, styles, curC)
        Else
            SWI = 0
        End If

        If txtSOI.Text <> "" Then
            SOI = Double.Parse(txtSOI.Text, styles, curC)
        Else
            SOI = 0
        End If

        If txtSST.Text <> "" Then
            SST = Double.Parse(txtSST.Text, styles, curC)
        Else
            SST = 0
        End If

        If txtRS.Text <> "" Then
            RS = Double.Parse(txtRS.Text, styles, curC)
        Else
            RS = 0
        End If

        If txtAPI.Text <> "" Then
            API = Double.Parse(txtAPI.Text, styles, curC)
        Else
            MsgBoxText = "Please input a value for " & lblAPI.Text
            MsgBox(MsgBoxText, MsgStyle, MsgBoxTitle)
            ControlSetFocus(txtAPI)
            Exit Sub
        End If

        If txtSGW.Text <> "" Then
            SGW = Double.Parse(txtSGW.Text, styles, curC)
        Else
            SGW = 0
        End If

        If txtSGG.Text <> "" Then
            SGG = Double.Parse(txtSGG.Text, styles, curC)
        Else
            SGG = 0
        End If

        If txtRHO1.Text <> "" Then
            RHO1 = Double.Parse(txtRHO1.Text, styles, curC)
        Else
            RHO1 = 0
        End If

        If txtRHO4.Text <> "" Then
            RHO4 = Double.Parse(txtRHO4.Text, styles, curC)
        Else
            RHO4 = 0
        End If

        If txtHCAPO.Text <> "" Then
            HCAPO = Double.Parse(txtHCAPO.Text, styles, curC)
        Else
            HCAPO = 0
        End If

        If txtHCAPW.Text <> "" Then
            HCAPW = Double.Parse(txtHCAPW.Text, styles, curC)
        Else
            HCAPW = 0
        End If

        If txtVIS1.Text <> "" Then
            VIS1 = Double.Parse(txtVIS1.Text, styles, curC)
        Else
            VIS1 = 0
        End If

        If txtVISA.Text <> "" Then
            VISA = Double.Parse(txtVISA.Text, styles, curC)
        Else
            VISA = 0
        End If

        If txtKRWROI.Text <> "" Then
            KRWROI = Double.Parse(txtKRWROI.Text, styles, curC)
        Else
            KRWROI = 0
        End If

        If txtKRWROT.Text <> "" Then
            KRWROT = Double.Parse(txtKRWROT.Text, styles, curC)
        Else
            KRWROT = 0
        End If

        If txtKROCWI.Text <> "" Then
            KROCWI = Double.Parse(txtKROCWI.Text, styles, curC)
        Else
            KROCWI = 0
        End If

        If txtKROCWT.Text <> "" Then
            KROCWT = Double.Parse(txtKROCWT.Text, styles, curC)
        Else
            KROCWT = 0
        End If

        If txtKRGROI.Text <> "" Then
            KRGROI = Double.Parse(txtKRGROI.Text, styles, curC)
        Else
            KRGROI = 0
        End If

        If txtKRGROT.Text <> "" Then
            KRGROT = Double.Parse(txtKRGROT.Text, styles, curC)
        Else
            KRGROT = 0
        End If

        If txtNWI.Text <> "" Then
            NWI = Double.Parse(txtNWI.Text, styles, curC)
        Else
            NWI = 0
        End If

        If txtNWP.Text <> "" Then
            NWP = Double.Parse(txtNWP.Text, styles, curC)
        Else
            NWP = 0
        End If

        If txtNOW.Text <> "" Then
            NOW = Double.Parse(txtNOW.Text, styles, curC)
        Else
            NOW = 0
        End If

        If txtNOG.Text <> "" Then
            NOG = Double.Parse(txtNOG.Text, styles, curC)
        Else
            NOG = 0
        End If

        If txtNG.Text <> "" Then
            NG = Double.Parse(txtNG.Text, styles, curC)
        Else
            NG = 0
        End If


        'Well Layer

        NWELL = Double.Parse(cboNWELL.Text, styles, curC)

        ' NWELL and NSURF are parsed without a blank check, so an empty or non-numeric combo text
        ' throws and is reported by the Catch.
        IUTYP = cboIUTYP.SelectedIndex

        NSURF = Double.Parse(cboNSURF.Text, styles, curC)

        ITYPE = cboITYPE.SelectedIndex

        IPSUR = cboIPSUR.SelectedIndex

        ' The wellbore and surface grids are read only when their counts are positive, and always
        ' before the scalar inputs of those sections.
        If NWELL > 0 Then
            TabChange_gridWellbore()
        End If

        If NSURF > 0 Then
            TabChange_gridSurface()
        End If


        'Wellbore/Reservoir System

        If NWELL > 0 Then

            ' The wellbore/reservoir values are read only when NWELL is above 0. With NWELL 0 this
            ' whole block is skipped, and the fields keep their old values instead of being
            ' zeroed.
            If txtAKCEM.Text <> "" Then
                AKCEM = Double.Parse(txtAKCEM.Text, styles, curC)
            Else
                AKCEM = 0
            End If

            If txtAKE.Text <> "" Then
                AKE = Double.Parse(txtAKE.Text, styles, curC)
            Else
                AKE = 0
            End If

            If txtAKHA.Text <> "" Then
                AKHA = Double.Parse(txtAKHA.Text, styles, curC)
            Else
                AKHA = 0
            End If

            If txtAKINS.Text <> "" Then
                AKINS = Double.Parse(txtAKINS.Text, styles, curC)
            Else
                AKINS = 0
            End If

            If txtXCOEF.Text <> "" Then
                XCOEF = Double.Parse(txtXCOEF.Text, styles, curC)
            Else
                XCOEF = 0
            End If

            If txtEPSTO.Text <> "" Then
                EPSTO = Double.Parse(txtEPSTO.Text, styles, curC)
            Else
                EPSTO = 0
            End If

            If txtEPSCI.Text <> "" Then
                EPSCI = Double.Parse(txtEPSCI.Text, styles, curC)
            Else
                EPSCI = 0
            End If

            If txtUTOL.Text <> "" Then
                UTOL = Double.Parse(txtUTOL.Text, styles, curC)
            Else
                UTOL = 0
            End If

            If txtRH.Text <> "" Then
                RH = Double.Parse(txtRH.Text, styles, curC)
            Else
                RH = 0
            End If

            If txtRCI.Text <> "" Then
                RCI = Double.Parse(txtRCI.Text, styles, curC)
            Else
                RCI = 0
            End If

            If txtRCO.Text <> "" Then
                RCO = Double.Parse(txtRCO.Text, styles, curC)
            Else
                RCO = 0
            End If

            If txtRTI.Text <> "" Then
                RTI = Double.Parse(txtRTI.Text, styles, curC)
            Else
                RTI = 0
            End If

            If txtRTO.Text <> "" Then
                RTO = Double.Parse(txtRTO.Text, styles, curC)
            Else
                RTO = 0
            End If

            If txtRINS.Text <> "" Then
                RINS = Double.Parse(txtRINS.Text, styles, curC)
            Else
                RINS = 0
            End If

            If txtEPSR.Text <> "" Then
                EPSR = Double.Parse(txtEPSR.Text, styles, curC)
            Else
                EPSR = 0
            End If

            If txtRHOAN.Text <> "" Then
                RHOAN = Double.Parse(txtRHOAN.Text, styles, curC)
            Else
                RHOAN = 0
            End If

            If txtUMUAN.Text <> "" Then
                UMUAN = Double.Parse(txtUMUAN.Text, styles, curC)
            Else
                UMUAN = 0
            End If

            If txtCAN.Text <> "" Then
                CAN = Double.Parse(txtCAN.Text, styles, curC)
            Else
                CAN = 0
            End If

            If txtTEANN.Text <> "" Then
                TEANN = Double.Parse(txtTEANN.Text, styles, curC)
            Else
                TEANN = 0
            End If

            If txtGGRAD.Text <> "" Then
                GGRAD = Double.Parse(txtGGRAD.Text, styles, curC)
            Else
                GGRAD = 0
            End If

        End If


        'Surface Facilities

        If NWELL > 0 And NSURF > 0 Then

            ' Surface values need both a well and a surface count above 0. With NWELL 2 and NSURF
            ' 0, the wellbore block runs but this one is skipped.
            If txtRSURI.Text <> "" Then
                RSURI = Double.Parse(txtRSURI.Text, styles, curC)
            Else
                RSURI = 0
            End If

            If txtEPSC.Text <> "" Then
                EPSC = Double.Parse(txtEPSC.Text, styles, curC)
            Else
                EPSC = 0
            End If

            If txtUSURF.Text <> "" Then
                USURF = Double.Parse(txtUSURF.Text, styles, curC)
            Else
                USURF = 0
            End If

            If txtTGRG1.Text <> "" Then
                TGRG(1) = Double.Parse(txtTGRG1.Text, styles, curC)
            Else
                TGRG(1) = 0
            End If

            If txtBEAND.Text <> "" Then
                BEAND = Double.Parse(txtBEAND.Text, styles, curC)
            Else
                BEAND = 0
            End If

            ' DELPC follows the combo: index 0 gives 0, and index 1 parses txtDELPC with no blank
            ' check, so an empty box throws.
            If cboDELPC.SelectedIndex = 0 Then
                DELPC = 0
            ElseIf cboDELPC.SelectedIndex = 1 Then
                DELPC = Double.Parse(txtDELPC.Text, styles, curC)
            Else
                ' Any other selection, including no selection (-1), stores -1.
                DELPC = -1
            End If

        End If


        'Numerical Input Data Layer

        If txtHTPR.Text <> "" Then
            ' The numerical-control inputs are read whatever the well settings are, and each blank
            ' one becomes 0.
            HTPR = Double.Parse(txtHTPR.Text, styles, curC)
        Else
            HTPR = 0
        End If

        If txtE11.Text <> "" Then
            E11 = Double.Parse(txtE11.Text, styles, curC)
        Else
            E11 = 0
        End If

        If txtTIMAX.Text <> "" Then
            TIMAX = Double.Parse(txtTIMAX.Text, styles, curC)
        Else
            TIMAX = 0
        End If

        If txtECO.Text <> "" Then
            ECO = Double.Parse(txtECO.Text, styles, curC)
        Else
            ECO = 0
        End If

        If txtOVERI.Text <> "" Then
            OVERI = Double.Parse(txtOVERI.Text, styles, curC)
        Else
            OVERI = 0
        End If

        ' NTS is parsed as Double like the rest, so a fractional entry is accepted here.
        If txtNTS.Text <> "" Then
            NTS = Double.Parse(txtNTS.Text, styles, curC)
        Else
            NTS = 0
        End If

        If txtTIMINC.Text <> "" Then
            TIMINC = Double.Parse(txtTIMINC.Text, styles, curC)
        Else
            TIMINC = 0
        End If

        If txtWI.Text <> "" Then
            WI = Double.Parse(txtWI.Text, styles, curC)
        Else
            WI = 0
        End If

        If txtPGENS.Text <> "" Then
            PGENS = Double.Parse(txtPGENS.Text, styles, curC)
        Else
            PGENS = 0
        End If

        If txtXQUAL.Text <> "" Then
            XQUAL = Double.Parse(txtXQUAL.Text, styles, curC)
        Else
            XQUAL = 0
        End If


        'Run FORTRAN and Save Data

            GoFortran()
            ' The output file is read only after GoFortran returns, and only from a fixed path
            ' under the common application data folder. If the file cannot be read, the exception
            ' goes to the Catch and the grid and chart are left as they were.
            ImportOutput(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\STEAMOUT.DAT")
            ' The frequency choice is read here, after the solver run, so the list selection at
            ' this moment decides how the new results are shown.
            CalcFrequency = lstFrequency.SelectedIndex

            ' Index 3 fills the grid from the calculation points (NoCalcPoints) and draws with
            ' chartPrediction_AddXY2. Every other index, including -1, goes through the report
            ' path.
            If CalcFrequency = 3 Then
                GridFill_gridProfiles(CalcFrequency, NoCalcPoints)
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY2("Oil")
            Else
                ' Calculate_Report runs before GridFill_gridProfiles2, which then receives
                ' ReportPoints.
                Calculate_Report(CalcFrequency)
                GridFill_gridProfiles2(CalcFrequency, ReportPoints)
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY("Oil")
            End If

            ' The cursor is reset to the default only when the whole sequence finishes.
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Let the user know what went wrong.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try

    End Sub


#End Region


End Class
