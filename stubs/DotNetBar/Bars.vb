' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the controls that show items (Bar, ContextMenuBar, SideBar,
' NavigationPane) and the DotNetBarManager that ties dock sites to a form.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A tool bar or menu bar: shows its Items (buttons, drop-downs, labels, combo boxes) in a row.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Holds the bar's items, so that they have a parent like any sub-item.</summary>
        Friend ReadOnly Container As New BaseItem
        Protected ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden,
                                                        .AutoSize = False, .CanOverflow = True, .Stretch = True}
        Private _images As ImageList
        Private _initializing As Boolean

        Public Sub New()
            Strip.Font = Font
            Controls.Add(Strip)
            AddHandler Container.ItemsChanged, Sub(s, e) Rebuild()
            AddHandler Strip.LayoutCompleted, AddressOf StripLayoutCompleted
        End Sub

        Private _relayout As Boolean

        ' Mono, taking an item back from the overflow menu onto the bar, lays that menu out with the item
        ' still in it, which moves the item off its place on the bar: one more layout, once this one is
        ' over, puts it back.
        Private Sub StripLayoutCompleted(sender As Object, e As EventArgs)
            If _relayout OrElse Not Strip.IsHandleCreated OrElse Strip.InvokeRequired Then Return
            _relayout = True
            Strip.BeginInvoke(New Action(Sub()
                                             Strip.PerformLayout()
                                             _relayout = False
                                         End Sub))
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return Container.SubItems
            End Get
        End Property

        Public Property Images As ImageList
            Get
                Return _images
            End Get
            Set(value As ImageList)
                _images = value
                Strip.ImageList = value
                Rebuild()
            End Set
        End Property

        Public Property Style As eDotNetBarStyle
        Public Property Stretch As Boolean
        Public Property DockSide As eDockSide
        Public Property AntiAlias As Boolean

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Strip.Font = Font
        End Sub

        ''' <summary>Shows the items afresh.</summary>
        Protected Overridable Sub Rebuild()
            If _initializing Then Return
            BaseItem.FillItems(Strip.Items, Items, False)
        End Sub

        Public Overrides Sub Refresh()
            For Each it In Items
                it.Refresh()
            Next
            MyBase.Refresh()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub
    End Class

    ''' <summary>Holds menus that open on a right click: SetContextMenuEx gives a control the sub-items of
    ''' a ButtonItem as its context menu. The bar itself is not seen on the form.</summary>
    Public Class ContextMenuBar
        Inherits Bar

        Private ReadOnly _menus As New Dictionary(Of Control, ContextMenuStrip)
        Private ReadOnly _targets As New Dictionary(Of Control, BaseItem)

        Public Sub New()
            Visible = False
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each m In _menus.Values
                    BaseItem.ReleaseAll(m.Items)
                    m.Items.Clear()
                    m.Dispose()
                Next
                _menus.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            If control Is Nothing Then Return
            If item Is Nothing Then
                If _menus.ContainsKey(control) Then
                    If control.ContextMenuStrip Is _menus(control) Then control.ContextMenuStrip = Nothing
                    _menus.Remove(control)
                    _targets.Remove(control)
                End If
                Return
            End If
            _targets(control) = item
            Dim menu As ContextMenuStrip = Nothing
            If Not _menus.TryGetValue(control, menu) Then
                menu = New ContextMenuStrip()
                Dim target = control
                AddHandler menu.Opening,
                    Sub(s, e)
                        Dim owner = _targets(target)
                        menu.ImageList = Images
                        menu.Font = Font
                        BaseItem.FillItems(menu.Items, owner.SubItems, True)
                        e.Cancel = (menu.Items.Count = 0)
                    End Sub
                _menus(control) = menu
            End If
            control.ContextMenuStrip = menu
        End Sub
    End Class

    ''' <summary>A side bar: a stack of panels (SideBarPanelItem); the expanded panel lists its buttons.</summary>
    Public Class SideBar
        Inherits Control

        Friend ReadOnly Container As New BaseItem
        Private ReadOnly _strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden,
                                                       .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .AutoSize = False}
        Private _expanded As SideBarPanelItem

        Public Sub New()
            _strip.Font = Font
            Controls.Add(_strip)
            AddHandler Container.ItemsChanged, Sub(s, e) Rebuild()
        End Sub

        Public ReadOnly Property Panels As SubItemsCollection
            Get
                Return Container.SubItems
            End Get
        End Property

        Public Property ExpandedPanel As SideBarPanelItem
            Get
                Return _expanded
            End Get
            Set(value As SideBarPanelItem)
                _expanded = value
                Rebuild()
            End Set
        End Property

        Public Property BorderStyle As eBorderType
        Public Property Style As eDotNetBarStyle
        Public Property ThemeAware As Boolean
        Public Property UsingSystemColors As Boolean

        Public Property Images As ImageList
            Get
                Return _strip.ImageList
            End Get
            Set(value As ImageList)
                _strip.ImageList = value
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _strip.Font = Font
        End Sub

        Private Sub PanelItemsChanged(sender As Object, e As EventArgs)
            Rebuild()
        End Sub

        Private Sub Rebuild()
            BaseItem.ReleaseAll(_strip.Items)
            _strip.Items.Clear()
            For Each p In Panels.OfType(Of SideBarPanelItem)()
                ' The designer fills a panel's buttons after it hands the panel to the side bar.
                RemoveHandler p.ItemsChanged, AddressOf PanelItemsChanged
                AddHandler p.ItemsChanged, AddressOf PanelItemsChanged
                Dim header = CType(p.CreateView(False), ToolStripButton)
                header.Font = New Font(Font, If(p.FontBold, FontStyle.Bold, FontStyle.Regular))
                header.Checked = (p Is _expanded)
                Dim panel = p
                ' Shown afresh once the click is over: a strip cleared inside its own item's Click
                ' takes the next click on an item as a mere highlight.
                AddHandler header.Click, Sub(s, e) BeginInvoke(New Action(Sub() ExpandedPanel = panel))
                _strip.Items.Add(header)
                If p Is _expanded Then
                    For Each it In p.SubItems
                        If it.BeginGroup Then _strip.Items.Add(New ToolStripSeparator())
                        Dim v = it.CreateView(False)
                        v.Margin = New Padding(12, 1, 0, 2)
                        v.TextAlign = ContentAlignment.MiddleLeft
                        _strip.Items.Add(v)
                    Next
                End If
            Next
        End Sub
    End Class

    ''' <summary>A navigation pane: a title, the panel of the chosen button, and the buttons (Items) at the bottom.</summary>
    Public Class NavigationPane
        Inherits Control

        Friend ReadOnly Container As New BaseItem
        Private ReadOnly _buttons As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden,
                                                        .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .AutoSize = True}

        Public Sub New()
            _TitlePanel = New PanelEx With {.Dock = DockStyle.Top, .Height = 24}
            _TitlePanel.Style.Alignment = StringAlignment.Near
            _buttons.Font = Font
            Controls.Add(_buttons)
            Controls.Add(_TitlePanel)
            AddHandler Container.ItemsChanged, Sub(s, e) Rebuild()
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return Container.SubItems
            End Get
        End Property

        Public ReadOnly Property TitlePanel As PanelEx

        Public Property Style As eDotNetBarStyle
        Public Property NavigationBarHeight As Integer
        Public Property ItemPaddingTop As Integer
        Public Property ItemPaddingBottom As Integer
        Public Property ConfigureItemVisible As Boolean = True
        Public Property ConfigureAddRemoveVisible As Boolean = True
        Public Property ConfigureNavOptionsVisible As Boolean = True
        Public Property ConfigureShowHideVisible As Boolean = True
        Public Property CanCollapse As Boolean

        Public Property Images As ImageList
            Get
                Return _buttons.ImageList
            End Get
            Set(value As ImageList)
                _buttons.ImageList = value
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _buttons.Font = Font
        End Sub

        ''' <summary>The button whose panel is shown.</summary>
        Private ReadOnly Property CheckedButton As ButtonItem
            Get
                Dim b = Items.OfType(Of ButtonItem)().FirstOrDefault(Function(i) i.Checked)
                Return If(b, Items.OfType(Of ButtonItem)().FirstOrDefault())
            End Get
        End Property

        Private Sub Rebuild()
            BaseItem.FillItems(_buttons.Items, Items, False)
            For Each v As ToolStripItem In _buttons.Items
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                v.ImageAlign = ContentAlignment.MiddleLeft
                v.TextAlign = ContentAlignment.MiddleLeft
                v.Margin = New Padding(0, ItemPaddingTop, 0, ItemPaddingBottom)
            Next
            For Each b In Items.OfType(Of ButtonItem)()
                RemoveHandler b.CheckedChanged, AddressOf ButtonChecked
                AddHandler b.CheckedChanged, AddressOf ButtonChecked
            Next
            ShowSelected()
        End Sub

        Private Sub ButtonChecked(sender As Object, e As EventArgs)
            ShowSelected()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is NavigationPanePanel Then
                e.Control.BringToFront()
                ShowSelected()
            End If
        End Sub

        ''' <summary>Shows the panel of the checked button and puts its text in the title.</summary>
        Friend Sub ShowSelected()
            Dim sel = CheckedButton
            For Each p In Controls.OfType(Of NavigationPanePanel)()
                p.Visible = (p.ParentItem Is sel)
            Next
            If sel IsNot Nothing AndAlso sel.Text <> "" Then TitlePanel.Text = sel.Text
        End Sub
    End Class

    ''' <summary>Ties the dock sites of a form together and dispatches its shortcut keys.</summary>
    Public Class DotNetBarManager
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property AutoDispatchShortcuts As New List(Of eShortcut)
        Public Property Style As eDotNetBarStyle
        Public Property EnableFullSizeDock As Boolean
        Public Property ParentForm As Form
        Public Property TopDockSite As DockSite
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
    End Class

End Namespace
