' Builds the production profile chart, handles the chart zoom-reset buttons, imports relative
' permeability rows from a CSV file and copies the form to the clipboard as an image.
' chartProfile_AddXY reads the shared report arrays and ReportDates, and the cboY1Axis, cboY2Axis,
' AppUnits and YAxisType settings, then rebuilds a Diffuse and a Segregated pair of series.
' btnImportCSV_Click fills the shared Sw, kro and krw arrays and NoPoints. It then calls
' GridFill_RelPerms and chartRelPerm_AddXY in that order, so the grid and chart show the new rows.
' GetTotalRows counts lines by reading a StreamReader to its end.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.C1Excel.XFRange
Imports C1.C1Excel.XLS.FileFormat.CellRecords


Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


    ' Relative Permeability Variables

#Region "Production Profile Chart"
    ''' <summary>
    ''' Rebuilds the Diffuse and Segregated series from the 1-based report arrays, where
    ''' ReportPointsD and ReportPointsS give how many entries each group has. A count of zero
    ''' removes that group's pair of series and adds nothing back. Y1 plots oil rate when cboY1Axis
    ''' index is 0 and water rate for any other index. Y2 plots the array chosen by cboY2Axis index
    ''' 0 to 4.
    ''' </summary>
    Private Sub chartProfile_AddXY(ByVal ReportPointsD As Integer, ByVal ReportPointsS As Integer)
        Dim i As Integer
        Dim MyChartObject As System.Windows.Forms.DataVisualization.Charting.Chart
        MyChartObject = Me.chartProductionProfile

        ' Each existing series is removed before it is added again, so repeated calls never try to
        ' add a second series with the same name.
        With MyChartObject
            ' Diffuse
            If .Series.IndexOf("Diffuse Y1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Diffuse Y1"))
            If .Series.IndexOf("Diffuse Y2") > -1 Then .Series.RemoveAt(.Series.IndexOf("Diffuse Y2"))
            If ReportPointsD > 0 Then
                .Series.Add("Diffuse Y1")
                .Series.Add("Diffuse Y2")

                .Series("Diffuse Y1").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Diffuse Y1").IsVisibleInLegend = True
                .Series("Diffuse Y1").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                .Series("Diffuse Y1").MarkerStyle = SelectMarkerDiffuseY1
                .Series("Diffuse Y1").BorderWidth = 2
                .Series("Diffuse Y1").MarkerSize = MarkerSize
                .Series("Diffuse Y1").Color = SelectColorDiffuseY1
                ' The legend text is taken from the combo box text at the moment of the call, so
                ' it matches the quantity just plotted.
                .Series("Diffuse Y1").LegendText = "Diffuse - " & cboY1Axis.Text

                .Series("Diffuse Y2").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Diffuse Y2").IsVisibleInLegend = True
                .Series("Diffuse Y2").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                .Series("Diffuse Y2").BorderWidth = 2
                .Series("Diffuse Y2").MarkerStyle = SelectMarkerDiffuseY2
                .Series("Diffuse Y2").MarkerSize = MarkerSize
                .Series("Diffuse Y2").Color = SelectColorDiffuseY2
                ' Y2 is bound to the secondary axis, so cumulative or summed values get their own
                ' scale and do not flatten the Y1 rates.
                .Series("Diffuse Y2").YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
                .Series("Diffuse Y2").LegendText = "Diffuse - " & cboY2Axis.Text

                ' With Oilfield units the array values are plotted as stored. Any other AppUnits
                ' value divides every plotted value by 6.2898104115282.
                If AppUnits = "Oilfield" Then
                    For i = 1 To ReportPointsD
                        ' The logarithmic flag is set again on each pass of the loop. A YAxisType
                        ' other than "Linear" or "Log" adds no Y1 points, although Y2 is still
                        ' filled.
                        If YAxisType = "Linear" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                            If cboY1Axis.SelectedIndex = 0 Then
                                .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportOilRateD(i))
                            Else
                                .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportWaterRateD(i))
                            End If
                        ElseIf YAxisType = "Log" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                            If cboY1Axis.SelectedIndex = 0 Then
                                ' On a log axis, zero or negative rates are skipped because they
                                ' cannot be placed on a logarithmic scale. This can leave gaps in
                                ' Y1, but the Y2 series still gets one point for every date.
                                If ReportOilRateD(i) > 0 Then
                                    .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportOilRateD(i))
                                End If
                            Else
                                If ReportWaterRateD(i) > 0 Then
                                    .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportWaterRateD(i))
                                End If
                            End If
                        End If
                        ' Index 0 means no second quantity. The series stays empty and is hidden
                        ' from the legend, but it remains in the collection.
                        If cboY2Axis.SelectedIndex = 0 Then
                            .Series("Diffuse Y2").IsVisibleInLegend = False
                        ElseIf cboY2Axis.SelectedIndex = 1 Then
                            ' Index 1 plots the ReportOilCumD array rather than a rate, which is
                            ' why the Y2 title below leaves off the " Rate" suffix for this index.
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportOilCumD(i))
                        ElseIf cboY2Axis.SelectedIndex = 2 Then
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportWaterRateD(i))
                        ElseIf cboY2Axis.SelectedIndex = 3 Then
                            ' Index 3 plots the sum of the oil and water rate arrays at each date,
                            ' for example 80 + 20 giving 100.
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportOilRateD(i) + ReportWaterRateD(i))
                        ElseIf cboY2Axis.SelectedIndex = 4 Then
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportWIRateD(i))
                        End If
                    Next i
                Else
                    For i = 1 To ReportPointsD
                        If YAxisType = "Linear" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                            If cboY1Axis.SelectedIndex = 0 Then
                                ' Example: a stored value of 628.98104115282 is plotted as
                                ' 628.98104115282 / 6.2898104115282 = 100.
                                .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportOilRateD(i) / 6.2898104115282)
                            Else
                                .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportWaterRateD(i) / 6.2898104115282)
                            End If
                        ElseIf YAxisType = "Log" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                            If cboY1Axis.SelectedIndex = 0 Then
                                If ReportOilRateD(i) > 0 Then
                                    .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportOilRateD(i) / 6.2898104115282)
                                End If
                            Else
                                If ReportWaterRateD(i) > 0 Then
                                    .Series("Diffuse Y1").Points.AddXY(ReportDates(i), ReportWaterRateD(i) / 6.2898104115282)
                                End If
                            End If
                        End If
                        If cboY2Axis.SelectedIndex = 0 Then
                            .Series("Diffuse Y2").IsVisibleInLegend = False
                        ElseIf cboY2Axis.SelectedIndex = 1 Then
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportOilCumD(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 2 Then
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportWaterRateD(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 3 Then
                            ' Each term is divided separately, which gives the same result as
                            ' dividing the sum: (62.898104115282 + 62.898104115282) /
                            ' 6.2898104115282 = 20.
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportOilRateD(i) / 6.2898104115282 + ReportWaterRateD(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 4 Then
                            .Series("Diffuse Y2").Points.AddXY(ReportDates(i), ReportWIRateD(i) / 6.2898104115282)
                        End If
                    Next i
                End If
            End If

            'Segregated
            If .Series.IndexOf("Segregated Y1") > -1 Then .Series.RemoveAt(.Series.IndexOf("Segregated Y1"))
            If .Series.IndexOf("Segregated Y2") > -1 Then .Series.RemoveAt(.Series.IndexOf("Segregated Y2"))
            ' The Segregated series repeat the Diffuse logic with the S arrays and the
            ' SelectMarkerSeg/SelectColorSeg settings. They share the same ReportDates array, so
            ' both groups read their dates from index 1 upward.
            If ReportPointsS > 0 Then
                .Series.Add("Segregated Y1")
                .Series.Add("Segregated Y2")

                .Series("Segregated Y1").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Segregated Y1").IsVisibleInLegend = True
                .Series("Segregated Y1").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                .Series("Segregated Y1").MarkerStyle = SelectMarkerSegY1
                .Series("Segregated Y1").BorderWidth = 2
                .Series("Segregated Y1").MarkerSize = MarkerSize
                .Series("Segregated Y1").Color = SelectColorSegY1
                .Series("Segregated Y1").LegendText = "Segregated - " & cboY1Axis.Text

                .Series("Segregated Y2").XValueType = DataVisualization.Charting.ChartValueType.Date
                .Series("Segregated Y2").IsVisibleInLegend = True
                .Series("Segregated Y2").ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
                .Series("Segregated Y2").BorderWidth = 2
                .Series("Segregated Y2").MarkerStyle = SelectMarkerSegY2
                .Series("Segregated Y2").MarkerSize = MarkerSize
                .Series("Segregated Y2").Color = SelectColorSegY2
                .Series("Segregated Y2").YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
                .Series("Segregated Y2").LegendText = "Segregated - " & cboY2Axis.Text

                ' The same unit split as for Diffuse: Oilfield values are plotted raw and every
                ' other unit system divides by 6.2898104115282.
                If AppUnits = "Oilfield" Then
                    For i = 1 To ReportPointsS
                        If YAxisType = "Linear" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                            If cboY1Axis.SelectedIndex = 0 Then
                                .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportOilRateS(i))
                            Else
                                .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportWaterRateS(i))
                            End If
                        ElseIf YAxisType = "Log" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                            If cboY1Axis.SelectedIndex = 0 Then
                                ' The log-axis filter again drops rates that are not positive, so
                                ' Segregated Y1 may have fewer points than ReportPointsS.
                                If ReportOilRateS(i) > 0 Then
                                    .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportOilRateS(i))
                                End If
                            Else
                                If ReportWaterRateS(i) > 0 Then
                                    .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportWaterRateS(i))
                                End If
                            End If
                        End If
                        If cboY2Axis.SelectedIndex = 0 Then
                            .Series("Segregated Y2").IsVisibleInLegend = False
                        ElseIf cboY2Axis.SelectedIndex = 1 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportOilCumS(i))
                        ElseIf cboY2Axis.SelectedIndex = 2 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportWaterRateS(i))
                        ElseIf cboY2Axis.SelectedIndex = 3 Then
                            ' The summed oil plus water rate for the Segregated group, taken from
                            ' the S arrays.
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportOilRateS(i) + ReportWaterRateS(i))
                        ElseIf cboY2Axis.SelectedIndex = 4 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportWIRateS(i))
                        End If
                    Next i
                Else
                    For i = 1 To ReportPointsS
                        If YAxisType = "Linear" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                            If cboY1Axis.SelectedIndex = 0 Then
                                .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportOilRateS(i) / 6.2898104115282)
                            Else
                                .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportWaterRateS(i) / 6.2898104115282)
                            End If
                        ElseIf YAxisType = "Log" Then
                            .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                            If cboY1Axis.SelectedIndex = 0 Then
                                If ReportOilRateS(i) > 0 Then
                                    .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportOilRateS(i) / 6.2898104115282)
                                End If
                            Else
                                If ReportWaterRateS(i) > 0 Then
                                    .Series("Segregated Y1").Points.AddXY(ReportDates(i), ReportWaterRateS(i) / 6.2898104115282)
                                End If
                            End If
                        End If
                        If cboY2Axis.SelectedIndex = 0 Then
                            .Series("Segregated Y2").IsVisibleInLegend = False
                        ElseIf cboY2Axis.SelectedIndex = 1 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportOilCumS(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 2 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportWaterRateS(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 3 Then
                            ' As in the Diffuse branch, each part of the sum is divided separately
                            ' before adding.
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportOilRateS(i) / 6.2898104115282 + ReportWaterRateS(i) / 6.2898104115282)
                        ElseIf cboY2Axis.SelectedIndex = 4 Then
                            .Series("Segregated Y2").Points.AddXY(ReportDates(i), ReportWIRateS(i) / 6.2898104115282)
                        End If
                    Next i
                End If


                ' Insert Y Axis Names
                .ChartAreas("ChartArea1").AxisY.Title = cboY1Axis.Text & " Rate"
                ' The axis titles are set only inside the Segregated block. A cboY2Axis index
                ' above 1 gets " Rate" appended, index 1 gets the plain combo text, and index 0
                ' leaves the AxisY2 title as it was.
                If cboY2Axis.SelectedIndex > 0 Then
                    If cboY2Axis.SelectedIndex > 1 Then
                        .ChartAreas("ChartArea1").AxisY2.Title = cboY2Axis.Text & " Rate"
                    Else
                        .ChartAreas("ChartArea1").AxisY2.Title = cboY2Axis.Text
                    End If
                End If

            End If

            ' This runs after both series groups are filled, so that ResetAutoValues recalculates
            ' the axis limits from the new points rather than from the removed ones.
            .Invalidate()
            .ResetAutoValues() ' reset the axis maxima and minima
            .Refresh() ' repaint the chart
            .Visible = True

        End With

    End Sub
    ''' <summary>
    ''' One handler serves both btnExit and btnClose. Each button simply closes the form.
    ''' </summary>
    Private Sub btnExit_Activate(ByVal sender As System.Object, e As System.EventArgs) Handles btnExit.Click, btnClose.Click
        Close()
    End Sub
    Private Sub chartDiffuseWelge_AxisScrollBarClicked(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartDiffuseWelge.AxisScrollBarClicked

        ' Setting IsHandled stops the chart's own zoom-reset handling. The handler then resets
        ' both the X and Y views itself, so pressing the button on either axis scroll bar resets
        ' both axes together.
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Disabled auto zooming, so cancel the zoom reset event
            e.IsHandled = True
            chartDiffuseWelge.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartDiffuseWelge.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub
    Private Sub chartProductionProfile_AxisScrollBarClicked(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartProductionProfile.AxisScrollBarClicked

        ' This is the same zoom-reset handling as for the Welge chart, applied to the production
        ' profile chart.
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            ' Disabled auto zooming, so cancel the zoom reset event
            e.IsHandled = True
            chartProductionProfile.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartProductionProfile.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub


    ''' <summary>
    ''' Imports a CSV file into the Sw, kro and krw arrays starting at index 1, then refreshes the
    ''' grid and the relative permeability chart. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub btnImportCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportCSV.Click

        Dim objReader As IO.StreamReader
        Dim i As Integer
        Dim strRowData As String
        Dim vFields() As Object
        ' A fixed en-US culture makes "." the decimal point whatever the machine's regional
        ' settings are. For example, "0.25" parses as 0.25 even on a system that uses a comma for
        ' decimals.
        Dim myProvider As IFormatProvider = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        ' These flags accept values such as " -1.5E-3 " or "2.0-", with exponents, leading or
        ' trailing signs and surrounding spaces.
        Dim myStyle As System.Globalization.NumberStyles = (System.Globalization.NumberStyles.AllowExponent Or System.Globalization.NumberStyles.AllowLeadingSign Or _
            System.Globalization.NumberStyles.AllowDecimalPoint Or System.Globalization.NumberStyles.AllowLeadingWhite Or System.Globalization.NumberStyles.AllowThousands Or _
            System.Globalization.NumberStyles.AllowTrailingSign Or System.Globalization.NumberStyles.AllowTrailingWhite)

        Try

            With odlgTextFile
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = "txt"
                .DereferenceLinks = True
                .Filter = "CSV (Comma delimited) files (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowHelp = False
                .ShowReadOnly = False
                .FileName = ""
                .Title = "Select a Relative Permeability CSV File to import"
                .ValidateNames = True

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    ' Open the file specified and read data into an array
                    objReader = New StreamReader(.OpenFile())
                    ' The stream is moved to its start before the first ReadLine, so reading
                    ' always begins with the file's first line.
                    objReader.BaseStream.Seek(0, IO.SeekOrigin.Begin)
                    i = 1
                    Do While objReader.Peek() > -1
                        strRowData = objReader.ReadLine
                        vFields = strRowData.Split(",")
                        ' Only lines that split into exactly three fields are stored. Blank lines
                        ' and lines with another number of commas are skipped, and the index does
                        ' not advance for them. A three-field line that is not numeric makes
                        ' Double.Parse throw, which ends the import in the Catch block, and rows
                        ' stored before it stay in the arrays.
                        If vFields.Length = 3 Then
                            ' An empty field leaves the array slot at its earlier value, so
                            ' "0.3,,0.1" keeps the old kro at that index.
                            If vFields(0) <> "" Then Sw(i) = Double.Parse(vFields(0), myStyle, myProvider)
                            If vFields(1) <> "" Then kro(i) = Double.Parse(vFields(1), myStyle, myProvider)
                            If vFields(2) <> "" Then krw(i) = Double.Parse(vFields(2), myStyle, myProvider)
                            ' NoPoints tracks the last stored row. For example, three valid data
                            ' lines after a skipped header give NoPoints = 3.
                            NoPoints = i
                            i = i + 1
                        End If
                    Loop

                    ' Both refresh calls come after reading finishes and depend on NoPoints, so
                    ' the grid and chart show exactly the imported rows.
                    GridFill_RelPerms()
                    chartRelPerm_AddXY(NoPoints)

                End If
            End With

        Catch ex As Exception
            ' Any failure while opening or parsing is reported in a message box with the form
            ' caption as its title, and the method then returns.
            MessageBox.Show(ex.Message, Me.Text)
        Finally
            ' clean up
            If Not objReader Is Nothing Then
                ' The reader is closed in Finally, so the file is released whether the import
                ' succeeds or throws.
                objReader.Close()
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Counts the lines that remain by reading each one and discarding it. The reader is left at
    ''' its end afterwards, and an empty stream returns 0. The function's own name serves as the
    ''' running counter.
    ''' </summary>
    Private Function GetTotalRows(ByVal ts As StreamReader) As Long

        While ts.Peek() <> -1
            Dim record As String = ts.ReadLine()
            GetTotalRows += 1
        End While
    End Function
#End Region



    ''' <summary>
    ''' Captures the form's client rectangle as a bitmap and places it on the clipboard. Passing
    ''' True keeps the image available after the application exits, and a message box then confirms
    ''' the capture.
    ''' </summary>
    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        Dim bmp As Bitmap = captureForm(Me, area.clientRectangle)
        Clipboard.SetDataObject(bmp, True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, _
          MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Class
