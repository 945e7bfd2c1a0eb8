' Holds the designer-declared part of the main window, a C1 ribbon form: the Dispose override, the
' components container, and the command, ribbon, sidebar and navigation fields that the designer
' code fills and the form's event handlers use. Each Friend WithEvents field lets any method with
' a Handles clause on that field receive its events, and assigning a new object to the field moves
' those handlers to it. The plain Dim fields at the end are private per-form state, starting at
' their default values (zero, Nothing or False).
Imports C1.C1Excel
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Reflection.Assembly
Imports System.Environment
Imports System.Resources
Imports System.Drawing.Imaging
Imports System.Runtime.CompilerServices
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, where other managed objects
        ' may already be finalized, so the container is only released on an explicit dispose. The
        ' Nothing check covers a form with no components created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the ribbon form base class can release its own resources after the
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' In C1Command a C1Command holds the action and state, while a C1CommandLink is the entry a
    ''' menu shows for it. This is why most commands here are declared beside a link field.
    ''' </summary>
    Friend WithEvents mnuLegendTypeCol As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink33 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeTable As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink17 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' This field is a C1CommandMenu rather than a plain command, so it can hold its own list of
    ''' links, such as the ones declared after it.
    ''' </summary>
    Friend WithEvents mnuLegendPosition As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink26 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTop As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink34 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendBottom As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink35 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendLeft As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink36 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendRight As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink37 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendNear As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink38 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendCenter As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink39 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendFar As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink40 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendInside As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink41 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendOutside As C1.Win.C1Command.C1Command
    ''' <summary>
    ''' A FontDialog returns the chosen font only after ShowDialog returns OK. If the user cancels,
    ''' its Font property stays at its previous value.
    ''' </summary>
    Friend WithEvents fdlgText As System.Windows.Forms.FontDialog
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    ''' <summary>
    ''' Ribbon buttons raise Click; the separators around them only draw a divider and carry no
    ''' events.
    ''' </summary>
    Friend WithEvents btnTileHorizontal As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnTileVertical As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnCascade As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents chtPropertyGrid As DevComponents.DotNetBar.AdvPropertyGrid
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The SideBar holds the SideBarPanelItem groups, and the ButtonItem fields declared after each
    ''' group name the buttons shown under it.
    ''' </summary>
    Friend WithEvents SideBar1 As DevComponents.DotNetBar.SideBar
    Friend WithEvents SideBarPanelItem1 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnConvert As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAPItoSG As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnfwWOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRFs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRFT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAreaRadius As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem2 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnPVTCorrelate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMMP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDewPoint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem3 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnMobility As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnArealSweep As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWDRFs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem4 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnGasBHP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem5 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnDeclineExponents As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem6 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnOilWellPI As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem7 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnDistribution As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents DocumentModifiedLabel As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents colorSchemeMenu As C1.Win.C1Ribbon.RibbonMenu
    ''' <summary>
    ''' Unlike RibbonButton, a RibbonToggleButton keeps a Pressed state between clicks. Nothing in
    ''' the control itself clears the other toggles, so handlers must manage any one-of-many choice.
    ''' </summary>
    Friend WithEvents blue2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents blue2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents windows7Button As C1.Win.C1Ribbon.RibbonToggleButton

    ''' <summary>
    ''' Int16 holds at most 32767, and adding past that in checked arithmetic throws an
    ''' OverflowException.
    ''' </summary>
    Dim OpenDocuments As Int16
    ''' <summary>
    ''' Stays Nothing until assigned, so code reading it before then must handle Nothing.
    ''' </summary>
    Dim myLicenseFile As String

    ''' <summary>
    ''' An MdiClient is the area of an MDI parent that hosts its child windows. Declaring it
    ''' WithEvents lets the form handle its events, such as painting.
    ''' </summary>
    Friend WithEvents cli As System.Windows.Forms.MdiClient
    Dim MyBitmap As Bitmap
    ''' <summary>
    ''' Starts at 0 like any Integer field until code assigns it.
    ''' </summary>
    Dim LogoPaintsToSkip As Integer
    Dim ItsThere As Boolean
End Class
