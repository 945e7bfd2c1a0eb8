' Reads a fixed-width economics report file and loads it into the form's per-year Double arrays
' and into eSummaryValues. A first pass collects raw text. Lines after a "0UNDISCOUNTED MEAN"
' header are cut into up to ten 8-character columns in Data2. Lines after a "PRODUCTION SUMMARY"
' header are cut into a label and a value in Data4. A second pass parses those strings by fixed
' row offsets into the arrays declared here. ReDim clears them on every import, so each call
' replaces the previous file's results.
Imports System.IO
Imports System.Globalization

Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Per-year series filled at indices 1 to 50: five blocks of ten columns each. Index 0 is never
    ''' written.
    ''' </summary>
    Private eYears(), eOVOL(), eGVOL(), eWVOL(), eSURFVOL(), ePOLYVOL(),
            eORATE(), eGRATE(), eWRATE(), eSURFRATE(), ePOLYRATE(),
            eOSOLD(), eGSOLD(), eOPRICE(), eGPRICE(), eOSALES(), eGSALES(), eTSALES(), eROY(), ENETSALES(),
            eSEVT(),
            eFOC(), eVOC(),
            eCHEMPUR(), eCHEMHC(), eWWOC(), ePWTC(), eOVHD(), eTOC(),
            eNOI(), eCNOI(), eWC(), eTC(), eIC(), eCCFBT(), eSTIT(), eIDEP(),
            eNTI(),
            eFIT(), eAATCF(),
            eCCFAT() As Double

    ''' <summary>
    ''' Any exception, from opening, reading, slicing or the summary parse, is caught here and shown
    ''' to the user. Arrays already filled keep their values.
    ''' </summary>
    Private Sub ImportOutput_Economics(ByVal file_name As String)
        Dim FromFile As StreamReader
        Dim Data2(250, 10) As String '251 rows, 11 columns
        ' Start offsets of each fixed-width column. Entry 0 is the 40-wide label field, which is
        ' never copied because the column loop starts at 1.
        Dim i(10) As Integer
        i(0) = 2
        i(1) = 42
        i(2) = 50
        i(3) = 58
        i(4) = 66
        i(5) = 74
        i(6) = 82
        i(7) = 90
        i(8) = 98
        i(9) = 106
        i(10) = 114
        ' Widths that match the offsets above: each data column is 8 characters, so column k
        ' covers i(k) to i(k)+7.
        Dim iw(10) As Integer
        iw(0) = 40
        iw(1) = 8
        iw(2) = 8
        iw(3) = 8
        iw(4) = 8
        iw(5) = 8
        iw(6) = 8
        iw(7) = 8
        iw(8) = 8
        iw(9) = 8
        iw(10) = 8
        Dim j4(1), i4(1) As Integer
        ' Summary lines hold a 41-character label starting at offset 4 and a 10-character value
        ' starting at offset 45. Only the value (column 1) is parsed later.
        j4(0) = 4 : j4(1) = 45
        i4(0) = 41 : i4(1) = 10
        ' Size 50 gives indices 0 to 50, enough for the five blocks of ten columns that the
        ' conversion loop writes.
        ReDim eYears(50), eOVOL(50), eGVOL(50), eWVOL(50), eSURFVOL(50), ePOLYVOL(50),
        eORATE(50), eGRATE(50), eWRATE(50), eSURFRATE(50), ePOLYRATE(50),
        eOSOLD(50), eGSOLD(50), eOPRICE(50), eGPRICE(50), eOSALES(50), eGSALES(50), eTSALES(50), eROY(50), ENETSALES(50),
        eSEVT(50),
        eFOC(50), eVOC(50),
        eCHEMPUR(50), eCHEMHC(50), eWWOC(50), ePWTC(50), eOVHD(50), eTOC(50),
        eNOI(50), eCNOI(50), eWC(50), eTC(50), eIC(50), eCCFBT(50), eSTIT(50), eIDEP(50),
        eNTI(50),
        eFIT(50), eAATCF(50),
        eCCFAT(50)

        ' Rows 1 to 38 hold summary lines in the order they were met. Row 0 is never used.
        Dim Data4(38, 1) As String
        'this is for summary since it's not always in the same rows
        ReDim eSummaryValues(38)

        Try
            FromFile = New StreamReader(file_name)
            ' GetTotalRows consumes the reader to size ImportRows. The stream is then rewound so
            ' the parse below starts again at the top.
            Dim tots As Integer = GetTotalRows(FromFile)
            ReDim ImportRows(tots)
            FromFile.BaseStream.Seek(0, SeekOrigin.Begin) 'go to beginning of file
            Dim curr_Row1 As Integer = 0
            Dim curr_Row4 As Integer = 0
            Dim ColCount As Integer = 0
            ' The first line of the file is read and discarded before scanning for section
            ' headers.
            Dim buffer As String = FromFile.ReadLine()
            Dim r As Integer
            Dim k As Integer
            Dim value() As String

            Do While FromFile.Peek() > -1
                buffer = FromFile.ReadLine()
                If Not buffer = "" Then
                    'Spaces once in final output are "": every new entry has two spaces.
                    value = Split_String(buffer, " ")
                    ' Both headers are two words, so lines with fewer tokens cannot start a
                    ' section.
                    If value.Length > 1 Then
                        If Trim(value(0)) = "0UNDISCOUNTED" And Trim(value(1)) = "MEAN" Then
                            ' Skips one line after the header so the next read lands on table
                            ' data.
                            buffer = FromFile.ReadLine() 'ReadLine twice to get beyond dashes
                            Do
                                buffer = FromFile.ReadLine
                                value = Split_String(buffer, " ")
                                If value.Length > 1 Then 'an "empty" RowValue will have length 1
                                    ' Only lines with at least two tokens count as data rows. Each
                                    ' block of the report supplies 49 such rows, which the offsets
                                    ' further down rely on.
                                    curr_Row1 = curr_Row1 + 1

                                    'determine how many columns to read
                                    If buffer.Length = 50 Then
                                        ColCount = 1
                                    ElseIf buffer.Length = 58 Then
                                        ColCount = 2
                                    ElseIf buffer.Length = 66 Then
                                        ColCount = 3
                                    ElseIf buffer.Length = 74 Then
                                        ColCount = 4
                                    ElseIf buffer.Length = 82 Then
                                        ColCount = 5
                                    ElseIf buffer.Length = 90 Then
                                        ColCount = 6
                                    ElseIf buffer.Length = 98 Then
                                        ColCount = 7
                                    ElseIf buffer.Length = 106 Then
                                        ColCount = 8
                                    ElseIf buffer.Length = 114 Then
                                        ColCount = 9
                                    Else
                                        ColCount = 10
                                    End If

                                    For k = 1 To ColCount
                                        Data2(curr_Row1, k) = buffer.Substring(i(k), iw(k))
                                    Next
                                End If

                                ' should end with "1" if everything has been entered
                            Loop While Not ((value.Length = 1) And (value(0) = "1"))
                        ElseIf Trim(value(0)) = "PRODUCTION" And Trim(value(1)) = "SUMMARY" Then
                            Do
                                buffer = FromFile.ReadLine

                                value = Split_String(buffer, " ")
                                ' Lines with fewer than three tokens are skipped, as is the
                                ' "PROFITABILITY" line. Every other line takes the next Data4 row,
                                ' so a 39th such line would overflow Data4 and end up in the
                                ' Catch.
                                If value.Length > 2 Then
                                    If Not value(1) = "PROFITABILITY" Then
                                        curr_Row4 = curr_Row4 + 1
                                        For k = 0 To 1 'only 2 columns
                                            Data4(curr_Row4, k) = buffer.Substring(j4(k), i4(k))
                                        Next k
                                    End If
                                End If

                                ' should end with "1" if everything has been entered
                            Loop While Not ((value.Length = 1) And (value(0) = "1"))
                        End If
                    End If
                End If
            Loop

            'Summary parameters
            For k = 1 To 38
                ' Unlike the yearly values, this uses Parse, so a missing or malformed summary
                ' entry throws and aborts the rest of the import through the Catch.
                eSummaryValues(k) = Double.Parse(Data4(k, 1), styles, invC)
            Next

            For curr_Row1 = 1 To 5 'rows with title
                For w As Integer = 1 To 10 'columns (w=1 IS YEAR)
                    ' Block b uses Data2 rows starting at 1+(b-1)*49 and writes to indices
                    ' (b-1)*10+w. For example, block 3, column 4 reads eOVOL from Data2(3+98=101,
                    ' 4) into eOVOL(24). TryParse leaves 0 for a missing or unparsable cell, so
                    ' short rows give zeros.
                    Double.TryParse(Data2(1 + (curr_Row1 - 1) * 49, w), styles, invC, eYears((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(3 + (curr_Row1 - 1) * 49, w), styles, invC, eOVOL((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(4 + (curr_Row1 - 1) * 49, w), styles, invC, eGVOL((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(5 + (curr_Row1 - 1) * 49, w), styles, invC, eWVOL((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(6 + (curr_Row1 - 1) * 49, w), styles, invC, eSURFVOL((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(7 + (curr_Row1 - 1) * 49, w), styles, invC, ePOLYVOL((curr_Row1 - 1) * 10 + w))
                    ' Each rate is the matching volume divided by 0.365. For example, a volume of
                    ' 73 gives a rate of 200. The volume lines above must run first.
                    eORATE((curr_Row1 - 1) * 10 + w) = eOVOL((curr_Row1 - 1) * 10 + w) / 0.365
                    eGRATE((curr_Row1 - 1) * 10 + w) = eGVOL((curr_Row1 - 1) * 10 + w) / 0.365
                    eWRATE((curr_Row1 - 1) * 10 + w) = eWVOL((curr_Row1 - 1) * 10 + w) / 0.365
                    eSURFRATE((curr_Row1 - 1) * 10 + w) = eSURFVOL((curr_Row1 - 1) * 10 + w) / 0.365
                    ePOLYRATE((curr_Row1 - 1) * 10 + w) = ePOLYVOL((curr_Row1 - 1) * 10 + w) / 0.365
                    ' Data2 rows 8 to 11, 21, 37 to 42 and 45 of each block are not read into any
                    ' array.
                    Double.TryParse(Data2(12 + (curr_Row1 - 1) * 49, w), styles, invC, eOSOLD((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(13 + (curr_Row1 - 1) * 49, w), styles, invC, eGSOLD((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(14 + (curr_Row1 - 1) * 49, w), styles, invC, eOPRICE((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(15 + (curr_Row1 - 1) * 49, w), styles, invC, eGPRICE((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(16 + (curr_Row1 - 1) * 49, w), styles, invC, eOSALES((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(17 + (curr_Row1 - 1) * 49, w), styles, invC, eGSALES((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(18 + (curr_Row1 - 1) * 49, w), styles, invC, eTSALES((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(19 + (curr_Row1 - 1) * 49, w), styles, invC, eROY((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(20 + (curr_Row1 - 1) * 49, w), styles, invC, ENETSALES((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(22 + (curr_Row1 - 1) * 49, w), styles, invC, eSEVT((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(23 + (curr_Row1 - 1) * 49, w), styles, invC, eFOC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(24 + (curr_Row1 - 1) * 49, w), styles, invC, eVOC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(25 + (curr_Row1 - 1) * 49, w), styles, invC, eCHEMPUR((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(26 + (curr_Row1 - 1) * 49, w), styles, invC, eCHEMHC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(27 + (curr_Row1 - 1) * 49, w), styles, invC, eWWOC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(28 + (curr_Row1 - 1) * 49, w), styles, invC, ePWTC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(29 + (curr_Row1 - 1) * 49, w), styles, invC, eOVHD((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(30 + (curr_Row1 - 1) * 49, w), styles, invC, eTOC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(31 + (curr_Row1 - 1) * 49, w), styles, invC, eNOI((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(32 + (curr_Row1 - 1) * 49, w), styles, invC, eCNOI((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(33 + (curr_Row1 - 1) * 49, w), styles, invC, eWC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(34 + (curr_Row1 - 1) * 49, w), styles, invC, eTC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(35 + (curr_Row1 - 1) * 49, w), styles, invC, eIC((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(36 + (curr_Row1 - 1) * 49, w), styles, invC, eCCFBT((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(43 + (curr_Row1 - 1) * 49, w), styles, invC, eSTIT((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(44 + (curr_Row1 - 1) * 49, w), styles, invC, eIDEP((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(46 + (curr_Row1 - 1) * 49, w), styles, invC, eNTI((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(47 + (curr_Row1 - 1) * 49, w), styles, invC, eFIT((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(48 + (curr_Row1 - 1) * 49, w), styles, invC, eAATCF((curr_Row1 - 1) * 10 + w))
                    Double.TryParse(Data2(49 + (curr_Row1 - 1) * 49, w), styles, invC, eCCFAT((curr_Row1 - 1) * 10 + w))
                Next w
            Next curr_Row1

        Catch Err As Exception
            ' The error text is shown with the form's caption as the dialog title.
            MessageBox.Show(Err.Message, Me.Text)
        Finally
            ' FromFile is Nothing if the StreamReader constructor threw, so the check avoids
            ' calling Close on nothing.
            If Not FromFile Is Nothing Then FromFile.Close()
        End Try

    End Sub

End Class
