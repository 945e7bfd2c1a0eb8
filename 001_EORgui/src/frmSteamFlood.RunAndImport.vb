' Writes the steam-flood inputs held in this form's fields to STEAMIN.DAT, runs STEAM.EXE in the
' same folder and waits for it, then shows STEAMOUT.DAT as plain text in the results box. The
' lines written, and which optional blocks appear, depend on ISTAB, NWELL and NSURF. ImportOutput
' is separate and reads a given output file. It takes the initial oil in place value and the rows
' of the production/injection report into the time, rate and cumulative arrays declared here. It
' then trims those arrays to the number of points found. The form's fields must hold their values
' before GoFortran runs, because it reads them directly.
Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Globalization
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports C1.Win.C1Command


Partial Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region " varibles dimentions at the module level "
    'input varibles
    Dim DEPTH, PFORM, TFORM, TGROSS, TNET, PERM, POROS, RHORK, HCAPR, ALPHA, _
        ACRES, PIINI, EHTI, FTAVG, DIP As Double
    ' NOW: VB binds an unqualified name to a class member before a module member, so Now written
    ' anywhere in this class means this Double field, not DateAndTime.Now. Use DateTime.Now when
    ' the clock is wanted. Renaming this field changes which one every such reference binds to.
    Dim SOI, SGI, SWI, SST, RS, API, SGW, SGG, RHO1, RHO4, _
        HCAPO, HCAPW, VIS1, VISA, KRWROI, KRWROT, KROCWI, KROCWT, KRGROI, _
        KRGROT, NWI, NWP, NOW, NOG, NG As Double
    ''' <summary>
    ''' The wellbore fields from AKCEM to GGRAD are written only when NWELL &gt; 0. RSURI, EPSC,
    ''' USURF, BEAND and DELPC are written only when both NWELL and NSURF are above zero.
    ''' </summary>
    Dim AKCEM, AKE, AKHA, AKINS, XCOEF, EPSTO, EPSCI, UTOL, RH, _
        RCO, RCI, RINS, RTO, RTI, EPSR, RHOAN, UMUAN, CAN, TEANN, _
        GGRAD, RSURI, EPSC, USURF, _
        BEAND, DELPC, HTPR, E11, TIMAX, ECO, OVERI, NTS, TIMINC, _
        WI, PGENS, XQUAL, STOOIP As Double
    'output varible
    Dim TimeYRS(), OilRate(), GasRate(), WaterRate(), SteamRate(), _
        CumOil(), CumGas(), CumWater(), CumSteam() As Double
