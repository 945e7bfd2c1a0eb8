' Declares the state of a Windows Forms dialog: the controls placed by the designer, a title
' constant, fields for file name and unsaved changes, Double fields for the input values, and
' fixed-size arrays for calculated series and imported data. The constructor calls
' InitializeComponent before anything else, because every control field stays Nothing, with no
' handlers attached, until it is assigned. Dispose releases the designer's component container and
' then hands off to the base form. Option Strict Off allows late binding and implicit narrowing
' conversions anywhere in this class.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Math
Imports System.EventArgs
Imports C1.C1Pdf
Imports System.Collections.Generic
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.DataVisualization.Charting


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmWConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'This class is used to define the code for the Water Coning form
    'This form allows users to perform water coning analysis calculations

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents means that assigning an instance attaches any handlers
    ''' declared with Handles on that field. Reassigning the field detaches those handlers from the
    ''' old instance before attaching them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboOilDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Frame1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents optCalculate0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optCalculate1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboWatDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents grpHistory As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents C1FlexHistory As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnImportCSV As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtPerf As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents updnkv As System.Windows.Forms.NumericUpDown
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabInput As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpCritRate As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabTable As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents C1FlexGridResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents barChart As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispBJ As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispSC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabMatch As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupBox3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblkh As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblkv As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCalcActual As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The C1Pdf document component is held as a field, so one instance lives for the whole life of
    ''' the form.
    ''' </summary>
    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem

    Private Const APP_NAME As String = "Vertical Well Water Coning Calculations"
    ''' <summary>
    ''' Starts as False, the Boolean default, so a newly opened form counts as having no unsaved
    ''' changes.
    ''' </summary>
    Private m_DataDirty As Boolean                  'Tracks whether changes have been made but not saved
    Private m_FileName As String                    'Name of the currently open file
    ''' <summary>
    ''' WithEvents lets this class handle events raised by the MruList instance once one is assigned
    ''' to the field.
    ''' </summary>
    Private WithEvents m_MruList As MruList
    Private AppUnits As String                      'Internal variable used to track which application units the form is using

    Private ConingFileName As String
    'Form variables

    'Input values
    Private PerfThick As Double
    Private OilZoneThick As Double
    Private TotThick As Double
    Private WellRadius As Double
    Private DrainRadius As Double
    Private RadialPerm As Double
    Private VerticalPerm As Double
    Private EPkro As Double
    Private OilDens As Double
    Private WatDens As Double
    Private OilFVF As Double
    Private OilVisc As Double
    Private OilDensUnits As Integer
    Private WatDensUnits As Integer
    Private Poro As Double
    Private EPkrw As Double
    Private WatVisc As Double
    Private WatFVF As Double
    Private OilRate As Double
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is ReDim'd, and indexing it before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Private qocrit() As Double
    Private qocritSC As Double
    Private qocritBJ As Double
    ''' <summary>
    ''' In VB the number in the declaration is the upper bound, not the count, so each of these four
    ''' arrays holds 41 elements at indices 0 to 40, and the four stay the same length.
    ''' </summary>
    Private timeRatio(40) As Double
    Private timeSOBO(40) As Double
    Private timeBOR(40) As Double
    Private fwcalc(40) As Double
    Private Title As String
    Private ProfFileName As String                  'Name of csv file imported direct into plot
    ''' <summary>
    ''' The bound 6000 gives 6001 slots at indices 0 to 6000. ActTime and ActWatercut are the same
    ''' size, so one index can address a time and its watercut together.
    ''' </summary>
    Private ActTime(6000) As Double
    Private ActWatercut(6000) As Double
    Private NoNpPoints As Integer                   'Tracks how many Np are loaded
    Private ScrollVal_TimeFw As Integer
    ''' <summary>
    ''' These are Integers, the same type as OilDensUnits and WatDensUnits.
    ''' </summary>
    Private OLDOilDensity As Integer
    Private OLDWatDensity As Integer
    ''' <summary>
    ''' The explicit False initialiser matches the default that DispBJ and DispSC get implicitly.
    ''' </summary>
    Private CalcSuccess As Boolean = False
    Private DispBJ As Boolean
    Private DispSC As Boolean

    'Implement part of the DocInterface

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the form's own handle and resources are still released.
        Try
            ' When disposing is False the call comes from finalization, and managed objects such
            ' as the container are left alone. The Nothing check covers a form whose container was
            ' never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes after this class's own cleanup, so the components are released
            ' before the form itself is torn down.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
