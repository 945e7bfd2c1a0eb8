' Declares the controls and the calculation state of a form that a host reaches through
' DocumentInterface. The constructor runs InitializeComponent, which creates the WithEvents
' controls. Dispose releases the designer's component container and then always calls the base
' Dispose. The remaining fields are private class-level storage shared by every method of the
' form: scalar inputs, fixed-size tables, arrays that have no size until ReDim, and least-squares
' fit settings.
Imports System.IO
Imports C1.C1Excel
Imports C1.C1Pdf
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmDPRecPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control field, because every
    ''' WithEvents control stays Nothing until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even when disposing the component container
        ' throws, so the form's own handle is still released.
        Try
            ' When disposing is False the call comes from finalization, and managed objects must
            ' not be touched. The Nothing check covers a form whose designer added no container
            ' components.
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
    ''' Assigning a WithEvents field attaches any Handles-clause handlers for it, and reassigning
    ''' the field moves them to the new object.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' A units selector with two entries.
    ''' </summary>
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents StatusBarPanel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents StatusBarPanel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridSWORRecovery As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblBreakthoughTime As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridSimpleProfile As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpRelPerms As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TabControl8 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel20 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabRelPermCorey As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel21 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridRelPerms As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabRelPermTable As DevComponents.DotNetBar.TabItem
    Friend WithEvents rdoRelPerm2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoRelPerm1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridExtendedProfile As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEWORRecovery As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents lblBreakthoughTime3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpMobility As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnCopyChartERates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartERates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopySimpleTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyExtendedTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chartEWORRecovery As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartExtendedProfile As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartSWORRecovery As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartSimpleProfile As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents chartRelPerm As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboExtendedPredictionChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboSimplePredictionChart As DevComponents.DotNetBar.ComboBoxItem

