' Stand-in for the outside ComponentOne C1.Win.C1Ribbon library, which cannot be had here.
' Written from this project's callers only: the ribbon's containers (tabs, groups, tool bars,
' menus, the application menu and its recent-document list items, the quick access bar and the
' configuration bar). They hold their items; the C1Ribbon control shows them.

Namespace C1.Win.C1Ribbon

    ''' <summary>Makes and drops the ToolStrip items that show a list of ribbon items.</summary>
    Friend Module ViewBuilder

        Friend Sub AddViews(ByVal target As ToolStripItemCollection, ByVal items As IEnumerable(Of RibbonItem), ByVal place As ViewPlace)
            For Each item As RibbonItem In items
                target.Add(item.CreateView(place))
            Next
        End Sub

        ''' <summary>Detaches every view in the list (and its drop-downs) from its item, empties the list and disposes the views.</summary>
        Friend Sub ReleaseViews(ByVal target As ToolStripItemCollection)
            Dim views As ToolStripItem() = target.Cast(Of ToolStripItem)().ToArray()
            For Each view As ToolStripItem In views
                Dim info As ViewInfo = TryCast(view.Tag, ViewInfo)
                If info IsNot Nothing Then info.Owner.ReleaseView(view)
                Dim dropDown As ToolStripDropDownItem = TryCast(view, ToolStripDropDownItem)
                If dropDown IsNot Nothing Then ReleaseViews(dropDown.DropDownItems)
            Next
            target.Clear()
            For Each view As ToolStripItem In views
                view.Dispose()
            Next
        End Sub

        ''' <summary>Fills a drop-down each time it opens, so it shows the items as they are now.</summary>
        Friend Sub FillOnOpening(ByVal view As ToolStripDropDownItem, ByVal fill As Action(Of ToolStripItemCollection))
            view.DropDownItems.Add(New ToolStripMenuItem(""))
            AddHandler view.DropDownOpening,
                Sub(s, e)
                    ReleaseViews(view.DropDownItems)
                    fill(view.DropDownItems)
                    If view.DropDownItems.Count = 0 Then view.DropDownItems.Add(New ToolStripMenuItem("(empty)") With {.Enabled = False})
                End Sub
        End Sub
    End Module

    ''' <summary>A row of small items inside a group.</summary>
    Public Class RibbonToolBar
        Inherits RibbonItem

        Public ReadOnly Property Items As New RibbonItemCollection()
    End Class

    ''' <summary>A captioned group of items on a tab.</summary>
    Public Class RibbonGroup
        Inherits RibbonItem

        Public ReadOnly Property Items As New RibbonItemCollection()
    End Class

    ''' <summary>One page of the ribbon, holding groups.</summary>
    Public Class RibbonTab
        Inherits RibbonItem

        Public ReadOnly Property Groups As New RibbonItemCollection()
    End Class

    ''' <summary>A button that drops down a menu of its items.</summary>
    Public Class RibbonMenu
        Inherits RibbonItem

        Public ReadOnly Property Items As New RibbonItemCollection()

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim view As ToolStripDropDownItem
            If place = ViewPlace.Menu Then
                view = New ToolStripMenuItem()
            Else
                view = New ToolStripDropDownButton()
            End If
            FillOnOpening(view, Sub(target) AddViews(target, Items, ViewPlace.Menu))
            Return view
        End Function
    End Class

    ''' <summary>
    ''' An entry of a list pane (such as the application menu's recent documents): it shows the
    ''' items it holds and, when selectable, raises Click.
    ''' </summary>
    Public Class RibbonListItem
        Inherits RibbonItem

        Public ReadOnly Property Items As New RibbonItemCollection()
        Public Property AllowSelection As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal item As RibbonItem)
            Items.Add(item)
        End Sub

        Public Overrides Property Text As String
            Get
                Return String.Join(" ", Items.Where(Function(x) x.Text <> "").Select(Function(x) x.Text))
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            If Items.Count > 0 AndAlso Items.All(Function(x) TypeOf x Is RibbonSeparator) Then Return New ToolStripSeparator()
            If Not AllowSelection Then
                Return New ToolStripLabel() With {.Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)}
            End If
            Return MyBase.NewView(place)
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            If TypeOf view Is ToolStripSeparator Then Return
            view.Text = Text
            view.DisplayStyle = ToolStripItemDisplayStyle.Text
        End Sub
    End Class

    ''' <summary>
    ''' The application ("File") menu: left pane commands, right pane list (recent documents) and
    ''' bottom pane commands. Its button opens them as one drop-down.
    ''' </summary>
    Public Class RibbonApplicationMenu
        Inherits RibbonItem

        Public Event DoubleClick As EventHandler

        Public ReadOnly Property LeftPaneItems As New RibbonItemCollection()
        Public ReadOnly Property RightPaneItems As New RibbonItemCollection()
        Public ReadOnly Property BottomPaneItems As New RibbonItemCollection()
        Public Property DropDownWidth As Integer

        Public Sub New()
            Text = "File"
        End Sub

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim view As New ToolStripDropDownButton() With {.DoubleClickEnabled = True, .ShowDropDownArrow = False}
            AddHandler view.DoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, EventArgs.Empty)
            FillOnOpening(view,
                Sub(target)
                    AddViews(target, LeftPaneItems, ViewPlace.Menu)
                    If RightPaneItems.Count > 0 Then
                        If target.Count > 0 Then target.Add(New ToolStripSeparator())
                        AddViews(target, RightPaneItems, ViewPlace.Menu)
                    End If
                    If BottomPaneItems.Count > 0 Then
                        If target.Count > 0 Then target.Add(New ToolStripSeparator())
                        AddViews(target, BottomPaneItems, ViewPlace.Menu)
                    End If
                    If DropDownWidth > 0 Then view.DropDown.MinimumSize = New Size(DropDownWidth, 0)
                End Sub)
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            view.Text = Text
            view.DisplayStyle = ToolStripItemDisplayStyle.Text
        End Sub
    End Class

    ''' <summary>The quick access tool bar: the items linked to it are shown at the ribbon's top.</summary>
    Public Class RibbonQat
        Inherits RibbonItem

        Public ReadOnly Property ItemLinks As New RibbonItemCollection()
    End Class

    ''' <summary>The small tool bar at the ribbon's top right (About, Help).</summary>
    Public Class RibbonConfigToolBar
        Inherits RibbonItem

        Public ReadOnly Property Items As New RibbonItemCollection()
    End Class

    ''' <summary>A named image for the ribbon's tool tips.</summary>
    Public Class ImageEntry
        Public Property Name As String
        Public Property Image As Image

        Public Sub New(ByVal name As String, ByVal image As Image)
            Me.Name = name
            Me.Image = image
        End Sub
    End Class

    ''' <summary>The ribbon's tool tip settings: only its image list is used.</summary>
    Public Class RibbonToolTipSettings
        Public ReadOnly Property Images As New List(Of ImageEntry)
    End Class

End Namespace
