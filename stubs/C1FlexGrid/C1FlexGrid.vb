' Stand-in for the outside library C1.Win.C1FlexGrid (a grid control that cannot be had here).
' Written from this project's callers only, with the members that they use. The grid holds its own
' table of cells (row 0 is the fixed caption row when Rows.Fixed = 1, column 0 the fixed row-header
' column when Cols.Fixed = 1) and shows it through a DataGridView in virtual mode: the fixed rows
' in its column headers, the fixed columns in its row headers, the other cells as its cells.
'
' ColumnInfo format (inline in a designer, or a string in the form's .resx read by resources.GetString):
'
'   <column count>,<fixed column count>,<ignored>,...,Columns:<entry><TAB><entry><TAB>...
'
' The fields before "Columns:" are separated by commas; only the first two are read. Each entry is
'   <column index>{Key:value;Key:"value";...}
' and may be left out for a column that needs nothing. Keys read:
'   Name:"..."         the name that Cols("...") finds
'   Caption:"..."      the text of the column's fixed-row cell
'   Width:<pixels>     Visible:False     AllowEditing:False
'   Style:"..."        the data cells: DataType:System.Double;TextAlign:RightCenter;Format:0.00;ComboList:a|b;
'   StyleFixed:"..."   the fixed cells: TextAlign:CenterCenter;
' Other keys are skipped. Example, two columns with none fixed, the first named and captioned:
'   2,0,0,0,0,85,Columns:0{Name:"Year";Caption:"Year";Style:"DataType:System.Double;TextAlign:RightCenter;";}<TAB>1{Width:80;}<TAB>
'
' Other settings that only change the look or the mouse handling are kept and not acted on.

Imports System.ComponentModel
Imports System.Globalization
Imports System.Text

Namespace C1.Win.C1FlexGrid

    ''' <summary>
    ''' In this stub the grid is a DataGridView, so DataGridView's own members (CurrentCell,
    ''' SelectedCells, ReadOnly, the cell events) come with it, and where a name clashes, as with
    ''' Rows and Item, the grid's version shadows it. C1FlexGrid does not derive from DataGridView
    ''' and has none of these inherited members.
    ''' </summary>
    Public Class C1FlexGrid
        Inherits DataGridView
        Implements ISupportInitialize

        Friend Const DefaultColumnWidth As Integer = 75

        Private ReadOnly _rows As RowCollection
        Private ReadOnly _cols As ColumnCollection
        Private ReadOnly _styles As CellStyleCollection
        Private ReadOnly _cellStyles As New Dictionary(Of Long, CellStyle)
        Private _initDepth As Integer
        Private _repaintPending As Boolean
        Private _syncing As Boolean
        Private _columnInfo As String = ""
        Private _editRow As Integer = -1
        Private _editCol As Integer = -1
        Private WithEvents _combo As ComboBox
        Private _comboRow, _comboCol As Integer

        ''' <summary>Raised after the user changes a cell's value.</summary>
        Public Event AfterEdit As RowColEventHandler
        ''' <summary>Raised when the cursor leaves a cell (after any edit in it is stored).</summary>
        Public Event LeaveCell As EventHandler

        Public Sub New()
            _rows = New RowCollection(Me)
            _cols = New ColumnCollection(Me)
            _styles = New CellStyleCollection(Me)
            MyBase.VirtualMode = True
            MyBase.AllowUserToAddRows = False
            MyBase.AllowUserToDeleteRows = False
            MyBase.AllowUserToResizeRows = False
            MyBase.RowHeadersVisible = False
            MyBase.ColumnHeadersVisible = False
            MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
            MyBase.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            MyBase.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            MyBase.BackgroundColor = SystemColors.Window
            MyBase.RowTemplate.MinimumHeight = 2
            MyBase.RowTemplate.Height = _rows.DefaultSize
            _initDepth = 1
            _cols.Count = 10
            _rows.Count = 50
            _initDepth = 0
            SyncLayout()
        End Sub

