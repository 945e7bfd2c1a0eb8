' Declares the controls and the working state of a Windows Forms window that implements
' DocumentInterface. It holds DotNetBar text boxes, combo boxes and a date input, two C1FlexGrid
' grids, a rich text box and a chart, plus menu and context-menu buttons. The constructor only
' runs InitializeComponent, and Dispose releases the components container before handing off to
' the base form. Scalar fields hold one value each. Fixed arrays hold 21 slots. Unsized arrays
' come in parallel sets that stay Nothing until something sizes them.
#Region "Imports"

Imports System
Imports System.Globalization


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmInfill
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

#Region "Enum"

#End Region

#Region "Constructor and Dispose"

    ''' <summary>
    ''' Runs InitializeComponent, which in the designer pattern creates and wires every WithEvents
    ''' control. No code should read a control field before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components container
        ' throws, so the form's own handle and resources are still released.
        Try
            ' components is touched only when disposing is True, meaning an explicit Dispose call
            ' rather than finalization. It is also skipped when no container was created and the
            ' field is still Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

#Region "Controls"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses. Assigning
    ''' a new object to one of these fields moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPanelReservoirData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtSOI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSOI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVSORW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVSORW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISWTR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISWTR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVSWC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnResetDefaults1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblVSWC As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClearAll1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtVXNW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBWI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVXNW As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBWI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVXNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBOI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVXNO As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblBOI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKRWE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVISOIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKRWE As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVISOIL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKROE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtGORV As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKROE As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGORV As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCMPWTR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSGGV As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCMPWTR As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSGGV As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCMPOIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVCROC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCMPOIL As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVCROC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDENWST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVREFP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDENWST As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVREFP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVTEMP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVTEMP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVRESP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVRESP As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVTOP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVTOP As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabReservoirData As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtboxResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPanelControls As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnResetDefaults2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearAll2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtVRATE1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVRATE1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDW100 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDW100 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVCONEC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVCONEC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVRATE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVRATE As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDBWLS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDBWLS As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboLayers As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblLayers As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDYKST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDYKST As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIPAT9V As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIPAT9V As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDTMAX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDTMAX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCUTMAX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCUTMAX As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIGOIN As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIGOIN As DevComponents.DotNetBar.LabelX
    Friend WithEvents gridLayers As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboLayerCalc As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblLayerCalc As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVCUT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVCUT As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVKZKH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVKZKH As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVANIS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVANIS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtNUMTUB As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNUMTUB As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControls As DevComponents.DotNetBar.TabItem
    Friend WithEvents cboIARRP As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblISTRMP As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIARRP As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboISTRMP As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartPrediction As DevComponents.DotNetBar.ButtonItem

#End Region

