' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the panels (PanelEx, TabControlPanel, NavigationPanePanel, DockSite)
' and the tab control that shows the panel of its selected tab.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    ''' <summary>A panel painted from its Style: a gradient from BackColor1 to BackColor2, a border and its text.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As New PanelStyle
        ''' <summary>
        ''' CanvasColor and ColorSchemeStyle are only kept in this stub and no painting reads them,
        ''' while DotNetBar uses them to pick the colours the panel is drawn in.
        ''' </summary>
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Whether the panel draws its Text (the tab panels' names are not shown).</summary>
        Protected Overridable ReadOnly Property ShowsText As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            ' Only the direct Color of each StyleColor is read. A colour given just through
            ' ColorSchemePart stays empty here, so the fill is skipped, whereas DotNetBar takes
            ' that colour from its colour scheme.
            Dim c1 = Style.BackColor1.Color
            Dim c2 = Style.BackColor2.Color
            If Not Enabled AndAlso Not DisabledBackColor.IsEmpty Then c1 = DisabledBackColor : c2 = Color.Empty
            If c1.IsEmpty OrElse ClientSize.Width <= 0 OrElse ClientSize.Height <= 0 Then Return
            If c2.IsEmpty Then
                Using b As New SolidBrush(c1)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                Using b As New LinearGradientBrush(ClientRectangle, c1, c2, CSng(Style.GradientAngle))
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Style.Border <> eBorderType.None Then
                Dim col = If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color)
                Dim r = ClientRectangle
                ' Every border type but None is drawn here as the same one-pixel solid line,
                ' ignoring Style.BorderWidth and the kind of border, which DotNetBar honours when
                ' it draws the border.
                Using p As New Pen(col)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then e.Graphics.DrawLine(p, 0, 0, 0, r.Bottom - 1)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then e.Graphics.DrawLine(p, r.Right - 1, 0, r.Right - 1, r.Bottom - 1)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then e.Graphics.DrawLine(p, 0, 0, r.Right - 1, 0)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 Then e.Graphics.DrawLine(p, 0, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End Using
            End If
            If ShowsText AndAlso Not String.IsNullOrEmpty(Text) Then
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix
                Select Case Style.Alignment
                    Case StringAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case StringAlignment.Far : flags = flags Or TextFormatFlags.Right
                    Case Else : flags = flags Or TextFormatFlags.Left
                End Select
                If Style.WordWrap Then flags = flags Or TextFormatFlags.WordBreak
                Dim fore = If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color)
                Dim r As New Rectangle(Style.MarginLeft + 2, 0, Width - Style.MarginLeft - 4, Height)
                TextRenderer.DrawText(e.Graphics, Text, Font, r, fore, flags)
            End If
        End Sub
    End Class

    ''' <summary>The page of a TabControl that belongs to one TabItem.</summary>
    Public Class TabControlPanel
        Inherits PanelEx

        Private _tabItem As TabItem

        Public Property TabItem As TabItem
            Get
                Return _tabItem
            End Get
            Set(value As TabItem)
                _tabItem = value
                If value IsNot Nothing AndAlso value.AttachedControl IsNot Me Then value.AttachedControl = Me
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowsText As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>A page of a NavigationPane, shown when its ParentItem button is chosen.</summary>
    Public Class NavigationPanePanel
        Inherits PanelEx

        Private _parentItem As ButtonItem

        Public Property ParentItem As ButtonItem
            Get
                Return _parentItem
            End Get
            Set(value As ButtonItem)
                _parentItem = value
                Dim pane = TryCast(Parent, NavigationPane)
                If pane IsNot Nothing Then pane.ShowSelected()
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowsText As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>A docking area at one edge of a form.</summary>
    Public Class DockSite
        Inherits Panel

        ''' <summary>
        ''' DockSite is a plain Panel in this stub: it keeps the container but lays nothing out,
        ''' while DotNetBar arranges the docked bars and documents in it.
        ''' </summary>
        Public Property DocumentDockContainer As DocumentDockContainer
    End Class

    ''' <summary>The layout of the documents docked in a DockSite.</summary>
    Public Class DocumentDockContainer
    End Class

    ''' <summary>One tab of a TabControl: its caption and the panel (AttachedControl) it shows.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class TabItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _attached As Control

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>The TabControl whose Tabs hold this item.</summary>
        Friend Property Parent As TabControl

        Public Property Name As String = ""
        ''' <summary>
        ''' The tooltip is stored but never shown in this stub; DotNetBar shows it when the mouse
        ''' rests on the tab.
        ''' </summary>
        Public Property Tooltip As String = ""

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Parent IsNot Nothing Then Parent.OnTabVisibleChanged(Me)
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                Dim p = TryCast(value, TabControlPanel)
                If p IsNot Nothing AndAlso p.TabItem IsNot Me Then p.TabItem = Me
                Changed()
            End Set
        End Property

        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Parent IsNot Nothing AndAlso Parent.SelectedTab Is Me
            End Get
        End Property

        Private Sub Changed()
            If Parent IsNot Nothing Then Parent.UpdateTabs()
        End Sub

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    Public Class TabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of TabItem)

        Private ReadOnly _owner As TabControl

        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Parent = _owner
            _owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If item.Parent Is _owner Then item.Parent = Nothing
            _owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As TabItem)
            MyBase.SetItem(index, item)
            item.Parent = _owner
            _owner.OnTabsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each t In Me
                t.Parent = Nothing
            Next
            MyBase.ClearItems()
            _owner.OnTabsChanged()
        End Sub
    End Class

    ''' <summary>A row of tabs across the top; the panel of the selected tab fills the rest.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private _selected As TabItem
        Private _selectedFont As Font
        Private _tabRects As New List(Of KeyValuePair(Of TabItem, Rectangle))
        Private _pendingIndex As Integer = -1

        Public Sub New()
            _Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property Tabs As TabsCollection

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ColorScheme As New TabColorScheme
        ''' <summary>
        ''' CanReorderTabs, Style, TabLayoutType and ThemeAware are only stored here, so tabs can't
        ''' be dragged and the strip's look never changes, unlike DotNetBar, where these allow
        ''' reordering and choose the tab strip's layout and look.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType
        Public Property ThemeAware As Boolean

        Public Property SelectedTabFont As Font
            Get
                Return If(_selectedFont, New Font(Font, FontStyle.Bold))
            End Get
            Set(value As Font)
                _selectedFont = value
                Invalidate()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return _selected
            End Get
            Set(value As TabItem)
                If value IsNot Nothing AndAlso Not Tabs.Contains(value) Then Return
                If _selected Is value Then Return
                ' This stub raises no event when the selection changes, unlike DotNetBar's
                ' TabControl, which raises SelectedTabChanged.
                _selected = value
                UpdateTabs()
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_selected Is Nothing, -1, Tabs.IndexOf(_selected))
            End Get
            Set(value As Integer)
                ' The designer sets the index before it adds the tabs: keep it until the tab is there.
                _pendingIndex = If(value >= Tabs.Count, value, -1)
                If value >= 0 AndAlso value < Tabs.Count Then SelectedTab = Tabs(value) Else SelectedTab = Nothing
            End Set
        End Property

        Private ReadOnly Property TabStripHeight As Integer
            Get
                Return Math.Max(Font.Height, SelectedTabFont.Height) + 9
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim h = TabStripHeight
                Return New Rectangle(0, h, ClientSize.Width, Math.Max(0, ClientSize.Height - h))
            End Get
        End Property

        Friend Sub OnTabsChanged()
            If _selected IsNot Nothing AndAlso Not Tabs.Contains(_selected) Then _selected = Nothing
            If _pendingIndex >= 0 AndAlso _pendingIndex < Tabs.Count Then
                _selected = Tabs(_pendingIndex)
                _pendingIndex = -1
            End If
            If _selected Is Nothing Then _selected = Tabs.FirstOrDefault(Function(t) t.Visible)
            UpdateTabs()
        End Sub

        Friend Sub OnTabVisibleChanged(tab As TabItem)
            If Not tab.Visible AndAlso tab Is _selected Then
                Dim i = Tabs.IndexOf(tab)
                Dim nextTab = Tabs.Skip(i + 1).FirstOrDefault(Function(t) t.Visible)
                If nextTab Is Nothing Then nextTab = Tabs.Take(i).LastOrDefault(Function(t) t.Visible)
                SelectedTab = nextTab
            ElseIf tab.Visible AndAlso _selected Is Nothing Then
                SelectedTab = tab
            End If
            UpdateTabs()
        End Sub

        ''' <summary>Shows the panel of the selected tab and hides the others.</summary>
        Friend Sub UpdateTabs()
            For Each t In Tabs
                If t.AttachedControl IsNot Nothing Then
                    Dim show = t Is _selected
                    t.AttachedControl.Visible = show
                    If show Then t.AttachedControl.BringToFront()
                End If
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            UpdateTabs()
        End Sub

        Private Sub LayoutTabs(g As Graphics)
            _tabRects.Clear()
            Dim visibleTabs = Tabs.Where(Function(t) t.Visible).ToList()
            If visibleTabs.Count = 0 Then Return
            Dim widths = visibleTabs.Select(Function(t) TextRenderer.MeasureText(g, t.Text, SelectedTabFont).Width + 16).ToList()
            Dim total = widths.Sum()
            Dim scale = If(total > Width - 2 AndAlso total > 0, (Width - 2) / CDbl(total), 1.0)
            Dim x = 1
            For i = 0 To visibleTabs.Count - 1
                Dim w = Math.Max(8, CInt(widths(i) * scale))
                _tabRects.Add(New KeyValuePair(Of TabItem, Rectangle)(visibleTabs(i), New Rectangle(x, 2, w, TabStripHeight - 2)))
                x += w
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            Dim back = If(BackColor.A < 255 AndAlso Parent IsNot Nothing, Parent.BackColor, BackColor)
            Using b As New SolidBrush(back)
                g.FillRectangle(b, ClientRectangle)
            End Using
            LayoutTabs(g)
            Dim h = TabStripHeight
            Using border As New Pen(SystemColors.ControlDark)
                g.DrawLine(border, 0, h - 1, Width, h - 1)
                For Each kv In _tabRects
                    Dim r = kv.Value
                    Dim sel = kv.Key Is _selected
                    ' Tabs are filled with fixed system colours. The ColorScheme blends are never
                    ' read here, though DotNetBar paints its tabs from them.
                    Dim fill = If(sel, SystemColors.Window, SystemColors.ControlLight)
                    Using b As New SolidBrush(fill)
                        g.FillRectangle(b, r.X, r.Y, r.Width, If(sel, r.Height, r.Height - 1))
                    End Using
                    g.DrawLine(border, r.X, r.Y, r.X, r.Bottom - 1)
                    g.DrawLine(border, r.X, r.Y, r.Right, r.Y)
                    g.DrawLine(border, r.Right, r.Y, r.Right, r.Bottom - 1)
                    TextRenderer.DrawText(g, kv.Key.Text, If(sel, SelectedTabFont, Font), r,
                        If(Enabled, SystemColors.ControlText, SystemColors.GrayText),
                        TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv In _tabRects
                If kv.Value.Contains(e.Location) Then
                    SelectedTab = kv.Key
                    Exit For
                End If
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateTabs()
        End Sub
    End Class

End Namespace
