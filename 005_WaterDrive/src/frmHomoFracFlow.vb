' Declares the designer half of a partial form that works as a single-layer fractional flow
' calculator, together with the form-level state that its calculations share. The form gathers
' inputs through DotNetBar text boxes, unit combo boxes, date pickers and a relative permeability
' choice between a Corey tab and a table tab. Its results appear in text boxes, C1FlexGrid tables
' and charts, and a menu bar and context menu cover file handling and export. Every number, array
' and report series is a private field, so any method of the class can read or write the same
' values between steps. The form also implements DocumentInterface through two public count
' events.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Excel
Imports C1.C1Excel
Imports System.Windows.Forms.DataVisualization.Charting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHomoFracFlow
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so a Handles clause anywhere in the partial class binds
    ''' to it. Assigning a new object to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    ''' <summary>
    ''' The form holds its own C1 PDF document object, next to the imported C1Excel namespaces used
    ''' for Excel output.
    ''' </summary>
    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' TabControl1 is the outer tab set. TabInput and the later panels nest further TabControl
    ''' instances inside it for the input, table and chart pages.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabInput As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents lblCoreyNo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCoreyNw As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' These text boxes pair by name with the CoreyNo and CoreyNw Double fields declared further
    ''' down.
    ''' </summary>
    Friend WithEvents txtCoreyNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCoreyNw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabRelPermCorey As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnImportCSV As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' This grid sits on the same tab panel as btnImportCSV, next to the TabRelPermTable tab item.
    ''' </summary>
    Friend WithEvents gridRelPerms As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabRelPermTable As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Both relative permeability selectors are CheckBoxX controls despite their rdo prefix.
    ''' Whatever exclusivity they have comes from their control settings, not from their declared
    ''' type.
    ''' </summary>
    Friend WithEvents rdoRelPerm2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoRelPerm1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lblUw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOilDens As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUo As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' These density unit combo boxes match the Integer OilDensUnits, WatDensUnits and OLD density
    ''' fields below.
    ''' </summary>
    Friend WithEvents cboWatDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboOilDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtBoi As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWatDens As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDip As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPorosity As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPorosity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPermeability As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPermeability As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' The end and start date pickers feed the StartDate and EndDate fields that bound the
    ''' calculated schedule.
    ''' </summary>
    Friend WithEvents dtSEndDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    ''' <summary>
    ''' cboReport sits beside lblFrequency and matches the Integer ReportFrequency field.
    ''' </summary>
    Friend WithEvents cboReport As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblEndDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblkro As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkro As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblkrw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSor As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkrw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSwc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSor As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSwc As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Four result grids split the output into a diffuse pair (Welge and profile) and a segregated
    ''' pair (results and profile). The D and S suffixed arrays further down follow the same split.
    ''' </summary>
    Friend WithEvents gridDiffuseWelge As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridSegregatedResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridSegregatedProfile As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridDiffuseProfile As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpResults As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Result text boxes come in plain and S-suffixed pairs, such as txtNpdbt and txtNpdbtS,
    ''' following the same diffuse and segregated split as the grids.
    ''' </summary>
    Friend WithEvents txtNpdbtS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDisplacement As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGravity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCritRate As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTimebt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNpdbt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFwbt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSwbt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMobilitySF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMobility As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSTOOIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSegregatedResults As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDiffuseResults As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNpdbtS As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDisplacement As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGravity As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTimebt As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNpdbt As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFwbt As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSwbt As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMobility As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMobilitySF As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The status bar comes from the C1 Ribbon library, unlike most other controls, which come from
    ''' DotNetBar.
    ''' </summary>
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents StatusBarPanel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents StatusBarPanel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' cboAppUnits holds exactly the two items declared next, ComboItem1 and ComboItem2, and
    ''' matches the AppUnits String field.
    ''' </summary>
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each chart has its own toolbar with marker size, copy and save buttons, so chart actions act
    ''' on one chart at a time.
    ''' </summary>
    Friend WithEvents barChartWelge As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents barChartTime As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSizeRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChartRates As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChartRates As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' One context menu bar carries four copy commands, two for result tables and two for profile
    ''' tables.
    ''' </summary>
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyDiffResultsTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopySegResultsTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyDiffuseTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopySegregatedTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chartProductionProfile As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartDiffuseWelge As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chartRelPerm As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The two axis combo items, the linear and log buttons, and the YAxisType String field
    ''' together hold the chart axis settings.
    ''' </summary>
    Friend WithEvents cboY1Axis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboY2Axis As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents txtNpd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNpd As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNpS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNpbtS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNpbt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNpdS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNpdS As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnY1Axis As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLinear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnYAxisLog As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These buttons pick between the diffuse and segregated series, matching the D and S data
    ''' sets.
    ''' </summary>
    Friend WithEvents btnDiffuse As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSegregated As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' This field is declared without WithEvents and without New, so it stays Nothing until code
    ''' assigns a StatusBarChild to it.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

