' Builds a comma-separated input deck for a CO2 flood case, runs CO2.EXE hidden, and shows the
' report it produces. The deck is written to CO2IN.DAT in the shared application data folder. The
' executable then runs in that same folder, and CO2OUT.DAT is read back into txtboxResults. The
' steps must happen in this order: the deck is closed before the process starts, and any old
' output is deleted before the run.
Imports System.IO
Partial Friend Class frmCO2Flood
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form's case fields must already hold the values to send. The whole run happens
    ''' synchronously, so the form stays unresponsive until CO2.EXE exits.
    ''' </summary>
    Public Sub GoFortran()
        'thousand $--> $ : multiplied by 1000


        Dim strFileName, CO2Exe As String
        Dim oApp As Process
        Dim txts As System.IO.StreamReader

        'CO2IN.DAT
        '---------

        Dim inputWriter As New System.IO.StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\" & "CO2IN.DAT")
        ' The case title is the first line of the deck. The economics section at IECON = 1 opens
        ' with the same title again.
        inputWriter.WriteLine(CaseTitle)

        ' This line holds the run switches. IECON also decides below whether an economics section
        ' follows the reservoir data.
        inputWriter.WriteLine(IRES.ToString(invC) & ", " & IOUT.ToString(invC) & ", " & ISOL.ToString(invC) & ", " & IECON.ToString(invC))
        inputWriter.WriteLine(PRES.ToString(invC) & ", " & TRES.ToString(invC) & ", " & POROS.ToString(invC) & ", " & THICK.ToString(invC) & ", " & AREA.ToString(invC) & ", " & PERM.ToString(invC) & ", " & DEPTH.ToString(invC))
        inputWriter.WriteLine(XKVH.ToString(invC) & ", " & SALN.ToString(invC) & ", " & BO.ToString(invC) & ", " & RS.ToString(invC) & ", " & BW.ToString(invC) & ", " & BCO2.ToString(invC) & ", " & API.ToString(invC) & ", " & SGG.ToString(invC))
        inputWriter.WriteLine(FOINIT.ToString(invC) & ", " & DELTR.ToString(invC) & ", " & DELC3.ToString(invC) & ", " & QRES.ToString(invC) & ", " & WAG.ToString(invC) & ", " & HPVWSI.ToString(invC) & ", " & PVMAX.ToString(invC))
        inputWriter.WriteLine(VWAT.ToString(invC) & ", " & VOIL.ToString(invC) & ", " & VISC.ToString(invC) & ", " & VDP.ToString(invC) & ", " & YK.ToString(invC) & ", " & VDPL.ToString(invC) & ", " & LAYERS.ToString(invC))
        inputWriter.WriteLine(XNO.ToString(invC) & ", " & XNW.ToString(invC) & ", " & XKROE.ToString(invC) & ", " & XKRWE.ToString(invC) & ", " & SWCN.ToString(invC) & ", " & SORW.ToString(invC))

        ' IECON = 0 closes the deck right after the reservoir lines. Only 0 and 1 are handled, so
        ' any other value writes no END line at all.
        If IECON = 0 Then
            'No economics desired...
            inputWriter.WriteLine("END")
        End If

        If IECON = 1 Then
            'Economic data is continued...
            inputWriter.WriteLine(CaseTitle)

            ' The integer flags written here must match the optional lines that come later. IDEBT
            ' controls the debt line, and NCT and NCI control the two extra cost lines near the
            ' end.
            inputWriter.WriteLine(MYears & ", " & ISTATE & ", " & IDIST & ", " & IOUT2 & ", " & IFIT & ", " & IDAT & ", " & NCT & ", " & NCI & ", " & IDISC & ", " & ISO & ", " & ICO2 & ", " & IPLIF & ", " & IYPL & ", " & IYCS & ", " & IDEBT)

            If IDEBT = 1 Then
                ' This line is written only when IDEBT = 1, so whatever reads the deck sees one
                ' line fewer when debt is off.
                inputWriter.WriteLine(PCTDBT.ToString(invC) & ", " & DBTINT.ToString(invC) & ", " & NYRRPY.ToString(invC) & ", " & NYPAID.ToString(invC))
            End If

            ' Constant zero lines like this one, and the one at CSEP's neighbour WCAP block, keep
            ' the later lines at their expected positions in the deck.
            inputWriter.WriteLine("0, 0, 0, 0")

            Dim tempWOCOST As Double
            ' WOCOST is held in thousands of dollars per well, but the deck needs dollars. For
            ' example, 250 becomes 250000.
            tempWOCOST = WOCOST * 1000 'thousand $/well --> $/well : multiplied by 1000
            inputWriter.WriteLine(CSEP.ToString(invC) & ", " & CSCAP.ToString(invC) & ", " & tempWOCOST.ToString(invC) & ", " & WTCOST.ToString(invC))

            inputWriter.WriteLine(WCAP.ToString(invC) & ", " & UNCO.ToString(invC) & ", " & COSTRT.ToString(invC))
            inputWriter.WriteLine(CPIPL.ToString(invC) & ", " & PIPEL.ToString(invC) & ", " & PCAP.ToString(invC) & ", " & PDPM.ToString(invC) & ", " & PFOC.ToString(invC))
            inputWriter.WriteLine("0, 0, 0")
            inputWriter.WriteLine(XDR.ToString(invC) & ", " & XINF.ToString(invC) & ", " & XROY.ToString(invC) & ", " & XSEV.ToString(invC) & ", " & XFIT.ToString(invC) & ", " & XTCR.ToString(invC) & ", " & DTIM.ToString(invC) & ", " & XSTX.ToString(invC))
            ' Only the fourth value on this line comes from the case: the year part of StartDate.
            ' The other values are fixed text.
            inputWriter.WriteLine("0, 1991, 1993, " & Year(StartDate) & ", 23.07")
            inputWriter.WriteLine(ESCPO.ToString(invC) & ", " & ESCPG.ToString(invC) & ", " & ESCPI.ToString(invC) & ", " & ESCFO.ToString(invC) & ", " & ESCTR.ToString(invC) & ", " & ESCCT.ToString(invC) & ", " & ESCCI.ToString(invC) & ", " & ESCWO.ToString(invC))

            ' Each PATI string covers one ten-year block, and MYears decides how many are written.
            ' For example, MYears = 25 falls in the 21–30 branch and writes strings 1 to 3. A
            ' value of 0, a negative value, or a value above 50 writes none.
            If MYears > 0 And MYears <= 10 Then
                inputWriter.WriteLine(PATI_String1)
            ElseIf MYears > 10 And MYears <= 20 Then
                inputWriter.WriteLine(PATI_String1)
                inputWriter.WriteLine(PATI_String2)
            ElseIf MYears > 20 And MYears <= 30 Then
                inputWriter.WriteLine(PATI_String1)
                inputWriter.WriteLine(PATI_String2)
                inputWriter.WriteLine(PATI_String3)
            ElseIf MYears > 30 And MYears <= 40 Then
                inputWriter.WriteLine(PATI_String1)
                inputWriter.WriteLine(PATI_String2)
                inputWriter.WriteLine(PATI_String3)
                inputWriter.WriteLine(PATI_String4)
            ElseIf MYears > 40 And MYears <= 50 Then
                inputWriter.WriteLine(PATI_String1)
                inputWriter.WriteLine(PATI_String2)
                inputWriter.WriteLine(PATI_String3)
                inputWriter.WriteLine(PATI_String4)
                inputWriter.WriteLine(PATI_String5)
            End If

            inputWriter.WriteLine(POL.ToString(invC) & ", " & POM.ToString(invC) & ", " & POH.ToString(invC))
            inputWriter.WriteLine(PGL.ToString(invC) & ", " & PGM.ToString(invC) & ", " & PGH.ToString(invC))
            inputWriter.WriteLine(PIL.ToString(invC) & ", " & PIM.ToString(invC) & ", " & PIH.ToString(invC))

            'thousand $--> $ : multiplied by 1000

            Dim FOCL_temp, FOCM_temp, FOCH_temp As Double
            ' Like WOCOST, the low, mid and high FOC values are scaled from thousands of dollars
            ' to dollars. For example, 1.5 becomes 1500.
            FOCL_temp = FOCL * 1000
            FOCM_temp = FOCM * 1000
            FOCH_temp = FOCH * 1000
            inputWriter.WriteLine(FOCL_temp.ToString(invC) & ", " & FOCM_temp.ToString(invC) & ", " & FOCH_temp.ToString(invC))
            inputWriter.WriteLine(OPCL.ToString(invC) & ", " & OPCM.ToString(invC) & ", " & OPCH.ToString(invC))
            inputWriter.WriteLine(TRPL.ToString(invC) & ", " & TRPM.ToString(invC) & ", " & TRPH.ToString(invC))

            Dim CTPL_temp, CTPM_temp, CTPH_temp, CIPL_temp, CIPM_temp, CIPH_temp As Double
            ' The CTP and CIP values are scaled the same way. They are always computed, but they
            ' reach the deck only under the NCT and NCI checks that follow.
            CTPL_temp = CTPL * 1000
            CTPM_temp = CTPM * 1000
            CTPH_temp = CTPH * 1000
            CIPL_temp = CIPL * 1000
            CIPM_temp = CIPM * 1000
            CIPH_temp = CIPH * 1000

            ' Each cost line is written only when its count flag equals 1. It starts with a
            ' literal 1 followed by the low, mid and high dollar values.
            If NCT = 1 Then inputWriter.WriteLine("1, " & CTPL_temp.ToString(invC) & ", " & CTPM_temp.ToString(invC) & ", " & CTPH_temp.ToString(invC))
            If NCI = 1 Then inputWriter.WriteLine("1, " & CIPL_temp.ToString(invC) & ", " & CIPM_temp.ToString(invC) & ", " & CIPH_temp.ToString(invC))

            inputWriter.WriteLine("END")
        End If

        ' The deck must be flushed and closed before CO2.EXE starts, so the file is complete and
        ' released when the executable opens it.
        inputWriter.Flush()
        inputWriter.Close()


        strFileName = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\" & "CO2OUT.DAT"

        ' Deleting the previous output means a run that writes no CO2OUT.DAT makes the read below
        ' fail, instead of showing an earlier case's results.
        If File.Exists(strFileName) Then File.Delete(strFileName)

        oApp = New Process
        ' The working directory is the folder that holds CO2IN.DAT, CO2OUT.DAT and CO2.EXE.
        oApp.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui"

        CO2Exe = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\" & "CO2.EXE"

        oApp.StartInfo.FileName = CO2Exe
        oApp.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        oApp.Start()

        ' WaitForExit has no timeout, so this call blocks until CO2.EXE ends.
        oApp.WaitForExit()
        oApp.Close()

        txtboxResults.Text = ""
        ' The whole report is loaded into the text box as one block of text.
        txts = New System.IO.StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\" & "CO2OUT.DAT")
        txtboxResults.Text = txts.ReadToEnd()
        txts.Close()

    End Sub

End Class
