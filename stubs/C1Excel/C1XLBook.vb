' Stand-in for ComponentOne C1Excel (C1.C1Excel), which cannot be had here. Written from this
' project's Excel exports (003_Profile frmProfile and frmPVT, and the Excel button of each
' 005_WaterDrive tool form): a book starts with one sheet, sheets are added and taken by index,
' named, and filled cell by cell with values, styles and chart pictures; column widths are in
' twips. Save writes an Excel 97-2003 .xls file through NPOI (HSSF).

Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

Namespace C1.C1Excel

    Public Enum XLAlignHorzEnum
        General
        Left
        Center
        Right
    End Enum

    Public Enum XLLineStyleEnum
        None
        Thin
        Medium
        [Double]
    End Enum

    ''' <summary>A workbook: its sheets, saved as an .xls file.</summary>
    Public Class C1XLBook

        Private ReadOnly _sheets As New XLSheetCollection()

        Public Sub New()
            _sheets.Add()
        End Sub

        Public ReadOnly Property Sheets() As XLSheetCollection
            Get
                Return _sheets
            End Get
        End Property

        Public Sub Save(ByVal fileName As String)
            Dim wb As New HSSFWorkbook()
            Dim styles As New Dictionary(Of XLStyle, ICellStyle)
            Dim used As New List(Of String)
            For Each sh As XLSheet In _sheets.Items
                sh.WriteTo(wb, SheetName(sh.Name, used), styles)
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        ' Excel takes at most 31 characters in a sheet name, none of : \ / ? * [ ], and no name twice.
        Private Shared Function SheetName(ByVal name As String, ByVal used As List(Of String)) As String
            Dim s As String = If(name, "")
            For Each ch As Char In ":\/?*[]"
                s = s.Replace(ch, "_"c)
            Next
            If s.Length > 31 Then s = s.Substring(0, 31)
            If s.Length = 0 Then s = "Sheet" & (used.Count + 1)
            Dim baseName As String = s
            Dim n As Integer = 2
            While used.Exists(Function(u) String.Equals(u, s, StringComparison.OrdinalIgnoreCase))
                Dim suffix As String = " (" & n & ")"
                s = If(baseName.Length + suffix.Length > 31, baseName.Substring(0, 31 - suffix.Length), baseName) & suffix
                n += 1
            End While
            used.Add(s)
            Return s
        End Function

    End Class

    Public Class XLSheetCollection

        Friend ReadOnly Items As New List(Of XLSheet)

        Public Function Add() As XLSheet
            Dim sh As New XLSheet()
            sh.Name = "Sheet" & (Items.Count + 1)
            Items.Add(sh)
            Return sh
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As XLSheet
            Get
                Return Items(index)
            End Get
        End Property

    End Class

    ''' <summary>A sheet: its name, its cells by (row, column) from 0, its columns and rows.</summary>
    Public Class XLSheet

        Private ReadOnly _cells As New Dictionary(Of Long, XLCell)
        Private ReadOnly _columns As New XLColumnCollection()

        Public Property Name() As String

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal col As Integer) As XLCell
            Get
                Dim key As Long = CLng(row) * 65536 + col
                Dim cell As XLCell = Nothing
                If Not _cells.TryGetValue(key, cell) Then
                    cell = New XLCell(row, col)
                    _cells(key) = cell
                End If
                Return cell
            End Get
        End Property

        Public ReadOnly Property Columns() As XLColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Friend Sub WriteTo(ByVal wb As HSSFWorkbook, ByVal sheetName As String, ByVal styles As Dictionary(Of XLStyle, ICellStyle))
            Dim sh As ISheet = wb.CreateSheet(sheetName)
            Dim patriarch As IDrawing = Nothing
            ' An .xls sheet holds columns A to IV (0 to 255): cells and widths past IV are left out.
            Dim lastCol As Integer = NPOI.SS.SpreadsheetVersion.EXCEL97.LastColumnIndex

            For Each col In _columns.Items
                ' Twips to characters of the default font, about 7 pixels (105 twips) each.
                If col.Key <= lastCol AndAlso col.Value.Width > 0 Then sh.SetColumnWidth(col.Key, Math.Min(255 * 256, CInt(col.Value.Width / 105.0 * 256)))
            Next

            For Each cell As XLCell In _cells.Values
                If cell.Col > lastCol Then Continue For
                Dim v As Object = cell.Value
                If TypeOf v Is XLPictureShape Then
                    If patriarch Is Nothing Then patriarch = sh.CreateDrawingPatriarch()
                    CType(v, XLPictureShape).PlaceAt(wb, patriarch, cell.Row, cell.Col)
                    Continue For
                End If

                Dim r As IRow = If(sh.GetRow(cell.Row), sh.CreateRow(cell.Row))
                Dim c As ICell = r.CreateCell(cell.Col)
                If v Is Nothing OrElse TypeOf v Is DBNull Then
                    ' Blank cell, kept for its style.
                ElseIf TypeOf v Is Boolean Then
                    c.SetCellValue(CBool(v))
                ElseIf TypeOf v Is Date Then
                    c.SetCellValue(CDate(v))
                ElseIf TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                       TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                    c.SetCellValue(Convert.ToDouble(v))
                Else
                    c.SetCellValue(v.ToString())
                End If

                If cell.Style IsNot Nothing Then
                    Dim cs As ICellStyle = Nothing
                    If Not styles.TryGetValue(cell.Style, cs) Then
                        cs = cell.Style.Make(wb)
                        styles(cell.Style) = cs
                    End If
                    c.CellStyle = cs
                ElseIf TypeOf v Is Date Then
                    Dim key As XLStyle = XLStyle.DateStyle
                    Dim cs As ICellStyle = Nothing
                    If Not styles.TryGetValue(key, cs) Then
                        cs = key.Make(wb)
                        styles(key) = cs
                    End If
                    c.CellStyle = cs
                End If
            Next

        End Sub

    End Class

    Public Class XLCell

        Friend ReadOnly Row As Integer
        Friend ReadOnly Col As Integer

        Friend Sub New(ByVal row As Integer, ByVal col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub

        Public Property Value() As Object
        Public Property Style() As XLStyle

    End Class

    Public Class XLColumn
        ''' <summary>Width in twips; 0 leaves Excel's default.</summary>
        Public Property Width() As Integer
    End Class

    Public Class XLColumnCollection
        Friend ReadOnly Items As New SortedDictionary(Of Integer, XLColumn)
        Default Public ReadOnly Property Item(ByVal index As Integer) As XLColumn
            Get
                Dim c As XLColumn = Nothing
                If Not Items.TryGetValue(index, c) Then
                    c = New XLColumn()
                    Items(index) = c
                End If
                Return c
            End Get
        End Property
    End Class

    ''' <summary>A cell style of a book: alignment, number format, wrapping, top and bottom borders.</summary>
    Public Class XLStyle

        Friend Shared ReadOnly DateStyle As New XLStyle(Nothing) With {.Format = "yyyy-mm-dd"}

        Public Sub New(ByVal book As C1XLBook)
        End Sub

        Public Property AlignHorz() As XLAlignHorzEnum = XLAlignHorzEnum.General
        Public Property Format() As String
        Public Property WordWrap() As Boolean
        Public Property BorderTop() As XLLineStyleEnum
        Public Property BorderBottom() As XLLineStyleEnum

        Friend Function Make(ByVal wb As HSSFWorkbook) As ICellStyle
            Dim cs As ICellStyle = wb.CreateCellStyle()
            Select Case AlignHorz
                Case XLAlignHorzEnum.Left : cs.Alignment = HorizontalAlignment.Left
                Case XLAlignHorzEnum.Center : cs.Alignment = HorizontalAlignment.Center
                Case XLAlignHorzEnum.Right : cs.Alignment = HorizontalAlignment.Right
            End Select
            If Not String.IsNullOrEmpty(Format) Then cs.DataFormat = wb.CreateDataFormat().GetFormat(ExcelFormat(Format))
            cs.WrapText = WordWrap
            cs.BorderTop = Line(BorderTop)
            cs.BorderBottom = Line(BorderBottom)
            Return cs
        End Function

        Private Shared Function Line(ByVal s As XLLineStyleEnum) As BorderStyle
            Select Case s
                Case XLLineStyleEnum.Thin : Return BorderStyle.Thin
                Case XLLineStyleEnum.Medium : Return BorderStyle.Medium
                Case XLLineStyleEnum.Double : Return BorderStyle.Double
                Case Else : Return BorderStyle.None
            End Select
        End Function

        ' .NET standard numeric formats ("N4", "F2") become Excel's; an Excel format passes as it is.
        Private Shared Function ExcelFormat(ByVal f As String) As String
            If f.Length >= 1 AndAlso "NnFf".IndexOf(f(0)) >= 0 Then
                Dim digits As Integer
                If f.Length = 1 OrElse Integer.TryParse(f.Substring(1), digits) Then
                    If f.Length = 1 Then digits = 2
                    Dim dec As String = If(digits > 0, "." & New String("0"c, digits), "")
                    Return If(Char.ToUpper(f(0)) = "N"c, "#,##0", "0") & dec
                End If
            End If
            Return f
        End Function

    End Class

    ''' <summary>A picture placed on a sheet by setting it as a cell's value: its top left corner is
    ''' at that cell, and it keeps its own size.</summary>
    Public Class XLPictureShape

        Public Sub New(ByVal image As Image)
            Me.Image = image
        End Sub

        Public Property Image() As Image

        Friend Sub PlaceAt(ByVal wb As HSSFWorkbook, ByVal patriarch As IDrawing, ByVal row As Integer, ByVal col As Integer)
            Dim png As Byte()
            Using ms As New MemoryStream()
                Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                png = ms.ToArray()
            End Using
            Dim index As Integer = wb.AddPicture(png, PictureType.PNG)
            Dim anchor As New HSSFClientAnchor(0, 0, 0, 0, col, row, col + 1, row + 1)
            Dim pic As IPicture = patriarch.CreatePicture(anchor, index)
            pic.Resize()
        End Sub

    End Class

End Namespace
