' Reads reservoir and run inputs from the form, fills defaults for the optional ones, and runs an
' external calculation whose results are shown in the form's grids and charts. btnCalculate_Click
' parses every box into form-level fields, so GoFortran, which reads those fields, must run after
' that step. GoFortran writes the fields to INSITUIN.DAT in a fixed line order and runs INSITU.EXE
' in the shared application data folder. It waits for the program to exit and then shows the raw
' INSITUOUT.DAT text. The click handler then imports the same output file into grids and charts,
' with economics data only when economics is enabled.
Imports System.Math
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " Windows Form Designer generated code "
#End Region

    'Interface Items

    'Control Statements

    'Reservoir Properties

    'Calculation Parameters

    '-- New Parameters (6) --23


    ' --- Prediction Data ---


    Private Sub btnCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCalculate.Click
        ' Caption used by every missing-value message box in the handler.
        Const ERMSGBSTR As String = "Please input a value"
        Dim ERMSGB As Object
        Dim MsgStyle As MsgBoxStyle

        '****Control Statements
        IRES = 0
        IPAT = 0
        IWRIT = 1
        ' IECON follows the combo index, and the code below treats 1 as economics enabled. Index 0
        ' sends only the reservoir block. Any other index writes no END line in GoFortran.
        IECON = cboIECON.SelectedIndex

        ' A value that fails to parse throws into the Catch below. The handler then exits before
        ' anything is written or run, though fields parsed earlier keep their new values.
        Try
        If IECON = 1 Then
            Economics_Validation()
        End If

        '******Reservoir Properties
        If txtDEPTH.Text <> "" Then
            ' Only empty text is screened here. Text that does not parse throws into the Catch.
            DEPTH = Double.Parse(txtDEPTH.Text, styles, curC)
        Else
            ' Required field. If the box is empty, the message names it by its label, focus moves
            ' to the box and the handler exits without calculating.
            ERMSGB = "Please input a value for " & lblDEPTH.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtDEPTH)
            Exit Sub
        End If

        If txtPFORM.Text <> "" Then
            PFORM = Double.Parse(txtPFORM.Text, styles, curC)
        Else
            ' The default pressure depends on DEPTH, so depth must be parsed first. For example,
            ' depth 5000 gives 14.7 + 2165 = 2179.70. The value is written back to the box, so a
            ' later click reads it as user input and does not recompute it if depth changes.
            PFORM = 14.7 + DEPTH * 0.433
            txtPFORM.Text = Format(PFORM, "0.00")
        End If

        If txtTFORM.Text <> "" Then
            TFORM = Double.Parse(txtTFORM.Text, styles, curC)
        Else
            ' The default temperature also comes from DEPTH. For example, depth 5000 gives 60 + 55
            ' = 115.00. It is written back to the box like the pressure default.
            TFORM = 60 + DEPTH * 0.011
            txtTFORM.Text = Format(TFORM, "0.00")
        End If

        If txtTNET.Text <> "" Then
            TNET = Double.Parse(txtTNET.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblTNET.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtTNET)
            Exit Sub
        End If

        If txtPERM.Text <> "" Then
            PERM = Double.Parse(txtPERM.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblPERM.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtPERM)
            Exit Sub
        End If

        If txtPOROS.Text <> "" Then
            POROS = Double.Parse(txtPOROS.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblPOROS.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtPOROS)
            Exit Sub
        End If

        If txtSOI.Text <> "" Then
            SOI = Double.Parse(txtSOI.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblSOI.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtSOI)
            Exit Sub
        End If

        If txtSGI.Text <> "" Then
            SGI = Double.Parse(txtSGI.Text, styles, curC)
        Else
            ' Unlike pressure and temperature, this default and the zero defaults below are not
            ' shown back in their boxes.
            SGI = 0.01
        End If

        If txtSWI.Text <> "" Then
            SWI = Double.Parse(txtSWI.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblSWI.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtSWI)
            Exit Sub
        End If

        If txtAPI.Text <> "" Then
            API = Double.Parse(txtAPI.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblAPI.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtAPI)
            Exit Sub
        End If

        If txtVISO.Text <> "" Then
            VISO = Double.Parse(txtVISO.Text, styles, curC)
        Else
            VISO = 0.0
        End If

        If txtBOI.Text <> "" Then
            BOI = Double.Parse(txtBOI.Text, styles, curC)
        Else
            BOI = 0.0
        End If

        If txtBWI.Text <> "" Then
            BWI = Double.Parse(txtBWI.Text, styles, curC)
        Else
            BWI = 0.0
        End If

        If txtArea.Text <> "" Then
            ' AREA is kept in the unit of combo index 0. Index 1 divides by acrestofeet2. Index 2
            ' multiplies by metre2tofeet2 and then divides by acrestofeet2. Any other index, such
            ' as -1 with nothing selected, leaves AREA at its previous value.
            If cboArea.SelectedIndex = 0 Then
                AREA = Double.Parse(txtArea.Text, styles, curC)
            ElseIf cboArea.SelectedIndex = 1 Then
                AREA = Double.Parse(txtArea.Text, styles, curC) / acrestofeet2
            ElseIf cboArea.SelectedIndex = 2 Then
                AREA = Double.Parse(txtArea.Text, styles, curC) * metre2tofeet2 / acrestofeet2
            End If
        Else
            ERMSGB = "Please input a value for " & lblArea.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtArea)
            Exit Sub
        End If

        If txtWELLSP.Text <> "" Then
            WELLSP = Double.Parse(txtWELLSP.Text, styles, curC)
        Else
            ERMSGB = "Please input a value for " & lblWELLSP.Text
            MsgStyle = MsgBoxStyle.Critical
            MsgBox(CType(ERMSGB, String), MsgStyle, ERMSGBSTR)
            _Shared.ControlSetFocus(txtWELLSP)
            Exit Sub
        End If

        If txtSWEEP.Text <> "" Then
            SWEEP = Double.Parse(txtSWEEP.Text, styles, curC)
        Else
            ' The default sweep uses AREA after unit conversion: below 5 gives 0.6, 5 up to but
            ' not including 20 gives 0.5, and 20 or more gives 0.4. For example, an area of 12
            ' gives 0.5.
            If AREA < 5.0 Then
                SWEEP = 0.6
            ElseIf AREA >= 5.0 And AREA < 20.0 Then
                SWEEP = 0.5
            Else
                SWEEP = 0.4
            End If
        End If

        If txtARIN.Text <> "" Then
            ARIN = Double.Parse(txtARIN.Text, styles, curC)
        Else
            ARIN = 0.0
        End If

        If txtFWA.Text <> "" Then
            FWA = Double.Parse(txtFWA.Text, styles, curC)
        Else
            ' When empty, FWA is sent as -1 rather than 0.
            FWA = -1.0
        End If

        If txtBRNMX.Text <> "" Then
            BRNMX = Double.Parse(txtBRNMX.Text, styles, curC)
        Else
            BRNMX = 0.0
        End If
        Catch ex As Exception
            ' Exiting here keeps GoFortran from running with a partly parsed set of values.
            MessageBox.Show(ex.Message, Me.Text)
            Exit Sub
        End Try

        '******Data Transfer
        Try
        ' The wait cursor is reset on both the success path and the Catch path.
        Me.Cursor = Cursors.WaitCursor

        ' GoFortran blocks until the external program exits, so the output file exists before
        ' ImportOutput reads it.
        GoFortran()

        ImportOutput(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\" & "INSITUOUT.DAT")

        ' The frequency is read after the run. Index 3 plots the raw calculation points. The other
        ' indices are first grouped by Calculate_Report into report points.
        CalcFrequency = lstFrequency.SelectedIndex

        If IECON = 1 Then
            Call ImportOutput_Economics(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\" & "INSITUOUT.DAT")
            Call gridFill_gridEconomicResults()
            Call gridFill_gridEconomicSummary()
            ' Calls the chart's selection handler directly so the economics chart redraws for the
            ' current selection.
            Call cboEcoChart_SelectedIndexChanged(cboEcoChart, New System.EventArgs())
        End If

        If CalcFrequency = 3 Then
            GridFill_gridProfiles(CalcFrequency, NoCalcPoints)
            cboPredictionChart.SelectedIndex = 0
            Call chartPrediction_AddXY2("Oil Production")
        Else
            Calculate_Report(CalcFrequency)
            GridFill_gridProfiles2(CalcFrequency, ReportPoints)
            cboPredictionChart.SelectedIndex = 0
            Call chartPrediction_AddXY("Oil Production")
        End If

        Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the parsed fields to INSITUIN.DAT, runs INSITU.EXE on it and shows the raw output.
    ''' Numbers are written with invC while the click handler parses them with curC, so the file's
    ''' decimal format does not depend on the user's culture.
    ''' </summary>
    Public Sub GoFortran()

        Dim pathout As String
        Dim FORTOUT As System.IO.StreamReader
        Dim FORTIN As StreamWriter

        ' --- Prediction Data ---
        Dim FOCL2 As Double
        Dim FOCM2 As Double
        Dim FOCH2 As Double

        Dim CTPL2 As Double
        Dim CTPM2 As Double
        Dim CTPH2 As Double
        Dim CIPL2 As Double
        Dim CIPM2 As Double
        Dim CIPH2 As Double

        TITLE = txtTitle.Text

        ' The StreamWriter replaces any input file left by an earlier run.
        FORTIN = New StreamWriter(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\" & "INSITUIN.DAT")

        FORTIN.WriteLine(TITLE)
        ' The first line after the title holds the control integers, the second the depth,
        ' pressure and temperature. Each later line holds a fixed group of values in the order
        ' shown.
        FORTIN.WriteLine(CStr(IRES) + ", " + CStr(IPAT) + ", " + CStr(IWRIT) + ", " + CStr(IECON))
        FORTIN.WriteLine(DEPTH.ToString(invC) + ", " + PFORM.ToString(invC) + ", " + TFORM.ToString(invC))
        FORTIN.WriteLine(TNET.ToString(invC) + ", " + PERM.ToString(invC) + ", " + POROS.ToString(invC))
        FORTIN.WriteLine(SOI.ToString(invC) + ", " + SGI.ToString(invC) + ", " + SWI.ToString(invC))
        FORTIN.WriteLine(API.ToString(invC) + ", " + VISO.ToString(invC) + ", " + BOI.ToString(invC) + ", " + BWI.ToString(invC))
        FORTIN.WriteLine(AREA.ToString(invC) + ", " + WELLSP.ToString(invC) + ", " + ARIN.ToString(invC) + ", " + FWA.ToString(invC) + ", " + SWEEP.ToString(invC) + ", " + BRNMX.ToString(invC))

        ' IECON 0 ends the file after the reservoir block. IECON 1 appends the economics block
        ' with a second copy of the title.
        If IECON = 0 Then
            FORTIN.WriteLine("END")
        ElseIf IECON = 1 Then
            FORTIN.WriteLine(TITLE)
            FORTIN.WriteLine(CStr(MYears) + ", " + CStr(ISTATE) + ", " + CStr(IDIST) + ", " + CStr(IOUT2) + ", " + CStr(IFIT) + ", " + CStr(IDAT) + ", " + CStr(NCT) + ", " + CStr(NCI) + ", " + CStr(IDISC) + ", " + CStr(ISO) + ", " + CStr(IPLIF) + ", " + CStr(IDEBT))
            FORTIN.WriteLine(CCOST.ToString(invC) + ", " + GTRT.ToString(invC) + ", " + WTRT.ToString(invC) + ", " + CTACR.ToString(invC) + ", " + DCE.ToString(invC) + ", " + PLANT.ToString(invC))
            FORTIN.WriteLine(WOCOST.ToString(invC) + ", " + WTCOST.ToString(invC) + ", " + WDCOST.ToString(invC) + ", " + COSTML.ToString(invC) + ", " + COSTTI.ToString(invC))
            FORTIN.WriteLine(WCAP.ToString(invC) + ", " + COSTRT.ToString(invC) + ", " + UNCO.ToString(invC))
            ' These lines are fixed literals. Only the year taken from StartDate changes between
            ' runs.
            FORTIN.WriteLine("0, 0, 0, 0")
            FORTIN.WriteLine(XDR.ToString(invC) + ", " + XINF.ToString(invC) + ", " + XROY.ToString(invC) + ", " + XSEV.ToString(invC) + ", " + XFIT.ToString(invC) + ", " + XTCR.ToString(invC) + ", " + DTIM.ToString(invC) + ", " + XSTX.ToString(invC))
            FORTIN.WriteLine("0, 1991, 1993, " & Year(StartDate) & ", 23.07")
            FORTIN.WriteLine("0, 0, 0")
            FORTIN.WriteLine(ESCPO.ToString(invC) + ", " + ESCFO.ToString(invC) + ", " + ESCED.ToString(invC) + ", " + ESCCT.ToString(invC) + ", " + ESCCI.ToString(invC) + ", " + ESCWO.ToString(invC))

            ' The number of PATI strings grows with MYears in steps of ten. For example, MYears 25
            ' writes strings 1 to 3. MYears of 0 or less, or above 50, writes none.
            If MYears > 0 And MYears <= 10 Then
                FORTIN.WriteLine(PATI_String1)
            ElseIf MYears > 10 And MYears <= 20 Then
                FORTIN.WriteLine(PATI_String1)
                FORTIN.WriteLine(PATI_String2)
            ElseIf MYears > 20 And MYears <= 30 Then
                FORTIN.WriteLine(PATI_String1)
                FORTIN.WriteLine(PATI_String2)
                FORTIN.WriteLine(PATI_String3)
            ElseIf MYears > 30 And MYears <= 40 Then
                FORTIN.WriteLine(PATI_String1)
                FORTIN.WriteLine(PATI_String2)
                FORTIN.WriteLine(PATI_String3)
                FORTIN.WriteLine(PATI_String4)
            ElseIf MYears > 40 And MYears <= 50 Then
                FORTIN.WriteLine(PATI_String1)
                FORTIN.WriteLine(PATI_String2)
                FORTIN.WriteLine(PATI_String3)
                FORTIN.WriteLine(PATI_String4)
                FORTIN.WriteLine(PATI_String5)
            End If

            FORTIN.WriteLine(POL.ToString(invC) + ", " + POM.ToString(invC) + ", " + POH.ToString(invC))
            ' FOC, CTP and CIP values are multiplied by 1000 before writing, for example FOCL 2.5
            ' becomes 2500. The POL, OPC and EDP values are written unscaled.
            FOCL2 = 1000.0 * FOCL
            FOCM2 = 1000.0 * FOCM
            FOCH2 = 1000.0 * FOCH
            FORTIN.WriteLine(FOCL2.ToString(invC) + ", " + FOCM2.ToString(invC) + ", " + FOCH2.ToString(invC))
            FORTIN.WriteLine(OPCL.ToString(invC) + ", " + OPCM.ToString(invC) + ", " + OPCH.ToString(invC))
            FORTIN.WriteLine(EDPL.ToString(invC) + ", " + EDPM.ToString(invC) + ", " + EDPH.ToString(invC))
            CTPL2 = 1000.0 * CTPL
            CTPM2 = 1000.0 * CTPM
            CTPH2 = 1000.0 * CTPH
            CIPL2 = 1000.0 * CIPL
            CIPM2 = 1000.0 * CIPM
            CIPH2 = 1000.0 * CIPH

            ' Each cost line is written only when its flag is 1. Otherwise the file goes straight
            ' on to the next line or to END.
            If NCT = 1 Then
                FORTIN.WriteLine("1, " + CTPL2.ToString(invC) + ", " + CTPM2.ToString(invC) + ", " + CTPH2.ToString(invC))
            End If
            If NCI = 1 Then
                FORTIN.WriteLine("1, " + CIPL2.ToString(invC) + ", " + CIPM2.ToString(invC) + ", " + CIPH2.ToString(invC))
            End If
            FORTIN.WriteLine("END")
        End If

        ' The input file is closed before the process starts so the program reads a complete file.
        FORTIN.Flush()
        FORTIN.Close()

        pathout = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\" & "INSITUOUT.DAT"

        ' Deleting the old output means a run that writes no output cannot leave earlier results
        ' to be read.
        If System.IO.File.Exists(pathout) Then
            System.IO.File.Delete(pathout)
        End If

        Dim myProcess As New Process()

        ' The program runs from the same folder that holds its input and output files, with no
        ' visible window.
        myProcess.StartInfo.WorkingDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui"
        myProcess.StartInfo.FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\INSITU.EXE"
        myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        myProcess.Start()
        ' WaitForExit has no timeout and is called on the UI thread, so the form stays
        ' unresponsive until the program ends. The exit code is not checked.
        myProcess.WaitForExit()
        myProcess.Close()

        txtboxResults.Text = ""

        ' If the program wrote no output, this throws. The exception reaches the click handler's
        ' Catch, which resets the cursor and shows the message.
        FORTOUT = New StreamReader(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\" & "INSITUOUT.DAT")

        txtboxResults.Text = FORTOUT.ReadToEnd

        FORTOUT.Close()

    End Sub
End Class