#Region " Variable declarations "

    ''' <summary>
    ''' This constant is fixed at compile time and shared by every instance of the form.
    ''' </summary>
    Private Const APP_NAME As String = "Single Layer Fractional Flow Model"

    ''' <summary>
    ''' A Boolean starts as False, so a new form counts as unchanged until code sets the flag.
    ''' </summary>
    Private m_DataDirty As Boolean          ' Dirty form flag
    ''' <summary>
    ''' Both file name fields are Strings that start as Nothing. Code that reads them must handle
    ''' that case before a file has been opened or saved.
    ''' </summary>
    Private m_FileName As String
    Private HomoFileName As String

    Private CoreyNo As Double
    Private CoreyNw As Double

    ''' <summary>
    ''' AppUnits is a String. The unit choice is therefore compared by text, while the density unit
    ''' fields below are Integer codes.
    ''' </summary>
    Private AppUnits As String
    ''' <summary>
    ''' These Integers keep a density unit code separately from the current OilDensUnits and
    ''' WatDensUnits fields. This allows one unit setting to be compared with another.
    ''' </summary>
    Private OLDOilDensity As Integer
    Private OLDWatDensity As Integer
    Private OilDensUnits As Integer 'This variable works for oil without gas dissolved in solution
    Private WatDensUnits As Integer
    ''' <summary>
    ''' Every Double input below starts at 0. Under floating point rules, dividing by an unset value
    ''' gives Infinity or NaN rather than raising an error, so values must be assigned before they
    ''' are used as divisors.
    ''' </summary>
    Private kroep As Double
    Private krwep As Double
    Private ResWidth As Double
    Private ResLength As Double
    Private Dip As Double
    Private Swc As Double
    Private Sor As Double
    Private Boi As Double
    Private Bo As Double
    Private Bw As Double
    Private Muo As Double
    Private Muw As Double
    Private Qwi As Double
    Private STOOIP As Double
    Private OilDensity As Double
    Private WaterDensity As Double
    ''' <summary>
    ''' Mobility and SFMobility are separate Doubles, so the plain value and the stabilized front
    ''' value can both be shown at once. They appear in txtMobility and txtMobilitySF.
    ''' </summary>
    Private Mobility As Double  'Kw/miuw
    Private SFMobility As Double    'Mobility of stabilized front
    ''' <summary>
    ''' Qcrit and GravNo match the txtCritRate and txtGravity result boxes.
    ''' </summary>
    Private Qcrit As Double
    Private GravNo As Double
    Private Porosity As Double
    Private Permeability As Double

    ''' <summary>
    ''' Arrays declared with empty bounds are Nothing until code gives them a size. Reading any
    ''' element first raises a NullReferenceException.
    ''' </summary>
    Private Swbar() As Double    'array for calculating welge's results
    Private DeltaSw() As Double  'array for calculating welge's results
    Private Deltafw() As Double  'array for calculating welge's results
    Private Wid() As Double      'array for calculating welge's results
    Private AvgSw() As Double    'array for calculating welge's results
    Private Avgfw() As Double    'array for calculating welge's results
    Private Npd() As Double      'array for calculating welge's results
    Private NpDays() As Double   'array for calculating welge's results
    ''' <summary>
    ''' ye and the PV arrays use the same unbounded declaration. Their lengths stay in step only if
    ''' they are sized together with the others.
    ''' </summary>
    Private ye() As Double       'array for calculating welge's results
    Private WidPV() As Double    'array for calculating welge's results
    Private NpdPV() As Double    'array for calculating welge's results
    ''' <summary>
    ''' Stability is a String, so the result is kept as text rather than as a flag.
    ''' </summary>
    Private Stability As String
    ''' <summary>
    ''' These scalars hold single values picked out of the arrays above, such as the minimum, the
    ''' breakthrough and the maximum figures.
    ''' </summary>
    Private Swbarmin As Double
    Private Widbt As Double
    Private Swbt As Double
    Private fwbt As Double
    Private btPoint As Double
    ''' <summary>
    ''' Tbreak and Tbreakdays are both Doubles, so the time in days keeps its fractional part
    ''' instead of being rounded to whole days.
    ''' </summary>
    Private Tbreak As Double
    Private Tbreakdays As Double
    ''' <summary>
    ''' The year counts come in D and S versions, one per displacement series, and match the NpdateD
    ''' and NpdateS arrays.
    ''' </summary>
    Private NoYearsD As Double
    Private NoYearsS As Double
    Private Widmax As Double
    Private Beta As Double
    Private NpdateD() As Double
    Private NpdateS() As Double

    ''' <summary>
    ''' ScrollVal and NoPoints are Integers. Any point count derived from them is a whole number,
    ''' and they default to 0 until set.
    ''' </summary>
    Private ScrollVal As Integer
    Private NoPoints As Integer

    Private StartDate As Date
    Private EndDate As Date
    ''' <summary>
    ''' CalcDates, CalcDays and CalcCumDays are parallel arrays indexed by calculation period.
    ''' NumCalcPeriods is the Integer period count, and the day counts are whole numbers.
    ''' </summary>
    Private CalcDates() As Date
    Private CalcDays() As Integer
    Private CalcCumDays() As Integer
    Private ReportFrequency As Integer
    Private NumCalcPeriods As Integer
    ''' <summary>
    ''' The rate and cumulative arrays, together with cWOR, cEr and cfw, hold one value per
    ''' calculation period in the same order as CalcDates.
    ''' </summary>
    Private OilRate() As Double
    Private OilCum() As Double
    Private WaterRate() As Double
    Private WaterCum() As Double
    Private WIRate() As Double
    Private WICum() As Double
    Private cWOR() As Double
    Private cEr() As Double
    Private cfw() As Double

    ''' <summary>
    ''' Report point counts are separate for the D and S series, so the two sets of report arrays
    ''' can have different lengths.
    ''' </summary>
    Private ReportPointsD As Integer
    Private ReportPointsS As Integer
    ''' <summary>
    ''' ReportDates and ReportDays carry no D or S suffix. One reporting timeline is shared, while
    ''' the values below are kept per series.
    ''' </summary>
    Private ReportDates() As Date
    Private ReportDays() As Double
    Private ReportOilCumD() As Double
    Private ReportWaterCumD() As Double
    Private ReportWICumD() As Double
    Private ReportOilRateD() As Double
    Private ReportWaterRateD() As Double
    Private ReportWIRateD() As Double
    Private ReportWORD() As Double
    Private ReportfwD() As Double
    ''' <summary>
    ''' The S report arrays mirror the D arrays one for one. A change to one series' layout needs
    ''' the same change in the other.
    ''' </summary>
    Private ReportOilCumS() As Double
    Private ReportWaterCumS() As Double
    Private ReportWICumS() As Double
    Private ReportOilRateS() As Double
    Private ReportWaterRateS() As Double
    Private ReportWIRateS() As Double
    Private ReportWORS() As Double
    Private ReportfwS() As Double
    Private YAxisType As String

#End Region

    ' Declare new event types as appropriate

#Region " Event Declarations "

    ''' <summary>
    ''' Implements binds these events to the DocumentInterface members, so callers that hold the
    ''' form only through the interface can still subscribe. Handlers must match the interface's
    ''' delegate types.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

#End Region

End Class
