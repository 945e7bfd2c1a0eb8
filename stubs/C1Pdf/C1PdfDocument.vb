' Stand-in for ComponentOne C1Pdf (C1.C1Pdf.C1PdfDocument), which cannot be had here. Written
' from this project's PDF reports (002_PressureDepth Create Report, 003_Profile btnPDF and the PDF
' button of each 005_WaterDrive tool form): a document starts with one Letter page, draws text,
' HTML text, images, lines and rectangles in points from the page's top left, moves between pages
' (portrait or landscape), adds bookmarks, link targets and links, and saves a PDF file. The
' drawing is recorded per page and handed on to PDFsharp when the file is saved; fonts are read
' from the TrueType files that fontconfig (fc-match) names, or DejaVu Sans.

Imports System.Diagnostics
Imports System.IO
Imports System.Text.RegularExpressions
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace C1.C1Pdf

    ''' <summary>
    ''' Records each drawing call as a PDFsharp action on the current page and replays them all when
    ''' Save builds the file, after the text, image, pen and brush arguments have been converted and
    ''' text has been wrapped and placed. Pages are a list with a current index, and NewPage gives
    ''' new pages the last orientation set. Save sizes each page, draws its actions in order, nests
    ''' bookmarks by level under the most recent shallower entry, and turns each link into an
    ''' internal link when its target name is found. This enum offers only Scale, unlike C1Pdf,
    ''' which also has Clip and Stretch.
    ''' </summary>
    Public Enum ImageSizeModeEnum
        Scale
    End Enum

    Public Class PdfDocumentInfo
        Public Property Title() As String = ""
        Public Property Author() As String = ""
        Public Property Subject() As String = ""
        Public Property Creator() As String = ""
        Public Property CreationDate() As Date = Date.Now
    End Class

    Public Class PdfPageCollection
        Friend ReadOnly Items As New List(Of PageRecord)
        Public ReadOnly Property Count() As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    ' One page: its size and what is drawn on it, in order.
    Friend Class PageRecord
        Public Landscape As Boolean
        Public ReadOnly Drawing As New List(Of Action(Of XGraphics))
        Public ReadOnly Property Size() As SizeF
            Get
                Return If(Landscape, New SizeF(792, 612), New SizeF(612, 792))
            End Get
        End Property
    End Class

    Public Class C1PdfDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly _pages As New PdfPageCollection()
        Private _current As Integer
        Private _landscape As Boolean
        Private _info As New PdfDocumentInfo()
        Private ReadOnly _bookmarks As New List(Of Tuple(Of String, Integer, Integer, Single))
        Private ReadOnly _targets As New Dictionary(Of String, Tuple(Of Integer, RectangleF))
        Private ReadOnly _links As New List(Of Tuple(Of String, Integer, RectangleF))
        Private Shared ReadOnly _fonts As New Dictionary(Of String, XFont)
        Private Shared _measure As XGraphics

        Public Sub New()
            Clear()
        End Sub

        ' ---- designer properties, kept ----
        Public Property RotateAngle() As Single
        Public Property UseFileCaching() As Boolean

        ' ---- document ----
        Public ReadOnly Property DocumentInfo() As PdfDocumentInfo
            Get
                Return _info
            End Get
        End Property

        Public ReadOnly Property Pages() As PdfPageCollection
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>Zero-based index of the page that drawing goes to.</summary>
        Public Property CurrentPage() As Integer
            Get
                Return _current
            End Get
            Set(ByVal value As Integer)
                _current = value
            End Set
        End Property

        ''' <summary>Orientation of the current page; pages added later take it too.</summary>
        Public Property Landscape() As Boolean
            Get
                Return Page.Landscape
            End Get
            Set(ByVal value As Boolean)
                _landscape = value
                Page.Landscape = value
            End Set
        End Property

        ''' <summary>The current page, in points.</summary>
        Public ReadOnly Property PageRectangle() As RectangleF
            Get
                Return New RectangleF(PointF.Empty, Page.Size)
            End Get
        End Property

        Private ReadOnly Property Page() As PageRecord
            Get
                Return _pages.Items(_current)
            End Get
        End Property

        ''' <summary>Drops every page, bookmark, target and link, leaving one empty page in the
        ''' orientation last set.</summary>
        Public Sub Clear()
            _pages.Items.Clear()
            _bookmarks.Clear()
            _targets.Clear()
            _links.Clear()
            _info = New PdfDocumentInfo()
            _pages.Items.Add(New PageRecord() With {.Landscape = _landscape})
            _current = 0
        End Sub

        Public Sub NewPage()
            _pages.Items.Add(New PageRecord() With {.Landscape = _landscape})
            _current = _pages.Count - 1
        End Sub

        ' ---- drawing ----
        Public Sub DrawString(ByVal text As String, ByVal font As Font, ByVal brush As Brush, ByVal rc As RectangleF)
            DrawString(text, font, brush, rc, Nothing)
        End Sub

        Public Sub DrawString(ByVal text As String, ByVal font As Font, ByVal brush As Brush, ByVal rc As RectangleF, ByVal format As StringFormat)
            DrawText(If(text, ""), ToXFont(font, font.Style), ToXBrush(brush), rc, format)
        End Sub

        ''' <summary>Draws the text of an HTML fragment: its tags are dropped, b and u make the whole
        ''' text bold or underlined, and entities are decoded.</summary>
        Public Sub DrawStringHtml(ByVal html As String, ByVal font As Font, ByVal brush As Brush, ByVal rc As RectangleF)
            html = If(html, "")
            Dim style As FontStyle = font.Style
            If Regex.IsMatch(html, "<b\b", RegexOptions.IgnoreCase) Then style = style Or FontStyle.Bold
            If Regex.IsMatch(html, "<u\b", RegexOptions.IgnoreCase) Then style = style Or FontStyle.Underline
            Dim text As String = Regex.Replace(html, "<[^>]*>", "")
            text = System.Net.WebUtility.HtmlDecode(text)
            DrawText(text, ToXFont(font, style), ToXBrush(brush), rc, Nothing)
        End Sub

        ''' <summary>Size of the text wrapped to width points (0: no wrapping).</summary>
        Public Function MeasureString(ByVal text As String, ByVal font As Font, ByVal width As Single) As SizeF
            Dim xf As XFont = ToXFont(font, font.Style)
            Dim lines As List(Of String) = WrapLines(If(text, ""), xf, width)
            Dim w As Double = 0
            For Each ln As String In lines
                w = Math.Max(w, Measure.MeasureString(ln, xf).Width)
            Next
            Return New SizeF(CSng(w), CSng(lines.Count * xf.GetHeight()))
        End Function

        ''' <summary>
        ''' The mode argument is never read, so every image is scaled to fit the rectangle with its
        ''' proportions kept, as C1Pdf does for Scale.
        ''' </summary>
        Public Sub DrawImage(ByVal img As Image, ByVal rc As RectangleF, ByVal align As ContentAlignment, ByVal mode As ImageSizeModeEnum)
            If img Is Nothing Then Return
            Dim png As Byte()
            Using ms As New MemoryStream()
                img.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                png = ms.ToArray()
            End Using
            ' Natural size in points.
            Dim w As Single = img.Width * 72.0F / If(img.HorizontalResolution > 0, img.HorizontalResolution, 96.0F)
            Dim h As Single = img.Height * 72.0F / If(img.VerticalResolution > 0, img.VerticalResolution, 96.0F)
            ' Scale: as large as fits the rectangle, keeping its proportions.
            Dim k As Single = Math.Min(rc.Width / w, rc.Height / h)
            w *= k
            h *= k
            Dim x As Single = rc.X
            Dim y As Single = rc.Y
            Select Case align
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x += (rc.Width - w) / 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x += rc.Width - w
            End Select
            Select Case align
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y += (rc.Height - h) / 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y += rc.Height - h
            End Select
            Page.Drawing.Add(Sub(g)
                                 Using ms As New MemoryStream(png)
                                     g.DrawImage(XImage.FromStream(ms), x, y, w, h)
                                 End Using
                             End Sub)
        End Sub

        Public Sub DrawLine(ByVal pen As Pen, ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single)
            Dim xp As XPen = ToXPen(pen)
            Page.Drawing.Add(Sub(g) g.DrawLine(xp, x1, y1, x2, y2))
        End Sub

        Public Sub DrawRectangle(ByVal pen As Pen, ByVal rc As RectangleF)
            Dim xp As XPen = ToXPen(pen)
            Page.Drawing.Add(Sub(g) g.DrawRectangle(xp, rc.X, rc.Y, rc.Width, rc.Height))
        End Sub

        Public Sub FillRectangle(ByVal brush As Brush, ByVal rc As RectangleF)
            Dim xb As XBrush = ToXBrush(brush)
            Page.Drawing.Add(Sub(g) g.DrawRectangle(xb, rc.X, rc.Y, rc.Width, rc.Height))
        End Sub

        ' ---- outline and links ----
        ''' <summary>An outline entry at height y of the current page; level 0 is the top level.</summary>
        Public Sub AddBookmark(ByVal text As String, ByVal level As Integer, ByVal y As Single)
            _bookmarks.Add(Tuple.Create(text, level, _current, y))
        End Sub

        ''' <summary>Names an area of the current page as a link target.</summary>
        Public Sub AddTarget(ByVal name As String, ByVal rc As RectangleF)
            AddTarget(name, _current, rc)
        End Sub

        ''' <summary>Names an area of the given page (zero-based) as a link target.</summary>
        Public Sub AddTarget(ByVal name As String, ByVal page As Integer, ByVal rc As RectangleF)
            _targets(TargetKey(name)) = Tuple.Create(page, rc)
        End Sub

        ''' <summary>Makes an area of the current page a link to the target "#name".</summary>
        Public Sub AddLink(ByVal target As String, ByVal rc As RectangleF)
            _links.Add(Tuple.Create(target, _current, rc))
        End Sub

        Private Shared Function TargetKey(ByVal name As String) As String
            Return If(name, "").TrimStart("#"c)
        End Function

        ' ---- saving ----
        Public Sub Save(ByVal fileName As String)
            Dim doc As New PdfDocument()
            doc.Info.Title = _info.Title
            doc.Info.Author = _info.Author
            doc.Info.Subject = _info.Subject
            doc.Info.Creator = _info.Creator
            doc.Info.CreationDate = _info.CreationDate

            For Each rec As PageRecord In _pages.Items
                Dim p As PdfPage = doc.AddPage()
                p.Width = XUnit.FromPoint(rec.Size.Width)
                p.Height = XUnit.FromPoint(rec.Size.Height)
                Using g As XGraphics = XGraphics.FromPdfPage(p)
                    For Each draw In rec.Drawing
                        draw(g)
                    Next
                End Using
            Next

            Dim parents As New List(Of PdfOutline)
            For Each bm In _bookmarks
                Dim p As PdfPage = doc.Pages(bm.Item3)
                Dim level As Integer = Math.Max(0, Math.Min(bm.Item2, parents.Count))
                Dim owner As PdfOutlineCollection = If(level = 0, doc.Outlines, parents(level - 1).Outlines)
                Dim ol As PdfOutline = owner.Add(bm.Item1, p, True)
                ol.Top = p.Height.Point - bm.Item4
                ol.Zoom = Double.NaN
                If parents.Count > level Then parents.RemoveRange(level, parents.Count - level)
                parents.Add(ol)
            Next

            For Each lk In _links
                Dim p As PdfPage = doc.Pages(lk.Item2)
                Dim area As New PdfRectangle(New XRect(lk.Item3.X, p.Height.Point - lk.Item3.Bottom, lk.Item3.Width, lk.Item3.Height))
                Dim t As Tuple(Of Integer, RectangleF) = Nothing
                If _targets.TryGetValue(TargetKey(lk.Item1), t) AndAlso t.Item1 >= 0 AndAlso t.Item1 < doc.PageCount Then
                    p.AddDocumentLink(area, t.Item1 + 1)
                End If
            Next

            doc.Save(fileName)
        End Sub

        ' ---- text layout ----
        Private Sub DrawText(ByVal text As String, ByVal xf As XFont, ByVal xb As XBrush, ByVal rc As RectangleF, ByVal format As StringFormat)
            Dim boxW As Single = rc.Width
            Dim boxH As Single = rc.Height
            Dim lines As List(Of String) = WrapLines(text, xf, boxW)
            Dim lineH As Double = xf.GetHeight()
            Dim total As Double = lines.Count * lineH
            Dim top As Double = 0
            If format IsNot Nothing Then
                If format.LineAlignment = StringAlignment.Center Then top = (boxH - total) / 2
                If format.LineAlignment = StringAlignment.Far Then top = boxH - total
            End If
            Dim widths As New List(Of Double)
            For Each ln As String In lines
                widths.Add(Measure.MeasureString(ln, xf).Width)
            Next
            Dim halign As StringAlignment = If(format Is Nothing, StringAlignment.Near, format.Alignment)

            Page.Drawing.Add(Sub(g)
                                 For i As Integer = 0 To lines.Count - 1
                                     Dim x As Double = 0
                                     If halign = StringAlignment.Center Then x = (boxW - widths(i)) / 2
                                     If halign = StringAlignment.Far Then x = boxW - widths(i)
                                     g.DrawString(lines(i), xf, xb, rc.X + x, rc.Y + top + i * lineH, XStringFormats.TopLeft)
                                 Next
                             End Sub)
        End Sub

        ' Breaks the text at its line breaks, then between words to fit width, and a word wider than
        ' width between its characters (0 or less: no wrapping).
        Private Shared Function WrapLines(ByVal text As String, ByVal xf As XFont, ByVal width As Single) As List(Of String)
            Dim result As New List(Of String)
            For Each para As String In text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
                If width <= 0 OrElse Measure.MeasureString(para, xf).Width <= width Then
                    result.Add(para)
                    Continue For
                End If
                Dim line As String = ""
                For Each word As String In para.Split(" "c)
                    Dim attempt As String = If(line.Length = 0, word, line & " " & word)
                    If Measure.MeasureString(attempt, xf).Width <= width Then
                        line = attempt
                        Continue For
                    End If
                    If line.Length > 0 Then result.Add(line)
                    line = word
                    While line.Length > 1 AndAlso Measure.MeasureString(line, xf).Width > width
                        Dim fit As Integer = 1
                        While fit < line.Length - 1 AndAlso Measure.MeasureString(line.Substring(0, fit + 1), xf).Width <= width
                            fit += 1
                        End While
                        result.Add(line.Substring(0, fit))
                        line = line.Substring(fit)
                    End While
                Next
                result.Add(line)
            Next
            Return result
        End Function

        Private Shared ReadOnly Property Measure() As XGraphics
            Get
                If _measure Is Nothing Then _measure = XGraphics.CreateMeasureContext(New XSize(612, 792), XGraphicsUnit.Point, XPageDirection.Downwards)
                Return _measure
            End Get
        End Property

        ' ---- conversions ----
        Private Shared Function ToXFont(ByVal font As Font, ByVal style As FontStyle) As XFont
            SystemFontResolver.Register()
            Dim size As Double = font.SizeInPoints
            Dim key As String = font.Name & "|" & size & "|" & CInt(style)
            Dim xf As XFont = Nothing
            SyncLock _fonts
                If Not _fonts.TryGetValue(key, xf) Then
                    Dim xs As XFontStyle = XFontStyle.Regular
                    If (style And FontStyle.Bold) <> 0 Then xs = xs Or XFontStyle.Bold
                    If (style And FontStyle.Italic) <> 0 Then xs = xs Or XFontStyle.Italic
                    If (style And FontStyle.Underline) <> 0 Then xs = xs Or XFontStyle.Underline
                    If (style And FontStyle.Strikeout) <> 0 Then xs = xs Or XFontStyle.Strikeout
                    xf = New XFont(font.Name, size, xs, New XPdfFontOptions(PdfFontEncoding.Unicode))
                    _fonts(key) = xf
                End If
            End SyncLock
            Return xf
        End Function

        Private Shared Function ToXColor(ByVal c As Color) As XColor
            Return XColor.FromArgb(c.A, c.R, c.G, c.B)
        End Function

        Private Shared Function ToXBrush(ByVal brush As Brush) As XBrush
            Dim sb = TryCast(brush, SolidBrush)
            Return New XSolidBrush(ToXColor(If(sb Is Nothing, Color.Black, sb.Color)))
        End Function

        Private Shared Function ToXPen(ByVal pen As Pen) As XPen
            Return New XPen(ToXColor(pen.Color), pen.Width)
        End Function

    End Class

    ' PDFsharp reads font files itself: this gives it the TrueType file that fontconfig matches to a
    ' family and style, or DejaVu Sans where fontconfig is missing or names no TrueType file.
    Friend Class SystemFontResolver
        Implements IFontResolver

        Private Shared _registered As Boolean

        Friend Shared Sub Register()
            If _registered Then Return
            _registered = True
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New SystemFontResolver()
        End Sub

        Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim pattern As String = familyName & If(isBold, ":bold", "") & If(isItalic, ":italic", "")
            Dim fontFile As String = Nothing
            Try
                Dim psi As New ProcessStartInfo("fc-match", "-f ""%{file}"" """ & pattern.Replace("""", "") & """")
                psi.UseShellExecute = False
                psi.RedirectStandardOutput = True
                psi.CreateNoWindow = True
                Using pr As Process = Process.Start(psi)
                    fontFile = pr.StandardOutput.ReadToEnd().Trim()
                    pr.WaitForExit()
                End Using
            Catch ex As Exception
                fontFile = Nothing
            End Try
            If String.IsNullOrEmpty(fontFile) OrElse Not fontFile.EndsWith(".ttf", StringComparison.OrdinalIgnoreCase) OrElse Not File.Exists(fontFile) Then
                Dim dejavu As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans" &
                    If(isBold AndAlso isItalic, "-BoldOblique", If(isBold, "-Bold", If(isItalic, "-Oblique", ""))) & ".ttf"
                fontFile = dejavu
            End If
            ' Bold or italic that the file lacks is simulated.
            Dim name As String = Path.GetFileNameWithoutExtension(fontFile).ToLowerInvariant()
            Dim hasBold As Boolean = name.Contains("bold")
            Dim hasItalic As Boolean = name.Contains("italic") OrElse name.Contains("oblique")
            Return New FontResolverInfo(fontFile, isBold AndAlso Not hasBold, isItalic AndAlso Not hasItalic)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes(faceName)
        End Function

    End Class

End Namespace
