Imports 請求システム

''' <summary>
''' Lists and statistics: the lists menu (frm3010), the member lists (frm3011, frm3012), the claim
''' re-prints (frm3013, frm3014, frm3017, frm3018), the recommendation and award-candidate lists (frm3015,
''' frm3016) and the statistics (frm3020), opened as frm1000/frm3010 open them (their default instances), on a
''' brigade file made as screen 6020 makes one, with members and a claim put in through MdbAccess.
''' Message boxes are answered Yes by a timer on the UI thread.
''' </summary>
Public Class ListsTests
    Implements IDisposable

    Private Const DbName As String = "lists_test.accdb"
    Private ReadOnly _boxes As New MessageBoxes With {.Answer = Function(f) DialogResult.Yes}
    Private ReadOnly _csvDir As String
    Private ReadOnly A, B, C As Integer   ' 内部番号: A serving, B retired 2020/3/31, C retired once and re-entered

    Public Sub New()
        NewBrigadeFile(DbName)
        _csvDir = Path.Combine(New MdbAccess().DBPath, "CSV")
        If Directory.Exists(_csvDir) Then Directory.Delete(_csvDir, True)
        Add("T_団体", "団体名", "テスト市", "請求団体コード", "123456", "調書証明団体コード", "123456", "直接支給フラグ", False,
            "請求郵便番号", "100-0001", "請求所在地1", "テスト市本町1-1", "請求団体名称", "テスト市長")
        Dim t = Query("SELECT * FROM T_消防団")
        t.Rows(0)("消防団名") = "テスト消防団" : t.Rows(0)("条例定員数") = 100
        Dim x As New MdbAccess : x.ConnectCurrentDB(DbName) : x.SetTable(t, "T_消防団", 2, "") : x.DisConnect()
        Dim code As String = t.Rows(0)("消防団コード").ToString()
        Add("T_所属コード", "消防団コード", code, "所属コード", "010000", "所属名", "第一分団")
        Add("T_所属コード", "消防団コード", code, "所属コード", "010101", "所属名", "第一分団第一部")
        Add("T_所属コード", "消防団コード", code, "所属コード", "020000", "所属名", "第二分団")
        Add("T_所属コード", "消防団コード", code, "所属コード", "020101", "所属名", "第二分団第一部")
        Add("T_表彰コード", "消防団コード", code, "表彰コード", 1, "表彰名", "団長表彰")
        A = Member(code, 1, "山田　太郎", "ﾔﾏﾀﾞ ﾀﾛｳ", #5/10/1970#, True, "010101", #4/1/2000#)
        Period(A, 7, #4/1/2000#, #3/31/2010#, False, False)
        Period(A, 5, #4/1/2010#, Nothing, False, False)
        Add("T_表彰情報", "内部番号", A, "表彰コード", 1, "授与年月日", #3/1/2015#)
        B = Member(code, 2, "鈴木　花子", "ｽｽﾞｷ ﾊﾅｺ", #6/1/1960#, False, "020101", #4/1/1990#)
        Period(B, 3, #4/1/1990#, #3/31/2020#, True, False, 2, "鈴木　一郎")
        C = Member(code, 3, "佐藤　次郎", "ｻﾄｳ ｼﾞﾛｳ", #1/15/1975#, True, "010101", #4/1/1995#)
        Period(C, 7, #4/1/1995#, #3/31/2005#, True, False, 3)
        Period(C, 6, #4/1/2010#, Nothing, False, True)
        gstr消防団名 = "テスト消防団"
        gstr消防団コード = code
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        CloseAll()
    End Sub

    ' ---- helpers ----

    Private Shared Sub Check(f As Form, name As String)
        DirectCast(Ctl(f, name), CheckBox).Checked = True
    End Sub

    Private Shared Function Grid(f As Form, name As String) As DataGridView
        Return DirectCast(Ctl(f, name), DataGridView)
    End Function

    ''' <summary>The texts of the pages in the viewers the screen opened (one viewer a report type), in order; the viewers are closed.</summary>
    Private Shared Function Pages(Optional titles As List(Of String) = Nothing) As List(Of String)
        Dim result As New List(Of String)
        For Each v In Application.OpenForms.OfType(Of Report.frmViewer)().ToList()
            If titles IsNot Nothing Then titles.Add(v.Text)
            result.AddRange(PageTexts(v))
            v.Dispose()
        Next
        Return result
    End Function

    ''' <summary>The lines of the one CSV file whose name holds the given title (Shift_JIS, as the program writes it).</summary>
    Private Function Csv(title As String) As String()
        Dim files = Directory.GetFiles(_csvDir, "*" & title & "*.csv")
        Assert.Single(files)
        Return File.ReadAllLines(files(0), Text.Encoding.GetEncoding(932))
    End Function

    Private Shared Function Member(code As String, no As Integer, name As String, kana As String, born As Date, male As Boolean, section As String, joined As Date, Optional job As Integer = 5) As Integer
        Add("T_団員", "消防団コード", code, "団員番号", no, "氏名", name, "カナ氏名", kana, "検索カナ氏名", kana, "性別", male,
            "生年月日", born, "所属コード", section, "職業コード", job, "就業形態コード", 1, "入団年月日", joined, "勤務地区分フラグ", True,
            "銀杯支給区分コード", 9, "郵便番号", "100-0001", "住所1", "テスト市本町2-" & no, "預金種目", 1)
        Return CInt(Query("SELECT MAX(内部番号) FROM T_団員").Rows(0)(0))
    End Function

    Private Shared Sub Period(no As Integer, rank As Integer, fromDate As Date, toDate As Date?, retired As Boolean, reentry As Boolean, Optional cause As Integer = 0, Optional heir As String = Nothing)
        Add("T_勤務情報", "内部番号", no, "階級コード", rank, "自勤務期間", fromDate, "至勤務期間", toDate, "退職フラグ", retired,
            "再入団フラグ", reentry, "退職事由コード", If(cause = 0, Nothing, CObj(cause)), "号", 0,
            "続柄コード1", If(heir Is Nothing, Nothing, CObj(1)), "氏名1", heir)
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub Job14_ListsMenu_EachButtonOpensItsScreen()
        Dim screens = {"frm3011名簿在職", "frm3012名簿一連", "frm3013個人別調書", "frm3014請求書", "frm3015名簿推薦",
                       "frm3016表彰候補者", "frm3017退職所得受給申告書", "frm3018源泉徴収票"}
        For i = 0 To 7
            Dim menu = Open("frm3010名簿等メニュー")
            Assert.Equal("テスト消防団", DirectCast(Ctl(menu, "lbl_消防団名"), Label).Text)
            Click(menu, "_cmd_名簿メニュー_" & i)
            Assert.True(menu.IsDisposed)
            Dim shown = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Visible)
            Assert.Equal(screens(i), shown.GetType().Name)
            shown.Dispose()
        Next
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job15_MembersList_StatusFilterAndPreview()
        Dim f = Open("frm3011名簿在職")
        Click(f, "cmd_検索")
        Assert.Equal("検索条件を1つ以上入力して下さい。", Msg(f))
        Check(f, "_chk_検索_0")
        DirectCast(Ctl(f, "_imtxt_団員番号_0"), Control).Text = "1"
        DirectCast(Ctl(f, "_imtxt_団員番号_1"), Control).Text = "3"
        ' 在職者: the newest period of each member decides; C's earlier retirement does not count.
        DirectCast(Ctl(f, "_opt_状態_0"), RadioButton).Checked = True
        Click(f, "cmd_検索")
        Assert.Equal("検索件数 2件です。", Msg(f))
        Assert.Equal({"山田　太郎", "佐藤　次郎"}, Column(Grid(f, "pfgrd_個人別名簿"), "氏名"))
        Click(f, "cmd_クリア")
        DirectCast(Ctl(f, "_opt_状態_1"), RadioButton).Checked = True
        Click(f, "cmd_検索")
        Assert.Equal({"鈴木　花子"}, Column(Grid(f, "pfgrd_個人別名簿"), "氏名"))
        Click(f, "cmd_全選択")
        Click(f, "_cmd_印刷_1")
        Dim page = Pages().Single()
        Assert.Contains("鈴木　花子", page)
        Assert.Contains("ｽｽﾞｷ ﾊﾅｺ", page)
        Assert.Contains("令和2年3月31日", page)
        Assert.Contains("分団長", page)
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job15_MembersList_UnknownJobCodeAndSecondRelation()
        ' D: 職業コード 99 is in no code table; retired with heirs 1 配偶者 and 2 子.
        Dim D = Member(gstr消防団コード, 4, "高橋　三郎", "ﾀｶﾊｼ ｻﾌﾞﾛｳ", #7/7/1980#, True, "020101", #4/1/2000#, job:=99)
        Add("T_勤務情報", "内部番号", D, "階級コード", 7, "自勤務期間", #4/1/2000#, "至勤務期間", #3/31/2010#, "退職フラグ", True, "再入団フラグ", False,
            "退職事由コード", 3, "号", 0, "続柄コード1", 1, "氏名1", "高橋　花子", "続柄コード2", 2, "氏名2", "高橋　一郎")
        Dim f = Open("frm3011名簿在職")
        Check(f, "_chk_検索_0")
        DirectCast(Ctl(f, "_imtxt_団員番号_0"), Control).Text = "4"
        Click(f, "cmd_検索")
        Click(f, "cmd_全選択")
        Click(f, "_cmd_印刷_1")
        Dim page = Pages().Single()
        Assert.Contains("高橋　一郎", page)
        Assert.Contains("(子)", page)
        Assert.Empty(_boxes)
    End Sub

    ''' <summary>frm3012's search on a base date with the given status (0 在職者, 1 退職者, 2 全て) over 団員番号 1-3; the names found.</summary>
    Private Shared Function Search3012(f As Form, baseDate As Date, status As Integer) As List(Of String)
        Click(f, "cmd_クリア")
        DirectCast(Ctl(f, "imdte_基準日"), GrapeCity.Win.Editors.GcDateTime).Value = baseDate
        DirectCast(Ctl(f, "_opt_状態_" & status), RadioButton).Checked = True
        Check(f, "_chk_検索_0")
        DirectCast(Ctl(f, "_imtxt_団員番号_0"), Control).Text = "1"
        DirectCast(Ctl(f, "_imtxt_団員番号_1"), Control).Text = "3"
        Click(f, "cmd_検索")
        Return Column(Grid(f, "pfgrd_個人別名簿"), "氏名")
    End Function

    <Fact>
    Public Sub Job16_SerialList_CsvHoldsTheSelectedMembers()
        Dim f = Open("frm3012名簿一連")
        Assert.Equal({"山田　太郎", "佐藤　次郎", "鈴木　花子"}, Search3012(f, #4/1/2020#, 2))   ' sorted by 所属部門 first
        Click(f, "cmd_全選択")
        Click(f, "cmd_ファイル出力")
        Assert.Equal("処理が終了しました。", Msg(f))
        Dim lines = Csv("_消防団員名簿（一連式）")
        Assert.StartsWith("""基準日"",""出力対象""", lines(0))
        Assert.EndsWith("""テスト市"",""テスト消防団"",2,100,""""", lines(1))   ' 実員数: A and C serve on the base date
        Dim rows = lines.Skip(4).ToList()
        ' B: one row for the retirement; C: one for the first period's retirement, one for the present service; A: one.
        Assert.Equal(4, rows.Count)
        Assert.Contains(rows, Function(r) r.Contains("""鈴木　花子""") AndAlso r.Contains("令和2年3月31日") AndAlso r.Contains("""02-01-01"""))
        Assert.Equal(2, rows.Where(Function(r) r.Contains("""佐藤　次郎""")).Count())
        Assert.Contains(rows, Function(r) r.Contains("""山田　太郎""") AndAlso r.Contains("""部長"""))
        Assert.Contains(Csv("_勤務情報"), Function(r) r.StartsWith("""3"",""ｻﾄｳ ｼﾞﾛｳ"",6,""班長""") AndAlso r.Contains("""再入団"",平成22年4月1日"))
        ' The relation joined on 続柄コード１ (full-width digit) and read as 続柄コード1.
        Assert.Contains(Csv("_勤務情報"), Function(r) r.StartsWith("""2"",""ｽｽﾞｷ ﾊﾅｺ"",3,") AndAlso r.Contains(",1,""配偶者"",""鈴木　一郎"""))
        Assert.Contains(Csv("_表彰情報"), Function(r) r.Contains("""団長表彰"""))
        Assert.Empty(_boxes.Where(Function(b) b <> "処理を開始してもよろしいですか？"))
    End Sub

    <Fact>
    Public Sub Job16_SerialList_SecondRelationName()
        ' D: retired, heirs 1 配偶者 and 2 子.
        Dim D = Member(gstr消防団コード, 4, "高橋　三郎", "ﾀｶﾊｼ ｻﾌﾞﾛｳ", #7/7/1980#, True, "020101", #4/1/2000#)
        Add("T_勤務情報", "内部番号", D, "階級コード", 7, "自勤務期間", #4/1/2000#, "至勤務期間", #3/31/2010#, "退職フラグ", True, "再入団フラグ", False,
            "退職事由コード", 3, "号", 0, "続柄コード1", 1, "氏名1", "高橋　花子", "続柄コード2", 2, "氏名2", "高橋　一郎")
        Dim f = Open("frm3012名簿一連")
        DirectCast(Ctl(f, "imdte_基準日"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2020#
        Check(f, "_chk_検索_0")
        DirectCast(Ctl(f, "_imtxt_団員番号_0"), Control).Text = "4"
        Click(f, "cmd_検索")
        Click(f, "cmd_全選択")
        Click(f, "cmd_ファイル出力")
        Assert.Equal("処理が終了しました。", Msg(f))
        Assert.Contains(Csv("_勤務情報"), Function(r) r.EndsWith(",1,""配偶者"",""高橋　花子"",2,""子"",""高橋　一郎"""))
    End Sub

    <Fact>
    Public Sub Rule_PeriodBoundary_ServingThroughTheLastDay()
        Dim f = Open("frm3012名簿一連")
        ' B's period ends on 2020/3/31: on that day B still serves, from the next day B is retired.
        Assert.Contains("鈴木　花子", Search3012(f, #3/31/2020#, 0))
        Assert.DoesNotContain("鈴木　花子", Search3012(f, #3/31/2020#, 1))
        Assert.DoesNotContain("鈴木　花子", Search3012(f, #4/1/2020#, 0))
        Assert.Equal({"鈴木　花子"}, Search3012(f, #4/1/2020#, 1))
        ' C's first period (to 2005/3/31) counts as retired between the periods, not after re-entry.
        Assert.Contains("佐藤　次郎", Search3012(f, #4/1/2007#, 1))
        Assert.DoesNotContain("佐藤　次郎", Search3012(f, #4/1/2010#, 1))
    End Sub

    ''' <summary>A claim for B as screen 4010 writes it: T_請求書, B's sheet (page 1, one period); the payment row comes later, on screen 2023).</summary>
    Private Sub ClaimForB(Optional certifier As String = "123456")
        Add("T_請求書", "識別コード", "1", "請求書番号", 1, "作成年月日", #5/1/2020#, "請求年月日", #5/10/2020#, "証明年月日", #5/1/2020#,
            "請求金額合計", 869, "請求人数合計", 1, "差額請求フラグ", False, "請求団体コード", "123456", "調書証明団体コード", certifier,
            "名称", "テスト市", "役職名", "テスト市長", "氏名", "市長　一郎", "所在地1", "テスト市本町1-1", "責任者役職", "消防長",
            "責任者氏名", "消防　次郎", "請求郵便番号", "100-0001", "請求所在地1", "テスト市本町1-1", "請求団体名称", "テスト市長", "申告書作成年度", "2020")
        Add("T_個人別調書団員", "請求書番号", 1, "内部番号", B, "団員総ページ", 1, "団員ページ", 1, "通しページ", 1, "団員番号", 2,
            "団体名", "テスト市", "消防団名", "テスト消防団", "所属", "第二分団第一部", "氏名カナ", "ｽｽﾞｷ ﾊﾅｺ", "氏名漢字", "鈴木　花子",
            "生年月日", #6/1/1960#, "退職年度", 2019, "退職年月日", #3/31/2020#, "請求基礎階級コード", 3, "請求基礎階級名", "分団長",
            "請求基礎勤務年数", 30, "請求基礎勤務月数", 0, "請求額", 869, "請求年月日", #5/10/2020#, "号", 0, "差額請求フラグ", False,
            "既支給額", 0, "差額金額", 0, "勤務年数計", 30, "勤務月数計", 0, "除算年数計", 0, "除算月数計", 0,
            "郵便番号", "100-0001", "住所1", "テスト市本町2-2", "申告書自勤務期間", #4/1/1990#, "申告書至勤務期間", #3/31/2020#)
        Add("T_個人別調書勤務", "内部番号", B, "団員ページ", 1, "基礎階級コード1", 3, "再入団フラグ1", False, "自勤務期間1", #4/1/1990#,
            "至勤務期間1", #3/31/2020#, "準則外階級チェック1", False, "勤務年数1", 30, "勤務月数1", 0)
        Add("T_個人別調書除算", "内部番号", B, "団員ページ", 1)
    End Sub

    ''' <summary>Opens a re-print screen, ticks every member and presses 印刷 (index 1), as the clerk does.</summary>
    Private Shared Function Reprint(name As String, gridName As String) As Form
        Dim f = Open(name)
        Assert.Equal({"000002"}, Column(Grid(f, gridName), "団員番号"))
        Click(f, "cmd_全選択")
        Click(f, "_cmd_印刷_1")
        Return f
    End Function

    <Fact>
    Public Sub Job17_PersonalSheetReprint_Type2()
        Assert.Equal("請求データが作成されていません。作成後、処理を行って下さい。", Msg(Open("frm3013個人別調書")))
        DefaultForm("frm3013個人別調書").Dispose()
        ClaimForB()
        Reprint("frm3013個人別調書", "pfgrd_個人別調書")
        Dim page = Pages().Single()
        Assert.Contains("鈴木　花子", page)
        Assert.Contains("令和2年3月31日", page)
        Assert.Contains("平成2年4月1日", page)
        Assert.Contains("869", page)
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job18_ClaimReprint_Types3And4And6()
        ClaimForB("654321")
        Dim f = Open("frm3014請求書")
        Click(f, "_cmd_印刷_1")
        ' 請求書 and, as the certifying body differs, 請求書組合.
        Dim titles As New List(Of String)
        Dim pages3 = Pages(titles)
        Assert.Equal({"テスト消防団_請求書", "テスト消防団_請求書組合"}, titles)
        Assert.Equal(2, pages3.Count)
        Assert.All(pages3, Sub(p) Assert.Contains("869", p))
        DirectCast(Ctl(f, "_opt_出力_1"), RadioButton).Checked = True
        Click(f, "_cmd_印刷_1")
        Dim page6 = Pages().Single()
        Assert.Contains("鈴木　花子", page6)
        Assert.Contains("869", page6)
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job21_RetirementIncomeDeclaration_Type5()
        ClaimForB()
        Reprint("frm3017退職所得受給申告書", "pfgrd_受給申告書")
        Dim page = Pages().Single()
        Assert.Contains("鈴木　花子", page)
        Assert.Contains("テスト市本町1-1", page)
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job22_WithholdingSlip_Type7()
        ClaimForB()
        ' The claim file (4.2) has written the claim's own payment row.
        Add("T_支給情報", "内部番号", B, "自勤務年月日", #4/1/1990#, "明細番号", 1, "請求書番号", 1, "請求金額", 869, "差額請求フラグ", False)
        Reprint("frm3018源泉徴収票", "pfgrd_源泉徴収票")
        Dim page = Pages().Single()
        ' Two identical slips on the page: 支払金額 = 請求額 869 (千円) × 1000; 控除 = 800 + 70 × (30 − 20) 万円.
        Assert.Equal(2, page.Split({vbCrLf}, StringSplitOptions.None).Count(Function(l) l = "869000"))
        Assert.Contains(vbCrLf & "1500" & vbCrLf, page)
        Assert.Contains("鈴木　花子", page)
        Assert.Contains("平成2年4月1日", page)   ' 就職年月日: the start date the claim kept
        Assert.Empty(_boxes)
    End Sub

    <Fact>
    Public Sub Job19_SilverCupRecommendation_Csv()
        Dim f = Open("frm3015名簿推薦")
        ' Fiscal 2004: C retired on 2005/3/31 but served 10 years, under the 15 the list asks for.
        DirectCast(Ctl(f, "_imdte_退職年度_0"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2004#
        Click(f, "cmd_検索")
        Assert.Equal("検索件数 0件です。", Msg(f))
        ' Fiscal 2019 (2019/4/1-2020/3/31): B retired on its last day after 30 years.
        DirectCast(Ctl(f, "_imdte_退職年度_0"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2019#
        DirectCast(Ctl(f, "_imdte_退職年度_1"), GrapeCity.Win.Editors.GcDateTime).Value = Nothing
        Click(f, "cmd_検索")
        Assert.Equal("検索件数 1件です。", Msg(f))
        Assert.Equal({"鈴木　花子"}, Column(Grid(f, "pfgrd_退職報償者"), "氏名"))
        Dim wk = Query("SELECT 内部番号, 勤務年, 勤務月, 年齢 FROM T_frm3015WK")
        Assert.Equal(B, CInt(wk.Rows.Cast(Of DataRow).Single()("内部番号")))
        Click(f, "cmd_全選択")
        Click(f, "cmd_ファイル出力")
        Dim lines = Csv("_退職報償者推薦名簿")
        Assert.Equal("""平成31年度"",""平成31年度"",""テスト市""", lines(1))
        Assert.Equal("""テスト消防団"",3,""分団長"",""000002"",""鈴木　花子"",1,""1号"",59,令和2・3,""30・0""", lines(4))
        Assert.Equal("1,0,1", lines(7))   ' １号計, ２号計, 計
        Assert.Empty(_boxes.Where(Function(b) b <> "処理を開始してもよろしいですか？"))
    End Sub

    <Fact>
    Public Sub Job20_AwardCandidates_Csv()
        Dim f = Open("frm3016表彰候補者")
        DirectCast(Ctl(f, "imdte_基準日"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2020#
        DirectCast(Ctl(f, "_imtxt_勤続年数_0"), Control).Text = "15"
        Dim cbo = DirectCast(Ctl(f, "cbo_団員"), ComboBox)
        cbo.SelectedIndex = cbo.Items.Cast(Of Object).ToList().FindIndex(Function(x) x.ToString().StartsWith("0"))
        Click(f, "cmd_検索")
        ' Serving on 2020/4/1 with 15 years or more: A (20y1m) and C (10y + 10y1m after re-entry); B retired.
        Assert.Equal({"山田　太郎", "佐藤　次郎"}, Column(Grid(f, "pfgrd_表彰候補者"), "氏名"))
        Assert.Equal(2, Query("SELECT COUNT(*) FROM T_frm3016WK WHERE 勤務年 >= 15").Rows(0)(0))
        Click(f, "cmd_全選択")
        Click(f, "cmd_ファイル出力")
        Dim lines = Csv("_表彰別候補者一覧")
        Assert.Equal("""在職者"",令和2年4月1日,15,99,""すべて"",""""", lines(1))
        Assert.Equal("""01-01-01"",""第一分団第一部"",5,""部長"",""000001"",""山田　太郎"",""20年1月"",49,""団長表彰""", lines(4))
        Assert.Equal("""01-01-01"",""第一分団第一部"",6,""班長"",""000003"",""佐藤　次郎"",""20年1月"",45,""""", lines(5))
        Assert.Equal(6, lines.Length)
        Assert.Empty(_boxes.Where(Function(b) b <> "処理を開始してもよろしいですか？"))
    End Sub

    Private Shared Sub SetRange(f As Form, name As String, fromDate As Date, toDate As Date)
        DirectCast(Ctl(f, name & "0"), GrapeCity.Win.Editors.GcDateTime).Value = fromDate
        DirectCast(Ctl(f, name & "1"), GrapeCity.Win.Editors.GcDateTime).Value = toDate
    End Sub

    <Fact>
    Public Sub Job23_Statistics_SixCsvFiles()
        Dim f = Open("frm3020統計印刷")
        Click(f, "cmd_在職出力")
        Assert.Equal("入力必須項目です。入力して下さい。", Msg(f))
        For Each n In {"imdte_在職年基準日", "imdte_所属基準日", "imdte_年齢別基準日"}
            DirectCast(Ctl(f, n), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2020#
        Next
        SetRange(f, "_imdte_入団日付_", #4/1/2000#, #3/31/2001#)      ' A joined on 2000/4/1, aged 29, as 団員
        SetRange(f, "_imdte_退職年月日_", #4/1/2019#, #3/31/2020#)    ' B retired on 2020/3/31 after 30 years, 定年
        SetRange(f, "_imdte_授与年月日_", #4/1/2014#, #3/31/2015#)    ' A's award on 2015/3/1, then 部長
        For Each btn In {"cmd_在職出力", "cmd_所属出力", "cmd_新任状況出力", "cmd_退職状況出力", "cmd_年齢別出力", "cmd_表彰状況出力"}
            Click(f, btn)
            Assert.Equal("処理が終了しました。", Msg(f))
        Next
        ' Serving on 2020/4/1: A (20y1m, 49, 部長) and C (20y1m over two periods, 45, 班長), both in 第一分団, 職業 5, 就業形態 1.
        Dim years = Csv("_在職年数別消防団員数")
        Assert.Equal("""第一分団"",2,0,0,0,0,2,0,0", years(4))
        Assert.Equal("""合計"",2,0,0,0,0,2,0,0", years(6))
        Dim jobs = Csv("_所属部門別職業調")
        Assert.Equal("""第一分団"",2,0,0,0,0,2,2,0,0,0,0", jobs(4))   ' 12 fields under 12 headings
        Assert.Equal("""合計"",2,0,0,0,0,2,2,0,0,0,0", jobs(6))
        Dim joined = Csv("_新任状況")
        Assert.Equal("""団員"",1,0,0,1,0,0,0,0,0,0", joined(4))
        Assert.Equal("""合計"",1,0,0,1,0,0,0,0,0,0", joined(11))
        Dim retired = Csv("_退職状況")
        Assert.Equal("""分団長"",1,0,0,0,0,0,0,1", retired(6))
        Assert.Equal("0,1,0,0,0,0,0,0,0", retired(14))
        ' The reasons the screens offer (T_退職事由コード) are named as the columns their codes 1-7 are counted in.
        Dim causes = retired(13).Split(","c).Where(Function(h) Not h.Contains("合計")).ToList()
        Dim names = Query("SELECT 退職事由コード, 退職事由名 FROM T_退職事由コード").Rows.Cast(Of DataRow).ToList()
        Assert.Equal(7, names.Count)
        Assert.All(names, Sub(r) Assert.Equal(causes(CInt(r(0)) - 1), """退職事由（" & CStr(r(1)).Replace("(", "").Replace(")", "") & "）"""))
        Dim ages = Csv("_年齢別")
        Assert.Equal("""45歳"",1,0,0,0,0,0,0,1,0,45", ages(32))
        Assert.Equal("""49歳"",1,0,0,0,0,0,1,0,0,49", ages(36))
        Assert.Equal("""合計"",2,0,0,0,0,0,1,1,0,94", ages(53))
        Assert.Equal("""団長表彰"",0,0,0,0,1,0,0", Csv("_表彰状況")(4))
        Assert.Equal(6, _boxes.Where(Function(x) x.StartsWith("ファイル出力してもよろしいですか？")).Count())
        Assert.Equal(6, _boxes.Count)
    End Sub

    <Fact>
    Public Sub Job23_Statistics_UnknownBranchAndAwardBeforeService()
        ' D serves in 所属 03 (no such branch row) and had an award before joining.
        Dim D = Member(gstr消防団コード, 4, "高橋　三郎", "ﾀｶﾊｼ ｻﾌﾞﾛｳ", #7/7/1980#, True, "030101", #4/1/2015#)
        Period(D, 7, #4/1/2015#, Nothing, False, False)
        Add("T_表彰情報", "内部番号", D, "表彰コード", 1, "授与年月日", #3/1/2014#)
        Dim f = Open("frm3020統計印刷")
        DirectCast(Ctl(f, "imdte_在職年基準日"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2020#
        SetRange(f, "_imdte_授与年月日_", #4/1/2013#, #3/31/2014#)
        For Each btn In {"cmd_在職出力", "cmd_表彰状況出力"}
            Click(f, btn)
            Assert.Equal("処理が終了しました。", Msg(f))
        Next
        Assert.Equal("""第一分団"",2,0,0,0,0,2,0,0", Csv("_在職年数別消防団員数")(4))
        Assert.Equal("""団長表彰"",0,0,0,0,0,0,0", Csv("_表彰状況")(4))
    End Sub

    <Fact>
    Public Sub Job23_Statistics_SixOccupationsAllAddToTheTotal()
        ' An occupation table of six (neither 18 nor 5): no column is kept out of the division's total.
        Add("T_職業コード", "職業コード", 6, "職業名", "学生")
        Dim f = Open("frm3020統計印刷")
        DirectCast(Ctl(f, "imdte_所属基準日"), GrapeCity.Win.Editors.GcDateTime).Value = #4/1/2020#
        Click(f, "cmd_所属出力")
        Assert.Equal("処理が終了しました。", Msg(f))
        Dim jobs = Csv("_所属部門別職業調")
        Assert.Equal("""第一分団"",2,0,0,0,0,2,0,2,0,0,0,0", jobs(4))
        Assert.Equal("""合計"",2,0,0,0,0,2,0,2,0,0,0,0", jobs(6))
    End Sub

    <Fact>
    Public Sub Rule_LatestPeriodPerMember()
        ' D's periods, the newer one (retired) entered first.
        Dim code = CStr(Query("SELECT 消防団コード FROM T_消防団").Rows(0)(0))
        Dim D = Member(code, 4, "高橋　三郎", "ﾀｶﾊｼ ｻﾌﾞﾛｳ", #7/7/1980#, True, "020101", #4/1/2000#)
        Period(D, 6, #4/1/2012#, #3/31/2019#, True, False, 3)
        Period(D, 7, #4/1/2000#, #3/31/2012#, False, False)
        Dim f = Open("frm3011名簿在職")
        Check(f, "_chk_検索_0")
        DirectCast(Ctl(f, "_imtxt_団員番号_0"), Control).Text = "4"
        DirectCast(Ctl(f, "_opt_状態_0"), RadioButton).Checked = True
        Click(f, "cmd_検索")
        Assert.Equal("検索件数 0件です。", Msg(f))
        DirectCast(Ctl(f, "_opt_状態_1"), RadioButton).Checked = True
        Click(f, "cmd_検索")
        Assert.Equal({"高橋　三郎"}, Column(Grid(f, "pfgrd_個人別名簿"), "氏名"))
        ' frm3012: the rank of the latest period begun by the base date, and the end of the latest retirement before it.
        Dim g = Open("frm3012名簿一連")
        For Each k In {New With {.Day = #4/1/2011#, .Rank = 7, .Left = CObj(DBNull.Value)}, New With {.Day = #4/1/2020#, .Rank = 6, .Left = CObj(#3/31/2019#)}}
            Click(g, "cmd_クリア")
            DirectCast(Ctl(g, "imdte_基準日"), GrapeCity.Win.Editors.GcDateTime).Value = k.Day
            Check(g, "_chk_検索_0")
            DirectCast(Ctl(g, "_imtxt_団員番号_0"), Control).Text = "4"
            Click(g, "cmd_検索")
            Dim wk = Query("SELECT 最終階級コード, 退職年月日 FROM T_frm3012WK").Rows.Cast(Of DataRow).Single()
            Assert.Equal(k.Rank, CInt(wk("最終階級コード")))
            Assert.Equal(k.Left, wk("退職年月日"))
        Next
        Assert.Empty(_boxes)
    End Sub

End Class
