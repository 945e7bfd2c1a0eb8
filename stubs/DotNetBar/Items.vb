' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the items that bars, menus, side bars and navigation panes hold
' (ButtonItem, LabelItem, ComboBoxItem, TextBoxItem, CheckBoxItem, ...). An item keeps its state; wherever it is
' shown, a Windows Forms ToolStrip item stands for it on screen and follows that state.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>The base of every item: name, text, tooltip, enabled/visible state, sub-items and Click.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _tooltip As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _beginGroup As Boolean
        ''' <summary>The ToolStrip items now showing this item.</summary>
        Friend ReadOnly Views As New List(Of ToolStripItem)

        Public Event Click As EventHandler

        Public Sub New()
            _SubItems = New SubItemsCollection(Me)
        End Sub

        Public Property Name As String = ""
        Public Property ThemeAware As Boolean

        ''' <summary>The item whose SubItems hold this one.</summary>
        Friend Property Parent As BaseItem

        Public ReadOnly Property SubItems As SubItemsCollection

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                UpdateViews()
            End Set
        End Property

        Public Property BeginGroup As Boolean
            Get
                Return _beginGroup
            End Get
            Set(value As Boolean)
                _beginGroup = value
                If Parent IsNot Nothing Then Parent.OnSubItemsChanged()
            End Set
        End Property

        ''' <summary>Raises Click, as a click on the item on screen does.</summary>
        Friend Overridable Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>Brings the item's look on screen up to date.</summary>
        Public Overridable Sub Refresh()
            UpdateViews()
        End Sub

        ' ---- showing the item on screen -----------------------------------------------------------

        ''' <summary>Makes a new ToolStrip item that shows this item (inMenu: inside a drop-down rather than on a bar).</summary>
        Friend Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v = NewView(inMenu)
            v.Tag = Me
            Views.Add(v)
            SyncView(v)
            SyncSubItems(v)
            Dim dd = TryCast(v, ToolStripDropDownItem)
            ' Shown afresh each time it opens, so that controls held by sub-items sit in this drop-down.
            If dd IsNot Nothing Then AddHandler dd.DropDownOpening, Sub(s, e) SyncSubItems(dd)
            Return v
        End Function

        Protected Overridable Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem = If(inMenu, New ToolStripMenuItem(), New ToolStripLabel())
            AddHandler v.Click, Sub(s, e) RaiseClick()
            Return v
        End Function

        ''' <summary>Copies the item's state onto one view.</summary>
        Protected Friend Overridable Sub SyncView(v As ToolStripItem)
            v.Name = Name
            v.Text = _text
            v.ToolTipText = _tooltip
            v.Enabled = _enabled
            v.Visible = _visible
        End Sub

        ''' <summary>Fills a view's drop-down with views of the sub-items.</summary>
        Protected Friend Overridable Sub SyncSubItems(v As ToolStripItem)
            Dim dd = TryCast(v, ToolStripDropDownItem)
            If dd Is Nothing OrElse (SubItems.Count = 0 AndAlso Not dd.HasDropDownItems) Then Return
            Dim owner = v.Owner
            If owner IsNot Nothing AndAlso owner.ImageList IsNot Nothing Then dd.DropDown.ImageList = owner.ImageList
            FillItems(dd.DropDownItems, SubItems, True)
        End Sub

        Friend Sub ReleaseView(v As ToolStripItem)
            If Not Views.Remove(v) Then Return
            Dim dd = TryCast(v, ToolStripDropDownItem)
            If dd IsNot Nothing AndAlso dd.HasDropDownItems Then
                ReleaseAll(dd.DropDownItems)
                dd.DropDownItems.Clear()
            End If
            ' A view no longer shown is disposed (its drop-down is a window); a host is not, as that
            ' would dispose the item's own control.
            If Not TypeOf v Is ToolStripControlHost Then v.Dispose()
            OnViewReleased()
        End Sub

        ''' <summary>Called when one of the item's views is no longer shown.</summary>
        Protected Overridable Sub OnViewReleased()
        End Sub

        Private _rehosting As Boolean

        ''' <summary>For items that hold a control, which can sit in one view only: when the control is left
        ''' in no view that is still shown, gives it to the latest one.</summary>
        Protected Sub RehostInLastView(control As Control)
            If _rehosting OrElse Views.Count = 0 Then Return
            If Views.Any(Function(v) v.Owner IsNot Nothing AndAlso v.Owner Is control.Parent) Then Return
            _rehosting = True
            Try
                ReplaceView(Views(Views.Count - 1))
            Finally
                _rehosting = False
            End Try
        End Sub

        Protected Sub UpdateViews()
            For Each v In Views.ToArray()
                SyncView(v)
            Next
        End Sub

        ''' <summary>Whether a view of this kind still fits the item (a bar button that gains sub-items needs a drop-down).</summary>
        Protected Overridable Function ViewFits(v As ToolStripItem) As Boolean
            Return True
        End Function

        Friend Sub OnSubItemsChanged()
            For Each v In Views.ToArray()
                If ViewFits(v) Then
                    SyncSubItems(v)
                Else
                    ReplaceView(v)
                End If
            Next
            RaiseEvent ItemsChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Raised when the sub-items (or how they are grouped) change, for the controls that show them.</summary>
        Friend Event ItemsChanged As EventHandler

        Private Sub ReplaceView(v As ToolStripItem)
            Dim owner = v.Owner
            If owner Is Nothing Then
                ReleaseView(v)
                Return
            End If
            Dim index = owner.Items.IndexOf(v)
            Dim nv = CreateView(TypeOf owner Is ToolStripDropDown)
            owner.Items.Insert(index, nv)
            owner.Items.Remove(v)
            ReleaseView(v)
        End Sub

        ''' <summary>Shows a list of items in a ToolStrip item collection, with a separator before each BeginGroup item.</summary>
        Friend Shared Sub FillItems(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), inMenu As Boolean)
            ReleaseAll(target)
            target.Clear()
            For Each it In items
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(it.CreateView(inMenu))
            Next
        End Sub

        Friend Shared Sub ReleaseAll(target As ToolStripItemCollection)
            For Each v As ToolStripItem In target.Cast(Of ToolStripItem)().ToList()
                Dim it = TryCast(v.Tag, BaseItem)
                If it IsNot Nothing Then it.ReleaseView(v)
            Next
        End Sub

        Public Overrides Function ToString() As String
            Return If(_text <> "", _text, Name)
        End Function
    End Class

    ''' <summary>The items held by an item or a bar; the holder is told of each change.</summary>
    Public Class SubItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseItem)

        Private ReadOnly _owner As BaseItem

        Public Sub New(owner As BaseItem)
            _owner = owner
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it In items
                MyBase.InsertItem(Count, it)
                it.Parent = _owner
            Next
            OnChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Parent = _owner
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            If item.Parent Is _owner Then item.Parent = Nothing
            OnChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            item.Parent = _owner
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it In Me
                If it.Parent Is _owner Then it.Parent = Nothing
            Next
            MyBase.ClearItems()
            OnChanged()
        End Sub

        Private Sub OnChanged()
            If _owner IsNot Nothing Then _owner.OnSubItemsChanged()
        End Sub
    End Class

    ''' <summary>A button on a bar or in a menu: raises Click, keeps Checked and Enabled, and shows its
    ''' SubItems as a drop-down. Buttons that share an OptionGroup are checked one at a time.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _image As Image
        Private _icon As Icon
        Private _imageIndex As Integer = -1
        Private _buttonStyle As eButtonStyle
        Private _imagePosition As eImagePosition

        Public Property AutoExpandOnClick As Boolean
        Public Property OptionGroup As String = ""
        Public Property ImageFixedSize As Size

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                If value AndAlso OptionGroup <> "" AndAlso Parent IsNot Nothing Then
                    For Each other In Parent.SubItems.OfType(Of ButtonItem)()
                        If other IsNot Me AndAlso other.OptionGroup = OptionGroup Then other.Checked = False
                    Next
                End If
                UpdateViews()
                OnCheckedChanged(EventArgs.Empty)
            End Set
        End Property

        Friend Event CheckedChanged As EventHandler

        Protected Overridable Sub OnCheckedChanged(e As EventArgs)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                UpdateViews()
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                UpdateViews()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(value As Integer)
                _imageIndex = value
                UpdateViews()
            End Set
        End Property

        Public Property ButtonStyle As eButtonStyle
            Get
                Return _buttonStyle
            End Get
            Set(value As eButtonStyle)
                _buttonStyle = value
                UpdateViews()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                UpdateViews()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If OptionGroup <> "" Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                v = New ToolStripMenuItem()
            ElseIf SubItems.Count > 0 Then
                v = New ToolStripDropDownButton()
            Else
                v = New ToolStripButton()
            End If
            AddHandler v.Click, Sub(s, e) RaiseClick()
            ' An ImageIndex points into the owner's ImageList: shown afresh once the view has an owner.
            AddHandler v.OwnerChanged, Sub(s, e) If v.Owner IsNot Nothing Then SyncView(v)
            Return v
        End Function

        Protected Overrides Function ViewFits(v As ToolStripItem) As Boolean
            If TypeOf v Is ToolStripMenuItem Then Return True
            Return (TypeOf v Is ToolStripDropDownButton) = (SubItems.Count > 0)
        End Function

        Protected Friend Overrides Sub SyncView(v As ToolStripItem)
            MyBase.SyncView(v)
            Dim img As Image = _image
            If img Is Nothing AndAlso _icon IsNot Nothing Then img = _icon.ToBitmap()
            If img IsNot Nothing Then
                v.Image = img
            ElseIf _imageIndex >= 0 Then
                v.ImageIndex = _imageIndex
            End If
            ' A blank placeholder counts as no image: the button then shows its text, or its tooltip where
            ' the text is empty or only the designer's default name (such as "ButtonItem1").
            Dim hasImage = Not IsBlank(v.Image)
            If Not hasImage AndAlso Tooltip <> "" AndAlso (Text = "" OrElse Text Like Me.GetType().Name & "#*") Then v.Text = Tooltip
            If TypeOf v Is ToolStripMenuItem OrElse (v.Owner IsNot Nothing AndAlso TypeOf v.Owner.Parent Is NavigationPane) Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            ElseIf _buttonStyle = eButtonStyle.TextOnlyAlways OrElse Not hasImage Then
                v.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf _buttonStyle = eButtonStyle.ImageAndText Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            Else
                v.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
            If _imagePosition = eImagePosition.Top Then v.TextImageRelation = TextImageRelation.ImageAboveText
            If v.DisplayStyle = ToolStripItemDisplayStyle.Image AndAlso String.IsNullOrEmpty(v.ToolTipText) Then v.ToolTipText = Text
            Dim mi = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing Then mi.Checked = _checked
            Dim bi = TryCast(v, ToolStripButton)
            If bi IsNot Nothing Then bi.Checked = _checked
        End Sub

        ''' <summary>Whether an image is missing or a blank placeholder (every pixel alike).</summary>
        Private Shared Function IsBlank(image As Image) As Boolean
            Dim bmp = TryCast(image, Bitmap)
            If bmp Is Nothing OrElse bmp.Width * bmp.Height > 4096 Then Return image Is Nothing
            Dim first = bmp.GetPixel(0, 0)
            For y = 0 To bmp.Height - 1
                For x = 0 To bmp.Width - 1
                    If bmp.GetPixel(x, y) <> first Then Return False
                Next
            Next
            Return True
        End Function
    End Class

    ''' <summary>A button that picks a colour.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem
    End Class

    ''' <summary>A text on a bar or in a menu.</summary>
    Public Class LabelItem
        Inherits BaseItem

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property SingleLineColor As Color = Color.Empty
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function

        Protected Friend Overrides Sub SyncView(v As ToolStripItem)
            MyBase.SyncView(v)
            If Not BackColor.IsEmpty Then v.BackColor = BackColor
            If Not ForeColor.IsEmpty Then v.ForeColor = ForeColor
            v.Padding = New Padding(PaddingLeft, PaddingTop, PaddingRight, PaddingBottom)
        End Sub
    End Class

    ''' <summary>A check box on a bar or in a menu: Checked, CheckState and CheckedChanged.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem

        Private _checked As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                UpdateViews()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return If(_checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value <> CheckState.Unchecked)
            End Set
        End Property

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu Then
                Dim m = New ToolStripMenuItem() With {.CheckOnClick = True}
                AddHandler m.CheckedChanged, Sub(s, e) Checked = m.Checked
                v = m
            Else
                Dim b = New ToolStripButton() With {.CheckOnClick = True}
                AddHandler b.CheckedChanged, Sub(s, e) Checked = b.Checked
                v = b
            End If
            AddHandler v.Click, Sub(s, e) RaiseClick()
            Return v
        End Function

        Protected Friend Overrides Sub SyncView(v As ToolStripItem)
            MyBase.SyncView(v)
            Dim mi = TryCast(v, ToolStripMenuItem)
            If mi IsNot Nothing Then mi.Checked = _checked
            Dim bi = TryCast(v, ToolStripButton)
            If bi IsNot Nothing Then bi.Checked = _checked
        End Sub
    End Class

    ''' <summary>A combo box on a bar or in a menu: Items, SelectedIndex, Text and SelectedIndexChanged,
    ''' with an optional Caption in front.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem

        Private ReadOnly _combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Private ReadOnly _caption As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .Visible = False}
        Private ReadOnly _host As New FixedPanel With {.Height = 22}
        Private _comboWidth As Integer = 100

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            _host.Controls.Add(_combo)
            _host.Controls.Add(_caption)
            AddHandler _host.FontChanged, Sub(s, e) SizeHost()
            SizeHost()
            AddHandler _combo.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            AddHandler _combo.Click, Sub(s, e) RaiseClick()
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _combo.SelectedIndex
            End Get
            Set(value As Integer)
                _combo.SelectedIndex = value
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return _combo.SelectedItem
            End Get
            Set(value As Object)
                _combo.SelectedItem = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                Dim i = _combo.FindStringExact(value)
                If i >= 0 Then _combo.SelectedIndex = i
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption.Text
            End Get
            Set(value As String)
                _caption.Text = value
                _caption.Visible = Not String.IsNullOrEmpty(value)
                SizeHost()
            End Set
        End Property

        Public Property AlwaysShowCaption As Boolean
        Public Property CanCustomize As Boolean = True

        Public Property ComboWidth As Integer
            Get
                Return _comboWidth
            End Get
            Set(value As Integer)
                _comboWidth = value
                SizeHost()
            End Set
        End Property

        Public Property DropDownHeight As Integer
            Get
                Return _combo.DropDownHeight
            End Get
            Set(value As Integer)
                If value > 0 Then _combo.DropDownHeight = value
            End Set
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return _combo.DropDownWidth
            End Get
            Set(value As Integer)
                If value > 0 Then _combo.DropDownWidth = value
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return _combo.ItemHeight
            End Get
            Set(value As Integer)
                If value > 0 Then _combo.ItemHeight = value
            End Set
        End Property

        ''' <summary>A panel that keeps the size it is given when a tool strip lays it out.</summary>
        Private Class FixedPanel
            Inherits Panel
            Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
                Return Size
            End Function
        End Class

        Protected Overrides Sub OnViewReleased()
            RehostInLastView(_host)
        End Sub

        Private Sub SizeHost()
            Dim capW = If(_caption.Text <> "", TextRenderer.MeasureText(_caption.Text, _host.Font).Width + 4, 0)
            Dim w = Math.Max(_comboWidth, 40)
            _caption.SetBounds(0, 0, capW, _combo.Height)
            _combo.SetBounds(capW, 0, w, _combo.Height)
            _host.Size = New Size(capW + w, _combo.Height)
            For Each v In Views
                v.Size = _host.Size
            Next
        End Sub

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            SizeHost()
            Return New ToolStripControlHost(_host) With {.AutoSize = False, .Size = _host.Size}
        End Function

        Protected Friend Overrides Sub SyncView(v As ToolStripItem)
            v.Name = Name
            v.ToolTipText = Tooltip
            v.Enabled = Enabled
            v.Visible = Visible
            _combo.Enabled = Enabled
        End Sub
    End Class

    ''' <summary>A text box on a bar or in a menu.</summary>
    Public Class TextBoxItem
        Inherits BaseItem

        Private ReadOnly _box As New TextBox With {.Width = 80}

        Public Property WatermarkColor As Color = SystemColors.GrayText

        Public Overrides Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _box.Text = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return _box.Width
            End Get
            Set(value As Integer)
                _box.Width = value
            End Set
        End Property

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripControlHost(_box)
        End Function

        Protected Overrides Sub OnViewReleased()
            RehostInLastView(_box)
        End Sub

        Protected Friend Overrides Sub SyncView(v As ToolStripItem)
            v.Name = Name
            v.ToolTipText = Tooltip
            v.Enabled = Enabled
            v.Visible = Visible
        End Sub
    End Class

    ''' <summary>An item that holds a control on a bar or in a menu (the forms give it none: it shows its text).</summary>
    Public Class ControlContainerItem
        Inherits BaseItem

        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility
    End Class

    ''' <summary>A panel of a SideBar: a caption and the buttons (SubItems) shown when it is expanded.</summary>
    Public Class SideBarPanelItem
        Inherits BaseItem

        Public Property FontBold As Boolean

        Protected Overrides Function NewView(inMenu As Boolean) As ToolStripItem
            Dim v = New ToolStripButton() With {.TextAlign = ContentAlignment.MiddleLeft}
            AddHandler v.Click, Sub(s, e) RaiseClick()
            Return v
        End Function
    End Class

End Namespace
