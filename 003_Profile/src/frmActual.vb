Imports DevComponents.DotNetBar
Imports C1.C1Excel
Imports C1.C1Excel.C1XLBook
Imports C1.C1Pdf

Partial Public Class frmActual
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Fields are set before InitializeComponent so they already hold values if a handler runs
    ''' while the designer code sets control properties.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        APP_NAME = "Analyse Actual Profile"
        ' Array bounds in VB are upper indices, so each history array holds 1001 entries (indices
        ' 0 to 1000). Every Hist array gets the same bound, so any index valid in one is valid in
        ' all.
        HistMonth = New Date(1000) {}
        HistProdDays = New Double(1000) {}
        HistOilVolume = New Double(1000) {}
        HistWaterVolume = New Double(1000) {}
        HistGasVolume = New Double(1000) {}
        HistWatercut = New Double(1000) {}
        HistGOR = New Double(1000) {}
        HistCGR = New Double(1000) {}
        HistCumOilVolume = New Double(1000) {}
        HistCumWaterVolume = New Double(1000) {}
        HistCumGasVolume = New Double(1000) {}
        HistCDOilRate = New Double(1000) {}
        HistCDWaterRate = New Double(1000) {}
        HistCDGasRate = New Double(1000) {}
        HistCDLiquidRate = New Double(1000) {}
        HistPDOilRate = New Double(1000) {}
        HistPDWaterRate = New Double(1000) {}
        HistPDGasRate = New Double(1000) {}
        HistPDLiquidRate = New Double(1000) {}
        SelectPoints = False
        ' The selected time and rate arrays hold 1001 entries each, matching the history arrays.
        SelectTime = New Double(1000) {}
        SelectRate = New Double(1000) {}
        Predefinedfw = True
        oldEarlyValue = 0
        oldLateValue = 0
        model = 0
        ' Bound 2 gives three elements, indices 0 to 2.
        solution = New Double(2) {}

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed members are released only when disposing is True; on the finalizer path they may
        ' already be collected.
        If disposing Then
            ' components may be Nothing, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events. Assigning a new
    ''' instance to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents cboMainChart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents chartMain As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cmnuChart As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuYAxisScale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuYAxisLinear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuYAxisLog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRegress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuSelectPoints As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuEndSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuColorPDRate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMarkerSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyChartMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveChartMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCopyGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSelectChart As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblInPlace As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRecovery As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkAnchor As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rdoDecline3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoDecline2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rdoDecline1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblDecln As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDeclA As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDeclQi As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDeclQa As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTa As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblNpa As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpCustomise As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblLateCurve As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblEarlyCurve As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAbandfw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRF As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkChart As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents odlgTextFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtRecovery As System.Windows.Forms.TextBox
    Friend WithEvents sdlgTextFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtInPlace As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtTa As System.Windows.Forms.TextBox
    Friend WithEvents txtNpa As System.Windows.Forms.TextBox
    Friend WithEvents txtDeclQa As System.Windows.Forms.TextBox
    Friend WithEvents txtDecln As System.Windows.Forms.TextBox
    Friend WithEvents txtDeclA As System.Windows.Forms.TextBox
    Friend WithEvents txtDeclQi As System.Windows.Forms.TextBox
    Friend WithEvents txtAbandfw As System.Windows.Forms.TextBox
    Friend WithEvents txtRF As System.Windows.Forms.TextBox
    Friend WithEvents udLate As System.Windows.Forms.NumericUpDown
    Friend WithEvents udEarly As System.Windows.Forms.NumericUpDown
    Friend WithEvents C1FlexInput As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FlexCalculate As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
#End Region

End Class