#Region "Constants, Data Members, and Events"


    ''' <summary>
    ''' Declared Friend, unlike the Dim fields below, so code elsewhere in the same assembly can
    ''' reach it.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild
    ''' <summary>
    ''' invC and curC let text be parsed either in a fixed format or in the user's regional format.
    ''' Under a comma-decimal locale, "1,5" reads as 1.5 with curC but as 15 with invC, because invC
    ''' takes the comma as a thousands separator.
    ''' </summary>
    Dim invC As CultureInfo = CultureInfo.InvariantCulture
    Dim curC As CultureInfo = CultureInfo.CurrentCulture
    ''' <summary>
    ''' Accepted input includes surrounding spaces, a leading or trailing sign, a decimal point,
    ''' group separators and an exponent. So " -1.5E2 " and "150-" both parse to -150 under invC,
    ''' while parentheses, currency symbols and hex digits are rejected.
    ''' </summary>
    Dim styles As NumberStyles = NumberStyles.AllowLeadingWhite Or NumberStyles.AllowTrailingWhite Or
          NumberStyles.AllowLeadingSign Or NumberStyles.AllowTrailingSign Or
          NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands Or
          NumberStyles.AllowExponent
    ''' <summary>
    ''' A compile-time constant, so its text is fixed at build time and cannot be changed while the
    ''' program runs.
    ''' </summary>
    Private Const APP_NAME As String = "Infill Predictive Model"
    ''' <summary>
    ''' Starts as False, and m_FileName starts as Nothing, until code assigns them.
    ''' </summary>
    Private m_DataDirty As Boolean
    Private m_FileName As String
    ''' <summary>
    ''' Declared WithEvents so methods can handle the list's events through Handles clauses. It is
    ''' Nothing until assigned, and no events arrive before then.
    ''' </summary>
    Private WithEvents m_MruList As MruList
    ''' <summary>
    ''' Fields declared with Dim at class level are Private to this form, and each open instance of
    ''' the form keeps its own copy.
    ''' </summary>
    Dim AppUnits As String
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    Dim PolymerFileName As String
    Dim TITLE As String
    ''' <summary>
    ''' IARRP, IANALP, ISTRMP and IECONR are Integer, but IGOIN, ILAYER, IPAT9V and IDYST below are
    ''' Double. Values stored in the Double ones compare equal to whole-number literals only when
    ''' they hold exact whole values.
    ''' </summary>
    Dim IARRP As Integer
    Dim IANALP As Integer
    Dim ISTRMP As Integer
    Dim IECONR As Integer
    Dim NUMTUB As Double
    Dim DYKST As Double
    Dim IGOIN As Double
    Dim ILAYER As Double
    Dim NX As Double
    Dim VANIS As Double
    Dim VKZKH As Double
    Dim IPAT9V As Double
    Dim AREA As Double
    Dim VAREA As Double
    Dim VDW100 As Double
    Dim VDBWLS As Double
    Dim VCONEC As Double
    Dim VRATE As Double
    Dim VRATE1 As Double
    Dim VCUT As Double
    Dim CUTMAX As Double
    Dim DTMAX As Double
    Dim VCROC As Double
    Dim VREFP As Double
    Dim VRESP As Double
    Dim VTOP As Double
    Dim VTEMP As Double
    Dim DENWST As Double
    Dim BWI As Double
    Dim CMPWTR As Double
    Dim VISWTR As Double
    Dim SGGV As Double
    Dim APIV As Double
    Dim BOI As Double
    Dim CMPOIL As Double
    Dim VISOIL As Double
    Dim GORV As Double
    Dim VXNO As Double
    Dim VXNW As Double
    Dim VXKROE As Double
    Dim VXKRWE As Double
    Dim VSWC As Double
    Dim VSORW As Double
    Dim SOI As Double
    ''' <summary>
    ''' VB sizes arrays by upper bound, so VPHI(20), VKX(20) and VH1(20) each hold 21 values at
    ''' indexes 0 through 20. Using index 21 throws IndexOutOfRangeException.
    ''' </summary>
    Dim VPHI(20) As Double
    Dim VKX(20) As Double
    Dim VH1(20) As Double
    Dim IDYST As Double
    Dim VPHIL As Double
    Dim VKXL As Double
    Dim VHL As Double

    ''' <summary>
    ''' Declared without bounds, ImportRows and the arrays after it are Nothing until ReDim or an
    ''' assignment sizes them. Reading Length or an element before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim ImportRows() As String
    Dim TimeDays() As Double
    Dim OilRate() As Double
    Dim WaterRate() As Double
    Dim CumOil() As Double
    Dim PVInj() As Double
    Dim OilRec() As Double
    ''' <summary>
    ''' The inf-prefixed arrays mirror the six arrays above name for name, so one set can be filled
    ''' by the same index loop as the other.
    ''' </summary>
    Dim infTimeDays() As Double
    Dim infOilRate() As Double
    Dim infWaterRate() As Double
    Dim infCumOil() As Double
    Dim infPVInj() As Double
    Dim infOilRec() As Double


    ''' <summary>
    ''' The c-prefixed set repeats those six series and adds cCumWater. The cinf set below mirrors
    ''' it one for one, seven arrays each.
    ''' </summary>
    Dim cTimeDays() As Double
    Dim cOilRate() As Double
    Dim cWaterRate() As Double
    Dim cCumOil() As Double
    Dim cPVInj() As Double
    Dim cOilRec() As Double
    Dim cCumWater() As Double

    Dim cinfTimeDays() As Double
    Dim cinfOilRate() As Double
    Dim cinfWaterRate() As Double
    Dim cinfCumOil() As Double
    Dim cinfPVInj() As Double
    Dim cinfOilRec() As Double
    Dim cinfCumWater() As Double
    ''' <summary>
    ''' Integer counters start at 0, so a loop bounded by one of them runs no iterations until it is
    ''' set.
    ''' </summary>
    Dim NoCalcPoints As Integer
    Dim infNoCalcPoints As Integer
    ''' <summary>
    ''' Date and DateTime are the same type, so these fields can be compared with or assigned to
    ''' ReportDates elements directly. Until assigned they hold DateTime.MinValue.
    ''' </summary>
    Dim StartDate As Date
    Dim EndDate As Date
    Dim WorkingDate As Date
    ''' <summary>
    ''' CalcDates and CalcDays, like the other unsized arrays, stay Nothing until sized. Any code
    ''' pairing them by index depends on both getting the same length.
    ''' </summary>
    Dim CalcDates() As Date
    Dim CalcDays() As Double
    Dim CalcFrequency As Integer
    Dim NumCalcPeriods As Integer
    Dim ReportPoints As Integer
    Dim ReportDates() As DateTime
    Dim ReportDays() As Double
    Dim ReportOilCum() As Double
    Dim ReportWaterCum() As Double
    Dim ReportWOR() As Double
    Dim Reportfw() As Double
    Dim ReportOilRate() As Double
    Dim ReportWaterRate() As Double
    Dim ReportPVInj() As Double
    Dim ReportOilRec() As Double

    ''' <summary>
    ''' The Reportinf set parallels ReportOilCum through ReportOilRec, eight arrays, but has no date
    ''' or day array of its own.
    ''' </summary>
    Dim ReportinfOilCum() As Double
    Dim ReportinfWaterCum() As Double
    Dim ReportinfWOR() As Double
    Dim Reportinffw() As Double
    Dim ReportinfOilRate() As Double
    Dim ReportinfWaterRate() As Double
    Dim ReportinfPVInj() As Double
    Dim ReportinfOilRec() As Double

#End Region

#Region "Custom Types"

 
#End Region

#Region "DocumentInterface Implementation"

#End Region


End Class
