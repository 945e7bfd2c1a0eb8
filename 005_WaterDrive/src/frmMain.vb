' Declares the designer-generated half of the main window: a ribbon form whose fields hold every
' control and command object the designer creates, plus a few private fields for runtime state.
' Controls come from three libraries. C1 ribbon and command types supply the ribbon, status bar
' and menus. DevComponents DotNetBar types supply the navigation pane, side bar, tab panels,
' chart-styling items and property grid. System.Windows.Forms supplies the font dialog and image
' list. Dispose releases the designer's component container before handing off to the ribbon form
' base class.
Imports C1.Win.C1Ribbon
Imports WaterDrive.clsGeneral
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only managed components are released, and only when disposing is True, meaning Dispose
        ' was called explicitly rather than from the finalizer. The Nothing check covers a form
        ' torn down before the designer container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the C1RibbonForm and the underlying Form free their
        ' own window handle and resources even when there was no container to dispose.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is Friend WithEvents, so code in the same assembly can reach it and
    ''' methods can attach to its events with a Handles clause. Reassigning one of these fields
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents F1HelpButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    ''' <summary>
    ''' DotNetBar ButtonItem objects live in DotNetBar containers, not in the C1 ribbon collections,
    ''' so they are laid out and raise events through DotNetBar.
    ''' </summary>
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' These items share the PVTChart prefix: a chart selector, marker colour, style and size
    ''' choices, a series colour picker, and copy and save buttons. A change to one chart option
    ''' usually needs the related item in this set kept in step.
    ''' </summary>
    Friend WithEvents cboPVTChart As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents clrpckrPVTMarker As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents cboPVTMarkerStyle As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents cboPVTMarkerSize As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents clrpckrPVTSeries As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents btnCopyPVTChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSavePVTChart As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AboutButton As C1.Win.C1Ribbon.RibbonButton
    ''' <summary>
    ''' The oil tab panel pairs each TextBoxX with a LabelX. The numbered TextBoxX and LabelX fields
    ''' are named in the same order as their pairs.
    ''' </summary>
    Friend WithEvents TabPanelOil As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtAPIGravity As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblAPIGravity As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX8 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX7 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX6 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX5 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxX3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtODensSC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblODensSC As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtOilSG As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblOilSG As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The prediction-charts tab panel holds its own field-name text box and a ComboBoxEx chart
    ''' selector. These are separate from the PVT ComboBoxItem controls above.
    ''' </summary>
    Friend WithEvents TabPanelPredictionCharts As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtFieldName4 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblFieldName4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cboChartPred As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblChartPred As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnScreenCapture As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ExitButton As C1.Win.C1Ribbon.RibbonButton
    ''' <summary>
    ''' The navigation pane hosts NavigationPanePanel containers. The side bar and the navbtn
    ''' buttons declared further down are separate DotNetBar objects placed inside this layout.
    ''' </summary>
    Friend WithEvents NavigationPane As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    ''' <summary>
    ''' A C1CommandHolder owns the C1Command objects. A command appears in a C1CommandMenu only
    ''' through a C1CommandLink, so each mnu command below is reached through the link declared just
    ''' before it. Removing a link hides the command from that menu without deleting the command.
    ''' </summary>
    Friend WithEvents C1CommandHolder1 As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents mnuFile As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink2 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuExit As C1.Win.C1Command.C1Command
    Friend WithEvents mnuHelp As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink6 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuHelpAbout As C1.Win.C1Command.C1Command
    Friend WithEvents mnuWindow As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink21 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuTileHorizontal As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink20 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuTileVertical As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink22 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuCascade As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink23 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' A C1CommandMdiList is a menu entry that the C1 command library fills with the open MDI child
    ''' windows. It sits with the tile and cascade commands under the window menu fields.
    ''' </summary>
    Friend WithEvents C1CommandMdiList1 As C1.Win.C1Command.C1CommandMdiList
    Friend WithEvents mnuOptions As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink28 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuChartAppear As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink18 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuChartOpt As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink29 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuAxisFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink30 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' Legend options form nested menus: the legend menu holds font size, a type submenu (row,
    ''' column, table) and a position submenu. The position submenu holds edge choices, near, center
    ''' and far alignment, and inside and outside placement.
    ''' </summary>
    Friend WithEvents mnuLegend As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink24 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink31 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendType As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink25 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeRow As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink32 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeCol As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink33 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeTable As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink17 As C1.Win.C1Command.C1CommandLink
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
    ''' The standard Windows Forms font dialog; it returns the chosen Font only when ShowDialog
    ''' reports OK.
    ''' </summary>
    Friend WithEvents fdlgText As System.Windows.Forms.FontDialog
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    ''' <summary>
    ''' These ribbon buttons carry the same tile and cascade names as the window menu commands. They
    ''' are distinct objects, so their events are handled separately from the menu commands.
    ''' </summary>
    Friend WithEvents btnTileHorizontal As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnTileVertical As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnCascade As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents SideBar1 As DevComponents.DotNetBar.SideBar
    Friend WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    ''' <summary>
    ''' AdvPropertyGrid shows and edits the public properties of whatever object is assigned as its
    ''' selected object.
    ''' </summary>
    Friend WithEvents chtPropertyGrid As DevComponents.DotNetBar.AdvPropertyGrid
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents DocumentModifiedLabel As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    ''' <summary>
    ''' Images in an ImageList are referenced by index or key. Reordering the list changes which
    ''' image a control bound by index shows.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents SideBarPanelItem1 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents SideBarPanelItem2 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents SideBarPanelItem3 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents SideBarPanelItem4 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents SideBarPanelItem5 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents SideBarPanelItem6 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Each navbtn button is a separate DotNetBar ButtonItem with its own Click event.
    ''' </summary>
    Friend WithEvents navbtnHomogen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnLayered As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnRevWelge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnLayerAssist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnCraigLayers As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnCGM As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnHeterogeneity As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnDysktraLorenz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnVertSweep As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnDPRecoveryPred As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnVerticalConing As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnHorizontalConing As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnMobility As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnEfficiency As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnArealSweep As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnRFs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnfwWOR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnSgt As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnWDRFs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnFitCorey As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnUnits As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents navbtnLogWORDecline As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The colour scheme menu holds toggle buttons, one per visual style name. The toggle state of
    ''' each button is independent unless handlers clear the others.
    ''' </summary>
    Friend WithEvents colorSchemeMenu As C1.Win.C1Ribbon.RibbonMenu
    Friend WithEvents blue2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2007Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents blue2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents silver2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents black2010Button As C1.Win.C1Ribbon.RibbonToggleButton
    Friend WithEvents windows7Button As C1.Win.C1Ribbon.RibbonToggleButton

#Region "Constructors and Global Variables"

    ''' <summary>
    ''' Declared as Int16, so the count it can hold tops out at 32767.
    ''' </summary>
    Private OpenDocuments As Int16
    ''' <summary>
    ''' Stored as a plain String; it is Nothing until something assigns it.
    ''' </summary>
    Private myLicenseFile As String

#End Region

#Region "Picture in Picture Variables"
    ''' <summary>
    ''' A Bitmap wraps a GDI+ image resource, so each replacement of this field leaves the previous
    ''' image to be disposed separately.
    ''' </summary>
    Private MyBitmap As Bitmap

    ''' <summary>
    ''' An Integer counter that starts at 0 when the form is created.
    ''' </summary>
    Private LogoPaintsToSkip As Integer
    ''' <summary>
    ''' A Boolean flag that starts False when the form is created.
    ''' </summary>
    Private ItsThere As Boolean

#End Region
End Class
