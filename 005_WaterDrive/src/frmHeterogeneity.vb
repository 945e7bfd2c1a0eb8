' Declares a Windows Forms document window that holds a PDF document object, a status-bar progress
' child, save-tracking fields, four fixed-capacity per-point arrays, many unsized arrays and
' scalar fields named for statistics. Construction only builds the designer controls. Disposal
' releases the designer component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmHeterogeneity
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose, not when disposing is False,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Friend WithEvents _c1pdf As C1.C1Pdf.C1PdfDocument
    Friend sbcProgressBar As StatusBarChild

#Region " Member variables "

    '' Track whether Save needed
    Private m_DataDirty As Boolean
    Private m_FileName As String

#End Region

#Region " Initialization "

    Private HeteroFileName As String
    Private SetResultColor As System.Drawing.Color
    Private AppUnits As String
    ''' <summary>
    ''' An upper bound of 7500 gives 7501 elements in each of these four arrays, indices 0 to 7500;
    ''' any index past 7500 throws IndexOutOfRangeException.
    ''' </summary>
    Dim Depth(7500) As Double
    Dim Thickness(7500) As Double
    Dim Porosity(7500) As Double
    Dim Permeability(7500) As Double
    Dim NoPoints As Integer

    ''' <summary>
    ''' These arrays have no bounds and stay Nothing until ReDim or assignment, so indexing them
    ''' earlier throws NullReferenceException.
    ''' </summary>
    Dim sDepth() As Double
    Dim sThickness() As Double
    Dim sPorosity() As Double
    Dim sPermeability() As Double
    Dim sLogPerm() As Double
    Dim nValue() As Double
    Dim gPermeability() As Double

    Dim Permh() As Double
    Dim Poroh() As Double
    Dim PermhSum() As Double
    Dim PorohSum() As Double
    Dim nPermhSum() As Double
    Dim nPorohSum() As Double
    Dim sPermh() As Double
    Dim sPoroh() As Double
    Dim sPermhSum() As Double
    Dim sPorohSum() As Double

    Dim AvgLogPerm As Double
    Dim VarLogPerm As Double
    Dim StdLogPerm As Double
    Dim AvgLPerm As Double
    Dim StdLPerm As Double
    Dim MaxPerm As Double
    Dim MinPerm As Double
    Dim MaxPoro As Double
    Dim MinPoro As Double
    Dim AvgPerm As Double
    Dim VarPerm As Double
    Dim StdPerm As Double
    Dim AvgPoro As Double
    Dim VarPoro As Double
    Dim StdPoro As Double
    Dim GeoPerm As Double
    Dim HarPerm As Double
    Dim MedPerm As Double
    Dim GeoPoro As Double
    Dim HarPoro As Double
    Dim MedPoro As Double

    Dim LorenzN() As Double
    Dim LorenzD() As Double
    Dim LorenzNo As Double
    Dim P50Perm As Double
    Dim P841Perm As Double
    Dim LP50Perm As Double
    Dim LP841Perm As Double
    Dim DY As Double
#End Region

    ''' <summary>
    ''' The four sized arrays are allocated by their field initializers before InitializeComponent
    ''' runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
