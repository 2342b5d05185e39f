' STAND-IN for the Java classes that StreamPDF calls through IKVM (java.io byte streams, SAX's
' InputSource and Apache FOP's Driver), which no registry here serves. FOP is a renderer, so the
' stand-in is plain: Driver.run reads the XSL-FO it is given and writes its blocks and table rows
' as lines of text, the cells of a row side by side, on A4 landscape pages through PDFsharp.
Imports System.IO
Imports System.Xml
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace Global.java.io

    Public Class ByteArrayInputStream
        Friend ReadOnly Bytes As Byte()

        ''' <summary>
        ''' Java's ByteArrayInputStream keeps a reference to the given array, but this stub copies
        ''' it into Bytes, so later changes to the caller's array are not seen.
        ''' </summary>
        Public Sub New(ByVal buf As SByte())
            ReDim Bytes(buf.Length - 1)
            Buffer.BlockCopy(buf, 0, Bytes, 0, buf.Length)
        End Sub
    End Class

    Public Class ByteArrayOutputStream
        Friend ReadOnly Stream As New MemoryStream()

        Public Function toByteArray() As SByte()
            Dim bytes As Byte() = Stream.ToArray()
            Dim result(bytes.Length - 1) As SByte
            Buffer.BlockCopy(bytes, 0, result, 0, bytes.Length)
            Return result
        End Function
    End Class

End Namespace

Namespace Global.org.xml.sax

    Public Class InputSource
        Friend ReadOnly ByteStream As Global.java.io.ByteArrayInputStream

        Public Sub New(ByVal byteStream As Global.java.io.ByteArrayInputStream)
            Me.ByteStream = byteStream
        End Sub
    End Class

End Namespace