#Region "Cells"

        ''' <summary>The value of a cell; row 0 holds the captions when Rows.Fixed = 1.</summary>
        Default Public Shadows Property Item(row As Integer, col As Integer) As Object
            Get
                Return _rows(row).Cells(col)
            End Get
            Set(value As Object)
                If row >= _rows.Fixed AndAlso col < _cols.Count Then value = Coerce(value, _cols(col).DataType, False)
                _rows(row).Cells(col) = value
                ScheduleRepaint()
            End Set
        End Property

        Public Function GetData(row As Integer, col As Integer) As Object
            Return Me(row, col)
        End Function

        Public Function SetData(row As Integer, col As Integer, value As Object) As Boolean
            Me(row, col) = value
            Return True
        End Function

        Public Shadows ReadOnly Property Rows As RowCollection
            Get
                Return _rows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return _cols
            End Get
        End Property

        Public ReadOnly Property Styles As CellStyleCollection
            Get
                Return _styles
            End Get
        End Property

        Public Function GetCellRange(row As Integer, col As Integer) As CellRange
            Return New CellRange(Me, row, col, row, col)
        End Function

        Public Function GetCellRange(row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer) As CellRange
            Return New CellRange(Me, row1, col1, row2, col2)
        End Function

        Friend Function GetCellStyle(row As Integer, col As Integer) As CellStyle
            Dim s As CellStyle = Nothing
            _cellStyles.TryGetValue(CellKey(row, col), s)
            Return s
        End Function

        Friend Sub SetCellStyle(row As Integer, col As Integer, style As CellStyle)
            If style Is Nothing Then
                _cellStyles.Remove(CellKey(row, col))
            Else
                _cellStyles(CellKey(row, col)) = style
            End If
        End Sub

        Private Shared Function CellKey(row As Integer, col As Integer) As Long
            Return (CLng(row) << 32) Or CLng(col And &H7FFFFFFF)
        End Function

        ''' <summary>Empties the cells (Content), drops the cell styles (Style), or both (All, Everything, no argument).</summary>
        Public Sub Clear()
            Clear(ClearFlags.All)
        End Sub

        Public Sub Clear(flags As ClearFlags)
            If (flags And ClearFlags.Content) <> 0 Then
                For i As Integer = 0 To _rows.Count - 1
                    Array.Clear(_rows(i).Cells, 0, _rows(i).Cells.Length)
                Next
            End If
            If (flags And ClearFlags.Style) <> 0 Then _cellStyles.Clear()
            Invalidate()
        End Sub

        ''' <summary>Widens or narrows each visible column to its longest text, plus extraSpace pixels.</summary>
        Public Sub AutoSizeCols()
            AutoSizeCols(0)
        End Sub

        Public Sub AutoSizeCols(extraSpace As Integer)
            Dim f As Font = Me.Font
            For c As Integer = 0 To _cols.Count - 1
                If Not _cols(c).Visible Then Continue For
                Dim widest As Integer = 0
                For r As Integer = 0 To _rows.Count - 1
                    Dim text As String = DisplayText(r, c)
                    If text.Length = 0 Then Continue For
                    For Each line As String In text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                        widest = Math.Max(widest, TextRenderer.MeasureText(line, f).Width)
                    Next
                Next
                If widest > 0 Then _cols(c).Width = widest + 4 + extraSpace
            Next
        End Sub

        ''' <summary>Turns a value into the column's type; Nothing for blank text. A value that does not convert
        ''' is kept as given (from code) or refused (from the user: the cell keeps its value).</summary>
        Friend Shared Function Coerce(value As Object, type As Type, strict As Boolean) As Object
            If type Is Nothing OrElse value Is Nothing OrElse TypeOf value Is DBNull Then Return value
            If type.IsInstanceOfType(value) Then Return value
            Dim s As String = TryCast(value, String)
            If s IsNot Nothing AndAlso s.Trim().Length = 0 Then Return Nothing
            Try
                If type Is GetType(String) Then Return value.ToString()
                If type Is GetType(Boolean) AndAlso s IsNot Nothing Then Return CBool(s.Trim())
                Return Convert.ChangeType(value, type, CultureInfo.CurrentCulture)
            Catch ex As Exception
                If strict Then Throw
                Return value
            End Try
        End Function

        Private Function IsFixed(row As Integer, col As Integer) As Boolean
            Return row < _rows.Fixed OrElse col < _cols.Fixed
        End Function

        ' A Boolean column shows check boxes below the fixed rows, also when it is a fixed column
        ' (002's gridPressureDepth keeps its row on/off flags in fixed column 0).
        Private Function IsBooleanCell(row As Integer, col As Integer) As Boolean
            Return row >= _rows.Fixed AndAlso _cols(col).DataType Is GetType(Boolean)
        End Function

        Private Function CanEdit(row As Integer, col As Integer) As Boolean
            Return row >= 0 AndAlso col >= 0 AndAlso row < _rows.Count AndAlso col < _cols.Count AndAlso
                Not IsFixed(row, col) AndAlso _cols(col).AllowEditing AndAlso Not MyBase.ReadOnly
        End Function

        ''' <summary>The text a cell shows: the value through the column's Format.</summary>
        Private Function DisplayText(row As Integer, col As Integer) As String
            Dim v As Object = _rows(row).Cells(col)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If Not IsFixed(row, col) Then
                Dim fmt As String = _cols(col).Format
                Dim f As IFormattable = TryCast(v, IFormattable)
                If fmt.Length > 0 AndAlso f IsNot Nothing Then
                    Try
                        Return f.ToString(fmt, CultureInfo.CurrentCulture)
                    Catch ex As FormatException
                    End Try
                End If
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Stores a value the user gave and raises AfterEdit; False when the column refuses it.</summary>
        Private Function StoreUserValue(row As Integer, col As Integer, value As Object) As Boolean
            Try
                _rows(row).Cells(col) = Coerce(value, _cols(col).DataType, True)
            Catch ex As Exception
                Return False
            End Try
            ScheduleRepaint()
            RaiseEvent AfterEdit(Me, New RowColEventArgs(row, col))
            Return True
        End Function

        ' One repaint of the whole grid serves any number of cell changes made before it (the code fills
        ' tables of thousands of cells; invalidating each cell on its own is very slow under Mono).
        Private Sub ScheduleRepaint()
            If _repaintPending OrElse _initDepth > 0 OrElse Not IsHandleCreated Then Return
            _repaintPending = True
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            _repaintPending = False
            MyBase.OnPaint(e)
        End Sub

