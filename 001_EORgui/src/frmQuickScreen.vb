' Declares the designer half of a Windows Forms screening window that implements
' DocumentInterface. It holds the toolbar, tab, chart, grid and input controls, plus fixed
' reference text for eight EOR methods. It also keeps fields for the entered reservoir values and
' a count and percent for each method. The eight reference string arrays run parallel to xValues,
' so one index selects the same method in every table. The constructor runs InitializeComponent
' before any control field is usable, and Dispose frees the component container before handing off
' to the base form.
Option Explicit On

Imports System
Imports System.IO
Imports DevComponents.DotNetBar


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmQuickScreen
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface
    Public Function FilePathAndOrName(ByVal pFilePathAndOrName As DocumentInterface.FilePathAndOrNameEnum) As String Implements DocumentInterface.FilePathAndOrName
    End Function
    Public ReadOnly Property IsDocumentSaved() As Boolean Implements DocumentInterface.IsDocumentSaved
        Get
        End Get
    End Property

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' All controls are declared WithEvents so that handlers in this class can attach to them
    ''' through Handles clauses instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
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
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents chartRadar As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents grpThermalMechanical As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblCombustion As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Despite the lbl prefix, each name ending in 0 is a TextBoxX, declared next to the LabelX
    ''' whose name lacks the 0.
    ''' </summary>
    Friend WithEvents lblCombustion0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSteam As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSteam0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpEnhancedWaterflooding As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblASP As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblASP0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPolymer As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPolymer0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpGasInjection As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblImmiscible As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblImmiscible0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCarbonDioxide As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCarbonDioxide0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblHydrocarbon As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblHydrocarbon0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNitrogen As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNitrogen0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents gridScreen As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents txtPERM As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPERM As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTemperature As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTemperature As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDepth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboComposition As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblComposition As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboThickness As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblThickness As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboFormation As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblFormation As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblOilSaturation As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOilSaturation As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblVISO As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtVISO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPI As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAPI As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents ctmnuTable As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Two culture references are kept so that numbers can be converted either with the fixed
    ''' invariant format or with the user's locale.
    ''' </summary>
    Private invC As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Private curC As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture

#Region "Include user defined EOR and Screening for Data"

    ''' <summary>
    ''' The order of this array defines the index for every criteria table below: 0 Nitrogen, 1
    ''' Hydrocarbon, 2 Carbon Dioxide, 3 Immiscible, 4 ASP family, 5 Polymer, 6 Steam, 7 Combustion.
    ''' Adding or reordering a method means changing all of these arrays in step.
    ''' </summary>
    Dim xValues() As String = {"Nitrogen", "Hydrocarbon", "Carbon Dioxide", "Immiscible", "Micellar / polymer, ASP, alkaline", "Polymer", "Steam", "Combustion"}
    ''' <summary>
    ''' Each table has exactly eight entries. Where an average is given, vbCrLf puts it on a second
    ''' line of the same string. For example, index 6 (Steam) reads "&gt; 10" then "Average 16".
    ''' </summary>
    Dim APIString() As String = {"> 35" & vbCrLf & "Average 48", "> 23" & vbCrLf & "Average 41", "> 22" & vbCrLf & "Average 36", "> 12", _
                                                            "> 20" & vbCrLf & "Average 35", "> 15, < 40", "> 10" & vbCrLf & "Average 16", "> 8 to 13.5" & vbCrLf & "Average 13.5"}
    Dim ViscString() As String = {"< 0.4" & vbCrLf & "Average 0.2", "< 3" & vbCrLf & "Average 0.5", "< 10" & vbCrLf & "Average 1.5", "< 600", _
                                                         "< 35" & vbCrLf & "Average 13", ">10, <150", "< 5,000" & vbCrLf & "Average 1200", "< 200,000" & vbCrLf & "Average 4,700"}
    ''' <summary>
    ''' Entries may span several lines. Index 4 holds three lines joined by vbCrLf, while several
    ''' others are the single text "Not critical".
    ''' </summary>
    Dim CompositionString() As String = {"High % C1-C7", "High % C2-C7", "High % C5-C12", "Not critical", "Light, intermediate." & vbCrLf & "Some organic acids" & vbCrLf & "for alkaline floods", _
                                                             "Not critical", "Some asphaltic" & vbCrLf & "components", "Not critical"}
    Dim OilSaturationString() As String = {"> 0.40" & vbCrLf & "Average 0.75", "> 0.30" & vbCrLf & "Average 0.80", "> 0.20" & vbCrLf & "Average 0.55", "> 0.35" & vbCrLf & "Average 0.70", _
                                                               "> 0.35" & vbCrLf & "Average 0.53", "> 0.70" & vbCrLf & "Average 0.80", "> 0.50" & vbCrLf & "Average 0.72", "> 0.40" & vbCrLf & "Average 0.66"}
    Dim FormationString() As String = {"Sandstone or" & vbCrLf & "Carbonate", "Sandstone or" & vbCrLf & "Carbonate", "Sandstone or" & vbCrLf & "Carbonate", "Not critical", _
                                                        "Sandstone" & vbCrLf & "preferred", "Sandstone" & vbCrLf & "preferred", "High porosity" & vbCrLf & "sandstone", "High porosity" & vbCrLf & "sandstone"}
    Dim ThicknessString() As String = {"Thin unless" & vbCrLf & "dipping", "Thin unless" & vbCrLf & "dipping", "Wide range", "Not critical" & vbCrLf & "if dipping", "Not critical", "Not critical", _
                                                        "> 10 feet", "> 20 feet"}
    ''' <summary>
    ''' The first four methods, the gas injection ones by the xValues order, carry no permeability
    ''' limit. Indices 4 to 7 give a minimum in md, and indices 4 and 5 also give an average.
    ''' </summary>
    Dim PermString() As String = {"Not critical", "Not critical", "Not critical", "Not critical", "> 10 md" & vbCrLf & "Average 450 md", "> 10 md" & vbCrLf & "Average 800 md", "> 50 md", "> 200 md"}
    ''' <summary>
    ''' The direction of the bound differs by method. Indices 0 to 3 give a minimum depth (for
    ''' example index 0 is "&gt; 6000"), while indices 4 to 7 give a maximum (index 7 is "&lt;
    ''' 4500"). Any code that reads these strings must respect which sign each entry carries.
    ''' </summary>
    Dim DepthString() As String = {"> 6000", "> 4000", "> 2500", "> 1800", "< 9000" & vbCrLf & "Average 3250", "< 9000", "< 11500" & vbCrLf & "Average 3500", "< 4500"}
    ''' <summary>
    ''' Only index 6 (Steam) has a lower temperature bound. Indices 4 and 5 have an upper bound of
    ''' 200, and every other entry is "Not critical".
    ''' </summary>
    Dim TempString() As String = {"Not critical", "Not critical", "Not critical", "Not critical", "< 200", "< 200", "> 100", "Not critical"}
    
    ''' <summary>
    ''' These are the entered reservoir properties. The numeric ones are held as Double, while
    ''' formation, thickness and composition are kept as text.
    ''' </summary>
    Dim TitleString As String
    Dim APIGravity As Double
    Dim OilViscosity As Double
    Dim OilSaturation As Double
    Dim Depth As Double
    Dim Temperature As Double
    Dim Permeability As Double
    Dim Formation As String
    Dim Thickness As String
    Dim Composition As String
    ''' <summary>
    ''' There is one Count and Percent pair for each of the eight methods in xValues: Hydro, Carbon,
    ''' Nitro, Immisc, Poly, ASP, Comb and Steam. The field order here does not follow the xValues
    ''' index order.
    ''' </summary>
    Dim HydroCount As Double
    Dim HydroPercent As Double
    Dim CarbonCount As Double
    Dim CarbonPercent As Double
    Dim NitroCount As Double
    Dim NitroPercent As Double
    Dim ImmiscCount As Double
    Dim ImmiscPercent As Double
    Dim PolyCount As Double
    Dim PolyPercent As Double
    Dim ASPCount As Double
    Dim ASPPercent As Double
    Dim CombCount As Double
    Dim CombPercent As Double
    Dim SteamCount As Double
    Dim SteamPercent As Double
    ''' <summary>
    ''' Five grid cell styles are held at form level so the same style objects can be reused for
    ''' many cells of gridScreen instead of being rebuilt for each one.
    ''' </summary>
    Private StyleWhite As C1.Win.C1FlexGrid.CellStyle
    Private StyleOrange As C1.Win.C1FlexGrid.CellStyle
    Private StyleLiteGreen As C1.Win.C1FlexGrid.CellStyle
    Private StyleRed As C1.Win.C1FlexGrid.CellStyle
    Private StyleGreen As C1.Win.C1FlexGrid.CellStyle
#End Region

    ' File name that should be used in Save or Save As File Dialog box
    Private m_FileName As String
    ''' <summary>
    ''' This fixed application title belongs to this form and is kept as a constant so every use
    ''' shares one spelling.
    ''' </summary>
    Private Const APP_NAME As String = "EOR Methods Quick Screening"
    ' Keeps track of when document has been changed to force save before exit.
    Private m_DataDirty As Boolean
    Private EORScreenFileName As String

    ''' <summary>Occurs when document count is decreased.</summary>
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease

    ''' <summary>Occurs when document count is increased.</summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease

    ''' <summary>
    ''' The recent-file list is declared WithEvents, so its events can be handled in this class
    ''' alongside the toolbar and context-menu items.
    ''' </summary>
    Friend WithEvents m_MruList As MruList
    ''' <summary>
    ''' These two context-menu items sit beside ctmnuTable and are declared here rather than in the
    ''' control block above.
    ''' </summary>
    Friend WithEvents ctmnuCopyChartPrediction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ctmnuSaveChartPrediction As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' InitializeComponent creates and lays out the WithEvents controls declared above. Any code
    ''' that touches them must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, not during
            ' finalization. The container is checked because it stays Nothing when no designer
            ' component was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The disposing flag is passed unchanged so the base Form releases its own handles in
            ' the same mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
