' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the plain controls of the forms. Each is the nearest
' Windows Forms control (a TextBoxX is a TextBox, a LabelX a Label, ...) and keeps the style settings
' that the designer code gives it.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A label. TextAlignment (Near/Center/Far) places the text across; it sits in the middle down.</summary>
    Public Class LabelX
        Inherits Label

        Private _textAlignment As StringAlignment = StringAlignment.Near

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Public Property TextAlignment As StringAlignment
            Get
                Return _textAlignment
            End Get
            Set(value As StringAlignment)
                _textAlignment = value
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property

        Public Property PaddingRight As Integer
            Get
                Return Padding.Right
            End Get
            Set(value As Integer)
                Padding = New Padding(Padding.Left, Padding.Top, value, Padding.Bottom)
            End Set
        End Property

        ''' <summary>
        ''' WordWrap is only stored and nothing reads it, so wrapping follows the base Label, which
        ''' breaks lines when AutoSize is off; in DotNetBar's LabelX this setting decides whether
        ''' the text wraps.
        ''' </summary>
        Public Property WordWrap As Boolean
    End Class

    ''' <summary>A push button; ColorTable and Style are looks only; Tooltip shows when the mouse rests on it.</summary>
    Public Class ButtonX
        Inherits Button

        Private _tooltip As String = ""

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = If(value, "")
                SharedTips.Tip.SetToolTip(Me, _tooltip)
            End Set
        End Property
    End Class

    ''' <summary>The one ToolTip that the stand-in's controls share for their plain tooltips.</summary>
    Friend NotInheritable Class SharedTips
        Private Sub New()
        End Sub
        Friend Shared ReadOnly Tip As New ToolTip With {.ShowAlways = True}
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A text box (the forms test TypeOf … Is TextBox); Border is a look only.</summary>
    Public Class TextBoxX
        Inherits TextBox

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>A check box. CheckBoxStyle.RadioButton makes it a radio button among its siblings of that style;
    ''' CheckValue is the value that stands for the state ("Y" checked, "N" not).</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Private _checkStyle As eCheckBoxStyle = eCheckBoxStyle.CheckBox

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' In this stub the values for checked and unchecked are fixed at "Y" and "N" and cannot be
        ''' changed from outside. DotNetBar's CheckBoxX offers them as the public, settable
        ''' properties CheckValueChecked and CheckValueUnchecked, with these same defaults.
        ''' </summary>
        Private ReadOnly CheckValueChecked As Object = "Y"
        Private ReadOnly CheckValueUnchecked As Object = "N"

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _checkStyle
            End Get
            Set(value As eCheckBoxStyle)
                _checkStyle = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
                Invalidate()
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Return If(Checked, CheckValueChecked, CheckValueUnchecked)
            End Get
            Set(value As Object)
                If Object.Equals(value, CheckValueChecked) Then
                    Checked = True
                ElseIf Object.Equals(value, CheckValueUnchecked) Then
                    Checked = False
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _checkStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If _checkStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _checkStyle <> eCheckBoxStyle.RadioButton Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim back = If(BackColor.A < 255 AndAlso Parent IsNot Nothing, Parent.BackColor, BackColor)
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            Dim box = 13
            Dim top = (Height - box) \ 2
            ControlPaint.DrawRadioButton(e.Graphics, New Rectangle(0, top, box, box),
                If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive))
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(box + 4, 0, Width - box - 4, Height),
                If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>A combo box. With DrawMode OwnerDrawFixed (as the designer sets it) it draws each item's text itself.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle

        ''' <summary>Enter and Esc, which close the drop-down, stop here: Mono's ComboBox hands their character to its
        ''' text part, which drops the index of the item the box shows.</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim fore = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, fore,
                    TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    ''' <summary>A panel with a title across its top; the children sit in the area under the title.</summary>
    Public Class GroupPanel
        Inherits Panel

        Private _created As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Style As New ElementStyle
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty
        ''' <summary>
        ''' DrawTitleBox is only stored. OnPaint draws the title whenever Text is not empty,
        ''' whatever this value is, while in DotNetBar's GroupPanel this setting turns the title box
        ''' on or off.
        ''' </summary>
        Public Property DrawTitleBox As Boolean = True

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

        ''' <summary>Height of the title strip.</summary>
        Friend ReadOnly Property TitleHeight As Integer
            Get
                If String.IsNullOrEmpty(Text) Then Return 0
                Dim lines = Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None).Length
                Return Font.Height * lines + 4
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Dim t = TitleHeight
                Return New Rectangle(r.X, r.Y + t, r.Width, Math.Max(0, r.Height - t))
            End Get
        End Property

        ''' <summary>The children's locations count from the top of the area under the title (docked children
        ''' keep to DisplayRectangle): when the panel is first made, the others move down by the title.</summary>
        Protected Overrides Sub OnCreateControl()
            Dim t = TitleHeight
            If t > 0 AndAlso Not _created Then
                For Each c As Control In Controls
                    If c.Dock = DockStyle.None Then c.Top += t
                Next
            End If
            _created = True
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _created AndAlso e.Control.Dock = DockStyle.None Then e.Control.Top += TitleHeight
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim t = TitleHeight
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(p, 0, Math.Max(0, t \ 2), Width - 1, Height - 1 - Math.Max(0, t \ 2))
            End Using
            If t > 0 Then
                Dim flags = TextFormatFlags.Top Or TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix
                Select Case Style.TextAlignment
                    Case eStyleTextAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case eStyleTextAlignment.Far : flags = flags Or TextFormatFlags.Right
                    Case Else : flags = flags Or TextFormatFlags.Left
                End Select
                Dim r As New Rectangle(6, 1, Width - 12, t)
                Dim size = TextRenderer.MeasureText(e.Graphics, Text, Font, r.Size, flags)
                Dim x = r.X
                If Style.TextAlignment = eStyleTextAlignment.Center Then x = (Width - size.Width) \ 2
                If Style.TextAlignment = eStyleTextAlignment.Far Then x = r.Right - size.Width
                Dim back = If(BackColor.A < 255, If(Parent IsNot Nothing, Parent.BackColor, SystemColors.Control), BackColor)
                Using b As New SolidBrush(back)
                    e.Graphics.FillRectangle(b, New Rectangle(x - 2, 0, Math.Min(size.Width + 4, Width), t))
                End Using
                TextRenderer.DrawText(e.Graphics, Text, Font, r, If(Enabled, ForeColor, SystemColors.GrayText), flags)
            End If
        End Sub
    End Class

    ''' <summary>A track bar with a text label on its left: Value, Minimum, Maximum and ValueChanged.
    ''' Between BeginInit and EndInit (the designer's settings) it raises no ValueChanged.</summary>
    Public Class Slider
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _label As New Label With {.Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft, .AutoSize = False, .Width = 60}
        Private ReadOnly _track As New TrackBar With {.Dock = DockStyle.Fill, .TickStyle = TickStyle.None, .AutoSize = False}
        Private _initializing As Boolean

        Public Event ValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(_track)
            Controls.Add(_label)
            AddHandler _track.ValueChanged, Sub(s, e) OnValueChanged(EventArgs.Empty)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property Value As Integer
            Get
                Return _track.Value
            End Get
            Set(value As Integer)
                ' A value outside the range is held at the nearer end rather than refused.
                _track.Value = Math.Max(_track.Minimum, Math.Min(_track.Maximum, value))
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _track.Minimum
            End Get
            Set(value As Integer)
                _track.Minimum = value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _track.Maximum
            End Get
            Set(value As Integer)
                _track.Maximum = value
            End Set
        End Property

        Public Property LabelWidth As Integer
            Get
                Return _label.Width
            End Get
            Set(value As Integer)
                _label.Width = value
            End Set
        End Property

        Public Property LabelVisible As Boolean
            Get
                Return _label.Visible
            End Get
            Set(value As Boolean)
                _label.Visible = value
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return _label.Text
            End Get
            Set(value As String)
                _label.Text = value
                MyBase.Text = value
            End Set
        End Property

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            If Not _initializing Then RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
        End Sub
    End Class

End Namespace
