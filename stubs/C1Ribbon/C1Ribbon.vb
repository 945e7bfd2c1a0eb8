' Stand-in for the outside ComponentOne C1.Win.C1Ribbon library, which cannot be had here.
' Written from this project's callers only: the ribbon control, the form that carries it, the
' status bar and the visual style names. The ribbon is a real Windows Forms control docked at
' the top: a tool strip with the application menu, the quick access items and the
' configuration items, over a tab control whose pages show each tab's groups and items.

Imports System.ComponentModel

Namespace C1.Win.C1Ribbon

    ''' <summary>The colour schemes the ribbon can take.</summary>
    Public Enum VisualStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
        Windows7
    End Enum

    ''' <summary>Draws tool strips flat on their parent's colour.</summary>
    Friend Class FlatRenderer
        Inherits ToolStripProfessionalRenderer

        Protected Overrides Sub OnRenderToolStripBackground(ByVal e As ToolStripRenderEventArgs)
            If TypeOf e.ToolStrip Is ToolStripDropDown Then
                MyBase.OnRenderToolStripBackground(e)
            Else
                Using b As New SolidBrush(e.ToolStrip.BackColor)
                    e.Graphics.FillRectangle(b, e.AffectedBounds)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
            If TypeOf e.ToolStrip Is ToolStripDropDown Then MyBase.OnRenderToolStripBorder(e)
        End Sub
    End Class

    ''' <summary>One group on a ribbon page: rows of items in columns, caption underneath.</summary>
    Friend Class GroupPanel
        Inherits Panel

        Friend Const RowsHeight As Integer = 86
        Private Const CaptionHeight As Integer = 18

        Friend Sub New(ByVal caption As String)
            Text = caption
        End Sub

        ''' <summary>Places the rows top-down, starting a new column when one is full.</summary>
        Friend Sub LayoutRows(ByVal rows As IList(Of ToolStrip))
            Dim x As Integer = 3, y As Integer = 3, columnWidth As Integer = 0
            For Each row As ToolStrip In rows
                Dim size As Size = row.GetPreferredSize(Size.Empty)
                Dim items As IEnumerable(Of ToolStripItem) = row.Items.Cast(Of ToolStripItem)()
                If items.Any() Then
                    size = New Size(Math.Max(size.Width, items.Sum(Function(i) i.Width + i.Margin.Horizontal) + 4),
                                    Math.Max(size.Height, items.Max(Function(i) i.Height + i.Margin.Vertical) + 2))
                End If
                row.MinimumSize = size
                If y > 3 AndAlso y + size.Height > RowsHeight Then
                    x += columnWidth + 4
                    y = 3
                    columnWidth = 0
                End If
                row.SetBounds(x, y, size.Width, size.Height)
                y += size.Height + 1
                columnWidth = Math.Max(columnWidth, size.Width)
            Next
            Dim captionWidth As Integer = TextRenderer.MeasureText(Text, Font).Width + 10
            Me.Size = New Size(Math.Max(x + columnWidth + 3, captionWidth), RowsHeight + CaptionHeight)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim caption As New Rectangle(0, Height - CaptionHeight, Width - 1, CaptionHeight)
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, SystemColors.ControlDarkDark,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
    End Class

    ''' <summary>
    ''' The ribbon control. It keeps its tabs and holders and rebuilds its Windows Forms view
    ''' whenever they change (after initialisation).
    ''' </summary>
    Public Class C1Ribbon
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private Shared ReadOnly PagesHeight As Integer = GroupPanel.RowsHeight + 18 + 32 + SystemInformation.HorizontalScrollBarHeight

        Private ReadOnly _header As New ToolStrip()
        Private ReadOnly _pages As New TabControl()
        Private ReadOnly _watched As New HashSet(Of RibbonItemCollection)
        Private _initializing As Boolean
        Private _dirty As Boolean = True
        Private _rebuildPosted As Boolean
        Private _visualStyle As VisualStyle = VisualStyle.Office2007Blue
        Private _applicationMenu As New RibbonApplicationMenu()
        Private _qat As New RibbonQat()
        Private _configToolBar As New RibbonConfigToolBar()

        Public ReadOnly Property Tabs As New RibbonItemCollection()
        Public ReadOnly Property QatItemsHolder As New RibbonItemCollection()
        Public ReadOnly Property ToolTipSettings As New RibbonToolTipSettings()

        ''' <summary>
        ''' The ribbon here is a docked ToolStrip (application menu, quick access items and
        ''' configuration items) over a TabControl whose pages hold group panels of ToolStrips,
        ''' unlike the ComponentOne ribbon, which draws its own tabs, groups and application button.
        ''' </summary>
        Public Sub New()
            Dock = DockStyle.Top
            _header.GripStyle = ToolStripGripStyle.Hidden
            _header.Dock = DockStyle.Top
            _header.Renderer = New FlatRenderer()
            _pages.Dock = DockStyle.Fill
            Controls.Add(_pages)
            Controls.Add(_header)
            Height = HeaderHeight
            ApplyStyle()
            Watch(Tabs)
        End Sub

        Public ReadOnly Property ApplicationMenu As RibbonApplicationMenu
            Get
                Return _applicationMenu
            End Get
        End Property

        Public Property ApplicationMenuHolder As RibbonApplicationMenu
            Get
                Return _applicationMenu
            End Get
            Set(ByVal value As RibbonApplicationMenu)
                _applicationMenu = If(value, New RibbonApplicationMenu())
                StructureChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property QatHolder As RibbonQat
            Get
                Return _qat
            End Get
            Set(ByVal value As RibbonQat)
                _qat = If(value, New RibbonQat())
                StructureChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ConfigToolBarHolder As RibbonConfigToolBar
            Get
                Return _configToolBar
            End Get
            Set(ByVal value As RibbonConfigToolBar)
                _configToolBar = If(value, New RibbonConfigToolBar())
                StructureChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property VisualStyle As VisualStyle
            Get
                Return _visualStyle
            End Get
            Set(ByVal value As VisualStyle)
                _visualStyle = value
                ApplyStyle()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            If Not _initializing Then RibbonItem.EnterInit()
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initializing Then RibbonItem.ExitInit()
            _initializing = False
            Rebuild()
        End Sub

        ''' <summary>
        ''' Each style only sets one flat background colour on the ribbon, header, pages and rows in
        ''' this stub, whereas the library restyles the whole ribbon (gradients, borders, text and
        ''' the application button) for the chosen scheme.
        ''' </summary>
        Private Sub ApplyStyle()
            Dim back As Color
            Select Case _visualStyle
                Case VisualStyle.Office2007Blue : back = Color.FromArgb(219, 230, 244)
                Case VisualStyle.Office2007Silver : back = Color.FromArgb(232, 235, 239)
                Case VisualStyle.Office2007Black : back = Color.FromArgb(200, 200, 200)
                Case VisualStyle.Office2010Blue : back = Color.FromArgb(223, 233, 245)
                Case VisualStyle.Office2010Silver : back = Color.FromArgb(240, 242, 245)
                Case VisualStyle.Office2010Black : back = Color.FromArgb(180, 180, 180)
                Case Else : back = Color.FromArgb(245, 246, 247)
            End Select
            BackColor = back
            _header.BackColor = back
            For Each page As TabPage In _pages.TabPages
                page.BackColor = back
                For Each row As ToolStrip In page.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of ToolStrip)())
                    row.BackColor = back
                Next
            Next
        End Sub

        Private Sub Watch(ByVal items As RibbonItemCollection)
            If _watched.Add(items) Then AddHandler items.Changed, AddressOf StructureChanged
        End Sub

        ''' <summary>Marks the view out of date; it is rebuilt once the changes are done.</summary>
        Private Sub StructureChanged(ByVal sender As Object, ByVal e As EventArgs)
            _dirty = True
            If _initializing OrElse Not IsHandleCreated OrElse _rebuildPosted Then Return
            _rebuildPosted = True
            BeginInvoke(New MethodInvoker(Sub()
                                              _rebuildPosted = False
                                              If _dirty AndAlso Not IsDisposed Then Rebuild()
                                          End Sub))
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _dirty AndAlso Not _initializing Then Rebuild()
        End Sub

        ''' <summary>Makes the Windows Forms view afresh from the tabs and holders.</summary>
        Private Sub Rebuild()
            _dirty = False
            SuspendLayout()
            ReleaseViews(_header.Items)
            Dim menuView As ToolStripItem = _applicationMenu.CreateView(ViewPlace.Qat)
            _header.Items.Add(menuView)
            Watch(_qat.ItemLinks)
            AddViews(_header.Items, _qat.ItemLinks, ViewPlace.Qat)
            Watch(_configToolBar.Items)
            For Each item As RibbonItem In _configToolBar.Items.Reverse()
                Dim view As ToolStripItem = item.CreateView(ViewPlace.Qat)
                view.Alignment = ToolStripItemAlignment.Right
                _header.Items.Add(view)
            Next

            Dim selected As Integer = _pages.SelectedIndex
            For Each page As TabPage In _pages.TabPages.Cast(Of TabPage)().ToArray()
                For Each row As ToolStrip In page.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of ToolStrip)())
                    ReleaseViews(row.Items)
                Next
                page.Dispose()
            Next
            _pages.TabPages.Clear()
            For Each tab As RibbonItem In Tabs
                Dim ribbonTab As RibbonTab = TryCast(tab, RibbonTab)
                If ribbonTab Is Nothing Then Continue For
                Watch(ribbonTab.Groups)
                If ribbonTab.Visible Then _pages.TabPages.Add(BuildPage(ribbonTab))
            Next
            If selected >= 0 AndAlso selected < _pages.TabCount Then _pages.SelectedIndex = selected
            _pages.Visible = _pages.TabCount > 0
            ApplyStyle()
            Height = HeaderHeight + If(_pages.TabCount > 0, PagesHeight, 0)
            ResumeLayout(True)
        End Sub

        Private Function BuildPage(ByVal tab As RibbonTab) As TabPage
            Dim page As New TabPage(tab.Text.Replace("&", "")) With {.Name = tab.Name}
            Dim x As Integer = 2
            For Each item As RibbonItem In tab.Groups
                Dim group As RibbonGroup = TryCast(item, RibbonGroup)
                If group Is Nothing OrElse Not group.Visible Then Continue For
                Watch(group.Items)
                Dim panel As New GroupPanel(group.Text)
                Dim rows As New List(Of ToolStrip)
                Dim largeRow As ToolStrip = Nothing
                For Each member As RibbonItem In group.Items
                    Dim bar As RibbonToolBar = TryCast(member, RibbonToolBar)
                    If bar IsNot Nothing Then
                        Watch(bar.Items)
                        largeRow = Nothing
                        Dim row As ToolStrip = NewRow()
                        AddViews(row.Items, bar.Items, ViewPlace.ToolBar)
                        rows.Add(row)
                    ElseIf member.LargeImage IsNot Nothing AndAlso Not TypeOf member Is RibbonSeparator Then
                        If largeRow Is Nothing Then
                            largeRow = NewRow()
                            rows.Add(largeRow)
                        End If
                        largeRow.Items.Add(member.CreateView(ViewPlace.Group))
                    Else
                        largeRow = Nothing
                        Dim row As ToolStrip = NewRow()
                        row.Items.Add(member.CreateView(ViewPlace.Group))
                        rows.Add(row)
                    End If
                Next
                panel.Controls.AddRange(rows.ToArray())
                panel.LayoutRows(rows)
                panel.Location = New Point(x, 2)
                x += panel.Width + 3
                page.Controls.Add(panel)
            Next
            page.AutoScroll = True
            Return page
        End Function

        Private Shared Function NewRow() As ToolStrip
            Return New ToolStrip() With {
                .GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .AutoSize = True,
                .CanOverflow = False, .Renderer = New FlatRenderer(),
                .Padding = New Padding(0)}
        End Function

        ''' <summary>Clicks the enabled item whose ShortcutKeys are the keys pressed.</summary>
        Friend Function ProcessShortcut(ByVal keyData As Keys) As Boolean
            Dim item As RibbonItem = AllItems().FirstOrDefault(Function(x) x.ShortcutKeys <> Keys.None AndAlso x.ShortcutKeys = keyData AndAlso x.Enabled)
            If item Is Nothing Then Return False
            item.PerformClick()
            Return True
        End Function

        Private Function AllItems() As IEnumerable(Of RibbonItem)
            Dim found As New List(Of RibbonItem)
            Dim walk As Action(Of IEnumerable(Of RibbonItem)) = Nothing
            walk = Sub(items)
                       For Each item As RibbonItem In items
                           found.Add(item)
                           If TypeOf item Is RibbonTab Then walk(DirectCast(item, RibbonTab).Groups)
                           If TypeOf item Is RibbonGroup Then walk(DirectCast(item, RibbonGroup).Items)
                           If TypeOf item Is RibbonToolBar Then walk(DirectCast(item, RibbonToolBar).Items)
                           If TypeOf item Is RibbonMenu Then walk(DirectCast(item, RibbonMenu).Items)
                       Next
                   End Sub
            walk(Tabs)
            walk(_applicationMenu.LeftPaneItems)
            walk(_applicationMenu.BottomPaneItems)
            walk(_qat.ItemLinks)
            walk(_configToolBar.Items)
            walk(QatItemsHolder)
            Return found
        End Function
    End Class

    ''' <summary>A form that carries a C1Ribbon at its top; the ribbon's shortcut keys work in it.</summary>
    Public Class C1RibbonForm
        Inherits Form

        ''' <summary>
        ''' This form keeps the standard Windows title bar and adds nothing of its own but the style
        ''' pass-through and shortcut keys, whereas the library's ribbon form draws its own caption
        ''' merged with the ribbon.
        ''' </summary>
        Private _visualStyle As VisualStyle = VisualStyle.Office2007Blue

        ''' <summary>The form's colour scheme, passed on to its ribbons and status bars.</summary>
        Public Property VisualStyle As VisualStyle
            Get
                Return _visualStyle
            End Get
            Set(ByVal value As VisualStyle)
                _visualStyle = value
                For Each ribbon As C1Ribbon In Controls.OfType(Of C1Ribbon)()
                    ribbon.VisualStyle = value
                Next
                For Each bar As C1StatusBar In Controls.OfType(Of C1StatusBar)()
                    bar.VisualStyle = value
                Next
            End Set
        End Property

        ''' <summary>The scheme the designer stores for the form: the same as VisualStyle.</summary>
        Public Property VisualStyleHolder As VisualStyle
            Get
                Return VisualStyle
            End Get
            Set(ByVal value As VisualStyle)
                VisualStyle = value
            End Set
        End Property

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            For Each ribbon As C1Ribbon In Controls.OfType(Of C1Ribbon)()
                If ribbon.ProcessShortcut(keyData) Then Return True
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>A status bar with a left pane and a right pane of ribbon items.</summary>
    Public Class C1StatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Private _initializing As Boolean

        Public ReadOnly Property LeftPaneItems As New RibbonItemCollection()
        Public ReadOnly Property RightPaneItems As New RibbonItemCollection()
        ''' <summary>
        ''' Only stored, and nothing in this stub reads it, so the right pane simply takes the width
        ''' of its right-aligned items, whereas the library sizes that pane from this value.
        ''' </summary>
        Public Property RightPaneWidth As Integer
        ''' <summary>
        ''' Setting this changes nothing drawn in this stub, because no code here reads it, unlike
        ''' the library, where the status bar takes the colours of the chosen scheme.
        ''' </summary>
        Public Property VisualStyle As VisualStyle = VisualStyle.Office2007Blue

        Public Sub New()
            Dock = DockStyle.Bottom
            SizingGrip = False
            AddHandler LeftPaneItems.Changed, Sub(s, e) Rebuild()
            AddHandler RightPaneItems.Changed, Sub(s, e) Rebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Rebuild()
        End Sub

        Private Sub Rebuild()
            If _initializing Then Return
            ReleaseViews(Items)
            AddViews(Items, LeftPaneItems, ViewPlace.StatusBar)
            For Each item As RibbonItem In RightPaneItems.Reverse()
                Dim view As ToolStripItem = item.CreateView(ViewPlace.StatusBar)
                view.Alignment = ToolStripItemAlignment.Right
                Items.Add(view)
            Next
        End Sub
    End Class

End Namespace