Namespace Global.org.apache.fop.apps

    Public Class Driver
        Public Const RENDER_PDF As Integer = 1

        Private Const FoNamespace As String = "http://www.w3.org/1999/XSL/Format"
        Private Const Margin As Double = 36
        Private Const CellPadding As Double = 3

        Private ReadOnly m_source As Global.org.xml.sax.InputSource
        Private ReadOnly m_out As Global.java.io.ByteArrayOutputStream
        Private m_renderer As Integer = RENDER_PDF
        Private m_document As PdfDocument
        Private m_graphics As XGraphics
        Private m_y As Double

        Public Sub New(ByVal source As Global.org.xml.sax.InputSource, ByVal out As Global.java.io.ByteArrayOutputStream)
            m_source = source
            m_out = out
        End Sub

        ''' <summary>
        ''' The renderer is stored, but run never reads it, so this stub always writes PDF, unlike
        ''' FOP's Driver, which chooses the output format from it.
        ''' </summary>
        Public Sub setRenderer(ByVal renderer As Integer)
            m_renderer = renderer
        End Sub

        Public Sub run()
            DejaVuFontResolver.Install()
            Dim fo As New XmlDocument()
            fo.Load(New MemoryStream(m_source.ByteStream.Bytes))
            m_document = New PdfDocument()
            NewPage()
            Dim namespaces As New XmlNamespaceManager(fo.NameTable)
            namespaces.AddNamespace("fo", FoNamespace)
            For Each flow As XmlElement In fo.SelectNodes("//fo:flow", namespaces)
                WriteChildren(flow)
            Next
            m_graphics.Dispose()
            m_document.Save(m_out.Stream, False)
        End Sub

        ''' <summary>
        ''' Each page is fixed at A4 landscape with a fixed margin, whereas FOP takes page size and
        ''' margins from the FO's page masters.
        ''' </summary>
        Private Sub NewPage()
            If m_graphics IsNot Nothing Then m_graphics.Dispose()
            Dim page As PdfPage = m_document.AddPage()
            page.Width = XUnit.FromMillimeter(297)
            page.Height = XUnit.FromMillimeter(210)
            m_graphics = XGraphics.FromPdfPage(page)
            m_y = Margin
        End Sub

        Private ReadOnly Property PageWidth As Double
            Get
                Return m_graphics.PageSize.Width - 2 * Margin
            End Get
        End Property

        ' A block with blocks or tables inside is walked; any other block is one paragraph.
        Private Sub WriteChildren(ByVal parent As XmlElement)
            For Each child As XmlNode In parent.ChildNodes
                Dim element As XmlElement = TryCast(child, XmlElement)
                If element Is Nothing OrElse element.NamespaceURI <> FoNamespace Then Continue For
                Select Case element.LocalName
                    Case "table-row"
                        WriteRow(element)
                    Case "block"
                        If element.SelectSingleNode("*[local-name()='block' or local-name()='table']") Is Nothing Then
                            WriteParagraph(element)
                        Else
                            WriteChildren(element)
                        End If
                    Case Else
                        WriteChildren(element)
                End Select
            Next
        End Sub

        Private Sub WriteParagraph(ByVal block As XmlElement)
            Dim font As XFont = FontOf(block)
            Dim lines As List(Of String) = Wrap(block.InnerText, font, PageWidth)
            Dim height As Double = lines.Count * font.GetHeight() + 4
            If m_y + height > m_graphics.PageSize.Height - Margin Then NewPage()
            For Each line As String In lines
                m_graphics.DrawString(line, font, New XSolidBrush(ColourOf(block, "color", XColors.Black)), Margin, m_y, XStringFormats.TopLeft)
                m_y += font.GetHeight()
            Next
            m_y += 4
        End Sub

        ' The cells side by side, each as wide as the table columns it spans.
        Private Sub WriteRow(ByVal row As XmlElement)
            Dim table As XmlElement = CType(row.SelectSingleNode("ancestor::*[local-name()='table'][1]"), XmlElement)
            Dim columns As Integer = Math.Max(1, table.SelectNodes("*[local-name()='table-column']").Count)
            ' Every column gets an equal share of the page width, and any column-width FOP would
            ' honour is ignored; a cell spanning two columns is twice as wide.
            Dim columnWidth As Double = PageWidth / columns
            Dim cells As New List(Of Tuple(Of XmlElement, Double, List(Of String)))
            Dim height As Double = 0
            For Each cell As XmlElement In row.SelectNodes("*[local-name()='table-cell']")
                Dim span As Integer = 1
                Integer.TryParse(cell.GetAttribute("number-columns-spanned"), span)
                Dim width As Double = columnWidth * Math.Max(1, span)
                Dim font As XFont = FontOf(cell)
                Dim lines As List(Of String) = Wrap(cell.InnerText, font, width - 2 * CellPadding)
                cells.Add(Tuple.Create(cell, width, lines))
                height = Math.Max(height, lines.Count * font.GetHeight() + 2 * CellPadding)
            Next
            If m_y + height > m_graphics.PageSize.Height - Margin Then NewPage()
            Dim x As Double = Margin
            For Each entry In cells
                Dim box As New XRect(x, m_y, entry.Item2, height)
                m_graphics.DrawRectangle(New XPen(XColors.Gray, 0.5), New XSolidBrush(ColourOf(entry.Item1, "background-color", XColors.White)), box)
                Dim font As XFont = FontOf(entry.Item1)
                Dim lineY As Double = m_y + CellPadding
                For Each line As String In entry.Item3
                    m_graphics.DrawString(line, font, New XSolidBrush(ColourOf(entry.Item1, "color", XColors.Black)), x + CellPadding, lineY, XStringFormats.TopLeft)
                    lineY += font.GetHeight()
                Next
                x += entry.Item2
            Next
            m_y += height
        End Sub

        Private Function Wrap(ByVal text As String, ByVal font As XFont, ByVal width As Double) As List(Of String)
            Dim lines As New List(Of String)
            Dim line As String = ""
            For Each word As String In text.Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                Dim candidate As String = If(line = "", word, line & " " & word)
                If line <> "" AndAlso m_graphics.MeasureString(candidate, font).Width > width Then
                    lines.Add(line)
                    line = word
                Else
                    line = candidate
                End If
            Next
            lines.Add(line)
            Return lines
        End Function

        ' An FO property is inherited: the nearest element that sets it wins.
        Private Shared Function Inherited(ByVal element As XmlElement, ByVal name As String) As String
            Dim node As XmlNode = element
            While TypeOf node Is XmlElement
                If CType(node, XmlElement).HasAttribute(name) Then Return CType(node, XmlElement).GetAttribute(name)
                node = node.ParentNode
            End While
            Return ""
        End Function

        ''' <summary>
        ''' Only font-size and a bold font-weight are read, so font-family and italic are ignored
        ''' and every face comes out as DejaVu Sans, where FOP would honour them.
        ''' </summary>
        Private Shared Function FontOf(ByVal element As XmlElement) As XFont
            Dim size As Double = 9
            Double.TryParse(Inherited(element, "font-size").Replace("pt", ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, size)
            Dim style As XFontStyleEx = If(Inherited(element, "font-weight") = "bold", XFontStyleEx.Bold, XFontStyleEx.Regular)
            Return New XFont(DejaVuFontResolver.Family, If(size > 0, size, 9), style)
        End Function

        ' Colours as FO writes them: a name such as red, or #rrggbb.
        Private Shared Function ColourOf(ByVal element As XmlElement, ByVal name As String, ByVal fallback As XColor) As XColor
            Dim value As String = If(name = "color", Inherited(element, name), element.GetAttribute(name))
            If value = "" Then Return fallback
            Dim colour As Color = ColorTranslator.FromHtml(value)
            Return XColor.FromArgb(colour.A, colour.R, colour.G, colour.B)
        End Function
    End Class

    ' Serves DejaVu Sans, from Debian's fonts-dejavu-core, for every face PDFsharp asks for.
    Friend Class DejaVuFontResolver
        Implements IFontResolver

        Friend Const Family As String = "DejaVu Sans"
        Private Shared m_installed As Boolean

        Friend Shared Sub Install()
            If Not m_installed Then
                GlobalFontSettings.FontResolver = New DejaVuFontResolver()
                m_installed = True
            End If
        End Sub

        Public Function ResolveTypeface(ByVal familyName As String, ByVal bold As Boolean, ByVal italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(bold, "DejaVuSans-Bold", "DejaVuSans"))
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/" & faceName & ".ttf")
        End Function
    End Class

End Namespace
