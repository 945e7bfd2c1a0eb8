' Runs a polymer-flood calculation from the form's inputs and shows the results. It copies the
' inputs into shared fields, hands them to the external routine through GoFortran, and reads the
' results back from POLYOUT.DAT. It stops early if no calculated points come back or the project
' life is too short. Economics are loaded from the same file before it is deleted. The profile
' grid and chart then use either the raw points or the points aggregated at the chosen report
' frequency.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO
Imports EORGUI.frmProgressBarX
Imports DevComponents.DotNetBar

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Variables"

    'Variables for FORTRAN code

#End Region

    ''' <summary>
    ''' Copies the form inputs into the calculation fields, runs the external calculation and reads
    ''' POLYOUT.DAT back. It then fills the profile and economics grids and charts. API gravity and
    ''' area are required, and so is VDP when a single-property layer option is selected. Any other
    ''' empty box keeps the value its field already holds.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim strFile As String
        Dim strMsg As String
        Dim msgStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim strTitle As String = "Please input a value"

        ' The first entry maps to 0 and every other entry maps to 10.
        If cboIOUT.SelectedIndex = 0 Then
            IOUT = 0
        Else
            IOUT = 10
        End If
        ' IOPT and IAROPT take the combo index directly, so the item order in these boxes must
        ' match the option codes the calculation expects.
        IOPT = cboIOPT.SelectedIndex
        IAROPT = cboIAROPT.SelectedIndex
        ' The first entry maps to 0 and any other entry maps to 2.
        If cboILIT.SelectedIndex = 0 Then
            ILIT = 0
        Else
            ILIT = 2
        End If
        IECON = cboIECON.SelectedIndex
        ' The Try also covers parsing, so a non-numeric entry raises an exception that the Catch
        ' handles like any other failure.
        Try
        ' Economics validation runs before any required-field check, so its messages appear first.
        If IECON = 1 Then Economics_Validation()

        If txtAPI.Text <> "" Then
            API = Double.Parse(txtAPI.Text, styles, curC)
        Else
            strMsg = "Please input a value for " & lblAPI.Text
            MsgBox(strMsg, msgStyle, strTitle)
            _Shared.ControlSetFocus(txtAPI)
            Exit Sub
        End If
        If txtBO.Text <> "" Then BO = Double.Parse(txtBO.Text, styles, curC)
        If txtBW.Text <> "" Then BW = Double.Parse(txtBW.Text, styles, curC)
        If txtVISO.Text <> "" Then VISO = Double.Parse(txtVISO.Text, styles, curC)
        If txtVISW.Text <> "" Then VISW = Double.Parse(txtVISW.Text, styles, curC)
        If txtTEMP.Text <> "" Then TEMP = Double.Parse(txtTEMP.Text, styles, curC)
        If txtGOR.Text <> "" Then GOR = Double.Parse(txtGOR.Text, styles, curC)
        If txtSSG.Text <> "" Then SGG = Double.Parse(txtSSG.Text, styles, curC)
        If txtPFORM.Text <> "" Then PFORM = Double.Parse(txtPFORM.Text, styles, curC)

        ' Index 0 gives LYROPT 1 and index 1 gives LYROPT 2. Layer-count index 2 gives NLDP 3. The
        ' single-layer values then come from element 1 of each layer array.
        If cboLayerCalc.SelectedIndex = 0 Or cboLayerCalc.SelectedIndex = 1 Then
            LYROPT = cboLayerCalc.SelectedIndex + 1
            NLDP = cboLayers.SelectedIndex + 1
            If txtVDP.Text = "" Then
                strMsg = "Please input a value for VDP"
                MsgBox(strMsg, msgStyle, strTitle)
                _Shared.ControlSetFocus(txtVDP)
                Exit Sub
            End If
            VDP = Double.Parse(txtVDP.Text, styles, curC)
            PHI = PHIL(1)
            PERM = PERML(1)
            PAY = PAYL(1)
            SWIT = SWIL(1)
        Else
            ' A VDP of -1 marks that layer-by-layer data is used, with NLAYER layers.
            VDP = -1
            NLAYER = cboLayers.SelectedIndex + 1
        End If

        If txtCONCP.Text <> "" Then CONCP = Double.Parse(txtCONCP.Text, styles, curC)
        If txtVISP.Text <> "" Then VISP = Double.Parse(txtVISP.Text, styles, curC)
        If txtRF.Text <> "" Then RF = Double.Parse(txtRF.Text, styles, curC)
        If txtDSPAF.Text <> "" Then DSPAF = Double.Parse(txtDSPAF.Text, styles, curC)
        If txtRRF.Text <> "" Then RRF = Double.Parse(txtRRF.Text, styles, curC)
        If txtVPMB.Text <> "" Then VPMB = Double.Parse(txtVPMB.Text, styles, curC)
        If txtVIMAX.Text <> "" Then VIMAX = Double.Parse(txtVIMAX.Text, styles, curC)
        If txtXKPL.Text <> "" Then XKPL = Double.Parse(txtXKPL.Text, styles, curC)
        If txtXNPL.Text <> "" Then XNPL = Double.Parse(txtXNPL.Text, styles, curC)
        If txtSWC.Text <> "" Then SWC = Double.Parse(txtSWC.Text, styles, curC)
        If txtSORW.Text <> "" Then SORW = Double.Parse(txtSORW.Text, styles, curC)
        If txtXKROE.Text <> "" Then XKROE = Double.Parse(txtXKROE.Text, styles, curC)
        If txtXKRWE.Text <> "" Then XKRWE = Double.Parse(txtXKRWE.Text, styles, curC)
        If txtXNO.Text <> "" Then XNO = Double.Parse(txtXNO.Text, styles, curC)
        If txtXNW.Text <> "" Then XNW = Double.Parse(txtXNW.Text, styles, curC)

        If txtArea.Text <> "" Then
            ' Index 0 stores the entry unchanged, index 1 divides it by acrestofeet2, and index 2
            ' scales it by metre2tofeet2 before dividing by acrestofeet2. Any other index leaves
            ' APAT at its previous value.
            If cboArea.SelectedIndex = 0 Then
                APAT = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then
                APAT = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
            ElseIf cboArea.SelectedIndex = 2 Then
                APAT = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2
            End If
        Else
            strMsg = "Please input a value for " & lblArea.Text
            MsgBox(strMsg, msgStyle, strTitle)
            _Shared.ControlSetFocus(txtArea)
            Exit Sub
        End If

        If txtDEPTH.Text <> "" Then DEPTH = Double.Parse(txtDEPTH.Text, styles, curC)
        If txtRW.Text <> "" Then RW = Double.Parse(txtRW.Text, styles, curC)
        If txtCP.Text <> "" Then CP = Double.Parse(txtCP.Text, styles, curC)
        If txtQRES.Text <> "" Then QRES = Double.Parse(txtQRES.Text, styles, curC)

            Me.Cursor = Cursors.WaitCursor
            ' The external routine reads the fields set above and writes POLYOUT.DAT, which
            ' ImportOutput then loads.
            GoFortran()
            ImportOutput(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT")
            ' Zero points means nothing usable was read, so the output file is removed and the run
            ' ends before any grid is touched.
            If NoCalcPoints = 0 Then
                MsgBox("Fortran routine exited without successfull calculation.  Please recheck all input (perhaps resetting to default inputs) and Recalculate", MsgBoxStyle.OkOnly)
                strFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT"
                If File.Exists(strFile) Then File.Delete(strFile)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            CalcFrequency = lstFrequency.SelectedIndex
            ' The last time value in years is converted to whole months, with the fraction
            ' dropped. For example, 2.55 years gives 30.6, which becomes 30 periods. 0.09 years
            ' gives 1.08, which becomes 1 period and is rejected.
            NumCalcPeriods = CInt(Fix(TimeYRS(NoCalcPoints - 1) * 12))
            If NumCalcPeriods <= 1 Then
                MsgBox("Calculated life of project is less than 1 year.  Exiting calculation", msgStyle, "Less than 1 year project life")
                strFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT"
                If File.Exists(strFile) Then File.Delete(strFile)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' Economics are read from the same output file, so this must happen before the file is
            ' deleted at the end.
            If IECON = 1 Then
                ImportOutput_Economics(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT")
                gridFill_gridEconomicResults()
                gridFill_gridEconomicSummary()
                cboEcoChart_SelectedIndexChanged(cboEcoChart, New EventArgs())
            End If
            ' Frequency index 3 fills the grid from every calculated point. The other frequencies
            ' first aggregate the points into ReportPoints through Calculate_Report.
            If CalcFrequency = 3 Then
                GridFill_gridProfiles(CalcFrequency, NoCalcPoints)
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY2("Oil")
            Else
                Calculate_Report(CalcFrequency)
                GridFill_gridProfiles2(CalcFrequency, ReportPoints)
                cboPredictionChart.SelectedIndex = 0
                chartPrediction_AddXY("Oil")
            End If
            Me.Cursor = Cursors.Default
            ' The output file is deleted after every completed run, so a later run cannot read
            ' stale results.
            strFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT"
            If File.Exists(strFile) Then File.Delete(strFile)
        Catch ex As Exception
            ' On any failure, including a parse error, the output file is removed and the cursor
            ' restored before the message is shown.
            strFile = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\POLYOUT.DAT"
            If File.Exists(strFile) Then File.Delete(strFile)
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub
End Class
