' Declares the designer half of a tabbed Windows Forms window built on DevComponents DotNetBar
' controls, which also serves as a document through DocumentInterface. The fields describe nine
' tabs. Each tab has a tab item, a tab control panel, two group panels, two list boxes and two
' text boxes, and the form also has close and calculate buttons, a highlighter and a style
' manager. The constructor builds these controls through InitializeComponent, and Dispose releases
' the designer's component container. The two events satisfy the interface contract so that
' callers holding the form as a DocumentInterface can subscribe.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmConvert
    Inherits System.Windows.Forms.Form
    Implements DocumentInterface

    ''' <summary>
    ''' InitializeComponent must run first because every WithEvents control field below stays
    ''' Nothing until it is assigned, and touching one earlier throws a NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form dispose its handle and child controls even when
        ' disposing the component container throws.
        Try
            ' When disposing is False the call comes from finalization, so other managed objects
            ' are left alone. The container is Nothing when the designer created no components
            ' that need one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through unchanged lets the base Form apply the same managed versus
            ' unmanaged distinction as this override.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control is held in a WithEvents field, so a method with a matching Handles clause is
    ''' attached automatically when the field is assigned. If a field is reassigned to a new
    ''' control, the handlers move to that control and are detached from the old one.
    ''' </summary>
    Friend WithEvents txtEnergy2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' The tab control groups the nine TabControlPanel and TabItem pairs declared below, one pair
    ''' per tab.
    ''' </summary>
    Friend WithEvents tabConvert As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpLength2 As DevComponents.DotNetBar.Controls.GroupPanel
    ''' <summary>
    ''' Unlike the DotNetBar controls around it, the list boxes are standard System.Windows.Forms
    ''' controls.
    ''' </summary>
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
    ''' <summary>
    ''' The second text box of this tab, txtEnergy2, is declared at the top of the field list
    ''' instead of here. Field order has no effect on behaviour, so the same naming pattern still
    ''' holds for every tab.
    ''' </summary>
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents grpEnergy2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstEnergy2 As System.Windows.Forms.ListBox
    Friend WithEvents grpEnergy1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lstEnergy1 As System.Windows.Forms.ListBox
    Friend WithEvents txtEnergy1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem9 As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager

    ''' <summary>
    ''' Both events are bound to DocumentInterface with Implements, so handlers attached through an
    ''' interface reference and handlers attached through a frmConvert reference reach the same
    ''' event.
    ''' </summary>
    Public Event DocumentCountIncrease As DocumentInterface.DocumentCountIncreaseEventHandler Implements DocumentInterface.DocumentCountIncrease
    Public Event DocumentCountDecrease As DocumentInterface.DocumentCountDecreaseEventHandler Implements DocumentInterface.DocumentCountDecrease
End Class
