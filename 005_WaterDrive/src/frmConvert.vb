' Declares the designer-managed part of a Windows form that holds a DotNetBar tab control with
' nine tabs. Each tab carries two group panels, and each group panel pairs a list box with a text
' box. Calculate and Close buttons and a validator highlighter sit alongside the tabs. The form
' takes part in DocumentInterface by exposing that interface's two document-count events. The
' constructor builds the controls through InitializeComponent, and Dispose releases the component
' container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is declared WithEvents, so handlers bound with a Handles clause follow
    ''' whatever object the field holds; assigning a new control to a field moves those handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' The tab control contains nine TabControlPanel and TabItem pairs, numbered 1 to 9; each
    ''' TabItem is declared after the controls of its own panel.
    ''' </summary>
    Friend WithEvents tabConvert As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    ''' <summary>
    ''' The same shape repeats on every tab: a group panel suffixed 1 and one suffixed 2, each
    ''' holding a ListBox and a TextBoxX with the matching suffix. Some tabs declare side 2 before
    ''' side 1, but declaration order has no effect on layout or on which control a name refers to.
    ''' </summary>
    Friend WithEvents grpLength2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstLength2 As System.Windows.Forms.ListBox
    Friend WithEvents txtLength2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpLength1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstLength1 As System.Windows.Forms.ListBox
    Friend WithEvents txtLength1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpArea1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstArea1 As System.Windows.Forms.ListBox
    Friend WithEvents txtArea1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpArea2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstArea2 As System.Windows.Forms.ListBox
    Friend WithEvents txtArea2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpVolume2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstVolume2 As System.Windows.Forms.ListBox
    Friend WithEvents txtVolume2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpVolume1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstVolume1 As System.Windows.Forms.ListBox
    Friend WithEvents txtVolume1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpMass1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstMass1 As System.Windows.Forms.ListBox
    Friend WithEvents txtMass1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpMass2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstMass2 As System.Windows.Forms.ListBox
    Friend WithEvents txtMass2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpDensity1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstDensity1 As System.Windows.Forms.ListBox
    Friend WithEvents txtDensity1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpDensity2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstDensity2 As System.Windows.Forms.ListBox
    Friend WithEvents txtDensity2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpVelocity2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstVelocity2 As System.Windows.Forms.ListBox
    Friend WithEvents txtVelocity2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpVelocity1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstVelocity1 As System.Windows.Forms.ListBox
    Friend WithEvents txtVelocity1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpPressure1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstPressure1 As System.Windows.Forms.ListBox
    Friend WithEvents txtPressure1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpPressure2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstPressure2 As System.Windows.Forms.ListBox
    Friend WithEvents txtPressure2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem7 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpTemp2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstTemp2 As System.Windows.Forms.ListBox
    Friend WithEvents txtTemp2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpTemp1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstTemp1 As System.Windows.Forms.ListBox
    Friend WithEvents txtTemp1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem8 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpEnergy2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstEnergy2 As System.Windows.Forms.ListBox
    Friend WithEvents txtEnergy2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents grpEnergy1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstEnergy1 As System.Windows.Forms.ListBox
    Friend WithEvents txtEnergy1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' These two buttons sit outside the tab control, so they stay reachable whichever tab is
    ''' selected.
    ''' </summary>
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX

#Region "Field and custom events."
    ''' <summary>
    ''' Each event uses the delegate type defined on DocumentInterface, which the Implements clause
    ''' requires. Code holding the form as a DocumentInterface subscribes to these same events.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
#End Region

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent has run, so any code that touches
    ''' a control must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally lets the base class release the window handle and child controls even
        ' when disposing the container throws.
        Try
            ' The container can be Nothing when no designer component needed one. When disposing
            ' is False, the call comes from finalization, and other managed objects are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs on both the explicit and the finalizer paths, passing the same flag so the
            ' base form can make the same managed-versus-unmanaged distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