#End Region

    ''' <summary>
    ''' Always overwrites STEAMIN.DAT. It then deletes the old output, runs the executable and loads
    ''' the new output. There is no Try, so an IO failure or a missing output file raises an
    ''' exception to the caller.
    ''' </summary>
    Sub GoFortran()
        '        Export the data 
        TITLE = txtTitle.Text
        'Export the data table 
        Dim sw As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\STEAMIN.DAT")

        ' First line is the title. The second is six integer flags followed by two literal zeros,
        ' eight values in all.
        sw.WriteLine(TITLE)
        sw.WriteLine(IDHT & ", " & _
                     IWRIS & ", " & _
                     IWRIT & ", " & _
                     ISTAB & ", " & _
                     IHTX & ", " & _
                     IRES & ", 0, 0")
        ' With ISTAB = 2 a table block follows: one line with the two counts, then NVT rows of
        ' three values, then NST rows of eight. The arrays are read from index 1, so element 0 is
        ' never written.
        If ISTAB = 2 Then
            sw.WriteLine(NVT & ", " & NST)
            Dim i, a As Integer
            For i = 1 To NVT
                sw.WriteLine(TIAB(i).ToString(invC) & ", " & _
                             UMUTB(i).ToString(invC) & ", " & _
                             UMUTL(i).ToString(invC))
            Next
            For a = 1 To NST
                sw.WriteLine(PTAB(a).ToString(invC) & ", " & _
                             TTAB(a).ToString(invC) & ", " & _
                             SLTAB(a).ToString(invC) & ", " & _
                             SGTAB(a).ToString(invC) & ", " & _
                             ENTBL(a).ToString(invC) & ", " & _
                             ENTBG(a).ToString(invC) & ", " & _
                             ZENTRL(a).ToString(invC) & ", " & _
                             ZENTRG(a).ToString(invC))
            Next
        End If

        ' Every number is formatted with the same invC provider that ImportOutput parses with, so
        ' the decimal separator is not taken from the user's current culture.
        sw.WriteLine(DEPTH.ToString(invC) & ", " & _
                   PFORM.ToString(invC) & ", " & _
                   TFORM.ToString(invC) & ", " & _
                   TGROSS.ToString(invC) & ", " & _
                   TNET.ToString(invC))
        sw.WriteLine(PERM.ToString(invC) & ", " & _
                    POROS.ToString(invC) & ", " & _
                    RHORK.ToString(invC) & ", " & _
                    HCAPR.ToString(invC) & ", " & _
                    ALPHA.ToString(invC))
        sw.WriteLine(ACRES.ToString(invC) & ", " & _
                    PIINI.ToString(invC) & ", " & _
                    EHTI.ToString(invC) & ", " & _
                    FTAVG.ToString(invC) & ", " & _
                    DIP.ToString(invC))

        ' Only elements 1, 3 and 4 of SOR and SWR are written; element 2 is skipped.
        sw.WriteLine(SOR(1).ToString(invC) & ", " & _
                    SOR(3).ToString(invC) & ", " & _
                    SOR(4).ToString(invC) & ", " & _
                    SWR(1).ToString(invC) & ", " & _
                    SWR(3).ToString(invC) & ", " & _
                    SWR(4).ToString(invC))
        sw.WriteLine(SOI.ToString(invC) & ", " & _
                    SGI.ToString(invC) & ", " & _
                    SWI.ToString(invC) & ", " & _
                    SST.ToString(invC) & ", " & _
                    RS.ToString(invC))
        sw.WriteLine(API.ToString(invC) & ", " & _
                    SGW.ToString(invC) & ", " & _
                    SGG.ToString(invC) & ", " & _
                    RHO1.ToString(invC) & ", " & _
                    RHO4.ToString(invC))
        sw.WriteLine(HCAPO.ToString(invC) & ", " & _
                   HCAPW.ToString(invC) & ", " & _
                   VIS1.ToString(invC) & ", " & _
                   VISA.ToString(invC))
        sw.WriteLine(KRWROI.ToString(invC) & ", " & _
                    KRWROT.ToString(invC) & ", " & _
                    KROCWI.ToString(invC) & ", " & _
                    KROCWT.ToString(invC) & ", " & _
                    KRGROI.ToString(invC) & ", " & _
                    KRGROT.ToString(invC))
        sw.WriteLine(NWI.ToString(invC) & ", " & _
                    NWP.ToString(invC) & ", " & _
                    NOW.ToString(invC) & ", " & _
                    NOG.ToString(invC) & ", " & _
                    NG.ToString(invC))
        ' NWELL and NSURF here also decide how many DELZ and DELS lines follow and whether the
        ' wellbore and surface blocks appear. With zero counts those lines are absent.
        sw.WriteLine(NWELL.ToString(invC) & ", " & _
                    IUTYP.ToString(invC) & ", " & _
                    NSURF.ToString(invC) & ", " & _
                    ITYPE.ToString(invC) & ", " & _
                    IPSUR.ToString(invC))

        ' One DELZ value per line for indices 1 to NWELL.
        If NWELL > 0 Then
            Dim a As Integer
            For a = 1 To NWELL
                sw.WriteLine(DELZ(a).ToString(invC))
            Next
        End If

        If NSURF > 0 Then
            Dim a As Integer
            For a = 1 To NSURF
                sw.WriteLine(DELS(a).ToString(invC))
            Next
        End If

        If NWELL > 0 Then
            sw.WriteLine(AKCEM.ToString(invC) & ", " & _
                        AKE.ToString(invC) & ", " & _
                        AKHA.ToString(invC) & ", " & _
                       AKINS.ToString(invC) & ", " & _
                        XCOEF.ToString(invC))
            sw.WriteLine(EPSTO.ToString(invC) & ", " & _
                        EPSCI.ToString(invC) & ", " & _
                        UTOL.ToString(invC))
            sw.WriteLine(RH.ToString(invC) & ", " & _
                         RCO.ToString(invC) & ", " & _
                         RCI.ToString(invC) & ", " & _
                         RINS.ToString(invC) & ", " & _
                         RTO.ToString(invC) & ", " & _
                         RTI.ToString(invC) & ", " & _
                         EPSR.ToString(invC))
            sw.WriteLine(RHOAN.ToString(invC) & ", " & _
                        UMUAN.ToString(invC) & ", " & _
                        CAN.ToString(invC) & ", " & _
                        TEANN.ToString(invC) & ", " & _
                        GGRAD.ToString(invC))
        End If

        ' Only the first element of TGRG is written, between USURF and BEAND.
        If NWELL > 0 And NSURF > 0 Then
            sw.WriteLine(RSURI.ToString(invC) & ", " & _
                         EPSC.ToString(invC) & ", " & _
                         USURF.ToString(invC) & ", " & _
                         TGRG(1).ToString(invC) & ", " & _
                         BEAND.ToString(invC) & ", " & _
                         DELPC.ToString(invC))
        End If

        sw.WriteLine(HTPR.ToString(invC) & ", " & _
                    E11.ToString(invC) & ", " & _
                    TIMAX.ToString(invC) & ", " & _
                    ECO.ToString(invC) & ", " & _
                    OVERI.ToString(invC))
        sw.WriteLine(NTS.ToString(invC) & ", " & _
                    TIMINC.ToString(invC) & ", " & _
                    WI.ToString(invC) & ", " & _
                    PGENS.ToString(invC) & ", " & _
                    XQUAL.ToString(invC))
        ' END closes the input. Close after Flush releases the file before the executable is
        ' started, so that program can open it.
        sw.WriteLine("END")
        sw.Flush()
        sw.Close()

        'run fortran
        Dim FileN As String
        ' The previous output is removed first. If the run then fails to write a new file, the
        ' reader below throws instead of showing stale results.
        FileN = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\STEAMOUT.DAT"
        If File.Exists(FileN) = True Then
            File.Delete(FileN)
        End If

        Dim Proc As Process
        Proc = New System.Diagnostics.Process()
        ' The data folder becomes the current directory of the process, the same folder where the
        ' input was written and the output is read.
        Proc.StartInfo.WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui"
        Proc.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\STEAM.EXE"
        Proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        Proc.Start()
        ' WaitForExit has no timeout and blocks the UI thread until the executable ends. The exit
        ' code is not examined.
        Proc.WaitForExit()
        Proc.Close()
        'load output
        txtboxResults.Text = ""
        ' The whole output file is shown as text. Parsing into the arrays happens only in
        ' ImportOutput, which this method does not call.
        Dim swload As New StreamReader(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\STEAMOUT.DAT")
        txtboxResults.Text = swload.ReadToEnd()
        swload.Close()
    End Sub

    ''' <summary>
    ''' Each array is resized to 10001 elements with index 0 unused, and points are stored from
    ''' index 1. Any error is reported in a message box, and the arrays keep whatever had been
    ''' filled by then.
    ''' </summary>
    Private Sub ImportOutput(ByVal file_name As String)
        Erase TimeYRS, OilRate, GasRate, WaterRate, SteamRate, _
                            CumOil, CumGas, CumWater, CumSteam

        ' A report of more than 10000 rows overflows these arrays, and the exception is reported
        ' by the Catch below.
        ReDim TimeYRS(10000), OilRate(10000), GasRate(10000), WaterRate(10000), SteamRate(10000), _
                             CumOil(10000), CumGas(10000), CumWater(10000), CumSteam(10000)

        Dim FS As StreamReader
        Dim TotalRows As Integer
        Dim textLine, dataLine As String

        Try
            FS = New StreamReader(file_name)
            'check total rows
            TotalRows = _Shared.GetTotalRows(FS)

            'setup out values string arraies
            Erase ImportRows
            ' ImportRows is sized to the row count but not filled in this method.
            ReDim ImportRows(TotalRows)
            FS.BaseStream.Seek(0, SeekOrigin.Begin)
            Dim numRead As Integer = 1
            Dim numTimeSeqs As Integer = 1
            Dim ArraySize As Integer = 1
            Dim currentLineRead As Integer = 2 'the first line number

            ' The first line is read and discarded before the loop.
            dataLine = FS.ReadLine()
            'read output file
            Do While FS.Peek() > -1
                dataLine = FS.ReadLine
                If dataLine <> "" Then
                    'separate data to array
                    Dim records() As String = _Shared.Split_String(dataLine, " ")
                    'store value
                    If records.Length > 2 Then
                        If records.Length > 3 Then
                            ' The value is taken from token index 5, the sixth token. A matching
                            ' line with only four or five tokens throws, and the Catch reports it.
                            If Trim(records(0)) = "INITIAL" And Trim(records(1)) = "OIL" And Trim(records(2)) = "IN" And Trim(records(3)) = "PLACE" Then
                                STOOIP = Double.Parse(records(5), styles, invC)
                            End If
                        End If

                        ' The five lines after this header are skipped as column headings. Only
                        ' then do the data rows start.
                        If Trim(records(0)) = "PATTERN" And Trim(records(1)) = "PRODUCTION/INJECTION" And Trim(records(2)) = "REPORT" Then

                            'next 5 lines
                            dataLine = FS.ReadLine : currentLineRead += 1
                            dataLine = FS.ReadLine : currentLineRead += 1
                            dataLine = FS.ReadLine : currentLineRead += 1
                            dataLine = FS.ReadLine : currentLineRead += 1
                            dataLine = FS.ReadLine : currentLineRead += 1


                            ' The point count restarts at zero for each report. A later report
                            ' therefore overwrites the earlier rows from index 1.
                            NoCalcPoints = 0
                            'the next lines are the real data
                            Do
                                'point data
                                dataLine = FS.ReadLine : currentLineRead += 1
                                records = _Shared.Split_String(dataLine, " ")
                                ' Only lines of exactly 11 tokens count as data. Token 0 and token
                                ' 10 are ignored, and tokens 1 to 9 fill the nine arrays in
                                ' declaration order. For example, a row whose tokens are 0..10
                                ' puts token 1 into TimeYRS and token 9 into CumSteam.
                                If records.Length = 11 Then
                                    NoCalcPoints = NoCalcPoints + 1
                                    TimeYRS(NoCalcPoints) = Double.Parse(records(1), styles, invC)
                                    OilRate(NoCalcPoints) = Double.Parse(records(2), styles, invC)
                                    GasRate(NoCalcPoints) = Double.Parse(records(3), styles, invC)
                                    WaterRate(NoCalcPoints) = Double.Parse(records(4), styles, invC)
                                    SteamRate(NoCalcPoints) = Double.Parse(records(5), styles, invC)
                                    CumOil(NoCalcPoints) = Double.Parse(records(6), styles, invC)
                                    CumGas(NoCalcPoints) = Double.Parse(records(7), styles, invC)
                                    CumWater(NoCalcPoints) = Double.Parse(records(8), styles, invC)
                                    CumSteam(NoCalcPoints) = Double.Parse(records(9), styles, invC)
                                End If

                            Loop Until records.Length = 1 And records(0) = "1"

                            ' Trimming to NoCalcPoints leaves UBound equal to the point count.
                            ' With 37 rows, each array has 38 elements and index 0 is unused.
                            ReDim Preserve TimeYRS(NoCalcPoints)
                            ReDim Preserve OilRate(NoCalcPoints)
                            ReDim Preserve GasRate(NoCalcPoints)
                            ReDim Preserve WaterRate(NoCalcPoints)
                            ReDim Preserve SteamRate(NoCalcPoints)
                            ReDim Preserve CumOil(NoCalcPoints)
                            ReDim Preserve CumGas(NoCalcPoints)
                            ReDim Preserve CumWater(NoCalcPoints)
                            ReDim Preserve CumSteam(NoCalcPoints)
                            ' The line after the terminator is read and discarded.
                            dataLine = FS.ReadLine()
                        End If
                    End If
                End If
                ' Counts one line per pass of the outer loop, in addition to the lines read inside
                ' a report.
                currentLineRead += 1
            Loop


        Catch exp As Exception
            ' Parse and IO errors are shown with the form's caption as the title, and the method
            ' returns normally.
            MessageBox.Show(exp.Message, Me.Text)
        Finally
            ' FS stays Nothing when opening the file failed, so it is closed only if it was
            ' created.
            If FS IsNot Nothing Then FS.Close()
        End Try
    End Sub
End Class
