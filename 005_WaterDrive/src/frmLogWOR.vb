' Declares the designer-side half of a document form that implements DocumentInterface, with the
' constructor, the Dispose override, the WithEvents control fields and the form-level state that
' every member of the class shares. The numeric state is laid out in three parallel sets named
' LOW, MID and HIGH, each with its own selected points, intercept and slope, initial value,
' conversion time, rate and calculated and report arrays. History and selection arrays have a
' fixed upper bound of 5000, while the calculation and report arrays are declared without a size
' and stay Nothing until they are dimensioned. The two events come from DocumentInterface and are
' declared here so that other code can raise them.
Option Explicit On
Imports System.Windows.Forms
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports alglib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLogWOR
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Until InitializeComponent runs, every WithEvents control field below is still Nothing, so
    ''' nothing in the constructor may touch a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is disposed even if disposing the component
        ' container throws.
        Try
            ' components stays Nothing when the form holds no designer components, so the check
            ' avoids a NullReferenceException. When disposing is False the call comes from the
            ' finalizer, and managed objects are not touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in every case, so the form's window handle and child controls are released
            ' whether or not the container dispose succeeded.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause on a control's event is rebound
    ''' automatically when a new instance is assigned to the field.
    ''' </summary>
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnImportCSVH As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GridHistory As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel13 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem13 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridMidPrediction As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridHistoryCalc As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboMidInitialValue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents grpLogWORSettings As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cboMidConvertTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents barChart As DevComponents.DotNetBar.Bar
    Friend WithEvents cboHistoryChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnFitMidTrend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnFitMidSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFitMidEndSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFitLowTrend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnFitLowSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFitLowEndSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFitHighTrend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem3 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents btnFitHighSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFitHighEndSelect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLinear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents lblMIDValues As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblHIGHValues As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboHighConvertTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboHighInitialValue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblLOWValues As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboLowConvertTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboLowInitialValue As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dtSEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCalcPred As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnQuickPrediction As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkLowPrediction As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkMidPrediction As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkHighPrediction As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabMidPrediction As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridLowPrediction As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabLowPrediction As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridHighPrediction As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabHighPrediction As DevComponents.DotNetBar.TabItem
    Friend WithEvents BarPrediction As DevComponents.DotNetBar.Bar
    Friend WithEvents cboHistory As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents btnPredMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartPred As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartPred As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPredYAxis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPredYAxisLinear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPredYAxisLog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyHistoryCalc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyMidPredCalc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyLowPredCalc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyHighPredCalc As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These are standard .NET chart controls, unlike the third-party bars and grids around them,
    ''' so chart styling and export go through the System.Windows.Forms.DataVisualization API.
    ''' </summary>
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' This field is declared without WithEvents, so no Handles clause can bind to its events.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    Private Const APP_NAME As String = "Log WOR"

    ''' <summary>
    ''' It starts as False. Nothing in these declarations sets it, so the form begins in a not-dirty
    ''' state.
    ''' </summary>
    Private m_DataDirty As Boolean
    ''' <summary>
    ''' It starts as Nothing, not an empty string, so any check on it has to allow for Nothing.
    ''' </summary>
    Private m_FileName As String

    ''' <summary>
    ''' Dim at class level is Private, so these fields are visible only inside frmLogWOR and its
    ''' other partial parts.
    ''' </summary>
    Dim AppUnits As String
    Dim WORFileName As String

    'Project database
    Dim STOOIP As Double
    ''' <summary>
    ''' This count starts at 0. The history arrays below never grow, so it must stay at or below
    ''' 5001.
    ''' </summary>
    Dim NoHistoryPoints As Integer
    ''' <summary>
    ''' A bound of 5000 gives 5001 elements, indices 0 to 5000. Writing index 5001 throws
    ''' IndexOutOfRangeException. All the history arrays share this bound, so one index reaches the
    ''' same slot in each.
    ''' </summary>
    Dim HistMonth(5000) As DateTime, HistDays(5000) As Double
    Dim HistOilVolume(5000) As Double, HistWaterVolume(5000) As Double
    Dim HistCumOilVolume(5000) As Double, HistCumWaterVolume(5000) As Double, HistCumLiquidVolume(5000) As Double
    Dim HistOilRate(5000) As Double, HistWaterRate(5000) As Double, HistLiquidRate(5000) As Double
    Dim HistWatercut(5000) As Double, HistWOR(5000) As Double, NpN(5000) As Double
    ''' <summary>
    ''' One flag per case. The explicit False only repeats the Boolean default.
    ''' </summary>
    Dim SelectLOW As Boolean = False, SelectMID As Boolean = False, SelectHIGH As Boolean = False
    Dim SelectLOWPoints As Integer, SelectMIDPoints As Integer, SelectHIGHPoints As Integer
    Dim SelectedSeries As String
    ''' <summary>
    ''' It starts as Nothing, so code that reads it before a point has been chosen has to test it
    ''' first.
    ''' </summary>
    Private selectedDataPoint As DataVisualization.Charting.DataPoint 'used to select data point
    ''' <summary>
    ''' Each case keeps its own fixed 5001-slot storage. A selection in one case therefore never
    ''' overwrites another case's points, and each count on the line above must stay within 0 to
    ''' 5001.
    ''' </summary>
    Dim SelectLOW_WOR(5000) As Double, SelectMID_WOR(5000) As Double, SelectHIGH_WOR(5000) As Double      'Saves the selected data
    Dim SelectLOW_LogWOR(5000) As Double, SelectMID_LogWOR(5000) As Double, SelectHIGH_LogWOR(5000) As Double
    Dim SelectLOW_Np(5000) As Double, SelectMID_Np(5000) As Double, SelectHIGH_Np(5000) As Double

    ''' <summary>
    ''' These Doubles are 0.0 until assigned. A fit that has not run yet gives a flat zero line, not
    ''' an error.
    ''' </summary>
    Dim MID_Inter As Double, MID_Slope As Double
    Dim LOW_Inter As Double, LOW_Slope As Double
    Dim HIGH_Inter As Double, HIGH_Slope As Double
    ''' <summary>
    ''' These are kept apart from the plain intercepts, so the fitted values and their modified
    ''' forms can both be held at the same time.
    ''' </summary>
    Dim LOW_Inter_mod As Double, MID_Inter_mod As Double, HIGH_Inter_mod As Double
    Dim Low_ABDEV As Double, Mid_ABDEV As Double, High_ABDEV As Double
    ''' <summary>
    ''' Field initializers run in the constructor before InitializeComponent, so these flags are
    ''' already True when the form's controls are first created.
    ''' </summary>
    Dim CalcSuccess As Boolean = True
    Dim Calc_LOW As Boolean = True, Calc_MID As Boolean = True, Calc_HIGH As Boolean = True

    ''' <summary>
    ''' It starts as Nothing, not one of any set of axis names, until something assigns it.
    ''' </summary>
    Dim YAxisType As String
    ''' <summary>
    ''' These unsized arrays are Nothing until dimensioned. Reading Length or indexing them before
    ''' that throws NullReferenceException.
    ''' </summary>
    Dim Ymid() As Double, XMid() As Double, YLow() As Double, XLow() As Double, YHigh() As Double, XHigh() As Double        'Variables used to hold values along calculated grid
    ''' <summary>
    ''' Initial values and conversion times are Integers, while the final values and rates on the
    ''' following lines are Doubles, so only whole numbers are held in these fields.
    ''' </summary>
    Dim Low_InitValue As Integer, Mid_InitValue As Integer, High_InitValue As Integer
    Dim Low_FinalWOR As Double, Mid_FinalWOR As Double, High_FinalWOR As Double
    ''' <summary>
    ''' Each case has its own conversion time, so the three cases can be set independently.
    ''' </summary>
    Dim Low_cTime As Integer, Mid_cTime As Integer, High_cTime As Integer
    Dim Low_Rate As Double, Mid_Rate As Double, High_Rate As Double

    'Calculation Project Database
    Dim StartDate As Date, EndDate As Date, WorkingDate As Date, CalcDates() As Date, CalcDays() As Double
    ''' <summary>
    ''' It starts at 0. The unsized calculation arrays on the lines below need to be dimensioned to
    ''' match it before they are indexed.
    ''' </summary>
    Dim NumCalcPeriods As Integer
    ''' <summary>
    ''' These five arrays per case are separate references. Dimensioning one does not size the
    ''' others, so each must be dimensioned before use.
    ''' </summary>
    Dim calcMid_OilRate() As Double, calcMid_OilCum() As Double, calcMid_WOR() As Double, calcMid_WaterRate() As Double, calcMid_WaterCum() As Double
    Dim calcLow_OilRate() As Double, calcLow_OilCum() As Double, calcLow_WOR() As Double, calcLow_WaterRate() As Double, calcLow_WaterCum() As Double
    Dim calcHigh_OilRate() As Double, calcHigh_OilCum() As Double, calcHigh_WOR() As Double, calcHigh_WaterRate() As Double, calcHigh_WaterCum() As Double

    'Production database for report
    Dim ReportFrequency As Integer, ReportPoints As Integer
    ''' <summary>
    ''' DateTime and the Date used on the calculation line are the same .NET type, so values move
    ''' between the two arrays with no conversion.
    ''' </summary>
    Dim ReportDates() As DateTime, ReportDays() As Double
    ''' <summary>
    ''' The report arrays are unsized and Nothing until dimensioned, apart from the calculation
    ''' arrays, so the report can have a different number of points from NumCalcPeriods.
    ''' </summary>
    Dim ReportMid_OilCum() As Double, ReportMid_WaterCum() As Double, ReportMid_OilRate() As Double, ReportMid_WaterRate() As Double
    Dim ReportMid_WOR() As Double, ReportMid_fw() As Double
    Dim ReportLow_OilCum() As Double, ReportLow_WaterCum() As Double, ReportLow_OilRate() As Double, ReportLow_WaterRate() As Double
    Dim ReportLow_WOR() As Double, ReportLow_fw() As Double
    Dim ReportHigh_OilCum() As Double, ReportHigh_WaterCum() As Double, ReportHigh_OilRate() As Double, ReportHigh_WaterRate() As Double
    Dim ReportHigh_WOR() As Double, ReportHigh_fw() As Double

    ''' <summary>
    ''' These implement the interface's events. RaiseEvent with no subscribers does nothing, so
    ''' raising them is harmless when no handler is attached.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

End Class
