' Windows Forms document window, marked designer-generated, that implements DocumentInterface,
' holds input and result controls as WithEvents fields, and keeps several Double arrays for its
' methods to share. The constructor builds the controls, and Dispose releases the component
' container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmVertSweep
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' These are declared to satisfy DocumentInterface, so code holding the form through that
    ''' interface can subscribe to them.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses; the fields
    ''' stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents grpMobility As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtMobility As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblMobility0 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkrw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblkrw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtkro As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblkro As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUw As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtUo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblUo As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSwc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txtWOR As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblWOR As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtfw As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblfw As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblSwc As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cboMethod As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblDykstra As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMethod As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtDykstra As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblEv As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEv As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' VB array bounds are upper indices, so RSw and VSw hold 12 entries (0 to 11) and Mratio holds
    ''' 62; every array starts zeroed.
    ''' </summary>
    Dim RSw(11) As Double
    Dim Mratio(61) As Double
    ''' <summary>
    ''' All the two-dimensional arrays have 62 columns, the same length as Mratio; WOR1 has 10 rows,
    ''' WOR5 has 11, and WOR25, WOR100 and z_val1 have 12.
    ''' </summary>
    Dim WOR1(9, 61) As Double
    Dim WOR5(10, 61) As Double
    Dim WOR25(11, 61) As Double
    Dim WOR100(11, 61) As Double
    Dim VSw(11) As Double
    Dim z_val1(11, 61) As Double

    ''' <summary>
    ''' InitializeComponent must run first, because every control field is Nothing before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' The container is released only on an explicit Dispose call, and is skipped when it
            ' was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
