' Holds the main window as a designer-generated ribbon form. It declares the window's controls,
' ribbon buttons, command menus and side-bar items, plus a few form-level state fields. It also
' overrides Dispose so the designer's component container is released along with the form. No
' field receives a value here, so each stays Nothing, zero or False until construction code
' assigns it. Because the controls are declared WithEvents, any Handles clause bound to one
' attaches when its field is set. Importing the Chart class itself, rather than a namespace,
' brings its shared members into scope unqualified.
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Windows
Imports C1.Win.C1Ribbon
Imports C1.Win.C1Command
Imports System.Windows.Forms.DataVisualization.Charting.Chart
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits C1.Win.C1Ribbon.C1RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not from the finalizer, so managed
        ' components are touched only then. AndAlso short-circuits, so a form whose container was
        ' never created skips the call instead of raising NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component that was added to it, so those
            ' components are released before the form itself.
            components.Dispose()
        End If
        ' This runs whether or not the container existed, so the base ribbon form still tears down
        ' its handle and child controls. Calling it last lets the components be disposed while the
        ' form is still intact.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code elsewhere in the assembly reach these objects and lets Handles
    ''' clauses attach automatically. Reassigning the field moves those handlers to the new object,
    ''' and setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents F1HelpButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    ''' <summary>
    ''' Controls from two libraries sit side by side here: the C1 ribbon, status bar and command
    ''' menus, and the DotNetBar items, panels and text boxes.
    ''' </summary>
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The PVT chart items form a group: a chart selector, marker colour, style and size pickers, a
    ''' series colour picker, and copy and save buttons.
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
    ''' The oil tab panel's fields come in text box and label pairs, and each TextBoxX is declared
    ''' just before its LabelX, including the generically numbered ones.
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
    ''' The prediction chart tab's fields use standard Windows Forms controls rather than DotNetBar
    ''' ones.
    ''' </summary>
    Friend WithEvents TabPanelPredictionCharts As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtFieldName4 As System.Windows.Forms.TextBox
    Friend WithEvents lblFieldName4 As System.Windows.Forms.Label
    Friend WithEvents cboChartPred As System.Windows.Forms.ComboBox
    Friend WithEvents lblChartPred As System.Windows.Forms.Label
    Friend WithEvents btnScreenCapture As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ExitButton As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents NavigationPane As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents SideBar1 As DevComponents.DotNetBar.SideBar
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' The command holder owns the C1 commands. Each C1CommandLink field pairs with the command or
    ''' submenu declared after it, which is how that item is placed in its parent menu.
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
    Friend WithEvents C1CommandMdiList1 As C1.Win.C1Command.C1CommandMdiList
    Friend WithEvents mnuOptions As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink28 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' Chart appearance nests deeper than the other menus, because its legend submenu contains its
    ''' own type and position submenus.
    ''' </summary>
    Friend WithEvents mnuChartAppear As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink18 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuChartOpt As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink29 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuAxisFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink30 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegend As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink24 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendFontSize As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink31 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' Row, column and table are three independent commands, and nothing declared here groups them
    ''' as exclusive choices.
    ''' </summary>
    Friend WithEvents mnuLegendType As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink25 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeRow As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink32 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeCol As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink33 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents mnuLegendTypeTable As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink17 As C1.Win.C1Command.C1CommandLink
    ''' <summary>
    ''' The position submenu mixes edge choices (top, bottom, left, right), alignment choices (near,
    ''' center, far) and docking choices (inside, outside) in one list.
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
    ''' FontDialog is the standard Windows Forms font picker. ShowDialog returns a DialogResult, and
    ''' the Font property carries the chosen font.
    ''' </summary>
    Friend WithEvents fdlgText As System.Windows.Forms.FontDialog
    Friend WithEvents chtPropertyGrid As DevComponents.DotNetBar.AdvPropertyGrid
    Friend WithEvents RibbonSeparator1 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents btnTileHorizontal As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnTileVertical As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnCascade As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonSeparator2 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    ''' <summary>
    ''' Each side-bar panel item is followed by two ButtonItems, an action button and then a Help
    ''' button.
    ''' </summary>
    Friend WithEvents SideBarPanelItem7 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents btnQuickScreen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreenHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem1 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuC02Execute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuC02Help As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem4 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuPolymerExecute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuPolymerHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem2 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuChemicalExecute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuChemicalHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem3 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuInsituExecute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuInsituHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem5 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuSteamExecute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSteamHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SideBarPanelItem6 As DevComponents.DotNetBar.SideBarPanelItem
    Friend WithEvents mnuInfillExecute As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuInfillHelp As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' ImageList holds images that other controls can reference by index or key.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents DocumentModifiedLabel As C1.Win.C1Ribbon.RibbonLabel

    ''' <summary>
    ''' Short is a 16-bit signed integer, so with VB's default overflow checking, incrementing past
    ''' 32767 raises OverflowException.
    ''' </summary>
    Dim OpenDocuments As Short
    Dim myLicenseFile As String
    ''' <summary>
    ''' MdiClient is the Windows Forms control that fills an MDI parent's client area and hosts its
    ''' child windows.
    ''' </summary>
    Friend WithEvents cli As System.Windows.Forms.MdiClient
    ''' <summary>
    ''' These fields are declared with Dim at class level, so they are Private to the form and start
    ''' as Nothing, zero and False respectively.
    ''' </summary>
    Dim MyBitmap As Bitmap
    Dim LogoPaintsToSkip As Integer
    Dim ItsThere As Boolean

End Class
