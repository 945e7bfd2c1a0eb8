' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the tooltip, style manager, highlighter, property grid,
' and the DevComponents.Editors combo item and date input.

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>What a super tooltip shows: a header, a body and a footer.</summary>
    Public Class SuperTooltipInfo
        Public Sub New()
        End Sub

        Public Sub New(headerText As String, footerText As String, bodyText As String,
                       bodyImage As Image, footerImage As Image, color As eTooltipColor)
            Me.HeaderText = headerText
            Me.FooterText = footerText
            Me.BodyText = bodyText
            Me.BodyImage = bodyImage
            Me.FooterImage = footerImage
            Me.Color = color
        End Sub

        Friend Property HeaderText As String = ""
        Friend Property FooterText As String = ""
        Friend Property BodyText As String = ""
        Friend Property BodyImage As Image
        Friend Property FooterImage As Image
        Friend Property Color As eTooltipColor

        ''' <summary>The text shown: the header, then the body, then the footer, each on its own lines.</summary>
        Friend Function DisplayText() As String
            Dim parts = {HeaderText, BodyText, FooterText}.Where(Function(t) Not String.IsNullOrEmpty(t))
            Return String.Join(Environment.NewLine & Environment.NewLine, parts)
        End Function
    End Class

    ''' <summary>Shows the text of a SuperTooltipInfo as the tooltip of a control or an item.</summary>
    Public Class SuperTooltip
        Inherits Component

        Private ReadOnly _tip As New ToolTip With {.ShowAlways = True, .AutoPopDelay = 20000}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property DefaultTooltipSettings As New SuperTooltipInfo

        Public Property HoverDelayMultiplier As Integer
            Get
                Return Math.Max(1, _tip.InitialDelay \ 500)
            End Get
            Set(value As Integer)
                _tip.InitialDelay = 500 * Math.Max(1, value)
            End Set
        End Property

        Public Sub SetSuperTooltip(target As Object, info As SuperTooltipInfo)
            If target Is Nothing Then Return
            Dim text = If(info Is Nothing, "", info.DisplayText())
            Dim c = TryCast(target, Control)
            If c IsNot Nothing Then _tip.SetToolTip(c, text)
            Dim it = TryCast(target, BaseItem)
            If it IsNot Nothing Then it.Tooltip = text
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Holds the colour style chosen for the whole program (Style, shared) and for one form (ManagerStyle).</summary>
    Public Class StyleManager
        Inherits Component

        Private Shared _style As eStyle = eStyle.Office2007Blue

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Shared Property Style As eStyle
            Get
                Return _style
            End Get
            Set(value As eStyle)
                _style = value
            End Set
        End Property

        Public Property ManagerStyle As eStyle
            Get
                Return Style
            End Get
            Set(value As eStyle)
                Style = value
            End Set
        End Property

        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

    ''' <summary>A property grid showing SelectedObject.</summary>
    Public Class AdvPropertyGrid
        Inherits PropertyGrid
        Implements ISupportInitialize

        Private _helpType As ePropertyGridHelpType = ePropertyGridHelpType.Panel

        Public Property GridLinesColor As Color
            Get
                Return LineColor
            End Get
            Set(value As Color)
                LineColor = value
            End Set
        End Property

        Public Property SearchBoxVisible As Boolean

        Public Property HelpType As ePropertyGridHelpType
            Get
                Return _helpType
            End Get
            Set(value As ePropertyGridHelpType)
                _helpType = value
                HelpVisible = (value = ePropertyGridHelpType.Panel)
            End Set
        End Property

        Public Shadows Property PropertySort As ePropertySort
            Get
                Select Case MyBase.PropertySort
                    Case System.Windows.Forms.PropertySort.Alphabetical : Return ePropertySort.Alphabetical
                    Case System.Windows.Forms.PropertySort.Categorized : Return ePropertySort.Categorized
                    Case System.Windows.Forms.PropertySort.CategorizedAlphabetical : Return ePropertySort.CategorizedAlphabetical
                    Case Else : Return ePropertySort.NoSort
                End Select
            End Get
            Set(value As ePropertySort)
                Select Case value
                    Case ePropertySort.Alphabetical : MyBase.PropertySort = System.Windows.Forms.PropertySort.Alphabetical
                    Case ePropertySort.Categorized : MyBase.PropertySort = System.Windows.Forms.PropertySort.Categorized
                    Case ePropertySort.CategorizedAlphabetical : MyBase.PropertySort = System.Windows.Forms.PropertySort.CategorizedAlphabetical
                    Case Else : MyBase.PropertySort = System.Windows.Forms.PropertySort.NoSort
                End Select
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Validator

    ''' <summary>Keeps, for each control, whether it is highlighted when it has the focus.</summary>
    Public Class Highlighter
        Inherits Component

        Private ReadOnly _onFocus As New Dictionary(Of Control, Boolean)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainerControl As Control

        Public Sub SetHighlightOnFocus(control As Control, highlight As Boolean)
            If control IsNot Nothing Then _onFocus(control) = highlight
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a combo box; the box shows its Text.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class ComboItem
        Inherits Component

        Public Sub New()
        End Sub

        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Options of the drop-down button of a DateTimeInput.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class InputButtonSettings
        Public Property Visible As Boolean = True
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
    End Class

    ''' <summary>Options of the calendar that drops down from a DateTimeInput.</summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class MonthCalendarSettings
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property CommandsBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property NavigationBackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public Property AnnuallyMarkedDates As Date() = New Date() {}
        Public Property MarkedDates As Date() = New Date() {}
        Public Property MonthlyMarkedDates As Date() = New Date() {}
        Public Property WeeklyMarkedDays As DayOfWeek() = New DayOfWeek() {}
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek = DayOfWeek.Monday
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
    End Class

    ''' <summary>A date picker that can also be empty (IsEmpty): then its Text is "" and its Value is Date.MinValue.
    ''' It starts empty, as the forms expect (they put in today's date when its Text is "").</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _isEmpty As Boolean = True
        Private _format As eDateTimePickerFormat = eDateTimePickerFormat.Short
        Private _customFormat As String
        Private _lastText As String = ""

        Public Sub New()
            ApplyFormat()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
        Public Property IsPopupCalendarOpen As Boolean

        Public Property IsEmpty As Boolean
            Get
                Return _isEmpty
            End Get
            Set(value As Boolean)
                If _isEmpty = value Then Return
                _isEmpty = value
                ApplyFormat()
                Invalidate() ' Mono's picker does not repaint when only its CustomFormat changes
                OnTextChanged(EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property Value As Date
            Get
                Return If(_isEmpty, Date.MinValue, MyBase.Value)
            End Get
            Set(value As Date)
                If value < MinDate OrElse value > MaxDate Then
                    IsEmpty = True
                Else
                    MyBase.Value = value
                    IsEmpty = False
                End If
            End Set
        End Property

        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                ApplyFormat()
                OnTextChanged(EventArgs.Empty)
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                ApplyFormat()
                OnTextChanged(EventArgs.Empty)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If _isEmpty Then Return ""
                ' Mono's picker gives no text until it has been drawn, so the date is formatted here.
                Dim v = MyBase.Value
                Select Case _format
                    Case eDateTimePickerFormat.Long : Return v.ToLongDateString()
                    Case eDateTimePickerFormat.Time : Return v.ToLongTimeString()
                    Case eDateTimePickerFormat.Custom : Return If(String.IsNullOrEmpty(_customFormat), v.ToShortDateString(), v.ToString(_customFormat))
                    Case Else : Return v.ToShortDateString()
                End Select
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    IsEmpty = True
                Else
                    MyBase.Text = value
                    IsEmpty = False
                End If
            End Set
        End Property

        ''' <summary>Shows a blank box when empty, else the chosen format.</summary>
        Private Sub ApplyFormat()
            If _isEmpty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
                Return
            End If
            Select Case _format
                Case eDateTimePickerFormat.Long : MyBase.Format = DateTimePickerFormat.Long
                Case eDateTimePickerFormat.Time : MyBase.Format = DateTimePickerFormat.Time
                Case eDateTimePickerFormat.Custom
                    MyBase.Format = DateTimePickerFormat.Custom
                    MyBase.CustomFormat = _customFormat
                Case Else : MyBase.Format = DateTimePickerFormat.Short
            End Select
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _isEmpty Then IsEmpty = False
            MyBase.OnValueChanged(e)
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>Raises TextChanged once for each change of the shown text (Mono's picker raises none
        ''' when the date changes).</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            Dim t = Text
            If t = _lastText Then Return
            _lastText = t
            MyBase.OnTextChanged(e)
        End Sub

        ''' <summary>An empty box has no field to edit: a click or an editing key (digits, arrows) first shows its
        ''' date with the first field selected, then acts on it as on a filled box.</summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.D0 To Keys.D9, Keys.NumPad0 To Keys.NumPad9
                    If _isEmpty Then LeaveEmpty()
            End Select
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If _isEmpty AndAlso e.Button = MouseButtons.Left Then LeaveEmpty()
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>The drop-down shortcut (ButtonDropDown.Shortcut, Alt+Down) opens the calendar, as F4 does.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If Not ButtonDropDown.Visible OrElse keyData <> CType(ButtonDropDown.Shortcut, Keys) Then Return MyBase.ProcessCmdKey(msg, keyData)
            MyBase.OnKeyDown(New KeyEventArgs(Keys.F4)) ' Mono's picker drops its calendar down on F4
            Return True
        End Function

        Private Sub LeaveEmpty()
            IsEmpty = False
            MyBase.OnKeyDown(New KeyEventArgs(Keys.Right)) ' Mono's picker selects its first field on Right
            Update() ' draws the fields, so that a click finds the one under it
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            If _isEmpty Then IsEmpty = False
            MyBase.OnCloseUp(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
