Imports System.Xml
Imports System.Text
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting

' The working code of frmQuickScreen, which held only its criteria data and its designer: the
' eight methods of xValues are rated against the entered reservoir and oil properties using the
' limits that its criteria strings show, with the file, recent-file, screen and chart buttons of
' its sibling model forms. Cases are XML (root QuickScreen_Data) in *.eqs files.
Partial Friend Class frmQuickScreen

    ' How one criterion of one method came out; the cell takes the matching style.
    Private Enum Fit
        NotRated = 0
        Met = 1
        NotCritical = 2
        Caution = 3
        Failed = 4
    End Enum

    ' The numeric limits that the criteria strings show, in the order of xValues. A lower limit
    ' of -1 or an upper limit of -1 means none; Nothing in NotCriticalX marks "Not critical".
    Private APIMin() As Double = {35, 23, 22, 12, 20, 15, 10, 8}
    ''' <summary>
    ''' Each limit array holds one entry per method, and index m matches column m + 1 of gridScreen.
    ''' A method added to xValues needs an entry in every array here, or RateMethod indexes past the
    ''' end.
    ''' </summary>
    Private APIMax() As Double = {-1, -1, -1, -1, -1, 40, -1, -1}
    Private ViscMin() As Double = {-1, -1, -1, -1, -1, 10, -1, -1}
    Private ViscMax() As Double = {0.4, 3, 10, 600, 35, 150, 5000, 200000}
    ''' <summary>
    ''' SoMin is compared straight with OilSaturation, so the input must use the same fractional
    ''' scale. A value of 40 meant as 40 % passes every minimum.
    ''' </summary>
    Private SoMin() As Double = {0.4, 0.3, 0.2, 0.35, 0.35, 0.7, 0.5, 0.4}
    Private PermMin() As Double = {-1, -1, -1, -1, 10, 10, 50, 200}
    Private DepthMin() As Double = {6000, 4000, 2500, 1800, -1, -1, -1, -1}
    Private DepthMax() As Double = {-1, -1, -1, -1, 9000, 9000, 11500, 4500}
    Private TempMin() As Double = {-1, -1, -1, -1, -1, -1, 100, -1}
    Private TempMax() As Double = {-1, -1, -1, -1, 200, 200, -1, -1}
    ''' <summary>
    ''' These flags decide whether rows 6 and 8 are checked at all. Where a flag is False, the
    ''' matching limits are ignored and the cell is NotCritical.
    ''' </summary>
    Private PermCritical() As Boolean = {False, False, False, False, True, True, True, True}
    Private TempCritical() As Boolean = {False, False, False, False, True, True, True, False}

    ' The criteria rows of gridScreen, one per input, after the header row.
    Private CriteriaTitles() As String = {"API Gravity", "Oil Viscosity [cP]", "Composition", "Oil Saturation", "Formation", _
                                          "Net Thickness", "Permeability [mD]", "Depth [feet]", "Temperature [deg F]"}

    ''' <summary>
    ''' The recent-file list, the three option lists and the five cell styles are set up before the
    ''' grid is drawn. The styles must exist before FitStyle hands them out in btnCalculate_Click.
    ''' </summary>
    Private Sub frmQuickScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_MruList = New MruList("EORgui EOR Quick Screening", btnRecentFile, 10)

        With cboFormation.Items
            .Add("Sandstone")
            .Add("Carbonate")
        End With
        cboFormation.SelectedIndex = 0

        With cboThickness.Items
            .Add("Thin (< 10 feet)")
            .Add("10 to 20 feet")
            .Add("Thick (> 20 feet)")
        End With
        ' RateMethod reads thickness by index: 0 is thin, 1 is 10 to 20 feet and 2 is thick.
        ' Reordering these items changes the ratings.
        cboThickness.SelectedIndex = 0

        With cboComposition.Items
            .Add("High % C1-C7")
            .Add("High % C2-C7")
            .Add("High % C5-C12")
            .Add("Light, intermediate")
            .Add("Some asphaltic components")
        End With
        ' RateMethod reads composition by index: indices 0, 1 and 2 match methods 0, 1 and 2 one
        ' to one, and index 4 is the asphaltic entry. Saved .eqs files also store the index, so
        ' reordering or inserting items changes both the ratings and the meaning of old files.
        cboComposition.SelectedIndex = 0

        StyleWhite = gridScreen.Styles.Add("White")
        StyleWhite.BackColor = Color.White
        StyleGreen = gridScreen.Styles.Add("Green")
        StyleGreen.BackColor = Color.LimeGreen
        StyleLiteGreen = gridScreen.Styles.Add("LiteGreen")
        StyleLiteGreen.BackColor = Color.PaleGreen
        StyleOrange = gridScreen.Styles.Add("Orange")
        StyleOrange.BackColor = Color.Orange
        StyleRed = gridScreen.Styles.Add("Red")
        StyleRed.BackColor = Color.Tomato

        Init_gridScreen()

    End Sub

    ''' <summary>
    ''' Header row of method names, one row per criterion with each method's criteria text.
    ''' </summary>
    Private Sub Init_gridScreen()
        With gridScreen
            ' Clearing everything also removes the colours of an earlier calculation, so each cell
            ' starts unstyled before btnCalculate_Click paints it.
            .Clear(ClearFlags.All)
            ' There is one fixed column for the criteria titles plus one column per method.
            .Cols.Count = xValues.Length + 1
            .Cols.Fixed = 1
            .Rows.Count = CriteriaTitles.Length + 1
            ' The header row is twice the default height to fit the method captions, and each
            ' criteria row is three times it to fit the criteria text.
            .Rows(0).Height = 2 * .Rows.DefaultSize
            For c As Integer = 1 To xValues.Length
                .Cols(c).Caption = xValues(c - 1)
                .Cols(c).TextAlignFixed = TextAlignEnum.CenterCenter
            Next
            ' These rows must follow the order of CriteriaTitles and of the indices of
            ' RateMethod's result. Each inner array needs one string per method, or the inner loop
            ' runs past its end.
            Dim Criteria()() As String = {APIString, ViscString, CompositionString, OilSaturationString, FormationString, _
                                          ThicknessString, PermString, DepthString, TempString}
            For r As Integer = 1 To CriteriaTitles.Length
                .Item(r, 0) = CriteriaTitles(r - 1)
                .Rows(r).Height = 3 * .Rows.DefaultSize
                For c As Integer = 1 To xValues.Length
                    .Item(r, c) = Criteria(r - 1)(c - 1)
                Next
            Next
            ' Widths are fitted only after all text is in, so the longest criteria string sets
            ' each column.
            .AutoSizeCols()
        End With
    End Sub

    ''' <summary>
    ''' A value within both limits meets the criterion; -1 stands for no limit on that side.
    ''' </summary>
    Private Function InRange(ByVal value As Double, ByVal min As Double, ByVal max As Double) As Fit
        ' Both limits are exclusive, so a value equal to a limit fails. For method 0 with APIMin
        ' 35, an API of 35 fails and 35.1 is Met. With -1 on both sides the result is always Met.
        If (min <> -1 And value <= min) Or (max <> -1 And value >= max) Then Return Fit.Failed
        Return Fit.Met
    End Function

    ''' <summary>
    ''' Rates method m (an index into xValues) against the inputs, one Fit per row of gridScreen.
    ''' </summary>
    Private Function RateMethod(ByVal m As Integer) As Fit()
        ' The array is sized from CriteriaTitles, so element i lines up with grid row i + 1.
        Dim f(CriteriaTitles.Length - 1) As Fit
        ' For example, method 5 has limits 15 and 40, so an API of 30 is Met and an API of 40 is
        ' Failed.
        f(0) = InRange(APIGravity, APIMin(m), APIMax(m))
        f(1) = InRange(OilViscosity, ViscMin(m), ViscMax(m))
        ' Composition: the gases want their own light ends, surfactants light oil and steam some
        ' asphaltic components; the others do not depend on it.
        Select Case m
            Case 0, 1, 2
                ' Each of methods 0 to 2 is Met only when the composition index equals its own
                ' method index.
                f(2) = If(cboComposition.SelectedIndex = m, Fit.Met, Fit.Caution)
            Case 4
                ' Method 4 accepts the first four items and gives a caution only for index 4.
                f(2) = If(cboComposition.SelectedIndex <= 3, Fit.Met, Fit.Caution)
            Case 6
                f(2) = If(cboComposition.SelectedIndex = 4, Fit.Met, Fit.Caution)
            Case Else
                f(2) = Fit.NotCritical
        End Select
        ' Oil saturation has only a lower limit, so the upper side is passed as -1.
        f(3) = InRange(OilSaturation, SoMin(m), -1)
        ' Formation: sandstone is preferred by the chemical floods and required (high porosity) by
        ' the thermal methods; the gases take either; immiscible gas is not critical.
        Select Case m
            Case 0, 1, 2
                f(4) = Fit.Met
            Case 3
                f(4) = Fit.NotCritical
            Case 4, 5
                f(4) = If(cboFormation.SelectedIndex = 0, Fit.Met, Fit.Caution)
            Case Else
                ' Methods 6 and 7 fail outright in a carbonate, while methods 4 and 5 only get a
                ' caution.
                f(4) = If(cboFormation.SelectedIndex = 0, Fit.Met, Fit.Failed)
        End Select
        ' Thickness: thin for nitrogen and hydrocarbon, over 10 feet for steam, over 20 feet for
        ' combustion, a wide range for carbon dioxide.
        Select Case m
            Case 0, 1
                f(5) = If(cboThickness.SelectedIndex = 0, Fit.Met, Fit.Caution)
            Case 2
                f(5) = Fit.Met
            Case 6
                ' Method 6 needs index 1 or 2, and method 7 accepts only index 2.
                f(5) = If(cboThickness.SelectedIndex >= 1, Fit.Met, Fit.Failed)
            Case 7
                f(5) = If(cboThickness.SelectedIndex = 2, Fit.Met, Fit.Failed)
            Case Else
                f(5) = Fit.NotCritical
        End Select
        ' For methods 0 to 3 this row is always NotCritical, so their PermMin entries of -1 are
        ' never read.
        f(6) = If(PermCritical(m), InRange(Permeability, PermMin(m), -1), Fit.NotCritical)
        f(7) = InRange(Depth, DepthMin(m), DepthMax(m))
        ' Temperature is checked only for methods 4 to 6. For example, method 6 at 90 deg F fails
        ' because its TempMin is 100.
        f(8) = If(TempCritical(m), InRange(Temperature, TempMin(m), TempMax(m)), Fit.NotCritical)
        Return f
    End Function

    ''' <summary>
    ''' The share of the nine criteria a method fits: met and not critical count whole, a caution
    ''' counts half.
    ''' </summary>
    Private Function FitPercent(ByVal f() As Fit) As Double
        Dim score As Double = 0
        For Each x As Fit In f
            ' For example, six Met or NotCritical, two Caution and one Failed give 6 + 1 = 7
            ' points.
            If x = Fit.Met Or x = Fit.NotCritical Then score = score + 1
            If x = Fit.Caution Then score = score + 0.5
        Next
        ' The score is divided by the array length, so seven points out of nine give 77.8 %.
        Return 100 * score / f.Length
    End Function

    Private Function FitStyle(ByVal x As Fit) As CellStyle
        Select Case x
            Case Fit.Met : Return StyleGreen
            Case Fit.NotCritical : Return StyleLiteGreen
            Case Fit.Caution : Return StyleOrange
            Case Fit.Failed : Return StyleRed
            ' NotRated and any value not listed above are drawn white.
            Case Else : Return StyleWhite
        End Select
    End Function

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Const MsgTitle As String = "Please input a value"
        ' Boxes and Labels pair by position, so LabelX8 supplies the name shown when the depth box
        ' is rejected.
        Dim Boxes() As DevComponents.DotNetBar.Controls.TextBoxX = {txtAPI, txtVISO, txtOilSaturation, txtDepth, txtTemperature, txtPERM}
        Dim Labels() As DevComponents.DotNetBar.LabelX = {lblAPI, lblVISO, lblOilSaturation, LabelX8, lblTemperature, lblPERM}
        Dim Values(Boxes.Length - 1) As Double

        For i As Integer = 0 To Boxes.Length - 1
            ' Boxes are checked in array order, and the first one that does not parse stops the
            ' run with focus on it. Nothing below runs, so the grid, labels and stored fields keep
            ' the previous results.
            If Boxes(i).Text = "" Or Not Double.TryParse(Boxes(i).Text, Globalization.NumberStyles.Float Or Globalization.NumberStyles.AllowThousands, curC, Values(i)) Then
                MsgBox("Please input a value for " & Labels(i).Text, MsgBoxStyle.Critical, MsgTitle)
                _Shared.ControlSetFocus(Boxes(i))
                Exit Sub
            End If
        Next
        ' Formation, thickness and composition are stored as display text, but RateMethod reads
        ' the combo indices directly.
        TitleString = txtTitle.Text
        APIGravity = Values(0)
        OilViscosity = Values(1)
        OilSaturation = Values(2)
        Depth = Values(3)
        Temperature = Values(4)
        Permeability = Values(5)
        Formation = cboFormation.Text
        Thickness = cboThickness.Text
        Composition = cboComposition.Text

        ' Re-initialising first resets every cell's style before each method's column is painted.
        Init_gridScreen()
        Dim Percent(xValues.Length - 1) As Double
        For m As Integer = 0 To xValues.Length - 1
            Dim f() As Fit = RateMethod(m)
            For r As Integer = 1 To f.Length
                ' Row r of column m + 1 takes f(r - 1), the same pairing Init_gridScreen used for
                ' the criteria text.
                gridScreen.GetCellRange(r, m + 1).Style = FitStyle(f(r - 1))
            Next
            Percent(m) = FitPercent(f)
        Next

        ' The Count and Percent pairs are kept by name, as their declaration asks.
        NitroPercent = Percent(0) : NitroCount = Percent(0) * 9 / 100
        HydroPercent = Percent(1) : HydroCount = Percent(1) * 9 / 100
        CarbonPercent = Percent(2) : CarbonCount = Percent(2) * 9 / 100
        ImmiscPercent = Percent(3) : ImmiscCount = Percent(3) * 9 / 100
        ASPPercent = Percent(4) : ASPCount = Percent(4) * 9 / 100
        PolyPercent = Percent(5) : PolyCount = Percent(5) * 9 / 100
        SteamPercent = Percent(6) : SteamCount = Percent(6) * 9 / 100
        CombPercent = Percent(7) : CombCount = Percent(7) * 9 / 100
        ' Format "0" rounds to a whole percent, so 77.78 shows as "78 %".
        lblNitrogen0.Text = Format(NitroPercent, "0") & " %"
        lblHydrocarbon0.Text = Format(HydroPercent, "0") & " %"
        lblCarbonDioxide0.Text = Format(CarbonPercent, "0") & " %"
        lblImmiscible0.Text = Format(ImmiscPercent, "0") & " %"
        lblASP0.Text = Format(ASPPercent, "0") & " %"
        lblPolymer0.Text = Format(PolyPercent, "0") & " %"
        lblSteam0.Text = Format(SteamPercent, "0") & " %"
        lblCombustion0.Text = Format(CombPercent, "0") & " %"

        With chartRadar
            ' Points are cleared first so that a repeated calculation replaces the eight points
            ' instead of appending to them.
            .Series("Default").Points.Clear()
            .Series("Default").ChartType = SeriesChartType.Radar
            .Series("Default").Color = _Shared.SelectColorOilRate
            .Series("Default").LegendText = "Criteria Fit, %"
            For m As Integer = 0 To xValues.Length - 1
                .Series("Default").Points.AddXY(xValues(m), Percent(m))
            Next
            ' The radial axis is fixed at 0 to 100, so charts of different cases share one scale.
            .ChartAreas("Default").AxisY.Maximum = 100
            .ChartAreas("Default").AxisY.Minimum = 0
            ' The chart stays hidden after NewFile until a calculation has filled it.
            .Visible = True
        End With

    End Sub

    ''' <summary>
    ''' Inputs, result labels, option lists and the grid are reset, and the chart is hidden.
    ''' m_FileName and the stored values such as APIGravity are left as they were.
    ''' </summary>
    Private Sub NewFile()
        Me.Text = APP_NAME
        For Each tb As Control In New Control() {txtTitle, txtAPI, txtVISO, txtOilSaturation, txtDepth, txtTemperature, txtPERM, _
                                                 lblNitrogen0, lblHydrocarbon0, lblCarbonDioxide0, lblImmiscible0, lblASP0, lblPolymer0, lblSteam0, lblCombustion0}
            tb.Text = ""
        Next
        cboFormation.SelectedIndex = 0
        cboThickness.SelectedIndex = 0
        cboComposition.SelectedIndex = 0
        Init_gridScreen()
        chartRadar.Visible = False
    End Sub

    Private Sub SaveData(ByVal file_name As String)
        ' The caption shows the file before writing starts, and it stays even if the write fails.
        Me.Text = APP_NAME & " [" & _Shared.FileTitle(file_name) & "]"
        Dim xml_out As New XmlTextWriter(file_name, Encoding.UTF8)
        Try
            xml_out.Formatting = Formatting.Indented
            xml_out.WriteStartDocument(True)
            xml_out.WriteStartElement("QuickScreen_Data")
            ' Text boxes are saved as typed rather than as parsed numbers, so a case can be saved
            ' before any calculation.
            xml_out.WriteElementString("Title", txtTitle.Text)
            xml_out.WriteElementString("API", txtAPI.Text)
            xml_out.WriteElementString("VISO", txtVISO.Text)
            xml_out.WriteElementString("OilSaturation", txtOilSaturation.Text)
            xml_out.WriteElementString("Depth", txtDepth.Text)
            xml_out.WriteElementString("Temperature", txtTemperature.Text)
            xml_out.WriteElementString("PERM", txtPERM.Text)
            ' The lists are saved by index, which LoadData restores with SelectedIndex.
            xml_out.WriteElementString("Formation", cboFormation.SelectedIndex.ToString)
            xml_out.WriteElementString("Thickness", cboThickness.SelectedIndex.ToString)
            xml_out.WriteElementString("Composition", cboComposition.SelectedIndex.ToString)
            xml_out.WriteEndElement()
            xml_out.WriteEndDocument()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            xml_out.Close()
        End Try
    End Sub

    Private Sub LoadData(ByVal file_name As String)
        Me.Text = APP_NAME & " [" & _Shared.FileTitle(file_name) & "]"
        Dim reader As New XmlTextReader(file_name)
        reader.WhitespaceHandling = WhitespaceHandling.None
        ' With no resolver, the reader fetches no external resource that the file refers to.
        reader.XmlResolver = Nothing
        ' The keys must match the element names that SaveData writes, or those values are silently
        ' skipped on load.
        Dim Boxes As New Dictionary(Of String, Control) From {{"Title", txtTitle}, {"API", txtAPI}, {"VISO", txtVISO}, _
            {"OilSaturation", txtOilSaturation}, {"Depth", txtDepth}, {"Temperature", txtTemperature}, {"PERM", txtPERM}}
        Dim Lists As New Dictionary(Of String, ComboBox) From {{"Formation", cboFormation}, {"Thickness", cboThickness}, {"Composition", cboComposition}}
        Try
            Do While reader.Read()
                ' Empty elements are skipped, so their controls keep what NewFile left. The root
                ' element has no matching key and is passed over.
                If reader.NodeType = XmlNodeType.Element AndAlso Not reader.IsEmptyElement Then
                    Dim name As String = reader.Name
                    If Boxes.ContainsKey(name) Then
                        Boxes(name).Text = reader.ReadString()
                    ElseIf Lists.ContainsKey(name) Then
                        ' Non-numeric text makes CInt throw, and an index outside the list makes
                        ' the ComboBox throw. Values read before the error stay loaded.
                        Lists(name).SelectedIndex = CInt(reader.ReadString())
                    End If
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
            ' A file that fails to load is taken off the recent-file list.
            m_MruList.Remove(file_name)
        Finally
            reader.Close()
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewFile()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        With sdlgTextFile
            .Title = "Save EOR Quick Screening File As ..."
            .AddExtension = True
            .OverwritePrompt = True
            .DefaultExt = "EQS"
            .Filter = "EOR Quick Screening Data (*.eqs)|*.eqs"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                EORScreenFileName = .FileName
                m_FileName = .FileName
                ' SaveData shows its own errors and returns normally, so the file joins the
                ' recent-file list even when writing failed.
                SaveData(m_FileName)
                m_MruList.Add(m_FileName)
            End If
        End With
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        With odlgTextFile
            .CheckFileExists = True
            .DefaultExt = "EQS"
            .Filter = "EOR Quick Screening Data (*.eqs)|*.eqs"
            .Multiselect = False
            .RestoreDirectory = True
            .Title = "Select an EOR Quick Screening File to open"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ' Clearing first means fields missing from the file start blank. The file is added
                ' to the recent list before loading, and LoadData removes it again on failure.
                NewFile()
                EORScreenFileName = .FileName
                m_FileName = .FileName
                m_MruList.Add(m_FileName)
                LoadData(m_FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' This follows the same steps as btnOpen_Click, except that the recent-file list is not
    ''' touched unless LoadData fails.
    ''' </summary>
    Private Sub m_MruList_OpenFile(ByVal file_name As String) Handles m_MruList.OpenFile
        NewFile()
        EORScreenFileName = file_name
        m_FileName = file_name
        LoadData(file_name)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreen.Click
        ' Passing True to SetDataObject keeps the captured image on the clipboard after the
        ' program exits.
        Clipboard.SetDataObject(ScreenCapture.GrabWindow(Me.Handle.ToInt32), True)
        MessageBox.Show("Active Screen Successfully Captured to Clipboard", APP_NAME, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ctmnuCopyChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuCopyChartPrediction.Click
        Dim stream As New System.IO.MemoryStream()
        ' The chart is rendered to a bitmap in memory, and that bitmap, not a file, goes to the
        ' clipboard.
        chartRadar.SaveImage(stream, ChartImageFormat.Bmp)
        Clipboard.SetDataObject(New Bitmap(stream), True)
    End Sub

    Private Sub ctmnuSaveChartPrediction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmnuSaveChartPrediction.Click
        With sdlgTextFile
            .Title = "Save Chart As ..."
            .DefaultExt = "PNG"
            ' The formats array below must list formats in the same order as this filter.
            .Filter = "PNG Image (*.png)|*.png|Bitmap Image (*.bmp)|*.bmp|JPEG Image (*.jpg)|*.jpg"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim formats() As ChartImageFormat = {ChartImageFormat.Png, ChartImageFormat.Bmp, ChartImageFormat.Jpeg}
                ' FilterIndex counts from 1. Choosing JPEG, which is index 3, therefore uses
                ' formats(2).
                chartRadar.SaveImage(.FileName, formats(.FilterIndex - 1))
            End If
        End With
    End Sub

End Class
