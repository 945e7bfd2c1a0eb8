' Declares the controls and working state of a Windows Forms window that also implements
' DocumentInterface, so it must expose that interface's two document-count events. The controls
' are DotNetBar bars, tabs, buttons, text boxes and date inputs, C1FlexGrid grids and Microsoft
' Chart charts, each held in a Friend WithEvents field so handlers can attach through Handles
' clauses. The other fields are scalars and arrays shared by the class's methods. They cover
' reservoir and fluid inputs, per-layer results in two-dimensional cl_ arrays, calculation-period
' and report-period series, breakthrough values and curve-fit coefficients. Every array is
' declared without bounds, so it is Nothing until code allocates it, and every scalar starts at
' its type's default.
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms.DataVisualization.Charting
Imports C1.C1Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmCGMPreds
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' Standard container field for non-visual components; it stays Nothing until something assigns
    ''' it, so any code using it must allow for that.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The CRates and CWOR button groups repeat the same three actions (marker size, copy, save)
    ''' for two different charts; a change to one group usually needs the same change in the other.
    ''' </summary>
    Friend WithEvents btnMarkerSizeCRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartCRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartCRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents barChartCWOR As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeCWOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartCWOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartCWOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtLayerSTOOIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl8 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel20 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabRelPermCorey As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel21 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridRelPerms As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabRelPermTable As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' These two are declared as CheckBoxX controls despite their prefix, so they behave as check
    ''' boxes unless their properties are set to make them exclusive.
    ''' </summary>
    Friend WithEvents rdoRelPerm2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoRelPerm1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpBaseLayer As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblkro As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtkrw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblkrw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkro As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupBox1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents dtSEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblSStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSEndDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboReport As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblReport As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' NumericUpDown.Value is Decimal, so storing it in the Integer NoLayers field needs a
    ''' conversion, and fractional values are rounded.
    ''' </summary>
    Friend WithEvents udNumLayers As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblNumLayers As DevComponents.DotNetBar.LabelX
    Friend WithEvents gridLayerInput As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnWORAxis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLinear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLog As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWORAxisC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLinearC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLogC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyStartTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyFillupTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyPostBreakTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyBaseCombinedTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyCombinedTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chartBaseWORRecovery As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartRelPerm As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartWORRecovery As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtWif As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEafu As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEafu As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtQwi_fu As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' A ComboBoxItem is a bar item rather than a Control, so it sits inside a DotNetBar bar and is
    ''' not in any Controls collection.
    ''' </summary>
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents txtWiBreakthrough As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to its events; any handler must
    ''' be attached with AddHandler.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    ''' <summary>
    ''' Starts False on a new instance; nothing here sets it.
    ''' </summary>
    Dim m_DataDirty As Boolean
    ''' <summary>
    ''' Nothing until assigned, so a check on it should use String.IsNullOrEmpty rather than compare
    ''' with an empty string.
    ''' </summary>
    Dim m_FileName As String

    'Screening module-related variables
    Dim CoreyNo As Double
    Dim CoreyNw As Double
    ''' <summary>
    ''' These two are Integer while the other fluid values are Double, so an implicit Double
    ''' assignment rounds to the nearest even integer (2.5 becomes 2).
    ''' </summary>
    Dim OLDOilDensity As Integer
    Dim OLDWatDensity As Integer
    Dim CGMFileName As String
    Dim AppUnits As String

    Dim Mobility As Double
    Dim kroep As Double
    Dim krwep As Double
    Dim Muo As Double
    Dim Muw As Double
    Dim Bo As Double
    Dim Bw As Double

    Dim ResThickness As Double
    Dim Porosity As Double
    Dim Permeability As Double
    Dim PoreVolume As Double

    Dim Swc As Double
    Dim Sgi As Double
    Dim Sor As Double

    Dim PatternArea As Double
    Dim AreaAcres As Double
    Dim STOOIP As Double
    Dim LayerSTOOIP As Double
    Dim NpFillup As Double
    Dim Qi As Double
    ''' <summary>
    ''' Held as an Integer code, not a string, so any comparison must use the same numeric values
    ''' wherever it is set.
    ''' </summary>
    Dim AreaUnits As Integer
    Dim PressDP As Double
    Dim DistInjInj As Double
    Dim DistProdInj As Double
    Dim rwell As Double

    Dim Wii As Double
    Dim Wif As Double
    Dim WiBT As Double
    Dim TimeInterference As Double
    Dim TimeFillup As Double
    Dim TimeBreakthrough As Double
    Dim Qwi_inter As Double
    Dim Qwi_fillup As Double
    Dim Qwi_Breakthrough As Double

    Dim Qo_Breakthrough As Double
    Dim Np_Breakthrough As Double
    Dim Wi_Breakthrough As Double

    ''' <summary>
    ''' The _star arrays and the cl_ arrays below share a shape per quantity, so both sets must be
    ''' sized together before one index reaches into both.
    ''' </summary>
    Dim cl_sumDt_star(,) As Double
    Dim cl_iw_star(,) As Double
    Dim cl_Qo_star(,) As Double
    Dim cl_Qw_star(,) As Double
    Dim cl_Np_star(,) As Double
    Dim cl_Wp_star(,) As Double
    Dim cl_Winj_star(,) As Double

    ''' <summary>
    ''' This is the only one-dimensional array in this group, so one time axis is shared by every
    ''' column of the two-dimensional arrays that follow.
    ''' </summary>
    Dim cl_sumDt() As Double        'Actual time, not tDs
    Dim cl_iw(,) As Double          'Average WORs
    Dim cl_Qo(,) As Double          'Cumulative oil production
    Dim cl_Qw(,) As Double          'Cumulative water production
    Dim cl_Np(,) As Double          'Oil Recovery Factor 
    Dim cl_Wp(,) As Double          'Volume of water production
    Dim cl_Winj(,) As Double        'Volume of water injected
    Dim cl_Er(,) As Double          'Areal Sweep Efficiency

    Dim cl_WOR(,) As Double         'Pseudo-WOR
    Dim cl_Dt() As Double           'nondimensional time
    Dim cl_iwavg() As Double        'weighted average WOR
    Dim cl_Qoavg() As Double        'weighted average Qo
    Dim cl_Qwavg() As Double        'weighted average Qw

    'making curve fit extremely accurate by interpolating point data
    Dim fw() As Double
    Dim dfwdSw() As Double
    ''' <summary>
    ''' In a VB Dim list each name carries its own As clause, so all five arrays here are Double
    ''' arrays, each unallocated.
    ''' </summary>
    Dim dSwdfw() As Double, krokrw() As Double, DeltaSw() As Double, Deltafw() As Double, AvgSw() As Double
    ''' <summary>
    ''' Expected to match the length of the interpolation arrays above; a larger value would index
    ''' past their ends.
    ''' </summary>
    Dim NoPoints As Integer

    'Multiple layer information
    Dim NoLayers As Integer
    ''' <summary>
    ''' A separate current-layer number kept apart from NoLayers, so code that loops over layers may
    ''' read a stale value unless it sets this first.
    ''' </summary>
    Dim lNumber As Integer

    'Basic calculation dates and report dates for plotting
    Dim StartDate As Date
    Dim EndDate As Date
    Dim CalcDates() As Date
    ''' <summary>
    ''' CalcDays and CalcCumDays are Integer while ReportDays is Double, so day counts for
    ''' calculation periods are whole days and report days may be fractional.
    ''' </summary>
    Dim CalcDays() As Integer
    Dim CalcCumDays() As Integer
    Dim ReportFrequency As Integer
    Dim NumCalcPeriods As Integer

    Dim OilRate() As Double
    Dim OilCum() As Double
    Dim WaterRate() As Double
    Dim WaterCum() As Double
    Dim WIRate() As Double
    Dim WICum() As Double
    ''' <summary>
    ''' cWOR, cEv and cfw are indexed alongside the rate and cumulative arrays above, so all eight
    ''' need the same length.
    ''' </summary>
    Dim cWOR() As Double        ' instantaneous cummulative WOR
    Dim cEv() As Double         ' instantaneous cumulative vertical excess ratios 
    Dim cfw() As Double         ' frontal advance times

    ''' <summary>
    ''' The Report arrays hold one entry per report point, so ReportPoints must agree with their
    ''' allocated lengths.
    ''' </summary>
    Dim ReportPoints As Integer
    Dim ReportDates() As Date
    Dim ReportDays() As Double
    Dim ReportOilCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportWICum() As Double
    Dim ReportOilRate() As Double
    Dim ReportWaterRate() As Double
    Dim ReportWIRate() As Double
    Dim ReportWOR() As Double
    Dim Reportfw() As Double

    'Screening Plotting Variables
    Dim Evbt As Double    ' Breakthrough Ev
    Dim Eabt As Double    ' Breakthrough Ea
    Dim Npbt As Double    ' Breakthrough Np (Oil Recovery)
    Dim Swbt As Double    ' Breakthrough Sw
    Dim fwbt As Double    ' Breakthrough Fw
    Dim krwbt As Double   ' Breakthrough Krw
    Dim Widbt As Double   ' Breakthrough Dimensionless cumulative water injection
    Dim btPoint As Double ' Point where Wid = 1

    Dim Swbarmin As Double
    Dim BTMobility As Double    ' Breakthrough mobility ratio

    'Predictions Module-related Pareameters
    Dim Swbar() As Double           ' Averaged water saturation
    ''' <summary>
    ''' Declared Private, which in a class gives the same access as the Dim fields around it.
    ''' </summary>
    Private Method As Integer
    Dim NTerms As Integer    ' Number of terms (free parameters)
    Dim NLTerms As Integer   ' Number of linear terms
    ''' <summary>
    ''' NPts counts the pairs held in DataX and DataY, so both arrays need at least NPts entries.
    ''' </summary>
    Dim NPts As Integer      ' Number of experimental data points
    Dim DataX() As Double    ' x values of data (Increasing Cumulative Water Injection)
    Dim DataY() As Double
    ''' <summary>
    ''' Two copies of the Y scaler are kept, letting one hold a trial value while the other keeps
    ''' the last accepted one.
    ''' </summary>
    Dim YAutoScaler As Double
    Dim tmpYAutoScaler As Double
    ''' <summary>
    ''' Starts False on each new instance and is never reset here, so once set it stays set until
    ''' code clears it.
    ''' </summary>
    Dim GoneWrong As Boolean
    ''' <summary>
    ''' Both strings are Nothing until assigned, so a Select Case or comparison on them matches no
    ''' literal case before then.
    ''' </summary>
    Dim BestfitMethod As String
    Dim YAxisType As String

    ''' <summary>
    ''' Seven coefficient fields, A through G, all starting at zero, so a curve evaluated before
    ''' fitting gives zero for every term.
    ''' </summary>
    Dim ACoeff As Double
    Dim BCoeff As Double
    Dim CCoeff As Double
    Dim DCoeff As Double
    Dim ECoeff As Double
    Dim FCoeff As Double
    Dim GCoeff As Double

    ''' <summary>
    ''' Defaults to zero, which is also the first item's index, so it cannot tell "never set" apart
    ''' from "first item".
    ''' </summary>
    Dim OldcboArea As Integer

    ''' <summary>
    ''' These events satisfy the two DocumentInterface members; holders of the interface can
    ''' subscribe, but nothing in this class raises them.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease

End Class
