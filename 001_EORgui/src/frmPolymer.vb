' Declares the controls, child-window events and working state of a Windows Forms document window
' whose title constant reads "Polymer Predictive Model". Input controls sit on tab pages: text
' boxes paired with labels, combo boxes, a date picker and FlexGrid tables. Matching scalar fields
' hold the same inputs as numbers and integer choices. Several families of Double and Date arrays
' hold calculated profiles, a second set prefixed "c", and report series. All fields are instance
' members shared by every method of the partial class, and each array stays Nothing until some
' method sizes it with ReDim.
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPolymer
    Inherits Global.System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ErrorProvider shows an icon with a message beside whichever control it is pointed at.
    ''' Because this field and the other controls are declared WithEvents, a method in any part of
    ''' this partial class can wire to their events with a Handles clause. Friend makes them
    ''' reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' The ButtonItem commands that follow are DotNetBar items rather than Windows Forms controls.
    ''' They raise Click like buttons but do not appear in a form's Controls collection. btnClose,
    ''' by contrast, is a ButtonX, which is a real control.
    ''' </summary>
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPanelReservoirData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearOptional As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' This starts a run of TextBoxX and LabelX pairs that share a suffix, such as txtBO with
    ''' lblBO. Many suffixes match a Double field declared below, such as BO. The text box and the
    ''' field are separate storage. Text typed into the box is a String and reaches the Double only
    ''' through an explicit conversion and assignment, and the reverse direction also needs code.
    ''' </summary>
    Friend WithEvents txtVISW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGOR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblGOR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSSG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSSG As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTEMP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTEMP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPFORM As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The inputs are split across two GroupPanels, grpReqResData and grpOptResData. btnOptional
    ''' and btnClearOptional sit beside the second group in the declarations.
    ''' </summary>
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtQRES As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblQRES As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSORW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSORW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSWC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSWC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKRWE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKRWE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKROE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKROE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The area entry uses a text box paired with a combo box, rather than a label alone. The
    ''' fields AREA, AreaUnits, OldArea and OldUnits are the numeric and integer state that sits
    ''' alongside it.
    ''' </summary>
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDEPTH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDEPTH As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabReservoirData As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The RichTextBox can hold formatted text, and its Text property gives the plain string behind
    ''' it.
    ''' </summary>
    Friend WithEvents txtboxResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' ChartPrediction uses the .NET DataVisualization Chart. The cboPredictionChart combo box is
    ''' declared with it, alongside lblSelectChart.
    ''' </summary>
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabEconomicResults As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' C1FlexGrid cells are addressed by row and column, and fixed header rows count toward the row
    ''' index. A loop that fills the grid from a zero-based array must offset by the number of fixed
    ''' rows.
    ''' </summary>
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPanelControls As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The layer grid is declared with two combo boxes, cboLayers and cboLayerCalc. The Integer
    ''' fields LYROPT and NLAYER hold whole-number choices of the same kind.
    ''' </summary>
    Friend WithEvents gridLayers As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboLayers As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboLayerCalc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblLayers As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblLayerCalc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDP As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnResetDefaults As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtXNPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNPL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKPL As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVIMAX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVIMAX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVPMB As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVPMB As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRRF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRRF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDSPAF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDSPAF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCONCP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCONCP As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' lstFrequency is a ComboBoxEx despite its prefix, so it has SelectedIndex and SelectedItem
    ''' rather than list-box multi-selection. CalcFrequency is the matching Integer field.
    ''' </summary>
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The DateTimeInput's Value is a DateTime, and the StartDate field can receive it directly
    ''' without text parsing.
    ''' </summary>
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControls As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Combo boxes cboILIT, cboIAROPT, cboIOUT, cboIOPT and cboIECON share their suffix with
    ''' Integer fields. SelectedIndex is -1 while nothing is chosen, so an index copied straight
    ''' into one of those fields can be -1 rather than 0.
    ''' </summary>
    Friend WithEvents cboILIT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblLithology As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIAROPT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblAREALCalc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cboIOUT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblRecoveryCalc As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblResults As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIOPT As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' Highlighter is a DotNetBar validation component that can colour a control's border. It works
    ''' separately from ErrorProvider1, so showing a problem in both needs a call to each.
    ''' </summary>
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents cboIECON As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblEconomics As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabPanelEconomics As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicSetup As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The price and cost boxes come in triples ending L, M and H, such as txtPOL, txtPOM and
    ''' txtPOH. These match the Unit Cost Data fields POL, POM and POH. The triples are interleaved
    ''' in this list, so go by the name, not the position, when pairing a box with its field.
    ''' </summary>
    Friend WithEvents grpRangePriceCosts As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCIPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPOM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCIPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCIPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCIPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCTPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPOH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCTPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCTPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPGM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCTPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPGL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPGM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPGH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTRPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPIM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTRPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFOCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOPCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFOCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCM As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' txtCWAT through txtCCHM share their suffixes with Double fields in the Economics Sub-Model
    ''' Data region, such as CWAT, CWCAP, COSTRT and CCHM. Their labels are numbered LabelX controls
    ''' rather than name-matched ones.
    ''' </summary>
    Friend WithEvents txtCWAT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCWCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCOSTRT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWTCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWOCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCSCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCCHM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpPatterns As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' tblPatternPerYear is a C1FlexGrid inside grpPatterns. The five PATI_String fields are the
    ''' String state declared for the same pattern data.
    ''' </summary>
    Friend WithEvents tblPatternPerYear As C1.Win.C1FlexGrid.C1FlexGrid
    ''' <summary>
    ''' cboIPLIF and cboIDISC are combo boxes whose suffixes match the Integer fields IPLIF and
    ''' IDISC.
    ''' </summary>
    Friend WithEvents cboIPLIF As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIPLIF As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIDISC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIDISC As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtWCAP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUNCO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The txtESC boxes match the ESC Double fields one for one, for example txtESCPO with ESCPO
    ''' and txtESCWO with ESCWO.
    ''' </summary>
    Friend WithEvents txtESCWO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCTR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCFO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' txtDTIM and the txtX boxes, such as txtXDR, txtXINF and txtXROY, match Double fields of the
    ''' same suffix in the Economics Sub-Model Data region.
    ''' </summary>
    Friend WithEvents txtDTIM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXSTX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXFIT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXSEV As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXROY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXINF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXDR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Economic output uses two separate FlexGrids, gridEconomicResults and gridEconomicSummary,
    ''' each on its own tab panel of TabControl5.
    ''' </summary>
    Friend WithEvents gridEconomicResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicSummary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' CheckBoxX exposes a Boolean Checked property. chkEconCutoff is declared with LabelX5,
    ''' chartEconomics and cboEcoChart on TabControlPanel12.
    ''' </summary>
    Friend WithEvents chkEconCutoff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartEconomics As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboEcoChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The ContextMenuBar owns popup ButtonItems, and their names pair Copy and Save commands per
    ''' target. There are copy commands for the profile grid, both economics grids and both charts,
    ''' and save commands for the two charts only.
    ''' </summary>
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyEconomics1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyEconomics2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartEconomics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartEconomics As DevComponents.DotNetBar.ButtonItem

    'Status Bar Child
    Friend sbcProgressBar As StatusBarChild

