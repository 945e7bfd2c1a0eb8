' Declares the main ribbon window's controls and the form-level state that its other code shares.
' The controls include a chart, copy and save buttons for three graphs, text boxes for a gradient
' depth range, unit and scale toggles, and a context menu for enabling or disabling data points.
' The fields hold display defaults such as fonts, line thicknesses and marker sizes, along with
' hit-test tolerances, selected chart series, saved axis bounds, print layout options and
' recent-document tracking. No field has an initializer, so each starts at its type default (0,
' False or Nothing) until other code assigns it.
Imports C1.Win.C1Ribbon
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Drawing.Printing
Imports C1.C1Pdf
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these items through Handles clauses, and assigning
    ''' a new object to the field moves those bindings to the new object.
    ''' </summary>
    Friend WithEvents btnCopyGraph2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveGraph2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyGraph1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveGraph1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyGraph3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveGraph3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' TextBoxX exposes its value as a string, so the depth bounds have to be parsed before any
    ''' numeric use.
    ''' </summary>
    Friend WithEvents txtGradMaxDepth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblGradMaxDepth As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGradMinDepth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblGradMinDepth As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboUnitsTemperature As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents RibbonGroup8 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonToolBar131 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents RibbonSeparator291 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents RibbonToolBar1311 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents RibbonSeparator2911 As C1.Win.C1Ribbon.RibbonSeparator
    ''' <summary>
    ''' The checkbox state and the LogScale field are separate, and LogScale stays False until code
    ''' copies the state into it.
    ''' </summary>
    Friend WithEvents chkLogScale As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents ChartLog As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RibbonButtonLoadExample As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonToolBar11 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents chkTVDSS As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents RibbonToolBar12 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuPressureData As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEnableAllPoints As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDisableAllPoints As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTitle As DevComponents.DotNetBar.ButtonItem

#Region " Private Const "

    Private Const APP_NAME As String = "PDPlot Pressure v's Depth Analysis"

#End Region

#Region " Private members "

    ''' <summary>
    ''' PDPlotFileName, m_FileName, FileName, documentPath and documentName are five independent
    ''' strings, each Nothing until assigned, so changing one does not update the others.
    ''' </summary>
    Private PDPlotFileName As String

    ' Set to TRUE when the document is dirty (= modified), ie. when user loads, modifies, then saves it.
    Private m_DataDirty As Boolean

    ' Our currently opened file - One instance per frmMain only.
    Dim m_FileName As String

#End Region

    'default settings
    Private DisplayLayerPosition As String
    ''' <summary>
    ''' These thickness values are Doubles that start at 0 until the defaults are loaded.
    ''' </summary>
    Private LayerLineThickness As Double
    Private PVTLineThickness As Double
    Private LogsLineThickness As Double
    ''' <summary>
    ''' The sizes are Single, which matches the size parameter type of System.Drawing.Font.
    ''' </summary>
    Private LabelFontSize As Single
    Private LabelFont As String
    Private PVTFontSize As Single
    Private PVTFont As String
    Private IntersectFont As String
    Private IntersectFontSize As Single
    Private FileName As String
    Private myDataSet As DataSet
    Private FormTitle As String
    'pressure-depth data
    ''' <summary>
    ''' Each array in this group is a separate object, so a ReDim on one does not resize any of the
    ''' others.
    ''' </summary>
    Private WellSelect As Integer
    'layer data
    'halliburton-pvt data
    'mouse interpretation points
    Private LogsXTolerance As Double
    Private PVTGradXTolerance As Double
    Private LayerXTolerance As Double
    ''' <summary>
    ''' Each of these Dim lines declares two Doubles, and both start at 0.
    ''' </summary>
    Private SMarkerSize, IMarkerSize As Double
    Private MinMarkerSize, MaxMarkerSize As Double
    Private Xintersect, Yintersect As Double
    'log data
    Private LogSelect As Integer
    Private LogScale As Boolean

    'chart
    Private selectedPVTSeries As Integer
    ''' <summary>
    ''' These selection indices start at 0, not at a marker value such as -1.
    ''' </summary>
    Private selectedWellSeries As Integer
    Private selectedLayerSeries As Integer
    ''' <summary>
    ''' Because this field is typed Object, members reached through it need a cast or late binding.
    ''' </summary>
    Private selectedDataPoint As Object
    ''' <summary>
    ''' There are two independent sets of four bounds, the second marked by the suffix 2, and all of
    ''' them are 0 until saved.
    ''' </summary>
    Private OldMinXAxis As Double
    Private OldMaxXAxis As Double
    Private OldMinYAxis As Double
    Private OldMaxYAxis As Double
    Private OldMinXAxis2 As Double
    Private OldMaxXAxis2 As Double
    Private OldMinYAxis2 As Double
    Private OldMaxYAxis2 As Double
    Private ScrollBarBackColor As Color
    Private ScrollBarButtonColor As Color
    Private ScrollBarLineColor As Color
    Private SelectMoveLayer As Boolean

    'excess pressure data
    Private ExcessWell As Integer
    Private ExcessGradient As Integer
    Private ExcessLog As Integer

    'mobility & rft data
    Private MarkerCount As Integer
    'print options
    Private SeperateLogChart As Boolean
    ''' <summary>
    ''' These print layout options, which cover linking, the number of separate log areas and the
    ''' three area widths, all start at False or 0.
    ''' </summary>
    Private LinkPDMobility As Boolean
    Private NumSepLogAreas As Integer
    Private LogAreaWidth1 As Double
    Private LogAreaWidth2 As Double
    Private LogAreaWidth3 As Double
    'chart options
    Private MinMobility As Double
    Private MaxMobility As Double
    Private UserVisualStyle As String
    ''' <summary>
    ''' A single Dim declares all four toggles, and each starts False, so layers, gradients,
    ''' intersections and logs are off until they are set.
    ''' </summary>
    Private DisplayLayers, DisplayGradients, DisplayIntersections, DisplayLogs As Boolean
    Private DepthTitle, PressureTitle As String
    ''' <summary>
    ''' This list starts as Nothing and has to be created before any member is called on it,
    ''' otherwise a NullReferenceException is thrown.
    ''' </summary>
    Private recentDocuments As RecentDocumentList
    ' Current recent document path or name
    Private documentPath As String
    Private documentName As String

End Class
