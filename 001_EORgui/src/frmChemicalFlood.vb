' Declares the controls and working state of a Windows form for a chemical flood predictive model,
' covering reservoir and control inputs, economic setup, and prediction and economic result views
' spread over nested tab controls. Most input text boxes and combos carry the same name suffix as
' a Double or Integer field in the Data region, so a control and the value it edits can be matched
' by name. Historical, calculated and report series sit in parallel arrays indexed by point, and
' the economic titles, summary titles and units are fixed string tables paired by index. The form
' also joins a document host through DocumentInterface and its two count events.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmChemicalFlood
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every Friend WithEvents control below can be wired by Handles clauses. Assigning a new
    ''' object to one of these fields detaches the handlers from the old control and attaches them
    ''' to the new one, so these references should not be replaced casually at run time.
    ''' </summary>
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    ''' <summary>
    ''' The menu bar hosts the recent file, open, save, new, screen, exit and example button items
    ''' declared around it. Each is a DotNetBar ButtonItem rather than a WinForms control, so it is
    ''' reached through the bar's item collection, not the form's Controls.
    ''' </summary>
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The standard WinForms ErrorProvider shows an icon and message beside whichever control it is
    ''' given through SetError. Any validation that flags a bad entry here must also clear the error
    ''' once the entry is corrected.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    ''' <summary>
    ''' The bottom panel holds the Close and Calculate buttons, which stay visible outside the tab
    ''' pages.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The outer tab control pairs each TabControlPanel with a TabItem. The reservoir data,
    ''' controls, economic setup and result pages are each a panel whose controls show when its tab
    ''' is selected.
    ''' </summary>
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPanelReservoirData As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The group name marks these boxes as optional reservoir data, and btnOptional and
    ''' btnClearOptional sit in the same group beside them.
    ''' </summary>
    Friend WithEvents grpOptResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnOptional As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearOptional As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The text box and label in each txt/lbl pair share a suffix. Most suffixes match a field in
    ''' the Data region directly, as txtVISW matches VISW and txtSALN matches SALN. On this page
    ''' txtBWF, txtSWC, txtKORW, txtKORO, txtPAY and txtPHI have no field with the same name.
    ''' </summary>
    Friend WithEvents txtVISW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSALN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSALN As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBWF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBWF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBOF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBOF As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBOI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBOI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSGG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSGG As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTEMP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTEMP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPFORM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPFORM As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The group name marks the boxes from txtSORW down to txtDEPTH as required reservoir data.
    ''' </summary>
    Friend WithEvents grpReqResData As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtSORW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSORW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSWC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSWC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXNO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtKORW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblKORW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtKORO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblKORO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVDP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVDP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtXKVKH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblXKVKH As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPAY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPAY As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPERM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPERM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPHI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPHI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The combo sits beside txtArea and shares its suffix, while the Integer fields OldArea,
    ''' OldUnits and AreaUnits are declared separately in the Data region.
    ''' </summary>
    Friend WithEvents cboArea As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtArea As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDEPTH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDEPTH As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabReservoirData As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' A second tab control nests inside the outer one and holds the text results box and further
    ''' result panels.
    ''' </summary>
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' A RichTextBox, not a DotNetBar control, so it carries its own text formatting and copy
    ''' support.
    ''' </summary>
    Friend WithEvents txtboxResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicResults As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' The controls page splits its boxes into a required group (OOIP, COIL, FBW, FGC) and an
    ''' optional group (QSS, EDIN, CP, VPMB, VPSDS, CS, RHOS, RHOR, WCLAY, DSIN). Each box here
    ''' matches a Data field of the same name.
    ''' </summary>
    Friend WithEvents TabPanelControls As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpOptResData2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtQSS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblQSS As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Reset defaults, Qwi calculation and clear buttons share the optional controls group with the
    ''' boxes they act on.
    ''' </summary>
    Friend WithEvents btnResetDefaults As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalcQwi As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClearAllProd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtEDIN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblEDIN As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCP As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVPMB As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVPMB As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVPSDS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVPSDS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRHOS As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRHOS As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRHOR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRHOR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtWCLAY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblWCLAY As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDSIN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblDSIN As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpReqResData2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtFGC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFGC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFBW As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFBW As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCOIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCOIL As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOOIP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblOOIP As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The dates group holds the start date picker and the frequency selector. StartDate, EndDate,
    ''' CalcFrequency and the CalcDates/CalcDays arrays are the related fields in the Data region.
    ''' </summary>
    Friend WithEvents grpDates As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Despite its lst prefix this is a ComboBoxEx, so it exposes SelectedIndex and SelectedItem
    ''' like the other combos rather than ListBox members.
    ''' </summary>
    Friend WithEvents lstFrequency As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFrequency As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtSStartDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblStartDate As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabControls As DevComponents.DotNetBar.TabItem
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' cboICAUST, cboILIT, cboNPC and cboIECON each share a suffix with an Integer field (ICAUST,
    ''' ILIT, NPC, IECON), so each option combo matches a whole-number switch rather than a Double.
    ''' </summary>
    Friend WithEvents cboICAUST As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblNPC As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboILIT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblICAUST As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblILIT As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboNPC As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' txtTitle sits next to two string fields, CaseTitle and TITLE, and the existing comment on
    ''' TITLE limits it to 12 characters.
    ''' </summary>
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabEconomicSetup As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' Every price and cost in this group comes as a triple of boxes ending L, M and H, for example
    ''' txtPOL, txtPOM and txtPOH. Only the M member of each triple has a named lbl label, and the
    ''' three LabelX36 to LabelX38 captions sit over the columns.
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
    Friend WithEvents txtPIL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPIM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPIH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOPCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFOCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOPCM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtFOCL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCH As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFOCM As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' The single-valued cost boxes (CWAT, CWCAP, COSTRT, WTCOST, WOCOST, CSCAP, CCHM) each match a
    ''' Double field of the same name and are labelled only by numbered LabelX controls.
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
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The patterns group holds a FlexGrid of patterns per year together with the IPLIF and IDISC
    ''' option combos and txtM. txtM has no field with the same name in the Data region.
    ''' </summary>
    Friend WithEvents grpPatterns As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' The grid's rows line up with the PATI array, which the Data region sizes for fifty years.
    ''' </summary>
    Friend WithEvents tblPatternPerYear As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboIPLIF As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblIPLIF As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboIDISC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblM As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblIDISC As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' This page holds the economic rates and the escalation boxes (ESCPO to ESCWO), and every box
    ''' here matches a Double field of the same name.
    ''' </summary>
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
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
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' This tab control holds the prediction chart and profile grid pages. cboPredictionChart
    ''' selects which series ChartPrediction shows.
    ''' </summary>
    Friend WithEvents TabControl4 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' ChartPrediction and chartEconomics are the standard System.Windows.Forms.DataVisualization
    ''' charts. Their series and chart areas are addressed by name or index, so any code that builds
    ''' them must use the same keys.
    ''' </summary>
    Friend WithEvents ChartPrediction As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboPredictionChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem10 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' This FlexGrid is the profile table, the grid that the ctmnuCopyProfile context item names.
    ''' </summary>
    Friend WithEvents gridProfiles As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' This tab control holds the economic results grid, the economic summary grid and the
    ''' economics chart page.
    ''' </summary>
    Friend WithEvents TabControl5 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel11 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The yearly economics grid is the one whose columns the EconomicsTitles array names. The
    ''' summary grid below pairs with EcoSummaryTitles and EcoSummaryUnits.
    ''' </summary>
    Friend WithEvents gridEconomicResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem11 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel12 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridEconomicSummary As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem12 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel13 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The check box sits on the economics chart page next to cboEcoChart, which picks the economic
    ''' series to draw.
    ''' </summary>
    Friend WithEvents chkEconCutoff As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chartEconomics As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cboEcoChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem13 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' One context menu bar carries every copy and save item for the result grids and charts. Each
    ''' item's name gives its target, such as ctmnuSaveChartEconomics for chartEconomics.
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
    Friend WithEvents cboIECON As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblEconomics As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The PPL, PPM and PPH boxes complete another L/M/H price triple, labelled by LabelX6, and
    ''' match the PPL, PPM and PPH fields.
    ''' </summary>
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPPL As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPPM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPPH As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Declared Friend without WithEvents, so no Handles clause can bind to its events; any
    ''' handlers have to be attached with AddHandler.
    ''' </summary>
    Friend sbcProgressBar As StatusBarChild
    ''' <summary>
    ''' Files are written with the invariant culture and the boxes are read with the current
    ''' one, with the number styles the sibling forms allow.
    ''' </summary>
    Private invC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.InvariantCulture
    ''' <summary>
    ''' Parsing with curC reads a box in the user's own format, so under a culture that writes
    ''' "1.234,5" the value comes out as 1234.5. Writing with invC keeps files readable on machines
    ''' with other cultures.
    ''' </summary>
    Private curC As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' These flags accept surrounding spaces, a sign at either end, a decimal point, group
    ''' separators and an exponent, so " -1,234.5e2 " parses as -123450 under an English culture. A
    ''' currency symbol or parentheses are not allowed, so "$5" or "(5)" fail to parse.
    ''' </summary>
    Private styles As System.Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowTrailingSign Or Globalization.NumberStyles.AllowDecimalPoint Or Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowExponent
