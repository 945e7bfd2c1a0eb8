' Holds the designer-declared controls and the working state of a layering form that implements
' DocumentInterface. The constructor builds the controls through InitializeComponent, and Dispose
' releases the components container before disposing the base form. Imported values and calculated
' values sit in fixed-length arrays, with counters such as ImpPoints and CalcLayers beside them,
' while the statistics arrays start unallocated. Check flags, colours, averaging choices and layer
' options are plain fields that hold their defaults until set, so code that reads them must run
' after they are assigned.
Imports System.ComponentModel
Imports System.Resources
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Charts
Imports C1.C1Pdf
Imports C1.Win.C1FlexGrid
Imports alglib
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLayerAssist
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the container throws, so the
        ' base form is disposed in every case.
        Try
            ' components stays Nothing when nothing was added to the container. Dispose can also
            ' be reached with disposing False from finalization, and then managed objects must not
            ' be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods bind to their events with Handles clauses.
    ''' Each field is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyLayeringTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpImportSetup As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chkSw As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPerm As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPoro As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkGR As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnImportCSV As DevComponents.DotNetBar.ButtonX
    Friend WithEvents gridImportData As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents barChart As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSeriesColour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLayerColour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLogColour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents barChartL As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeL As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartL As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartL As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPermOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPermArithmetic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPermGeometric As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPermHarmonic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSwOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSwArithmetic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSwPoroh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridLayers As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TrackTolerance As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents udVarLag As System.Windows.Forms.NumericUpDown
    Friend WithEvents cboLayerProperty As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chartSummaryLayers As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartLayers As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Without WithEvents, no Handles clause can attach to sbcProgressBar, so any event wiring for
    ''' it needs AddHandler.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    ''' <summary>
    ''' Both start at their defaults on a new form: False for m_DataDirty and Nothing for
    ''' m_FileName.
    ''' </summary>
    Private m_DataDirty As Boolean
    Private m_FileName As String

    Private AssistFileName As String
    Private AppUnits As String

    Private ImpPoints As Integer
    Private CalcLayers As Integer

    ''' <summary>
    ''' A VB bound of 10000 gives 10001 slots, indices 0 through 10000. Writing at index 10001 or
    ''' beyond raises IndexOutOfRangeException rather than growing the array.
    ''' </summary>
    Private impDepth(10000) As Double
    Private impThickness(10000) As Double
    Private impCumThickness(10000) As Double
    Private impGR(10000) As Double
    Private impPoro(10000) As Double
    Private impPerm(10000) As Double
    Private impSwat(10000) As Double
    Private impSQRTPoroPerm(10000) As Double

    Private NoLayers As Integer
    Private LayerProperty As Integer
    Private LayerTolerance As Double
    Private VarianceLag As Integer

    ''' <summary>
    ''' These arrays are declared without bounds, so they are Nothing until a ReDim allocates them.
    ''' Indexing them before that throws NullReferenceException.
    ''' </summary>
    Private inpStdDeviation() As Double
    Private StdDeviation(,) As Double
    Private Average(,) As Double

    Private AvgStdDev As Double
    Private StdStdDev As Double

    ''' <summary>
    ''' The calculated arrays have the same 10001-slot limit as the imported ones.
    ''' </summary>
    Private CalcDepth(10000) As Double
    Private CalcThick(10000) As Double
    Private CalcGR(10000) As Double
    Private CalcPoro(10000) As Double
    Private CalcPerm(10000) As Double
    Private CalcSwat(10000) As Double
    Private CalcSQRTPoroPerm(10000) As Double

    ''' <summary>
    ''' These are also Nothing until a ReDim allocates them.
    ''' </summary>
    Private DeltaLayer1() As Double
    Private DeltaLayer2() As Double

    Private GRCheck As Boolean
    Private PoroCheck As Boolean
    Private PermCheck As Boolean
    Private SwCheck As Boolean

    Private ChartCount As Integer
    ''' <summary>
    ''' Colour fields default to Color.Empty until assigned.
    ''' </summary>
    Private LogColour As System.Drawing.Color
    Private LayerColour As System.Drawing.Color

    ''' <summary>
    ''' Unlike the other integer fields, which start at 0, these two are initialised to 1 and 2 when
    ''' the form is constructed.
    ''' </summary>
    Private PermAvg As Integer = 1
    Private SwAvg As Integer = 2

    ''' <summary>
    ''' The Implements clauses bind these events to the DocumentInterface members, so code that
    ''' holds the form through that interface can subscribe to them. The delegate types come from
    ''' the interface.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
