' Declares the controls and calculation state of the horizontal well coning form, a partial
' Windows Forms class that also implements DocumentInterface. Fields carry the reservoir, fluid
' and well inputs as plain Doubles, with fixed-size arrays for rates, times, grid values and
' imported history points. The constructor builds the control tree through InitializeComponent,
' and Dispose releases the designer's component container before handing off to the base form.
' Every field is instance state, so each open form keeps its own copy of inputs and results.
Imports System.IO
Imports C1.Win.C1FlexGrid

Imports WaterDrive.MiscMathRoutines
Imports WaterDrive.Constants
Imports WaterDrive.FileIO
Imports C1.C1Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHConing
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field starts as Nothing; event handlers declared with Handles clauses on
    ''' these fields attach only when a control is assigned to the field, and detach from the old
    ''' control if the field is reassigned.
    ''' </summary>
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents mnuBar As DevComponents.DotNetBar.Bar
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnRecentFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPDF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cboAppUnits As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControl1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpTimeBT As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblTimeBT2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTimeBT1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCalculate As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpOptHeight As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblOptHeight As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpCritRate As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblCritRate4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCritRate3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCritRate2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblCritRate1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnShowWell As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblWellLength As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboCalculate As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblWellRadius As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboGasDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblXe As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblYe As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSwc As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSor As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboOilDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cboWatDensityRC As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents C1FlexGridResults As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents barChart As DevComponents.DotNetBar.Bar
    Friend WithEvents btnMarkerSize As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopyChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDisplay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispPA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents btnCalcActual As DevComponents.DotNetBar.ButtonX
    Friend WithEvents grpHistory As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents C1FlexHistory As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents btnImportCSV As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblTimeBT5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents updnkv As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblkvkh As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblkh As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblkv As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTimeBT3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTimeBT4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents btnExample As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Being a Private Const, this caption text is fixed for every instance of the form and is not
    ''' visible outside the class.
    ''' </summary>
    Private Const APP_NAME As String = "Horizontal Well Coning Calculations"  'Set it to anything you want
    ''' <summary>
    ''' Not given an initializer, so a newly constructed form starts with the flag False, as if
    ''' nothing had been modified.
    ''' </summary>
    Private m_DataDirty As Boolean      'Flag: data has been modified
    Private m_FileName As String        'Holds current file name

    'Handles recent files

    Dim AppUnits As String
    Dim ConingFileName As String
    ''' <summary>
    ''' Explicitly starts False, so any code testing it sees "no successful calculation" until
    ''' something sets it True.
    ''' </summary>
    Private CalcSuccess As Boolean = False

    Dim GasDens As Double
    Dim OilDens As Double
    Dim WatDens As Double
    Dim GasDensUnits As Integer
    Dim OilDensUnits As Integer
    Dim WatDensUnits As Integer
    Dim Thickness As Double
    Dim GOCThickness As Double
    Dim OWCThickness As Double
    Dim WellLength As Double
    Dim WellRadius As Double
    Dim Xe As Double
    Dim Ye As Double
    Dim kh As Double
    Dim kv As Double
    Dim Poro As Double
    Dim Muo As Double
    Dim Muw As Double
    Dim Bo As Double
    Dim Bw As Double
    Dim EPkro As Double
    Dim EPkrw As Double
    Dim WaterThick As Double
    Dim Rhow As Double
    Dim Rhoo As Double
    Dim Rhog As Double
    Dim Sor As Double
    Dim Swc As Double
    Dim OilRate As Double
    ''' <summary>
    ''' VB array bounds are upper indices, not lengths, so this holds 5 values at indices 0 through
    ''' 4; tBT(2) below likewise holds 3.
    ''' </summary>
    Dim Oil_criticalrate(4) As Double
    Dim tBT(2) As Double
    Dim OLDGasDensity As Integer
    Dim OLDOilDensity As Integer
    Dim OLDWatDensity As Integer
    ''' <summary>
    ''' x_val holds 5 entries (0..4) and y_val 42 (0..41); z_val and z_val2 use the same bounds, 5
    ''' by 42 = 210 cells each, so z_val(i, j) lines up with x_val(i) and y_val(j) for every valid
    ''' pair.
    ''' </summary>
    Dim x_val(4) As Double
    Dim y_val(41) As Double
    Dim z_val(4, 41) As Double
    Dim z_val2(4, 41) As Double
    ''' <summary>
    ''' DensD and the eight C arrays all share upper bound 10, giving 11 entries each, so one index
    ''' i addresses matching entries across all nine arrays.
    ''' </summary>
    Dim DensD(10) As Double
    Dim C0(10) As Double
    Dim C1a(10) As Double
    Dim C2(10) As Double
    Dim C3(10) As Double
    Dim C0B(10) As Double
    Dim C1B(10) As Double
    Dim C2B(10) As Double
    Dim C3B(10) As Double
    ''' <summary>
    ''' These four arrays all share upper bound 40, so each holds 41 values and index k refers to
    ''' the same position in every one; code looping to 40 stays in range, but index 41 would throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim timeRatio(40) As Double
    Dim fwcalc(40) As Double
    Dim timeOzkan(40) As Double
    Dim timePapa(40) As Double
    ''' <summary>
    ''' Marker and color settings come in matching OR, Pa and Act triplets; the Integers start at 0,
    ''' the Colors at Color.Empty and the two Display flags at False until assigned.
    ''' </summary>
    Dim SelectMarkerOR As Integer
    Dim SelectMarkerPa As Integer
    Dim SelectMarkerAct As Integer
    Dim SelectColorOR As System.Drawing.Color
    Dim SelectColorPa As System.Drawing.Color
    Dim SelectColorAct As System.Drawing.Color
    Dim DispOR As Boolean
    Dim DispPa As Boolean
    ''' <summary>
    ''' ActTime and ActWatercut both have upper bound 6000, so together they can hold at most 6001
    ''' paired points; writing a 6002nd pair would throw IndexOutOfRangeException rather than grow
    ''' the arrays.
    ''' </summary>
    Dim ActTime(6000) As Double
    Dim ActWatercut(6000) As Double
    Dim NoNpPoints As Integer

#Region "Document Interface"

    'Occurs when a document instance decrements the number of dirty documents

    'Occurs when a documnt instance increases the document count

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used; until it does, the WithEvents
    ''' fields above are still Nothing and touching them raises NullReferenceException.
    ''' </summary>
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees MyBase.Dispose runs even when disposing the component
        ' container throws, so the form's own window handle and resources are still released.
        Try
            ' The container is released only on an explicit Dispose (disposing True); when
            ' disposing is False, managed objects are left alone, and the AndAlso short-circuit
            ' skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same disposing flag on lets the base Form apply the identical
            ' managed-versus-unmanaged distinction for its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
