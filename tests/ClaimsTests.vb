Imports 請求システム

''' <summary>
''' Claims: claim creation (frm4010), claim cancel (frm4030) and difference claim
''' (frm4040), driven through the forms as the main menu opens them, on a brigade file copied from
''' default\default.accdb with two retired members of different ranks and years.
''' </summary>
Public Class ClaimsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test seeds the brigade file with reward bands and retired members, presses a claim
    ''' screen's buttons and then reads the tables and report previews that screen left. The
    ''' constructor writes the body row, with equal billing and certifying codes, and one
    ''' department, and it sets the globals naming the file, brigade and brigade code; Exec,
    ''' StampClaimFile and AddMember open the same DbName. Creating a claim on 4010 consumes T_請求対象者
    ''' rows, cancelling on 4030 puts them back, and 4040 adds a second payment row, so several
    ''' tests chain these screens in that order.
    ''' </summary>
    Private Const DbName As String = "claims_test.accdb"
    ''' <summary>
    ''' Every box is answered Yes, so the start confirmation goes through; the texts shown are kept
    ''' and compared after each run.
    ''' </summary>
    Private ReadOnly _boxes As New MessageBoxes With {.Answer = Function(f) DialogResult.Yes}

    Public Sub New()
        NewBrigadeFile(DbName)
        ' The rows screen 6020 writes (billing body = certifying body) and one department (screen 6012).
        Add("T_団体", "団体名", "テスト市", "請求団体コード", "123456", "調書証明団体コード", "123456", "パスワード", "      ",
            "請求団体名称", "テスト市消防団", "請求郵便番号", "100-0001", "請求所在地1", "東京都千代田区", "電話番号", "03-0000-0000",
            "直接支給フラグ", False, "更新年月日", Today)
        Add("T_所属コード", "消防団コード", 1, "所属コード", "010101", "所属名", "第一分団")
        gstrファイル名 = DbName
        gstr消防団名 = "テスト消防団"
        gstr消防団コード = "1"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        CloseAll()
    End Sub

    ' ---- helpers ----

    ''' <summary>Clicks a grid row: it becomes the current and the selected row.</summary>
    Private Shared Sub PickRow(grid As DataGridView, i As Integer)
        ' The current cell is put in column 1, and the row is selected as well.
        grid.CurrentCell = grid.Rows(i).Cells(1)
        grid.Rows(i).Selected = True
    End Sub

    ''' <summary>Screen 4040 as the clerk uses it: the member found by number and chosen, dated 2016/9/1, 請求書 pressed.</summary>
    Private Shared Function DifferenceClaim(no As String) As Object
        ' Only the first row found is taken, so the number must match at least one paid member.
        Dim f = Open("frm4040請求差額")
        f._imtxt_団員番号_0.Text = no
        f.cmd_検索.PerformClick()
        PickRow(f.pfgrd_差額, 0)
        f.cmd_選択.PerformClick()
        f.imdte_請求年月日.Value = #9/1/2016#
        f.imdte_証明年月日.Value = #9/1/2016#
        f.cmd_請求書.PerformClick()
        Return f
    End Function

    ''' <summary>The report previews open now: each viewer's title and its pages' text.</summary>
    Private Shared Function Previews() As List(Of KeyValuePair(Of String, String))
        ' Listed in Application.OpenForms order, which the tests compare with the order in which
        ' the reports opened.
        Return Application.OpenForms.OfType(Of Report.frmViewer)().Select(Function(v) New KeyValuePair(Of String, String)(
            v.Text, String.Join(vbLf, PageTexts(v)))).ToList()
    End Function

    Private Shared Sub Exec(sql As String)
        Dim db As New MdbAccess
        db.ConnectCurrentDB(DbName)
        Try
            db.Execute(sql)
        Finally
            ' Disconnects even when the SQL fails.
            db.DisConnect()
        End Try
    End Sub

    ''' <summary>Reward amounts (千円) for 算定年度 2015: rank 3 and rank 7 by band floor.</summary>
    Private Shared Sub AddRewards(Optional rank3band15 As Integer = 400)
        ' Each triple is rank, lowest years of the band and amount in 千円. A member takes the
        ' largest band not above its years: 8 years at rank 7 gives 150, and 14 years 11 months at
        ' rank 3 gives 300.
        For Each b In {({3, 5, 200}), ({3, 10, 300}), ({3, 15, rank3band15}), ({3, 20, 500}),
                       ({7, 5, 150}), ({7, 10, 250}), ({7, 15, 350})}
            Add("T_退職報償金コード", "算定年度", "2015", "階級コード", b(0), "勤務年数", b(1), "退職金額", b(2))
        Next
    End Sub

    ''' <summary>A retired member with one service period and a claim-target row; returns its 内部番号
    ''' (an autonumber).</summary>
    Private Shared Function AddMember(no As Integer, name As String, rank As Integer, from As Date, till As Date,
                                      years As Integer, months As Integer, Optional target As Boolean = True) As Integer
        Add("T_団員", "団員番号", no, "氏名", name, "カナ氏名", "ﾃｽﾄ", "生年月日", #1/2/1970#,
            "所属コード", "010101", "消防団コード", 1, "郵便番号", "100-0001", "住所1", "東京都千代田区")
        ' Looked up by 団員番号, so member numbers must be unique within a test.
        Dim id = CInt(Query("SELECT 内部番号 FROM T_団員 WHERE 団員番号 = " & no).Rows(0)(0))
        Add("T_勤務情報", "内部番号", id, "自勤務期間", from, "至勤務期間", till, "階級コード", rank,
            "退職事由コード", 1, "退職フラグ", True, "再入団フラグ", False)
        ' 退職年度 is the fiscal year of the last day: service ending in May counts for that year, and
        ' service ending in March counts for the year before, so both members land in AddRewards'
        ' 2015. With target False the member is paid history only, not a claim target.
        If target Then
            Add("T_請求対象者", "内部番号", id, "団員番号", no, "請求基礎階級コード", rank,
                "退職年度", If(till.Month >= 4, till.Year, till.Year - 1), "所属部門コード", "010101",
                "請求基礎勤務年", years, "請求基礎勤務月", months)
        End If
        Return id
    End Function

    ''' <summary>Marks the current claim as written to the claim file, as 4020 does (識別コード, 証明年月日).</summary>
    Private Shared Sub StampClaimFile()
        Dim db As New MdbAccess
        db.ConnectCurrentDB(DbName)
        Try
            Dim head = db.Query("SELECT * FROM T_請求書")
            ' Only the first claim row is stamped; the callers have exactly one claim in the
            ' table.
            head.Rows(0)("識別コード") = "TAIDATAS20"
            head.Rows(0)("証明年月日") = #9/1/2016#
            db.SetTable(head, "T_請求書", 0, "")
        Finally
            db.DisConnect()
        End Try
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub ClaimCreation_WritesClaimAndSheetsAndRemovesTargets()
        AddRewards()
        Dim a = AddMember(101, "分団長一郎", 3, #4/1/2000#, #5/31/2015#, 15, 2)     ' band 15 → 400
        Dim b = AddMember(102, "団員二郎", 7, #4/1/2008#, #3/31/2016#, 8, 0)         ' band 5 → 150
        Dim f = Open("frm4010請求作成")
        f.cmd_検索.PerformClick()
        Assert.Equal("検索件数 2件です。", f.lbl_メッセージ.Text)
        f.cmd_全選択.PerformClick()
        ' Both members are selected: 400 + 150 = 550.
        Assert.Equal(2D, f.imNum_件数.Value)
        Assert.Equal(550D, f.imNum_金額.Value)

        f.cmd_請求データ作成.PerformClick()
        Assert.Equal("処理が終了しました。", f.lbl_メッセージ.Text)
        Assert.Equal({"処理を開始してもよろしいですか？"}, _boxes.ToArray())
        Dim shown = Previews()
        Assert.Equal({"テスト消防団_請求書", "テスト消防団_個人別調書", "テスト消防団_退職所得受給申告書", "テスト消防団_源泉徴収票"}, shown.Select(Function(p) p.Key).ToArray())
        Assert.Contains("550", shown(0).Value)
        Assert.Contains("分団長一郎", shown(1).Value)
        ' The withholding slip is in yen: 400 千円 shows as 400000 once the commas are removed.
        Assert.Contains("400000", shown(3).Value.Replace(",", ""))
        f.cmd_請求内訳書.PerformClick()
        Assert.Contains("テスト消防団_退職報償金請求内訳書", Previews().Select(Function(p) p.Key))

        Dim head = Query("SELECT * FROM T_請求書").Rows
        Assert.Equal(1, head.Count)
        Assert.Equal(550, CInt(head(0)("請求金額合計")))
        Assert.Equal(2, CInt(head(0)("請求人数合計")))
        ' Blank until 4020 writes the claim file.
        Assert.True(IsDBNull(head(0)("識別コード")))
        Assert.False(CBool(head(0)("口座情報フラグ")))       ' read by 4020 as = True: never null
        Assert.Equal(1, CInt(Scalar("SELECT max(請求書番号) FROM T_請求書番号")))
        Dim sheets = Query("SELECT 内部番号, 請求額, 請求基礎勤務年数, 勤務年数計, 勤務月数計 FROM T_個人別調書団員 WHERE 団員ページ = 1 ORDER BY 内部番号").Rows
        Assert.Equal({400, 150}, sheets.Cast(Of DataRow).Select(Function(r) CInt(r("請求額"))).ToArray())
        Assert.Equal({15, 2}, {CInt(sheets(0)("勤務年数計")), CInt(sheets(0)("勤務月数計"))})
        Dim svc = Query("SELECT 勤務年数1, 勤務月数1 FROM T_個人別調書勤務 WHERE 内部番号 = " & b).Rows(0)
        Assert.Equal({8, 0}, {CInt(svc(0)), CInt(svc(1))})
        ' Creating the claim removes its members from T_請求対象者.
        Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM T_請求対象者")))
    End Sub

    <Fact>
    Public Sub ClaimCancel_RestoresTargetsUnlessPaid()
        AddRewards()
        Dim a = AddMember(101, "分団長一郎", 3, #4/1/2000#, #5/31/2015#, 15, 2)
        AddMember(102, "団員二郎", 7, #4/1/2008#, #3/31/2016#, 8, 0)
        Dim c = Open("frm4010請求作成")
        c.cmd_検索.PerformClick()
        c.cmd_全選択.PerformClick()
        c.cmd_請求データ作成.PerformClick()
        DirectCast(c, Form).Close()

        ' A paid member of this claim blocks the cancel.
        Add("T_支給情報", "内部番号", a, "自勤務年月日", #4/1/2000#, "明細番号", 1, "請求書番号", 1,
            "請求金額", 400, "支給金額", 400, "退職報償金支給年月日", #8/1/2015#, "差額請求フラグ", False)
        ' No claim file has been written yet, so 4030 shows this text in place of a certificate
        ' date.
        Dim f = Open("frm4030請求取消")
        Assert.Equal("550", f.lbl_請求金額.Text)
        Assert.Equal("請求FD･CD作成前", f.lbl_証明年月日.Text)
        f.cmd_取消.PerformClick()
        Assert.Equal("支給済みの団員が存在します。階級情報を確認して下さい。", f.lbl_メッセージ.Text)
        Assert.Equal(1, CInt(Scalar("SELECT count(*) FROM T_請求書")))

        Exec("DELETE FROM T_支給情報")
        f.cmd_取消.PerformClick()
        Assert.Equal("処理不能件数 0件です。", f.lbl_メッセージ.Text)
        Dim back = Query("SELECT 内部番号, 請求基礎階級コード, 退職年度, 請求基礎勤務年, 請求基礎勤務月 FROM T_請求対象者 ORDER BY 内部番号").Rows
        Assert.Equal(2, back.Count)
        ' Restored rows carry the rank, year, years and months the targets had. The second member
        ' is a + 1 because the autonumber gave the two members consecutive numbers.
        Assert.Equal({a, 3, 2015, 15, 2}, back(0).ItemArray.Select(Function(v) CInt(v)).ToArray())
        Assert.Equal({a + 1, 7, 2015, 8, 0}, back(1).ItemArray.Select(Function(v) CInt(v)).ToArray())
        For Each t In {"T_請求書", "T_個人別調書団員", "T_個人別調書勤務", "T_個人別調書除算"}
            Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM " & t)))
        Next
        DirectCast(f, Form).Close()

        ' After the claim file (a certificate date and unpaid T_支給情報 rows, as 4020 writes them): the claim's
        ' payment rows go too, and the members come back through them.
        c = Open("frm4010請求作成")
        c.cmd_検索.PerformClick()
        c.cmd_全選択.PerformClick()
        c.cmd_請求データ作成.PerformClick()
        DirectCast(c, Form).Close()
        StampClaimFile()
        ' The second claim is number 2, so these unpaid payment rows belong to it.
        For Each m In {({a, #4/1/2000#, 400}), ({a + 1, #4/1/2008#, 150})}
            Add("T_支給情報", "内部番号", m(0), "自勤務年月日", m(1), "明細番号", 1, "請求書番号", 2, "請求金額", m(2), "差額請求フラグ", False)
        Next
        f = Open("frm4030請求取消")
        f.cmd_取消.PerformClick()
        Assert.Equal("処理不能件数 0件です。", f.lbl_メッセージ.Text)
        Assert.Equal(2, CInt(Scalar("SELECT count(*) FROM T_請求対象者")))
        ' The cancel deletes the claim's unpaid payment rows too.
        Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM T_支給情報")))
        Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM T_請求書")))
    End Sub

    <Fact>
    Public Sub DifferenceClaim_RecomputesRewardAndWritesOneMemberClaim()
        ' Paid 400 at rank 3 after 15 years 2 months; the 2015 amount for that band is now 450.
        AddRewards(rank3band15:=450)
        Dim a = AddMember(101, "分団長一郎", 3, #4/1/2000#, #5/31/2015#, 15, 2, target:=False)
        Dim b = AddMember(102, "団員二郎", 7, #4/1/2008#, #3/31/2016#, 8, 0, target:=False)
        Add("T_支給情報", "内部番号", a, "自勤務年月日", #4/1/2000#, "明細番号", 1, "請求書番号", 1,
            "請求金額", 400, "支給金額", 400, "退職報償金支給年月日", #8/1/2015#, "差額請求フラグ", False)
        Add("T_支給情報", "内部番号", b, "自勤務年月日", #4/1/2008#, "明細番号", 1, "請求書番号", 1,
            "請求金額", 150, "支給金額", 150, "退職報償金支給年月日", #8/1/2016#, "差額請求フラグ", False)

        Dim f = Open("frm4040請求差額")
        f._imtxt_団員番号_0.Text = "101"
        f._imtxt_団員番号_1.Text = "102"
        f.cmd_検索.PerformClick()
        Assert.Equal("検索件数 2件です。", f.lbl_メッセージ.Text)
        ' Both members are found; row 0, member 101, is taken.
        PickRow(f.pfgrd_差額, 0)
        f.cmd_選択.PerformClick()
        Assert.Equal(400D, f.imNum_既支給金額.Value)
        f.imdte_請求年月日.Value = #9/1/2016#
        f.imdte_証明年月日.Value = #9/1/2016#
        f.cmd_請求書.PerformClick()
        Assert.Equal(50D, f.imNum_差額.Value)
        Assert.True(f.cmd_請求内訳書.Enabled)
        Assert.Equal({"処理を開始してもよろしいですか？"}, _boxes.ToArray())
        Dim shown = Previews()
        ' A difference claim opens only the claim and the individual sheet, not the tax forms.
        Assert.Equal({"テスト消防団_請求書", "テスト消防団_個人別調書"}, shown.Select(Function(p) p.Key).ToArray())
        Assert.Contains("差額請求", shown(0).Value)
        Assert.Contains("差額　50千円", shown(1).Value)

        Dim head = Query("SELECT * FROM T_請求書").Rows(0)
        Assert.Equal(50, CInt(head("請求金額合計")))
        Assert.True(CBool(head("差額請求フラグ")))
        Assert.False(CBool(head("口座情報フラグ")))
        Dim sheet = Query("SELECT * FROM T_個人別調書団員").Rows
        Assert.Equal(1, sheet.Count)
        Assert.Equal({a, 50, 400, 3, 15, 2}, {CInt(sheet(0)("内部番号")), CInt(sheet(0)("請求額")), CInt(sheet(0)("既支給額")),
                     CInt(sheet(0)("請求基礎階級コード")), CInt(sheet(0)("請求基礎勤務年数")), CInt(sheet(0)("請求基礎勤務月数"))})
        ' The difference is a second payment row: 450 claimed in all, 支給金額 50 and no payment date
        ' yet.
        Dim pay = Query("SELECT * FROM T_支給情報 WHERE 内部番号 = " & a & " AND 明細番号 = 2").Rows(0)
        Assert.Equal({450, 50}, {CInt(pay("請求金額")), CInt(pay("支給金額"))})
        Assert.True(CBool(pay("差額請求フラグ")))
        Assert.True(IsDBNull(pay("退職報償金支給年月日")))

        ' The same member again: nothing more is due.
        f.cmd_クリア.PerformClick()
        f._imtxt_団員番号_0.Text = "101"
        f.cmd_検索.PerformClick()
        PickRow(f.pfgrd_差額, 0)
        f.cmd_選択.PerformClick()
        ' 400 + 50 have now been paid, which reaches the 450 band amount, so nothing is left to
        ' claim.
        Assert.Equal(450D, f.imNum_既支給金額.Value)
        f.imdte_請求年月日.Value = #9/2/2016#
        f.imdte_証明年月日.Value = #9/2/2016#
        f.cmd_請求書.PerformClick()
        Assert.Equal("差額がありません。", f.lbl_メッセージ.Text)
    End Sub

    <Fact>
    Public Sub Sheets_CountAMonthSharedByTwoPeriodsOnce_AlsoAcrossPages()
        ' Nine yearly periods, each starting in the month the one before ended: every period is 12 months,
        ' the ninth (slot 1 of page 2) too. 9 years → band 5 (170).
        Dim id = AddMember(401, "九期間", 7, #4/1/2000#, #3/15/2001#, 9, 0, target:=False)
        ' AddMember would take 退職年度 from the first period's end, fiscal 2000, so this target row
        ' is added by hand with 2008, the year of the last period.
        Add("T_請求対象者", "内部番号", id, "団員番号", 401, "請求基礎階級コード", 7, "退職年度", 2008, "所属部門コード", "010101",
            "請求基礎勤務年", 9, "請求基礎勤務月", 0)
        For k = 1 To 8
            ' Each period runs from the 16th of March to the 15th of March a year later; the last
            ' one ends at the end of March, and only that one carries the retirement flag.
            Add("T_勤務情報", "内部番号", id, "自勤務期間", New Date(2000 + k, 3, 16), "至勤務期間", If(k = 8, #3/31/2009#, New Date(2001 + k, 3, 15)),
                "階級コード", 7, "退職事由コード", 1, "退職フラグ", k = 8, "再入団フラグ", False)
        Next
        ' 9 years is below the 10-year band, so the amount is 170.
        For Each b In {({5, 170}), ({10, 250})}
            Add("T_退職報償金コード", "算定年度", "2008", "階級コード", 7, "勤務年数", b(0), "退職金額", b(1))
        Next
        Dim c = Open("frm4010請求作成")
        c.cmd_検索.PerformClick()
        c.cmd_全選択.PerformClick()
        c.cmd_請求データ作成.PerformClick()
        Assert.Equal("処理が終了しました。", c.lbl_メッセージ.Text)
        ' A function, so each call re-reads the table: once after 4010, and again after 4040 has
        ' rebuilt it.
        Dim slots = Function() Query("SELECT 団員ページ, 勤務年数2, 勤務月数2, 勤務年数1, 勤務月数1 FROM T_個人別調書勤務 ORDER BY 団員ページ").Rows
        ' Page 1, slot 2: 1 year 0 months, so the month it shares with slot 1 is not counted
        ' twice.
        Assert.Equal({1, 1, 0}, slots()(0).ItemArray.Take(3).Select(Function(v) CInt(v)).ToArray())
        ' Page 2, slot 1: the ninth period is also 1 year 0 months, so the shared month is dropped
        ' across the page break too.
        Assert.Equal({2, 1, 0}, {CInt(slots()(1)(0)), CInt(slots()(1)(3)), CInt(slots()(1)(4))})

        ' Recorded as paid 150: the difference claim (20) rebuilds the same sheets.
        StampClaimFile()
        Add("T_支給情報", "内部番号", id, "自勤務年月日", #3/16/2008#, "明細番号", 1, "請求書番号", 1,
            "請求金額", 150, "支給金額", 150, "退職報償金支給年月日", #8/1/2009#, "差額請求フラグ", False)
        ' 170 due now against 150 paid gives 20.
        Dim f = DifferenceClaim("401")
        Assert.Equal(20D, f.imNum_差額.Value)
        Assert.Equal({1, 1, 0}, slots()(0).ItemArray.Take(3).Select(Function(v) CInt(v)).ToArray())
        Assert.Equal({2, 1, 0}, {CInt(slots()(1)(0)), CInt(slots()(1)(3)), CInt(slots()(1)(4))})
    End Sub

    ' ---- the band lookup's edges ----

    <Fact>
    Public Sub ClaimSearch_SortsAndTakesLargestBandNotAboveYears()
        AddRewards()
        AddMember(201, "丁度五年", 7, #4/1/2011#, #3/31/2016#, 5, 0)     ' exactly the smallest band → 150
        AddMember(202, "四年", 7, #5/1/2011#, #3/31/2016#, 4, 11)        ' below the smallest band: left out
        AddMember(203, "十四年", 3, #5/1/2001#, #3/31/2016#, 14, 11)     ' between 10 and 15 → 300
        AddMember(204, "二十五年", 3, #4/1/1991#, #3/31/2016#, 25, 0)    ' above the largest band → 500
        Dim f = Open("frm4010請求作成")
        ' Default order: rank, then longer service first.
        f.cmd_検索.PerformClick()
        Assert.Equal("検索件数 3件です。", f.lbl_メッセージ.Text)
        Dim grid As DataGridView = f.pfgrd_請求
        ' Within rank 3, member 204 (25 years) comes before 203 (14 years 11 months), then 201 at
        ' rank 7; 202 is left out.
        Assert.Equal({"000204", "000203", "000201"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("団員番号").Value)).ToArray())
        ' 団員番号 moved to the top of the sort list (▲ four times) orders by member number.
        f.cmd_クリア.PerformClick()
        ' 団員番号 sits at index 4 of the initial list; each ▲ press moves it up one place.
        f.lst_ソート.SelectedIndex = 4
        For i = 1 To 4
            f._cmd_移動_0.PerformClick()
        Next
        Assert.Equal("団員番号", f.lst_ソート.Items(0))
        f.cmd_検索.PerformClick()
        Assert.Equal({"000201", "000203", "000204"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("団員番号").Value)).ToArray())
        Dim amounts = grid.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells("団員番号").Value), Function(r) CInt(r.Cells("請求金額").Value))
        Assert.Equal(150, amounts("000201"))
        Assert.Equal(300, amounts("000203"))
        Assert.Equal(500, amounts("000204"))
        Assert.False(amounts.ContainsKey("000202"))
    End Sub

    <Fact>
    Public Sub ClaimSearch_StopsWhenTheYearHasNoAmounts()
        AddRewards()
        AddMember(101, "分団長一郎", 3, #4/1/2000#, #5/31/2015#, 15, 2)
        AddMember(301, "翌年度", 7, #4/1/2008#, #3/31/2017#, 9, 0)       ' 2016 has no amounts
        Dim f = Open("frm4010請求作成")
        f.cmd_検索.PerformClick()
        ' Member 301 retired in fiscal 2016, which has no reward rows. The search stops on that
        ' member and fills no rows at all, not even member 101's.
        Assert.Equal("団員番号:000301 の退職報償金コードが存在しません。確認して下さい。", f.lbl_メッセージ.Text)
        Assert.Equal(0, f.pfgrd_請求.Rows.Count)
    End Sub

    <Fact>
    Public Sub DifferenceClaim_WithoutAmountsForTheYearStops()
        Dim a = AddMember(101, "分団長一郎", 3, #4/1/2000#, #5/31/2015#, 15, 2, target:=False)
        Add("T_支給情報", "内部番号", a, "自勤務年月日", #4/1/2000#, "明細番号", 1, "請求書番号", 1,
            "請求金額", 400, "支給金額", 400, "退職報償金支給年月日", #8/1/2015#, "差額請求フラグ", False)
        ' No AddRewards here, so no year has amounts.
        Dim f = DifferenceClaim("101")
        Assert.Equal("該当する退職報償金コードは存在しません。登録して下さい。", f.lbl_メッセージ.Text)
        ' No claim is written when the lookup fails.
        Assert.Equal(0, CInt(Scalar("SELECT count(*) FROM T_請求書")))
    End Sub
End Class