#Region " Data "
    ''' <summary>
    ''' APP_NAME is a constant caption string, available wherever the form names itself in titles or
    ''' messages.
    ''' </summary>
    Private Const APP_NAME As String = "Chemical Flood Predictive Model"
    ''' <summary>
    ''' m_DataDirty and m_FileName hold the unsaved-changes flag and the current file path as form
    ''' state.
    ''' </summary>
    Private m_DataDirty As Boolean
    Private m_FileName As String
    Private AppUnits As String
    Private ChemicalFileName As String   'current name of chemical data file
    ''' <summary>
    ''' OldArea, OldUnits and AreaUnits are Dim fields, which in a class are Private, and hold
    ''' Integer codes that sit beside the cboArea selection.
    ''' </summary>
    Dim OldArea As Integer
    Dim OldUnits As Integer
    Dim AreaUnits As Integer
    '--------------------------------------------------------------------
    ' Required logical input variables for calculation entry
    '--------------------------------------------------------------------
    Private CaseTitle As String   ' Title
    ''' <summary>
    ''' TITLE and CaseTitle are separate strings, so a longer case title and the fixed-length input
    ''' title can differ.
    ''' </summary>
    Private TITLE As String   '12 character title for input file
    ''' <summary>
    ''' IECON, ICAUST, ILIT and NPC are Integer switches matched by name to the four option combos
    ''' on the controls page.
    ''' </summary>
    Private IECON As Integer
    Private ICAUST As Integer
    Private ILIT As Integer
    Private NPC As Integer
    Private DEPTH As Double       'Depth to top of producing interval, feet
    ''' <summary>
    ''' AREA has no unit comment, unlike its neighbours, and sits beside cboArea and the AreaUnits
    ''' field.
    ''' </summary>
    Private AREA As Double
    Private API As Double            'Oil gravity, degrees API
    Private POROS As Double         'Effective porosity, fraction
    Private THICK As Double         'Net payzone thickness, feet
    Private PERM As Double       'Effective reservoir permeability, millidarcies
    Private VDP As Double            'DYKSTRA-PARSONS PERMEABILITY VARIATION (DIMENSIONLESS)
    Private XKVKH As Double          'VERTICAL TO HORIZONTAL PERMEABILITY RATIO
    Private PFORM As Double    'Average pressure in formation, psia
    Private TEMP As Double     'FORMATION TEMPERATURE, DEGREES FAHRENHEIT
    Private SWCN As Double     'CONNATE WATER SATURATION (FRACTION)
    Private SORW As Double            'IMMOBILE OIL SATURATION TO WATER
    Private XKROE As Double           'END POINT RELATIVE PERMEABILITY TO OIL (FRACTION)
    Private XKRWE As Double           'END POINT RELATIVE PERMEABILITY TO WATER (FRACTION)
    Private XNO As Double             'OIL RELATIVE PERMEABILITY CORRELATION EXPONENT
    Private XNW As Double             'WATER RELATIVE PERMEABILITY CORRELATION EXPONENT
    Private SALN As Double     'TOTAL SALINITY, G/L (PPM)
    Private BOI As Double     'REFERENCE OIL FORMATION VOLUME FACTOR
    Private BOF As Double     'INITIAL OIL FORMATION VOLUME FACTOR
    Private RS As Double              'SOLUTION GAS OIL RATIO, CU FT AT STP/bbl
    Private BW As Double              'WATER FORMATION VOLUME FACTOR
    Private SGG As Double             'GAS SPECIFIC GRAVITY
    Private VISW As Double            'WATER VISCOSITY AT FORMATION TEMPERATURE, CP
    Private VISO As Double     'OIL VISCOSITY AT FORMATION TEMPERATURE, CP
    Private OOIP As Double            'OIL IN PLACE, Bbl
    Private COIL As Double     'OIL FRACTIONAL CALIBRATION CONSTANT TO LAB EXPERIMENTS
    Private FBW As Double      'FRACTIONAL BLOCK WIDTH
    Private FGC As Double            'FRACTIONAL GRID CORRECTION FOR NUMERICAL DISPERSION
    Private DSIN As Double            'MAXIMUM SIZE OF SINGLE GRID INCREMENT
    Private WCLAY As Double           'weight percent of clay in the rock matrix
    Private RHOR As Double           'rock mineral density, g/cc
    Private RHOS As Double           'soil density, tons/cu yd
    Private CS As Double             ' weight percent sand
    Private VPSDS As Double      'VOLUME OF PORE SPACE OCCUPIED BY DISPERSED CLAY STREAMTUBE, BBL/ACRE FT
    Private EDIN As Double            'CLAY FRETA ENERGY, CAL
    Private QSS As Double      'INJECTION FIRST STEP SIZE IN PORE VOLUME, FRACTION
    Private CP As Double              'VISCOSITY OF CHEMICAL SOLUTION
    Private VPMB As Double       'critical velocity for chemical retention

    ''' <summary>
    ''' ImportRows is an unbounded string array, so it is Nothing until assigned or ReDim'd.
    ''' </summary>
    Dim ImportRows() As String

    ''' <summary>
    ''' These historical series and the c-prefixed calculated series below are all declared without
    ''' bounds. Each stays Nothing until ReDim'd, so reading Length or an element before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private TimeYRS() As Double   ' old time values
    Private OilRate() As Double    ' old oil rate
    Private GasRate() As Double
    Private WaterRate() As Double
    Private SurfRate() As Double
    Private PolyRate() As Double
    Private CumOil() As Double
    Private CumGas() As Double
    Private CumWater() As Double
    Private CumSurf() As Double
    Private CumPoly() As Double

    ''' <summary>
    ''' NoCalcPoints is a separate count, so any loop bounded by it needs the matching arrays to
    ''' hold at least that many entries.
    ''' </summary>
    Private NoCalcPoints As Integer   ' number of curve fit points
    '---------------------------------------------
    ' Calculated resuslts
    Private cTimeYRS() As Double ' time values - calculated
    ''' <summary>
    ''' The calculated rate and cumulative arrays parallel cTimeYRS, and entry i of each belongs to
    ''' the time in cTimeYRS(i).
    ''' </summary>
    Private cOilRate() As Double ' oil rate - calculated
    Private cGasRate() As Double ' gas rate - calculated
    Private cWaterRate() As Double ' water rate - calculated
    Private cCumOil() As Double  ' cumulative oil values - calculated
    Private cCumGas() As Double ' cumulative gas values - calculated
    Private cCumWater() As Double ' cumulative water values - calculated
    Private cCumSurf() As Double
    Private cCumPoly() As Double
    Private cSurfRate() As Double
    Private cPolyRate() As Double
    '----------------------------------------------
    ' Dates 
    Dim StartDate As Date
    Dim EndDate As Date
    Private WorkingDate As Date
    ''' <summary>
    ''' CalcDates and CalcDays are parallel unbounded arrays, with NumCalcPeriods and CalcFrequency
    ''' as their count and step setting.
    ''' </summary>
    Private CalcDates() As Date
    Private CalcDays() As Double
    Private CalcFrequency As Integer
    Private NumCalcPeriods As Integer

    ''' <summary>
    ''' ReportPoints counts the entries in the Report arrays, which parallel ReportDates, so index i
    ''' of each rate or cumulative array belongs to ReportDates(i).
    ''' </summary>
    Private ReportPoints As Integer
    Private ReportDates() As Date
    Private ReportDays() As Double
    Private ReportOilCum() As Double
    Private ReportGasCum() As Double
    Private ReportWaterCum() As Double
    Private ReportSurfCum() As Double
    Private ReportPolyCum() As Double
    Private ReportOilRate() As Double
    Private ReportGasRate() As Double
    Private ReportWaterRate() As Double
    Private ReportSurfRate() As Double
    Private ReportPolyRate() As Double
    ''' <summary>
    ''' MYears is an Integer year count declared beside the report arrays.
    ''' </summary>
    Private MYears As Integer
    '--------------------------------------------
    ' Optional input for Chemflood Calculations
    Private ISTATE As Integer       'OPTION SWITCH CALLING FOR MODEL VERIFICATION RUN
    Private IDIST As Integer        'MODEL OPTION - IF IDIST = 1, RUN IS FOR MODEL CHECK
    Private IOUT2 As Integer        'MODEL OPTION - IF IOUT2 = 1, PROVIDES ADDITIONAL OUTPUT
    Private IFIT As Integer         'MODEL OPTION - IF IFIT = 1, FORCE CURVE FIT THROUGH DATA
    Private IDAT As Integer         'MODEL OPTION - IF IDAT = 1, PRODUCTION DATA IS READ IN

    '-----------------------------------------------------------------
    'OPTIONAL INPUT FOR ECONOMIC CALCULATIONS
    Private NCT As Integer          'MODEL OPTION - IF NCT = 1, CONSTANT WORKING CAPITAL IS USED
    'IF NCT = 1, YEARLY UP TO $1/BBL CAPITAL RECOVERED
    'IF NCT = 2, $1/BBL CAPITAL RECOVERED UP TO 100% INCONTINGENCIES
    'IF NCT = 3, CAPITAL WHICH HAS BEEN RECOVERED IS REINVESTED BUT
    'NO WORKING CAPITAL IS PAID BACK
    Private NCI As Integer          'MODEL OPTION - IF NCI = 1, CAPITAL INVESTMENT IS 100% CONTINGENCIES
    'IF NCI = 2, CAPITAL INVESTMENT IS REDUCED IF ENOUGH CAPITAL
    'HAS BEEN RECOVERED TO ALLOW SOME INVESTMENTS TO BE 100% CONTINGENCIES
    Private IDISC As Integer        'PRICE-DISCOUNT OPTION, SEE FOLLOWING PAPER:
    ' C.D. FORNEY, 'SIMPLE DISCOUNT', THE WELL EVALUATION CONFERENCE, PP 228-231, 1971
    Private ISO As Integer          'OPTION SWITCH CALLING FOR OIL PRICES IN $/STOCK
    'TANK BBL SO AS TO CALCULATE STB GROSS SALES BACK
    'FROM THE IBR SALES VOLUMES.
    'IF ISO = 1 READ OIL PRICES IN $/STBBL
    Private ICO2 As Integer         'OPTION SWITCH CALLING FOR CO2 SALES VALUES PER MCF
    'IF ICO2 = 1 READ IN CO2 PRICES IN $/MCF
    Private IPLIF As Integer        'IPLIF Production handling option
    'IF IPLIF = 1 THEN PRODUCTION HANDLING COST (PHC)IS ENTERED IN $/BBL WATER.
    'IF IPLIF = 2 THEN PHC IS ENTERED IN $/YEAR.
    Private IYPL As Integer         'OPTION SWITCH FOR ENTERING TRUCK OR PURCHASED CHEMICAL COSTS
    'IF IYPL = 0 THEN COSTS ARE ENTERED AS $/bbl
    'IF IYPL = 1 THEN COSTS ARE ENTERED AS $/#
    'IF IYPL = 2 THEN COSTS ARE ENTERED AS $/MMBTU
    Private IYCS As Integer         'OPTION SWITCH FOR ENTERING STORAGE TANK COSTS
    'IF IYCS = 0 THEN COSTS ARE ENTERED AS $/bbl
    'IF IYCS = 1 THEN COSTS ARE ENTERED AS $/Mgal
    'IF IYCS = 2 THEN COSTS ARE ENTERED AS $/bbl-y
    Private IDEBT As Integer
    ''' <summary>
    ''' PCTDBT, DBTINT, NYRRPY and NYPAID sit next to IDEBT, and IDEBT, XTCR and the NCT, NCI, ISO,
    ''' ICO2, IYPL and IYCS switches have no same-named control in the declarations above.
    ''' </summary>
    Private PCTDBT As Double
    Private DBTINT As Double
    Private NYRRPY As Double
    Private NYPAID As Double
    Private CCHM As Double
    Private CSCAP As Double
    Private CWAT As Double
    Private CWCAP As Double
    Private WOCOST As Double
    Private WTCOST As Double
    Private WCAP As Double
    Private UNCO As Double
    ''' <summary>
    ''' COSTRT to XSTX are Doubles, and each one except XTCR matches a text box of the same name on
    ''' the economic setup pages.
    ''' </summary>
    Private COSTRT As Double
    Private XDR As Double
    Private XINF As Double
    Private XROY As Double
    Private XSEV As Double
    Private XFIT As Double
    Private XTCR As Double
    Private DTIM As Double
    Private XSTX As Double
    ''' <summary>
    ''' The eight ESC fields pair one to one with the escalation text boxes txtESCPO to txtESCWO.
    ''' </summary>
    Private ESCPO As Double
    Private ESCPG As Double
    Private ESCPI As Double
    Private ESCFO As Double
    Private ESCTR As Double
    Private ESCCT As Double
    Private ESCCI As Double
    Private ESCWO As Double
    Private PATI_String1 As String
    Private PATI_String2 As String
    Private PATI_String3 As String
    Private PATI_String4 As String
    Private PATI_String5 As String
    'chemical prices
    Private POL As Double
    Private POM As Double
    Private POH As Double
    Private PGL As Double
    Private PGM As Double
    Private PGH As Double
    Private PPL As Double
    Private PPM As Double
    Private PPH As Double
    Private PIL As Double
    Private PIM As Double
    Private PIH As Double
    Private FOCL As Double
    Private FOCM As Double
    Private FOCH As Double
    Private OPCL As Double
    Private OPCM As Double
    Private OPCH As Double
    Private TRPL As Double
    Private TRPM As Double
    Private TRPH As Double
    Private CTPL As Double
    Private CTPM As Double
    Private CTPH As Double
    Private CIPL As Double
    Private CIPM As Double
    Private CIPH As Double

    ''' <summary>
    ''' Patterns per year, years 1 to 50 as in the sibling forms. Its length is not linked to the
    ''' five PATI string fields above.
    ''' </summary>
    Private PATI(50) As Double
    ''' <summary>
    ''' Titles, units and values for the economic output are held in separate arrays. The titles
    ''' follow the series order of SelectEconomicSeries (after "Year"); the summary titles and units
    ''' pair by index with the 38 summary values.
    ''' </summary>
    Private EconomicsTitles() As String = {"Year", "Oil Production, MBBL", "Gas Production, MMscf", "Water Production, MBBL", _
        "Surfactant Injected, Mlb", "Polymer Injected, Mlb", "Oil Production Rate, BBL/D", "Gas Production Rate, Mscf/D", _
        "Water Production Rate, BBL/D", "Surfactant Injection Rate, lb/D", "Polymer Injection Rate, lb/D", _
        "Net Oil Sold (Less Royalty), MBBL", "Net Gas Sold (Less Royalty), MMscf", "Mean Price of Oil, $/BBL", _
        "Mean Price of Gas, $/Mscf", "Gross Oil Sales,MM$", "Gross Gas Sales,MM$", "Total Gross Sales,MM$", "Royalty, MM$", _
        "Net Sales,MM$", "Severance Tax/Production, MM$", "Fixed Operating Cost, MM$", "Variable Operating Cost,MM$", _
        "Chemical Purchase Cost,MM$", "Chemical Handling Cost,MM$", "Well Workover Cost,MM$", "Prod Water Treating Cost,MM$", _
        "Overhead, MM$", "Total Operating Cost, MM$", "Net Operating Income, MM$", "Cumulative Net Operating Income, MM$", _
        "Working Capital, MM$", "Tangible Capital, MM$", "Intangible Capital, MM$", "Cumulative Cash Flow Before Taxes, MM$", _
        "State Income Tax, MM$", "Intangibles And Depr, MM$", "Net Taxable Income, MM$", "Federal Income Tax, MM$", _
        "After Tax Cash Flow, MM$", "Cumulative Cash Flow After Taxes, MM$"}
    ''' <summary>
    ''' This table holds 38 summary titles in display order, such as index 4 "Cumulative
    ''' Oil/Chemical Ratio", which pairs with "BBL/lb" in the units table below.
    ''' </summary>
    Private EcoSummaryTitles() As String = {"Project Economic Life", "Cumulative Gross Oil Sold", "Cumulative Gross Gas Sold", _
        "Cumulative Chemicals Purchased", "Cumulative Oil/Chemical Ratio", "Cumulative Net Oil Sold", "Present Value of Net Oil Sold", _
        "Present Value of Total Gross Sales", "Present Value of Total Net Sales", "Total Severance Tax (PV)", _
        "Total Fixed Operating Cost (PV)", "Total Variable Operating Cost (PV)", "Total Chemical Purchased Cost (PV)", _
        "Total Chemical Handling Cost (PV)", "Total Well Workover Cost (PV)", "Total Prod Water Treating Cost (PV)", _
        "Total Overhead (PV)", "Total Operating Cost (PV)", "Total Working Capital (PV)", "Total Tangible Capital Invested (PV)", _
        "Total Intangible Capital (PV)", "Total Capital Investment (PV)", "Total Interest Expense (PV)", "Total Project Expense (PV)", _
        "Total Loan Principal Repayment (PV)", "Discounted Cost Per Disc Net Oil", "Discounted Cash Flow Before Tax", _
        "Average Monetary Discount Rate", "90% Confidence DCF", "Mean Discounted Cash Flow", "10% Confidence DCF", _
        "Standard Deviation of the Mean DCF", "Payout Based on After Tax Mean DCF", "Mean DCF Profit to Investment Ratio", _
        "Mean DCF Profit to Expense Ratio", "Mean DCF Profit Per Disc Net Oil", "Mean Investment Efficiency", "Mean DCF Rate of Return"}
    ''' <summary>
    ''' Keep this array the same length as EcoSummaryTitles. Inserting or removing one entry shifts
    ''' every later unit onto the wrong title, so index 25 "$/BBL" would no longer sit with
    ''' "Discounted Cost Per Disc Net Oil".
    ''' </summary>
    Private EcoSummaryUnits() As String = {"Years", "MBBL", "MMSCF", "Mlb", "BBL/lb", "MBBL", "MBBL", _
        "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", _
        "MM$", "MM$", "MM$", "MM$", "MM$", "MM$", "$/BBL", "MM$", "Percent", "MM$", "MM$", _
        "MM$", "MM$", "YEARS", "P/I", "P/E", "$/BBL", "", "Percent"}
    ''' <summary>
    ''' eSummaryValues is unbounded, so it is Nothing until filled.
    ''' </summary>
    Private eSummaryValues() As Double

    ''' <summary>
    ''' Implements binds these public events to the interface's events, so a host holding the form
    ''' as DocumentInterface can attach handlers without knowing the concrete form type. The handler
    ''' signatures come from the interface's delegate types.
    ''' </summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
#End Region
End Class
