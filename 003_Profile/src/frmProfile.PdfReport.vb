#Region "Imports"
Imports System.Data.OleDb
Imports System.IO
Imports System.Collections.Generic
Imports Microsoft.VisualBasic
Imports System.Math
Imports alglibnet2
Imports System.Net.Mail
Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports System.Drawing.Printing
Imports C1.C1Pdf
Imports System.Security.AccessControl
Imports C1.Win.C1Ribbon
Imports System.IO.IsolatedStorage
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevComponents.Editors.DateTimeAdv
Imports System.Security.Cryptography
#End Region

Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

#Region "Printing Functionality"

    ''' <summary>
    ''' Builds the whole report from the form's current inputs, results and charts, saves it to a
    ''' path the user picks, then opens it. The case header comes first. ProfileType then picks
    ''' field, well and buildup inputs, or main results with the well tables. The associated gas and
    ''' water pages are optional, and the injectors page always follows. Facility constraints print
    ''' if any exist, and the result table and charts print if there are report points. Portrait
    ''' pages use rectPage, while the wide tables and the charts switch to landscape. Any exception
    ''' is shown in a message box, and nothing is saved.
    ''' </summary>
    Private Sub btnPDF_Click(sender As System.Object, e As System.EventArgs) Handles btnPDF.Click

        ' A Bitmap made from a stream needs that stream left open while the image is in use. That
        ' is why each chart image gets its own stream and none is reused.
        Dim pdfResources As New List(Of IDisposable)
        ' picstream holds the associated gas chart and picstream2 the water chart. picstream3 to
        ' picstream10 hold main-chart positions 0 to 7, and picstream1 holds position 8, the Gas
        ' Sales page. Each stream is written by exactly one SaveImage call.
        Dim picstream As New MemoryStream
        ' picstream1 is declared without New and gets its stream just below, before the list is
        ' built. The list has to receive a real object here, because the Finally loop calls
        ' Dispose on every entry and a Nothing entry would throw at that point.
        Dim picstream1 As MemoryStream
        Dim picstream2 As New MemoryStream
        Dim picstream3 As New MemoryStream
        Dim picstream4 As New MemoryStream
        Dim picstream5 As New MemoryStream
        Dim picstream6 As New MemoryStream
        Dim picstream7 As New MemoryStream
        Dim picstream8 As New MemoryStream
        Dim picstream9 As New MemoryStream
        Dim picstream10 As New MemoryStream
        picstream1 = New MemoryStream
        ' All eleven streams are registered before the Try, so the Finally disposes them whether
        ' the user cancels, an error occurs or the export finishes. Streams that no chart writes
        ' to, for example when ReportPoints is 0, are disposed unused.
        pdfResources.AddRange(New IDisposable() {picstream, picstream1, picstream2, picstream3, picstream4, _
                                                 picstream5, picstream6, picstream7, picstream8, picstream9, picstream10})

        ' The Try starts before the dialog is configured, so a failure in the setup or in
        ' ShowDialog still reaches the message box and the Finally cleanup.
        Try

            ' sdlgTextFile belongs to the form and is set up again on every export. Only its Title
            ' is put back at the end, so the other settings made here stay on the dialog
            ' afterwards.
            With sdlgTextFile
                .Title = "Save Profile Adobe PDF Report As ..."
                ' With AddExtension on and DefaultExt set to "pdf", a name typed without an
                ' extension, such as "case1", is saved as "case1.pdf".
                .AddExtension = True
                ' CheckPathExists makes the dialog itself reject a path whose folder does not
                ' exist.
                .CheckPathExists = True
                ' With CreatePrompt off, choosing a new name asks nothing; only replacing an
                ' existing file prompts.
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "pdf"
                ' The filter has a single entry, so the dialog lists only .pdf files.
                .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
                ' Clears the last choice so the dialog opens with an empty name; OverwritePrompt
                ' asks before an existing file is replaced.
                .FileName = ""

                ' Cancel skips to the title reset below, and nothing is cleared or drawn.
                If sdlgTextFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The wait cursor is set only once a file is chosen; Finally puts it back on
                    ' success, cancel or error.
                    Me.Cursor = Cursors.WaitCursor
                    ' _c1pdf is a form-level document reused by every export. Clear drops the
                    ' pages of the previous report so the new file starts empty.
                    _c1pdf.Clear()


                    'Document info

                    ' Set doc info
                    _c1pdf.DocumentInfo.Title = txtFieldName.Text   'This is the name appearing on top of the PDF window 
                    ' The metadata records the Windows logon name of whoever runs the export.
                    _c1pdf.DocumentInfo.Author = Environment.UserName.ToString
                    ' Subject and Creator are fixed texts written into the metadata of every
                    ' report, whatever the case.
                    _c1pdf.DocumentInfo.Subject = "Profile [Production Profile Analysis Software] Report"
                    _c1pdf.DocumentInfo.Creator = "Profile. Copyright © Example Software Co"
                    ' The "Long Date" named format gives today's date as text in the current
                    ' culture's long pattern, with no time of day.
                    _c1pdf.DocumentInfo.CreationDate = Format(Now, "Long Date")


                    'Page
                    Dim rectPage As RectangleF = GetPageRect()
                    ' rcLayout is the moving box that each row is drawn into. rectPage stays
                    ' unchanged and supplies the edges, the column widths and the bottom limit
                    ' used in every Height update.
                    Dim rcLayout As RectangleF = rectPage

                    ' Font
                    Dim fontBold As New System.Drawing.Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
                    ' Regular rows use ReportFontSize, and the bold page titles are two points
                    ' larger. Both fonts come from the ReportFont family.
                    Dim fontRegular As New System.Drawing.Font(ReportFont, ReportFontSize, FontStyle.Regular)
                    ' The fonts are created only after the user confirms a file. Adding them to
                    ' the list lets the Finally dispose them on success and on error alike.
                    pdfResources.Add(fontBold)
                    pdfResources.Add(fontRegular)

                    ' Later sections switch _c1pdf to landscape, and the document object lives on
                    ' between exports, so the first page is set back to portrait here.
                    _c1pdf.Landscape = False

                    'Print Page Header
                    _c1pdf.DrawString("Case : " & txtFieldName.Text, fontBold, Brushes.Silver, rcLayout)
                    ' Rows advance by font size plus a gap. With ReportFontSize 10, the bold
                    ' heading takes 12 + 12 = 24 points and each regular row below takes 10 + 6 =
                    ' 16.
                    rcLayout.Y = rcLayout.Y + (fontBold.Size + 12)
                    ' Height is worked out again from the new Y every time Y moves, so Y + Height
                    ' stays equal to rectPage.Height as rows are added. The same pattern follows
                    ' every step in this method.
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' SelectedItem is Nothing when nothing is selected, and & turns it into an
                    ' empty string.
                    _c1pdf.DrawString("Hydrocarbon Type : " & cboFieldtype.SelectedItem, fontRegular, _
                                      Brushes.Black, rcLayout)
                    ' Every step after the bold heading uses the regular size, so only the first
                    ' header row is taller.
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' The area number and the unit from cboArea are joined with a space. With no
                    ' unit selected, the line ends in that space.
                    _c1pdf.DrawString("Field Area : " & txtArea.Text & " " & cboArea.SelectedItem, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' Month and year only; the day is dropped.
                    _c1pdf.DrawString("Month of First Production : " & Format(dtStart.Value, "MMM-yyyy"), _
                                      fontRegular, Brushes.Black, rcLayout)

                    ' rect1 is taken at the Y of the month row, before any further step, so either
                    ' branch places its first heading relative to that row.
                    Dim rect1 As RectangleF = rcLayout
                    ' Both column boxes exist before the branch, and each section sets them again
                    ' before use.
                    Dim rect2 As RectangleF = rect1


                    ' Only the exact text "Field" takes this branch. Any other ProfileType gets
                    ' Main Results followed by the well definition and schedule tables, with no
                    ' field, well or buildup inputs.
                    If ProfileType = "Field" Then


                        'Field Input
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                        ' A 10-point gap, 4 more than a normal row, separates each underlined
                        ' sub-heading from the rows above it.
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' DrawStringHtml interprets the <u> tags, so the sub-heading is underlined
                        ' at regular size, while page titles use the bold silver font.
                        _c1pdf.DrawStringHtml("<u>Field Input</u>", fontRegular, _
                                              Brushes.Black, rcLayout)
                        ' rect1 starts at the heading's Y and the rows begin one step below it.
                        ' With all eight rows drawn, the last one starts exactly at rect1.Y +
                        ' rect1.Height.
                        rect1 = rcLayout
                        ' The left column takes half the page width less 12 points. The right
                        ' column has the same width and sits against the right edge, leaving a
                        ' 24-point gutter. A 500-point wide page gives two 238-point columns.
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Eight row steps are reserved: seven fixed rows plus the optional
                        ' facility-abandonment row. The next section is placed from rect1.Y +
                        ' rect1.Height, not from where the last row ended.
                        rect1.Height = (fontRegular.Size + 6) * 8
                        ' rect2 copies rect1's Y, width and height, and only its X is moved
                        ' afterwards, so both columns share one top.
                        rect2 = rect1
                        ' The right column is placed from rectPage.Right, so it stays flush with
                        ' the right margin whatever the left width.
                        rect2.X = rectPage.Right - rect2.Width

                        'Field Input 1
                        rcLayout = rect1
                        ' The caption cursor starts from rect1, one row step below the heading.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Captions go in the left column and values in the right one, each column
                        ' stepping down on its own from the same top. The pairs line up only while
                        ' both columns draw the same rows in the same order, conditional rows
                        ' included.
                        _c1pdf.DrawString(lblRecovery.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlateauDuration.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblSwing.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The decline-type caption pairs with cboDecType's selected item. That is
                        ' the only combo-box value in this block; the others come from text boxes
                        ' and one date picker.
                        _c1pdf.DrawString(lblDecType.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblDecline.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblnfactor.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAband.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        ' The abandonment-date row is added to both columns under the same flag,
                        ' which keeps captions and values paired.
                        If FieldFacAband = True Then
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                            rcLayout.Height = rectPage.Height - rcLayout.Y
                            _c1pdf.DrawString(lblFacAbandDateF.Text & " : ", fontRegular, _
                                              Brushes.Black, rcLayout)
                        End If

                        'Field Input 2
                        rcLayout = rect2
                        ' The value column restarts from rect2, whose Y equals rect1's, so the
                        ' first value lands on the row of the first caption.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Values are printed as typed in the text boxes; nothing is parsed or
                        ' checked here.
                        _c1pdf.DrawString(txtRecovery.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtPlateauDuration.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtSwing.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' SelectedItem is an Object, and it reaches DrawString through implicit
                        ' conversion, so the item's text form is printed.
                        _c1pdf.DrawString(cboDecType.SelectedItem, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtDecline.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtnfactor.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtAband.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        If FieldFacAband = True Then
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                            rcLayout.Height = rectPage.Height - rcLayout.Y
                            ' Only the month and year of the abandonment date are printed.
                            _c1pdf.DrawString(Format(dtFacAbandDateF.Value, "MMM-yyyy"), fontRegular, _
                                              Brushes.Black, rcLayout)
                        End If

                        'Reset RcLayout
                        rcLayout = rectPage
                        ' The next heading is placed below the reserved block, however many rows
                        ' were actually drawn.
                        rcLayout.Y = rect1.Y + rect1.Height
                        ' With ReportFontSize 10, the Well Input heading starts 20 points below
                        ' the bottom of the reserved field block.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                        rcLayout.Height = rectPage.Height - rcLayout.Y

                        'Print Well Input Details
                        _c1pdf.DrawStringHtml("<u>Well Input Details</u>", fontRegular, _
                                              Brushes.Black, rcLayout)
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Six rows below the heading, six steps reserved.
                        rect1.Height = (fontRegular.Size + 6) * 6
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Well Input 1
                        rcLayout = rect1
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Six captions follow the heading, matched one for one by six values in
                        ' the right column.
                        _c1pdf.DrawString(chkWellDecline.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The same lblFWellQi caption serves the first-year and final-year rows;
                        ' only the prefix tells them apart.
                        _c1pdf.DrawString("First Year " & lblFWellQi.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString("Final Year " & lblFWellQi.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblFWYears.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblFWDecline.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblFWQa.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)


                        'Well Input 2
                        rcLayout = rect2
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' This row prints chkWellDecline.CheckValue converted to text. It does not
                        ' use the Checked Boolean, which the gas shrinkage row reads later.
                        _c1pdf.DrawString(chkWellDecline.CheckValue, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The first-year and final-year captions pair with txtFWellQi and
                        ' txtFWellQf, in that order.
                        _c1pdf.DrawString(txtFWellQi.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtFWellQf.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtFWYears.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtFWDecline.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtFWQa.Text, fontRegular, _
                                          Brushes.Black, rcLayout)


                        'Reset rcLayout
                        rcLayout = rectPage
                        ' The Main Results heading is placed below the six reserved well rows, in
                        ' the same way as before.
                        rcLayout.Y = rect1.Y + rect1.Height
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                        rcLayout.Height = rectPage.Height - rcLayout.Y

                        'Main Results
                        _c1pdf.DrawStringHtml("<u>Main Results</u>", fontRegular, _
                                                Brushes.Black, rcLayout)
                        ' Fifteen captions are drawn and fifteen steps are reserved. The rows
                        ' begin one step below the heading, so the last one starts at the block's
                        ' bottom.
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        rect1.Height = (fontRegular.Size + 6) * 15
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Main Results 1
                        rcLayout = rect1
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Captions come from the labels ending in 1, and the values from the
                        ' labels of the same name without it.
                        _c1pdf.DrawString(lblBUProduction1.Text & " : ", fontRegular, _
                                         Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblOfftakeRate1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEnd1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProd1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProdPercent1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblDeclineDuration1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalDuration1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalProduction1.Text & " : ", fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAbandonRate1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAcreWell1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoProdWells1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoInjWells1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWell1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoWorkovers1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWO1.Text & " : ", fontRegular, _
                                           Brushes.Black, rcLayout)

                        'Main Results 2
                        rcLayout = rect2
                        ' Values are read from the result labels, so the report shows the text
                        ' already on the form rather than recomputed numbers.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Each value label pairs with the caption label of the same name ending in
                        ' 1, in the same order as the left column. Adding a row means inserting it
                        ' into both lists at the same position.
                        _c1pdf.DrawString(lblBUProduction.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblOfftakeRate.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEnd.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProd.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProdPercent.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblDeclineDuration.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalDuration.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalProduction.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAbandonRate.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAcreWell.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoProdWells.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoInjWells.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWell.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoWorkovers.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWO.Text, fontRegular, _
                                           Brushes.Black, rcLayout)

                        'Buildup
                        _c1pdf.NewPage()
                        ' This branch never switches to landscape, so after the page break
                        ' rectPage still fits the buildup page.
                        rcLayout = rectPage
                        ' The buildup page title is the group box's caption, drawn in the same
                        ' style as the case header.
                        _c1pdf.DrawString(grpBuildup.Text, fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontBold.Size + 12)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Reserved height grows with BUPeriods. For example, 12 periods at a
                        ' 16-point row step reserve 192 points.
                        rect1.Height = (fontRegular.Size + 6) * BUPeriods
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Buildup 1
                        rcLayout = rect1
                        ' Both columns loop over the same bound, so each caption from column 0 of
                        ' gridBuildUp stays on the row of its value.
                        For i = 0 To BUPeriods
                            ' The loop runs BUPeriods + 1 times. With 12 periods it draws 13 rows
                            ' against 12 reserved steps. Nothing on this page is positioned from
                            ' rect1 afterwards.
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                            rcLayout.Height = rectPage.Height - rcLayout.Y
                            ' Index 0 is included, so grid row 0 prints as the first caption. The
                            ' cell is an Object and is converted to text implicitly.
                            _c1pdf.DrawString(gridBuildUp(i, 0), fontRegular, _
                                              Brushes.Black, rcLayout)
                        Next

                        'Buildup 2
                        rcLayout = rect2
                        ' The value column uses the same bound, so it draws as many rows as the
                        ' caption column. Its reads reach BU(BUPeriods + 1), so BU needs that
                        ' index, or the export ends in the Catch.
                        For i = 0 To BUPeriods
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                            rcLayout.Height = rectPage.Height - rcLayout.Y
                            ' BU is read one index ahead of the grid row, so grid row i pairs with
                            ' BU(i + 1).
                            _c1pdf.DrawString(BU(i + 1), fontRegular, _
                                              Brushes.Black, rcLayout)
                        Next
#Region "Strokes Profile"
                    Else
                        'Main Results
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawStringHtml("<u>Main Results</u>", fontRegular, _
                                               Brushes.Black, rcLayout)
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Nothing is positioned from rect1 after this block, since the well tables
                        ' start on a new page.
                        rect1.Height = (fontRegular.Size + 6) * 7
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Main Results 1
                        rcLayout = rect1
                        ' These are the same fifteen captions as in the Field branch, drawn here
                        ' straight after the case header.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblBUProduction1.Text & " : ", fontRegular, _
                                         Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblOfftakeRate1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEnd1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProd1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProdPercent1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblDeclineDuration1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalDuration1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalProduction1.Text & " : ", fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAbandonRate1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAcreWell1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoProdWells1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoInjWells1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWell1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoWorkovers1.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWO1.Text & " : ", fontRegular, _
                                           Brushes.Black, rcLayout)

                        'Main Results 2
                        rcLayout = rect2
                        ' The value column mirrors the Field branch and has to stay in the same
                        ' order as the captions above it.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblBUProduction.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblOfftakeRate.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEnd.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProd.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblPlatEndProdPercent.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblDeclineDuration.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalDuration.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblTotalProduction.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAbandonRate.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAcreWell.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoProdWells.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoInjWells.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWell.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblNoWorkovers.Text, fontRegular, _
                                           Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblResPerWO.Text, fontRegular, _
                                           Brushes.Black, rcLayout)


                        'Define Wells Input
                        _c1pdf.NewPage()
                        ' Page break first, then orientation, then GetPageRect. rectLandPage is
                        ' read after the switch and bounds the nine-column table.
                        _C1PDF.Landscape = True
                        ' rectLandPage is declared inside this branch and serves only the wells
                        ' table. The facilities and report sections read their own landscape
                        ' rectangles.
                        Dim rectLandPage As RectangleF = GetPageRect()
                        rcLayout = rectLandPage
                        ' The page title is drawn in bold silver at the top of the landscape page.
                        _c1pdf.DrawString("Define Wells Input", fontBold, Brushes.Silver, rcLayout)

                        ' A negative height inflate trims the box by that amount at both top and
                        ' bottom, clearing the heading. A 12-point bold font takes 18 points off
                        ' each end.
                        rcLayout.Inflate(0, -(fontBold.Size + 6))
                        ' With NoWell at 0 this declares an empty array with upper bound -1, the
                        ' loop below does not run, and the table is given no rows.
                        Dim SummarizedWells(NoWell - 1) As String
                        ' Nine header captions are copied from gridDefineWells columns 0 to 8, so
                        ' the grid needs at least nine columns, and the table shows the grid's own
                        ' captions.
                        Dim HeaderRow(8) As String
                        For z = 0 To 8
                            HeaderRow(z) = gridDefineWells.Cols(z).Caption
                        Next
                        ' NoWell rows are read, starting at grid row 1, so NoWell must not exceed
                        ' the grid's data rows.
                        For i = 0 To (NoWell - 1)
                            ' Each well becomes one string of nine cells joined by ", ", in the
                            ' column order of HeaderRow. Data starts at grid row 1, so index i
                            ' reads row i + 1. ToString is called on every cell, so a cell holding
                            ' Nothing throws, and the export ends in the Catch without saving.
                            SummarizedWells(i) = gridDefineWells(i + 1, 0).ToString & ", " & _
                                                    gridDefineWells(i + 1, 1).ToString & ", " & _
                                                    gridDefineWells(i + 1, 2).ToString & ", " & _
                                                    gridDefineWells(i + 1, 3).ToString & ", " & _
                                                    gridDefineWells(i + 1, 4).ToString & ", " & _
                                                    gridDefineWells(i + 1, 5).ToString & ", " & _
                                                    gridDefineWells(i + 1, 6).ToString & ", " & _
                                                    gridDefineWells(i + 1, 7).ToString & ", " & _
                                                    gridDefineWells(i + 1, 8).ToString
                        Next

                        ' RenderTable receives the trimmed box under the title and the full
                        ' landscape page, plus the header captions and one joined string per well.
                        RenderTable(rcLayout, rectLandPage, HeaderRow, SummarizedWells)

                        'Wells Schedule
                        _c1pdf.NewPage()
                        ' Back to portrait for the four-column schedule, which reuses the rectPage
                        ' taken at the start.
                        _C1PDF.Landscape = False
                        rcLayout = rectPage
                        ' The schedule title is drawn in bold silver on the new portrait page.
                        _c1pdf.DrawString("Input Well Schedule", fontBold, Brushes.Silver, rcLayout)

                        ' This is the same trim as for the wells table: it clears the title at the
                        ' top and takes an equal amount off the bottom.
                        rcLayout.Inflate(0, -(fontBold.Size + 6))
                        ' Four captions for schedule columns 0 to 3, which the rows below also
                        ' read.
                        Dim HeaderRow1(3) As String
                        ' Same sizing as the wells array: NoWellSched at 0 gives an empty array
                        ' and no schedule rows.
                        Dim SummarizedWellsSched(NoWellSched - 1) As String
                        ' These four captions are written here rather than read from
                        ' gridSchedWells, so renaming a grid column does not change the report
                        ' header.
                        HeaderRow1(0) = "Point Enabled"
                        HeaderRow1(1) = "Date"
                        HeaderRow1(2) = "Well Name"
                        HeaderRow1(3) = "No of Wells"

                        ' Each schedule row reads grid row i + 1 and calls ToString on columns 0
                        ' to 3, joining them with ", " as the wells rows do.
                        For i = 0 To (NoWellSched - 1)
                            SummarizedWellsSched(i) = gridSchedWells(i + 1, 0).ToString & ", " & _
                                                    gridSchedWells(i + 1, 1).ToString & ", " & _
                                                    gridSchedWells(i + 1, 2).ToString & ", " & _
                                                    gridSchedWells(i + 1, 3).ToString
                        Next

                        ' The portrait rectPage is passed as the page bounds, which matches the
                        ' orientation set just before.
                        RenderTable(rcLayout, rectPage, HeaderRow1, SummarizedWellsSched)
#End Region
                    End If

                    'Associated Hydrocarbon Production
                    If txtSRecovery.Text <> "" And txtRsi.Text <> "" And txtRsf.Text <> "" Then
                        'Page
                        _c1pdf.NewPage()
                        ' This page is added only when the secondary recovery box and both Rs
                        ' boxes hold some text. The text is not parsed, so any non-empty entry,
                        ' even a space, qualifies.
                        rcLayout = rectPage
                        ' The page title comes from the group box caption.
                        _c1pdf.DrawString(grpAssocHydProd.Text, fontBold, Brushes.Silver, rcLayout)
                        ' The step below the bold title uses the regular size. At ReportFontSize
                        ' 10 the chart box therefore starts 16 points below the top of a 12-point
                        ' title.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        ' The chart gets a fixed box 230 points tall, and the input rows start
                        ' directly under it.
                        rcLayout.Height = 230

                        ' SaveImage renders the chart as it stands on the form at export time.
                        chartGORNp.SaveImage(picstream, DataVisualization.Charting.ChartImageFormat.Png)
                        ' The bitmap is read from picstream, which holds only this chart's PNG.
                        Dim myImage As New Bitmap(picstream)
                        ' The bitmap is registered after the streams, so the reverse-order Finally
                        ' disposes it before the stream it was read from.
                        pdfResources.Add(myImage)
                        ' Scale fits the image into the 230-point box, and MiddleCenter centers it
                        ' there.
                        _c1pdf.DrawImage(myImage, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

                        ' The two input columns begin at the chart box's top plus 230. The height
                        ' carried over here is replaced when rect1 is sized.
                        rcLayout.Y = rcLayout.Y + 230
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Ten steps: five rows, one blank step, then four rows.
                        rect1.Height = (fontRegular.Size + 6) * 10
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Associated hydrocarbon production input 1
                        rcLayout = rect1
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Captions and values come from differently named controls. lblPRecovery2
                        ' captions the lblPRecovery value, and lblRsi and lblRsf caption txtRsi
                        ' and txtRsf.
                        _c1pdf.DrawString(lblPRecovery2.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblSRecovery.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblRsi.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblRsf.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)

                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The curve row takes its caption from udCurve.Text, and the value column
                        ' prints udCurve.Value.
                        _c1pdf.DrawString(udCurve.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)

                        'Reset rcLayout
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        ' Only Y and Height move here and nothing is drawn, which leaves the blank
                        ' row. The value column skips the same step, so the rows after the gap
                        ' stay paired.
                        rcLayout.Height = rectPage.Height - rcLayout.Y

                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' Four captions follow the gap: chkGasShrinkage, lblCondAPI, lblCondCGR
                        ' and lblGasSF.
                        _c1pdf.DrawString(chkGasShrinkage.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblCondAPI.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblCondCGR.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblGasSF.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)

                        'Associated hydrocarbon production input 2
                        rcLayout = rect2
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The first value is a label's text, lblPRecovery, not an input box, so it
                        ' shows whatever the form last displayed there.
                        _c1pdf.DrawString(lblPRecovery.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtSRecovery.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtRsi.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtRsf.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' udCurve.Value is converted to text implicitly.
                        _c1pdf.DrawString(udCurve.Value, fontRegular, _
                                          Brushes.Black, rcLayout)

                        'Reset rcLayout
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        ' This blank step matches the empty row in the caption column.
                        rcLayout.Height = rectPage.Height - rcLayout.Y

                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The Boolean prints as "True" or "False".
                        _c1pdf.DrawString(chkGasShrinkage.Checked, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtCondAPI.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtCondCGR.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The last value comes from the label lblGasSF2 rather than a text box.
                        _c1pdf.DrawString(lblGasSF2.Text, fontRegular, _
                                          Brushes.Black, rcLayout)

                        'Associated hydrocarbon Production differs for Ooip and non Ooip models
                        If SRecoveryType <> "Simple" Then

                            'Material Balance Input
                            rcLayout = rectPage
                            ' rect1 still describes the ten-step block of associated inputs, so
                            ' the Material Balance heading sits a font size plus 10 points below
                            ' that block's bottom.
                            rcLayout.Y = rect1.Y + rect1.Height
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                            rcLayout.Height = rectPage.Height - rcLayout.Y
                            ' The heading is an underlined sub-heading, as in the other sections.
                            _c1pdf.DrawStringHtml("<u>Material Balance Input</u>", fontRegular, _
                                                  Brushes.Black, rcLayout)
                            ' The heading's step is taken before rect1 is copied, so in this block
                            ' the first row draws at rect1.Y rather than one step below it.
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                            rect1 = rcLayout
                            rect1.Width = (rectPage.Width / 2) - 12
                            ' Sixteen rows are drawn in either unit branch. The block's height is
                            ' not used later, because every following section begins with a new
                            ' page.
                            rect1.Height = (fontRegular.Size + 6) * 21
                            rect2 = rect1
                            rect2.X = rectPage.Right - rect2.Width

                            ' The other branch prints the stored values unchanged under psi, deg
                            ' F, 1/psi and scf/stb captions. This branch converts them for display
                            ' only and leaves the stored values as they are.
                            If ProfileUnits = "Metric" Then

                                'Material balance Input 1
                                rcLayout = rect1
                                ' This caption order must match the value column row for row,
                                ' including the "Gas Composition" caption row.
                                _c1pdf.DrawString("Reservoir Pi [bar] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Reservoir T [deg C] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Cw, [1/bar] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Cf, [1/bar] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("krg' [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Swc [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Sor [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Sgc [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("API Gravity : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Gas Gravity : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Gas Composition", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("N2 : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("CO2 : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("H2S : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' The sm³/sm³ caption matches the division by cubic feet per
                                ' barrel in the value column.
                                _c1pdf.DrawString("GOR at Pb [sm³/sm³] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' The bar caption pairs with ResPa divided by psi per bar in the
                                ' value column.
                                _c1pdf.DrawString("Abandonment Pressure [bar] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)

                                'Material balance Input 2
                                rcLayout = rect2
                                ' Pressure goes from psi to bar by multiplying, so 3000 psi prints
                                ' as about 206.84 bar. The number becomes text through implicit
                                ' conversion and is not rounded.
                                _c1pdf.DrawString(ResPi * psitobar, fontRegular, _
                                                 Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' The other branch prints ResTi raw under the deg F caption; here
                                ' it goes through DegFtoDegC for the deg C caption.
                                _c1pdf.DrawString(DegFtoDegC(ResTi), fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' Compressibility per psi becomes per bar by multiplying by psi
                                ' per bar, so 3.00E-06 1/psi prints as 4.35E-05. The scientific
                                ' format keeps these small values readable.
                                _c1pdf.DrawString(Format((Cw * 14.503795425705976), "0.00E+00"), fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' Cf is converted with the same psi-per-bar factor and scientific
                                ' format as Cw.
                                _c1pdf.DrawString(Format((Cf * 14.503795425705976), "0.00E+00"), fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' Fractions and gravities carry no unit, so both branches print
                                ' them as stored.
                                _c1pdf.DrawString(krgep, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Swc, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Sor, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Sgc, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' API and gas gravity print unconverted in both unit branches.
                                _c1pdf.DrawString(APIGravity, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(GasGravity, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' "Mole Percent" sits opposite the "Gas Composition" caption as a
                                ' sub-heading, which keeps the N2, CO2 and H2S values on their
                                ' caption rows.
                                _c1pdf.DrawString("Mole Percent", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' N2, CO2 and H2S print as stored, under the "Mole Percent"
                                ' sub-heading.
                                _c1pdf.DrawString(N2, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(CO2, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(H2S, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' GOR in scf/stb is divided by cubic feet per barrel, so 561.46
                                ' scf/stb prints as about 100 sm³/sm³.
                                _c1pdf.DrawString(GOR / 5.614583653707997, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' Abandonment pressure is divided by psi per bar, the inverse of
                                ' the factor used for Pi, so 1450.38 psi prints as about 100 bar.
                                _c1pdf.DrawString(ResPa / 14.503795425705976, fontRegular, _
                                                  Brushes.Black, rcLayout)


                            Else

                                'Material Balance Input 1
                                rcLayout = rect1
                                ' The field-unit captions follow the same sixteen-row order as the
                                ' metric block.
                                _c1pdf.DrawString("Reservoir Pi [psi] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Reservoir T [deg F] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Cw, [1/psi] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Cf, [1/psi] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("krg' [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Swc [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Sor [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Sgc [fraction] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("API Gravity : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Gas Gravity : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Gas Composition", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("N2 : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("CO2 : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("H2S : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("GOR at Pb [scf/stb] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Abandonment Pressure [psi] : ", fontRegular, _
                                                  Brushes.Black, rcLayout)

                                'Material balance Input 2
                                rcLayout = rect2
                                ' Stored values print unchanged in this branch. Only Cw and Cf get
                                ' the scientific format, so 3e-6 prints as "3.00E-06".
                                _c1pdf.DrawString(ResPi, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(ResTi, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Format(Cw, "0.00E+00"), fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Format(Cf, "0.00E+00"), fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(krgep, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Swc, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Sor, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(Sgc, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(APIGravity, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(GasGravity, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString("Mole Percent", fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(N2, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(CO2, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(H2S, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                ' GOR and ResPa print as stored, matching the scf/stb and psi
                                ' captions.
                                _c1pdf.DrawString(GOR, fontRegular, _
                                                  Brushes.Black, rcLayout)
                                rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                                rcLayout.Height = rectPage.Height - rcLayout.Y
                                _c1pdf.DrawString(ResPa, fontRegular, _
                                                  Brushes.Black, rcLayout)


                            End If
                        End If
                    End If

                    'Associated Water production
                    If txtRF.Text <> "" And txtAbandfw.Text <> "" Then
                        'Page
                        _c1pdf.NewPage()
                        ' This page needs both txtRF and txtAbandfw to hold text. Its test is
                        ' separate from the gas section's test, so either page, both or neither
                        ' can appear.
                        rcLayout = rectPage
                        ' The page title comes from the group box caption.
                        _c1pdf.DrawString(grpAssocWatProd.Text, fontBold, Brushes.Silver, rcLayout)
                        ' The step here is 10 points where the gas page uses 6, so this chart box
                        ' starts 4 points lower below its title.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                        ' The chart box is 250 points tall. The inputs start 260 points below its
                        ' top, leaving a 10-point gap.
                        rcLayout.Height = 250

                        ' picstream2 is used only for this chart.
                        chartNpfw.SaveImage(picstream2, DataVisualization.Charting.ChartImageFormat.Png)
                        ' This myImage1 is scoped to the water If block. The Gas Sales page later
                        ' declares its own myImage1 in a different block.
                        Dim myImage1 As New Bitmap(picstream2)
                        pdfResources.Add(myImage1)
                        ' The image is fitted into the 250-point box and centered, as on the gas
                        ' page.
                        _c1pdf.DrawImage(myImage1, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

                        'Water production inputs
                        rcLayout.Y = rcLayout.Y + 260
                        ' rect1 starts 260 points below the top of the chart box, and its height
                        ' is set to five steps right after.
                        rect1 = rcLayout
                        rect1.Width = (rectPage.Width / 2) - 12
                        ' Five rows, five steps.
                        rect1.Height = (fontRegular.Size + 6) * 5
                        rect2 = rect1
                        rect2.X = rectPage.Right - rect2.Width

                        'Water production input 1
                        rcLayout = rect1
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' lblFwNp captions the cboFwNp selection. lblRF and lblAbandfw caption
                        ' txtRF and txtAbandfw, the two boxes that decide whether this page is
                        ' added.
                        _c1pdf.DrawString(lblFwNp.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblRF.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(lblAbandfw.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)


                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' The two up-down rows take their captions from udEarly.Text and
                        ' udLate.Text, and the value column prints each control's Value.
                        _c1pdf.DrawString(udEarly.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)

                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(udLate.Text & " : ", fontRegular, _
                                          Brushes.Black, rcLayout)

                        'Water production input 2
                        rcLayout = rect2
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        ' cboFwNp's selected item is converted to text implicitly.
                        _c1pdf.DrawString(cboFwNp.SelectedItem, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtRF.Text, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(txtAbandfw.Text, fontRegular, _
                                          Brushes.Black, rcLayout)


                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(udEarly.Value, fontRegular, _
                                          Brushes.Black, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                        rcLayout.Height = rectPage.Height - rcLayout.Y
                        _c1pdf.DrawString(udLate.Value, fontRegular, _
                                          Brushes.Black, rcLayout)

                    End If


                    'Injectors
                    _c1pdf.NewPage()
                    ' This page is always added. Both ProfileType branches leave the document in
                    ' portrait before this point, so rectPage fits it without calling GetPageRect
                    ' again.
                    rcLayout = rectPage
                    _c1pdf.DrawString("Injectors / Workovers / Gaslift", fontBold, Brushes.Silver, rcLayout)
                    ' A 10-point gap follows the bold title before the first underlined heading.
                    rcLayout.Y = rcLayout.Y + (fontBold.Size + 10)
                    ' grpWaterInj's caption, underlined, heads the water injection rows.
                    _c1pdf.DrawStringHtml("<u>" & grpWaterInj.Text & "</u>", fontRegular, _
                                          Brushes.Black, rcLayout)
                    ' The step is taken before rect1 is copied, so the first row sits directly at
                    ' rect1.Y.
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rect1 = rcLayout
                    rect1.Width = (rectPage.Width / 2) - 12
                    ' In these blocks the first row draws at rect1.Y, so n rows take exactly n
                    ' steps. The next heading starts font size + 10 points below the reserved
                    ' block.
                    rect1.Height = (fontRegular.Size + 6) * 5
                    rect2 = rect1
                    rect2.X = rectPage.Right - rect2.Width

                    'Water Injection 1
                    rcLayout = rect1
                    ' There are five water-injection captions, each paired with the text box of
                    ' matching name in the right column.
                    _c1pdf.DrawString(lblWInj.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblWVoidRep.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblBo.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblBw.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblWInjRate.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Water Injection 2
                    rcLayout = rect2
                    ' The value column starts at rect2.Y without a step, matching the captions.
                    _c1pdf.DrawString(txtWInj.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtWVoidRep.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtBo.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtBw.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtWInjRate.Text, fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Gas Injection
                    rcLayout = rectPage
                    ' Gas injection starts below the five reserved water rows, which at
                    ' ReportFontSize 10 means 80 points plus a 20-point gap.
                    rcLayout.Y = rect1.Y + rect1.Height
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' grpGasInj's caption serves as the heading.
                    _c1pdf.DrawStringHtml("<u>" & grpGasInj.Text & "</u>", fontRegular, _
                                          Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rect1 = rcLayout
                    ' Three rows, three steps.
                    rect1.Width = (rectPage.Width / 2) - 12
                    rect1.Height = (fontRegular.Size + 6) * 3
                    rect2 = rect1
                    rect2.X = rectPage.Right - rect2.Width

                    'Gas Injection 1
                    rcLayout = rect1
                    ' Three gas-injection captions pair with txtGInjWRate, txtGInjPercent and
                    ' txtGInjRate.
                    _c1pdf.DrawString(lblGInjWRate.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblGInjPercent.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblGInjRate.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Gas Injection 2
                    rcLayout = rect2
                    _c1pdf.DrawString(txtGInjWRate.Text, fontRegular, _
                                       Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtGInjPercent.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtGInjRate.Text, fontRegular, _
                                      Brushes.Black, rcLayout)


                    'Gas lift
                    rcLayout = rectPage
                    ' Gas lift sits below the three gas-injection rows: 48 points plus a 20-point
                    ' gap at size 10.
                    rcLayout.Y = rect1.Y + rect1.Height
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawStringHtml("<u>" & grpGaslift.Text & "</u>", fontRegular, _
                                          Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rect1 = rcLayout
                    rect1.Width = (rectPage.Width / 2) - 12
                    ' Two rows are drawn, so two steps are reserved.
                    rect1.Height = (fontRegular.Size + 6) * 2
                    rect2 = rect1
                    rect2.X = rectPage.Right - rect2.Width

                    'Gas Lift 1
                    rcLayout = rect1
                    _c1pdf.DrawString(lblFieldGasLift.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblWellGasLift.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Gas Lift 2
                    rcLayout = rect2
                    _c1pdf.DrawString(txtFieldGasLift.Text, fontRegular, _
                                       Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtWellGasLift.Text, fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Gas fuel and Flare
                    rcLayout = rectPage
                    ' The fuel and flare heading goes below the two gas-lift rows.
                    rcLayout.Y = rect1.Y + rect1.Height
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' The heading text comes from GroupBox3's caption.
                    _c1pdf.DrawStringHtml("<u>" & GroupBox3.Text & "</u>", fontRegular, _
                                          Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rect1 = rcLayout
                    rect1.Width = (rectPage.Width / 2) - 12
                    ' A single row is drawn, so one step is reserved.
                    rect1.Height = (fontRegular.Size + 6) * 1
                    rect2 = rect1
                    rect2.X = rectPage.Right - rect2.Width

                    'Gas fuel and Flare 1
                    rcLayout = rect1
                    _c1pdf.DrawString(lblGasFuelFlare.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Gas fuel and Flare 2
                    rcLayout = rect2
                    _c1pdf.DrawString(txtGasFuelFlare.Text, fontRegular, _
                                       Brushes.Black, rcLayout)

                    'Workover frequency
                    rcLayout = rectPage
                    ' The workover frequency heading goes below the single fuel and flare row.
                    rcLayout.Y = rect1.Y + rect1.Height
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    ' The heading joins GroupBox8's caption and lblFrequency's text with a space.
                    _c1pdf.DrawStringHtml("<u>" & GroupBox8.Text & " " & lblFrequency.Text & "</u>", _
                                          fontRegular, Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rect1 = rcLayout
                    rect1.Width = (rectPage.Width / 2) - 12
                    ' Three frequency rows are drawn, so three steps are reserved.
                    rect1.Height = (fontRegular.Size + 6) * 3
                    rect2 = rect1
                    rect2.X = rectPage.Right - rect2.Width

                    'Workover frequency 1
                    rcLayout = rect1
                    ' The three frequency captions pair with txtPWorkoverFreq, txtWIWorkoverFreq
                    ' and txtGIWorkoverFreq, in that order.
                    _c1pdf.DrawString(lblPWorkoverFreq.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblWIWorkoverFreq.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(lblGIWorkoverFreq.Text & " : ", fontRegular, _
                                      Brushes.Black, rcLayout)

                    'Workover frequency 2
                    rcLayout = rect2
                    _c1pdf.DrawString(txtPWorkoverFreq.Text, fontRegular, _
                                       Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtWIWorkoverFreq.Text, fontRegular, _
                                      Brushes.Black, rcLayout)
                    rcLayout.Y = rcLayout.Y + (fontRegular.Size + 6)
                    rcLayout.Height = rectPage.Height - rcLayout.Y
                    _c1pdf.DrawString(txtGIWorkoverFreq.Text, fontRegular, _
                                      Brushes.Black, rcLayout)



                    ' The facilities page, page break included, is added only when there is at
                    ' least one constraint row.
                    If NoFacPoints > 0 Then
                        'Facilities Constraints
                        _c1pdf.NewPage()
                        ' Orientation is set after the page break and before GetPageRect, so the
                        ' bounds read below are the landscape ones.
                        _C1PDF.Landscape = True

                        ' rectLandPage4 is local to this block and is read after the switch to
                        ' landscape.
                        Dim rectLandPage4 As RectangleF = GetPageRect()
                        rcLayout = rectLandPage4
                        ' The title text is drawn exactly as written here.
                        _c1pdf.DrawString("Facilities Contraints", fontBold, Brushes.Silver, rcLayout)

                        ' This is the same trim as for the other tables: it clears the title and
                        ' takes the same amount off the bottom.
                        rcLayout.Inflate(0, -(fontBold.Size + 6))
                        ' NoFacPoints is above 0 inside this block, so the array has at least one
                        ' slot.
                        Dim FacTable(NoFacPoints - 1) As String
                        ' Eight captions from gridFacilityCon columns 0 to 7; the rows below read
                        ' the same eight columns.
                        Dim HeaderFacTable(7) As String
                        ' Cols(0) to Cols(7) must exist in gridFacilityCon.
                        For z = 0 To 7
                            HeaderFacTable(z) = gridFacilityCon.Cols(z).Caption
                        Next
                        ' gridFacilityCon row i + 1 is read for each index, so NoFacPoints must
                        ' not exceed its data rows. Cells here are joined with "; ", where the
                        ' well tables use ", ".
                        For i = 0 To (NoFacPoints - 1)
                            FacTable(i) = gridFacilityCon(i + 1, 0).ToString & "; " & _
                                            gridFacilityCon(i + 1, 1).ToString & "; " & _
                                            gridFacilityCon(i + 1, 2).ToString & "; " & _
                                            gridFacilityCon(i + 1, 3).ToString & "; " & _
                                            gridFacilityCon(i + 1, 4).ToString & "; " & _
                                            gridFacilityCon(i + 1, 5).ToString & "; " & _
                                            gridFacilityCon(i + 1, 6).ToString & "; " & _
                                            gridFacilityCon(i + 1, 7).ToString
                        Next

                        ' RenderTable gets the landscape page bounds, as it does for the wells
                        ' table.
                        RenderTable(rcLayout, rectLandPage4, HeaderFacTable, FacTable)
                    End If

                    'Detailed Reporting table
                    If ReportPoints > 0 Then
                        'Detailed Reporting table
                        _c1pdf.NewPage()
                        ' Landscape is set after the page break, as for the facilities page.
                        _C1PDF.Landscape = True

                        ' These landscape bounds are read once and reused for every chart page
                        ' that follows.
                        Dim rectLandPage1 As RectangleF = GetPageRect()
                        ' No title is drawn on the result-table page; the box starts at the top of
                        ' the landscape page.
                        rcLayout = rectLandPage1

                        ' ReportPoints is above 0 here, so there is at least one row slot, and
                        ' every slot starts as Nothing.
                        Dim ReportTable(ReportPoints - 1) As String
                        ' The header is fixed at 24 captions, 0 to 23, while the row loop follows
                        ' gridField.Cols.Count. Header and rows line up only while the grid has
                        ' exactly 24 columns, and reading Cols(23) needs at least that many.
                        Dim HeaderReportTable(23) As String
                        ' Captions 0 to 23 are copied from gridField.
                        For z = 0 To 23
                            HeaderReportTable(z) = gridField.Cols(z).Caption
                        Next


                        ' gridField row i + 1 is read for each index, so ReportPoints must not
                        ' exceed the grid's data rows.
                        For i = 0 To (ReportPoints - 1)
                            ' The inner loop covers every grid column, appending one formatted
                            ' cell at a time to the row string.
                            For j = 0 To (gridField.Cols.Count - 1)
                                ' Columns 0 to 3 go in as they stand, column 12 gets four decimals
                                ' and every other column one. For example, 1234.567 becomes
                                ' "1234.6", or "1234.5670" in column 12. ReportTable(i) starts as
                                ' Nothing, and & treats that, like an empty cell, as an empty
                                ' string.
                                If j < 4 Then
                                    ' Columns 0 to 3 are appended without formatting and always
                                    ' get a trailing "; ".
                                    ReportTable(i) = ReportTable(i) & gridField(i + 1, j) & "; "
                                ElseIf j = 12 Then
                                    ' Column 12 always gets "; " after it. With the 24 columns the
                                    ' header expects, column 23 is the last one.
                                    ReportTable(i) = ReportTable(i) & Format(gridField(i + 1, j), "F4") & "; "
                                Else
                                    ' The last column gets no trailing "; ", so a row of n cells
                                    ' holds n - 1 separators.
                                    If j < gridField.Cols.Count - 1 Then
                                        ' Other columns get one decimal followed by the separator.
                                        ReportTable(i) = ReportTable(i) & Format(gridField(i + 1, j), "F1") & "; "
                                    Else
                                        ' The last column gets one decimal and no separator.
                                        ReportTable(i) = ReportTable(i) & Format(gridField(i + 1, j), "F1")
                                    End If
                                End If
                            Next
                        Next

                        ' The result table goes through RenderResultTable, unlike the other
                        ' tables, which use RenderTable.
                        RenderResultTable(rcLayout, rectLandPage1, HeaderReportTable, ReportTable)

                        'Detailed Chart
                        _c1pdf.NewPage()
                        ' Each chart page sets landscape again after its own page break instead of
                        ' relying on the page before.
                        _C1PDF.Landscape = True

                        rcLayout = rectLandPage1
                        ' The chart title is drawn first, and the chart box starts below it.
                        _c1pdf.DrawString("Oil Production", fontBold, Brushes.Silver, rcLayout)
                        ' At ReportFontSize 10 the chart box starts 20 points below the top of the
                        ' title.
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' The page titles in this block are written here and tied to combo
                        ' positions 0 to 8. Reordering the items in cboMainChart would put the
                        ' wrong chart under each title. This also changes the chart shown on the
                        ' form, and after the export the combo stays on the last index set.
                        cboMainChart.SelectedIndex = 0
                        ' Calling the handler directly makes chartMain redraw for the chosen
                        ' series even when SelectedIndex already held that value, because WinForms
                        ' raises SelectedIndexChanged only when the index changes. The chart has
                        ' to be redrawn before SaveImage runs, or the page captures whatever
                        ' series was on screen.
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        ' picstream3 receives the image for combo position 0.
                        chartMain.SaveImage(picstream3, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage3 As New Bitmap(picstream3)
                        pdfResources.Add(myImage3)
                        ' The image is fitted and centered in the same way as the other chart
                        ' images.
                        _c1pdf.DrawImage(myImage3, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)


                        ' Each remaining chart repeats the same steps: page break, landscape,
                        ' title, select the index, call the handler, capture into its own stream,
                        ' draw.
                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Raw Gas Production", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 1 is captured into picstream4.
                        cboMainChart.SelectedIndex = 1
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream4, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage4 As New Bitmap(picstream4)
                        pdfResources.Add(myImage4)
                        _c1pdf.DrawImage(myImage4, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)


                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Dry Gas Production", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 2 is captured into picstream5.
                        cboMainChart.SelectedIndex = 2
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream5, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage5 As New Bitmap(picstream5)
                        pdfResources.Add(myImage5)
                        _c1pdf.DrawImage(myImage5, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)


                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Water Production", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 3 is captured into picstream6.
                        cboMainChart.SelectedIndex = 3
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream6, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage6 As New Bitmap(picstream6)
                        pdfResources.Add(myImage6)
                        _c1pdf.DrawImage(myImage6, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)


                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Liquids Production", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 4 is captured into picstream7.
                        cboMainChart.SelectedIndex = 4
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream7, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage7 As New Bitmap(picstream7)
                        pdfResources.Add(myImage7)
                        _c1pdf.DrawImage(myImage7, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

                        ' The injection charts at positions 5 and 6 print only when their boxes
                        ' are ticked. The other seven charts always print when ReportPoints is
                        ' above 0.
                        If chkWInj.Checked Then
                            ' This page is added only when chkWInj is ticked. Otherwise picstream8
                            ' stays empty and is disposed unused.
                            _c1pdf.NewPage()
                            _C1PDF.Landscape = True
                            rcLayout = rectLandPage1
                            _c1pdf.DrawString("Water Injection", fontBold, Brushes.Silver, rcLayout)
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                            cboMainChart.SelectedIndex = 5
                            cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                            chartMain.SaveImage(picstream8, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim myImage8 As New Bitmap(picstream8)
                            pdfResources.Add(myImage8)
                            _c1pdf.DrawImage(myImage8, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        End If

                        ' This page is added only when chkGInj is ticked. Otherwise picstream9
                        ' stays empty and is disposed unused.
                        If chkGInj.Checked Then
                            _c1pdf.NewPage()
                            _C1PDF.Landscape = True
                            rcLayout = rectLandPage1
                            _c1pdf.DrawString("Gas Injection", fontBold, Brushes.Silver, rcLayout)
                            rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                            cboMainChart.SelectedIndex = 6
                            cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                            chartMain.SaveImage(picstream9, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim myImage9 As New Bitmap(picstream9)
                            pdfResources.Add(myImage9)
                            _c1pdf.DrawImage(myImage9, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)
                        End If

                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Gas Compression", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 7 is captured into picstream10.
                        cboMainChart.SelectedIndex = 7
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream10, DataVisualization.Charting.ChartImageFormat.Png)
                        Dim myImage10 As New Bitmap(picstream10)
                        pdfResources.Add(myImage10)
                        _c1pdf.DrawImage(myImage10, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

                        _c1pdf.NewPage()
                        _C1PDF.Landscape = True
                        rcLayout = rectLandPage1
                        _c1pdf.DrawString("Gas Sales", fontBold, Brushes.Silver, rcLayout)
                        rcLayout.Y = rcLayout.Y + (fontRegular.Size + 10)

                        ' Position 8, the last chart, is captured into picstream1.
                        cboMainChart.SelectedIndex = 8
                        cboMainChart_SelectedIndexChanged(cboMainChart, New System.EventArgs)


                        chartMain.SaveImage(picstream1, DataVisualization.Charting.ChartImageFormat.Png)
                        ' This myImage1 is local to the ReportPoints block. The water page's
                        ' myImage1 lives in its own block, so the two never clash.
                        Dim myImage1 As New Bitmap(picstream1)
                        pdfResources.Add(myImage1)
                        _c1pdf.DrawImage(myImage1, rcLayout, ContentAlignment.MiddleCenter, ImageSizeModeEnum.Scale)

                    End If


                    'Add footer to pages
                    AddFooters()

                    ' FileName is declared outside this method, so the chosen path stays set after
                    ' the export.
                    FileName = sdlgTextFile.FileName


                    ' Save comes only after every page and the footers exist. An exception
                    ' anywhere earlier jumps to the Catch, and no file is written.
                    _c1pdf.Save(FileName)
                    ' The file is already on disk when this runs. If Windows has no program set
                    ' for .pdf, the message from the Catch does not mean the save failed.
                    System.Diagnostics.Process.Start(FileName)
                End If
                ' Puts the generic title back on the form-level dialog. This runs after both OK
                ' and Cancel, but an exception inside the Try skips it and leaves the PDF title in
                ' place.
                sdlgTextFile.Title = "Save As ..."
            End With

        Catch ex As Exception
            ' Only ex.Message is shown, with APP_NAME as the caption. Anything drawn before the
            ' failure stays in _c1pdf until the next export clears it.
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
            ' This runs on every path, including Cancel, where the cursor was never changed.
            Me.Cursor = Cursors.Default
            ' Walking the list backwards disposes the bitmaps first, then the fonts, then the
            ' streams, so each bitmap is released before the stream it was created from.
            For r = pdfResources.Count - 1 To 0 Step -1
                ' Every entry is an object that was actually created, because only constructed
                ' objects are added to the list.
                pdfResources(r).Dispose()
            Next
        End Try
    End Sub

#End Region

End Class
