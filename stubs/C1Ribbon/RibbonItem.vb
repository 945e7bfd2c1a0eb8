' Stand-in for the outside ComponentOne C1.Win.C1Ribbon library, which cannot be had here.
' Written from this project's callers only: the ribbon items that the forms' designer code and
' handlers use. Each item keeps its values and shows itself as Windows Forms ToolStrip items
' (one "view" per place it is shown: a group, a tool bar, the quick access bar, a menu).

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace C1.Win.C1Ribbon

    ''' <summary>Where an item is being shown; buttons look different in each place.</summary>
    Friend Enum ViewPlace
        Group
        ToolBar
        Qat
        Menu
        StatusBar
    End Enum

    ''' <summary>Kept in each view's Tag: the item it shows and where.</summary>
    Friend Class ViewInfo
        Friend ReadOnly Owner As RibbonItem
        Friend ReadOnly Place As ViewPlace

        Friend Sub New(ByVal owner As RibbonItem, ByVal place As ViewPlace)
            Me.Owner = owner
            Me.Place = place
        End Sub
    End Class

    ''' <summary>An ordered list of ribbon items that tells its owner when it changes.</summary>
    Public Class RibbonItemCollection
        Inherits Collection(Of RibbonItem)

        Friend Event Changed As EventHandler

        ''' <summary>Adds a plain text entry (shown as a button with that text).</summary>
        Public Overloads Sub Add(ByVal text As String)
            Add(New RibbonButton(text))
        End Sub

        ''' <summary>Removes the entry that is the given item or has the given text.</summary>
        Public Overloads Function Remove(ByVal value As Object) As Boolean
            Dim item As RibbonItem = TryCast(value, RibbonItem)
            If item Is Nothing AndAlso value IsNot Nothing Then
                Dim text As String = value.ToString()
                item = Me.FirstOrDefault(Function(x) x.Text = text)
            End If
            If item Is Nothing Then Return False
            Return MyBase.Remove(item)
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As RibbonItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.Containers.Add(Me)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            If Me(index) IsNot Nothing Then Me(index).Containers.Remove(Me)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As RibbonItem)
            If Me(index) IsNot Nothing Then Me(index).Containers.Remove(Me)
            MyBase.SetItem(index, item)
            If item IsNot Nothing Then item.Containers.Add(Me)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each item As RibbonItem In Me.Where(Function(x) x IsNot Nothing)
                item.Containers.Remove(Me)
            Next
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' The base of every ribbon element: it keeps the common values and the ToolStrip items that
    ''' show it, and raises Click.
    ''' </summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonItem
        Inherits Component

        Private _text As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _toolTip As String = ""
        Private _smallImage As Image
        Private _largeImage As Image
        Friend ReadOnly Views As New List(Of ToolStripItem)
        ''' <summary>The item lists that hold this item.</summary>
        Friend ReadOnly Containers As New List(Of RibbonItemCollection)

        ' How many ribbons on this thread are between BeginInit and EndInit: the designer's
        ' settings of values then raise no change events (as with the standard controls).
        <ThreadStatic> Private Shared _initDepth As Integer

        Public Event Click As EventHandler

        Friend Shared Sub EnterInit()
            _initDepth += 1
        End Sub

        Friend Shared Sub ExitInit()
            _initDepth = Math.Max(0, _initDepth - 1)
        End Sub

        ''' <summary>True while a ribbon's designer code runs; value changes then raise no events.</summary>
        Protected Shared ReadOnly Property Initializing As Boolean
            Get
                Return _initDepth > 0
            End Get
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ShortcutKeys As Keys = Keys.None

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                UpdateViews()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                UpdateViews()
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(ByVal value As String)
                _toolTip = If(value, "")
                UpdateViews()
            End Set
        End Property

        Public Property SmallImage As Image
            Get
                Return _smallImage
            End Get
            Set(ByVal value As Image)
                _smallImage = value
                UpdateViews()
            End Set
        End Property

        Public Property LargeImage As Image
            Get
                Return _largeImage
            End Get
            Set(ByVal value As Image)
                _largeImage = value
                UpdateViews()
            End Set
        End Property

        ''' <summary>Raises Click as a user's click would.</summary>
        Public Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ''' <summary>Makes a new ToolStrip item that shows this item in the given place.</summary>
        Friend Function CreateView(ByVal place As ViewPlace) As ToolStripItem
            Dim view As ToolStripItem = NewView(place)
            view.Tag = New ViewInfo(Me, place)
            Views.Add(view)
            ApplyView(view)
            Return view
        End Function

        Friend Sub ReleaseView(ByVal view As ToolStripItem)
            Views.Remove(view)
        End Sub

        Friend Overridable Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Dim view As ToolStripItem
            If place = ViewPlace.Menu Then
                view = New ToolStripMenuItem()
            Else
                view = New ToolStripButton()
            End If
            AddHandler view.Click, Sub(s, e) OnClick(EventArgs.Empty)
            Return view
        End Function

        ''' <summary>Copies the item's values onto one of its views.</summary>
        Friend Overridable Sub ApplyView(ByVal view As ToolStripItem)
            Dim place As ViewPlace = DirectCast(view.Tag, ViewInfo).Place
            view.Enabled = _enabled
            view.Available = _visible
            view.ToolTipText = _toolTip
            If TypeOf view Is ToolStripControlHost OrElse TypeOf view Is ToolStripSeparator Then Return
            Dim image As Image = If(Shown(_smallImage), Shown(_largeImage))
            If place = ViewPlace.Group AndAlso Shown(_largeImage) IsNot Nothing Then
                image = _largeImage
                view.TextImageRelation = TextImageRelation.ImageAboveText
                view.ImageScaling = ToolStripItemImageScaling.None
                Dim textSize As Size = TextRenderer.MeasureText(_text, view.Font)
                view.AutoSize = False
                view.Size = New Size(Math.Max(image.Width, textSize.Width) + 8, image.Height + textSize.Height + 8)
            End If
            view.Image = image
            Dim caption As String = _text
            If image Is Nothing AndAlso (caption = "" OrElse place = ViewPlace.Qat) AndAlso _toolTip <> "" Then caption = _toolTip
            view.Text = caption
            If place = ViewPlace.Qat AndAlso image IsNot Nothing Then
                view.DisplayStyle = ToolStripItemDisplayStyle.Image
            ElseIf image Is Nothing Then
                view.DisplayStyle = ToolStripItemDisplayStyle.Text
            Else
                view.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
        End Sub

        ''' <summary>The image, or Nothing when it is a blank placeholder (every pixel alike).</summary>
        Private Shared Function Shown(ByVal image As Image) As Image
            Dim bmp As Bitmap = TryCast(image, Bitmap)
            If bmp Is Nothing OrElse bmp.Width * bmp.Height > 4096 Then Return image
            Dim first As Color = bmp.GetPixel(0, 0)
            For y As Integer = 0 To bmp.Height - 1
                For x As Integer = 0 To bmp.Width - 1
                    If bmp.GetPixel(x, y) <> first Then Return image
                Next
            Next
            Return Nothing
        End Function

        Protected Sub UpdateViews()
            For Each view As ToolStripItem In Views.ToArray()
                ApplyView(view)
            Next
        End Sub
    End Class

    ''' <summary>A push button.</summary>
    Public Class RibbonButton
        Inherits RibbonItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

    ''' <summary>
    ''' A button that stays pressed or released; each change raises PressedButtonChanged. Buttons
    ''' that share a ToggleGroupName act as one choice: pressing one releases the others, and each
    ''' button of the group raises PressedButtonChanged when the group's pressed button changes.
    ''' </summary>
    Public Class RibbonToggleButton
        Inherits RibbonItem

        Private _pressed As Boolean

        Public Event PressedButtonChanged As EventHandler

        Public Property ToggleGroupName As String = ""

        Public Property Pressed As Boolean
            Get
                Return _pressed
            End Get
            Set(ByVal value As Boolean)
                If value = _pressed Then Return
                _pressed = value
                UpdateViews()
                If ToggleGroupName = "" Then
                    If Not Initializing Then RaiseEvent PressedButtonChanged(Me, EventArgs.Empty)
                    Return
                End If
                ' The group's pressed button changed: every button of the group (the buttons of that
                ' name in the lists that hold this one) reports it.
                Dim members As RibbonToggleButton() = Containers.SelectMany(Function(c) c).OfType(Of RibbonToggleButton)().
                    Where(Function(b) b.ToggleGroupName = ToggleGroupName).Union({Me}).ToArray()
                If value Then
                    For Each other As RibbonToggleButton In members.Where(Function(b) b IsNot Me AndAlso b._pressed)
                        other._pressed = False
                        other.UpdateViews()
                    Next
                End If
                If Initializing Then Return
                For Each member As RibbonToggleButton In members
                    member.OnPressedButtonChanged()
                Next
            End Set
        End Property

        Private Sub OnPressedButtonChanged()
            RaiseEvent PressedButtonChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' In a group the pressed button stays pressed; a lone button toggles.
            Pressed = If(ToggleGroupName = "", Not Pressed, True)
            MyBase.OnClick(e)
        End Sub

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            If TypeOf view Is ToolStripButton Then DirectCast(view, ToolStripButton).Checked = _pressed
            If TypeOf view Is ToolStripMenuItem Then DirectCast(view, ToolStripMenuItem).Checked = _pressed
        End Sub
    End Class

    ''' <summary>A line between items.</summary>
    Public Class RibbonSeparator
        Inherits RibbonItem

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Return New ToolStripSeparator()
        End Function
    End Class

    ''' <summary>A text label.</summary>
    Public Class RibbonLabel
        Inherits RibbonItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            If place = ViewPlace.StatusBar Then Return New ToolStripStatusLabel()
            Return New ToolStripLabel()
        End Function
    End Class

    ''' <summary>A progress bar (shown in a status bar).</summary>
    Public Class RibbonProgressBar
        Inherits RibbonItem

        Private _value As Integer
        Private _minimum As Integer
        Private _maximum As Integer = 100

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(ByVal value As Integer)
                _minimum = value
                UpdateViews()
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(ByVal value As Integer)
                _maximum = value
                UpdateViews()
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                _value = Math.Max(_minimum, Math.Min(_maximum, value))
                UpdateViews()
            End Set
        End Property

        Friend Overrides Function NewView(ByVal place As ViewPlace) As ToolStripItem
            Return New ToolStripProgressBar()
        End Function

        Friend Overrides Sub ApplyView(ByVal view As ToolStripItem)
            MyBase.ApplyView(view)
            Dim bar As ToolStripProgressBar = DirectCast(view, ToolStripProgressBar)
            bar.Minimum = _minimum
            bar.Maximum = _maximum
            bar.Value = _value
        End Sub
    End Class

End Namespace
