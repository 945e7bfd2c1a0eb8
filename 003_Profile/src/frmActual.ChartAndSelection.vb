' Drives the form's main chart: it styles it, copies or saves it as an image, shows tooltips for
' points and switches the Y axis between linear and logarithmic. It also lets the user pick points
' on the plot. btnCalculate checks that two estimates have been entered before handing off to
' Calculate_History. The month and half-year helpers build boundary dates with DateSerial, which
' rolls out-of-range months and days into neighbouring months. Point picking is a three-step
' protocol over shared fields: cmnuSelectPoints_Click clears earlier picks and turns off zoom
' cursors, ChartMain_MouseDown records each click in time-sorted arrays, and
' cmnuEndSelection_Click restores the cursors and calls Best_Fit.
Imports System.Decimal
Imports System.Math
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Excel
Imports alglib
Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set from txtInPlace each time btnCalculate is clicked and a value has been entered.
    ''' </summary>
    Dim InPlace As Double
    ''' <summary>
    ''' True only between cmnuSelectPoints_Click and cmnuEndSelection_Click; while it is set,
    ''' ChartMain_MouseDown records clicks instead of ignoring them.
    ''' </summary>
    Dim SelectPoints As Boolean
    ''' <summary>
    ''' Number of picks stored so far, which is also the highest used index in SelectTime and
    ''' SelectRate, because slots are filled from 1.
    ''' </summary>
    Dim SelectNumberPoints As Integer
    ''' <summary>
    ''' Parallel with SelectRate, indexed 1 to SelectNumberPoints; SortSelection keeps it in
    ''' ascending order after every pick.
    ''' </summary>
    Dim SelectTime() As Double
    Dim SelectRate() As Double
    ''' <summary>
    ''' Typed as Object, so IsValueShownAsLabel in ChartMain_MouseUp is resolved by late binding at
    ''' run time.
    ''' </summary>
    Dim selectedDataPoint As Object

    ''' <summary>
    ''' Both inputs must be non-empty before the calculation starts; on a missing value the user is
    ''' told which label's quantity is needed, and focus moves to that box.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim ButtonStyle As MsgBoxStyle = MsgBoxStyle.Critical
        Dim Title As String
        Dim Question As String

        ' Only emptiness is tested: Val returns 0 for text with no leading number, so "abc" is
        ' accepted as 0 rather than rejected.
        If txtInPlace.Text <> "" Then
            InPlace = Val(txtInPlace.Text)
        Else
            Question = "Please input an approximate estimate for " & lblInPlace.Text
            Title = "Please input a value"
            MsgBox(Question, ButtonStyle, Title)
            Call ControlSetFocus(txtInPlace)
            Exit Sub
        End If
        If txtRecovery.Text <> "" Then
            UltRecovery = Val(txtRecovery.Text)
        Else
            Question = "Please input an approximate estimate for " & lblRecovery.Text
            Title = "Please input a value"
            MsgBox(Question, ButtonStyle, Title)
            Call ControlSetFocus(txtRecovery)
            Exit Sub
        End If
        ' Runs only after both InPlace and UltRecovery have been set from the text boxes above.
        Call Calculate_History(NoHistoryPoints, CalcFrequency)
    End Sub
    ''' <summary>
    ''' Day 0 of a month is the last day of the month before, so asking for day 0 of the next month
    ''' gives the end of this month; mid-February yields DateSerial(y, 3, 0), the 28th or 29th, and
    ''' December's month 13 rolls into the next January's day 0, the 31st.
    ''' </summary>
    Public Function FindEOCM(ByVal FindDate As Date) As Date
        FindEOCM = DateSerial(Year(FindDate), Month(FindDate) + 1, 0)
    End Function
    ''' <summary>
    ''' Day 0 of the current month gives the last day of the previous month; a January input rolls
    ''' back to 31 December of the year before.
    ''' </summary>
    Public Function FindEOPM(ByVal FindDate As Date) As Date
        FindEOPM = DateSerial(Year(FindDate), Month(FindDate), 0)
    End Function
    Public Function FindSOCM(ByVal FindDate As Date) As Date
        FindSOCM = DateSerial(Year(FindDate), Month(FindDate), 1)
    End Function
    Public Function FindSOCY(ByVal FindDate As Date) As Date
        FindSOCY = DateSerial(Year(FindDate), 1, 1)
    End Function
    ''' <summary>
    ''' Months 1 to 6 map to 1 January and months 7 to 12 to 1 July of the same year, so a September
    ''' input gives 1 July.
    ''' </summary>
    Public Function FindSOCSY(ByVal FindDate As Date) As Date
        If Month(FindDate) <= 6 Then
            FindSOCSY = DateSerial(Year(FindDate), 1, 1)
        Else
            FindSOCSY = DateSerial(Year(FindDate), 7, 1)
        End If
    End Function
    ''' <summary>
    ''' Rebuilds ChartArea1 and restyles the chart from the colour, line, font and legend settings
    ''' held in form-level variables. Legend1 must already exist, because it is looked up by name
    ''' and never created here.
    ''' </summary>
    Private Sub InitChartSettings(ByVal ChartName As DataVisualization.Charting.Chart)
        With ChartName
            ' The area is removed and added again so every area property starts from its default
            ' before the settings below are applied.
            If .ChartAreas.IndexOf("ChartArea1") > -1 Then
                .ChartAreas.RemoveAt(.ChartAreas.IndexOf("ChartArea1"))
            End If
            .ChartAreas.Add("ChartArea1")
            .BackColor = ChartBackColor
            .BackSecondaryColor = ChartBackGradientEndColor
            .BackGradientStyle = CType(ChartBackGradientType, DataVisualization.Charting.GradientStyle)
            ' When Transparent is set, the area and legend backgrounds are cleared so the chart's
            ' own gradient shows through both.
            If Transparent Then
                .ChartAreas("ChartArea1").BackColor = Color.Transparent
                .ChartAreas("ChartArea1").BackSecondaryColor = Color.Transparent
                .ChartAreas("ChartArea1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
                .Legends("Legend1").BackColor = Color.Transparent
                .Legends("Legend1").BackSecondaryColor = Color.Transparent
                .Legends("Legend1").BackGradientStyle = DataVisualization.Charting.GradientStyle.None
            Else
                .ChartAreas("ChartArea1").BackColor = ChartChartBackColor
                .ChartAreas("ChartArea1").BackSecondaryColor = ChartChartBackGradientEndColor
                .ChartAreas("ChartArea1").BackGradientStyle = CType(ChartChartBackGradientType, DataVisualization.Charting.GradientStyle)
                .Legends("Legend1").BackColor = ChartChartBackColor
                .Legends("Legend1").BackSecondaryColor = ChartChartBackGradientEndColor
                .Legends("Legend1").BackGradientStyle = CType(ChartChartBackGradientType, DataVisualization.Charting.GradientStyle)
            End If

            .ChartAreas("ChartArea1").AxisX.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisX.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineColor = ChartAxisXMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisX.LineDashStyle = CType(ChartAxisXLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisY.LineDashStyle = CType(ChartAxisYLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineDashStyle = CType(ChartAxisXMajorGridLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineDashStyle = CType(ChartAxisYMajorGridLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisX.LineWidth = ChartAxisXLineWidth
            .ChartAreas("ChartArea1").AxisY.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisX.MajorGrid.LineWidth = ChartAxisXMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth
            .ChartAreas("ChartArea1").AxisY2.TitleForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.ForeColor = ChartAxisLabelColor
            .ChartAreas("ChartArea1").AxisY2.LineColor = ChartAxisYLineColor
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineColor = ChartAxisYMajorGridLineColor
            .ChartAreas("ChartArea1").AxisY2.LineDashStyle = CType(ChartAxisYLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineDashStyle = CType(ChartAxisYMajorGridLineStyle, DataVisualization.Charting.ChartDashStyle)
            .ChartAreas("ChartArea1").AxisY2.LineWidth = ChartAxisYLineWidth
            .ChartAreas("ChartArea1").AxisY2.MajorGrid.LineWidth = ChartAxisYMajorGridLineWidth

            .ChartAreas("ChartArea1").AxisX.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.TitleFont = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisX.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .ChartAreas("ChartArea1").AxisY2.LabelStyle.Font = New System.Drawing.Font(AxisFont, AxisFontSize)
            .BorderColor = ChartBorderColor
            .BorderlineDashStyle = CType(ChartBorderStyle, DataVisualization.Charting.ChartDashStyle)
            .BorderWidth = ChartBorderWidth
            .ChartAreas("ChartArea1").ShadowOffset = ChartShadowOffset
            .Legends("Legend1").ShadowOffset = ChartShadowOffset
            .ChartAreas("ChartArea1").AxisX.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisX.ScrollBar.LineColor = ChartAxisXLineColor
            .ChartAreas("ChartArea1").AxisY.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY.ScrollBar.LineColor = ChartAxisYLineColor

            .ChartAreas("ChartArea1").AxisY2.ScrollBar.BackColor = Color.FromName("Control")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.ButtonColor = Color.FromName("ControlDark")
            .ChartAreas("ChartArea1").AxisY2.ScrollBar.LineColor = ChartAxisYLineColor

            ' Any value other than these two leaves the freshly added area at its default scale.
            If ActualYAxisUnits = "Linear" Then
                chartMain.ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
            ElseIf ActualYAxisUnits = "Logarithmic" Then
                chartMain.ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
            End If

            .Legends("Legend1").BorderColor = Color.Black
            .Legends("Legend1").BorderWidth = 1
            .Legends("Legend1").BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
            .Legends("Legend1").Font = New System.Drawing.Font(LegendFont, LegendFontSize)
            .Legends("Legend1").IsEquallySpacedItems = True
            .Legends("Legend1").IsTextAutoFit = False
            .Legends("Legend1").Position.Auto = True
            ' Unrecognised values fall to the last branch in each of these choices: Table style,
            ' Right docking and Far alignment.
            If LegendType = "Row" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Row
            ElseIf LegendType = "Column" Then
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Column
            Else
                .Legends("Legend1").LegendStyle = DataVisualization.Charting.LegendStyle.Table
            End If
            If LegendDock = "Top" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Top
            ElseIf LegendDock = "Bottom" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
            ElseIf LegendDock = "Left" Then
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Left
            Else
                .Legends("Legend1").Docking = DataVisualization.Charting.Docking.Right
            End If
            If LegendAlign = "Near" Then
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Near
            ElseIf LegendAlign = "Center" Then
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Center
            Else
                .Legends("Legend1").Alignment = Drawing.StringAlignment.Far
            End If
            ' Naming ChartArea1 draws the legend over the plot; an empty name places it outside
            ' the plot area.
            If LegendPlace = "Inside" Then
                .Legends("Legend1").InsideChartArea = "ChartArea1"
            Else
                .Legends("Legend1").InsideChartArea = ""
            End If
            .ChartAreas("ChartArea1").Position.Auto = True
            .ChartAreas("ChartArea1").InnerPlotPosition.Auto = True
            ' Cursor selection and zoom are on by default; cmnuSelectPoints_Click turns them off
            ' so that clicks become picks, and cmnuEndSelection_Click turns them back on.
            .ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
            .ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
            .ChartAreas("ChartArea1").AxisX.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisY.ScaleView.Zoomable = True
            .ChartAreas("ChartArea1").AxisX.ScrollBar.IsPositionedInside = True
            .ChartAreas("ChartArea1").AxisY.ScrollBar.IsPositionedInside = True
            .AntiAliasing = DataVisualization.Charting.AntiAliasingStyles.All
        End With
    End Sub
    ''' <summary>
    ''' Reads the stored size back first, so the three series are always restyled: with the new size
    ''' on valid input, or with the saved size on zero, negative or non-numeric input. Cancel or an
    ''' empty box returns before anything changes.
    ''' </summary>
    Private Sub cmnuMarkerSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuMarkerSize.Click
        MarkerSize = My.Settings.MarkerSize
        Dim PointIn As String = InputBox("Please input Marker Size", "Change Series Marker Size")
        If PointIn = "" Then Exit Sub
        If Val(PointIn) > 0 Then
            ' CInt rounds to even, so "2.5" gives 2 and "2.6" gives 3.
            MarkerSize = CInt(Val(PointIn))
            My.Settings.MarkerSize = MarkerSize
        End If
        With chartMain
            .Series("PD Rate").MarkerSize = MarkerSize
            .Series("CD Rate").MarkerSize = MarkerSize
            .Series("Cumulative").MarkerSize = MarkerSize
        End With
    End Sub
    Private Sub mnuCopyChartMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyChartMain.Click
        Call CopyChart(chartMain)
    End Sub
    ''' <summary>
    ''' Renders the chart to BMP in memory and puts the decoded bitmap on the clipboard.
    ''' </summary>
    Private Sub CopyChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Dim stream As New IO.MemoryStream()
        ChartName.SaveImage(stream, DataVisualization.Charting.ChartImageFormat.Bmp)
        Dim bmp As New Bitmap(stream)
        ' SetImage keeps the image on the clipboard after the application exits.
        Clipboard.SetImage(bmp)
    End Sub
    ''' <summary>
    ''' The image format follows the ending of the chosen file name, compared case-insensitively,
    ''' rather than the filter index. A name ending in none of emf, bmp or jpg writes no file.
    ''' </summary>
    Private Sub SaveChart(ByVal ChartName As DataVisualization.Charting.Chart)
        Try
            With sdlgTextFile
                .Title = "Save Chart Image As ..."
                .AddExtension = True
                .CheckPathExists = True
                .CreatePrompt = False
                .OverwritePrompt = True
                .ValidateNames = True
                .DefaultExt = "EMF"
                .Filter = "EMF (Enhanced Metafile) file (*.emf)|*.emf|Bitmap file (*.bmp)|*.bmp|JPEG file (*.jpg)|*.jpg"
                .FileName = ""
                If .ShowDialog() = DialogResult.OK Then
                    If .FileName.EndsWith("emf", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Emf)
                    ElseIf .FileName.EndsWith("bmp", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Bmp)
                    ElseIf .FileName.EndsWith("jpg", StringComparison.OrdinalIgnoreCase) Then
                        ChartName.SaveImage(.FileName, DataVisualization.Charting.ChartImageFormat.Jpeg)
                    End If
                End If
                ' Resets the title so the next user of the same dialog does not see the chart
                ' wording.
                .Title = "Save As ..."
            End With
        Catch ex As Exception
            ' Any failure from the dialog or from SaveImage is reported in a box captioned with
            ' the form's title instead of being raised.
            MessageBox.Show(ex.Message, Text) ' make sure we know about it.
        Finally

        End Try
    End Sub

    Private Sub mnuSaveChartMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveChartMain.Click
        Call SaveChart(chartMain)
    End Sub
    ''' <summary>
    ''' The chart is redrawn after a confirmed colour change only when CalcPoints shows that a
    ''' calculation has already produced points.
    ''' </summary>
    Private Sub mnuColorPDRate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuColorPDRate.Click
        Dim NewfrmColorPDRate As New frmColorPDRate
        If NewfrmColorPDRate.ShowDialog(Me) = DialogResult.OK Then
            If CalcPoints > 0 Then chartMain_AddXY(CalcPoints, CalcFrequency)
        End If
    End Sub
    ''' <summary>
    ''' Handles the zoom-reset button on either axis by resetting both X and Y views together;
    ''' IsHandled stops the chart from applying its own reset as well.
    ''' </summary>
    Private Sub ChartMain_AxisScrollBarClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ScrollBarEventArgs) Handles chartMain.AxisScrollBarClicked
        If e.ButtonType = DataVisualization.Charting.ScrollBarButtonType.ZoomReset Then
            e.IsHandled = True
            chartMain.ChartAreas("ChartArea1").AxisX.ScaleView.ZoomReset()
            chartMain.ChartAreas("ChartArea1").AxisY.ScaleView.ZoomReset()
        End If
    End Sub
    ''' <summary>
    ''' Builds a multi-line summary for a hovered point, but only for the "CD Rate" series; points
    ''' of other series get no tooltip text from here.
    ''' </summary>
    Private Sub chartMain_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles chartMain.GetToolTipText
        Select Case e.HitTestResult.ChartElementType
            Case DataVisualization.Charting.ChartElementType.DataPoint
                Dim DataIndex As Integer
                Dim HitTest As DataVisualization.Charting.HitTestResult
                Dim StringIn As String
                ' Chart point indices start at 0, while the Calc arrays are read from 1, so the
                ' offset maps the third plotted point (PointIndex 2) to element 3.
                DataIndex = 1
                HitTest = chartMain.HitTest(e.X, e.Y)
                If HitTest.Series.Name = "CD Rate" Then
                    If HitTest.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                        StringIn = "Date : " & Format(CalcDates(HitTest.PointIndex + DataIndex), "MMM-yyyy") & vbCrLf
                        StringIn = StringIn & "Producing Days : " & Format(CalcProdDays(HitTest.PointIndex + DataIndex), "0.00") & vbCrLf
                        StringIn = StringIn & "CD Oil rate : " & Format(CalcCDOilRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "CD Gas rate : " & Format(CalcCDGasRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "CD Water rate : " & Format(CalcCDWaterRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "CD Liquid rate : " & Format(CalcCDLiquidRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "PD Oil rate : " & Format(CalcPDOilRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "PD Gas rate : " & Format(CalcPDGasRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "PD Water rate : " & Format(CalcPDWaterRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "PD Liquid rate : " & Format(CalcPDLiquidRate(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "Watercut : " & Format(CalcWatercut(HitTest.PointIndex + DataIndex), "#,##0.0") & vbCrLf
                        StringIn = StringIn & "GOR : " & Format(CalcGOR(HitTest.PointIndex + DataIndex), "0.000") & vbCrLf
                        StringIn = StringIn & "CGR : " & Format(CalcCGR(HitTest.PointIndex + DataIndex), "0.000") & vbCrLf
                        ' The percent format multiplies by 100, so a stored 0.0123 shows as
                        ' "1.2300%".
                        StringIn = StringIn & "Offtake Rate : " & Format(CalcOfftakeRate(HitTest.PointIndex + DataIndex), "0.0000%") & vbCrLf
                        StringIn = StringIn & "Cumulative Offtake : " & Format(CalcCumOfftake(HitTest.PointIndex + DataIndex), "0.0000%") & vbCrLf
                        e.Text = StringIn
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Acts only when the item is not already checked, keeping the Linear and Logarithmic items
    ''' mutually exclusive; the choice is saved in My.Settings and applied at once.
    ''' </summary>
    Private Sub cmnuYAxisLinear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuYAxisLinear.Click
        If cmnuYAxisLinear.Checked = False Then
            cmnuYAxisLinear.Checked = True
            cmnuYAxisLog.Checked = False
            My.Settings.ActualYAxisUnits = "Linear"
            With chartMain
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = False
                .Refresh()
            End With
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the linear handler: switches to a logarithmic Y axis, stores "Logarithmic" in
    ''' My.Settings and redraws.
    ''' </summary>
    Private Sub cmnuYAxisLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuYAxisLog.Click
        If cmnuYAxisLog.Checked = False Then
            cmnuYAxisLinear.Checked = False
            cmnuYAxisLog.Checked = True
            My.Settings.ActualYAxisUnits = "Logarithmic"
            With chartMain
                .ChartAreas("ChartArea1").AxisY.IsLogarithmic = True
                .Refresh()
            End With
            Me.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Starts a new pick session: clears previous picks, resets the count to 0, disables cursor
    ''' zoom so that clicks reach ChartMain_MouseDown as picks, and recreates an empty "Decline
    ''' Regression" point series with cross markers to show them.
    ''' </summary>
    Private Sub cmnuSelectPoints_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmnuSelectPoints.Click
        Dim PointIndex As Integer
        SelectPoints = True
        If SelectNumberPoints > 0 Then
            For PointIndex = 1 To SelectNumberPoints
                SelectTime(PointIndex) = 0
                SelectRate(PointIndex) = 0
            Next
        End If
        SelectNumberPoints = 0
        cmnuSelectPoints.Checked = True
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = False
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserEnabled = False
        With Me.chartMain
            ' Removing any existing series first drops the markers of an earlier session rather
            ' than adding a duplicate name.
            If .Series.IndexOf("Decline Regression") > -1 Then
                .Series.RemoveAt(.Series.IndexOf("Decline Regression"))
            End If
            .Series.Add("Decline Regression")
            .Series("Decline Regression").ChartType = DataVisualization.Charting.SeriesChartType.Point
            .Series("Decline Regression").MarkerStyle = DataVisualization.Charting.MarkerStyle.Cross
            .Series("Decline Regression").BorderWidth = 2
            .Series("Decline Regression").MarkerSize = MarkerSize
            ' Uses GasColor when actFieldType is "Oil" and OilColor for any other value.
            If actFieldType = "Oil" Then
                .Series("Decline Regression").Color = GasColor
            Else
                .Series("Decline Regression").Color = OilColor
            End If
        End With
    End Sub
    ''' <summary>
    ''' Ends a pick session and restores cursor zoom; Best_Fit runs only when there are two or more
    ''' picks, and with zero or one the session simply ends.
    ''' </summary>
    Private Sub cmnuEndSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuEndSelection.Click
        SelectPoints = False
        cmnuSelectPoints.Checked = False
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserSelectionEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorX.IsUserEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserSelectionEnabled = True
        chartMain.ChartAreas("ChartArea1").CursorY.IsUserEnabled = True
        If SelectNumberPoints > 1 Then
            Call Best_Fit()
        End If
    End Sub

    ''' <summary>
    ''' Outside pick mode this only repaints. In pick mode, a click counts only if it lands on a
    ''' data point, yet what is stored is the click position converted to axis values, not the
    ''' values of the point that was hit.
    ''' </summary>
    Private Sub ChartMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseDown
        Dim r As HitTestResult
        r = chartMain.HitTest(e.X, e.Y)
        If SelectPoints Then
            Dim SelectX As Integer
            Dim SelectY As Integer
            Dim PlotTime As Double
            Dim PlotRate As Double
            If r.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
                ' The count is raised before storing, so the first pick goes to slot 1, matching
                ' the 1-based loops elsewhere.
                SelectNumberPoints = SelectNumberPoints + 1
                SelectX = e.X
                SelectY = e.Y
                ' Clamping keeps the pixel inside the chart before it is converted with
                ' PixelPositionToValue.
                If SelectX < 0 Then SelectX = 0
                If SelectX > chartMain.Size.Width - 1 Then SelectX = chartMain.Size.Width - 1
                If SelectY < 0 Then SelectY = 0
                If SelectY > chartMain.Size.Height - 1 Then SelectY = chartMain.Size.Height - 1
                PlotTime = chartMain.ChartAreas("ChartArea1").AxisX.PixelPositionToValue(SelectX)
                PlotRate = chartMain.ChartAreas("ChartArea1").AxisY.PixelPositionToValue(SelectY)
                SelectTime(SelectNumberPoints) = PlotTime
                SelectRate(SelectNumberPoints) = PlotRate
                chartMain.Series("Decline Regression").Points.AddXY(PlotTime, PlotRate)
                ' The arrays are re-sorted by time after each pick, while the plotted markers keep
                ' click order.
                Call SortSelection(SelectNumberPoints, SelectTime, SelectRate)
            End If
        End If
        chartMain.Invalidate()
        chartMain.Refresh()
    End Sub

    ''' <summary>
    ''' Insertion sort of the first n pairs by AR, moving each BR entry with its AR entry and
    ''' working in place on indices 1 to n. Since it stops at the first earlier value that is less
    ''' than or equal, equal times keep their pick order. For times 5, 2, 8: at j = 2, 5 shifts to
    ''' slot 2 and 2 goes to slot 1; at j = 3, 8 stays, giving 2, 5, 8.
    ''' </summary>
    Private Sub SortSelection(ByVal n As Integer, ByRef AR() As Double, ByRef BR() As Double)
        Dim j As Integer
        Dim i As Integer
        Dim xr As Double
        Dim yr As Double
        For j = 2 To n
            xr = AR(j)
            yr = BR(j)
            ' Scans back from the element before j, shifting larger times one slot up until a time
            ' no greater than xr is found.
            For i = j - 1 To 1 Step -1
                If AR(i) <= xr Then GoTo two
                AR(i + 1) = AR(i)
                BR(i + 1) = BR(i)
            Next i
            ' Reached when every earlier time was larger, so the held pair belongs in slot 1.
            i = 0
two:
            If AR(i) > xr Then i = 0
            AR(i + 1) = xr
            BR(i + 1) = yr
        Next j
    End Sub
    ''' <summary>
    ''' If a point has been stored in selectedDataPoint, its value label is hidden and the reference
    ''' cleared, so a later MouseUp does nothing until a point is stored again.
    ''' </summary>
    Private Sub ChartMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chartMain.MouseUp
        If selectedDataPoint IsNot Nothing Then
            selectedDataPoint.IsValueShownAsLabel = False
            selectedDataPoint = Nothing
            chartMain.Invalidate()
        End If
    End Sub
End Class
