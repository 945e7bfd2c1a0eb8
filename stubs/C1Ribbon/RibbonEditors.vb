' Stand-in for the outside ComponentOne C1.Win.C1Ribbon library, which cannot be had here.
' Written from this project's callers only: the ribbon's input items (combo box, text box,
' numeric box, check box, colour picker). Each keeps its value and shows a real Windows Forms
' editor, and raises the events the forms handle when the user or the code changes the value.

Imports System.ComponentModel

Namespace C1.Win.C1Ribbon

    ''' <summary>Builds the "label + editor" view that the input items share.</summary>
    Friend Module EditorViews

        ''' <summary>
        ''' Editors here are real Windows Forms controls inside a plain panel hosted on the tool
        ''' strip, unlike the library, which draws its ribbon editors itself.
        ''' </summary>
        Friend Function Host(ByVal label As String, ByVal labelWidth As Integer, ByVal editor As Control, ByVal editorWidth As Integer) As ToolStripControlHost
            Dim panel As New Panel With {.Margin = Padding.Empty}
            Dim x As Integer = 0
            If label <> "" Then
                Dim caption As New Label With {.Text = label, .AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft}
                panel.Controls.Add(caption)
                Dim w As Integer = If(labelWidth > 0, labelWidth, TextRenderer.MeasureText(label, caption.Font).Width + 8)
                caption.AutoSize = False
                caption.SetBounds(0, 0, w, editor.Height)
                x = w + 2
            End If
            If editorWidth > 0 Then editor.Width = editorWidth
            editor.Location = New Point(x, 0)
            panel.Controls.Add(editor)
            panel.Size = New Size(x + editor.Width, editor.Height)
            Return New ToolStripControlHost(panel)
        End Function

        ''' <summary>The editor that a view made by Host holds.</summary>
        Friend Function EditorOf(Of T As Control)(ByVal view As ToolStripItem) As T
            Dim panel As Control = DirectCast(view, ToolStripControlHost).Control
            Return panel.Controls.OfType(Of T)().First()
        End Function
    End Module

    ''' <summary>Whether a ribbon combo box's text can be typed in or only chosen from the list.</summary>
    Public Enum RibbonComboBoxStyle
        DropDown
        DropDownList
    End Enum

    ''' <summary>
    ''' A drop-down list with an editable text part (or a fixed list, by DropDownStyle). Choosing
    ''' an entry sets SelectedIndex and Text and raises SelectedIndexChanged, ChangeCommitted and
    ''' the entry's Click; typing and Enter (or leaving) raise ChangeCommitted.
    ''' </summary>
    Public Class RibbonComboBox
        Inherits RibbonItem

        Private WithEvents _items As New RibbonItemCollection()
        Private _selectedIndex As Integer = -1
        Private _syncing As Boolean

        Public Event SelectedIndexChanged As EventHandler
        Public Event ChangeCommitted As EventHandler

        Public Property Label As String = ""
        Public Property LabelWidth As Integer
        Public Property TextAreaWidth As Integer
        Public Property MaxDropDownItems As Integer = 8
        ''' <summary>
        ''' Only stored, and nothing here reads it, so the drop-down never shows a resize grip,
        ''' whereas the library shows one when this is True.
        ''' </summary>
        Public Property GripHandleVisible As Boolean
        Public Property DropDownStyle As RibbonComboBoxStyle = RibbonComboBoxStyle.DropDown

        Public ReadOnly Property Items As RibbonItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= _items.Count Then
                    Throw New ArgumentOutOfRangeException("SelectedIndex", value, "SelectedIndex is outside the list of items.")
                End If
                If value = _selectedIndex Then Return
                _selectedIndex = value
                If value >= 0 Then MyBase.Text = _items(value).Text
                UpdateViews()
                If Not Initializing Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property SelectedItem As RibbonItem
            Get
                Return If(_selectedIndex >= 0, _items(_selectedIndex), Nothing)
            End Get
        End Property

        Private Sub Items_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles _items.Changed
            If _selectedIndex >= _items.Count Then _selectedIndex = -1
            UpdateViews()
        End Sub

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim combo As New ComboBox With {.Width = 100,
                .DropDownStyle = If(DropDownStyle = RibbonComboBoxStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)}
            Dim view As ToolStripControlHost = Host(Label, LabelWidth, combo, TextAreaWidth)
            AddHandler combo.SelectedIndexChanged,
                Sub(s, e)
                    If _syncing OrElse combo.SelectedIndex < 0 Then Return
                    SelectedIndex = combo.SelectedIndex
                End Sub
            AddHandler combo.SelectionChangeCommitted,
                Sub(s, e)
                    If _syncing OrElse combo.SelectedIndex < 0 Then Return
                    SelectedIndex = combo.SelectedIndex
                    combo.Tag = CStr(combo.SelectedItem)
                    _items(combo.SelectedIndex).PerformClick()
                    RaiseEvent ChangeCommitted(Me, EventArgs.Empty)
                End Sub
            AddHandler combo.TextChanged,
                Sub(s, e)
                    If Not _syncing Then MyBase.Text = combo.Text
                End Sub
            AddHandler combo.KeyDown,
                Sub(s, e)
                    If e.KeyCode <> Keys.Enter Then Return
                    combo.Tag = combo.Text
                    RaiseEvent ChangeCommitted(Me, EventArgs.Empty)
                End Sub
            AddHandler combo.Validated,
                Sub(s, e)
                    If String.Equals(CStr(combo.Tag), combo.Text) Then Return
                    combo.Tag = combo.Text
                    RaiseEvent ChangeCommitted(Me, EventArgs.Empty)
                End Sub
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim combo As ComboBox = EditorOf(Of ComboBox)(view)
            _syncing = True
            Try
                Dim texts As String() = _items.Select(Function(x) x.Text).ToArray()
                If Not combo.Items.Cast(Of Object)().Select(Function(x) CStr(x)).SequenceEqual(texts) Then
                    combo.Items.Clear()
                    combo.Items.AddRange(texts)
                End If
                combo.MaxDropDownItems = Math.Max(1, MaxDropDownItems)
                If combo.SelectedIndex <> _selectedIndex Then combo.SelectedIndex = _selectedIndex
                If combo.Text <> Text Then combo.Text = Text
                combo.Tag = combo.Text
            Finally
                _syncing = False
            End Try
        End Sub
    End Class

    ''' <summary>A text box; Enter or leaving after an edit raises ChangeCommitted.</summary>
    Public Class RibbonTextBox
        Inherits RibbonItem

        Private _syncing As Boolean
        Private _committed As String = ""

        Public Event ChangeCommitted As EventHandler

        Public Property Label As String = ""
        Public Property LabelWidth As Integer
        Public Property TextAreaWidth As Integer

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                _committed = If(value, "")
                MyBase.Text = value
            End Set
        End Property

        Private Sub Commit()
            If MyBase.Text = _committed Then Return
            _committed = MyBase.Text
            RaiseEvent ChangeCommitted(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim box As New TextBox With {.Width = 100}
            Dim view As ToolStripControlHost = Host(Label, LabelWidth, box, TextAreaWidth)
            AddHandler box.TextChanged,
                Sub(s, e)
                    If Not _syncing Then MyBase.Text = box.Text
                End Sub
            AddHandler box.KeyDown,
                Sub(s, e)
                    If e.KeyCode = Keys.Enter Then Commit()
                End Sub
            AddHandler box.Validated, Sub(s, e) Commit()
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim box As TextBox = EditorOf(Of TextBox)(view)
            If box.Text = Text Then Return
            _syncing = True
            box.Text = Text
            _syncing = False
        End Sub
    End Class

    ''' <summary>A number with up/down arrows, kept between Minimum and Maximum.</summary>
    Public Class RibbonNumericBox
        Inherits RibbonItem

        Private _value As Decimal
        Private _minimum As Decimal = 0D
        Private _maximum As Decimal = 100D
        Private _syncing As Boolean

        Public Event ValueChanged As EventHandler

        Public Property Label As String = ""
        Public Property LabelWidth As Integer
        Public Property TextAreaWidth As Integer
        Public Property Increment As Decimal = 1D

        Public Property Minimum As Decimal
            Get
                Return _minimum
            End Get
            Set(ByVal value As Decimal)
                _minimum = value
                If _maximum < value Then _maximum = value
                _value = Math.Max(_minimum, Math.Min(_maximum, _value))
                UpdateViews()
            End Set
        End Property

        Public Property Maximum As Decimal
            Get
                Return _maximum
            End Get
            Set(ByVal value As Decimal)
                _maximum = value
                If _minimum > value Then _minimum = value
                _value = Math.Max(_minimum, Math.Min(_maximum, _value))
                UpdateViews()
            End Set
        End Property

        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(ByVal value As Decimal)
                value = Math.Max(_minimum, Math.Min(_maximum, value))
                Dim changed As Boolean = value <> _value
                _value = value
                UpdateViews()
                If changed AndAlso Not Initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim box As New NumericUpDown With {.Width = 60}
            Dim view As ToolStripControlHost = Host(Label, LabelWidth, box, TextAreaWidth + If(TextAreaWidth > 0, 20, 0))
            AddHandler box.ValueChanged,
                Sub(s, e)
                    If Not _syncing Then Value = box.Value
                End Sub
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim box As NumericUpDown = EditorOf(Of NumericUpDown)(view)
            _syncing = True
            Try
                box.Minimum = _minimum
                box.Maximum = _maximum
                box.Increment = Increment
                box.DecimalPlaces = If(Decimal.Truncate(_value) = _value AndAlso Decimal.Truncate(Increment) = Increment, 0, 2)
                box.Value = _value
            Finally
                _syncing = False
            End Try
        End Sub
    End Class

    ''' <summary>A check box; each change of Checked raises CheckedChanged.</summary>
    Public Class RibbonCheckBox
        Inherits RibbonItem

        Private _checked As Boolean
        Private _syncing As Boolean

        Public Event CheckedChanged As EventHandler

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If value = _checked Then Return
                _checked = value
                UpdateViews()
                If Not Initializing Then RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim box As New CheckBox With {.AutoSize = True}
            Dim view As New ToolStripControlHost(box)
            AddHandler box.CheckedChanged,
                Sub(s, e)
                    If Not _syncing Then Checked = box.Checked
                End Sub
            AddHandler box.Click, Sub(s, e) PerformClick()
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim box As CheckBox = DirectCast(DirectCast(view, ToolStripControlHost).Control, CheckBox)
            _syncing = True
            box.Text = Text
            box.Checked = _checked
            _syncing = False
        End Sub
    End Class

    ''' <summary>
    ''' A split button that shows its colour under its image. The button part raises Click; the
    ''' arrow opens a palette (and "More Colors...") whose choice sets Color and raises
    ''' SelectedColorChanged; closing the palette raises DropDownClosed.
    ''' </summary>
    Public Class RibbonColorPicker
        Inherits RibbonItem

        ''' <summary>
        ''' A fixed list of sixteen named colours, unlike the library's picker, which offers grids
        ''' of theme and standard colours.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {
            Color.Black, Color.White, Color.Gray, Color.Silver, Color.Red, Color.DarkRed,
            Color.Orange, Color.Yellow, Color.Green, Color.DarkGreen, Color.Cyan, Color.Blue,
            Color.Navy, Color.Magenta, Color.Purple, Color.Brown}

        Private _color As Color = Color.Black

        Public Event SelectedColorChanged As EventHandler
        Public Event DropDownClosed As EventHandler

        Public Property DefaultColor As Color = Color.Black

        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(ByVal value As Color)
                If value = _color Then Return
                _color = value
                UpdateViews()
                If Not Initializing Then RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Shared Function Swatch(ByVal c As Color) As Bitmap
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp), b As New SolidBrush(c)
                g.FillRectangle(b, 1, 1, 14, 14)
                g.DrawRectangle(Pens.DimGray, 1, 1, 13, 13)
            End Using
            Return bmp
        End Function

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim view As New ToolStripSplitButton()
            AddHandler view.ButtonClick, Sub(s, e) PerformClick()
            AddHandler view.DropDownClosed, Sub(s, e) RaiseEvent DropDownClosed(Me, EventArgs.Empty)
            Dim automatic As New ToolStripMenuItem("Automatic", Swatch(DefaultColor))
            AddHandler automatic.Click, Sub(s, e) Color = DefaultColor
            view.DropDownItems.Add(automatic)
            For Each c As Color In Palette
                Dim pick As Color = c
                Dim entry As New ToolStripMenuItem(c.Name, Swatch(c))
                AddHandler entry.Click, Sub(s, e) Color = pick
                view.DropDownItems.Add(entry)
            Next
            Dim more As New ToolStripMenuItem("More Colors...")
            AddHandler more.Click,
                Sub(s, e)
                    Using dlg As New ColorDialog With {.Color = _color, .FullOpen = True}
                        If dlg.ShowDialog() = DialogResult.OK Then Color = dlg.Color
                    End Using
                End Sub
            view.DropDownItems.Add(more)
            AddHandler view.DropDownOpening, Sub(s, e) automatic.Image = Swatch(DefaultColor)
            Return view
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim source As Image = view.Image
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp), b As New SolidBrush(_color)
                If source IsNot Nothing Then g.DrawImage(source, 0, 0, 16, 12)
                g.FillRectangle(b, 0, If(source Is Nothing, 0, 12), 16, If(source Is Nothing, 16, 4))
            End Using
            view.Image = bmp
            view.DisplayStyle = If(Text = "", ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
        End Sub
    End Class

End Namespace
