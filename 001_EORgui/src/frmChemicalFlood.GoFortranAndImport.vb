' Builds the input file for an external chemical-flood program from values held in class-level
' fields, runs that program, and reads back what it produces. GoFortran writes CHEMIN.DAT line by
' line in a fixed order into a folder under CommonApplicationData. It then deletes any old
' CHEMOUT.DAT there, runs CHEM.EXE from the same folder with a hidden window, waits for it to
' finish, and copies the whole of CHEMOUT.DAT into txtboxResults. ImportOutput separately scans a
' named output file for its pattern production report table and fills the shared rate and
' cumulative arrays from it, one row per time step.
Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form

#Region "Input parameters"

#End Region

#Region "Output data"
#End Region
   
#Region "Execute FORTRAN code"
    ''' <summary>
    ''' Each WriteLine produces one comma-separated record, so the reading program depends on the
    ''' line order and on the field order within each line. Inserting, removing or reordering a
    ''' field shifts everything after it. The economics block is appended only when IECON is 1.
    ''' </summary>
    Public Sub GoFortran()

        Dim objStreamWriter As System.IO.StreamWriter 'Creates the file "CHEMIN.DAT"
        Dim strPath_ROOT As String
        Dim strTEMP As Double
        Dim strSALN As Double
        Dim strFOCL As Double
        Dim strFOCM As Double
        Dim strFOCH As Double
        Dim strCTPL As Double
        Dim strCTPM As Double
        Dim strCTPH As Double
        Dim strCIPL As Double
        Dim strCIPM As Double
        Dim strCIPH As Double
        Dim strWOCOST As Double
        Dim MyProc As Process
        Dim objStreamReader As IO.StreamReader

        ' The title is taken from the text box at run time, so edits made after the last save
        ' still reach the input file.
        TITLE = txtTitle.Text

        'Write input data to file "CHEMIN.DAT"
        objStreamWriter = New System.IO.StreamWriter(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEMIN.DAT")

        'Convert units for FORTRAN
        strTEMP = TEMP * 10
        ' Scaled copies are written beside the unscaled ones rather than replacing them. For
        ' example, TEMP 150 gives strTEMP 1500, and both values go on the same line.
        strSALN = SALN * 10
        ' Multiplies by 1000, so a WOCOST of 2.5 is written as 2500 in the economics cost line.
        strWOCOST = WOCOST * 1000

        objStreamWriter.WriteLine(TITLE)
        objStreamWriter.WriteLine(IECON & ", " & ICAUST & ", " & ILIT & ", " & NPC)

        objStreamWriter.WriteLine(TEMP.ToString(invC) & ", " & strTEMP.ToString(invC) & ", " & SALN.ToString(invC) & ", " & strSALN.ToString(invC) & ", " & PFORM.ToString(invC))
        objStreamWriter.WriteLine(OOIP.ToString(invC) & ", " & COIL.ToString(invC) & ", " & FBW.ToString(invC) & ", " & FGC.ToString(invC) & ", " & RS.ToString(invC))
        objStreamWriter.WriteLine(BOI.ToString(invC) & ", " & BOF.ToString(invC) & ", " & BW.ToString(invC) & ", " & VISO.ToString(invC) & ", " & VISW.ToString(invC) & ", " & API.ToString(invC) & ", " & SGG.ToString(invC))
        objStreamWriter.WriteLine(POROS.ToString(invC) & ", " & PERM.ToString(invC) & ", " & THICK.ToString(invC) & ", " & VDP.ToString(invC) & ", " & DSIN.ToString(invC) & ", " & WCLAY.ToString(invC) & ", " & XKVKH.ToString(invC))
        objStreamWriter.WriteLine(RHOR.ToString(invC) & ", " & RHOS.ToString(invC) & ", " & CS.ToString(invC) & ", " & VPSDS.ToString(invC) & ", " & EDIN.ToString(invC))
        objStreamWriter.WriteLine(SWCN.ToString(invC) & ", " & SORW.ToString(invC) & ", " & XKROE.ToString(invC) & ", " & XKRWE.ToString(invC) & ", " & XNO.ToString(invC) & ", " & XNW.ToString(invC))
        objStreamWriter.WriteLine(DEPTH.ToString(invC) & ", " & AREA.ToString(invC) & ", " & QSS.ToString(invC) & ", " & CP.ToString(invC) & ", " & VPMB.ToString(invC))

        ' With IECON 0 the file ends after the reservoir section. With IECON 1 a second title and
        ' the economics data follow. Any other value writes no END line at all.
        If IECON = 0 Then
            objStreamWriter.WriteLine("END")
        ElseIf IECON = 1 Then
            objStreamWriter.WriteLine(TITLE)
            ' MYears also controls how many PATI_String lines are written further down.
            objStreamWriter.WriteLine(MYears & ", " & ISTATE & ", " & IDIST & ", " & IOUT2 & ", " & IFIT & ", " & IDAT & ", " & NCT & ", " & NCI & ", " & IDISC & ", " & ISO & ", " & IPLIF & ", " & IDEBT)
            objStreamWriter.WriteLine("0, 0, 0, 0")
            objStreamWriter.WriteLine(CCHM.ToString(invC) & ", " & CSCAP.ToString(invC) & ", " & CWAT.ToString(invC) & ", " & CWCAP.ToString(invC) & ", " & strWOCOST.ToString(invC) & ", " & WTCOST.ToString(invC))
            objStreamWriter.WriteLine(WCAP.ToString(invC) & ", " & UNCO.ToString(invC) & ", " & COSTRT.ToString(invC))
            objStreamWriter.WriteLine(XDR.ToString(invC) & ", " & XINF.ToString(invC) & ", " & XROY.ToString(invC) & ", " & XSEV.ToString(invC) & ", " & XFIT.ToString(invC) & ", " & XTCR.ToString(invC) & ", " & DTIM.ToString(invC) & ", " & XSTX.ToString(invC))
            ' The year written here is taken from StartDate using Year(); the other fields on this
            ' line are fixed literals.
            objStreamWriter.WriteLine("0, 1991, 1993, " & CStr(Year(StartDate)) & ", 23.07")
            objStreamWriter.WriteLine(ESCPO.ToString(invC) & ", " & ESCPG.ToString(invC) & ", " & ESCPI.ToString(invC) & ", " & ESCFO.ToString(invC) & ", " & ESCTR.ToString(invC) & ", " & ESCCT.ToString(invC) & ", " & ESCCI.ToString(invC) & ", " & ESCWO.ToString(invC))
            objStreamWriter.WriteLine("0, 0, 0")

            ' One PATI_String line is written for each started block of ten years, up to five
            ' lines. For example, MYears 25 falls in the 20–30 branch and writes three lines.
            ' MYears 0 or below, or above 50, writes none.
            If MYears > 0 And MYears <= 10 Then
                objStreamWriter.WriteLine(PATI_String1)
            ElseIf MYears > 10 And MYears <= 20 Then
                objStreamWriter.WriteLine(PATI_String1)
                objStreamWriter.WriteLine(PATI_String2)
            ElseIf MYears > 20 And MYears <= 30 Then
                objStreamWriter.WriteLine(PATI_String1)
                objStreamWriter.WriteLine(PATI_String2)
                objStreamWriter.WriteLine(PATI_String3)
            ElseIf MYears > 30 And MYears <= 40 Then
                objStreamWriter.WriteLine(PATI_String1)
                objStreamWriter.WriteLine(PATI_String2)
                objStreamWriter.WriteLine(PATI_String3)
                objStreamWriter.WriteLine(PATI_String4)
            ElseIf MYears > 40 And MYears <= 50 Then
                objStreamWriter.WriteLine(PATI_String1)
                objStreamWriter.WriteLine(PATI_String2)
                objStreamWriter.WriteLine(PATI_String3)
                objStreamWriter.WriteLine(PATI_String4)
                objStreamWriter.WriteLine(PATI_String5)
            End If

            ' The cost inputs are scaled by 1000 only here, just before being written; the fields
            ' themselves keep their unscaled values.
            strFOCL = FOCL * 1000
            strFOCM = FOCM * 1000
            strFOCH = FOCH * 1000
            strCTPL = CTPL * 1000
            strCTPM = CTPM * 1000
            strCTPH = CTPH * 1000
            strCIPL = CIPL * 1000
            strCIPM = CIPM * 1000
            strCIPH = CIPH * 1000

            objStreamWriter.WriteLine(POL.ToString(invC) & ", " & POM.ToString(invC) & ", " & POH.ToString(invC))
            objStreamWriter.WriteLine(PGL.ToString(invC) & ", " & PGM.ToString(invC) & ", " & PGH.ToString(invC))
            objStreamWriter.WriteLine(PIL.ToString(invC) & ", " & PIM.ToString(invC) & ", " & PIH.ToString(invC))
            objStreamWriter.WriteLine(PPL.ToString(invC) & ", " & PPM.ToString(invC) & ", " & PPH.ToString(invC))
            objStreamWriter.WriteLine(strFOCL.ToString(invC) & ", " & strFOCM.ToString(invC) & ", " & strFOCH.ToString(invC))
            objStreamWriter.WriteLine(OPCL.ToString(invC) & ", " & OPCM.ToString(invC) & ", " & OPCH.ToString(invC))
            objStreamWriter.WriteLine(TRPL.ToString(invC) & ", " & TRPM.ToString(invC) & ", " & TRPH.ToString(invC))
            ' The tangible and intangible cost lines are present only when their flags are exactly
            ' 1, and each begins with a literal 1. For any other flag value the line is left out.
            If NCT = 1 Then
                objStreamWriter.WriteLine("1, " & strCTPL.ToString(invC) & ", " & strCTPM.ToString(invC) & ", " & strCTPH.ToString(invC))
            End If
            If NCI = 1 Then
                objStreamWriter.WriteLine("1, " & strCIPL.ToString(invC) & ", " & strCIPM.ToString(invC) & ", " & strCIPH.ToString(invC))
            End If
            objStreamWriter.WriteLine("END")
        End If

        ' The writer must be flushed and closed before the process starts, so that CHEM.EXE sees a
        ' complete file that is no longer held open.
        objStreamWriter.Flush()
        objStreamWriter.Close()

        'Manage CHEMOUT.DAT
        strPath_ROOT = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEMOUT.DAT"

        ' Removing the previous output first means the text shown afterwards can only come from
        ' this run.
        If System.IO.File.Exists(strPath_ROOT) Then
            System.IO.File.Delete(strPath_ROOT)
        End If

        '*********************************************
        'Run Chemflood
        '*********************************************
        MyProc = New Process()
        ' The working directory is the same folder that holds CHEMIN.DAT and CHEMOUT.DAT, so the
        ' executable finds both files there.
        MyProc.StartInfo.WorkingDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui"
        MyProc.StartInfo.FileName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEM.EXE"
        MyProc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        MyProc.Start()
        ' WaitForExit blocks the form's thread until the run ends, which ensures CHEMOUT.DAT is
        ' complete before it is read.
        MyProc.WaitForExit()
        MyProc.Close()

        'Update display of output data - results section
        txtboxResults.Text = ""
        ' The output is shown as raw text; this method does not parse it into the arrays.
        objStreamReader = New System.IO.StreamReader(System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Petroleum Solutions\EORgui\CHEMOUT.DAT")
        txtboxResults.Text = objStreamReader.ReadToEnd
        objStreamReader.Close()

    End Sub

#End Region

#Region "Results File"

    ''' <summary>
    ''' Clears and resizes the nine result arrays, then reads the file until its end. When a PATTERN
    ''' PRODUCTION REPORT heading is found, the table that follows is parsed. Any exception is shown
    ''' in a message box with the form's caption, and the reader is closed in the Finally block on
    ''' every path.
    ''' </summary>
    Private Sub ImportOutput(ByVal file_name As String)

        Dim filein As System.IO.StreamReader = Nothing
        Dim afile As String
        Dim RowCount As Integer
        Dim ReportFlag As Integer
        Dim TableReadingBegin As Integer
        Dim TotalLineCount As Integer
        Dim Words() As String

        'Release memory before assigning new memory
        TimeYRS = Nothing
        OilRate = Nothing
        GasRate = Nothing
        WaterRate = Nothing
        CumOil = Nothing
        CumGas = Nothing
        CumWater = Nothing

        ' A fixed upper bound of 10000 gives room for the table before its length is known; the
        ' arrays are trimmed after parsing.
        ReDim TimeYRS(10000)
        ReDim OilRate(10000)
        ReDim GasRate(10000)
        ReDim WaterRate(10000)
        ReDim CumOil(10000)
        ReDim CumGas(10000)
        ReDim CumWater(10000)
        ReDim CumSurf(10000)
        ReDim CumPoly(10000)

        Try

            filein = New System.IO.StreamReader(file_name)

            ' The row count read here sizes ImportRows; reading it consumes the reader, which is
            ' why the stream is repositioned next.
            Dim totalrows As Integer = _Shared.GetTotalRows(filein)

            'Release memory before assigning new memory
            ImportRows = Nothing

            ReDim ImportRows(totalrows)

            filein.BaseStream.Seek(0, System.IO.SeekOrigin.Begin)

            RowCount = 1
            ReportFlag = 1
            TableReadingBegin = 1
            TotalLineCount = 2

            ' The first line of the file is read and discarded before the loop starts.
            afile = filein.ReadLine()

            While filein.Peek() > -1

                afile = filein.ReadLine()

                If afile <> "" Then

                    ' Only lines of at least three words are compared with the heading, because
                    ' the test reads Words(0) to Words(2).
                    Words = _Shared.Split_String(afile, " ")

                    If Words.Length > 2 Then
                        If (Trim(Words(0)) = "PATTERN") And (Trim(Words(1)) = "PRODUCTION") And (Trim(Words(2)) = "REPORT") Then
                            ' The five lines right after the heading are skipped unread; the data
                            ' rows are taken to start after them.
                            afile = filein.ReadLine()
                            TotalLineCount = TotalLineCount + 1
                            afile = filein.ReadLine()
                            TotalLineCount = TotalLineCount + 1
                            afile = filein.ReadLine()
                            TotalLineCount = TotalLineCount + 1
                            afile = filein.ReadLine()
                            TotalLineCount = TotalLineCount + 1
                            afile = filein.ReadLine()
                            TotalLineCount = TotalLineCount + 1

                            ' The counter is incremented before each store, so the first row goes
                            ' to index 2 and indices 0 and 1 stay zero.
                            NoCalcPoints = 1

                            Do 'Reading Pattern Production Report Section
                                afile = filein.ReadLine()
                                TotalLineCount = TotalLineCount + 1
                                Words = _Shared.Split_String(afile, " ")
                                ' Only lines that split into exactly ten words are stored;
                                ' Words(0) is not used. For example, three such rows fill indices
                                ' 2, 3 and 4, and NoCalcPoints ends at 4.
                                If Words.Length = 10 Then
                                    NoCalcPoints = NoCalcPoints + 1
                                    TimeYRS(NoCalcPoints) = Double.Parse(Words(1), styles, invC)
                                    OilRate(NoCalcPoints) = Double.Parse(Words(2), styles, invC) 'bbl/day
                                    GasRate(NoCalcPoints) = Double.Parse(Words(3), styles, invC) 'Mscf/day
                                    WaterRate(NoCalcPoints) = Double.Parse(Words(4), styles, invC) 'bbl/day
                                    CumOil(NoCalcPoints) = Double.Parse(Words(5), styles, invC) 'thousand bbls
                                    CumGas(NoCalcPoints) = Double.Parse(Words(6), styles, invC) 'MMscf
                                    CumWater(NoCalcPoints) = Double.Parse(Words(7), styles, invC) 'thousand bbls
                                    CumSurf(NoCalcPoints) = Double.Parse(Words(8), styles, invC) 'thousand bbls (water + surfactant)
                                    CumPoly(NoCalcPoints) = Double.Parse(Words(9), styles, invC) 'thousand bbls (water + polymer)
                                End If
                            Loop While Not (Words.Length = 1 And Words(0) = "1")

                            'Trim arrays
                            ReDim Preserve TimeYRS(NoCalcPoints)
                            ReDim Preserve OilRate(NoCalcPoints)
                            ReDim Preserve GasRate(NoCalcPoints)
                            ReDim Preserve WaterRate(NoCalcPoints)
                            ReDim Preserve CumOil(NoCalcPoints)
                            ReDim Preserve CumGas(NoCalcPoints)
                            ReDim Preserve CumWater(NoCalcPoints)
                            ReDim Preserve CumSurf(NoCalcPoints)
                            ReDim Preserve CumPoly(NoCalcPoints)

                            ' After the table, one more line is consumed before the outer loop
                            ' continues.
                            afile = filein.ReadLine()
                        End If
                    End If
                End If

                TotalLineCount = TotalLineCount + 1
            End While

            ' Exit Sub still runs the Finally block, so the reader is closed on a normal return as
            ' well.
            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally

            If Not filein Is Nothing Then
                filein.Close()
            End If

        End Try

    End Sub

#End Region

End Class