#End Region

    ''' <summary>
    ''' Declared Friend, so other code in the same assembly can reach it directly.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    ''' <summary>
    ''' A Const string, fixed at compile time and never changed at runtime.
    ''' </summary>
    Private Const APP_NAME As String = "Dykstra–Parsons Recovery Performance Methods"

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Private m_DataDirty As Boolean

    ''' <summary>
    ''' This is Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Private m_FileName As String

    ' The MRU list object

#Region "   Variable Declarations"

    ' Relative Permeability table
    Dim RelPermInput As Integer = 1
    ' least-squares values
    Dim CoreyNo As Double
    ''' <summary>
    ''' Like CoreyNo, it is 0 until a value is computed or loaded.
    ''' </summary>
    Dim CoreyNw As Double

    ''' <summary>
    ''' Unlike OilDensity and WaterDensity, which are Double, these are Integer, so a fractional
    ''' value stored here loses its fraction.
    ''' </summary>
    Dim OLDOilDensity As Integer
    Dim OLDWatDensity As Integer

    ' file name for DP-Recovery Predictions Data
    Dim DPFileName As String
    ' reservoir and fluid data
    Dim AppUnits As String
    Dim Mobility As Double
    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so kroep and krwep are both Double,
    ''' and so are the names on the lines below.
    ''' </summary>
    Dim kroep, krwep As Double
    Dim Muo As Double
    Dim Muw As Double
    Dim Bo As Double
    Dim Bw As Double
    Dim ResThickness, ResWidth, ResDip As Double
    Dim OilDensity As Double
    Dim WaterDensity As Double
    Dim OilDensUnits As Integer
    Dim WatDensUnits As Integer
    Dim Dykstra As Double
    Dim Porosity As Double
    Dim Permeability As Double
    Dim Swc, Sg, Sor As Double
    Dim STOOIP As Double
    Dim Fillup, Qi As Double

    ' WORE Recovery predictions derived from Dykstra-Parsons Charts
    Dim RSw(11) As Double

    ''' <summary>
    ''' Mratio has 62 entries, 0 to 61. The second index of each WOR table has the same range, 0 to
    ''' 61, so column j of a table can line up with Mratio(j).
    ''' </summary>
    Dim Mratio(61) As Double
    ''' <summary>
    ''' The first dimension differs by table: 10 rows here, then 11 for WOR5 and 12 for WOR25 and
    ''' WOR100. A loop written for one table can overrun a smaller one.
    ''' </summary>
    Dim WOR1(9, 61) As Double
    Dim WOR5(10, 61) As Double
    Dim WOR25(11, 61) As Double
    Dim WOR100(11, 61) As Double
    Dim VSw(11) As Double
    ''' <summary>
    ''' It has the same 12 by 62 shape as WOR25 and WOR100.
    ''' </summary>
    Dim z_val1(11, 61) As Double

    ''' <summary>
    ''' Each of these three arrays holds 6 values, indices 0 to 5.
    ''' </summary>
    Dim RWOR(5) As Double
    Dim DYRWOR(5) As Double
    Dim WOR(5) As Double

    ''' <summary>
    ''' Each of the three arrays has 1001 slots, indices 0 to 1000.
    ''' </summary>
    Dim Sw(1000), krw(1000), kro(1000) As Double
    ''' <summary>
    ''' Declared without bounds, so these arrays are Nothing until ReDim sizes them. Indexing them
    ''' before that throws NullReferenceException.
    ''' </summary>
    Dim fw(), krokrw() As Double

    ''' <summary>
    ''' This is also unsized. It needs ReDim before use.
    ''' </summary>
    Dim inpWOR() As Double
    Dim inpLogWOR() As Double

    '#Simple and Extented Predictions tab
    Dim NoPoints As Integer
    ''' <summary>
    ''' Both dates hold Date.MinValue until they are assigned.
    ''' </summary>
    Dim StartDate As Date
    Dim EndDate As Date

    ''' <summary>
    ''' This array is unsized. A ReDim that is not Preserve drops earlier contents, so these arrays
    ''' are normally sized again whenever the period count changes.
    ''' </summary>
    Dim CalcDates() As Date
    Dim CalcDays() As Integer

    Dim ReportFrequency As Integer
    Dim NumCalcPeriods As Integer
    ' production data for prediction points
    Dim OilRate(), OilCum(), WaterRate(), WaterCum(), WIRate(), WICum() As Double
    ''' <summary>
    ''' These arrays are also unsized and are Nothing until they are given a size.
    ''' </summary>
    Dim cWOR(), cEv(), cfw() As Double


    Dim ReportPoints As Integer
    Dim ReportDates() As Date
    ''' <summary>
    ''' All of these are Double, including ReportDays, while CalcDays above is Integer.
    ''' </summary>
    Dim ReportDays(), ReportOilCum(), ReportWaterCum(), ReportWICum() As Double
    Dim ReportOilRate(), ReportWaterRate(), ReportWIRate(), ReportWOR(), Reportfw() As Double

    ' breakthrough volumes
    Dim Edbt, Evbt, Eabt, Npbt As Double
    ''' <summary>
    ''' btPoint is a Double, not an Integer, even though its name suggests a point index.
    ''' </summary>
    Dim Swbt, fwbt, Widbt, btPoint, Swbarmin As Double
    Dim BTMobility As Double

    Dim Swbar() As Double

    ' Dykstra-Parsons Recovery Predictions tab
    ' least-squares curve-fitting variables
    Dim Method As Integer
    ''' <summary>
    ''' P holds 8 values, indices 0 to 7, while Params below holds 21.
    ''' </summary>
    Dim P(7) As Double
    Dim NTerms As Integer
    Dim NLTerms As Integer
    Dim NPts As Integer
    ''' <summary>
    ''' The iteration cap starts at 10000. SumSqTrace(10000) has indices 0 through 10000, so it has
    ''' one slot for each iteration count up to this value.
    ''' </summary>
    Dim NIters As Integer = 10000
    ''' <summary>
    ''' The fit convergence tolerance starts at 0.0001, unless a different value is assigned.
    ''' </summary>
    Dim FitTolerance As Double = 0.0001
    Dim DataX() As Double
    Dim DataY() As Double
    Dim Params(20) As Double
    Dim YAutoScaler As Double
    Dim tmpYAutoScaler As Double
    ''' <summary>
    ''' This starts as False.
    ''' </summary>
    Dim GoneWrong As Boolean

    Dim SumSqTrace(10000) As Double

    Dim BestfitMethod As String
    Dim YAxisType As String

    ' Recovery Predictions derived from Dykstra-Parsons Charts
    Dim mWOR(10) As Double
    ''' <summary>
    ''' Most of these arrays come in pairs of sizes: the (10) arrays hold 11 values and the (9)
    ''' arrays hold 10.
    ''' </summary>
    Dim mEv(10) As Double
    Dim mWORs(10) As Double
    Dim mWORr(9) As Double
    Dim fw2(9) As Double
    Dim mEa(9) As Double
    Dim Sw2(9) As Double
    Dim Sw2bar(9) As Double
    Dim dfwdSw2(9) As Double
    Dim mEd(9) As Double
    Dim mNp(10) As Double
    Dim mEr(10) As Double

    ''' <summary>
    ''' The seven coefficients all start at 0 until a value is assigned.
    ''' </summary>
    Dim ACoeff As Double
    Dim BCoeff As Double
    Dim CCoeff As Double
    Dim DCoeff As Double
    Dim ECoeff As Double
    Dim FCoeff As Double
    Dim GCoeff As Double

#End Region

    ''' <summary>
    ''' The Implements clause binds this event to the interface event, so code that holds the form
    ''' as a DocumentInterface can subscribe to it.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' This is bound to its interface event in the same way as DocumentCountIncrease.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease

End Class
