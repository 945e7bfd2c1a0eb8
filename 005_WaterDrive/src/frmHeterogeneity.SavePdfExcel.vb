' Saves the heterogeneity inputs to an XML file and exports the current statistics and three
' charts as a PDF report or an Excel workbook. Point data comes from the form's arrays Depth,
' Thickness, Porosity and Permeability, indexed 1 to NoPoints, and the statistics come from fields
' such as AvgPoro, MedPerm and LorenzNo. Both exports print these values as they stand when the
' button is pressed. Each chart is first rendered as a PNG into a memory stream and then loaded as
' a Bitmap. The PDF export builds every page in the shared _c1pdf document before the user picks a
' file name, while the Excel export asks for the file name first.
Imports System.Math
Imports System.Globalization
Imports System.IO.MemoryStream
Imports C1.C1Pdf
Imports C1.C1Excel
Imports _Shared

Partial Friend Class frmHeterogeneity
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


#Region " Local Variables "


    'Input Fields

    'Calculated fields

#End Region

#Region " Save Data procedures "

    ''' <summary>
    ''' Writes a root Heterogeneity_Data element holding Units, NoPoints and four comma-separated
    ''' value lists. The window caption takes the new file title before any writing starts, so it
    ''' changes even when the write fails.
    ''' </summary>
    Private Sub SaveData(ByVal file_name As String)
        Text = "Heterogeneity Coefficients [" & FileTitle(file_name) & "]"
        Dim xmlDataWrite As System.Xml.XmlTextWriter = Nothing
        xmlDataWrite = New System.Xml.XmlTextWriter(file_name, System.Text.Encoding.UTF8)
        xmlDataWrite.Formatting = Xml.Formatting.Indented
        xmlDataWrite.Indentation = 4
        Try
            xmlDataWrite.WriteStartElement("Heterogeneity_Data")

            'Settings Variables, Incremental in number, start from cboInputUnits.index = 0
            If (cboAppUnits.SelectedIndex = 1) Then
                AppUnits = "Metric"
            Else
                AppUnits = "Oilfield"
            End If
            ' From the check above, index 1 gives "Metric" and every other index gives "Oilfield",
            ' including -1 when nothing is selected. The result is also stored back in AppUnits,
            ' not just written to the file.
            xmlDataWrite.WriteElementString("Units", AppUnits)
            ' WriteElementString takes a string, so NoPoints is converted implicitly here.
            xmlDataWrite.WriteElementString("NoPoints", NoPoints)

            ' When there are zero points the four list elements are left out entirely, so any
            ' reader of this file must handle their absence.
            If NoPoints > 0 Then
                Dim I As Integer
                Dim DepthString, ThkString, PoroString, PermString As String

                ' Builds each list with a comma after every value except the last. Because I =
                ' NoPoints is tested first, a single point gives just "v1", and &= onto the
                ' still-Nothing string acts as an append to an empty string. With three depths
                ' 1000, 1010 and 1020 the result is "1000,1010,1020".
                For I = 1 To NoPoints
                    If I = NoPoints Then
                        ' Values are formatted with invC, so the text of each number does not
                        ' depend on the form's display culture.
                        DepthString &= Depth(I).ToString(invC)
                        ThkString &= Thickness(I).ToString(invC)
                        PoroString &= Porosity(I).ToString(invC)
                        PermString &= Permeability(I).ToString(invC)
                    ElseIf I = 1 Then
                        ' The first value starts each string fresh and drops whatever the variable
                        ' held before.
                        DepthString = Depth(I).ToString(invC) & ","
                        ThkString = Thickness(I).ToString(invC) & ","
                        PoroString = Porosity(I).ToString(invC) & ","
                        PermString = Permeability(I).ToString(invC) & ","
                    ElseIf I > 1 And I < NoPoints Then
                        DepthString &= Depth(I).ToString(invC) & ","
                        ThkString &= Thickness(I).ToString(invC) & ","
                        PoroString &= Porosity(I).ToString(invC) & ","
                        PermString &= Permeability(I).ToString(invC) & ","
                    End If
                Next I

                ' The four lists are written in matching order, so position k in each list
                ' describes the same point.
                xmlDataWrite.WriteElementString("DepthString", DepthString)
                xmlDataWrite.WriteElementString("ThicknessString", ThkString)
                xmlDataWrite.WriteElementString("PorosityString", PoroString)
                xmlDataWrite.WriteElementString("PermeabilityString", PermString)

            End If

            ' Closes the root element before the writer is closed, keeping the XML well formed.
            xmlDataWrite.WriteEndElement()

            ' Close flushes the indented output to disk, and the Finally block closes the writer
            ' again when an exception ends the Try early.
            xmlDataWrite.Close()

        Catch objException As Exception
            ' Errors are only shown to the user, not rethrown, so the caller cannot tell that the
            ' save failed.
            MsgBox(objException.Message)
        Finally
            xmlDataWrite.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Index 0 maps to Oilfield and index 1 to Metric, and any other index keeps the previous
    ''' AppUnits. The choice is persisted to My.Settings, the grid is reloaded with the same point
    ''' count, and the depth axis title is switched to match.
    ''' </summary>
    Private Sub cboAppUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAppUnits.SelectedIndexChanged
        If cboAppUnits.SelectedIndex = 0 Then
            AppUnits = "Oilfield"
        ElseIf cboAppUnits.SelectedIndex = 1 Then
            AppUnits = "Metric"
        End If

        My.Settings.AppUnits = AppUnits
        Grid_Import(NoPoints)

        If AppUnits = "Metric" Then
            chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
        Else
            chartInput.ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
        End If
    End Sub