#Region "Fields"
    ''' <summary>
    ''' As a Const, the string is fixed at compile time and cannot be reassigned at run time.
    ''' </summary>
    Private Const APP_NAME As String = "Polymer Predictive Model"

    ''' <summary>
    ''' A Boolean field starts as False, so a new form begins in the not-dirty state until some code
    ''' sets it.
    ''' </summary>
    Private m_DataDirty As Boolean

    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. Code that reads it before
    ''' assignment must allow for Nothing.
    ''' </summary>
    Private m_FileName As String
#End Region

#Region "Polymer Data Arrays"
    ''' <summary>
    ''' Dim at class level declares a Private instance field, so these values belong to one form
    ''' instance. Two open windows of this form never share them.
    ''' </summary>
    Dim AppUnits As String
    ''' <summary>
    ''' The Integer fields OldArea, OldUnits and AreaUnits start at 0 until assigned.
    ''' </summary>
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    Dim PolymerFileName As String

    ''' <summary>
    ''' Visual Basic names are case-insensitive. TITLE therefore collides with any other member or
    ''' local spelled Title in this class, while txtTitle, being a different name, does not.
    ''' </summary>
    Dim TITLE As String 'Declaration and calculation control data -- title line
    ''' <summary>
    ''' Integer fields start at 0. When a field takes its value from a combo box's SelectedIndex, 0
    ''' is also the first item, so an unassigned field and the first choice look the same.
    ''' </summary>
    Dim IOUT As Integer
    Dim IOPT As Integer
    Dim IAROPT As Integer
    Dim IECON As Integer
    Dim ILIT As Integer 'Reservoir and fluid properties data
    ''' <summary>
    ''' Double fields start at 0. Dividing a Double by 0 with / gives Infinity or NaN rather than an
    ''' error, so an unassigned input shows up as strange results instead of an exception. Integer
    ''' division with \ by 0 does throw.
    ''' </summary>
    Dim BO As Double
    Dim BW As Double
    Dim VISW As Double
    Dim VISO As Double
    Dim API As Double
    Dim TEMP As Double
    Dim GOR As Double
    Dim SGG As Double
    Dim PFORM As Double 'Polymer data
    Dim VDP As Double

    ''' <summary>
    ''' LYROPT and NLDP are Integer fields. NLAYER, declared a few lines below, is the Integer field
    ''' that sits alongside gridLayers.
    ''' </summary>
    Dim LYROPT As Integer ' Depth and depositional variation data
    Dim NLDP As Integer
    Dim PHI As Double
    Dim PERM As Double 'single layer data
    Dim PAY As Double
    Dim SWIT As Double
    Dim NLAYER As Integer 'multi-layer data
    Dim CONCP As Double 'Time-variable data pattern data
    Dim VISP As Double
    Dim RF As Double
    Dim DSPAF As Double
    Dim RRF As Double
    Dim VPMB As Double
    Dim VIMAX As Double
    Dim XKPL As Double
    Dim XNPL As Double 'Immiscible flood reservoir data
    Dim SWC As Double
    Dim SORW As Double
    Dim XKROE As Double
    Dim XKRWE As Double
    Dim XNO As Double
    Dim XNW As Double
    Dim DEPTH As Double
    Dim APAT As Double
    Dim RW As Double
    Dim CP As Double
    Dim QRES As Double
    Dim AREA As Double

    ''' <summary>
    ''' ImportRows is a String array that stays Nothing until ReDim or an assignment, such as the
    ''' result of Split, gives it elements.
    ''' </summary>
    Dim ImportRows() As String

    ''' <summary>
    ''' These arrays are separate objects with no shared length. Each must be sized with ReDim
    ''' before use. ReDim discards existing contents, while ReDim Preserve keeps them but can only
    ''' change the last dimension. An index past the upper bound throws IndexOutOfRangeException.
    ''' </summary>
    Dim TimeYRS() As Double
    Dim OilRate() As Double 'qo
    Dim GasRate() As Double 'gp
    Dim WaterRate() As Double 'qw
    Dim CumOil() As Double 'np
    Dim CumGas() As Double 'gp
    Dim CumWater() As Double 'wp
    Dim OilRec() As Double 'oil recovery % OOIP
    Dim WOR() As Double 'ratio of oil-to-water production
    Dim TPV() As Double
    Dim WIRate() As Double 'injection rate based on injection at reservoir pressure
    Dim PolyRate() As Double 'Polymer rate
    Dim InjPI() As Double 'Injectivity index
    Dim CumWI() As Double 'Cummulative Water Injected
    Dim CumPoly() As Double 'Cummulative Polymer Injected

    ''' <summary>
    ''' Arrays are reference types, so cOilRate = OilRate makes both names point to one array, and
    ''' writing through either changes both. Keeping an independent copy needs Clone or Array.Copy.
    ''' </summary>
    Dim cTimeYRS() As Double
    Dim cOilRate() As Double 'qo
    Dim cGasRate() As Double 'gp
    Dim cWaterRate() As Double 'qw
    Dim cCumOil() As Double 'np
    Dim cCumGas() As Double 'gp
    Dim cCumWater() As Double 'wp
    Dim cOilRec() As Double 'oil recovery % OOIP
    Dim cWOR() As Double 'ratio of oil-to-water production
    Dim cTPV() As Double
    Dim cWIRate() As Double 'injection rate based on injection at reservoir pressure
    Dim cPolyRate() As Double 'Polymer rate
    Dim cInjPI() As Double 'Injectivity index
    Dim cCumWI() As Double 'Cummulative Water Injected
    Dim cCumPoly() As Double 'Cummulative Polymer Injected

    ''' <summary>
    ''' ReDim a(n) creates n + 1 elements indexed 0 to n. With NoCalcPoints = 10, ReDim
    ''' CalcDays(NoCalcPoints) gives 11 slots, while ReDim CalcDays(NoCalcPoints - 1) gives exactly
    ''' 10. Loops over these arrays must use the same convention as the ReDim.
    ''' </summary>
    Dim NoCalcPoints As Integer
    ''' <summary>
    ''' Date fields start at the DateTime minimum of 1 January 0001. An unassigned StartDate or
    ''' EndDate therefore still compares and subtracts without error, and yields a very large span.
    ''' </summary>
    Dim StartDate As Date
    Dim EndDate As Date
    Dim WorkingDate As Date
    ''' <summary>
    ''' CalcDates and CalcDays are a Date array and a Double array declared side by side. Their
    ''' lengths stay independent until each is given its own ReDim.
    ''' </summary>
    Dim CalcDates() As Date
    Dim CalcDays() As Double
    Dim CalcFrequency As Integer
    Dim NumCalcPeriods As Integer
    Dim ReportPoints As Integer
    ''' <summary>
    ''' The Report arrays are another family of parallel arrays, headed by ReportDates and
    ''' ReportDays and sized independently of the calculation arrays. ReportPoints is an Integer
    ''' count, and its relation to each array's upper bound follows the ReDim convention used.
    ''' </summary>
    Dim ReportDates() As Date
    Dim ReportDays() As Double
    Dim ReportOilCum() As Double
    Dim ReportGasCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportWICum() As Double
    Dim ReportPolyCum() As Double
    Dim ReportWOR() As Double
    Dim Reportfw() As Double
    Dim ReportOilRate() As Double
    Dim ReportGasRate() As Double
    Dim ReportWaterRate() As Double
    Dim ReportWIRate() As Double
    Dim ReportPolyRate() As Double
    Dim ReportTPV() As Double
    Dim ReportInjPI() As Double
    Dim ReportOilRec() As Double 'oil recovery % OOIP

    ''' <summary>
    ''' These Integer fields start at 0 like the others in this region.
    ''' </summary>
    Dim MYears As Integer 'time limitation
    Dim ISTATE As Integer 'input data state of chart
    Dim IDIST As Integer
    Dim IOUT2 As Integer
    Dim IFIT As Integer
    Dim IDAT As Integer
#End Region

#Region "Economics Sub-Model Data"
    ''' <summary>
    ''' The economics Integer fields start at 0 until assigned. IDISC pairs with cboIDISC, and IPLIF
    ''' with cboIPLIF.
    ''' </summary>
    Dim NCT As Integer
    Dim NCI As Integer
    Dim IDISC As Integer ' income tax variables
    Dim ISO As Integer
    Dim ICO2 As Integer
    Dim IPLIF As Integer
    Dim IYPL As Integer
    Dim IYCS As Integer
    Dim IDEBT As Integer
    ''' <summary>
    ''' PCTDBT, DBTINT, NYRRPY and NYPAID are declared as Double even where a count-like name
    ''' appears, so they accept fractional values.
    ''' </summary>
    Dim PCTDBT As Double
    Dim DBTINT As Double
    Dim NYRRPY As Double
    Dim NYPAID As Double
    Dim CCHM As Double
    Dim CSCAP As Double
    Dim CWAT As Double
    Dim CWCAP As Double
    Dim WOCOST As Double
    Dim WTCOST As Double
    Dim WCAP As Double ' economic variables
    Dim UNCO As Double
    Dim COSTRT As Double
    Dim XDR As Double
    Dim XINF As Double
    Dim XROY As Double
    Dim XSEV As Double
    Dim XFIT As Double
    Dim XTCR As Double
    Dim DTIM As Double
    Dim XSTX As Double
    Dim ESCPO As Double
    Dim ESCPG As Double
    Dim ESCPI As Double ' escalation ratios for operating costs
    Dim ESCFO As Double
    Dim ESCTR As Double
    Dim ESCCT As Double
    Dim ESCCI As Double
    Dim ESCWO As Double
#End Region

#Region "Pattern Data"
    ''' <summary>
    ''' The five PATI strings are independent fields rather than an array, so code that handles them
    ''' must name each one explicitly. Each starts as Nothing until assigned.
    ''' </summary>
    Dim PATI_String1 As String ' input string for I-PAT
    Dim PATI_String2 As String 'input string for I-PAT
    Dim PATI_String3 As String 'input string for I-PAT
    Dim PATI_String4 As String 'input string for I-PAT
    Dim PATI_String5 As String 'input string for I-PAT
#End Region

#Region "Unit Cost Data"
    ''' <summary>
    ''' Each unit cost comes as an L, M and H triple of Doubles, mirroring the matching text boxes
    ''' on the economics tab. All start at 0 until assigned.
    ''' </summary>
    Dim POL As Double
    Dim POM As Double
    Dim POH As Double
    Dim PGL As Double
    Dim PGM As Double
    Dim PGH As Double
    Dim PPL As Double
    Dim PPM As Double
    Dim PPH As Double
    Dim FOCL As Double
    Dim FOCM As Double
    Dim FOCH As Double
    Dim OPCL As Double
    Dim OPCM As Double
    Dim OPCH As Double ' economic costs data -- operating costs
    Dim TRPL As Double ' normal operating expenses
    Dim TRPM As Double
    Dim TRPH As Double
    Dim CTPL As Double
    Dim CTPM As Double
    Dim CTPH As Double
    Dim CIPL As Double
    Dim CIPM As Double
    Dim CIPH As Double
#End Region

#Region "Arrays Dimmensioned after months of simulation run"

#End Region

#Region "Output Variables"
#End Region

#Region "Responses to Window and File Operations"
    ''' <summary>
    ''' The event implements the interface member through the Implements clause, and its delegate
    ''' type comes from DocumentInterface. Only code inside this class can raise it with RaiseEvent.
    ''' Listeners attach with AddHandler, either on the form or through a DocumentInterface
    ''' reference.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    ''' <summary>
    ''' This mirrors DocumentCountDecrease. Each event has its own delegate type from
    ''' DocumentInterface, so a handler must match that event's signature, not the other's.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
#End Region

End Class
