' Holds the form's shared state as fixed-size arrays and runs start-up and close. The arrays
' mostly take a well index as the first dimension and a reading, layer or log point as the second.
' On load, the saved settings are copied into form-level variables and the charts are set up. The
' ribbon combo boxes are then filled in a fixed item order, their selections are set from the
' loaded values, a settings object is given to the property grid, and FileNew runs last. Closing
' is cancelled whenever PromptToSaveDocument returns False.
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Display settings
    Public DisplayLayerLabels As Boolean = True
    ''' <summary>
    ''' These True defaults only last until Load overwrites them from My.Settings.
    ''' </summary>
    Public DisplayPVTLabels As Boolean = True
    Public DisplayIntersectLabels As Boolean = True

    ''' <summary>
    ''' A Visual Basic array bound is the upper index, so (300, 300) gives 301 by 301 elements,
    ''' indexed 0 to 300 in each dimension.
    ''' </summary>
    Public ToolTipPointIndex(300, 300) As Integer
    Public NoWells As Integer = 0 'Number of wells available for plotting
    Public WellName(300) As String
    Public WellDate(300) As Date 'Denotes date of most recent non-rejected readings
    Public NoPoints_PD(300) As Integer 'For each well records the no of readings
    ''' <summary>
    ''' A bound of 3000 allows readings 0 to 3000 per well. Writing a reading past index 3000 raises
    ''' IndexOutOfRangeException, because the arrays never grow.
    ''' </summary>
    Public Checked(300, 3000) As Boolean 'Denotes if the point is checked or not
    ''' <summary>
    ''' The Double arrays from here to Mobility and ToolTime all share the 301 by 3001 shape. Each
    ''' holds 903,301 elements of 8 bytes, about 7.2 MB, and is allocated when the form is
    ''' constructed, whether or not any well is loaded.
    ''' </summary>
    Public TestNo(300, 3000) As Double
    Public DepthMD(300, 3000) As Double
    Public Depth(300, 3000) As Double
    Public Pressure(300, 3000) As Double
    Public Temperature(300, 3000) As Double
    Public HBPressure(300, 3000) As Double
    Public HAPressure(300, 3000) As Double
    Public Mobility(300, 3000) As Double
    Public ToolTime(300, 3000) As Double
    Public PDComment(300, 3000) As String
    Public MinDepth(300) As Double
    Public MaxDepth(300) As Double
    Public MinPressure(300) As Double
    Public MaxPressure(300) As Double
    Public Selected(300, 3000) As Boolean

    ''' <summary>
    ''' Marker style is kept as an Integer per well, not as a MarkerStyle value.
    ''' </summary>
    Public WellSeriesMarkerColor(300) As Color
    Public WellSeriesMarkerStyle(300) As Integer
    Public WellSeriesMarkerSize(300) As Integer

    Public LayerSeriesLineColor(300) As Color
    Public LayerSeriesLineStyle(300) As Integer
    Public LayerSeriesLineSize(300) As Integer
    Public PVTSeriesLineColor(300) As Color
    Public PVTSeriesLineStyle(300) As Integer
    Public PVTSeriesLineSize(300) As Integer
    Public LogSeriesLineColor(300) As Color
    Public LogSeriesLineStyle(300) As Integer
    Public LogSeriesLineSize(300) As Integer
    Public IntersectSeriesMarkerColor(300) As Color
    Public IntersectSeriesMarkerStyle(300) As Integer
    Public IntersectSeriesMarkerSize(300) As Integer

    'Layer Depths
    Public LDepth(300, 300) As Double
    ''' <summary>
    ''' Layer depths and their series names use the same (301, 301) shape, so one index pair
    ''' addresses both.
    ''' </summary>
    Public LayerSeriesName(300, 300) As String

    'PVT defintion
    Public PVTType(300) As String
    Public PVTWell(300) As Integer 'specifies which well the point is assoicated with
    Public GasBg1(300) As Double
    Public GasBg2(300) As Double
    Public GasGradient(300) As Double
    Public OilDensSC(300) As Double
    Public APIGravity(300) As Double
    Public OilSG(300) As Double
    Public OilDensRC(300) As Double
    Public GasGravityO(300) As Double
    Public GasDensSC(300) As Double
    Public RsRFT(300) As Double
    Public BoRFT(300) As Double
    Public OilGradient(300) As Double
    Public WaterGradient(300) As Double
    Public HydrostaticGradient(300) As Double
    Public WellPVTGradient(300) As Double
    ''' <summary>
    ''' The second bound of 3 gives four depth slots (0 to 3) per index, the same width as
    ''' ExcessPVTPressureCalc.
    ''' </summary>
    Public DepthPVT(300, 3) As Double
    Public CConstant(300) As Double
    Public Salinity(300) As Double
    Public WaterDensSC(300) As Double
    Public WaterDensRC(300) As Double
    Public WaterBw(300) As Double
    Public XInter(300) As Double
    Public YInter(300) As Double
    Public PVTSeriesName(300) As String


    'Logs
    Public NoLogs As Integer = 0 'Number of logs
    Public LogName(300) As String 'Name of log
    Public LogWell(300) As Integer 'specifies which well the point is assoicated with
    Public NoPoints_RawLogs(300) As Integer 'Number of points for each log (raw values)
    Public NoPoints_Logs(300) As Integer 'Number of points for each log (recalc values)
    ''' <summary>
    ''' Has no log index, so only one raw log is held at a time in 10,001 slots. The two-dimensional
    ''' LogDepth and LogValue arrays each take about 24 MB (301 × 10,001 × 8 bytes).
    ''' </summary>
    Public RawLogDepth(10000) As Double 'Current raw log being read in
    Public RawLogValue(10000) As Double 'Current raw log being read in
    Public LogDepth(300, 10000) As Double 'log depth after recalc
    Public LogValue(300, 10000) As Double 'Log values after recalc
    Public NLogValue(300, 10000) As Double 'Normalised log
    Public NLogValue2(300, 10000) As Double 'Second Normalised log
    Public MinLogDepth(300) As Double
    Public MaxLogDepth(300) As Double
    Public MinLogValue(300) As Double
    Public MaxLogValue(300) As Double
    Public MinLayerDepth(300) As Double
    Public MaxLayerDepth(300) As Double
    ''' <summary>
    ''' Bound 2 gives three names, indices 0 to 2.
    ''' </summary>
    Public ChartLogSeriesName(2) As String
    Public AutoClip As Boolean = True
    Public LogSeriesName(300) As String

    'Selecting values
    Public SelectPoints As Boolean = False
    Public SelectStretch As Boolean = False
    Public SelectStyle As Boolean = False
    Public SelectStretch2 As Boolean = False
    Public SelectStyle2 As Boolean = False
    Public SeriesOldColour(300) As Color
    ''' <summary>
    ''' SelectDepth, SelectPressure and SelectSigValue have 301 slots, so at most 301 points can be
    ''' collected at once.
    ''' </summary>
    Public SelectNumberPoints As Integer = 0 ' records how many points are currently selected
    Public SelectDepth(300) As Double  'Used for collecting the selected points
    Public SelectPressure(300) As Double 'Used for collecting the selected points
    Public SelectSigValue(300) As Double 'signal strength of the current soltion values

    'PVT
    Public ExcessPressureCalc(300, 300) As Double  'Selected Points
    Public ExcessPressure(300, 300) As Double
    Public MinExPressure(300) As Double
    Public MaxExPressure(300) As Double

    'ExcessPVT
    Public ExcessPVTPressureCalc(300, 3) As Double
    Public ExcessInterPressure(300) As Double

    'min and Max Values of X1's for fitting straight Lines
    Public MinX1Mobility(300) As Double
    Public MaxX1Mobility(300) As Double

    ''' <summary>
    ''' Field initializers, including every array above, run after the implicit base constructor
    ''' call and before InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        InitializeRecentDocumentList()
    End Sub

    ''' <summary>
    ''' Start-up: the saved settings into the globals and the ribbon, the chart looks, the combos
    ''' with the item order their handlers assume, the settings grid and an empty case.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Every value is copied into a form-level variable before any chart or control is
        ' configured, because the init calls and ribbon assignments below read those variables.
        With My.Settings
            DepthUnits = .DepthUnits : PressureUnits = .PressureUnits : TemperatureUnits = .TemperatureUnits : TVDSS = .TVDSS
            DepthTitle = .DepthAxisTitle : PressureTitle = .PressureAxisTitle
            DisplayLayerPosition = .DisplayLayerPosition : DisplayLayerLabels = .DisplayLayerLabels
            DisplayLayers = .DisplayLayers : DisplayGradients = .DisplayGradients : DisplayIntersections = .DisplayIntersections : DisplayLogs = .DisplayLogs
            DisplayPVTLabels = .DisplayPVTLabels : DisplayIntersectLabels = .DisplayIntersectLabels
            ' Val reads the leading number of the setting text and gives 0 when the text does not
            ' start with one, so a malformed LabelFontSize becomes 0.
            LabelFont = .LabelFont : LabelFontSize = Val(.LabelFontSize) : PVTFont = .PVTFont : PVTFontSize = .PVTFontSize
            IntersectFont = .IntersectFont : IntersectFontSize = .IntersectFontSize
            LayerLineThickness = .LayerLineThickness : PVTLineThickness = .PVTLineThickness : LogsLineThickness = .LogsLineThickness
            LayerXTolerance = .LayerXRangeTol : PVTGradXTolerance = .PVTRangeTol : LogsXTolerance = .LogsXRangeTol
            SMarkerSize = .MarkerSize : IMarkerSize = .IntersectMarkerSize : MinMarkerSize = .MinMarkerSize : MaxMarkerSize = .MaxMarkerSize
            SeperateLogChart = .SeperateLogChart : LinkPDMobility = .LinkPDMobility : NumSepLogAreas = .NumSepLogAreas : LogAreaWidth1 = .LogAreaWidth1
            UserVisualStyle = .UserVisualStyle : ReportFont = .ReportFont : ReportFontSize = .ReportFontSize
            AxisFont = .AxisFont : AxisFontSize = .AxisFontSize : LegendFont = .LegendFont : LegendFontSize = .LegendFontSize
            LegendType = .LegendType : LegendDock = .LegendDock : LegendAlign = .LegendAlign : LegendPlace = .LegendPlace : AxisUnits = .AxisUnits
            Series1MarkerStyle = .Series1MarkerStyle : Series2MarkerStyle = .Series2MarkerStyle
            Series1MarkerColor = .Series1MarkerColor : Series2MarkerColor = .Series2MarkerColor
            ChartBackColor = .BackColor : BackGradientEndColor = .BackGradientEndColor : ChartBackGradientType = .BackGradientType
            ChartChartBackColor = .ChartBackColor : ChartBackGradientEndColor = .BackGradientEndColor : ChartChartBackGradientType = .ChartBackGradientType
            ChartBorderColor = .BorderColor : ChartBorderStyle = .BorderStyle : ChartBorderWidth = .BorderWidth : ChartShadowOffset = .ShadowOffset
            ChartAxisXLineColor = .XAxisColor : ChartAxisXLineStyle = .XAxisStyle : ChartAxisXLineWidth = .XAxisWidth
            ChartAxisXMajorGridLineColor = .XGridColor : ChartAxisXMajorGridLineStyle = .XGridStyle : ChartAxisXMajorGridLineWidth = .XGridWidth
            ChartAxisYLineColor = .YAxisColor : ChartAxisYLineStyle = .YAxisStyle : ChartAxisYLineWidth = .YAxisWidth
            ChartAxisYMajorGridLineColor = .YGridColor : ChartAxisYMajorGridLineStyle = .YGridStyle : ChartAxisYMajorGridLineWidth = .YGridWidth
            ChartAxisLabelColor = .AxisLabelColor : ChartLabelColor = .LabelColor : Transparent = .Transparent
        End With

        ' The main and excess charts share one initializer, while the mobility chart uses a
        ' separate one.
        InitChartSettings(chartMain)
        InitChartSettings(chartExcess)
        InitChartSettings2(chartMobility)
        InitChartSetting_Logs()
        InitializeFontFaceComboBox()
        UpdateFontGroupBasedOnCurrentTextSelection()

        ' Item order as the handlers read SelectedIndex (29.vb, 27.vb, 30.vb:63, 31.vb:7, 13.vb, 32.vb:113).
        cboUnitsDepth.Items.Add("ft") : cboUnitsDepth.Items.Add("m")
        cboUnitsPressure.Items.Add("psi") : cboUnitsPressure.Items.Add("bar")
        cboUnitsTemperature.Items.Add("°F") : cboUnitsTemperature.Items.Add("°C")
        ' Both marker combos get the same nine names in the same order, so a given index means the
        ' same marker in each.
        For Each c As C1.Win.C1Ribbon.RibbonComboBox In New C1.Win.C1Ribbon.RibbonComboBox() {cboWellStyle, cboIntersectStyle}
            For Each n As String In New String() {"Square", "Circle", "Diamond", "Triangle", "Cross", "Star4", "Star5", "Star6", "Star10"}
                c.Items.Add(n)
            Next n
        Next c
        ' Six line-style names go into each of the three combos: index 0 is "NotSet" and index 5
        ' is "Solid".
        For Each c As C1.Win.C1Ribbon.RibbonComboBox In New C1.Win.C1Ribbon.RibbonComboBox() {cboLayerStyle, cboGradientStyle, cboLogStyle}
            For Each n As String In New String() {"NotSet", "Dash", "DashDot", "DashDotDot", "Dot", "Solid"}
                c.Items.Add(n)
            Next n
        Next c
        cboLayersPosition.Items.Add("Right") : cboLayersPosition.Items.Add("Left") : cboLayersPosition.Items.Add("None")
        VisualStyleComboBox.Items.Add("Office 2010 Black") : VisualStyleComboBox.Items.Add("Office 2010 Blue") : VisualStyleComboBox.Items.Add("Office 2010 Silver")
        For Each n As String In New String() {"bar/m", "bar/ft", "psi/m", "psi/ft"}
            cboGradientFrom.Items.Add(n) : cboGradientTo.Items.Add(n)
        Next n
        ' The Count check lets only the first three names into cboY1Axis ("None", "Depth tvd",
        ' "Depth md"). The two X combos receive all seven.
        For Each n As String In New String() {"None", "Depth tvd", "Depth md", "Drawdown Mobility", "Temperature", "Hydrostatic pressure before", "Hydrostatic pressure after"}
            cboX1Axis.Items.Add(n) : cboX2Axis.Items.Add(n)
            If cboY1Axis.Items.Count < 3 Then cboY1Axis.Items.Add(n)
        Next n

        ' The ribbon shows the loaded values; each handler stores the same value back.
        cboUnitsDepth.SelectedIndex = DepthUnits : cboUnitsPressure.SelectedIndex = PressureUnits : cboUnitsTemperature.SelectedIndex = TemperatureUnits
        ' TVDSS is stored as a number, and the box is ticked only when it equals 1.
        chkTVDSS.Checked = (TVDSS = 1)
        ' The saved text is matched against a list in the same order as the combo items.
        ' Array.IndexOf returns -1 when the saved text matches none of them.
        cboLayersPosition.SelectedIndex = Array.IndexOf(New String() {"Right", "Left", "None"}, DisplayLayerPosition)
        ' The short names "Black", "Blue" and "Silver" line up by position with the "Office 2010
        ' …" items added above.
        VisualStyleComboBox.SelectedIndex = Array.IndexOf(New String() {"Black", "Blue", "Silver"}, UserVisualStyle)
        ' Index 3 selects "psi/ft" as the source unit and index 2 selects "psi/m" as the target
        ' unit.
        cboGradientFrom.SelectedIndex = 3 : cboGradientTo.SelectedIndex = 2
        ' Y1 starts on "Depth tvd", X1 on "Drawdown Mobility" and X2 on "Temperature", per the
        ' item order filled above.
        cboY1Axis.SelectedIndex = 1 : cboX1Axis.SelectedIndex = 3 : cboX2Axis.SelectedIndex = 4
        udPDMarkerSize.Value = SMarkerSize : udMinMarker.Value = MinMarkerSize : udMaxMarker.Value = MaxMarkerSize
        chkDDMobility.Checked = LinkPDMobility
        ' The numeric tolerances are converted implicitly to text for the range text boxes.
        chkLayerDisplay.Checked = DisplayLayers : txtLayerRange.Text = LayerXTolerance : udLayerWidth.Value = LayerLineThickness
        chkGradientsDisplay.Checked = DisplayGradients : chkGradientsLabels.Checked = DisplayPVTLabels
        txtGradientsRange.Text = PVTGradXTolerance : udGradientsWidth.Value = PVTLineThickness
        chkIntersectionsDisplay.Checked = DisplayIntersections : chkIntersectionsLabels.Checked = DisplayIntersectLabels
        udIntersectionsMarkerSize.Value = IMarkerSize
        chkLogDisplay.Checked = DisplayLogs : chkSepChart.Checked = SeperateLogChart
        txtLogsRange.Text = LogsXTolerance : udLogsWidth.Value = LogsLineThickness : udLogsArea.Value = LogAreaWidth1
        txtDepthAxisTitle.Text = DepthTitle : txtPressureAxisTitle.Text = PressureTitle

        ' The property grid edits a fresh AppSettings instance created here.
        chtPropertyGrid.SelectedObject = New AppSettings
        ' FileNew runs only after the globals, charts and ribbon controls are all set, so the
        ' empty case starts from the loaded settings.
        FileNew()
    End Sub

    ''' <summary>
    ''' When PromptToSaveDocument returns False the close is cancelled and the form stays open.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not PromptToSaveDocument() Then e.Cancel = True
    End Sub

End Class
