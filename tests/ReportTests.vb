Imports System.Reflection

''' <summary>
''' Report types 1-9 through ReportAccess, as ReportController calls it, with a DataSet read from the program's
''' embedded ReportDataSet.xsd and filled here; the pages must hold the values put in.
''' </summary>
Public Class ReportTests

    Private Shared Function NewDataSet() As DataSet
        Dim ds As New DataSet
        ' Only the schema is read (ReadSchema) from the ReportDataSet.xsd resource in the
        ' program's assembly, so every table starts empty and each test fills just the tables its
        ' report reads.
        ds.ReadXml(Assembly.Load("請求システム").GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)
        Return ds
    End Function

    ''' <summary>Adds a row: name, value, name, value ...; flags named with "#" get #1..#8 = False.</summary>
    Private Shared Sub AddRow(ds As DataSet, table As String, ParamArray nv() As Object)
        Dim t = ds.Tables(table)
        Dim r = t.NewRow()
        For Each c As DataColumn In t.Columns
            ' In Like, # matches any one digit, so every column named a flag name plus a single
            ' digit is first set to "False"; a pair in nv naming such a column then overwrites it.
            If c.ColumnName Like "再入団フラグ#" OrElse c.ColumnName Like "準則外階級チェック#" Then r(c) = "False"
        Next
        ' nv is read in pairs: even index the column name, the next item its value, e.g. ("氏名",
        ' "甲", "号", "0") sets two columns; nv must hold an even count or nv(i + 1) runs past the
        ' end.
        For i = 0 To nv.Length - 1 Step 2
            r(CStr(nv(i))) = nv(i + 1)
        Next
        ' The row joins the table only once every value is set.
        t.Rows.Add(r)
    End Sub

    ''' <summary>Previews as the screens do, returns the viewer's page texts (one string a page) and closes it.</summary>
    Private Shared Function Preview(type As Integer, ds As DataSet, Optional sendNum As String = "", Optional sendDate As String = "") As List(Of String)
        ' PreviewFromDS must return 1; the "甲市" passed last is what the viewer's caption is then
        ' checked to start with.
        Assert.Equal(1, New Report.ReportAccess().PreviewFromDS(type, ds, "", sendNum, sendDate, "甲市"))
        ' Single() fails when no viewer or more than one is open, so each test has to close its
        ' viewer before the next preview.
        Dim f = Application.OpenForms.OfType(Of Report.frmViewer)().Single()
        Try
            Assert.StartsWith("甲市_", f.Text)
            Return PageTexts(f)
        Finally
            ' Closing and disposing in Finally runs even when the caption check or PageTexts
            ' throws, so a failed test leaves no frmViewer behind.
            f.Close()
            f.Dispose()
        End Try
    End Function

    Private Shared Sub Add請求書(ds As DataSet, 請求書番号 As String, 請求団体 As String, 調書証明団体 As String)
        ' Dates go in as "2024/04/01" and the total as "12345"; the type 3 and 4 tests expect them
        ' printed as 令和6年4月1日 and 12,345.
        AddRow(ds, "T_請求書", "請求書番号", 請求書番号, "請求年月日", "2024/04/01", "証明年月日", "2024/03/29",
               "請求金額合計", "12345", "請求人数合計", "2", "差額請求フラグ", "0", "請求団体コード", 請求団体,
               "調書証明団体コード", 調書証明団体, "名称", "甲市", "役職名", "甲市長", "氏名", "山田一郎",
               "所在地1", "甲市本町1-1", "責任者役職", "消防長", "責任者氏名", "川上次郎", "印刷日", "印刷日:2024/04/01")
    End Sub

    Private Shared Sub Add調書団員(ds As DataSet, 内部番号 As String, 通しページ As String, 氏名 As String, 請求額 As String)
        ' 内部番号 is the key shared by the member, service and deduction rows, and ties each member's
        ' three rows together; 請求書番号 is always "R06-001".
        AddRow(ds, "T_個人別調書団員", "請求書番号", "R06-001", "内部番号", 内部番号, "団員総ページ", "1", "団員ページ", "1",
               "通しページ", 通しページ, "団員番号", "000012", "団体名", "甲市", "消防団名", "甲市消防団", "氏名漢字", 氏名,
               "氏名カナ", "ｺｳﾉ ﾀﾛｳ", "退職年月日", "令和6年3月31日", "請求基礎階級名", "分団長", "請求基礎勤務年数", "21",
               "請求基礎勤務月数", "3", "請求額", 請求額, "差額請求フラグ", "False", "号", "0", "印刷日", "2024/04/01")
        AddRow(ds, "T_個人別調書勤務", "内部番号", 内部番号, "団員ページ", "1", "自勤務期間1", "平成15年1月1日",
               "至勤務期間1", "令和6年3月31日", "基礎階級名1", "分団長", "勤務年数1", "21", "勤務月数1", "3")
        ' A deduction row with only its keys, no periods.
        AddRow(ds, "T_個人別調書除算", "内部番号", 内部番号, "団員ページ", "1")
    End Sub

    <Fact>
    Public Sub Type1_個人別消防団員名簿()
        Dim ds = NewDataSet()
        AddRow(ds, "T_個人別消防団員名簿団員", "内部番号", "7", "明細番号", "1", "氏名", "河野太郎", "フリガナ", "ｺｳﾉ ﾀﾛｳ",
               "生年月日", "昭和50年5月5日", "支給額1", "650", "勤務年数1", "21", "勤務月数1", "3", "号", "0", "性別", "男")
        AddRow(ds, "T_個人別消防団員名簿階級", "内部番号", "7", "明細番号", "1", "自勤務期間1", "平成15年1月1日", "階級1", "団員")
        AddRow(ds, "T_個人別消防団員名簿表彰", "内部番号", "7", "明細番号", "1", "表彰名1", "精勤章")
        Dim page = Preview(1, ds).Single()
        Assert.Contains("河野太郎", page)
        Assert.Contains("ｺｳﾉ ﾀﾛｳ", page)
        Assert.Contains("昭和50年5月5日", page)
        Assert.Contains("650", page)
        Assert.Contains("精勤章", page)
    End Sub

    <Fact>
    Public Sub Type2_個人別調書_one_page_per_member()
        Dim ds = NewDataSet()
        Add調書団員(ds, "7", "1", "河野太郎", "650")
        Add調書団員(ds, "8", "2", "山本花子", "1200")
        Dim pages = Preview(2, ds)
        ' Each member has its own 通しページ ("1", "2"), and the report must give one page per member;
        ' 1200 is expected back as "1,200".
        Assert.Equal(2, pages.Count)
        Assert.Contains("河野太郎", pages(0))
        Assert.Contains("平成15年1月1日", pages(0))
        Assert.Contains("1,200", pages(1))
        Assert.Contains("山本花子", pages(1))
    End Sub

    <Fact>
    Public Sub Type3_請求書_addressed_to_the_fund()
        Dim ds = NewDataSet()
        ' Same requesting and certifying code, and the page must carry the fund chair's address
        ' line.
        Add請求書(ds, "R06-001", "012345", "012345")
        Dim page = Preview(3, ds).Single()
        Assert.Contains("令和6年4月1日", page)
        Assert.Contains("令和6年3月29日", page)
        Assert.Contains("12,345", page)
        Assert.Contains("山田一郎", page)
        Assert.Contains("012345", page)
        Assert.Contains("消防団員等公務災害補償等共済基金理事長　様", page)
    End Sub

    <Fact>
    Public Sub Type4_請求書組合_to_pdf()
        Dim ds = NewDataSet()
        ' Requesting code "099999" differs from the certifying "012345"; this report must not
        ' carry the chair's address.
        Add請求書(ds, "R06-002", "099999", "012345")
        Dim pdf = Path.Combine(Path.GetTempPath(), "report_type4.pdf")
        ' File.Delete does nothing on a missing file, and deleting first keeps an earlier run's
        ' PDF from passing the test.
        File.Delete(pdf)
        ' The fourth argument "Ver:2" must show up in the PDF's text.
        Assert.Equal(1, New Report.ReportAccess().ExportPDFFromDS(4, ds, pdf, "Ver:2"))
        Dim text = PdfText(pdf)
        Assert.Contains("令和6年4月1日", text)
        Assert.Contains("12,345", text)
        Assert.Contains("Ver:2", text)
        Assert.DoesNotContain("理事長", text)
    End Sub

    <Fact>
    Public Sub Type5_受給申告書_short_service_is_specific()
        Dim ds = NewDataSet()
        AddRow(ds, "T_受給申告書", "団員氏名", "河野太郎", "勤務年数", "4", "退職年月日", "令和6年3月31日",
               "自勤務期間", "令和2年4月1日", "至勤務期間", "令和6年3月31日", "支払者所在地1", "甲市本町1-1", "支払者団体名称", "甲市")
        Dim page = Preview(5, ds).Single()
        Assert.Contains("河野太郎", page)
        Assert.Contains("甲市本町1-1", page)
        ' With 勤務年数 "4" the page is expected to carry a ○ mark.
        Assert.Contains("○", page)
        Assert.Contains("令和2年4月1日", page)
    End Sub

    <Fact>
    Public Sub Type6_請求内訳書_lists_members_and_total()
        Dim ds = NewDataSet()
        Add請求書(ds, "R06-001", "012345", "012345")
        Add調書団員(ds, "7", "1", "河野太郎", "650")
        Add調書団員(ds, "8", "2", "山本花子", "1200")
        Dim pages = Preview(6, ds)
        ' Type 6 may run to several pages, so they are joined and searched as one text.
        Dim text = String.Join(vbLf, pages)
        Assert.Contains("河野太郎", text)
        Assert.Contains("山本花子", text)
        Assert.Contains("1,200", text)
        Assert.Contains("12,345", text)
        Assert.Contains("令和6年4月1日", text)
    End Sub

    <Fact>
    Public Sub Type7_源泉徴収票_prints_two_copies_on_the_printer()
        Dim ds = NewDataSet()
        ' Two rows, 通し番号 1 and 2; the single preview page must hold both copy labels.
        For i = 1 To 2
            AddRow(ds, "T_源泉徴収票", "通し番号", CStr(i), "氏名", "河野太郎", "支払金額", "650,000", "退職年度", "令和6年",
                   "支払者", "甲市", "住所1", "甲市本町2-2")
        Next
        Dim page = Preview(7, ds).Single()
        Assert.Contains("税務署提出用", page)
        Assert.Contains("受給者交付用", page)
        Assert.Contains("650,000", page)
        ' The same document goes to the default printer (CUPS, cups-pdf queue).
        Dim spool = "/var/spool/cups-pdf/" & Environment.UserName
        ' The spool directory may not exist before the first job, counted then as 0 files.
        Dim before = If(Directory.Exists(spool), Directory.GetFiles(spool).Length, 0)
        ' Printing uses its own one-row DataSet built by NewDataSetWith源泉.
        Assert.Equal(1, New Report.ReportAccess().PrintFromDS(7, NewDataSetWith源泉(), False))
        Dim waited = 0
        ' Polls every 500 ms for at most 30000 ms (60 checks) until the directory exists and holds
        ' more files than before; the Assert below reports the case where none arrived.
        Do While (Not Directory.Exists(spool) OrElse Directory.GetFiles(spool).Length = before) AndAlso waited < 30000
            Threading.Thread.Sleep(500) : waited += 500
        Loop
        Assert.True(Directory.GetFiles(spool).Length > before, "no printout in " & spool)
    End Sub

    Private Shared Function NewDataSetWith源泉() As DataSet
        Dim ds = NewDataSet()
        AddRow(ds, "T_源泉徴収票", "通し番号", "1", "氏名", "河野太郎", "支払金額", "650,000")
        Return ds
    End Function

    <Fact>
    Public Sub Type8_支給決定通知書_団員()
        Dim ds = NewDataSet()
        AddRow(ds, "T_支給決定通知書", "受付番号", "5", "氏名", "河野太郎", "宛名氏名", "河野太郎", "退職報償金", "650000",
               "振込日", "2024/05/10", "金融機関名", "甲銀行")
        ' The sendNum and sendDate arguments reach the page; 2024/05/10 is expected as
        ' 令和06年05月10日, zero-padded month and day.
        Dim page = Preview(8, ds, "甲消第12号", "令和6年5月1日").Single()
        Assert.Contains("650,000円", page)
        Assert.Contains("令和06年05月10日", page)
        Assert.Contains("甲消第12号", page)
        Assert.Contains("甲銀行", page)
    End Sub

    <Fact>
    Public Sub Type9_支給決定通知書_団体_totals_each_receipt()
        Dim ds = NewDataSet()
        ' Two rows share 受付番号 "5" (1000 + 2000) and one has "6" (4000), so the pages must show the
        ' totals 3,000円 and 4,000円.
        For Each r In {New With {.No = "5", .Name = "河野太郎", .Amount = "1000"}, New With {.No = "5", .Name = "山本花子", .Amount = "2000"},
                       New With {.No = "6", .Name = "川上次郎", .Amount = "4000"}}
            AddRow(ds, "T_支給決定通知書", "受付番号", r.No, "氏名", r.Name, "退職報償金", r.Amount, "振込日", "2024/05/10",
                   "調書証明団体名", "甲市", "調書証明団体長名", "甲市長")
        Next
        ' Pages are joined with form feeds so the checks search every page.
        Dim text = String.Join(vbFormFeed, Preview(9, ds, "甲消第12号", "令和6年5月1日"))
        Assert.Contains("3,000円", text)
        Assert.Contains("4,000円", text)
        Assert.Contains("甲市長    様", text)
        Assert.Contains("令和06年5月10日", text)
    End Sub

    <Fact>
    Public Sub Failing_report_is_logged_and_rethrown()
        Dim ds = NewDataSet()
        ' Without T_請求書 type 3 cannot run; the test expects an exception, a log entry naming
        ' ReportAccess.PreviewFromDS, and no viewer left open.
        ds.Tables.Remove("T_請求書")
        ' The log is LOG\ErrorLog.txt beside the Report assembly; deleting it first means the
        ' check sees only this run's entry.
        Dim log = Path.Combine(Path.GetDirectoryName(GetType(Report.ReportAccess).Assembly.Location), "LOG", "ErrorLog.txt")
        File.Delete(log)
        Assert.ThrowsAny(Of Exception)(Function() New Report.ReportAccess().PreviewFromDS(3, ds))
        Assert.Contains("ReportAccess.PreviewFromDS:", File.ReadAllText(log))
        Assert.Empty(Application.OpenForms.OfType(Of Report.frmViewer)())
    End Sub

    Private Shared Function PdfText(pdf As String) As String
        ' "-" as pdftotext's output sends the text to standard output, which is redirected; the
        ' path is quoted so spaces survive.
        Dim psi As New Diagnostics.ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Diagnostics.Process.Start(psi)
            Dim s = p.StandardOutput.ReadToEnd()
            ' Output is read to the end before waiting, so a full pipe cannot stall pdftotext
            ' while this waits for it to exit.
            p.WaitForExit()
            Return s
        End Using
    End Function

End Class
