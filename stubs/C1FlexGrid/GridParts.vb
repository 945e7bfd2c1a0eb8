' Stand-in for the outside library C1.Win.C1FlexGrid (a grid control that cannot be had here).
' Written from this project's callers only: the rows, columns, styles, ranges, event arguments and
' enumerations that the forms use. The control itself is in C1FlexGrid.vb.

Imports System.ComponentModel

Namespace C1.Win.C1FlexGrid

    ''' <summary>What Clear removes: cell values, cell styles, or both.</summary>
    <Flags>
    Public Enum ClearFlags
        Content = 1
        Style = 2
        All = Content Or Style
        Everything = All Or 4
    End Enum

    ''' <summary>Cell text placement. General puts numbers on the right and text on the left.</summary>
    Public Enum TextAlignEnum
        LeftTop
        LeftCenter
        LeftBottom
        CenterTop
        CenterCenter
        CenterBottom
        RightTop
        RightCenter
        RightBottom
        GeneralTop
        GeneralCenter
        GeneralBottom
    End Enum

    ' Look and behaviour settings that the designer sets; they are kept and not acted on.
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

    Public Enum KeyActionEnum
        None
        MoveDown
        MoveAcross
    End Enum

    Public Enum AllowSortingEnum
        None
        SingleColumn
        MultiColumn
    End Enum

    Public Enum AllowDraggingEnum
        None
        Columns
        Rows
        Both
    End Enum

    Public Enum DragModeEnum
        Manual
        Automatic
        AutomaticCopy
        AutomaticMove
        Disabled
    End Enum

    Public Enum DropModeEnum
        None
        Manual
        Automatic
    End Enum

    Public Enum ShowSortPositionEnum
        None
        Number
    End Enum

    Public Enum ClipboardCopyModeEnum
        None
        DataOnly
        DataAndColumnHeaders
        DataAndRowHeaders
        DataAndAllHeaders
    End Enum

    ''' <summary>The cell that an edit or a move concerns.</summary>
    Public Class RowColEventArgs
        Inherits EventArgs

        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer

        Public Sub New(row As Integer, col As Integer)
            _row = row
            _col = col
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return _row
            End Get
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return _col
            End Get
        End Property

        Public Property Cancel As Boolean
    End Class

    Public Delegate Sub RowColEventHandler(sender As Object, e As RowColEventArgs)

    ''' <summary>A named look for cells; a range takes it through CellRange.Style.</summary>
    Public Class CellStyle
        Private ReadOnly _owner As C1FlexGrid
        Private ReadOnly _name As String
        Private _backColor As Color = Color.Empty

        Friend Sub New(owner As C1FlexGrid, name As String)
            _owner = owner
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                _owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The grid's named styles: Add(name) makes one (or hands back the one of that name).</summary>
    Public Class CellStyleCollection
        Private ReadOnly _owner As C1FlexGrid
        Private ReadOnly _styles As New Dictionary(Of String, CellStyle)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(owner As C1FlexGrid)
            _owner = owner
        End Sub

        Public Function Add(name As String) As CellStyle
            Dim s As CellStyle = Nothing
            If Not _styles.TryGetValue(name, s) Then
                s = New CellStyle(_owner, name)
                _styles.Add(name, s)
            End If
            Return s
        End Function

        Default Public ReadOnly Property Item(name As String) As CellStyle
            Get
                Dim s As CellStyle = Nothing
                _styles.TryGetValue(name, s)
                Return s
            End Get
        End Property
    End Class

    ''' <summary>A block of cells from (r1, c1) to (r2, c2); setting Style gives every cell in it that style.</summary>
    Public Class CellRange
        Private ReadOnly _owner As C1FlexGrid
        Private ReadOnly _r1, _c1, _r2, _c2 As Integer

        Friend Sub New(owner As C1FlexGrid, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            _owner = owner
            _r1 = Math.Min(r1, r2) : _r2 = Math.Max(r1, r2)
            _c1 = Math.Min(c1, c2) : _c2 = Math.Max(c1, c2)
        End Sub

        Public Property Style As CellStyle
            Get
                Return _owner.GetCellStyle(_r1, _c1)
            End Get
            Set(value As CellStyle)
                For r As Integer = _r1 To _r2
                    For c As Integer = _c1 To _c2
                        _owner.SetCellStyle(r, c, value)
                    Next
                Next
                _owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>One grid row. Its values live in Cells (index = column).</summary>
    Public Class Row
        Private ReadOnly _owner As C1FlexGrid
        Friend Cells As Object()
        Friend CustomHeight As Integer = -1

        Private ReadOnly _index As Integer

        Friend Sub New(owner As C1FlexGrid, index As Integer, colCount As Integer)
            _owner = owner
            _index = index
            Cells = New Object(colCount - 1) {}
        End Sub

        ' Rows are only added or removed at the end, so a row keeps its index.
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        ''' <summary>Height in pixels; -1 (or less) goes back to Rows.DefaultSize.</summary>
        Public Property Height As Integer
            Get
                Return If(CustomHeight >= 0, CustomHeight, _owner.Rows.DefaultSize)
            End Get
            Set(value As Integer)
                CustomHeight = If(value < 0, -1, value)
                _owner.ApplyRowHeight(Me)
            End Set
        End Property
    End Class

    ''' <summary>One grid column: caption (the fixed row's cell), name, width, format, alignment, editor list, type.</summary>
    Public Class Column
        Private ReadOnly _owner As C1FlexGrid
        Private _caption As String = ""
        Private _width As Integer = -1
        Private _visible As Boolean = True
        Private _allowEditing As Boolean = True
        Private _format As String = ""
        Private _textAlign As TextAlignEnum = TextAlignEnum.GeneralCenter
        Private _textAlignFixed As TextAlignEnum = TextAlignEnum.GeneralCenter
        Private _dataType As Type

        Private ReadOnly _index As Integer

        Friend Sub New(owner As C1FlexGrid, index As Integer)
            _owner = owner
            _index = index
        End Sub

        ' Columns are only added or removed at the end, so a column keeps its index.
        Public ReadOnly Property Index As Integer
            Get
                Return _index
            End Get
        End Property

        Public Property Name As String = ""

        ''' <summary>The text of the column's cell in fixed row 0 (kept aside when the grid has no fixed row).</summary>
        Public Property Caption As String
            Get
                If _owner.Rows.Fixed > 0 AndAlso _owner.Rows.Count > 0 Then
                    Dim v As Object = _owner(0, Index)
                    Return If(v Is Nothing, "", v.ToString())
                End If
                Return _caption
            End Get
            Set(value As String)
                If _owner.Rows.Fixed > 0 AndAlso _owner.Rows.Count > 0 Then
                    _owner(0, Index) = value
                Else
                    _caption = value
                End If
            End Set
        End Property

        ''' <summary>Width in pixels; -1 (or less) is the default width.</summary>
        Public Property Width As Integer
            Get
                Return If(_width >= 0, _width, C1FlexGrid.DefaultColumnWidth)
            End Get
            Set(value As Integer)
                _width = If(value < 0, -1, value)
                _owner.ApplyColumn(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _owner.ApplyColumn(Me)
            End Set
        End Property

        Public Property AllowEditing As Boolean
            Get
                Return _allowEditing
            End Get
            Set(value As Boolean)
                _allowEditing = value
                _owner.ApplyColumn(Me)
            End Set
        End Property

        ''' <summary>.NET format string used to show the column's numbers and dates (e.g. "0.00", "P2").</summary>
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = If(value, "")
                _owner.Invalidate()
            End Set
        End Property

        Public Property TextAlign As TextAlignEnum
            Get
                Return _textAlign
            End Get
            Set(value As TextAlignEnum)
                _textAlign = value
                _owner.Invalidate()
            End Set
        End Property

        Public Property TextAlignFixed As TextAlignEnum
            Get
                Return _textAlignFixed
            End Get
            Set(value As TextAlignEnum)
                _textAlignFixed = value
                _owner.Invalidate()
            End Set
        End Property

        ''' <summary>Choices offered when a cell of the column is edited, separated by "|".</summary>
        Public Property ComboList As String = ""

        ''' <summary>The type that values put in the column are turned into (Boolean shows a check box).</summary>
        Public Property DataType As Type
            Get
                Return _dataType
            End Get
            Set(value As Type)
                _dataType = value
                _owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The grid's rows: Count and Fixed may be set, DefaultSize is the height of a row that has none of its own.</summary>
    Public Class RowCollection
        Private ReadOnly _owner As C1FlexGrid
        Private ReadOnly _rows As New List(Of Row)
        Private _fixed As Integer = 1
        Private _defaultSize As Integer = 17

        Friend Sub New(owner As C1FlexGrid)
            _owner = owner
        End Sub

        Public Property Count As Integer
            Get
                Return _rows.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value = _rows.Count Then Return
                Dim fixedChanges As Boolean = Math.Min(_rows.Count, value) < _fixed
                If value < _rows.Count Then
                    _rows.RemoveRange(value, _rows.Count - value)
                Else
                    Dim nc As Integer = _owner.Cols.Count
                    While _rows.Count < value
                        _rows.Add(New Row(_owner, _rows.Count, nc))
                    End While
                End If
                If fixedChanges Then _owner.ResetView() Else _owner.SyncLayout()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = Math.Max(0, value)
                _owner.ResetView()
            End Set
        End Property

        Public Property DefaultSize As Integer
            Get
                Return _defaultSize
            End Get
            Set(value As Integer)
                If value = _defaultSize Then Return
                _defaultSize = Math.Max(2, value)
                _owner.ResetView()
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return _rows(index)
            End Get
        End Property

        Friend Sub ResizeCells(colCount As Integer)
            For Each r As Row In _rows
                If r.Cells.Length <> colCount Then Array.Resize(r.Cells, colCount)
            Next
        End Sub
    End Class

    ''' <summary>The grid's columns: by index or by Name; Count and Fixed may be set.</summary>
    Public Class ColumnCollection
        Private ReadOnly _owner As C1FlexGrid
        Private ReadOnly _cols As New List(Of Column)
        Private _fixed As Integer = 1

        Friend Sub New(owner As C1FlexGrid)
            _owner = owner
        End Sub

        Public Property Count As Integer
            Get
                Return _cols.Count
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value = _cols.Count Then Return
                Dim fixedChanges As Boolean = Math.Min(_cols.Count, value) < _fixed
                If value < _cols.Count Then
                    _cols.RemoveRange(value, _cols.Count - value)
                Else
                    While _cols.Count < value
                        _cols.Add(New Column(_owner, _cols.Count))
                    End While
                End If
                _owner.Rows.ResizeCells(value)
                If fixedChanges Then _owner.ResetView() Else _owner.SyncLayout()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return _fixed
            End Get
            Set(value As Integer)
                _fixed = Math.Max(0, value)
                _owner.ResetView()
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return _cols(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Column
            Get
                For Each c As Column In _cols
                    If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Throw New ArgumentException("The grid '" & _owner.Name & "' has no column named '" & name & "'.", NameOf(name))
            End Get
        End Property
    End Class

End Namespace
