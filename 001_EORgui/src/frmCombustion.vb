<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmCombustion
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    Friend sbcProgressBar As EORgui.StatusBarChild

    ''' <summary>
    ''' Dim at class level declares a Private field. m_DataDirty starts False. m_FileName starts as
    ''' Nothing, which compares equal to "" with the = operator, but calling a member such as Length
    ''' on it throws NullReferenceException.
    ''' </summary>
    Dim m_DataDirty As Boolean
    Dim m_FileName As String

    Dim AppUnits As String
    ''' <summary>
    ''' OldArea and OldUnits are Integer, while AREA and AREAINP are Double. A fractional value
    ''' stored in an Integer field is rounded to a whole number, with halves going to the even
    ''' neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    Dim AREAINP As Double
    Private PolymerFileName As String
    Private TITLE As String
    Private IRES As Integer
    Private IPAT As Integer
    Private IWRIT As Integer
    Private IECON As Integer
    Private DEPTH As Double
    Private PFORM As Double
    Private TFORM As Double
    Private TNET As Double
    Private PERM As Double
    Private POROS As Double
    Private SOI As Double
    Private SGI As Double
    Private SWI As Double
    Private API As Double
    Private VISO As Double
    Private BOI As Double
    Private BWI As Double
    Private AREA As Double
    Private WELLSP As Double
    Private ARIN As Double
    Private FWA As Double
    Private SWEEP As Double
    Private BRNMX As Double
    ''' <summary>
    ''' Arrays declared without bounds, here and below, are Nothing until sized with ReDim. Reading
    ''' Length or any element before then throws NullReferenceException.
    ''' </summary>
    Private ImportRows() As String
    Private TimeYRS() As Double
    Private OilRate() As Double
    Private WaterRate() As Double
    Private WasteGas() As Double
    Private AirInj() As Double
    Private WaterInj() As Double
    Private CumOil() As Double
    Private CumWasteGas() As Double
    Private CumWater() As Double
    Private CumAirInj() As Double
    Private CumWaterInj() As Double
    Private FracPatBurned() As Double
    Private OilRec() As Double
    ''' <summary>
    ''' The same series recur in three groups: unprefixed, with a c prefix, and with a Report
    ''' prefix. The Report group has no time-in-years series; ReportDates and ReportDays stand in
    ''' its place. A series added to one group has no counterpart in the others unless it is added
    ''' there too.
    ''' </summary>
    Private cTimeYRS() As Double
    Private cOilRate() As Double
    Private cWaterRate() As Double
    Private cWasteGas() As Double
    Private cAirInj() As Double
    Private cWaterInj() As Double
    Private cCumOil() As Double
    Private cCumWasteGas() As Double
    Private cCumWater() As Double
    Private cCumAirInj() As Double
    Private cCumWaterInj() As Double
    Private cFracPatBurned() As Double
    Private cOilRec() As Double
    ''' <summary>
    ''' Integer and Double fields start at 0 until set. A For loop bounded by one of these counts
    ''' runs no times. A Double divided by a zero field gives Infinity or NaN rather than throwing;
    ''' only integer division with \ throws DivideByZeroException.
    ''' </summary>
    Private NoCalcPoints As Integer
    Private infNoCalcPoints As Integer
    ''' <summary>
    ''' Date fields start at Date.MinValue, the earliest representable Date, until assigned. A day
    ''' count taken against an unset StartDate or EndDate is therefore very large rather than zero.
    ''' </summary>
    Private StartDate As Date
    Private EndDate As Date
    Private WorkingDate As Date
    Private CalcDates() As Date
    Private CalcDays() As Double
    Private CalcFrequency As Integer
    Private NumCalcPeriods As Integer
    Private ReportPoints As Integer
    Private ReportDates() As Date
    Private ReportDays() As Double
    Private ReportOilRate() As Double
    Private ReportWaterRate() As Double
    Private ReportWasteGas() As Double
    Private ReportAirInj() As Double
    Private ReportWaterInj() As Double
    Private ReportCumOil() As Double
    Private ReportCumWasteGas() As Double
    Private ReportCumWater() As Double
    Private ReportCumAirInj() As Double
    Private ReportCumWaterInj() As Double
    Private ReportFracPatBurned() As Double
    Private ReportOilRec() As Double
    Private MYears As Integer
    Private ISTATE As Integer
    Private IDIST As Integer
    Private IOUT2 As Integer
    Private IFIT As Integer
    Private IDAT As Integer
    ' Number of Cash Flow Periods
    Private NCT As Integer
    ' Number of Calculations in One Investment Period
    Private NCI As Integer
    Private IDISC As Integer
    Private ISO As Integer
    Private ICO2 As Integer
    Private IPLIF As Integer
    Private IYPL As Integer
    Private IYCS As Integer
    Private IDEBT As Integer
    Private PCTDBT As Double
    ' Interest Before Tax
    Private DBTINT As Double
    ' Number of Repayment Years
    Private NYRRPY As Double
    ' Number of Years the Project Has been Paid Back
    Private NYPAID As Double
    ' Capital Cost, $
    Private CCOST As Double
    ' Gas Royalty Rate, Fraction
    Private GTRT As Double
    ' Water Royalty Rate, Fraction
    Private WTRT As Double
    ' Corporate Tax Rate, Fraction
    Private CTACR As Double
    ' Development Cost Exponent
    Private DCE As Double
    ' Plant Cost Exponent
    Private PLANT As Double
    ' Well Workover Cost, $/well/yr
    Private WOCOST As Double
    ' Water Treatment Cost, $/MSTB
    Private WTCOST As Double
    ' Water Disposal Cost, $/MSTB
    Private WDCOST As Double
    ' Oil Treatment Cost, $/B
    Private COSTTI As Double
    ' Working Capital Fraction of Total Investment
    Private WCAP As Double
    ' Forced Unit Construction Schedule
    Private UNCO As Double
    ' Capital Investment During Construction, $1000
    Private COSTRT As Double
    ' Annual Lease Rental Cost, $1000/yr
    Private COSTML As Double
    ' Decline Rate for Initial Oil Production Rate
    Private XDR As Double
    ' Annual Inflation Rate, Fraction
    Private XINF As Double
    ' Annual Sales Price Escalation, Fraction
    Private XROY As Double
    ' Annual Severance Tax Rate, Fraction
    Private XSEV As Double
    ' Annual Fixed Royalty Rate, Fraction
    Private XFIT As Double
    ' Tax Credit Rate, Fraction
    Private XTCR As Double
    ' Depreciation Schedule (Years per investment)
    Private DTIM As Double
    ' Income Tax Rate for Management, Fraction
    Private XSTX As Double
    ' Annual Rate of Escalation for Pattern Oil Production, Fraction
    Private ESCPO As Double
    ' Annual Rate of Escalation for Pattern Gas Production, Fraction
    Private ESCPG As Double
    ' Annual Rate of Escalation for Air or Oxygen-Enriched Air Injection, Fraction
    Private ESCED As Double
    ' Annual Rate of Escalation for Fixed Operating Costs, Fraction
    Private ESCFO As Double
    ' Annual Rate of Escalation for Capital Costs, Fraction
    Private ESCCT As Double
    ' Annual Rate of Escalation for Incremental Capital Investments, Fraction
    Private ESCCI As Double
    ' Annual Rate of Escalation for Workover Costs, Fraction
    Private ESCWO As Double
    ' Polymer Injection Taper Array
    Private PATI_String1 As String
    Private PATI_String2 As String
    Private PATI_String3 As String
    Private PATI_String4 As String
    Private PATI_String5 As String
    ' Economic Parameters
    ' --------------------
    ' Oil Price in Low case, $/bbl
    Private POL As Double
    ' Oil Price in Mid case, $/bbl
    Private POM As Double
    ' Oil Price in High case, $/bbl
    Private POH As Double
    ' Fixed Operating Costs in Low case, $/Acre-Ft. /yr.
    Private FOCL As Double
    ' Fixed Operating Costs in Mid case, $/Acre-Ft. /yr.
    Private FOCM As Double
    ' Fixed Operating Costs in High case, $/Acre-Ft. /yr.
    Private FOCH As Double
    ' Variable Operating Costs in Low case, $/ker-Ft. /yr.
    Private OPCL As Double
    ' Variable Operating Costs in Mid case, $/Acre-Ft. /yr.
    Private OPCM As Double
    ' Variable Operating Costs in High case, $/Acre-Ft. /yr.
    Private OPCH As Double
    ' Equipment Purchase Cost in Low case, $/Btu/Min.
    Private EDPL As Double
    ' Equipment Purchase Cost in Mid case, $/Btu/Min.
    Private EDPM As Double
    ' Equipment Purchase Cost in High case, $/Btu/Min.
    Private EDPH As Double
    ' Development & Pattern Cost in Low case, $/Acre/yr.
    Private CTPL As Double
    ' Development & Pattern Cost in Mid case, $/Acre/yr.
    Private CTPM As Double
    ' Development & Pattern Cost in High case, $/Acre/yr.
    Private CTPH As Double
    ' Development & Pattern Cost in Low case, $/Acre/yr.
    Private CIPL As Double
    ' Development & Pattern Cost in Mid case, $/Acre/yr.
    Private CIPM As Double
    ' Development & Pattern Cost in High case, $/Acre/yr.
    Private CIPH As Double
    ' OVOL(IYCS ) Cumulative Oil Production, Bbl
    ' GVOL(IYCS ) Cumulative Waste Gas Product Prod., Mcf
    ' WVOL(IYCS ) Cumulative Water Production, Bbl
    ' AIRVOL(IYCS ) Cumulative Air Injection, Mcf
    ' IYCS=1,NYTP1
    ' -----------------------------------------------------------------------
    ' Annual Production and Sales Data
    ' -----------------------------------------------------------------------
    ' ORATE(IYCS ) Oil Production Rate, Bbl/yr
    ' GRATE(IYCS ) Waste Gas Product Produced, Mcf/yr
    ' WRATE(IYCS ) Water Production Rate, Bbl/yr
    ' AIRRATE(IYCS ) Air Injection Rate, Mcf/yr
    ' OSOLD(IYCS ) Oil Sold, Bbl/yr
    ' OPRICE(IYCS ) Sales Price, $/Bbl
    ' OSALES(IYCS ) Oil Sales, $M/yr
    ' ROY(IYCS ) Royalties, $M/yr
    ' NETSALES(IYCS ) Net Sales, $M/yr
    ' SEVT(IYCS ) Severance Taxes, $M/yr
    ' IYCS=1,NYTP1
    ' -----------------------------------------------------------------------
    ' Annual Operating Costs
    ' -----------------------------------------------------------------------
    ' FOC(IYCS ) Fixed Operating Cost, $M/yr
    ' VOC(IYCS ) Variable Operating Costs, $M/yr
    ' EDOPEX(IYCS ) Existing Depreciable Operating Expenses, $M/yr
    ' CMLBR(IYCS ) Capitalized Monthly Lease Burden Rental Costs, $M/yr
    ' TINC(IYCS ) Total Income, $M/yr
    ' WWOC(IYCS ) Water Disposal Cost, $M/yr
    ' PWTC(IYCS ) Water Treatment Cost, $M/yr
    ' PWDC(IYCS ) Water Disposal Cost, $M/yr
    ' OVHD(IYCS ) Company Overhead Expense, $M/yr
    ' TOC(IYCS ) Total Operating Costs, $M/yr
    ' NOI(IYCS ) Net Operating Income, $M/yr
    ' CNOI(IYCS ) Cumulative Net Operating Income, $M/yr
    ' IYCS=1,NYTP1
    ' -----------------------------------------------------------------------
    ' Annual Capital Expenditures
    ' -----------------------------------------------------------------------
    ' WC(IYCS ) Working Capital, $M/yr
    ' TC(IYCS ) Total Capital Expenditure, $M/yr
    ' IC(IYCS ) Incremental Capital Expenditure, $M/yr
    ' CCFBT(IYCS ) Cash Flow Before Taxes, $M/yr
    ' STIT(IYCS ) State Income Tax, $M/yr
    ' IDEP(IYCS ) Income Depreciation, $M/yr
    ' NTI(IYCS ) Net Taxable Income, $M/yr
    ' FIT(IYCS ) Federal Taxes, $M/yr
    ' AATCF(IYCS ) After Tax Net Cashflow, $M/yr
    ' CCFAT(IYCS ) Cumulative Cash Flow, $M/yr
    ' Annual Pattern Injection Rates, BPD

    ''' <summary>
    ''' Both events are declared to meet DocumentInterface. RaiseEvent on either with no handler
    ''' attached does nothing, so a listener that never subscribes sees no change in the document
    ''' count.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer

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
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPanelReservoirData As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnResetDefaults1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearAll1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSWEEP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSWEEP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFWA As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFWA As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtARIN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblARIN As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBWI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBWI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBOI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBOI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTFORM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPFORM As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtBRNMX As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBRNMX As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWELLSP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblWELLSP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSGI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSGI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSWI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSWI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSOI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSOI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTNET As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTNET As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPERM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPERM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPOROS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPOROS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDEPTH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDEPTH As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabReservoirData As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtboxResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicResults As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TabPanelEconomics As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicSetup As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpPatterns As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tblPatternPerYear As C1.Win.C1FlexGrid.C1FlexGrid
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
    Friend WithEvents txtESCWO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCCT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCFO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCED As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtESCPO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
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
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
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
    Friend WithEvents lblCTPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEDPH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEDPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEDPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTRPM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOPCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFOCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOPCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFOCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtGTRT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCOSTRT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCTACR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWTRT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPLANT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDCE As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyProfile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyEconomics1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyEconomics2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuCopyChartEconomics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartEconomics As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicSummary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chkEconCutoff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartEconomics As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboEcoChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents cboIECON As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblEconomics As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtCOSTTI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCOSTML As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWDCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWTCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWOCOST As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
#End Region

End Class
