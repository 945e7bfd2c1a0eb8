' Builds a text input deck for the external polymer flood program from the form's fields, runs
' that program, and then shows or parses its report. GoFortran writes POLYIN.DAT to the EORgui
' folder under the common application data path, deletes any old POLYOUT.DAT, runs POLY.EXE hidden
' in that same folder and waits for it, then loads POLYOUT.DAT into txtboxResults. ImportOutput
' reads a report file of that kind into the shared per-time-step arrays (TimeYRS, OilRate, TPV and
' the others), which are numbered from 1 to NoCalcPoints. Both methods rely on class-level fields
' that are set elsewhere, and they format and parse numbers with invC.
Imports System.IO
Imports System.Globalization

Partial Friend Class frmPolymer
    Inherits System.Windows.Forms.Form

    'Polymer Input Data

    ' Fluid Properties Data

    ' Reservoir Geologic Data

    ' Polymer Injection Well Parameters

    ' Shell and Tube Rock/Fluid Properties Data

    'Polymer Output Data
#Region "PolyOut"
#End Region

    ' Polymer Data Initialization

    ' Economic Data

    Public Sub GoFortran()

        ' These readers and writers are declared outside the Try block so that Finally can close
        ' them if a write, the process run or a read fails partway.
        Dim appendText As System.IO.StreamReader
        Dim writeText As System.IO.StreamWriter

        ' The title is read from the text box on each run. It becomes the first line of the deck
        ' and is written again at the start of the economic section.
        TITLE = txtTitle.Text

        ' The process object is created before Try so that the Catch and Finally blocks can always
        ' reach it.
        Dim myProcess As System.Diagnostics.Process = _
        New System.Diagnostics.Process()

        Try
            ' Polymer Input File
            writeText = New System.IO.StreamWriter(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\POLYIN.DAT")

            ' The program reads this file line by line in a fixed order, so lines must not be
            ' reordered, added or dropped. Real values use invC so the decimal separator stays '.'
            ' under any user culture.
            writeText.WriteLine(TITLE)
            writeText.WriteLine(IOUT.ToString & ", " & IOPT.ToString & ", " & IAROPT.ToString & ", " & IECON.ToString & ", " & ILIT.ToString)
            writeText.WriteLine(BO.ToString(invC) & ", " & BW.ToString(invC) & ", " & VISW.ToString(invC) & ", " & VISO.ToString(invC))
            writeText.WriteLine(API.ToString(invC) & ", " & TEMP.ToString(invC) & ", " & GOR.ToString(invC) & ", " & SGG.ToString(invC) & ", " & PFORM.ToString(invC))
            writeText.WriteLine(VDP.ToString(invC))

            ' A VDP of -1 means layers are entered one by one: the layer count is written, then
            ' one line per layer. Any other VDP writes the layer option and a single line of
            ' average properties instead.
            If VDP <> -1 Then
                writeText.WriteLine(LYROPT.ToString(invC) & ", " & NLDP.ToString(invC))
                writeText.WriteLine(PHI.ToString(invC) & ", " & PERM.ToString(invC) & ", " & PAY.ToString(invC) & ", " & SWIT.ToString(invC))
            Else
                writeText.WriteLine(NLAYER.ToString(invC))
                ' The layer arrays are read from index 1, so index 0 is never written. For
                ' example, NLAYER = 3 writes "3" and then lines that begin "1, ", "2, " and "3, ".
                For i As Integer = 1 To NLAYER
                    writeText.WriteLine(i.ToString & ", " & PHIL(i).ToString(invC) & ", " & PERML(i).ToString(invC) & ", " & PAYL(i).ToString(invC) & ", " & SWIL(i).ToString(invC))
                Next
            End If

            writeText.WriteLine(CONCP.ToString(invC) & ", " & VISP.ToString(invC) & ", " & RF.ToString(invC) & ", " & DSPAF.ToString(invC) & ", " & RRF.ToString(invC) & ", " & VPMB.ToString(invC) & ", " & VIMAX.ToString(invC))
            writeText.WriteLine(XKPL.ToString(invC) & ", " & XNPL.ToString(invC))
            writeText.WriteLine(SWC.ToString(invC) & ", " & SORW.ToString(invC) & ", " & XKROE.ToString(invC) & ", " & XKRWE.ToString(invC) & ", " & XNO.ToString(invC) & ", " & XNW.ToString(invC))
            writeText.WriteLine(DEPTH.ToString(invC) & ", " & APAT.ToString(invC) & ", " & RW.ToString(invC) & ", " & CP.ToString(invC) & ", " & QRES.ToString(invC))

            ' When IECON is 0 the deck ends right after the technical data. When it is 1 an
            ' economic section follows, with its own END. Any other value writes no END line at
            ' all.
            If IECON = 0 Then
                writeText.WriteLine("END")
            ElseIf IECON = 1 Then

                writeText.WriteLine(TITLE)
                ' These are plain concatenations without invC. They hold whole-number settings,
                ' including the NCT and NCI flags that are tested further down.
                writeText.WriteLine(MYears & ", " & ISTATE & ", " & IDIST & ", " & IOUT2 & ", " & IFIT & ", " & IDAT & ", " & NCT & ", " & NCI & ", " & IDISC & ", " & ISO & ", " & IPLIF & ", " & IDEBT)
                writeText.WriteLine("0, 0, 0, 0")

                Dim tWOCOST As Double
                ' WOCOST is multiplied by 1000 in a local copy before writing, so 2.5 is written
                ' as 2500 and the field itself is left unchanged.
                tWOCOST = WOCOST * 1000
                writeText.WriteLine(CCHM.ToString(invC) & ", " & CSCAP.ToString(invC) & ", " & CWAT.ToString(invC) & ", " & CWCAP.ToString(invC) & ", " & tWOCOST.ToString(invC) & ", " & WTCOST.ToString(invC))
                writeText.WriteLine(WCAP.ToString(invC) & ", " & UNCO.ToString(invC) & ", " & COSTRT.ToString(invC))
                writeText.WriteLine(XDR.ToString(invC) & ", " & XINF.ToString(invC) & ", " & XROY.ToString(invC) & ", " & XSEV.ToString(invC) & ", " & XFIT.ToString(invC) & ", " & XTCR.ToString(invC) & ", " & DTIM.ToString(invC) & ", " & XSTX.ToString(invC))
                writeText.WriteLine("0, 1991, 1993, " & Year(StartDate) & ", 23.07")
                writeText.WriteLine(ESCPO.ToString(invC) & ", " & ESCPG.ToString(invC) & ", " & ESCPI.ToString(invC) & ", " & ESCFO.ToString(invC) & ", " & ESCTR.ToString(invC) & ", " & ESCCT.ToString(invC) & ", " & ESCCI.ToString(invC) & ", " & ESCWO.ToString(invC))
                writeText.WriteLine("0, 0, 0")

                ' One PATI string is written for each started block of 10 years. For example,
                ' MYears = 25 writes strings 1 to 3. If MYears is 0 or less, or above 50, no PATI
                ' line is written.
                If MYears > 0 And MYears <= 10 Then
                    writeText.WriteLine(PATI_String1)
                ElseIf MYears > 10 And MYears <= 20 Then
                    writeText.WriteLine(PATI_String1)
                    writeText.WriteLine(PATI_String2)
                ElseIf MYears > 20 And MYears <= 30 Then
                    writeText.WriteLine(PATI_String1)
                    writeText.WriteLine(PATI_String2)
                    writeText.WriteLine(PATI_String3)
                ElseIf MYears > 30 And MYears <= 40 Then
                    writeText.WriteLine(PATI_String1)
                    writeText.WriteLine(PATI_String2)
                    writeText.WriteLine(PATI_String3)
                    writeText.WriteLine(PATI_String4)
                ElseIf MYears > 40 And MYears <= 50 Then
                    writeText.WriteLine(PATI_String1)
                    writeText.WriteLine(PATI_String2)
                    writeText.WriteLine(PATI_String3)
                    writeText.WriteLine(PATI_String4)
                    writeText.WriteLine(PATI_String5)
                End If

                writeText.WriteLine(POL.ToString(invC) & ", " & POM.ToString(invC) & ", " & POH.ToString(invC))
                writeText.WriteLine(PGL.ToString(invC) & ", " & PGM.ToString(invC) & ", " & PGH.ToString(invC))
                writeText.WriteLine(PPL.ToString(invC) & ", " & PPM.ToString(invC) & ", " & PPH.ToString(invC))

                Dim tFOCL As Double
                Dim tFOCM As Double
                Dim tFOCH As Double
                ' These three values are scaled by 1000 into locals in the same way as WOCOST.
                tFOCL = FOCL * 1000
                tFOCM = FOCM * 1000
                tFOCH = FOCH * 1000

                writeText.WriteLine(tFOCL.ToString(invC) & ", " & tFOCM.ToString(invC) & ", " & tFOCH.ToString(invC))
                writeText.WriteLine(OPCL.ToString(invC) & ", " & OPCM.ToString(invC) & ", " & OPCH.ToString(invC))
                writeText.WriteLine(TRPL.ToString(invC) & ", " & TRPM.ToString(invC) & ", " & TRPH.ToString(invC))

                Dim tCTPL As Double
                Dim tCTPM As Double
                Dim tCTPH As Double
                Dim tCIPL As Double
                Dim tCIPM As Double
                Dim tCIPH As Double

                ' The CTP and CIP values are scaled by 1000 into locals, but they are written only
                ' when the matching flag below is 1.
                tCTPL = CTPL * 1000
                tCTPM = CTPM * 1000
                tCTPH = CTPH * 1000
                tCIPL = CIPL * 1000
                tCIPM = CIPM * 1000
                tCIPH = CIPH * 1000

                ' A line is written only when NCT equals 1, and it starts with a literal 1. For
                ' any other NCT the line is left out entirely, and the same holds for NCI below.
                If NCT = 1 Then
                    writeText.WriteLine("1, " & tCTPL.ToString(invC) & ", " & tCTPM.ToString(invC) & ", " & tCTPH.ToString(invC))
                End If

                If NCI = 1 Then
                    writeText.WriteLine("1, " & tCIPL.ToString(invC) & ", " & tCIPM.ToString(invC) & ", " & tCIPH.ToString(invC))
                End If

                writeText.WriteLine("END")
            End If

            ' The deck is flushed and closed before the process starts so that the executable
            ' reads a complete file rather than a partly buffered one.
            writeText.Flush()
            writeText.Close()

            'Execute Fortran
            Dim OutFileName As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\POLYOUT.DAT"
            ' Removing the old output means a run that writes no report makes the read below fail
            ' with a message. Without this step, results from an earlier run would be shown.
            If System.IO.File.Exists(OutFileName) = True Then
                System.IO.File.Delete(OutFileName)
            End If

            'Specify Work Directory for Fortran Executable
            myProcess.StartInfo.WorkingDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui"
            ' The executable is started from the same folder that holds the deck, so it can find
            ' POLYIN.DAT and write POLYOUT.DAT there.
            myProcess.StartInfo.FileName = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\POLY.EXE"
            myProcess.StartInfo.UseShellExecute = False
            myProcess.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            myProcess.Start()
            ' This blocks the form's thread, with no timeout, until the executable exits.
            myProcess.WaitForExit()
            myProcess.Close()

            'Post output file into text box directly
            txtboxResults.Text = ""
            appendText = New System.IO.StreamReader(System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Petroleum Solutions\EORgui\POLYOUT.DAT")
            ' The whole report is copied into the text box as it stands. Parsing it into arrays is
            ' left to ImportOutput.
            txtboxResults.Text = appendText.ReadToEnd
            appendText.Close()

        Catch ex As Exception
            If Not (myProcess Is Nothing) Then
                myProcess.Close()
            End If

            ' Any failure, such as an I/O error, a process start error or a missing output file,
            ' is shown with the form caption as the title, and the method returns normally.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            If Not (myProcess Is Nothing) Then
                myProcess.Close()
            End If

            ' The writer and reader are closed here again on every path. This covers the case
            ' where an exception happened before their explicit Close calls.
            If Not IsNothing(writeText) Then
                writeText.Close()
            End If

            If Not IsNothing(appendText) Then
                appendText.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Parses a report file into the time-step arrays. In each PATTERN PRODUCTION REPORT block,
    ''' nine-column production rows come first, followed by seven-column injection rows. The
    ''' parameter variable is reused as the buffer for the current line.
    ''' </summary>
    Private Sub ImportOutput(ByVal file_name As String)
        Dim readText As System.IO.StreamReader
        Dim totrows As Integer

        ' The arrays are cleared and then re-created with upper bound 10000. Rows fill them from
        ' index 1, so more than 10000 rows raises an exception, which the Catch below reports.
        TimeYRS = Nothing
        OilRate = Nothing
        GasRate = Nothing
        WaterRate = Nothing
        CumOil = Nothing
        CumGas = Nothing
        CumWater = Nothing
        OilRec = Nothing
        WOR = Nothing
        TPV = Nothing
        WIRate = Nothing
        PolyRate = Nothing
        InjPI = Nothing
        CumWI = Nothing
        CumPoly = Nothing

        ReDim TimeYRS(10000)
        ReDim OilRate(10000)
        ReDim GasRate(10000)
        ReDim WaterRate(10000)
        ReDim CumOil(10000)
        ReDim CumGas(10000)
        ReDim CumWater(10000)
        ReDim OilRec(10000)
        ReDim WOR(10000)
        ReDim TPV(10000)
        ReDim WIRate(10000)
        ReDim PolyRate(10000)
        ReDim InjPI(10000)
        ReDim CumWI(10000)
        ReDim CumPoly(10000)

        Try
            readText = New System.IO.StreamReader(file_name)
            ' GetTotalRows is given the same reader. The stream is then rewound to the start
            ' before parsing. ImportRows is only sized here and is not filled by this method.
            totrows = GetTotalRows(readText)
            ImportRows = Nothing
            ReDim ImportRows(totrows)
            Dim Cells() As String

            Dim CalcStep As Integer
            Dim RowStep As Integer
            Dim FindStep As Integer

            readText.BaseStream.Seek(0, SeekOrigin.Begin)
            CalcStep = 1
            FindStep = 1
            RowStep = 2
            ' The first line of the file is read and thrown away before the search for reports
            ' begins.
            file_name = readText.ReadLine()
            NoCalcPoints = 0

            Do While readText.Peek > -1
                file_name = readText.ReadLine()
                ' Blank lines are skipped. A report begins only at a line whose first three tokens
                ' are exactly PATTERN, PRODUCTION and REPORT, and the six lines after that header
                ' are skipped.
                If file_name <> "" Then
                    Cells = Split_String(file_name, " ")
                    If Cells.Length > 2 Then

                        If Trim(Cells(0)) = "PATTERN" And Trim(Cells(1)) = "PRODUCTION" And Trim(Cells(2)) = "REPORT" Then

                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1

                            ' Only lines with exactly nine tokens are stored as production rows.
                            ' The loop ends when a line holds the single token "1". The do-while
                            ' form means at least one line is always read.
                            Do
                                file_name = readText.ReadLine()
                                RowStep = RowStep + 1
                                Cells = Split_String(file_name, " ")
                                If Cells.Length = 9 Then
                                    NoCalcPoints = NoCalcPoints + 1
                                    ' All nine columns are parsed with styles and invC. A value
                                    ' that cannot be parsed throws, and the Catch below reports
                                    ' it.
                                    TimeYRS(NoCalcPoints) = Double.Parse(Cells(0), styles, invC)
                                    OilRate(NoCalcPoints) = Double.Parse(Cells(1), styles, invC)
                                    GasRate(NoCalcPoints) = Double.Parse(Cells(2), styles, invC)
                                    WaterRate(NoCalcPoints) = Double.Parse(Cells(3), styles, invC)
                                    CumOil(NoCalcPoints) = Double.Parse(Cells(4), styles, invC)
                                    CumGas(NoCalcPoints) = Double.Parse(Cells(5), styles, invC)
                                    CumWater(NoCalcPoints) = Double.Parse(Cells(6), styles, invC)
                                    OilRec(NoCalcPoints) = Double.Parse(Cells(7), styles, invC)
                                    WOR(NoCalcPoints) = Double.Parse(Cells(8), styles, invC)
                                End If
                            Loop While Not (Cells.Length = 1 And Cells(0) = "1") 'This is the Last Row

                            'Looking for the next set of output in the file
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            ' Together with the lines around it, six lines are skipped between the
                            ' production table and the injection table.
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1
                            file_name = readText.ReadLine()
                            RowStep = RowStep + 1

                            ' Seven-token lines are counted until their number equals
                            ' NoCalcPoints. Column 0 is not stored. For example, with 12
                            ' production rows, exactly 12 injection rows are read, so both tables
                            ' share the same index for each time step.
                            Dim pointer As Integer = 0
                            Do
                                file_name = readText.ReadLine()
                                RowStep = RowStep + 1
                                Cells = Split_String(file_name, " ")
                                If Cells.Length = 7 Then
                                    pointer = pointer + 1
                                    TPV(pointer) = Double.Parse(Cells(1), styles, invC)
                                    WIRate(pointer) = Double.Parse(Cells(2), styles, invC)
                                    PolyRate(pointer) = Double.Parse(Cells(3), styles, invC)
                                    InjPI(pointer) = Double.Parse(Cells(4), styles, invC)
                                    CumWI(pointer) = Double.Parse(Cells(5), styles, invC)
                                    CumPoly(pointer) = Double.Parse(Cells(6), styles, invC)
                                End If
                            Loop While pointer <> NoCalcPoints

                            ' One more line after the injection table is read and ignored before
                            ' the search for the next header resumes.
                            file_name = readText.ReadLine()
                        End If
                    End If
                End If

                RowStep += 1
            Loop

            ' The arrays are trimmed to upper bound NoCalcPoints + 1 while their contents are
            ' kept. With 12 points this gives indices 0 to 13, where data sits at 1 to 12 and
            ' indices 0 and 13 hold 0.
            ReDim Preserve TimeYRS(NoCalcPoints + 1)
            ReDim Preserve OilRate(NoCalcPoints + 1)
            ReDim Preserve GasRate(NoCalcPoints + 1)
            ReDim Preserve WaterRate(NoCalcPoints + 1)
            ReDim Preserve CumOil(NoCalcPoints + 1)
            ReDim Preserve CumGas(NoCalcPoints + 1)
            ReDim Preserve CumWater(NoCalcPoints + 1)
            ReDim Preserve OilRec(NoCalcPoints + 1)
            ReDim Preserve WOR(NoCalcPoints + 1)
            ReDim Preserve TPV(NoCalcPoints + 1)
            ReDim Preserve WIRate(NoCalcPoints + 1)
            ReDim Preserve PolyRate(NoCalcPoints + 1)
            ReDim Preserve InjPI(NoCalcPoints + 1)
            ReDim Preserve CumWI(NoCalcPoints + 1)
            ReDim Preserve CumPoly(NoCalcPoints + 1)

        Catch ex As Exception
            ' On an error the message is shown, and the arrays keep whatever was parsed so far,
            ' still at their 10000 size.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' The reader is closed on every path. It stays Nothing only if opening the file itself
            ' failed.
            If Not (readText Is Nothing) Then
                readText.Close()
            End If
        End Try
    End Sub
End Class
