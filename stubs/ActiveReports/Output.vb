' Stand-in for the GrapeCity ActiveReports outputs: the page drawing shared by the viewer and the printer, the PDF
' export (a plain PDF of each page's texts, lines and boxes, in a Japanese CID font that the reader supplies) and
' the viewer control (the pages one under another, with a print button).
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section

Namespace Global.GrapeCity.ActiveReports

    Public Module PageRenderer
        ' Japanese fonts of this machine (Debian's fonts-ipafont-mincho / -gothic) for the forms' 明朝 and ゴシック.
        Private ReadOnly Gothic As String = If(HasFont("IPAGothic"), "IPAGothic", SystemFonts.DefaultFont.FontFamily.Name)
        Private ReadOnly Mincho As String = If(HasFont("IPAMincho"), "IPAMincho", Gothic)

        Private Function HasFont(name As String) As Boolean
            Return FontFamily.Families.Any(Function(f) f.Name = name)
        End Function

        ''' <summary>Draws a page with its top left corner at (originX, originY) in the Graphics' units, ppi units an inch
        ''' (the screen's pixels, or the printer's 1/100 inch); font sizes are points.</summary>
        Public Sub Draw(g As Graphics, page As Page, originX As Single, originY As Single, ppi As Single)
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each it In page.Items
                Dim x = originX + it.Left * ppi, y = originY + it.Top * ppi, w = it.Width * ppi, h = it.Height * ppi
                Select Case it.Kind
                    Case PageItemKind.Text
                        ' Each text is drawn in one of only two faces in this stub, chosen by the
                        ' Gothic flag, whereas ActiveReports draws it in the font family its
                        ' control names.
                        Using f As New Font(If(it.Gothic, Gothic, Mincho), Math.Max(1.0!, it.FontSize), If(it.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Point),
                              sf As New StringFormat
                            sf.Alignment = CType(it.Align, StringAlignment)
                            If it.Vertical Then sf.FormatFlags = StringFormatFlags.DirectionVertical
                            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip
                            ' A box lower than the font's line would drop the text: the box grows to the lines it holds.
                            Dim lineH = f.GetHeight(g) * (it.Text.Split(ChrW(10)).Length + 1)
                            g.DrawString(it.Text, f, Brushes.Black, New RectangleF(x, y, Math.Max(w, 1), Math.Max(h, lineH)), sf)
                        End Using
                    Case Else
                        Using p As New Pen(Color.Black, Math.Max(1.0!, it.LineWeight * ppi / 96))
                            If it.Dashed Then p.DashStyle = DashStyle.Dash
                            Select Case it.Kind
                                Case PageItemKind.Line : g.DrawLine(p, x, y, x + w, y + h)
                                Case PageItemKind.Ellipse : g.DrawEllipse(p, x, y, w, h)
                                ' Every kind that is not a line or an ellipse becomes a plain
                                ' rectangle here, so RoundRect shapes lose their rounded corners,
                                ' unlike in ActiveReports.
                                Case Else : g.DrawRectangle(p, x, y, w, h)
                            End Select
                        End Using
                End Select
            Next
        End Sub
    End Module

    Namespace Export.Pdf.Section
        ''' <summary>Writes a document's pages to a PDF file.</summary>
        Public Class PdfExport
            Implements IDisposable

            Public Sub Export(document As SectionDocument, filePath As String)
                Dim objs As New List(Of String)
                ' 1 catalog, 2 pages, 3 font, 4 CID font, 5 descriptor; then a page and its content per page.
                Dim kids As New StringBuilder
                For i = 0 To document.Pages.Count - 1
                    kids.Append(6 + i * 2).Append(" 0 R ")
                Next
                objs.Add("<< /Type /Catalog /Pages 2 0 R >>")
                objs.Add("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & document.Pages.Count & " >>")
                ' Every text is written in this one unembedded Mincho font, so the Gothic and Bold
                ' flags have no effect in the PDF, unlike an ActiveReports export.
                objs.Add("<< /Type /Font /Subtype /Type0 /BaseFont /IPAMincho /Encoding /UniJIS-UCS2-HW-H /DescendantFonts [4 0 R] >>")
                objs.Add("<< /Type /Font /Subtype /CIDFontType0 /BaseFont /IPAMincho /CIDSystemInfo << /Registry (Adobe) /Ordering (Japan1) /Supplement 2 >> /FontDescriptor 5 0 R /DW 1000 >>")
                objs.Add("<< /Type /FontDescriptor /FontName /IPAMincho /Flags 6 /FontBBox [0 -141 1000 859] /ItalicAngle 0 /Ascent 859 /Descent -141 /CapHeight 700 /StemV 80 >>")
                For i = 0 To document.Pages.Count - 1
                    Dim p = document.Pages(i)
                    objs.Add(String.Format("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>", N(p.Width * 72), N(p.Height * 72), 7 + i * 2))
                    Dim c = Content(p)
                    objs.Add("<< /Length " & Encoding.ASCII.GetByteCount(c) & " >>" & vbLf & "stream" & vbLf & c & vbLf & "endstream")
                Next
                Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                    Dim offsets As New List(Of Long)
                    Dim w = Sub(s As String)
                                Dim b = Encoding.ASCII.GetBytes(s)
                                fs.Write(b, 0, b.Length)
                            End Sub
                    w("%PDF-1.4" & vbLf)
                    For i = 0 To objs.Count - 1
                        offsets.Add(fs.Position)
                        w((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
                    Next
                    Dim xref = fs.Position
                    Dim sb As New StringBuilder
                    sb.Append("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                    For Each o In offsets
                        sb.Append(o.ToString("0000000000") & " 00000 n " & vbLf)
                    Next
                    sb.Append("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                    w(sb.ToString())
                End Using
            End Sub

            Private Shared Function N(v As Single) As String
                Return v.ToString("0.##", Globalization.CultureInfo.InvariantCulture)
            End Function

            Private Shared Function Content(p As Page) As String
                Dim sb As New StringBuilder
                Dim H = p.Height * 72
                For Each it In p.Items
                    Dim x = it.Left * 72, y = H - it.Top * 72, w = it.Width * 72, hh = it.Height * 72
                    Select Case it.Kind
                        Case PageItemKind.Text
                            Dim size = it.FontSize
                            Dim lines = it.Text.Replace(vbCrLf, vbLf).Split(ChrW(10))
                            If it.Vertical Then lines = it.Text.Replace(vbCrLf, "").Replace(vbLf, "").Select(Function(ch) ch.ToString()).ToArray()
                            For li = 0 To lines.Length - 1
                                Dim ln = lines(li)
                                If ln = "" Then Continue For
                                Dim tw = ln.Sum(Function(ch) If(AscW(ch) < 256 OrElse (AscW(ch) >= &HFF61 AndAlso AscW(ch) <= &HFF9F), 0.5!, 1.0!)) * size
                                Dim tx = x + If(it.Align = 1, (w - tw) / 2, If(it.Align = 2, w - tw, 0))
                                ' A space is a move of half the font size (the font has no glyph for it).
                                Dim tj As New StringBuilder
                                For Each ch In ln
                                    tj.Append(If(ch = " "c, " -500 ", "<" & AscW(ch).ToString("X4") & ">"))
                                Next
                                sb.AppendFormat("BT /F1 {0} Tf {1} {2} Td [{3}] TJ ET" & vbLf, N(size), N(tx), N(y - size * (li + 1) * 1.1!), tj)
                            Next
                        Case PageItemKind.Line
                            sb.AppendFormat("{0} w {1} {2} m {3} {4} l S" & vbLf, N(it.LineWeight * 0.75!), N(x), N(y), N(x + w), N(y - hh))
                        ' Ellipses and rounded rectangles are written as plain rectangles, and the
                        ' Dashed flag is ignored, so the PDF can differ from what the viewer
                        ' shows.
                        Case Else
                            sb.AppendFormat("{0} w {1} {2} {3} {4} re S" & vbLf, N(it.LineWeight * 0.75!), N(x), N(y - hh), N(w), N(hh))
                    End Select
                Next
                Return sb.ToString()
            End Function

            ''' <summary>
            ''' Dispose has an empty body in this stub; Export opens and closes its own file stream,
            ''' so nothing is held between calls.
            ''' </summary>
            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Namespace

    Namespace Viewer.Win
        ''' <summary>Shows a document's pages one under another, with a button that prints them.</summary>
        Public Class Viewer
            Inherits UserControl

            Private ReadOnly tool As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
            Private ReadOnly btnPrint As New ToolStripButton("印刷")
            Private ReadOnly lblPages As New ToolStripLabel("")
            Private ReadOnly scroller As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
            Private ReadOnly canvas As New PagesCanvas
            Private mDocument As SectionDocument

            Public Sub New()
                ' The toolbar holds only a print button and a page count, whereas the
                ' ActiveReports viewer also offers zoom and page navigation.
                tool.Items.AddRange(New ToolStripItem() {btnPrint, New ToolStripSeparator, lblPages})
                scroller.Controls.Add(canvas)
                Controls.Add(scroller)
                Controls.Add(tool)
                AddHandler btnPrint.Click, Sub() If mDocument IsNot Nothing Then PrintExtension.Print(mDocument, True, False, False)
            End Sub

            Public Property Document As SectionDocument
                Get
                    Return mDocument
                End Get
                Set(value As SectionDocument)
                    mDocument = value
                    canvas.Document = value
                    lblPages.Text = If(value Is Nothing, "", value.Pages.Count & " ページ")
                End Set
            End Property

            Private Class PagesCanvas
                Inherits Control
                Private Const Ppi As Single = 96, Gap As Integer = 12
                Private mDoc As SectionDocument

                Public Sub New()
                    DoubleBuffered = True
                    BackColor = Color.Gray
                End Sub

                Public Property Document As SectionDocument
                    Get
                        Return mDoc
                    End Get
                    Set(value As SectionDocument)
                        mDoc = value
                        Dim w = Gap * 2, h = Gap
                        If value IsNot Nothing Then
                            For Each p In value.Pages
                                w = Math.Max(w, CInt(p.Width * Ppi) + Gap * 2)
                                h += CInt(p.Height * Ppi) + Gap
                            Next
                        End If
                        Size = New Size(w, h)
                        Invalidate()
                    End Set
                End Property

                Protected Overrides Sub OnPaint(e As PaintEventArgs)
                    MyBase.OnPaint(e)
                    If mDoc Is Nothing Then Return
                    Dim top = Gap
                    For Each p In mDoc.Pages
                        Dim r As New Rectangle(Gap, top, CInt(p.Width * Ppi), CInt(p.Height * Ppi))
                        If r.IntersectsWith(e.ClipRectangle) Then
                            e.Graphics.FillRectangle(Brushes.White, r)
                            PageRenderer.Draw(e.Graphics, p, r.X, r.Y, Ppi)
                        End If
                        top += r.Height + Gap
                    Next
                End Sub
            End Class
        End Class
    End Namespace

End Namespace
