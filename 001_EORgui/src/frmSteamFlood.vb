' Holds the state of a Windows Forms document window: WithEvents references to its DotNetBar menu,
' tab, text, combo and button controls, its C1FlexGrid grids and its chart, plus the open file
' name, a dirty flag and a recently-used file list. Below the controls sit scalar model inputs and
' option flags, then unsized Double and DateTime arrays for the calculated and reported series.
' Every field starts at its type default (Nothing, 0, False or DateTime.MinValue), so each array
' must be sized or assigned before any element or Length is read. The class meets
' DocumentInterface through two privately declared events. Importing System.Math lets the class
' call Math members such as Sqrt without qualification.
Imports System.Runtime.InteropServices
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSteamFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer

    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' The save and open dialogs are WithEvents fields, so methods in this class can bind their
    ''' events with Handles clauses rather than AddHandler.
    ''' </summary>
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The menu bar and its ButtonItems are separate WithEvents fields, which lets each item's
    ''' Click be handled by its own method.
    ''' </summary>
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' PanelEx and TabControl are DotNetBar container types; the TabControlPanel and TabItem fields
    ''' declared after them pair up as the pages of these tab controls.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Optional and required reservoir inputs sit in two GroupPanel fields, each with its own
    ''' labels and TextBoxX entry fields.
    ''' </summary>
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblTGROSS As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPFORM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTGROSS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFTAVG As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClearOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtFTAVG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRHORK As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRHORK As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblHCAPR As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTFORM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtHCAPR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblALPHA As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPIINI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtALPHA As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPIINI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblPERM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDepth As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPOROS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTNET As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPERM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTNET As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPOROS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEHTI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblEHTI As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The area value has both a TextBoxX and a ComboBoxEx field; OldArea and AreaUnits further
    ''' down are Integers that can hold a combo selection index.
    ''' </summary>
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtDIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDepth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDIP As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnClearAll6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Despite its lst prefix, this field is a ComboBoxEx and not a list box, so it exposes
    ''' SelectedIndex and SelectedItem as combo boxes do.
    ''' </summary>
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The start date is entered through a DateTimeInput editor, not a text box, so its value comes
    ''' back typed rather than as text to parse.
    ''' </summary>
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnReset6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblHTPR As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblXQUAL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtHTPR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtXQUAL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtE11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPGENS As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblE11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPGENS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTIMAX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblWI As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTIMAX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtECO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTIMINC As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblECO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTIMINC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOVERI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNTS As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOVERI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNTS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents lblUTOL As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNWELL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUTOL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAKCEM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEPSCI As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAKCEM As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The NWELL, IUTYP, NSURF and ITYPE inputs are ComboBoxEx fields, while most other model
    ''' inputs on these tabs are TextBoxX fields.
    ''' </summary>
    Friend WithEvents cboNWELL As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtAKE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEPSCI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAKE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAKHA As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEPSTO As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAKHA As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEPSTO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAKINS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnClearAll3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblAKINS As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnReset3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtXCOEF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblGGRAD As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblXCOEF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGGRAD As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTEANN As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRH As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTEANN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRCO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCAN As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRCO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCAN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRCI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUMUAN As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRCI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUMUAN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRINS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRHOAN As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRINS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRHOAN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRTO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEPSR As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRTO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEPSR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtRTI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRTI As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnReset4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblIUTYP As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The wellbore data is entered or shown through a C1FlexGrid, whose cells are addressed by row
    ''' and column index.
    ''' </summary>
    Friend WithEvents gridWellbore As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboIUTYP As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabWellbore As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnClearAll5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblITYPE As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnReset5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblNSURF As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDELPC As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboNSURF As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtDELPC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cboITYPE As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem15 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel19 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The profile, economic result and economic summary views are also C1FlexGrid fields.
    ''' </summary>
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem14 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem16 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel14 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel15 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel17 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicSummary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem13 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel16 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The economic cutoff is a CheckBoxX, so its state is a Boolean Checked value rather than
    ''' text.
    ''' </summary>
    Friend WithEvents chkEconCutoff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' This chart uses the System.Windows.Forms.DataVisualization.Charting Chart type; cboEcoChart
    ''' is declared beside it as a ComboBoxEx.
    ''' </summary>
    Friend WithEvents chartEconomics As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboEcoChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabEconomicResults As DevComponents.DotNetBar.TabItem

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause in this class can bind to events of this
    ''' field.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild

    ''' <summary>
    ''' Private constant string, fixed at build time and not changeable at run time.
    ''' </summary>
    Private Const APP_NAME As String = "Steam Flood Predictive Model"
    ''' <summary>
    ''' A class-level Dim is Private; this flag starts as False for every new instance.
    ''' </summary>
    Dim m_DataDirty As Boolean
    ''' <summary>
    ''' Starts as Nothing, so code that needs a path must check or set it first.
    ''' </summary>
    Dim m_FileName As String
    ''' <summary>
    ''' WithEvents lets methods in this class handle events raised by the recently-used list through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents m_MruList As MruList

    '**********************************************************
    '************Declarations**********************************
    Dim AppUnits As String
    ''' <summary>
    ''' OldArea, OldUnits and AreaUnits are Integers that start at 0, which is also the first index
    ''' of a combo box list.
    ''' </summary>
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    Dim SteamFileName As String
    ''' <summary>
    ''' VB identifiers ignore case, so AREA is the same name as any reference spelled Area in this
    ''' class, and it cannot be confused with txtArea or cboArea.
    ''' </summary>
    Dim AREA As Double
    Dim TITLE As String
    ''' <summary>
    ''' These Integer flags and counts all start at 0 until assigned.
    ''' </summary>
    Dim IDHT As Integer
    Dim IWRIS As Integer
    Dim IWRIT As Integer
    Dim ISTAB As Integer
    Dim IHTX As Integer
    Dim IRES As Integer
    Dim IPAT As Integer
    Dim IECON As Integer
    Dim NVT As Integer
    Dim NST As Integer
    ''' <summary>
    ''' NWELL, IUTYP, NSURF, ITYPE and IPSUR are Double, unlike the Integer flags above, so using
    ''' one as a count, index or Select Case value requires a conversion.
    ''' </summary>
    Dim NWELL As Double
    Dim IUTYP As Double
    Dim NSURF As Double
    Dim ITYPE As Double
    Dim IPSUR As Double
    ''' <summary>
    ''' A String array with no bounds, Nothing until it is assigned, for example from a String.Split
    ''' result.
    ''' </summary>
    Dim ImportRows() As String
    ''' <summary>
    ''' These series are declared with no size and stay Nothing until ReDim or an assignment creates
    ''' them; indexing or reading Length before that throws NullReferenceException.
    ''' </summary>
    Dim cTimeYRS As Double()
    Dim cOilRate As Double()
    Dim cGasRate As Double()
    Dim cWaterRate As Double()
    Dim cSteamRate As Double()
    Dim cCumOil As Double()
    Dim cCumGas As Double()
    Dim cCumWater As Double()
    Dim cCumSteam As Double()
    ''' <summary>
    ''' NoCalcPoints is an Integer that starts at 0; NoCalcPoints, NumCalcPeriods and ReportPoints
    ''' are separate fields, and nothing here ties any of them to the length of an array.
    ''' </summary>
    Dim NoCalcPoints As Integer
    ''' <summary>
    ''' DateTime is a value type, so these three fields start at DateTime.MinValue rather than
    ''' Nothing, and a comparison against them works even before any date has been set.
    ''' </summary>
    Dim StartDate As DateTime
    Dim EndDate As DateTime
    Dim WorkingDate As DateTime
    ''' <summary>
    ''' CalcDates and CalcDays are unsized arrays of DateTime and Double.
    ''' </summary>
    Dim CalcDates As DateTime()
    Dim CalcDays As Double()
    ''' <summary>
    ''' CalcFrequency is an Integer and defaults to 0, the first index of a combo box list such as
    ''' lstFrequency.
    ''' </summary>
    Dim CalcFrequency As Integer
    Dim NumCalcPeriods As Integer
    Dim ReportPoints As Integer
    ''' <summary>
    ''' The form ReportDates() As DateTime declares the same kind of one-dimensional array as
    ''' CalcDates As DateTime(); only the syntax differs.
    ''' </summary>
    Dim ReportDates() As DateTime
    Dim ReportDays() As Double
    Dim ReportOilCum() As Double
    Dim ReportGasCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportSteamCum() As Double
    ''' <summary>
    ''' ReportWOR and Reportfw are Double arrays declared in the same unsized form as the other
    ''' report series.
    ''' </summary>
    Dim ReportWOR() As Double
    Dim Reportfw() As Double
    Dim ReportOilRate() As Double
    Dim ReportGasRate() As Double
    Dim ReportWaterRate() As Double
    Dim ReportSteamRate() As Double
    ''' <summary>
    ''' The report series from ReportDates down to ReportPolyRate are all Nothing until sized.
    ''' </summary>
    Dim ReportPolyRate() As Double
    ''' <summary>
    ''' The event's delegate type comes from DocumentInterface. Declaring it Private still lets any
    ''' caller holding the form as a DocumentInterface add handlers, but only code in this class can
    ''' raise it with RaiseEvent.
    ''' </summary>
    Private Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    ''' <summary>
    ''' This event pairs with DocumentCountDecrease, uses DocumentInterface's own delegate type, and
    ''' follows the same access rules.
    ''' </summary>
    Private Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

End Class