#End Region

#Region " Process Form "

    ''' <summary>
    ''' Builds a four-page report: statistics, the input chart, the Lorenz coefficient with its
    ''' chart, and the Dykstra-Parsons value with its chart. It then adds footers and only
    ''' afterwards shows the save dialog. Clear is needed because _c1pdf is a field that still holds
    ''' the pages from any earlier export.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        Cursor = Cursors.WaitCursor
        _c1pdf.Clear()

        _c1pdf.DocumentInfo.Title = Text
        _c1pdf.DocumentInfo.Author = System.Environment.UserName.ToString
        _c1pdf.DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
        _c1pdf.DocumentInfo.Creator = "WaterDrive. " & CopyRightString
        _c1pdf.DocumentInfo.CreationDate = Format(Now, "Long Date")

        ' Every page lays out inside this margin-inset rectangle, and each heading or row moves
        ' rc1 down from its top edge.
        Dim rcPage As RectangleF = GetPageRect()
        Dim rc1 As RectangleF = rcPage
        Dim rc2, rc As RectangleF

        'PAGE 1 - ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////

        Dim fTitle As New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
        Dim fHead As New Font(ReportFont, ReportFontSize, FontStyle.Regular)
        Dim fText As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

        _c1pdf.DrawString("WaterDrive " & APP_NAME & " Report", fTitle, Brushes.Silver, rc1)
        ' Each step moves Y down by the font size plus a gap and recomputes Height, so the
        ' rectangle always ends at the bottom margin.
        rc1.Y += fTitle.Size + 12
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("File Name : " & HeteroFileName, fText, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 12
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Input Data", fHead, Brushes.Silver, rc1)
        rc1.Y += fHead.Size + 10
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Input Data Statistics", fHead, Brushes.Silver, rc1)

        ' Splits the page into two columns: labels on the left and values on the right.
        rc2 = rc1
        rc = rc2
        ' Each column is half the content width less 12. For example, a 468-wide area gives
        ' 222-wide columns, with rc2 starting 222 in from the right margin.
        rc.Width = rcPage.Width / 2 - 12
        ' Seventeen rows fit the layout exactly: Number of Points, two section headings, and seven
        ' statistics for each of the two properties.
        rc.Height = (fHead.Size + 6) * 17
        rc2 = rc
        rc2.X = rcPage.Right - rc2.Width

        ' The label column starts one row below the "Input Data Statistics" heading.
        rc1 = rc
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Number of Points", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Porosity Statistics", fHead, Brushes.Silver, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Average :", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Standard Deviation : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Median  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Geometric Mean  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Harmonic Mean  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Maximum : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Minimum : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Permeability Statistics", fHead, Brushes.Silver, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Average :", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Standard Deviation : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Median  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Geometric Mean  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Harmonic Mean  : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Maximum : ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString("Minimum : ", fHead, Brushes.Black, rc1)

        ' The value column restarts at the same row offset. Each value therefore lines up with its
        ' label only while both columns emit the same number of rows in the same order.
        rc1 = rc2
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        ' NoPoints is converted to text implicitly for DrawString.
        _c1pdf.DrawString(NoPoints, fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        ' A blank entry fills the row beside the "Porosity Statistics" heading so the values that
        ' follow stay aligned with their labels.
        _c1pdf.DrawString(" ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        ' "N6" prints six decimals with group separators in the current culture.
        _c1pdf.DrawString(Format(AvgPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(StdPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MedPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(GeoPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(HarPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MaxPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MinPoro, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        ' A blank entry fills the row beside the "Permeability Statistics" heading.
        _c1pdf.DrawString(" ", fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(AvgPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(StdPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MedPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(GeoPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(HarPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MaxPerm, "N6"), fHead, Brushes.Black, rc1)
        rc1.Y += fHead.Size + 6
        rc1.Height = rcPage.Height - rc1.Y

        _c1pdf.DrawString(Format(MinPerm, "N6"), fHead, Brushes.Black, rc1)

        ' PAGE 2 - ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        _c1pdf.NewPage()
        ' The input chart is scaled into the whole content area and centred on page 2.
        rc2 = rcPage

        Dim bmp As Bitmap
        Dim strm As New System.IO.MemoryStream()

        ' The chart is saved as PNG into memory and loaded back as a Bitmap. The stream stays open
        ' until the Finally block, because a GDI+ Bitmap built from a stream needs that stream for
        ' its lifetime.
        Me.chartInput.SaveImage(strm, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        bmp = New Bitmap(strm)
        _c1pdf.DrawImage(bmp, rc2, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        ' PAGE 3 - ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        _c1pdf.NewPage()
        rc = rcPage

        _c1pdf.DrawString("Lorenz Coefficient", fTitle, Brushes.Silver, rc)
        rc.Y += fHead.Size + 12
        rc.Height = rcPage.Height - rc.Y
        ' The coefficient is printed from LorenzNo with six decimals, under the page title.
        _c1pdf.DrawString("Lorenz Coefficient : " & Format(LorenzNo, "N6"), fHead, Brushes.Black, rc)
        rc.Y += fHead.Size + 12
        rc.Height = rcPage.Height - rc.Y

        Dim strm2 As New System.IO.MemoryStream()

        Me.chartLorenz.SaveImage(strm2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        Dim bmp2 As New Bitmap(strm2)
        ' The Lorenz chart fills whatever space is left below the two text lines.
        _c1pdf.DrawImage(bmp2, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        ' PAGE 4 - ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
        _c1pdf.NewPage()
        rc = rcPage

        _c1pdf.DrawString("Dykstra Parsons Permeability Variation", fTitle, Brushes.Silver, rc)
        rc.Y += fHead.Size + 12
        rc.Height = rcPage.Height - rc.Y
        ' Shows the text box contents as displayed rather than a computed field, so the PDF
        ' matches what the form currently shows.
        _c1pdf.DrawString("From P84.1 and P50 values : " & Me.txtDykstra.Text, fHead, Brushes.Black, rc)
        rc.Y += fHead.Size + 12
        rc.Height = rcPage.Height - rc.Y

        Dim strm3 As New System.IO.MemoryStream()

        Me.chartDykstra.SaveImage(strm3, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
        Dim bmp3 As New Bitmap(strm3)
        _c1pdf.DrawImage(bmp3, rc, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

        ' Footers are added only once all four pages exist, just before the save dialog.
        AddFooters()
        Cursor = Cursors.Default
        Try
            With sdlgTextFile
                .Title = "Save Adobe PDF Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "pdf"
                .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
                .FileName = ""
                ' If the dialog is cancelled, the document stays built in _c1pdf but is not
                ' written to disk. After a save, Process.Start opens the file with its associated
                ' viewer.
                If .ShowDialog = DialogResult.OK Then
                    _c1pdf.Save(.FileName)
                    Process.Start(.FileName)
                    MessageBox.Show("Adobe PDF Report saved successfully", APP_NAME)
                End If
                ' Restores the generic title because the same dialog is reused by the other save
                ' actions.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' Bitmaps, streams and fonts are released after the save attempt, whether or not it
            ' succeeded.
            bmp.Dispose()
            bmp2.Dispose()
            bmp3.Dispose()
            strm.Dispose()
            strm2.Dispose()
            strm3.Dispose()
            fTitle.Dispose()
            fHead.Dispose()
            fText.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Asks for a file name first, then fills a summary sheet of statistics and a sheet with the
    ''' three charts before saving the book.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim ics As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        Dim sty As New System.Globalization.NumberStyles
        sty = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        Dim iii, i As Integer
        Try
            With Me.sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' Unlike the PDF export, an existing file is replaced without a prompt.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""
                If .ShowDialog = Windows.Forms.DialogResult.OK Then

                    Dim book As New C1XLBook()
                    ' Five sheets are added to the new book, and the code below fills the first
                    ' two.
                    For iii = 1 To 5
                        book.Sheets.Add()
                    Next

                    Cursor = Cursors.WaitCursor

                    Dim sheet As XLSheet = book.Sheets(0)
                    Dim sheet_p As XLSheet = book.Sheets(1)
                    Dim sheet_c As XLSheet = book.Sheets(2)

                    ' This style gives a medium bottom border and left alignment, and it marks the
                    ' section headings.
                    Dim myformat As New XLStyle(book)
                    myformat.BorderBottom = XLLineStyleEnum.Medium
                    myformat.AlignHorz = XLAlignHorzEnum.Left

                    'PAGE 1
                    With sheet
                        .Name = APP_NAME

                        ' Cells are addressed as Item(row, column). Labels go in column 2 and
                        ' values in column 3.
                        .Item(2, 2).Value = "File name"
                        .Item(2, 3).Value = Me.HeteroFileName

                        .Item(4, 2).Value = "Input Data Statistics"
                        .Item(4, 2).Style = myformat
                        .Item(5, 2).Value = "Number of Points :"
                        .Item(5, 3).Value = NoPoints

                        .Item(7, 2).Value = "Porosity Statistics"
                        .Item(7, 2).Style = myformat
                        .Item(8, 2).Value = "Average :"
                        .Item(8, 3).Value = Me.AvgPoro
                        .Item(9, 2).Value = "St.Dev  : "
                        .Item(9, 3).Value = Me.StdPoro
                        .Item(10, 2).Value = "Median  : "
                        .Item(10, 3).Value = Me.MedPoro
                        .Item(11, 2).Value = "Geometric Mean  : "
                        .Item(11, 3).Value = Me.GeoPoro
                        .Item(12, 2).Value = "Harmonic Mean  : "
                        .Item(12, 3).Value = Me.HarPoro
                        .Item(13, 2).Value = "Maximum : "
                        .Item(13, 3).Value = Me.MaxPoro
                        .Item(14, 2).Value = "Minimum : "
                        .Item(14, 3).Value = Me.MinPoro

                        .Item(16, 2).Value = "Permeability Statistics"
                        .Item(16, 2).Style = myformat
                        .Item(17, 2).Value = "Average :"
                        .Item(17, 3).Value = Me.AvgPerm
                        .Item(18, 2).Value = "St.Dev  : "
                        .Item(18, 3).Value = Me.StdPerm
                        .Item(19, 2).Value = "Median  : "
                        .Item(19, 3).Value = Me.MedPerm
                        .Item(20, 2).Value = "Geometric Mean  : "
                        .Item(20, 3).Value = Me.GeoPerm
                        .Item(21, 2).Value = "Harmonic Mean  : "
                        .Item(21, 3).Value = Me.HarPerm
                        .Item(22, 2).Value = "Maximum : "
                        .Item(22, 3).Value = Me.MaxPerm
                        .Item(23, 2).Value = "Minimum : "
                        .Item(23, 3).Value = Me.MinPerm

                        .Item(25, 2).Value = "Lorenz Coefficient :"
                        ' The Lorenz value sits in column 4, the same column as the two
                        ' Dykstra-Parsons results below it.
                        .Item(25, 4).Value = Me.LorenzNo

                        .Item(27, 2).Value = "Dykstra Parsons Permeability Variation"
                        .Item(28, 3).Value = "Calculated :"
                        ' Two permeability-variation figures are written. The first is StdLogPerm
                        ' divided by AvgLogPerm. The second uses the percentiles as (P50 - P84.1)
                        ' / P50, so P50Perm = 100 and P841Perm = 40 give 0.6.
                        .Item(28, 4).Value = (StdLogPerm / AvgLogPerm)
                        .Item(29, 3).Value = "From P50 and P84.1 :"
                        .Item(29, 4).Value = ((P50Perm - P841Perm)) / P50Perm

                        ' Column 2 is wide for the labels, columns 3 and 4 hold values, and the
                        ' narrow columns 1 and 5 frame the table.
                        .Columns(2).Width = 3510
                        For i = 3 To 4
                            .Columns(i).Width = 1950
                        Next

                        .Columns(1).Width = 390
                        .Columns(5).Width = 390
                    End With

                    'PAGE 2
                    With sheet_p
                        .Name = "Charts"

                        ' Input Chart
                        Dim bmp As Bitmap
                        ' Each chart gets its own PNG stream. The bmp variable is reused, and the
                        ' three pictures are anchored in row 2 at columns 2, 14 and 26 so they sit
                        ' side by side.
                        Dim strm As New System.IO.MemoryStream()

                        Me.chartInput.SaveImage(strm, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        bmp = New Bitmap(strm)
                        Dim xp As New XLPictureShape(bmp)
                        .Item(2, 2).Value = xp

                        ' Lorenz Chart
                        Dim strm2 As New System.IO.MemoryStream()

                        Me.chartLorenz.SaveImage(strm2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        bmp = New Bitmap(strm2)
                        Dim xl As New XLPictureShape(bmp)
                        .Item(2, 14).Value = xl

                        ' Dykstra Chart
                        Dim strm3 As New System.IO.MemoryStream()

                        Me.chartDykstra.SaveImage(strm3, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)
                        bmp = New Bitmap(strm3)
                        Dim xd As New XLPictureShape(bmp)
                        .Item(2, 26).Value = xd
                    End With

                    Cursor = Cursors.Default
                    ' The cursor is restored before saving, so it stays normal even if Save
                    ' throws.
                    book.Save(.FileName)

                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the status bar progress control sized to the form. The check allows for resize events
    ''' that arrive while it is still Nothing.
    ''' </summary>
    Private Sub frmHeterogeneity_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If sbcProgressBar IsNot Nothing Then sbcProgressBar.Resize()
    End Sub

    ''' <summary>
    ''' Recomputes the statistics for the current number of points. The exports rely on those
    ''' results.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Calculate(Me.NoPoints)
    End Sub

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        Dim bmp As Bitmap
        ' Captures the form's client area. Passing True to SetDataObject keeps the image on the
        ' clipboard after the application exits.
        bmp = captureForm(Me, area.clientRectangle)

        Clipboard.SetDataObject(bmp, True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Leaving the grid triggers TabChange_gridImport, so grid edits are handled when focus moves
    ''' away.
    ''' </summary>
    Private Sub gridImport_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridImport.Leave
        TabChange_gridImport()
    End Sub

#End Region

#Region " Report Procedures "

    ''' <summary>
    ''' Shrinks the PDF page by 72 on every side. A 612 by 792 page becomes 468 by 648, starting at
    ''' (72, 72).
    ''' </summary>
    Friend Function GetPageRect() As RectangleF
        Dim rcPage As RectangleF = _c1pdf.PageRectangle
        rcPage.Inflate(-72, -72)
        Return rcPage
    End Function

    ''' <summary>
    ''' Measures the text wrapped to rc's width, sets the height to fit, and starts a new page at
    ''' the top margin when the paragraph would cross the bottom edge. It draws the text, optionally
    ''' adds a rule and a level-0 bookmark or a link target, and returns the rectangle moved down by
    ''' its height so the next call continues below.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean, ByVal linkTarget As Boolean) As RectangleF
        Dim sz As SizeF = _c1pdf.MeasureString(text, font, rc.Width)
        rc.Height = sz.Height

        If rc.Bottom > rcPage.Bottom Then
            _c1pdf.NewPage()
            rc.Y = rcPage.Top
        End If

        _c1pdf.DrawString(text, font, Brushes.Black, rc)

        If outline Then
            _c1pdf.DrawLine(Pens.Black, rc.X, rc.Y, rc.Right, rc.Y)
            _c1pdf.AddBookmark(text, 0, rc.Y)
        End If

        If linkTarget Then _c1pdf.AddTarget(text, rc)

        rc.Offset(0, rc.Height)
        Return rc
    End Function

    ''' <summary>
    ''' Same as the full overload with no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF, ByVal outline As Boolean) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, outline, False)
    End Function

    ''' <summary>
    ''' Plain paragraph with no outline entry and no link target.
    ''' </summary>
    Friend Function RenderParagraph(ByVal text As String, ByVal font As Font, ByVal rcPage As RectangleF, ByVal rc As RectangleF) As RectangleF
        Return RenderParagraph(text, font, rcPage, rc, False, False)
    End Function

#End Region

End Class
