' Stand-in for the GrapeCity ActiveReports layout: places the sections of a run one under another on pages of the
' report's paper size (page header and footer on each page, group headers at a break of their DataField with
' NewPage/RepeatStyle, group footers, detail in one or more columns, report header/footer) and records the
' controls' texts (bound TextBoxes show their field's value, page numbers and subtotals), lines and boxes.
Imports System.Globalization
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace Global.GrapeCity.ActiveReports

    Friend Class ReportEngine
        Private ReadOnly rpt As SectionReport
        Private ReadOnly pageW, pageH, marginL, marginT, marginB As Single
        Private ReadOnly repHeader, repFooter, pgHeader, pgFooter As Section
        Private ReadOnly detail As Detail
        Private ReadOnly headers As New List(Of GroupHeader)
        Private ReadOnly footers As New List(Of GroupFooter)   ' footers(i) closes headers(i)
        Private ReadOnly subtotals As New Dictionary(Of SectionReportModel.TextBox, Decimal)

        Private page As Page
        Private pageNo As Integer
        Private pageHasBody As Boolean
        Private y, bodyBottom As Single
        Private column As Integer
        Private rowTop As Single
        Private newPagePending As Boolean
        Private values As Dictionary(Of String, Object)
        Private prevValues As Dictionary(Of String, Object)
        Private prevKeys As List(Of String)
        Private activeLevel As Integer = -1

        Public Sub New(report As SectionReport)
            rpt = report
            Dim ps = report.PageSettings
            pageW = ps.PaperWidth : pageH = ps.PaperHeight
            If ps.Orientation = PageOrientation.Landscape AndAlso pageW < pageH Then
                pageW = ps.PaperHeight : pageH = ps.PaperWidth
            End If
            marginL = ps.Margins.Left : marginT = ps.Margins.Top : marginB = ps.Margins.Bottom
            Dim fs As New List(Of GroupFooter)
            For Each s In report.Sections
                If TypeOf s Is ReportHeader Then repHeader = s
                If TypeOf s Is ReportFooter Then repFooter = s
                If TypeOf s Is PageHeader Then pgHeader = s
                If TypeOf s Is PageFooter Then pgFooter = s
                If TypeOf s Is Detail Then detail = DirectCast(s, Detail)
                If TypeOf s Is GroupHeader Then headers.Add(DirectCast(s, GroupHeader))
                If TypeOf s Is GroupFooter Then fs.Insert(0, DirectCast(s, GroupFooter))
            Next
            footers.AddRange(fs)
            For Each s In report.Sections
                For Each c In s.Controls.OfType(Of SectionReportModel.TextBox)()
                    If c.SummaryType = SummaryType.SubTotal Then subtotals(c) = 0
                Next
            Next
        End Sub

        ''' <summary>Lays out the record that FetchData has just put into the Fields.</summary>
        Public Sub AddRecord()
            values = rpt.Fields.ToDictionary(Function(f) f.Name, Function(f) f.Value)
            Dim keys = headers.Select(Function(h) If(h.DataField <> "" AndAlso values.ContainsKey(h.DataField), Convert.ToString(values(h.DataField)), "")).ToList()
            Dim breakLevel As Integer = -1
            If prevKeys Is Nothing Then
                breakLevel = 0
                If repHeader IsNot Nothing Then Place(repHeader, values)
            Else
                For i = 0 To headers.Count - 1
                    If headers(i).DataField <> "" AndAlso keys(i) <> prevKeys(i) Then breakLevel = i : Exit For
                Next
                If breakLevel >= 0 Then
                    For i = headers.Count - 1 To breakLevel Step -1
                        PlaceFooter(i, prevValues)
                    Next
                End If
            End If
            If breakLevel >= 0 Then
                For i = breakLevel To headers.Count - 1
                    For Each c In subtotals.Keys.ToList()
                        If c.SummaryGroup = headers(i).Name Then subtotals(c) = 0
                    Next
                    activeLevel = i - 1
                    Place(headers(i), values)
                    activeLevel = i
                Next
            End If
            If detail IsNot Nothing Then PlaceDetail()
            For Each c In subtotals.Keys.ToList()
                If values.ContainsKey(c.DataField) AndAlso IsNumeric(values(c.DataField)) Then subtotals(c) += CDec(values(c.DataField))
            Next
            prevKeys = keys
            prevValues = values
        End Sub

        Public Sub Finish()
            If prevKeys Is Nothing Then Return
            For i = headers.Count - 1 To 0 Step -1
                PlaceFooter(i, prevValues)
            Next
            activeLevel = -1
            If repFooter IsNot Nothing Then Place(repFooter, prevValues)
            ClosePage()
        End Sub

        Private Sub PlaceFooter(i As Integer, v As Dictionary(Of String, Object))
            If i < footers.Count Then
                Dim f = footers(i)
                activeLevel = i
                If f.PrintAtBottom Then
                    If page IsNot Nothing AndAlso y + f.Height > bodyBottom + 0.001 Then OpenPage(v)
                    If page Is Nothing Then OpenPage(v)
                    y = Math.Max(y, bodyBottom - f.Height)
                End If
                Place(f, v)
                If f.NewPage = NewPage.After Then newPagePending = True
            End If
            activeLevel = i - 1
        End Sub

        Private Sub PlaceDetail()
            Dim cols = Math.Max(1, detail.ColumnCount)
            If cols = 1 Then
                Place(detail, values)
                Return
            End If
            If column = 0 OrElse page Is Nothing OrElse newPagePending Then
                column = 0
                EnsureRoom(detail, values)
                rowTop = y
                y += detail.Height
            End If
            Dim colW = (rpt.PrintWidth - (cols - 1) * detail.ColumnSpacing) / cols
            ' Records fill the columns across each row whatever ColumnDirection says, unlike
            ' ActiveReports, whose DownAcross setting fills each column down the page first.
            Render(detail, values, marginL + column * (colW + detail.ColumnSpacing), rowTop)
            pageHasBody = True
            column = (column + 1) Mod cols
        End Sub

        Private Sub EnsureRoom(s As Section, v As Dictionary(Of String, Object))
            ' NewPage.BeforeAfter counts as neither Before nor After here, and After on a group
            ' header or detail is ignored, whereas ActiveReports starts a new page at each break
            ' those settings ask for.
            Dim before = (TypeOf s Is Detail AndAlso DirectCast(s, Detail).NewPage = NewPage.Before) OrElse
                         (TypeOf s Is GroupHeader AndAlso DirectCast(s, GroupHeader).NewPage = NewPage.Before)
            If page Is Nothing Then
                OpenPage(v)
            ElseIf (newPagePending OrElse before) AndAlso pageHasBody Then
                OpenPage(v)
            ElseIf pageHasBody AndAlso y + s.Height > bodyBottom + 0.001 Then
                OpenPage(v)
            End If
            newPagePending = False
        End Sub

        Private Sub Place(s As Section, v As Dictionary(Of String, Object))
            column = 0
            EnsureRoom(s, v)
            Render(s, v, marginL, y)
            ' y moves on even when the section is not Visible, because Render only skips its
            ' controls; in ActiveReports a hidden section takes no space.
            y += s.Height
            If s.Height > 0 Then pageHasBody = True
        End Sub

        Private Sub OpenPage(v As Dictionary(Of String, Object))
            ClosePage()
            page = New Page With {.Width = pageW, .Height = pageH}
            pageNo += 1
            pageHasBody = False
            newPagePending = False
            column = 0
            y = marginT
            If pgHeader IsNot Nothing Then
                Render(pgHeader, v, marginL, y)
                y += pgHeader.Height
            End If
            bodyBottom = pageH - marginB - If(pgFooter Is Nothing, 0, pgFooter.Height)
            ' Group headers that repeat on each page come again under the page header.
            For i = 0 To activeLevel
                ' Only OnPage repeats here, so a header with RepeatStyle All, which ActiveReports
                ' also repeats on each new page, is not drawn again.
                If i < headers.Count AndAlso headers(i).RepeatStyle = RepeatStyle.OnPage Then
                    Render(headers(i), v, marginL, y)
                    y += headers(i).Height
                End If
            Next
        End Sub

        Private Sub ClosePage()
            If page Is Nothing Then Return
            If pgFooter IsNot Nothing Then Render(pgFooter, If(prevValues, values), marginL, bodyBottom)
            rpt.Document.Pages.Add(page)
            page = Nothing
        End Sub

        Private Sub Render(s As Section, v As Dictionary(Of String, Object), x As Single, top As Single)
            If Not s.Visible Then Return
            For Each c In s.Controls
                If Not c.Visible Then Continue For
                Dim it As New PageItem With {.Section = s.Name, .Name = c.Name, .Left = x + c.Left, .Top = top + c.Top, .Width = c.Width, .Height = c.Height}
                If TypeOf c Is SectionReportModel.Label Then
                    Dim l = DirectCast(c, SectionReportModel.Label)
                    it.Text = l.Text
                    ApplyStyle(it, l.Style)
                ElseIf TypeOf c Is SectionReportModel.TextBox Then
                    it.Text = TextOf(DirectCast(c, SectionReportModel.TextBox), v)
                    ApplyStyle(it, DirectCast(c, SectionReportModel.TextBox).Style)
                ElseIf TypeOf c Is Line Then
                    Dim ln = DirectCast(c, Line)
                    it.Kind = PageItemKind.Line
                    it.Left = x + ln.X1 : it.Top = top + ln.Y1 : it.Width = ln.X2 - ln.X1 : it.Height = ln.Y2 - ln.Y1
                    it.LineWeight = ln.LineWeight : it.Dashed = ln.LineStyle <> LineStyle.Solid
                ElseIf TypeOf c Is Shape Then
                    Dim sh = DirectCast(c, Shape)
                    it.Kind = If(sh.Style = ShapeType.Ellipse, PageItemKind.Ellipse, If(sh.Style = ShapeType.RoundRect, PageItemKind.RoundRect, PageItemKind.Rectangle))
                    it.LineWeight = sh.LineWeight : it.Dashed = sh.LineStyle <> LineStyle.Solid
                End If
                page.Items.Add(it)
            Next
        End Sub

        Private Function TextOf(t As SectionReportModel.TextBox, v As Dictionary(Of String, Object)) As String
            ' GrandTotal and PageTotal are not summed in this stub: such a box shows its field's
            ' value as a plain bound box does, unlike ActiveReports, which totals it over the
            ' report or the page.
            Select Case t.SummaryType
                Case SummaryType.PageCount
                    Return pageNo.ToString()
                Case SummaryType.SubTotal
                    Return FormatValue(subtotals(t), t.OutputFormat)
            End Select
            If t.DataField = "" Then Return If(t.Value IsNot Nothing, FormatValue(t.Value, t.OutputFormat), t.Text)
            If Not v.ContainsKey(t.DataField) Then Return ""
            Return FormatValue(v(t.DataField), t.OutputFormat)
        End Function

        Private Shared Function FormatValue(o As Object, fmt As String) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            If fmt <> "" AndAlso TypeOf o Is IFormattable AndAlso Not TypeOf o Is String Then
                Return DirectCast(o, IFormattable).ToString(fmt, CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(o)
        End Function

        Private Shared Sub ApplyStyle(it As PageItem, style As String)
            For Each part In If(style, "").Split(";"c)
                Dim kv = part.Split(":"c)
                If kv.Length < 2 Then Continue For
                Dim k = kv(0).Trim().ToLowerInvariant(), val = kv(1).Trim().ToLowerInvariant()
                Select Case k
                    Case "font-size"
                        Dim n As Single
                        If Single.TryParse(val.Replace("pt", ""), NumberStyles.Float, CultureInfo.InvariantCulture, n) Then it.FontSize = n
                    Case "font-weight" : it.Bold = (val = "bold")
                    Case "font-family" : it.Gothic = val.Contains("ゴシック") OrElse val.Contains("gothic")
                    Case "text-align" : it.Align = If(val = "center", 1, If(val = "right", 2, 0))
                    Case "ddo-font-vertical" : it.Vertical = (val = "true")
                End Select
            Next
        End Sub
    End Class

End Namespace
