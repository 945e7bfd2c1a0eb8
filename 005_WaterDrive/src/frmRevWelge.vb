' Declares the controls and shared working state of a Windows Forms document window that
' implements DocumentInterface, and its constructor builds the controls through
' InitializeComponent. History and prediction values sit in parallel fixed-size arrays that share
' one index per row, and a separate counter records how many rows are in use. Other results sit in
' dynamic arrays that start as Nothing and must be sized with ReDim before any element is read or
' written. Chart marker, colour and display fields hold plain values that the form's methods read
' and write directly. The two events let a subscriber track when document windows open and close.
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmRevWelge
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Container for components that are released together with the form; it stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control below is declared WithEvents, so Handles clauses bind to the field itself, and
    ''' assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnCalcPred As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dtSEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents grpConstraints As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Flex grids show tabular input and results, and each is built by InitializeComponent before
    ''' the constructor returns.
    ''' </summary>
    Friend WithEvents gridFacCon As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents grpPolyFit As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnBestFit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridWelgePrediction As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel13 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Bar2 As DevComponents.DotNetBar.Bar
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnPMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHRate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPRate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem13 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridHistoryCalc As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridPredictionCalc As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' PDF document component from the C1.C1Pdf library, declared WithEvents like the visible
    ''' controls.
    ''' </summary>
    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents cboWYaxis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents lblWYAxis As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblWXAxis As DevComponents.DotNetBar.LabelItem
    Friend WithEvents cboWXaxis As DevComponents.DotNetBar.ComboBoxItem
    ''' <summary>
    ''' The three charts use System.Windows.Forms.DataVisualization, so their Series and DataPoint
    ''' objects are the types the selection fields further down refer to.
    ''' </summary>
    Friend WithEvents chartMain As Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartRates As Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartPrediction As Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to it, and it stays Nothing until
    ''' assigned.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    ''' <summary>
    ''' Const, so this text is fixed at compile time and cannot be changed while the program runs.
    ''' </summary>
    Private Const APP_NAME As String = "Reverse Welge"
    ''' <summary>
    ''' Starts as False, the Boolean default, when the form is created.
    ''' </summary>
    Private m_DataDirty As Boolean
    Private m_FileName As String

    Private AppUnits As String
    Private RWelgeFileName As String

    ''' <summary>
    ''' Number of history rows in use. Each Hist array has upper bound 5000, which gives 5001 slots
    ''' (0 to 5000), so a 6000th row would raise IndexOutOfRangeException.
    ''' </summary>
    Private NoHistoryPoints As Integer
    Private HistMonth(5000) As Date
    Private HistDays(5000) As Double
    Private HistOilVolume(5000) As Double
    Private HistWaterVolume(5000) As Double
    Private HistWIVolume(5000) As Double
    Private HistCumOilVolume(5000) As Double
    Private HistCumWaterVolume(5000) As Double
    Private HistCumWIVolume(5000) As Double
    Private HistOilRate(5000) As Double
    Private HistWaterRate(5000) As Double
    Private HistLiquidRate(5000) As Double
    Private HistWIRate(5000) As Double
    Private HistWatercut(5000) As Double
    Private HistNpd(5000) As Double
    Private HistWid(5000) As Double
    Private Histfwe(5000) As Double
    Private HistSwe(5000) As Double
    Private HistEd(5000) As Double

    ''' <summary>
    ''' Prediction counterpart of NoHistoryPoints, with the same 5001-slot limit on every Pred
    ''' array.
    ''' </summary>
    Private NoPredictionPoints As Integer
    Private PredMonth(5000) As Date
    Private PredProdDays(5000) As Double
    Private PredCumOilVolume(5000) As Double
    Private PredCumWaterVolume(5000) As Double
    Private PredCumWIVolume(5000) As Double
    Private PredOilRate(5000) As Double
    Private PredWaterRate(5000) As Double
    Private PredLiquidRate(5000) As Double
    Private PredWIRate(5000) As Double
    Private PredWatercut(5000) As Double
    Private PredNpd(5000) As Double
    Private PredWid(5000) As Double
    Private Predfwe(5000) As Double
    Private PredSwe(5000) As Double
    Private PredEd(5000) As Double

    ''' <summary>
    ''' These Doubles start at 0. Dividing by a zero Double gives Infinity or NaN rather than an
    ''' exception, so a value that was never set can flow silently into later results.
    ''' </summary>
    Private STOOIP As Double
    Private Boi As Double
    Private Bo As Double
    Private Bw As Double
    Private Swc As Double
    Private Sor As Double

    ''' <summary>
    ''' The explicit False here matches the Boolean default anyway.
    ''' </summary>
    Private SelectPoints As Boolean = False
    Private SelectedSeries As String
    Private SelectNumberPoints As Integer = 0
    ''' <summary>
    ''' SelectSw and Selectfw form a pair with 1001 slots each (0 to 1000), and SelectNumberPoints
    ''' counts the slots in use.
    ''' </summary>
    Private SelectSw(1000) As Double
    Private Selectfw(1000) As Double
    ''' <summary>
    ''' Stays Nothing until a DataPoint is stored, so any member access needs a prior Nothing check.
    ''' </summary>
    Private selectedDataPoint As DataPoint
    ''' <summary>
    ''' Field initializers like this run before the constructor body, so the value is already 100
    ''' when InitializeComponent executes.
    ''' </summary>
    Private NumPolyPoints As Integer = 100
    ''' <summary>
    ''' Starts at 0 until something computes a spacing.
    ''' </summary>
    Private PolyIncrement As Double

    ''' <summary>
    ''' Marker fields default to 0 and Color fields default to Color.Empty until they are assigned.
    ''' </summary>
    Private SelectMarkerCapacity As Integer
    Private SelectMarkerHRate As Integer
    Private SelectMarkerPRate As Integer
    Private SelectMarkerHOilRate As Integer
    Private SelectMarkerHLiquidRate As Integer
    Private SelectMarkerHWatercut As Integer
    Private SelectMarkerPOilRate As Integer
    Private SelectMarkerPLiquidRate As Integer
    Private SelectMarkerPWatercut As Integer
    Private SelectColorCapacity As Color
    Private SelectColorHRate As Color
    Private SelectColorPRate As Color
    Private SelectColorHOilRate As Color
    Private SelectColorHLiquidRate As Color
    Private SelectColorHWatercut As Color
    Private SelectColorPOilRate As Color
    Private SelectColorPLiquidRate As Color
    Private SelectColorPWatercut As Color

    Private SelectMarkerOilRate As Integer
    Private SelectMarkerWaterRate As Integer
    Private SelectMarkerLiquidRate As Integer
    Private SelectMarkerWatInjRate As Integer
    Private SelectMarkerWWatercut As Integer
    Private SelectMarkerOilCum As Integer
    Private SelectMarkerWaterCum As Integer
    Private SelectMarkerLiquidCum As Integer
    Private SelectMarkerWatInjCum As Integer
    Private SelectColorOilRate As Color
    Private SelectColorWaterRate As Color
    Private SelectColorLiquidRate As Color
    Private SelectColorWatInjRate As Color
    Private SelectColorWWatercut As Color
    Private SelectColorOilCum As Color
    Private SelectColorWaterCum As Color
    Private SelectColorLiquidCum As Color
    Private SelectColorWatInjCum As Color
    ''' <summary>
    ''' All Disp flags start False, so a series that depends on them stays off until a flag is set.
    ''' </summary>
    Private DispHOilRate As Boolean
    Private DispHLiquidRate As Boolean
    Private DispHWatercut As Boolean
    Private DispPOilRate As Boolean
    Private DispPLiquidRate As Boolean
    Private DispPWatercut As Boolean
    Private DispWOilRate As Boolean
    Private DispWLiquidRate As Boolean
    Private DispWWatercut As Boolean
    ''' <summary>
    ''' Defaults to 0 when the form is created.
    ''' </summary>
    Private SeriesShadowOffset As Integer

    Private DispHRate As Boolean
    Private DispPRate As Boolean

    ''' <summary>
    ''' Integers that default to 0 when the form is created.
    ''' </summary>
    Private ScrollVal_Sw As Integer
    Private ScrollVal_FacCon As Integer

    ''' <summary>
    ''' DateTime fields default to DateTime.MinValue, so a range that has never been set runs from
    ''' MinValue to MinValue.
    ''' </summary>
    Private StartDate As DateTime
    Private EndDate As DateTime
    Private WorkingDate As DateTime
    ''' <summary>
    ''' CalcDates and CalcDays are Nothing at first, so reading .Length or any element before ReDim
    ''' throws NullReferenceException.
    ''' </summary>
    Private CalcDates() As DateTime
    Private CalcDays() As Double
    ''' <summary>
    ''' Default to 0 until they are set.
    ''' </summary>
    Private CalcFrequency As Integer
    Private NumCalcPeriods As Integer

    ''' <summary>
    ''' FacConPoints counts the Fac rows in use, and each Fac array has 1001 slots (0 to 1000) that
    ''' share one index.
    ''' </summary>
    Private FacConPoints As Integer = 0
    Private FacDate(1000) As DateTime
    Private FacOil(1000) As Double
    Private FacWater(1000) As Double
    Private FacLiquid(1000) As Double
    Private FacWaterInj(1000) As Double
    ''' <summary>
    ''' The dynamic arrays from here on share the same rule: ReDim must size them before use, and a
    ''' plain ReDim without Preserve discards any existing contents.
    ''' </summary>
    Private WelgeSw() As Double
    Private Welgefw() As Double
    Private DeltaSw() As Double
    Private Deltafw() As Double
    Private WelgeWid() As Double
    Private AvgSw() As Double
    Private Avgfw() As Double
    Private WelgeNpd() As Double
    Private Welgefws() As Double
    Private FracOil() As Double
    Private fwcut() As Double
    Private TopRate() As Double
    Private BottomRate() As Double
    Private OilRate() As Double
    Private OilCum() As Double
    Private LiquidRate() As Double
    Private WaterRate() As Double
    Private WaterInj() As Double
    Private WaterCum() As Double
    Private LiquidCum() As Double
    Private WaterInjCum() As Double
    Private OilCap() As Double
    Private LiquidCap() As Double
    Private WaterCap() As Double
    Private WaterInjCap() As Double
    Private OilCapCum() As Double
    Private LiquidCapCum() As Double
    Private WaterCapCum() As Double
    Private WaterInjCapCum() As Double

    ''' <summary>
    ''' poly arrays keep their own storage apart from the unprefixed arrays above, so sizing one
    ''' group does not resize the other.
    ''' </summary>
    Private polyWelgeNpd() As Double
    Private polyWelgeWid() As Double
    Private polyWelgefwe() As Double
    Private polyWelgeSwe() As Double
    Private polyWelgeEd() As Double
    Private polyWelgeWatercut() As Double
    Private polyDeltaSw() As Double
    Private polyDeltafw() As Double
    Private polyAvgSw() As Double
    Private polyAvgfw() As Double
    Private polyWelgefws() As Double

    ''' <summary>
    ''' The p-prefixed group is a third set of arrays with the same element meaning per name, and it
    ''' is sized on its own.
    ''' </summary>
    Private pWelgeNpd() As Double
    Private pWelgeWid() As Double
    Private pWelgefwe() As Double
    Private pWelgeSwe() As Double
    Private pWelgeEd() As Double
    Private pWelgeWatercut() As Double
    Private pDeltaSw() As Double
    Private pDeltafw() As Double
    Private pAvgSw() As Double
    Private pAvgfw() As Double
    Private pWelgefws() As Double

    ''' <summary>
    ''' A String that starts as Nothing until assigned.
    ''' </summary>
    Private Method As String
    ''' <summary>
    ''' Poly_Swe and Poly_fwe form a pair of dynamic arrays that start as Nothing.
    ''' </summary>
    Private Poly_Swe() As Double
    Private Poly_fwe() As Double
    ''' <summary>
    ''' Starts True, unlike the other Boolean fields, which default to False.
    ''' </summary>
    Private CalcSuccess As Boolean = True

    ''' <summary>
    ''' ReportPoints is the counter for the Report arrays that follow, which are all dynamic and
    ''' start as Nothing.
    ''' </summary>
    Private ReportFrequency As Integer
    Private ReportPoints As Integer
    Private ReportDates() As Date
    Private ReportDays() As Double
    Private ReportOilCum() As Double
    Private ReportWaterCum() As Double
    Private ReportWICum() As Double
    Private ReportOilRate() As Double
    Private ReportWaterRate() As Double
    Private ReportWIRate() As Double
    Private ReportWOR() As Double
    Private Reportfw() As Double
    Private ReportOilCapRate() As Double
    Private ReportWaterCapRate() As Double
    Private ReportLiquidCapRate() As Double
    Private ReportWICapRate() As Double
    Private ReportOilCapCum() As Double
    Private ReportWaterCapCum() As Double
    Private ReportLiquidCapCum() As Double
    Private ReportWICapCum() As Double

    ''' <summary>
    ''' Upper bound 2 gives three slots, indices 0, 1 and 2.
    ''' </summary>
    Private LS_Solution(2) As Double

    ''' <summary>
    ''' These implement DocumentInterface's events; frmMain subscribes to them through a frmRevWelge
    ''' reference when it opens the form.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    ''' <summary>
    ''' RaiseEvent on an event with no subscribers does nothing, so raising either event before a
    ''' handler is attached is harmless.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' Constructor: InitializeComponent creates and lays out every WithEvents control above, so no
    ''' control field may be used before this call completes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
