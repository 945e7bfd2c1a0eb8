Option Explicit On

Imports System.IO
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel
Imports C1.Win.C1Ribbon
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Pdf

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProfile
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every WithEvents field here lets handlers in other parts of this partial class attach
    ''' through a Handles clause. Each one is Nothing until something assigns it, so touching a
    ''' control before then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFieldArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboFieldtype As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblHydroType As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFieldName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFieldName As DevComponents.DotNetBar.LabelX
    Friend WithEvents DockSite8 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite5 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite6 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite7 As DevComponents.DotNetBar.DockSite
    Friend WithEvents mnuAbout As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ContextMenuGrid As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents btnCopyGrid As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyFieldGrid As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyWellGrid As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuChart As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents btnCopySaveCharts As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartMain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartWell As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartGOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartWater As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartMain As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartWell As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartGOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartWater As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each font size button is its own WithEvents field, so a handler must list every one of them
    ''' in its Handles clause or attach to each one separately.
    ''' </summary>
    Friend WithEvents ribbonToolBar11 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents FontFaceComboBox As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents FontSizeComboBox As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents size8Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size9Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size10Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size11Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size12Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size14Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size16Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size18Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size20Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size22Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size24Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size26Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size28Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size36Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size48Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents size72Button As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ribbonToolBar2 As C1.Win.C1Ribbon.RibbonToolBar
    Friend WithEvents btnGlobalQaQi As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ribbonSeparator11 As C1.Win.C1Ribbon.RibbonSeparator
    ''' <summary>
    ''' A RibbonColorPicker. It is declared next to SetResultColor, but nothing shown here links the
    ''' two.
    ''' </summary>
    Friend WithEvents btnColorResultBox As C1.Win.C1Ribbon.RibbonColorPicker
    Friend WithEvents cboProfileType As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents cboCalcFrequency As C1.Win.C1Ribbon.RibbonComboBox

    'Project Details
    Private FileName As String
    ''' <summary>
    ''' A Const is fixed when compiled and cannot be assigned at run time, unlike the FileName and
    ''' m_FileName fields around it.
    ''' </summary>
    Private Const APP_NAME As String = "Profile"
    ''' <summary>
    ''' A Boolean field starts as False, so a new form begins with m_DataDirty False until code sets
    ''' it.
    ''' </summary>
    Private m_DataDirty As Boolean
    ''' <summary>
    ''' FileName and m_FileName are separate String fields that both start as Nothing. A comparison
    ''' or Path call on either one must allow for Nothing until one is assigned.
    ''' </summary>
    Private m_FileName As String

    'Calculations
    Private ItsThere As Boolean 'For license code
    ''' <summary>
    ''' A Drawing.Color field starts as the default structure, Color.Empty, whose IsEmpty is True.
    ''' Code that reads it before assignment gets no visible color.
    ''' </summary>
    Private SetResultColor As Drawing.Color
    Private Plateau_Duration As Integer
    Private Months_Plateau As Integer
    Private Reserve As Double
    Private Plateau_Qa As Double
    ''' <summary>
    ''' Plateau_Decline, NPower and DeclHalfYrs are Decimal while their neighbours are Double. In an
    ''' expression mixing the two types, Visual Basic widens the Decimal to Double, so a result such
    ''' as 0.1D * 2.0 is a Double. Assigning a Double back to one of these fields is an implicit
    ''' narrowing conversion, and it throws an OverflowException if the value is beyond Decimal's
    ''' range.
    ''' </summary>
    Private Plateau_Decline As Decimal
    Private NPower As Decimal
    Private WellQiHalfYrs As Double
    Private PlatHalfYrs As Double
    Private DeclHalfYrs As Decimal
    Private AcreWell As Double
    Private ReportPoints As Integer
    ''' <summary>
    ''' An array declared without bounds is Nothing until it is given bounds with ReDim. Reading its
    ''' Length or any element before then throws.
    ''' </summary>
    Private rpt_Dates() As Date
    Private InPlace As Double
    Private Swing As Double

    'Buildup                                                                       
    Private Months_BU As Integer
    Private BUPeriods As Integer 'Buildup periods
    Private ScrollValBU As Integer
    Private Plateau_Rate As Double

    'First Well Qi
    Private WellQi As Double
    Private WellQf As Double
    Private WellQa As Double
    Private WellDecl As Decimal
    Private WellQiYrs As Integer
    Private WellQiMonths As Integer

    'Decline
    Private Years_Decline As Double
    Private Months_Decline As Integer

    '*****************************************************************
    ' arrays start from element 1, add 2 elements to count Xmax field
    ' decline and plateau
    '*****************************************************************
    Private monthly_WellNo() As Integer
    Private monthly_WellNoSum() As Integer
    Private WellQinit() As Double
    Private TotalWells() As Integer
    Private InjWells() As Integer
    Private WorkWells() As Integer
    Private SumTotalWells() As Integer
    ''' <summary>
    ''' This is two-dimensional. ReDim Preserve can change only its last dimension, so growing the
    ''' first dimension means a plain ReDim, which discards the existing values.
    ''' </summary>
    Private monthly_WellProd(,) As Double 'MonthlyProd
    Private monthly_WellProdSum(,) As Double
    Private monthly_CumWellProd(,) As Double 'Cumulative Prod - PROD
    Private monthly_CumWellProdSum(,) As Double 'PROD1
    Private rpt_WellNo() As Integer 'WN()
    Private rpt_SumProdWells() As Integer 'NN()
    Private rpt_WellNo2() As Integer 'WN1
    Private rpt_SumProdWells2() As Integer 'NN1
    Private rpt_SumProdWells3() As Integer
    Private rpt_WellProdSum() As Double 'MT1()
    Private rpt_WellSumProd2() As Double 'MT2()
    ''' <summary>
    ''' A (12, 181) bound on this two-dimensional array gives 13 × 182 = 2366 elements, counting
    ''' index 0 in both dimensions.
    ''' </summary>
    Private rpt_WellProd(,) As Double 'A - (12, 181) Static
    Private rpt_CumWellProd(,) As Double 'PROD - (12, 181) Static
    Private rpt_CumWellProdSum() As Double 'PROD1()
    Private rpt_WellMonth() As Date
    Private WellMonthCount As Integer

    ''' <summary>
    ''' This is a separate two-dimensional pair from monthly_WellProd and monthly_CumWellProd. It
    ''' has its own storage and starts as Nothing until it is given bounds.
    ''' </summary>
    Private mWellProd(,) As Double
    Private mCumWellProd(,) As Double

    'Wells
    Private ScrollValDefWell As Integer
    Private ScrollValWellSched As Integer
    Private ScrollValNpN As Integer
    Private ScrollValFacCon As Integer
    Private NoWell As Integer
    Private NoSched As Integer

    'Define Fields/Wells

    'Well Scheduler

    'Gas Production                                                                               
    Private FracProd() As Double 'Fpro()
    Private FracGas() As Double 'fgas()
    Private rpt_CumGasProd() As Double 'cumGasPro()
    Private rpt_GasProd() As Double 'GasPro()
    Private rpt_DryCumGasProd() As Double 'cumDryGasPro()
    Private rpt_DryGasProd() As Double 'DryGasPro()
    Private monthly_CumGasProd() As Double 'Gascum()
    Private monthly_GasProd() As Double 'GasProd()
    Private monthly_DryCumGasProd() As Double 'DryGascum()
    Private monthly_DryGasProd() As Double 'DryGasProd()
    Private monthly_GORProd() As Double 'GORProd()

    'Gas Recycling
    Private PRecovery As Double
    Private SRecovery As Double
    Private Rsi As Double
    Private Rsf As Double
    Private CalcGasShrinkage As Boolean
    Private ShrinkageFactor As Double
    Private CondensateAPI As Double
    Private CondensateCGR As Double

    'Water gas flow
    Private Nw As Double
    Private No As Double
    ''' <summary>
    ''' krwep is a compile-time constant of 0.5. Unlike Nw and No, it cannot be changed at run time.
    ''' </summary>
    Private Const krwep As Double = 0.5
    Private RecFactor As Double
    Private Abandonfw As Double
    Private AbandonWGR As Double
    Private PredefinedfwType As String
    Private WGRActPoints As Integer
    Private AbandNpN As Double
    Private TopAbandNpN As Double
    Private BottomAbandNpN As Double
    ''' <summary>
    ''' These Integer fields start at 0 until assigned.
    ''' </summary>
    Private newEarlyValue As Integer
    Private newLateValue As Integer

    'Actual Production 
    Private monthly_CumWaterProd() As Double 'WatCum()
    Private monthly_WaterProd() As Double 'WatProd()
    Private FracOil() As Double 'FOil()
    Private fwcut() As Double 'fw()
    Private rpt_WaterProd() As Double 'WatPro()
    Private rpt_CumWaterProd() As Double 'cumWatPro()
    Private monthly_TotalLiqProd() As Double 'TotLiq()
    Private monthly_CumTotalLiqProd() As Double 'TotLiqCum()
    Private rpt_TotalLiqProd() As Double 'TotLiqPro()
    Private rpt_CumTotalLiqProd() As Double 'CumTotLiqPro()

    'Injection
    Private OilBo As Double
    Private WatBw As Double
    Private VoidageReplace As Double
    Private FieldFixedInjRate As Double
    Private WellWatInjRate As Double
    ''' <summary>
    ''' WInjMaxVR starts as False, so any branch that tests it takes the False path until code sets
    ''' it.
    ''' </summary>
    Private WInjMaxVR As Boolean
    Private NoNpPoints As Integer
    ''' <summary>
    ''' Each of these one-dimensional injection arrays is Nothing until it is given bounds. A loop
    ''' that uses an index must check the upper bound set by its ReDim.
    ''' </summary>
    Private monthly_GIRate() As Double 'GinjRate2 after reduce by VR
    Private rpt_WIRate() As Double 'ActResWat() of injection injected/water injected
    Private monthly_CumGI() As Double 'CumGinj1
    Private rpt_CumWI() As Double 'cumActResWat()
    Private rpt_GIRate() As Double 'GinjRate1
    Private monthly_WIRate() As Double 'winjrate1
    Private rpt_CumGI() As Double
    Private monthly_CumWI() As Double 'CumWinj1

    'Well injection                                                   
    Private rpt_WellWINo() As Double 'WinjNo1
    Private rpt_WellWINoSum() As Double 'WinjNo()
    ''' <summary>
    ''' These Double matrices follow the same ReDim Preserve rule as the production matrices: only
    ''' the last dimension can grow while keeping its data.
    ''' </summary>
    Private monthly_WellWI(,) As Double 'Winj1
    Private monthly_WellWISum(,) As Double 'Winj1()
    Private monthly_WellWINo() As Double 'WinjNo
    Private monthly_WellWINoSum() As Double 'WinjNo()
    Private monthly_WellGINo() As Double 'GinjNo
    Private monthly_WellGINoSum() As Double 'GinjNo()
    Private monthly_WellGI(,) As Double 'Ginj.dat
    Private monthly_WellGISum(,) As Double

    'Gas Lift
    Private monthly_GasLift() As Double 'FieldGaslift
    Private monthly_CumGasLift() As Double 'CumGaslift
    Private rpt_WellGINo() As Double 'GinjNo1
    Private rpt_WellGINoSum() As Double 'GinjNo()
    Private rpt_GasLift() As Double
    Private rpt_CumGasLift() As Double
    Private rpt_NpN() As Double 'RRg[]

    'Gas Injection                                                                                
    Private WellGasInjRate As Double
    Private FieldGasInjPercent As Double
    Private FieldGasInjRate As Double

    'Gas Sales                                                                                      
    Private GasFuelFlare As Double
    Private monthly_GasSales() As Double 'GasSales
    Private monthly_CumGasSales() As Double 'cumGasSales
    Private rpt_GasSales() As Double
    Private rpt_CumGasSales() As Double

    'Well Workover                                                                                  
    Private FieldGasLift As Double 'FieldGaslift
    Private WellGasLift As Double 'Gaslift
    ''' <summary>
    ''' These workover frequency fields are Integers and start at 0. Any arithmetic that divides by
    ''' one of them raises a DivideByZeroException until it is given a non-zero value.
    ''' </summary>
    Private PWellWOFrequency As Integer 'PwellWOFreq
    Private WIWellWOFrequency As Integer 'WIwellWOFreq
    Private GIWellWOFrequency As Integer 'GIwellWOFreq
    Private monthly_PWO() As Integer 'Pwo()
    Private monthly_WIWO() As Integer 'Wiwo()
    Private monthly_GIWO() As Integer 'GIWo()
    Private monthly_PWOSum() As Integer 'PWo()
    Private monthly_WIWOSum() As Integer 'WIWO()
    Private monthly_GIWOSum() As Integer 'GIWo()
    Private rpt_PWO() As Integer 'repPwo()
    Private rpt_WIWO() As Integer 'RepWiwo()
    Private rpt_GIWO() As Integer 'RepGiwo()
    Private rpt_PWOSum() As Integer 'Repo()
    Private rpt_WIWOSum() As Integer 'repwio()
    Private rpt_GIWOSum() As Integer 'repGio()

    'Facility Constraint                      
    Private NoFacPoints As Integer

    'Initiate/Terminate Facility
    Private WellsQiSched As Boolean
    Private WellsFacAband As Boolean
    ''' <summary>
    ''' A Date field starts as Date.MinValue, midnight on 1 January of year 1. A comparison against
    ''' a real date treats an unset value as earlier than any date.
    ''' </summary>
    Private WellsFacAbandDate As Date
    Private WellsFacAbandRate As Double
    ''' <summary>
    ''' FieldFacAband and FieldFacAbandDate start as False and Date.MinValue. The flag and the date
    ''' are separate fields, so setting one does not change the other.
    ''' </summary>
    Private FieldFacAband As Boolean
    Private FieldFacAbandDate As Date

    'C1FlexGrid
    Private OldArea As Integer
    Private OldUnits As Integer

    'File Info
    Private UserVisualStyle As String
    ''' <summary>
    ''' DecimalPlaces starts at 0. Code that formats numbers with it before assignment gets whole
    ''' numbers, for example Math.Round(2.567, 0) gives 3.
    ''' </summary>
    Private DecimalPlaces As Integer

    Private intNo As Integer
    Private intNw As Integer

    ''' <summary>
    ''' recentDocuments is Nothing until assigned. documentPath and documentName are independent
    ''' Strings that also start as Nothing.
    ''' </summary>
    Private recentDocuments As RecentDocumentList
    Private documentPath As String
    Private documentName As String

End Class
