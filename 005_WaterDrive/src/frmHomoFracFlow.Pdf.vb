' Builds a multi-page PDF report of this form's inputs, results, grids and charts when the PDF
' button is clicked, then saves it and opens it. After the user picks a file, the form's reused
' `_c1pdf` document is cleared and given metadata. Summary sections are drawn top-down by moving
' one rectangle's Y down a fixed row step, with labels in a left half-page column and the matching
' text-box values in a right column at the same heights. Each grid with data is flattened into a
' caption array and "; "-joined row strings, then passed to `RenderResultTable` on its own page.
' Two chart images follow, then footers, saving and opening the file; any exception ends in a
' message box, and the cursor is reset on every path.
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports System.Drawing.Printing

Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is drawn unless the save dialog returns OK; cancelling changes only the dialog's
    ''' title, which is reset at the end of the `With` block.
    ''' </summary>
    Private Sub btnPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPDF.Click
        Try
            ' The dialog's title, filter and default extension are set again on every click,
            ' because the same dialog ends this method with a generic title.
            With sdlgTextFile
                .Title = "Save Adobe PDF Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "pdf"
                .Filter = "Adobe PDF Report (*.pdf)|*.pdf"
                ' Clearing `FileName` makes the dialog open without suggesting the previously
                ' chosen path.
                .FileName = ""
                ' Everything below is produced only on OK: fonts, pages, the saved file and the
                ' launch of a viewer.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The wait cursor stays until the file is saved and opened, or until `Finally`
                    ' resets it after an error.
                    Me.Cursor = Cursors.WaitCursor
                    With _c1pdf
                        ' `Clear` drops whatever an earlier export left in the reused document, so
                        ' each report starts from an empty first page.
                        .Clear()
                        .DocumentInfo.Title = Me.Text
                        ' The PDF author is the logged-in Windows account name.
                        .DocumentInfo.Author = Environment.UserName.ToString
                        .DocumentInfo.Subject = "WaterDrive [Petroleum Reservoir Waterdrive Analysis Software] Report"
                        .DocumentInfo.Creator = "WaterDrive. " + CopyRightString
                        ' Formatting `Now` as a long date and parsing it back with `CDate` drops
                        ' the time of day, so the stored creation date is midnight of the current
                        ' day. This round trip relies on the current culture reading back its own
                        ' long-date format.
                        .DocumentInfo.CreationDate = CDate(Format(Now(), "Long Date"))

                    End With

                    ' `PageDim` and `PageDim2` hold page rects. `RectDim` is the moving drawing
                    ' cursor, `RectDim2` the label-column box of the current block, and `RectDim3`
                    ' the value-column box beside it.
                    Dim PageDim As New RectangleF
                    Dim PageDim2 As New RectangleF
                    Dim RectDim As New RectangleF
                    Dim RectDim2 As New RectangleF
                    Dim RectDim3 As New RectangleF

                    ' `PageDim` keeps the rect from `GetPageRect` unchanged for the summary pages.
                    ' `RectDim` starts as a copy; after each Y move its `Height` is recomputed as
                    ' `PageDim.Height` minus the new Y, so the text box shrinks as the page fills.
                    PageDim = GetPageRect()
                    RectDim = PageDim

                    ' The three fonts are sized relative to `ReportFontSize`: two points above,
                    ' one below and two below. For example, with `ReportFontSize` 11 they are 13,
                    ' 10 and 9 points. All three are disposed after saving.
                    Dim ReportTitle As New Font(ReportFont, ReportFontSize + 2, FontStyle.Bold)
                    Dim ReportFont10 As New Font(ReportFont, ReportFontSize - 1, FontStyle.Regular)
                    Dim ReportFont9 As New Font(ReportFont, ReportFontSize - 2, FontStyle.Regular)

                    '-  Report Heading
                    _c1pdf.DrawString("WaterDrive Single Layer Fractional Flow Model Report", ReportTitle, Brushes.Silver, RectDim)

                    '-  File Name
                    RectDim.Y = RectDim.Y + (ReportTitle.Size + 12)
                    ' The title row advances Y by the title font size plus 12 points; with a
                    ' 13-point title that is 25 points.
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString("File Name : " & HomoFileName, ReportFont9, Brushes.Black, RectDim)

                    '-  Input Description
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 12)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString("Input Data", ReportFont10, Brushes.Silver, RectDim)
                    RectDim2 = RectDim
                    RectDim3 = RectDim2

                    '-   Input Data (Labels)
                    RectDim2 = RectDim
                    ' Each two-column block uses boxes half the page width less 12 points. For a
                    ' 540-point-wide page that gives 258-point columns with a 24-point gap between
                    ' them.
                    RectDim2.Width = (PageDim.Width / 2) - 12
                    ' The block height is the row step (font size plus 4.5) times the row count,
                    ' 20 here to match the twenty labels below. The next heading is placed from
                    ' `RectDim2.Y` plus this height, so adding or removing a row means changing
                    ' this multiplier too. With a 10-point font the step is 14.5 and the block is
                    ' 290 points tall.
                    RectDim2.Height = (ReportFont10.Size + 4.5) * 20
                    RectDim3 = RectDim2
                    ' `RectDim3` copies the label box and moves so its right edge meets the page's
                    ' right edge; the value column starts from it.
                    RectDim3.X = PageDim.Right - RectDim3.Width
                    RectDim = RectDim2
                    ' The first label sits one row step below the heading, and every later label
                    ' advances by the same step, so label n lands at the heading's Y plus n steps.
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    ' The two density labels get the unit chosen in their combo box appended after
                    ' a comma; the other labels print exactly as shown on the form.
                    _c1pdf.DrawString(lblOilDens.Text + ", " & cboOilDensityRC.SelectedItem, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblWatDens.Text + ", " & cboWatDensityRC.SelectedItem, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblUo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblUw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblBoi.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblBo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblBw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblkro.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblkrw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblSwc.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblSor.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblCoreyNo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblCoreyNw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblPorosity.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblPermeability.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblThickness.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblLength.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblWidth.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblDip.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    ' `Qi` is the last of the twenty label rows; the value column below must print
                    ' the same twenty items in the same order.
                    _c1pdf.DrawString(lblQi.Text, ReportFont10, Brushes.Black, RectDim)


                    '-   Input Data (Values)
                    RectDim = RectDim3
                    ' Values restart from the heading's Y in the right column and use the same
                    ' step. Each text-box value therefore lines up with the label drawn at the
                    ' same position in the label list, so both lists must keep the same order.
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtOilDens.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtWatDens.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtUo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtUw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtBoi.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtBo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtBw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtkro.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtkrw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtSwc.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtSor.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtCoreyNo.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtCoreyNw.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtPorosity.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtPermeability.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtThickness.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtLength.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtWidth.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtDip.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtQi.Text, ReportFont10, Brushes.Black, RectDim)

                    '-   Prediction Setup
                    RectDim = PageDim
                    ' The next heading is placed from the stored block box, not from where the
                    ' last row ended: block top plus block height plus font size plus 10. With a
                    ' 10-point font and 20 rows this is 290 + 20 = 310 points below the Input Data
                    ' heading, 5.5 points more than a normal row step after the twentieth row.
                    RectDim.Y = RectDim2.Y + RectDim2.Height
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 10)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString("Prediction Setup", ReportFont10, Brushes.Silver, RectDim)

                    '-   Prediction Setup (Labels)
                    RectDim2 = RectDim
                    RectDim2.Width = (PageDim.Width / 2) - 12
                    ' Three rows: start date, end date and report frequency, matching the three
                    ' labels below.
                    RectDim2.Height = (ReportFont10.Size + 4.5) * 3
                    RectDim3 = RectDim2
                    RectDim3.X = PageDim.Right - RectDim3.Width
                    RectDim = RectDim2
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    ' The Prediction Setup rows follow the same one-step-below-heading rule as the
                    ' input block.
                    _c1pdf.DrawString(lblStartDate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblEndDate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblFrequency.Text, ReportFont10, Brushes.Black, RectDim)

                    '-   Prediction Setup (Values)
                    RectDim = RectDim3
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    ' The date pickers and the combo are printed through their `Text`, so the
                    ' report shows the same formatted text the controls display.
                    _c1pdf.DrawString(dtSStartDate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(dtSEndDate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(cboReport.Text, ReportFont10, Brushes.Black, RectDim)

                    '-  Results
                    _c1pdf.NewPage()
                    ' Results begin on a fresh page measured from `PageDim`, the rect read at the
                    ' start. The Results, Diffuse Results and Segregated Results blocks all stack
                    ' on this one page.
                    RectDim = PageDim
                    _c1pdf.DrawString("Results", ReportFont10, Brushes.Silver, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 10)
                    RectDim.Height = PageDim.Height - RectDim.Y

                    '-   Results (Labels)
                    RectDim2 = RectDim
                    RectDim2.Width = (PageDim.Width / 2) - 12
                    ' Two rows, for the STOOIP and mobility labels.
                    RectDim2.Height = (ReportFont10.Size + 4.5) * 2
                    RectDim3 = RectDim2
                    RectDim3.X = PageDim.Right - RectDim3.Width
                    RectDim = RectDim2
                    ' As in every block, the first row sits one step below the heading, so row k
                    ' of labels and row k of values share the same Y.
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblSTOOIP.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblMobility.Text, ReportFont10, Brushes.Black, RectDim)

                    '-   Results (Values)
                    RectDim = RectDim3
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtSTOOIP.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtMobility.Text, ReportFont10, Brushes.Black, RectDim)

                    '-  DiffuseResults
                    RectDim = PageDim
                    ' As with Prediction Setup, this heading's position comes from the previous
                    ' block's stored top and height, plus font size plus 10.
                    RectDim.Y = RectDim2.Y + RectDim2.Height
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 10)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString("Diffuse Results", ReportFont10, Brushes.Silver, RectDim)

                    '-   Diffuse Results (Labels)
                    RectDim2 = RectDim
                    RectDim2.Width = (PageDim.Width / 2) - 12
                    ' Eight rows, matching the eight diffuse result labels and values below.
                    RectDim2.Height = (ReportFont10.Size + 4.5) * 8
                    RectDim3 = RectDim2
                    RectDim3.X = PageDim.Right - RectDim3.Width
                    RectDim = RectDim2
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblMobilitySF.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblSwbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblFwbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblTimebt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpdbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpd.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNp.Text, ReportFont10, Brushes.Black, RectDim)

                    '-   Results (Values)
                    RectDim = RectDim3
                    ' The value column starts from `RectDim3`, which shares `RectDim2`'s top, so
                    ' each value sits level with its label.
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtMobilitySF.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtSwbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtFwbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtTimebt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpdbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpd.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpbt.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNp.Text, ReportFont10, Brushes.Black, RectDim)

                    '-  SegregatedResults
                    RectDim = PageDim
                    ' The Segregated Results heading is placed from the Diffuse Results block box
                    ' in the same way.
                    RectDim.Y = RectDim2.Y + RectDim2.Height
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 10)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString("Segregated Results", ReportFont10, Brushes.Silver, RectDim)

                    '-   Segregated Results (Labels)
                    RectDim2 = RectDim
                    RectDim2.Width = (PageDim.Width / 2) - 12
                    ' Seven rows, matching the seven segregated result labels and values below.
                    RectDim2.Height = (ReportFont10.Size + 4.5) * 7
                    RectDim3 = RectDim2
                    RectDim3.X = PageDim.Right - RectDim3.Width
                    RectDim = RectDim2
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblCritRate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblGravity.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblDisplacement.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpdbtS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpdS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpbtS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(lblNpS.Text, ReportFont10, Brushes.Black, RectDim)

                    '- Segregated Results (Values)
                    RectDim = RectDim3
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtCritRate.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtGravity.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtDisplacement.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpdbtS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpdS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpbtS.Text, ReportFont10, Brushes.Black, RectDim)
                    RectDim.Y = RectDim.Y + (ReportFont10.Size + 4.5)
                    RectDim.Height = PageDim.Height - RectDim.Y
                    _c1pdf.DrawString(txtNpS.Text, ReportFont10, Brushes.Black, RectDim)

                    ' After the summary pages the small body font is replaced by a regular font at
                    ' full `ReportFontSize`. The old instance is disposed before the variable is
                    ' reassigned; the replacement is the one disposed after saving.
                    ReportFont10.Dispose()
                    ReportFont10 = New System.Drawing.Font(ReportFont, ReportFontSize, FontStyle.Regular)
                    ' `PageDim2` is read here and read again after most new pages, so those grid
                    ' and chart pages use the rect current at that moment.
                    PageDim2 = GetPageRect()

                    '- Add FlexGrids
                    If NoPoints > 0 Then
                        ' Every grid block below follows one pattern: new page, title, column
                        ' captions into `ItemArray`, each data row flattened into one string in
                        ' `ValueArray`, then `RenderResultTable`. A block is skipped entirely when
                        ' its row count is zero.
                        Dim Grid As C1.Win.C1FlexGrid.C1FlexGrid
                        Dim ItemArray() As String
                        Dim ValueArray() As String
                        Dim i As Integer
                        Dim j As Integer

                        ' The relative permeability table is the first grid page and is added only
                        ' when `NoPoints` is positive.
                        _c1pdf.NewPage()
                        PageDim2 = GetPageRect()
                        RectDim = PageDim2
                        _c1pdf.DrawString("Input Relative Permeabilities", ReportTitle, Brushes.Silver, RectDim)
                        ' `Inflate` with a negative vertical amount moves the top down and the
                        ' bottom up by the same amount. With a 13-point title, Y grows by 19 and
                        ' `Height` shrinks by 38, leaving the area under the title.
                        RectDim.Inflate(0, -ReportTitle.Size - 6)

                        Grid = gridRelPerms
                        ' `ItemArray` holds one caption per grid column, with indices from 0 to
                        ' `Cols.Count - 1`.
                        ReDim ItemArray(Grid.Cols.Count - 1)
                        ' `ValueArray` is sized by `NoPoints`, not by the grid's row count, so
                        ' `NoPoints` decides how many rows are exported.
                        ReDim ValueArray(NoPoints - 1)


                        '- Add Column Headers
                        For i = 0 To Grid.Cols.Count - 1
                            ' Column captions, not the cells of row 0, become the table headings.
                            ItemArray(i) = Grid.Cols(i).Caption
                        Next

                        '- Add Column Values
                        For i = 0 To NoPoints - 1
                            ' Grid row 0 is skipped: report row i comes from grid row i + 1.
                            For j = 0 To Grid.Cols.Count - 1
                                If j < Grid.Cols.Count - 1 Then
                                    ' Each `ValueArray` entry starts as `Nothing`, which `&`
                                    ' treats as an empty string. A row therefore builds up as cell
                                    ' values separated by "; ", with no separator after the last
                                    ' column; three cells 0.2, 0 and 1 become "0.2; 0; 1".
                                    ValueArray(i) &= gridRelPerms(i + 1, j) & "; "
                                ElseIf j = Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridRelPerms(i + 1, j)
                                End If
                            Next
                        Next

                        ' Clearing the local `Grid` reference leaves the form's grid untouched;
                        ' the arrays already hold all the text.
                        Grid = Nothing
                        ' `RenderResultTable` receives the area under the title, the current page
                        ' rect, the headings and the joined rows.
                        Call RenderResultTable(RectDim, PageDim2, ItemArray, ValueArray)

                    End If

                    If NoSegPoints > 0 Then
                        Dim Grid As C1.Win.C1FlexGrid.C1FlexGrid
                        Dim ItemArray() As String
                        Dim ValueArray() As String
                        Dim i As Integer
                        Dim j As Integer

                        _c1pdf.NewPage()
                        ' This page measures from `PageDim`, the rect read at the start, and does
                        ' not set `Landscape` itself; the rect passed below is also `PageDim`.
                        RectDim = PageDim
                        _c1pdf.DrawString("Segregated Calculations", ReportTitle, Brushes.Silver, RectDim)
                        RectDim.Inflate(0, -ReportTitle.Size - 6)

                        Grid = gridSegregatedResults
                        ReDim ItemArray(Grid.Cols.Count - 1)
                        ' The segregated calculations are sized by `NoSegPoints` and read from
                        ' grid row 1 onward, like the table above.
                        ReDim ValueArray(NoSegPoints - 1)


                        '- Add Column Headers
                        For i = 0 To Grid.Cols.Count - 1
                            ItemArray(i) = Grid.Cols(i).Caption
                        Next

                        '- Add Column Values
                        For i = 0 To NoSegPoints - 1
                            For j = 0 To Grid.Cols.Count - 1
                                If j < Grid.Cols.Count - 1 Then
                                    ' Same flattening as the relative permeability table: cells
                                    ' joined with "; ", and grid row i + 1 feeds report row i.
                                    ValueArray(i) &= gridSegregatedResults(i + 1, j) & "; "
                                ElseIf j = Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridSegregatedResults(i + 1, j)
                                End If
                            Next
                        Next

                        Grid = Nothing
                        Call RenderResultTable(RectDim, PageDim, ItemArray, ValueArray)

                    End If

                    If NoPoints > 0 Then
                        Dim Grid As C1.Win.C1FlexGrid.C1FlexGrid
                        Dim ItemArray() As String
                        Dim ValueArray() As String
                        Dim i As Integer
                        Dim j As Integer

                        _c1pdf.NewPage()
                        ' `Landscape` is set after `NewPage` and before `GetPageRect` is called
                        ' again, so this table uses the rect `GetPageRect` returns after the
                        ' switch. Nothing later sets `Landscape` back, so this page and all pages
                        ' after it are drawn with it set to `True`.
                        _c1pdf.Landscape = True
                        PageDim2 = GetPageRect()
                        RectDim = PageDim2
                        _c1pdf.DrawString("Diffuse Welge Calculations", ReportTitle, Brushes.Silver, RectDim)
                        RectDim.Inflate(0, -ReportTitle.Size - 6)

                        Grid = gridDiffuseWelge
                        ReDim ItemArray(Grid.Cols.Count - 1)
                        ReDim ValueArray(NoPoints - 1)


                        '- Add Column Headers
                        For i = 0 To Grid.Cols.Count - 1
                            ItemArray(i) = Grid.Cols(i).Caption
                        Next

                        '- Add Column Values
                        For i = 0 To NoPoints - 1
                            For j = 0 To Grid.Cols.Count - 1
                                If j < Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridDiffuseWelge(i + 1, j) & "; "
                                ElseIf j = Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridDiffuseWelge(i + 1, j)
                                End If
                            Next
                        Next

                        Grid = Nothing
                        ' The rect read after the orientation change is passed as the page bounds
                        ' for the table.
                        Call RenderResultTable(RectDim, PageDim2, ItemArray, ValueArray)

                    End If

                    ' The production profile tables use their own counts, `ReportPointsD` and
                    ' `ReportPointsS`, so they can export a different number of rows from the
                    ' Welge table.
                    If ReportPointsD > 0 Then
                        Dim Grid As C1.Win.C1FlexGrid.C1FlexGrid
                        Dim ItemArray() As String
                        Dim ValueArray() As String
                        Dim i As Integer
                        Dim j As Integer

                        _c1pdf.NewPage()
                        _c1pdf.Landscape = True
                        PageDim2 = GetPageRect()
                        RectDim = PageDim2
                        _c1pdf.DrawString("Diffuse Production Profile", ReportTitle, Brushes.Silver, RectDim)
                        RectDim.Inflate(0, -ReportTitle.Size - 6)

                        Grid = gridDiffuseProfile
                        ReDim ItemArray(Grid.Cols.Count - 1)
                        ' `ValueArray` is sized by `ReportPointsD`, and grid rows 1 through
                        ' `ReportPointsD` are read.
                        ReDim ValueArray(ReportPointsD - 1)


                        '- Add Column Headers
                        For i = 0 To Grid.Cols.Count - 1
                            ItemArray(i) = Grid.Cols(i).Caption
                        Next

                        '- Add Column Values
                        For i = 0 To ReportPointsD - 1
                            For j = 0 To Grid.Cols.Count - 1
                                If j < Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridDiffuseProfile(i + 1, j) & "; "
                                ElseIf j = Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridDiffuseProfile(i + 1, j)
                                End If
                            Next
                        Next

                        Grid = Nothing
                        Call RenderResultTable(RectDim, PageDim2, ItemArray, ValueArray)

                    End If

                    ' The segregated profile page repeats the diffuse profile pattern, sized by
                    ' `ReportPointsS`.
                    If ReportPointsS > 0 Then
                        Dim Grid As C1.Win.C1FlexGrid.C1FlexGrid
                        Dim ItemArray() As String
                        Dim ValueArray() As String
                        Dim i As Integer
                        Dim j As Integer

                        _c1pdf.NewPage()
                        _c1pdf.Landscape = True
                        PageDim2 = GetPageRect()
                        RectDim = PageDim2
                        _c1pdf.DrawString("Segregated Production Profile", ReportTitle, Brushes.Silver, RectDim)
                        RectDim.Inflate(0, -ReportTitle.Size - 6)

                        Grid = gridSegregatedProfile
                        ReDim ItemArray(Grid.Cols.Count - 1)
                        ReDim ValueArray(ReportPointsS - 1)


                        '- Add Column Headers
                        For i = 0 To Grid.Cols.Count - 1
                            ItemArray(i) = Grid.Cols(i).Caption
                        Next

                        '- Add Column Values
                        For i = 0 To ReportPointsS - 1
                            For j = 0 To Grid.Cols.Count - 1
                                If j < Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridSegregatedProfile(i + 1, j) & "; "
                                ElseIf j = Grid.Cols.Count - 1 Then
                                    ValueArray(i) &= gridSegregatedProfile(i + 1, j)
                                End If
                            Next
                        Next

                        Grid = Nothing
                        Call RenderResultTable(RectDim, PageDim2, ItemArray, ValueArray)

                    End If

                    ' The two chart pages are added whatever the row counts are, after all tables,
                    ' each on its own landscape page.
                    _c1pdf.NewPage()
                    _c1pdf.Landscape = True
                    PageDim2 = GetPageRect()
                    RectDim = PageDim2
                    _c1pdf.DrawString("Diffuse Welge Chart", ReportTitle, Brushes.Silver, RectDim)
                    RectDim.Inflate(0, -ReportTitle.Size - 6)
                    ' The image box is fixed at 350 points tall under the title, whatever the page
                    ' size.
                    RectDim.Height = 350


                    '- Adding a chart
                    Dim Img As System.Drawing.Bitmap
                    ' The chart is rendered to PNG in memory rather than to a temporary file.
                    Dim MemoryStream1 As New System.IO.MemoryStream

                    chartDiffuseWelge.SaveImage(MemoryStream1, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    ' A `Bitmap` built from a stream needs that stream to stay open for the
                    ' bitmap's whole lifetime. That is why `MemoryStream1` is disposed only after
                    ' `Img`, once the document has been saved.
                    Img = New System.Drawing.Bitmap(MemoryStream1)
                    ' `Scale` mode with `MiddleCenter` fits the chart image inside `RectDim` and
                    ' centres it there.
                    _c1pdf.DrawImage(Img, RectDim, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

                    ' The second chart page is built exactly like the first, using its own bitmap
                    ' and stream.
                    _c1pdf.NewPage()
                    _c1pdf.Landscape = True
                    PageDim2 = GetPageRect()
                    RectDim = PageDim2
                    _c1pdf.DrawString("Production Profiles", ReportTitle, Brushes.Silver, RectDim)
                    RectDim.Inflate(0, -ReportTitle.Size - 6)
                    RectDim.Height = 350


                    '- Adding a chart
                    Dim Img2 As System.Drawing.Bitmap
                    Dim MemoryStream2 As New System.IO.MemoryStream

                    chartProductionProfile.SaveImage(MemoryStream2, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Png)

                    Img2 = New System.Drawing.Bitmap(MemoryStream2)
                    _c1pdf.DrawImage(Img2, RectDim, ContentAlignment.MiddleCenter, C1.C1Pdf.ImageSizeModeEnum.Scale)

                    '- Add Footers
                    AddFooters()

                    '- Save the Document and Display
                    _c1pdf.Save(sdlgTextFile.FileName)
                    ' Bitmaps, streams and fonts are released only after `Save`, each stream after
                    ' its bitmap. If an exception occurs earlier, these disposals are skipped;
                    ' only the cursor reset in `Finally` always runs.
                    Img.Dispose()
                    MemoryStream1.Dispose()
                    Img2.Dispose()
                    MemoryStream2.Dispose()
                    ReportTitle.Dispose()
                    ReportFont10.Dispose()
                    ReportFont9.Dispose()
                    ' `Process.Start` with a file path opens the saved PDF in whatever application
                    ' is associated with .pdf files.
                    System.Diagnostics.Process.Start(sdlgTextFile.FileName)

                    Me.Cursor = Cursors.Default
                End If

                ' This runs whether or not the user saved, leaving the dialog with a generic
                ' title.
                .Title = "Save As ..."

            End With

        Catch exp As Exception
            ' Any failure while drawing, saving or opening is shown with its message, using the
            ' form's caption as the box title. A failure before the `Save` call means no file is
            ' written.
            MessageBox.Show(exp.Message, Me.Text)
        Finally
            ' `Finally` restores the default cursor on every path, including after an error shown
            ' above.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
