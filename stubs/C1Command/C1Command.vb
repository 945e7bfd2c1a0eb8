' Stand-in for the outside library C1.Win.C1Command (command-based menus that cannot be had here).
' Written from this project's callers only: a holder keeps the commands of a form, a menu is a
' command with links to other commands, a link places a command in a menu (in SortOrder, with a
' separator before it when Delimiter is set), and an MDI list stands for the owner form's MDI
' children. A menu is shown as a drop-down of its links; choosing an item raises that command's Click.

Imports System.ComponentModel

Namespace C1.Win.C1Command

    ' The menus' look setting, which the designer sets; kept and not acted on. It stands inside a module
    ' so that C1.Win.C1Command.VisualStyle names it, while a file that imports both this namespace and
    ' C1.Win.C1FlexGrid and writes a bare VisualStyle still gets the grid's enumeration (the one the
    ' callers mean), as a type in a module yields to a type of the same name directly in a namespace.
    Public Module MenuStyles
        Public Enum VisualStyle
            Custom
            System
            Office2007Blue
            Office2007Silver
            Office2007Black
            Office2010Blue
            Office2010Silver
            Office2010Black
        End Enum
    End Module

    ''' <summary>Keeps the commands of its Owner form, and the images that ImageIndex points into.</summary>
    Public Class C1CommandHolder
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _commands As New CommandCollection(Me)

        Public ReadOnly Property Commands As CommandCollection
            Get
                Return _commands
            End Get
        End Property

        Public Property ImageList As ImageList
        Public Property Owner As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CommandCollection
        Inherits System.Collections.ObjectModel.Collection(Of C1Command)

        Private ReadOnly _holder As C1CommandHolder

        Friend Sub New(holder As C1CommandHolder)
            _holder = holder
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As C1Command)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Holder = _holder
        End Sub
    End Class

    ''' <summary>An action that menus show; Click is raised when it is chosen.</summary>
    Public Class C1Command
        Inherits Component

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property ShortcutText As String = ""
        Public Property ImageIndex As Integer = -1
        Public Property Icon As Icon
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True

        Friend Property Holder As C1CommandHolder

        Public Event Click As EventHandler

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>The menu items that stand for this command in a drop-down.</summary>
        Friend Overridable Function CreateItems() As List(Of ToolStripItem)
            Dim item As New ToolStripMenuItem(Text) With {.Enabled = Enabled, .ShortcutKeyDisplayString = ShortcutText}
            If Icon IsNot Nothing Then
                item.Image = Icon.ToBitmap()
            ElseIf Holder IsNot Nothing AndAlso Holder.ImageList IsNot Nothing AndAlso ImageIndex >= 0 AndAlso ImageIndex < Holder.ImageList.Images.Count Then
                item.Image = Holder.ImageList.Images(ImageIndex)
            End If
            AddHandler item.Click, Sub(sender, e) OnClick(EventArgs.Empty)
            Return New List(Of ToolStripItem) From {item}
        End Function
    End Class

    ''' <summary>A command that opens a drop-down of its links.</summary>
    Public Class C1CommandMenu
        Inherits C1Command

        Private ReadOnly _links As New CommandLinkCollection()

        Public ReadOnly Property CommandLinks As CommandLinkCollection
            Get
                Return _links
            End Get
        End Property

        Public Property HideNonRecentLinks As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        ''' <summary>Shows the menu's links at a point of a control (in its client coordinates).</summary>
        Public Sub ShowContextMenu(control As Control, pt As Point)
            Dim menu As New ContextMenuStrip()
            menu.Items.AddRange(CreateLinkItems().ToArray())
            AddHandler menu.Closed, Sub(sender, e) menu.BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
            menu.Show(control, pt)
        End Sub

        Friend Overrides Function CreateItems() As List(Of ToolStripItem)
            Dim item As New ToolStripMenuItem(Text) With {.Enabled = Enabled}
            ' The drop-down is filled each time it opens, so that an MDI list is current.
            item.DropDownItems.Add(New ToolStripSeparator())
            AddHandler item.DropDownOpening,
                Sub(sender, e)
                    item.DropDownItems.Clear()
                    item.DropDownItems.AddRange(CreateLinkItems().ToArray())
                End Sub
            Return New List(Of ToolStripItem) From {item}
        End Function

        Private Function CreateLinkItems() As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            Dim ordered As List(Of C1CommandLink) = _links.Where(Function(l) l.Command IsNot Nothing AndAlso l.Command.Visible).
                Select(Function(l, i) New With {.Link = l, .Pos = i}).
                OrderBy(Function(x) x.Link.SortOrder).ThenBy(Function(x) x.Pos).
                Select(Function(x) x.Link).ToList()
            For Each link As C1CommandLink In ordered
                If link.Delimiter AndAlso result.Count > 0 Then result.Add(New ToolStripSeparator())
                result.AddRange(link.Command.CreateItems())
            Next
            Return result
        End Function
    End Class

    ''' <summary>Stands in a menu for the MDI children of the holder's Owner form; choosing one activates it.</summary>
    Public Class C1CommandMdiList
        Inherits C1Command

        Friend Overrides Function CreateItems() As List(Of ToolStripItem)
            Dim result As New List(Of ToolStripItem)
            Dim owner As Form = If(Holder Is Nothing, Nothing, TryCast(Holder.Owner, Form))
            If owner Is Nothing OrElse Not owner.IsMdiContainer Then Return result
            Dim n As Integer = 0
            For Each child As Form In owner.MdiChildren
                n += 1
                Dim target As Form = child
                Dim item As New ToolStripMenuItem("&" & n & " " & child.Text) With {.Checked = child Is owner.ActiveMdiChild}
                AddHandler item.Click,
                    Sub(sender, e)
                        target.Activate()
                        OnClick(EventArgs.Empty)
                    End Sub
                result.Add(item)
            Next
            Return result
        End Function
    End Class

    ''' <summary>Places a command in a menu.</summary>
    Public Class C1CommandLink
        Inherits Component

        Public Property Command As C1Command
        Public Property SortOrder As Integer
        ''' <summary>A separator line comes before the link.</summary>
        Public Property Delimiter As Boolean
    End Class

    Public Class CommandLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of C1CommandLink)

        Public Sub AddRange(links As C1CommandLink())
            For Each l As C1CommandLink In links
                Add(l)
            Next
        End Sub
    End Class

End Namespace
