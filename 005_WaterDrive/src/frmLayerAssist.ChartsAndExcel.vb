' Draws well-log values and the layer values calculated from them as depth profiles on two charts,
' and exports those charts as images, to the clipboard or into a spreadsheet report. Both plotting
' routines read the same form-level arrays: imported samples indexed from 1 to ImpPoints, and
' calculated layers indexed from 1 to CalcLayers. Each routine rebuilds its "LogValues" and
' "LayerValues" series from scratch. The shared save dialog sdlgTextFile serves chart images and
' the report, and its title is set back to "Save As ..." after each use. The report cycles the
' layering chart through all four properties to capture one image of each, then returns it to
' gamma ray.
Option Explicit On

Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports System.Globalization

Imports C1.C1Pdf
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Command
Imports C1.Win.C1Ribbon

Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.Controls


Partial Friend Class frmLayerAssist
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ' Declare variables to store imported Data

    ' Declare variables to store imported log data

    ' Declare arrays to receive calculated variables
    '=======================================================

    ' Declare variables to check imported data

    Private WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Picks the property drawn on chartLayers: index 0 is GR, 1 porosity, 2 permeability and 3
    ''' water saturation, both for the axis title and for the arrays plotted.
    ''' </summary>
    Private WithEvents cboChartLog As DevComponents.DotNetBar.ComboBoxItem

    ''' <summary>
    ''' Fills the summary chart with the property chosen in cboLayerProperty, using the same
    ''' index-to-property mapping as cboChartLog. Unlike chartLayers_AddXY, it leaves the X-axis
    ''' title unchanged.
    ''' </summary>
    Private Sub chartSummaryLayers_AddXY(ByVal ImpPoints As Integer, ByVal CalcLayers As Integer)
        ' The depth axis label follows the unit system: "Oilfield" gives feet, and any other value
        ' gives metres.
        If AppUnits = "Oilfield" Then
            chartSummaryLayers.ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
        Else : chartSummaryLayers.ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
        End If

        With chartSummaryLayers
            ' Both series are removed and added again, so each call starts from empty series and
            ' points from earlier calls never pile up.
            If .Series.IndexOf("LogValues") > -1 Then .Series.RemoveAt(.Series.IndexOf("LogValues"))
            If .Series.IndexOf("LayerValues") > -1 Then .Series.RemoveAt(.Series.IndexOf("LayerValues"))

            .Series.Add("LogValues")
            .Series.Add("LayerValues")

            .Series("LogValues").IsVisibleInLegend = True
            .Series("LogValues").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("LogValues").BorderWidth = 2
            ' MarkerSize is converted with CInt, so a fractional setting is rounded to a whole
            ' marker size.
            .Series("LogValues").MarkerSize = CInt(MarkerSize)
            .Series("LogValues").Color = LogColour


            .Series("LayerValues").IsVisibleInLegend = True
            .Series("LayerValues").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("LayerValues").BorderWidth = 2
            .Series("LayerValues").MarkerSize = CInt(MarkerSize)
            .Series("LayerValues").Color = LayerColour

            '
            '   FIRST - Add the imported data set
            '*******************************************************
            If ImpPoints > 0 Then

                Dim i As Integer
                For i = 1 To ImpPoints
                    ' The property's flag must also be set; if it is false, or the index is
                    ' outside 0 to 3, the log series stays empty while the axes are still redrawn.
                    If cboLayerProperty.SelectedIndex = 0 And GRCheck Then
                        .Series("LogValues").Points.AddXY(impGR(i), impDepth(i))
                    ElseIf cboLayerProperty.SelectedIndex = 1 And PoroCheck Then
                        .Series("LogValues").Points.AddXY(impPoro(i), impDepth(i))
                    ElseIf cboLayerProperty.SelectedIndex = 2 And PermCheck Then
                        .Series("LogValues").Points.AddXY(impPerm(i), impDepth(i))
                    ElseIf cboLayerProperty.SelectedIndex = 3 And SwCheck Then
                        .Series("LogValues").Points.AddXY(impSwat(i), impDepth(i))
                    End If
                Next
            End If

            '
            '   SECOND - Add the Calculated Data Set (in Layers)
            '****************************************************
            If CalcLayers > 0 Then

                Dim i As Integer
                ' Arrays are read from index 1, so element 0 of each calculated array is never
                ' plotted.
                For i = 1 To CalcLayers
                    If cboLayerProperty.SelectedIndex = 0 And GRCheck Then
                        ' Each layer adds two points at the same value, one at its top depth and
                        ' one at its base, so the line draws a staircase. For example, a layer at
                        ' 1000 with thickness 20 and GR 45 gives (45,1000) and (45,1020). A next
                        ' layer starting at 1020 with GR 60 adds (60,1020), which forms the
                        ' horizontal step.
                        .Series("LayerValues").Points.AddXY(CalcGR(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcGR(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboLayerProperty.SelectedIndex = 1 And PoroCheck Then
                        .Series("LayerValues").Points.AddXY(CalcPoro(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcPoro(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboLayerProperty.SelectedIndex = 2 And PermCheck Then
                        .Series("LayerValues").Points.AddXY(CalcPerm(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcPerm(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboLayerProperty.SelectedIndex = 3 And SwCheck Then
                        .Series("LayerValues").Points.AddXY(CalcSwat(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcSwat(i), CalcDepth(i) + CalcThick(i))
                    End If
                Next
            End If

            ' ResetAutoValues makes the axes rescale to the new points instead of keeping the
            ' range from an earlier property.
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            .Visible = True

        End With
    End Sub

    ''' <summary>
    ''' Same drawing steps as chartSummaryLayers_AddXY, but driven by cboChartLog. It also labels
    ''' the X axis for the chosen property, which the report export depends on when it captures each
    ''' view.
    ''' </summary>
    Private Sub chartLayers_AddXY(ByVal ImpPoints As Integer, ByVal CalcLayers As Integer)

        If AppUnits = "Oilfield" Then
            chartLayers.ChartAreas("ChartArea1").AxisY.Title = "Depth [ft]"
        Else : chartLayers.ChartAreas("ChartArea1").AxisY.Title = "Depth [m]"
        End If

        ' An index outside 0 to 3 leaves the previous X-axis title in place.
        If cboChartLog.SelectedIndex = 0 Then
            chartLayers.ChartAreas("ChartArea1").AxisX.Title = "GR [API]"
        ElseIf cboChartLog.SelectedIndex = 1 Then
            chartLayers.ChartAreas("ChartArea1").AxisX.Title = "Porosity [fraction]"
        ElseIf cboChartLog.SelectedIndex = 2 Then
            chartLayers.ChartAreas("ChartArea1").AxisX.Title = "Permeability [mD]"
        ElseIf cboChartLog.SelectedIndex = 3 Then
            chartLayers.ChartAreas("ChartArea1").AxisX.Title = "Water Saturation [fraction]"
        End If

        With chartLayers
            ' Removing and re-adding the series resets all points, so changing the property never
            ' overlays two logs.
            If .Series.IndexOf("LogValues") > -1 Then .Series.RemoveAt(.Series.IndexOf("LogValues"))
            If .Series.IndexOf("LayerValues") > -1 Then .Series.RemoveAt(.Series.IndexOf("LayerValues"))

            .Series.Add("LogValues")
            .Series.Add("LayerValues")

            .Series("LogValues").IsVisibleInLegend = True
            .Series("LogValues").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("LogValues").BorderWidth = 2
            .Series("LogValues").MarkerSize = CInt(MarkerSize)
            .Series("LogValues").Color = LogColour

            .Series("LayerValues").IsVisibleInLegend = True
            .Series("LayerValues").ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series("LayerValues").BorderWidth = 2
            .Series("LayerValues").MarkerSize = CInt(MarkerSize)
            .Series("LayerValues").Color = LayerColour


            '
            '   FIRST - Add the imported data set
            '*******************************************************

            If ImpPoints > 0 Then

                Dim i As Integer
                For i = 1 To ImpPoints
                    If cboChartLog.SelectedIndex = 0 And GRCheck Then
                        .Series("LogValues").Points.AddXY(impGR(i), impDepth(i))
                    ElseIf cboChartLog.SelectedIndex = 1 And PoroCheck Then
                        .Series("LogValues").Points.AddXY(impPoro(i), impDepth(i))
                    ElseIf cboChartLog.SelectedIndex = 2 And PermCheck Then
                        .Series("LogValues").Points.AddXY(impPerm(i), impDepth(i))
                    ElseIf cboChartLog.SelectedIndex = 3 And SwCheck Then
                        .Series("LogValues").Points.AddXY(impSwat(i), impDepth(i))
                    End If
                Next
            End If

            '
            '   SECOND - Add the Calculated Data Set (in Layers)
            '****************************************************

            If CalcLayers > 0 Then

                Dim i As Integer
                For i = 1 To CalcLayers
                    If cboChartLog.SelectedIndex = 0 And GRCheck Then
                        ' Top and base points per layer give the stepped profile; layers are drawn
                        ' in array order, so the line only follows the depth column if CalcDepth
                        ' is in order.
                        .Series("LayerValues").Points.AddXY(CalcGR(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcGR(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboChartLog.SelectedIndex = 1 And PoroCheck Then
                        .Series("LayerValues").Points.AddXY(CalcPoro(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcPoro(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboChartLog.SelectedIndex = 2 And PermCheck Then
                        .Series("LayerValues").Points.AddXY(CalcPerm(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcPerm(i), CalcDepth(i) + CalcThick(i))
                    ElseIf cboChartLog.SelectedIndex = 3 And SwCheck Then
                        .Series("LayerValues").Points.AddXY(CalcSwat(i), CalcDepth(i))
                        .Series("LayerValues").Points.AddXY(CalcSwat(i), CalcDepth(i) + CalcThick(i))
                    End If
                Next
            End If

            ' Rescales the axes to the newly added points.
            .Invalidate()
            .ResetAutoValues()
            .Refresh()
            .Visible = True

        End With
    End Sub

    ''' <summary>
    ''' Any change of the lag value reruns the whole calculation by calling the Calculate button's
    ''' handler directly, as though the button had been clicked.
    ''' </summary>
    Private Sub udVarLag_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udVarLag.ValueChanged
        btnCalculate_Click(btnCalculate, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Redraws only when both imported points and calculated layers exist; otherwise the chart
    ''' keeps whatever it showed before.
    ''' </summary>
    Private Sub cboChartLog_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChartLog.SelectedIndexChanged
        If ImpPoints > 0 And CalcLayers > 0 Then
            chartLayers_AddXY(ImpPoints, CalcLayers)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user save any chart as a PNG, BMP or JPEG file. Failures are reported in a message
    ''' box and not raised to the caller.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Try
            ' The dialog is shared with the report export, so every property it relies on is set
            ' again here.
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                ' The filter's first entry is PNG, so PNG is offered by default.
                .DefaultExt = "PNG"
                .Filter = "PNG (Portable Network Graphics) file (*.png)|*.png|" & "Bitmap file (*.bmp)|*.bmp|" & "JPEG file (*.jpg)|*.jpg"
                .FileName = ""

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The format is chosen from the ending of the file name, in either case,
                    ' matching the three extensions offered in the filter; any other ending is
                    ' saved as PNG.
                    If .FileName.EndsWith("png", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    Else
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Png)
                    End If

                    MessageBox.Show("Saved Chart successfully", APP_NAME)
                End If
                ' Puts back the generic dialog title for later users of the shared dialog; this
                ' line is skipped if an exception is thrown first.
                .Title = "Save As ..."
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, APP_NAME)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Renders the chart as a bitmap in memory and places it on the clipboard.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Dim imageStream As MemoryStream = New MemoryStream()
        ' Saving into a MemoryStream avoids a temporary file; the Bitmap is then built from that
        ' stream.
        ChartName.SaveImage(imageStream, DataVisualization.Charting.ChartImageFormat.Bmp)
        Dim img As Bitmap = New Bitmap(imageStream)
        ' Passing True keeps the image on the clipboard after the application exits.
        Clipboard.SetDataObject(img, True)
        MsgBox("Chart copied to clipboard successfully", MsgBoxStyle.OkOnly, "Copy Chart to Clipboard")
    End Sub

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' Captures the form image with captureForm and puts it on the clipboard, kept there after
        ' exit as in CopyChart.
        Dim img As Bitmap = captureForm(Me, area.clientRectangle)
        Clipboard.SetDataObject(img, True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Builds a spreadsheet report. The first sheet holds the input settings, the layer table
    ''' copied from gridLayers and the summary chart. The second sheet holds the layering chart
    ''' drawn for each of the four properties.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        Dim i As Integer
        Dim InvC As IFormatProvider = CultureInfo.CreateSpecificCulture("en-US")
        ' These flags allow signs, white space, thousands separators, decimal points and exponents
        ' when the input text boxes are parsed with curC.
        Dim NS As NumberStyles = NumberStyles.AllowLeadingWhite Or _
                NumberStyles.AllowTrailingWhite Or NumberStyles.AllowLeadingSign Or _
                NumberStyles.AllowTrailingSign Or NumberStyles.AllowDecimalPoint Or _
                NumberStyles.AllowThousands Or NumberStyles.AllowExponent

        Try
            With sdlgTextFile
                .Title = "Save Microsoft Excel Report As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                ' Unlike SaveChart, there is no overwrite prompt here, so choosing an existing
                ' file replaces it without a warning.
                .OverwritePrompt = False
                .ValidateNames = True
                .DefaultExt = "xls"
                .Filter = "Microsoft Excel Report (*.xls)|*.xls"
                .FileName = ""

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim book As New C1XLBook

                    ' Five sheets are added to the new book; only the sheets at index 0 and 1 are
                    ' filled.
                    For i = 1 To 5
                        book.Sheets.Add()
                    Next

                    ' The wait cursor stays on until just before the file is written; the Catch
                    ' block also restores it if an error occurs.
                    Cursor = Cursors.WaitCursor

                    With book
                        Dim sheet As XLSheet = .Sheets(0)
                        Dim sheet2 As XLSheet = .Sheets(1)

                        ' Styles belong to this book and are created fresh for each export.
                        Dim TitleStyle As New XLStyle(book)
                        TitleStyle.BorderBottom = XLLineStyleEnum.Medium
                        TitleStyle.AlignHorz = XLAlignHorzEnum.Left

                        Dim hStyle As New XLStyle(book)
                        hStyle.AlignHorz = XLAlignHorzEnum.Right

                        Dim hStyle2 As New XLStyle(book)
                        hStyle2.AlignHorz = XLAlignHorzEnum.Right
                        hStyle2.WordWrap = True
                        hStyle2.BorderBottom = XLLineStyleEnum.Double
                        hStyle2.BorderTop = XLLineStyleEnum.Thin

                        ' pStyle and nStyle are built but not assigned to any cell below.
                        Dim pStyle As New XLStyle(book)
                        pStyle.Format = "0.00E+00"

                        Dim nStyle As New XLStyle(book)
                        nStyle.Format = "N4"

                        ' Save tables
                        With sheet
                            .Name = "Layer Summary"

                            ' Cells are addressed as (row, column); labels go in column 2 and
                            ' their values in column 3.
                            .Item(2, 2).Value = "File name"
                            .Item(2, 3).Value = AssistFileName

                            .Item(4, 2).Value = "Input Data"
                            .Item(4, 2).Style = TitleStyle

                            .Item(5, 2).Value = lblVarLag.Text & " : "
                            .Item(5, 3).Value = udVarLag.Value

                            .Item(6, 2).Value = lblLayerTolerance.Text & " : "
                            ' Text-box values are written as numbers, so text that cannot be
                            ' parsed ends the export with an error message and no file is written.
                            .Item(6, 3).Value = Double.Parse(txtLayerTolerance.Text, NS, curC)

                            .Item(7, 2).Value = lblNoLayers.Text & " : "
                            .Item(7, 3).Value = Double.Parse(txtNoLayers.Text, NS, curC)

                            ' Column widths are in the spreadsheet library's own width units, not
                            ' in characters.
                            .Columns(2).Width = 3510
                            .Columns(3).Width = 1950

                            For i = 5 To 11
                                .Item(4, i).Style = TitleStyle
                                .Columns(i).Width = 1950
                            Next

                            ' HIDE FIRST AND EXTRA COLUMNS
                            .Columns(1).Width = 390
                            ' Columns 1, 4 and 12 are narrow spacers around the label block and
                            ' the layer table.
                            .Columns(4).Width = 390
                            .Columns(12).Width = 390

                            .Item(4, 5).Value = "Summary Layer Table"

                            ' With no calculated layers, the table keeps only its title, but the
                            ' summary chart is still embedded.
                            If CalcLayers > 0 Then
                                ' Row 0 of the grid holds the column headings; line breaks in them
                                ' are replaced by spaces so each heading fits on one spreadsheet
                                ' line.
                                .Item(5, 5).Value = gridLayers(0, 0).Replace(vbCrLf, " ")
                                .Item(5, 6).Value = gridLayers(0, 1).Replace(vbCrLf, " ")
                                .Item(5, 7).Value = gridLayers(0, 2).Replace(vbCrLf, " ")
                                .Item(5, 8).Value = gridLayers(0, 3).Replace(vbCrLf, " ")
                                .Item(5, 9).Value = gridLayers(0, 4).Replace(vbCrLf, " ")
                                .Item(5, 10).Value = gridLayers(0, 5).Replace(vbCrLf, " ")
                                .Item(5, 11).Value = gridLayers(0, 6).Replace(vbCrLf, " ")

                                ' Grid row i goes to sheet row 5 + i, so three layers fill rows 6,
                                ' 7 and 8 just below the headings in row 5.
                                For i = 1 To CalcLayers
                                    ' These cells are parsed with the current culture, unlike the
                                    ' text boxes above, which use curC with explicit number
                                    ' styles.
                                    .Item(5 + i, 5).Value = _
                                        Double.Parse(gridLayers.Item(i, 0))
                                    .Item(5 + i, 6).Value = _
                                        Double.Parse(gridLayers.Item(i, 1))
                                    .Item(5 + i, 7).Value = _
                                        Double.Parse(gridLayers.Item(i, 2))
                                    .Item(5 + i, 8).Value = _
                                        Double.Parse(gridLayers.Item(i, 3))
                                    .Item(5 + i, 9).Value = _
                                        Double.Parse(gridLayers.Item(i, 4))
                                    .Item(5 + i, 10).Value = _
                                        Double.Parse(gridLayers.Item(i, 5))
                                    .Item(5 + i, 11).Value = _
                                        Double.Parse(gridLayers.Item(i, 6))
                                Next
                            End If

                            '   Save charts 
                            Dim msLayerSummary As New System.IO.MemoryStream()
                            ' The summary chart is embedded as it is currently drawn, showing the
                            ' property now chosen in cboLayerProperty.
                            chartSummaryLayers.SaveImage(msLayerSummary, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim imgLayerSummary As Bitmap = New Bitmap(msLayerSummary)
                            Dim objLayerSummary As New XLPictureShape(imgLayerSummary)
                            ' Assigning the picture shape to a cell anchors the image at row 5,
                            ' column 13, to the right of the table.
                            .Item(5, 13).Value = objLayerSummary

                        End With

                        With sheet2
                            .Name = "Layering Charts"

                            ' Each view is selected and then redrawn by calling the handler
                            ' directly. This ensures a fresh drawing even when the index already
                            ' has that value and no change event is raised.
                            cboChartLog.SelectedIndex = 0
                            cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs())
                            '   Save charts 
                            Dim ms As New System.IO.MemoryStream()
                            chartLayers.SaveImage(ms, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim img As Bitmap = New Bitmap(ms)
                            Dim obj As New XLPictureShape(img)

                            ' The four views are laid out in a two-by-two grid: rows 2 and 30,
                            ' columns 2 and 14.
                            .Item(2, 2).Value = obj

                            cboChartLog.SelectedIndex = 1
                            cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs())
                            '   Save charts 
                            Dim ms1 As New System.IO.MemoryStream()
                            chartLayers.SaveImage(ms1, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim img1 As Bitmap = New Bitmap(ms1)
                            Dim obj1 As New XLPictureShape(img1)

                            .Item(2, 14).Value = obj1


                            cboChartLog.SelectedIndex = 2
                            cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs())
                            '   Save charts 
                            Dim ms2 As New System.IO.MemoryStream()
                            chartLayers.SaveImage(ms2, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim img2 As Bitmap = New Bitmap(ms2)
                            Dim obj2 As New XLPictureShape(img2)

                            ' Permeability goes bottom-left and water saturation bottom-right,
                            ' under GR and porosity.
                            .Item(30, 2).Value = obj2

                            cboChartLog.SelectedIndex = 3
                            cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs())
                            '   Save charts 
                            Dim ms3 As New System.IO.MemoryStream()
                            chartLayers.SaveImage(ms3, DataVisualization.Charting.ChartImageFormat.Png)
                            Dim img3 As Bitmap = New Bitmap(ms3)
                            Dim obj3 As New XLPictureShape(img3)

                            .Item(30, 14).Value = obj3

                            ' Puts the on-screen chart back to the GR view after the captures.
                            cboChartLog.SelectedIndex = 0
                            cboChartLog_SelectedIndexChanged(cboChartLog, New System.EventArgs())

                        End With

                        ' The cursor is reset before saving, so a failure in Save is reported with
                        ' the normal cursor.
                        Cursor = Windows.Forms.Cursors.Default
                        .Save(sdlgTextFile.FileName)
                    End With

                    MessageBox.Show("Microsoft Excel Report saved successfully", APP_NAME)
                End If
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Any failure during the export is reported in a message box titled with the form's
            ' caption, and no success message is shown.
            Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text)
        Finally
        End Try
    End Sub
End Class