#End Region

#Region "Layout"

        ' The fixed rows are drawn in the underlying grid's column-header strip and the fixed columns in
        ' its row-header strip, so that they stay in place while the cells scroll (the underlying grid
        ' does not keep frozen rows in place under Mono). The shown cell (vr, vc) is grid cell
        ' (vr + FixedRows, vc + FixedCols).
        Private ReadOnly Property FixedRows As Integer
            Get
                Return Math.Min(_rows.Fixed, _rows.Count)
            End Get
        End Property

        Private ReadOnly Property FixedCols As Integer
            Get
                Return Math.Min(_cols.Fixed, _cols.Count)
            End Get
        End Property

        Friend Sub SyncLayout()
            If _initDepth > 0 OrElse _syncing Then Return
            _syncing = True
            Try
                Dim nc As Integer = _cols.Count - FixedCols
                Dim nr As Integer = If(nc = 0, 0, _rows.Count - FixedRows)
                If MyBase.RowCount > nr Then MyBase.RowCount = nr
                If MyBase.ColumnCount <> nc Then
                    Dim first As Integer = Math.Min(MyBase.ColumnCount, nc)
                    MyBase.ColumnCount = nc
                    For c As Integer = first To nc - 1
                        MyBase.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
                        MyBase.Columns(c).ValueType = GetType(Object)
                    Next
                End If
                For c As Integer = FixedCols To _cols.Count - 1
                    ApplyColumn(_cols(c))
                Next
                ApplyHeaders()
                MyBase.RowTemplate.Height = _rows.DefaultSize
                If MyBase.RowCount < nr Then
                    Dim first As Integer = MyBase.RowCount
                    MyBase.RowCount = nr
                    For r As Integer = first + FixedRows To _rows.Count - 1
                        If _rows(r).CustomHeight >= 0 Then ApplyRowHeight(_rows(r))
                    Next
                End If
            Finally
                _syncing = False
            End Try
            Invalidate()
        End Sub

        ''' <summary>Shows the shown rows and columns anew (after Rows.DefaultSize or a fixed count changes).</summary>
        Friend Sub ResetView()
            If _initDepth > 0 Then Return
            MyBase.RowCount = 0
            MyBase.ColumnCount = 0
            SyncLayout()
        End Sub

        Private Sub ApplyHeaders()
            Dim h As Integer = 0, w As Integer = 0
            For r As Integer = 0 To FixedRows - 1
                h += _rows(r).Height
            Next
            For c As Integer = 0 To FixedCols - 1
                If _cols(c).Visible Then w += _cols(c).Width
            Next
            MyBase.ColumnHeadersVisible = h > 0
            If h > 0 Then MyBase.ColumnHeadersHeight = Math.Max(4, h)
            MyBase.RowHeadersVisible = w > 0
            If w > 0 Then MyBase.RowHeadersWidth = Math.Max(4, w)
        End Sub

        Friend Sub ApplyRowHeight(r As Row)
            If _initDepth > 0 Then Return
            If r.Index < FixedRows Then
                ApplyHeaders()
            ElseIf r.Index - FixedRows < MyBase.RowCount Then
                MyBase.Rows(r.Index - FixedRows).Height = Math.Max(2, r.Height)
            End If
        End Sub

        Friend Sub ApplyColumn(c As Column)
            If _initDepth > 0 Then Return
            If c.Index < FixedCols Then
                ApplyHeaders()
            ElseIf c.Index - FixedCols < MyBase.ColumnCount Then
                Dim gc As DataGridViewColumn = MyBase.Columns(c.Index - FixedCols)
                gc.Width = Math.Max(2, c.Width)
                gc.Visible = c.Visible
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initDepth += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initDepth > 0 Then _initDepth -= 1
            If _initDepth = 0 Then ResetView()
        End Sub

#End Region

#Region "Designer settings"

        ''' <summary>Column count, fixed columns and per-column settings (format at the top of this file).</summary>
        Public Property ColumnInfo As String
            Get
                Return _columnInfo
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then Return
                _columnInfo = value
                ApplyColumnInfo(value)
            End Set
        End Property

        Private Sub ApplyColumnInfo(info As String)
            Dim at As Integer = info.IndexOf("Columns:", StringComparison.Ordinal)
            Dim head As String = If(at >= 0, info.Substring(0, at), info)
            Dim fields As String() = head.Split(","c)
            Dim n As Integer
            If fields.Length > 0 AndAlso Integer.TryParse(fields(0).Trim(), n) Then _cols.Count = n
            If fields.Length > 1 AndAlso Integer.TryParse(fields(1).Trim(), n) Then _cols.Fixed = n
            If at < 0 Then Return
            For Each entry As String In info.Substring(at + "Columns:".Length).Split(ControlChars.Tab)
                Dim brace As Integer = entry.IndexOf("{"c)
                If brace <= 0 OrElse Not Integer.TryParse(entry.Substring(0, brace).Trim(), n) Then Continue For
                If n < 0 OrElse n >= _cols.Count Then Continue For
                Dim body As String = entry.Substring(brace + 1)
                If body.EndsWith("}") Then body = body.Substring(0, body.Length - 1)
                Dim col As Column = _cols(n)
                For Each kv As KeyValuePair(Of String, String) In ParsePairs(body)
                    Select Case kv.Key
                        Case "Name" : col.Name = kv.Value
                        Case "Caption" : col.Caption = kv.Value
                        Case "Width" : If Integer.TryParse(kv.Value, n) Then col.Width = n
                        Case "Visible" : col.Visible = Not String.Equals(kv.Value, "False", StringComparison.OrdinalIgnoreCase)
                        Case "AllowEditing" : col.AllowEditing = Not String.Equals(kv.Value, "False", StringComparison.OrdinalIgnoreCase)
                        Case "Style" : ApplyStyleText(col, kv.Value, False)
                        Case "StyleFixed" : ApplyStyleText(col, kv.Value, True)
                    End Select
                Next
            Next
        End Sub

        Private Shared Sub ApplyStyleText(col As Column, text As String, isFixed As Boolean)
            For Each kv As KeyValuePair(Of String, String) In ParsePairs(text)
                Dim align As TextAlignEnum
                Select Case kv.Key
                    Case "TextAlign"
                        If [Enum].TryParse(kv.Value, align) Then
                            If isFixed Then col.TextAlignFixed = align Else col.TextAlign = align
                        End If
                    Case "DataType"
                        If Not isFixed Then
                            Dim t As Type = Type.GetType(kv.Value, False)
                            If t IsNot Nothing Then col.DataType = t
                        End If
                    Case "Format" : If Not isFixed Then col.Format = kv.Value
                    Case "ComboList" : If Not isFixed Then col.ComboList = kv.Value
                End Select
            Next
        End Sub

        ''' <summary>Reads Key:value;Key:"value";... pairs (a quoted value may hold ; and :).</summary>
        Private Shared Function ParsePairs(text As String) As List(Of KeyValuePair(Of String, String))
            Dim result As New List(Of KeyValuePair(Of String, String))
            Dim i As Integer = 0
            While i < text.Length
                Dim colon As Integer = text.IndexOf(":"c, i)
                If colon < 0 Then Exit While
                Dim key As String = text.Substring(i, colon - i).Trim()
                Dim value As String
                Dim j As Integer = colon + 1
                If j < text.Length AndAlso text(j) = """"c Then
                    Dim close As Integer = text.IndexOf(""""c, j + 1)
                    If close < 0 Then close = text.Length
                    value = text.Substring(j + 1, close - j - 1)
                    j = close + 1
                    Dim semi As Integer = text.IndexOf(";"c, Math.Min(j, text.Length))
                    i = If(semi < 0, text.Length, semi + 1)
                Else
                    Dim semi As Integer = text.IndexOf(";"c, j)
                    If semi < 0 Then semi = text.Length
                    value = text.Substring(j, semi - j).Trim()
                    i = semi + 1
                End If
                If key.Length > 0 Then result.Add(New KeyValuePair(Of String, String)(key, value))
            End While
            Return result
        End Function

        ''' <summary>Copy and paste with Ctrl+C, Ctrl+X, Ctrl+V, and Delete to empty the selected cells.</summary>
        Public Property AutoClipboard As Boolean
        ''' <summary>
        ''' StyleInfo is stored and never parsed in this stub, so named styles written into it by
        ''' the designer change nothing. C1FlexGrid builds its Styles collection from this text.
        ''' </summary>
        Public Property StyleInfo As String
        Public Property VisualStyle As VisualStyle = VisualStyle.Office2010Blue
        ''' <summary>
        ''' AllowSorting, AllowDragging, DragMode, DropMode, ShowSort and ShowSortPosition are only
        ''' stored here. A click on a caption cell sorts nothing, and columns cannot be dragged. In
        ''' C1FlexGrid these settings turn on sorting by a click on a column's fixed cell and
        ''' dragging of columns.
        ''' </summary>
        Public Property AllowSorting As AllowSortingEnum
        Public Property AllowDragging As AllowDraggingEnum
        Public Property DragMode As DragModeEnum
        Public Property DropMode As DropModeEnum
        Public Property ShowSortPosition As ShowSortPositionEnum
        Public Property ShowSort As Boolean
        Public Property AllowDelete As Boolean
        Public Shadows Property ClipboardCopyMode As ClipboardCopyModeEnum
        ''' <summary>
        ''' Enter is handled here only for MoveAcross (see ProcessDialogKey and
        ''' ProcessDataGridViewKey). Every other setting leaves DataGridView's own Enter handling,
        ''' which moves down a row. C1FlexGrid acts on each of its KeyActionEnum values.
        ''' </summary>
        Public Property KeyActionEnter As KeyActionEnum = KeyActionEnum.MoveDown
        ''' <summary>
        ''' KeyActionTab is stored and never read in this stub, so Tab keeps DataGridView's behavior
        ''' whatever it is set to. C1FlexGrid acts on this setting as it does on KeyActionEnter.
        ''' </summary>
        Public Property KeyActionTab As KeyActionEnum = KeyActionEnum.MoveAcross

#End Region

#Region "Showing the cells"

        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            Dim r As Integer = e.RowIndex + FixedRows, c As Integer = e.ColumnIndex + FixedCols
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso r < _rows.Count AndAlso c < _cols.Count Then e.Value = _rows(r).Cells(c)
            MyBase.OnCellValueNeeded(e)
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            Dim r As Integer = e.RowIndex + FixedRows, c As Integer = e.ColumnIndex + FixedCols
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse r >= _rows.Count OrElse c >= _cols.Count Then
                MyBase.OnCellFormatting(e)
                Return
            End If
            Dim v As Object = _rows(r).Cells(c)
            If r = _editRow AndAlso c = _editCol Then
                e.Value = If(v Is Nothing, "", Convert.ToString(v, CultureInfo.CurrentCulture))
            ElseIf IsBooleanCell(r, c) Then
                e.Value = ""
            Else
                e.Value = DisplayText(r, c)
            End If
            e.FormattingApplied = True
            e.CellStyle.Alignment = ToContentAlignment(_cols(c).TextAlign, v)
            Dim s As CellStyle = GetCellStyle(r, c)
            If s IsNot Nothing AndAlso Not s.BackColor.IsEmpty Then e.CellStyle.BackColor = s.BackColor
            MyBase.OnCellFormatting(e)
        End Sub

        Private Shared Function ToContentAlignment(a As TextAlignEnum, value As Object) As DataGridViewContentAlignment
            Select Case a
                Case TextAlignEnum.LeftTop : Return DataGridViewContentAlignment.TopLeft
                Case TextAlignEnum.LeftCenter : Return DataGridViewContentAlignment.MiddleLeft
                Case TextAlignEnum.LeftBottom : Return DataGridViewContentAlignment.BottomLeft
                Case TextAlignEnum.CenterTop : Return DataGridViewContentAlignment.TopCenter
                Case TextAlignEnum.CenterCenter : Return DataGridViewContentAlignment.MiddleCenter
                Case TextAlignEnum.CenterBottom : Return DataGridViewContentAlignment.BottomCenter
                Case TextAlignEnum.RightTop : Return DataGridViewContentAlignment.TopRight
                Case TextAlignEnum.RightCenter : Return DataGridViewContentAlignment.MiddleRight
                Case TextAlignEnum.RightBottom : Return DataGridViewContentAlignment.BottomRight
            End Select
            Dim numeric As Boolean = value IsNot Nothing AndAlso Not TypeOf value Is String AndAlso
                (TypeOf value Is IConvertible AndAlso Not TypeOf value Is Boolean AndAlso Not TypeOf value Is Char)
            Select Case a
                Case TextAlignEnum.GeneralTop : Return If(numeric, DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.TopLeft)
                Case TextAlignEnum.GeneralBottom : Return If(numeric, DataGridViewContentAlignment.BottomRight, DataGridViewContentAlignment.BottomLeft)
                Case Else : Return If(numeric, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft)
            End Select
        End Function

        ''' <summary>Draws the cells' text itself (so that it shows in rows as low as the designer sets them,
        ''' which the underlying grid leaves blank under Mono), Boolean cells as check boxes, and in the
        ''' header strips the fixed cells that they stand for.</summary>
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled Then Return
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
                PaintFixedCells(e)
                Return
            End If
            Dim r As Integer = e.RowIndex + FixedRows, c As Integer = e.ColumnIndex + FixedCols
            If r >= _rows.Count OrElse c >= _cols.Count Then Return
            Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            If IsBooleanCell(r, c) Then
                DrawCheck(e.Graphics, e.CellBounds, _rows(r).Cells(c))
            Else
                DrawText(e.Graphics, e.CellBounds, If(e.FormattedValue Is Nothing, "", e.FormattedValue.ToString()),
                         e.CellStyle.Alignment, e.CellStyle.WrapMode = DataGridViewTriState.True,
                         If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), If(e.CellStyle.Font, Font))
            End If
            e.Handled = True
        End Sub

        ''' <summary>A column header holds the column's fixed-row cells one above the other, a row header
        ''' the row's fixed-column cells side by side, and the corner the cells that are fixed both ways.</summary>
        Private Sub PaintFixedCells(e As DataGridViewCellPaintingEventArgs)
            Dim r0 As Integer = If(e.RowIndex < 0, 0, e.RowIndex + FixedRows)
            Dim r1 As Integer = If(e.RowIndex < 0, FixedRows - 1, r0)
            Dim c0 As Integer = If(e.ColumnIndex < 0, 0, e.ColumnIndex + FixedCols)
            Dim c1 As Integer = If(e.ColumnIndex < 0, FixedCols - 1, c0)
            Using back As New SolidBrush(SystemColors.Control)
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            Dim y As Integer = e.CellBounds.Y
            For r As Integer = r0 To Math.Min(r1, _rows.Count - 1)
                Dim h As Integer = If(e.RowIndex < 0, _rows(r).Height, e.CellBounds.Height)
                Dim x As Integer = e.CellBounds.X
                For c As Integer = c0 To Math.Min(c1, _cols.Count - 1)
                    If e.ColumnIndex < 0 AndAlso Not _cols(c).Visible Then Continue For
                    Dim w As Integer = If(e.ColumnIndex < 0, _cols(c).Width, e.CellBounds.Width)
                    Dim rect As New Rectangle(x, y, w, h)
                    e.Graphics.DrawLine(SystemPens.ControlDark, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1)
                    e.Graphics.DrawLine(SystemPens.ControlDark, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
                    If IsBooleanCell(r, c) Then
                        DrawCheck(e.Graphics, rect, _rows(r).Cells(c))
                    Else
                        Dim v As Object = _rows(r).Cells(c)
                        DrawText(e.Graphics, rect, DisplayText(r, c), ToContentAlignment(_cols(c).TextAlignFixed, v), True, SystemColors.ControlText, Font)
                    End If
                    x += w
                Next
                y += h
            Next
            e.Handled = True
        End Sub

        Private Shared Sub DrawCheck(g As Graphics, bounds As Rectangle, value As Object)
            Dim inner As Rectangle = bounds
            inner.Inflate(-2, -1)
            Dim size As Integer = Math.Min(13, Math.Min(inner.Width, inner.Height))
            If size <= 4 Then Return
            Dim box As New Rectangle(inner.X + (inner.Width - size) \ 2, inner.Y + (inner.Height - size) \ 2, size, size)
            Dim isChecked As Boolean = TypeOf value Is Boolean AndAlso CBool(value)
            ControlPaint.DrawCheckBox(g, box, If(isChecked, ButtonState.Checked Or ButtonState.Flat, ButtonState.Flat))
        End Sub

        Private Shared Sub DrawText(g As Graphics, bounds As Rectangle, text As String, align As DataGridViewContentAlignment,
                                    wrap As Boolean, color As Color, font As Font)
            Dim inner As Rectangle = bounds
            inner.Inflate(-2, -1)
            If text.Length = 0 OrElse inner.Width <= 0 OrElse inner.Height <= 0 Then Return
            Using sf As New StringFormat()
                sf.Alignment = HorizontalPart(align)
                sf.LineAlignment = VerticalPart(align)
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Dim saved As Drawing2D.GraphicsState = g.Save()
                g.SetClip(inner, Drawing2D.CombineMode.Intersect)
                Using brush As New SolidBrush(color)
                    g.DrawString(text, font, brush, New RectangleF(inner.X, inner.Y - 4, inner.Width, inner.Height + 8), sf)
                End Using
                g.Restore(saved)
            End Using
        End Sub

        Private Shared Function HorizontalPart(a As DataGridViewContentAlignment) As StringAlignment
            Select Case a
                Case DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.BottomCenter
                    Return StringAlignment.Center
                Case DataGridViewContentAlignment.TopRight, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.BottomRight
                    Return StringAlignment.Far
                Case Else
                    Return StringAlignment.Near
            End Select
        End Function

        Private Shared Function VerticalPart(a As DataGridViewContentAlignment) As StringAlignment
            Select Case a
                Case DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopRight
                    Return StringAlignment.Near
                Case DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.BottomRight
                    Return StringAlignment.Far
                Case Else
                    Return StringAlignment.Center
            End Select
        End Function

#End Region

#Region "Editing"

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim r As Integer = e.RowIndex + FixedRows, c As Integer = e.ColumnIndex + FixedCols
            If Not CanEdit(r, c) OrElse IsBooleanCell(r, c) Then
                e.Cancel = True
                Return
            End If
            If _cols(c).ComboList.Length > 0 Then
                e.Cancel = True
                ShowCombo(r, c)
                Return
            End If
            _editRow = r : _editCol = c
            MyBase.OnCellBeginEdit(e)
        End Sub

        Protected Overrides Sub OnCellParsing(e As DataGridViewCellParsingEventArgs)
            e.ParsingApplied = True
            MyBase.OnCellParsing(e)
        End Sub

        Protected Overrides Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            MyBase.OnCellValuePushed(e)
            Dim r As Integer = e.RowIndex + FixedRows, c As Integer = e.ColumnIndex + FixedCols
            If r < _rows.Count AndAlso c < _cols.Count Then StoreUserValue(r, c, e.Value)
        End Sub

        Protected Overrides Sub OnCellEndEdit(e As DataGridViewCellEventArgs)
            _editRow = -1 : _editCol = -1
            MyBase.OnCellEndEdit(e)
            ScheduleRepaint()
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            MyBase.OnDataError(False, e)
        End Sub

        ''' <summary>An edit in progress is stored before LeaveCell and Leave handlers read the grid.</summary>
        Protected Overrides Sub OnCellLeave(e As DataGridViewCellEventArgs)
            If MyBase.IsCurrentCellInEditMode Then MyBase.CommitEdit(DataGridViewDataErrorContexts.Commit)
            CloseCombo(True)
            MyBase.OnCellLeave(e)
            ' Only a cursor the user holds leaves a cell: the DataGridView also moves its current
            ' cell while it is created and bound, which is no move of the grid's cursor.
            If MyBase.ContainsFocus Then RaiseEvent LeaveCell(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If MyBase.IsCurrentCellInEditMode Then MyBase.EndEdit()
            If _combo IsNot Nothing AndAlso Not _combo.Focused Then CloseCombo(True)
            MyBase.OnLeave(e)
        End Sub

        ''' <summary>A click on a Boolean cell turns it over.</summary>
        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                ToggleCheck(e.RowIndex + FixedRows, e.ColumnIndex + FixedCols)
            End If
        End Sub

        ''' <summary>So does a click on a Boolean cell of a fixed column (drawn in the row header).</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim hit As HitTestInfo = MyBase.HitTest(e.X, e.Y)
            If hit.Type <> DataGridViewHitTestType.RowHeader OrElse hit.RowIndex < 0 Then Return
            Dim x As Integer = 0
            For c As Integer = 0 To FixedCols - 1
                If Not _cols(c).Visible Then Continue For
                If e.X >= x AndAlso e.X < x + _cols(c).Width Then
                    ToggleCheck(hit.RowIndex + FixedRows, c)
                    Invalidate()
                    Return
                End If
                x += _cols(c).Width
            Next
        End Sub

        Private Sub ToggleCheck(row As Integer, col As Integer)
            If row >= _rows.Count OrElse col >= _cols.Count OrElse Not IsBooleanCell(row, col) Then Return
            If Not _cols(col).AllowEditing OrElse MyBase.ReadOnly Then Return
            Dim v As Object = _rows(row).Cells(col)
            StoreUserValue(row, col, Not (TypeOf v Is Boolean AndAlso CBool(v)))
        End Sub

        Private Sub ShowCombo(row As Integer, col As Integer)
            CloseCombo(False)
            If _combo Is Nothing Then
                _combo = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Visible = False}
                Controls.Add(_combo)
            End If
            _combo.Items.Clear()
            ' In this stub the combo is always an editable DropDown, and the list is split on "|"
            ' with empty pieces dropped. A leading "|" therefore changes nothing, and "..."
            ' becomes an ordinary item. In C1FlexGrid a list without a leading "|" gives a fixed
            ' drop-down list, a leading "|" makes it editable, and "..." shows an ellipsis button
            ' instead of a list.
            For Each item As String In _cols(col).ComboList.Split("|"c)
                If item.Length > 0 Then _combo.Items.Add(item)
            Next
            Dim v As Object = _rows(row).Cells(col)
            _combo.Text = If(v Is Nothing, "", Convert.ToString(v, CultureInfo.CurrentCulture))
            Dim rect As Rectangle = MyBase.GetCellDisplayRectangle(col - FixedCols, row - FixedRows, False)
            _combo.SetBounds(rect.X, rect.Y, Math.Max(rect.Width, 60), rect.Height)
            _comboRow = row : _comboCol = col
            _combo.Visible = True
            _combo.BringToFront()
            _combo.Focus()
        End Sub

        Private Sub CloseCombo(store As Boolean)
            If _combo Is Nothing OrElse Not _combo.Visible Then Return
            _combo.Visible = False
            If store AndAlso _comboRow < _rows.Count AndAlso _comboCol < _cols.Count Then
                Dim old As Object = _rows(_comboRow).Cells(_comboCol)
                Dim text As String = _combo.Text
                If Not String.Equals(If(old Is Nothing, "", Convert.ToString(old, CultureInfo.CurrentCulture)), text) Then
                    StoreUserValue(_comboRow, _comboCol, text)
                End If
            End If
        End Sub

        Private Sub Combo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles _combo.SelectionChangeCommitted
            If _combo.SelectedItem IsNot Nothing Then _combo.Text = _combo.SelectedItem.ToString()
            CloseCombo(True)
            Focus()
        End Sub

        Private Sub Combo_KeyDown(sender As Object, e As KeyEventArgs) Handles _combo.KeyDown
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                CloseCombo(e.KeyCode = Keys.Enter)
                e.Handled = True
                Focus()
            End If
        End Sub

        Private Sub Combo_Leave(sender As Object, e As EventArgs) Handles _combo.Leave
            CloseCombo(True)
        End Sub

        Protected Overrides Sub OnScroll(e As ScrollEventArgs)
            CloseCombo(True)
            MyBase.OnScroll(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If AutoClipboard AndAlso e.Control AndAlso (e.KeyCode = Keys.C OrElse e.KeyCode = Keys.X OrElse e.KeyCode = Keys.V) Then
                If e.KeyCode = Keys.V Then
                    PasteText(If(Clipboard.ContainsText(), Clipboard.GetText(), ""))
                Else
                    Dim text As String = SelectionText()
                    If text.Length > 0 Then Clipboard.SetText(text)
                    If e.KeyCode = Keys.X Then ClearSelectedCells()
                End If
                e.Handled = True
                Return
            End If
            If AutoClipboard AndAlso e.KeyCode = Keys.Delete Then
                ClearSelectedCells()
                e.Handled = True
                Return
            End If
            If e.KeyCode = Keys.Space AndAlso MyBase.CurrentCell IsNot Nothing Then
                Dim r As Integer = MyBase.CurrentCell.RowIndex + FixedRows, c As Integer = MyBase.CurrentCell.ColumnIndex + FixedCols
                If IsBooleanCell(r, c) Then
                    ToggleCheck(r, c)
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>Enter moves to the next cell on the right (then the next row) when KeyActionEnter is MoveAcross.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso KeyActionEnter = KeyActionEnum.MoveAcross AndAlso MoveAcross() Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyData = Keys.Enter AndAlso KeyActionEnter = KeyActionEnum.MoveAcross AndAlso MoveAcross() Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Private Function MoveAcross() As Boolean
            If MyBase.CurrentCell Is Nothing Then Return False
            If MyBase.IsCurrentCellInEditMode AndAlso Not MyBase.EndEdit() Then Return False
            Dim r As Integer = MyBase.CurrentCell.RowIndex, c As Integer = MyBase.CurrentCell.ColumnIndex
            Do
                c += 1
                If c >= MyBase.ColumnCount Then
                    c = 0
                    r += 1
                    If r >= MyBase.RowCount Then Return True
                End If
            Loop Until MyBase.Columns(c).Visible
            MyBase.CurrentCell = MyBase.Rows(r).Cells(c)
            Return True
        End Function

        ''' <summary>The selected cells' bounding block as tab- and line-separated text.</summary>
        Private Function SelectionText() As String
            Dim r1, c1, r2, c2 As Integer
            If Not SelectionBounds(r1, c1, r2, c2) Then Return ""
            Dim sb As New StringBuilder()
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    If c > c1 Then sb.Append(ControlChars.Tab)
                    sb.Append(DisplayText(r, c))
                Next
                sb.Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function

        Private Function SelectionBounds(ByRef r1 As Integer, ByRef c1 As Integer, ByRef r2 As Integer, ByRef c2 As Integer) As Boolean
            Dim cells As DataGridViewSelectedCellCollection = MyBase.SelectedCells
            If cells.Count = 0 Then Return False
            r1 = Integer.MaxValue : c1 = Integer.MaxValue : r2 = -1 : c2 = -1
            For Each cell As DataGridViewCell In cells
                r1 = Math.Min(r1, cell.RowIndex) : r2 = Math.Max(r2, cell.RowIndex)
                c1 = Math.Min(c1, cell.ColumnIndex) : c2 = Math.Max(c2, cell.ColumnIndex)
            Next
            r1 += FixedRows : r2 += FixedRows : c1 += FixedCols : c2 += FixedCols
            Return True
        End Function

        Private Sub ClearSelectedCells()
            Dim r1, c1, r2, c2 As Integer
            If Not SelectionBounds(r1, c1, r2, c2) Then Return
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    If CanEdit(r, c) AndAlso _rows(r).Cells(c) IsNot Nothing Then
                        StoreUserValue(r, c, Nothing)
                    End If
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>Puts tab- and line-separated text into the cells from the current cell on (cells past the grid's end are dropped).</summary>
        Private Sub PasteText(text As String)
            If text.Length = 0 OrElse MyBase.CurrentCell Is Nothing Then Return
            Dim r0 As Integer = MyBase.CurrentCell.RowIndex + FixedRows, c0 As Integer = MyBase.CurrentCell.ColumnIndex + FixedCols
            Dim lines As String() = text.Replace(vbCrLf, vbLf).TrimEnd(ControlChars.Lf).Split(ControlChars.Lf)
            For i As Integer = 0 To lines.Length - 1
                Dim parts As String() = lines(i).Split(ControlChars.Tab)
                For j As Integer = 0 To parts.Length - 1
                    Dim r As Integer = r0 + i, c As Integer = c0 + j
                    If r < _rows.Count AndAlso c < _cols.Count AndAlso CanEdit(r, c) Then StoreUserValue(r, c, parts(j))
                Next
            Next
            Invalidate()
        End Sub

#End Region

    End Class

End Namespace
