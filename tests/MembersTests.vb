Imports System.Reflection
Imports 請求システム

''' <summary>
''' Member screens: personal info (frm2010), ranks and periods (frm2020 with frm2021/2022/2023),
''' awards (frm2030) and search (frm2040), opened as the main menu opens them (their default instances),
''' on a brigade file made as screen 6020 makes one (a copy of default\default.accdb with T_団体/T_消防団).
''' Modal dialogs and message boxes are driven by a timer on the UI thread.
''' </summary>
Public Class MembersTests
    Implements IDisposable

    ''' <summary>
    ''' The assembly that holds MdbAccess; the rule test reaches module types, their public fields
    ''' and the embedded WorkDataSet schema through it by name.
    ''' </summary>
    Private Shared ReadOnly Prog As Assembly = GetType(請求システム.MdbAccess).Assembly
    ''' <summary>
    ''' Every test works on this one file: the constructor creates it and points the global file
    ''' variables at it, and SetMember and the rule test connect to it directly.
    ''' </summary>
    Private Const DbName As String = "members_test.accdb"
    ''' <summary>
    ''' The Answer function returns Yes whatever form it is given, and the texts of shown boxes
    ''' collect in _boxes, which the tests search with Contains. WithEvents lets _boxes_Idle handle
    ''' its Idle event.
    ''' </summary>
    Private WithEvents _boxes As New MessageBoxes With {.Answer = Function(f) DialogResult.Yes}
    ''' <summary>
    ''' A FIFO of dialog names and actions. Only the head entry is ever matched, so a step for a
    ''' later dialog waits until every earlier step has run.
    ''' </summary>
    Private ReadOnly _steps As New Queue(Of KeyValuePair(Of String, Action(Of Object)))
    ''' <summary>
    ''' The topmost modal form at the last Idle, and the time it was first seen there; together they
    ''' drive the 10-second close in _boxes_Idle.
    ''' </summary>
    Private _modal As Form
    Private _modalSince As Date

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from a fresh brigade file
    ''' with two sections and one award code.
    ''' </summary>
    Public Sub New()
        NewBrigadeFile(DbName)
        Dim db As New MdbAccess
        ' The rows screen 6020 writes, and the code rows screens 6013/6014 would add.
        Add("T_団体", "団体名", "テスト市", "請求団体コード", "123456", "調書証明団体コード", "123456", "パスワード", "      ", "直接支給フラグ", False, "更新年月日", Today)
        ' Starts empty so it has a value after the Try block; if the query throws, the constructor
        ' fails before the code rows are added.
        Dim code As String = ""
        db.ConnectCurrentDB(DbName)
        Try
            ' Rows(0) needs the template to hold at least one T_消防団 row; the same row is updated
            ' and written back, and its 消防団コード is read afterwards.
            Dim t = db.Query("SELECT * FROM T_消防団")      ' the template's row, filled in as frm6020 does
            t.Rows(0)("消防団名") = "テスト消防団"
            t.Rows(0)("条例定員数") = 100
            t.Rows(0)("更新年月日") = Today
            db.SetTable(t, "T_消防団", 0, "")
            code = t.Rows(0)("消防団コード").ToString()
        Finally
            db.DisConnect()
        End Try
        ' Section codes 010101 and 010102 are picked later by the text "01-01-01" / "01-01-02";
        ' Job09 checks that picking "01-01-02" stores "010102".
        Add("T_所属コード", "消防団コード", code, "所属コード", "010101", "所属名", "第一分団")
        Add("T_所属コード", "消防団コード", code, "所属コード", "010102", "所属名", "第二分団")
        ' Award code 1 is what Job12 picks with "01" and what Job10 expects to print as 団長表彰.
        Add("T_表彰コード", "消防団コード", code, "表彰コード", 1, "表彰名", "団長表彰")
        ' The screens read these globals. 内部番号 is cleared so that each test chooses its member by
        ' setting gstr内部番号 before opening a screen.
        gstr消防団DB名称 = DbName
        gstrファイル名 = DbName
        gstr消防団名 = "テスト消防団"
        gstr消防団コード = code
        gstr内部番号 = ""
        gbln個人新規 = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        CloseAll()
    End Sub

    ' ---- helpers ----

    ''' <summary>Between message boxes (answered Yes): runs the queued steps on the dialogs they name.</summary>
    Private Sub _boxes_Idle() Handles _boxes.Idle
        ' A dialog that nothing drives is closed after 10 s, and the test sees it in _boxes.
        Dim modal = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
        ' A new or vanished modal form restarts the clock. For example, a dialog first seen at t=0
        ' whose step is not at the head is closed at the first Idle after t=10 s.
        If modal Is Nothing OrElse modal IsNot _modal Then
            _modal = modal
            _modalSince = Now
        ElseIf (_steps.Count = 0 OrElse _steps.Peek().Key <> modal.Name) AndAlso (Now - _modalSince).TotalSeconds > 10 Then
            ' The "(left open)" entry is what NoErrors rejects, so an undriven dialog fails the
            ' test rather than hanging it.
            _boxes.Add("(left open) " & modal.Name & ": " & Msg(modal))
            modal.Close()
        End If
        If _steps.Count > 0 Then
            ' Only a visible form with the head step's name matches. A form that is loaded but not
            ' yet shown does not take the step.
            Dim target = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name = _steps.Peek().Key AndAlso x.Visible)
            If target IsNot Nothing Then
                ' The step is dequeued before it is posted, so a later Idle cannot run it twice.
                ' BeginInvoke runs it from the dialog's own message loop after this handler
                ' returns.
                Dim s = _steps.Dequeue()
                target.BeginInvoke(Sub() s.Value.Invoke(target))
            End If
        End If
    End Sub

    ''' <summary>Queues what to do on a dialog once it shows.</summary>
    Private Sub OnDialog(name As String, act As Action(Of Object))
        ' This must be called before the click that opens the dialog, because that click does not
        ' return until the dialog is closed.
        _steps.Enqueue(New KeyValuePair(Of String, Action(Of Object))(name, act))
    End Sub

    ''' <summary>A click without pumping messages: the queued dialog steps run only from the timer.</summary>
    Private Shared Sub Click(f As Object, name As String)
        ' PerformClick runs the handler synchronously. If the handler shows a modal dialog, this
        ' call returns only after a queued step or a message-box answer closes it.
        DirectCast(Ctl(f, name), Button).PerformClick()
    End Sub

    ''' <summary>Selects a grid row as a click does (current cell and selection).</summary>
    Private Shared Sub SelectRow(grid As DataGridView, i As Integer)
        ' The first visible cell is used because a DataGridView refuses a hidden cell as
        ' CurrentCell. Setting Selected as well makes the row selected whatever the grid's
        ' selection mode.
        grid.CurrentCell = grid.Rows(i).Cells.Cast(Of DataGridViewCell).First(Function(x) x.Visible)
        grid.Rows(i).Selected = True
    End Sub

    ''' <summary>No system error dialog and no dialog left open during the test.</summary>
    Private Sub NoErrors()
        ' "システム管理者" marks the application's system error message; "(left open)" entries come from
        ' _boxes_Idle.
        Assert.DoesNotContain(_boxes, Function(x) x.Contains("システム管理者") OrElse x.StartsWith("(left open)"))
    End Sub

    ''' <summary>Selects the combo item that starts with the given text.</summary>
    Private Shared Sub Pick(f As Object, name As String, start As String)
        Dim cb As ComboBox = Ctl(f, name)
        ' The first item starting with the text wins. If nothing matches, FindIndex gives -1,
        ' which clears the selection instead of throwing, so a missing item shows up later as a
        ' validation message.
        cb.SelectedIndex = cb.Items.Cast(Of Object).ToList().FindIndex(Function(x) x.ToString().StartsWith(start))
    End Sub

    ''' <summary>Registers a member on frm2010 as a clerk does (新規, fields, 登録) and returns its 内部番号.</summary>
    Private Function NewMember(name As String, kana As String, born As Date, section As String) As String
        Dim f = Open("frm2010個人情報")
        Click(f, "cmd_新規")
        Ctl(f, "imtxt_氏名").Text = name
        Ctl(f, "imtxt_カナ").Text = kana
        Ctl(f, "imdte_生年月日").Value = born
        Pick(f, "cbo_所属", section)
        Pick(f, "cbo_職業", "01")
        Pick(f, "cbo_就業形態", "1")
        Click(f, "cmd_登録")          ' 登録してもよろしいですか？ → Yes; 階級情報も登録して下さい。 → OK; frm2020 opens
        ' Read before the forms are disposed. 登録 leaves the new member's number in gstr内部番号.
        Dim no = CStr(gstr内部番号)
        ' ToList copies the collection because disposing a form removes it from OpenForms during
        ' the loop. Disposed default instances are recreated on the next access, so each caller's
        ' Open gets a fresh form.
        For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
            x.Dispose()
        Next
        Return no
    End Function

    ''' <summary>Sets one T_団員 column of a member (e.g. 入団年月日, as frm2020's 登録 does from the first service period).</summary>
    Private Shared Sub SetMember(no As String, column As String, value As Object)
        Dim db As New 請求システム.MdbAccess
        db.ConnectCurrentDB(DbName)
        Try
            ' The number is concatenated unquoted, so it must be numeric text. Rows(0) requires
            ' the member to exist.
            Dim t = db.Query("SELECT * FROM T_団員 WHERE 内部番号 = " & no)
            t.Rows(0)(column) = value
            db.SetTable(t, "T_団員", 0, "")
        Finally
            db.DisConnect()
        End Try
    End Sub

    ''' <summary>Enters one service period in frm2021 (opened from frm2020's 勤務 新規).</summary>
    Private Sub ServiceDialog(rank As String, fromDate As Date, toDate As Date?, reentry As Boolean)
        ' Queued here, but it runs only after the caller clicks frm2020's 新規. A Nothing toDate
        ' leaves _chk_状態_1 and 退職事由 untouched, giving an open-ended period.
        OnDialog("frm2021勤務情報", Sub(d)
                                    Pick(d, "cbo_階級", rank)
                                    Ctl(d, "_imdte_勤務期間_0").Value = fromDate
                                    Ctl(d, "_imdte_勤務期間_1").Value = toDate
                                    Ctl(d, "_chk_状態_0").Checked = reentry
                                    If toDate IsNot Nothing Then
                                        Ctl(d, "_chk_状態_1").Checked = True
                                        Pick(d, "cbo_退職事由", "01")
                                    End If
                                    Click(d, "cmd_仮登録")
                                End Sub)
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub Job09_PersonalInfo_NewCheckRegisterMoveChangeDelete()
        Dim f = Open("frm2010個人情報")
        Click(f, "cmd_新規")
        ' On an empty T_団員 the first number offered is 000001.
        Assert.Equal("000001", Ctl(f, "imtxt_団員番号").Text)
        Click(f, "cmd_登録")
        ' Registering with no fields filled stops at the required-field check before anything is
        ' written.
        Assert.Equal("入力必須項目です。入力して下さい。", Msg(f))
        Ctl(f, "imtxt_氏名").Text = "消防　一郎"
        ' A kana name made only of sound marks is rejected by the kana check.
        Ctl(f, "imtxt_カナ").Text = "ﾞﾟ"
        Click(f, "cmd_登録")
        Assert.Equal("カナ氏名が不正です。正しく入力して下さい。", Msg(f))
        f.Dispose()

        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        Dim b = NewMember("消防　二郎", "ｼｮｳﾎﾞｳ ｼﾞﾛｳ", #5/2/1975#, "01-01-02")
        Assert.Contains("階級情報も登録して下さい。", _boxes)
        ' Sorted by 団員番号, so row 1 is the second member.
        Dim rows = Query("SELECT 団員番号, 氏名, 検索カナ氏名, 所属コード FROM T_団員 ORDER BY 団員番号")
        Assert.Equal(2, rows.Rows.Count)
        Assert.Equal("消防　二郎", rows.Rows(1)("氏名"))
        Assert.Equal("010102", rows.Rows(1)("所属コード"))

        ' Open the first, move to the next, change the address and register.
        gstr内部番号 = a
        f = Open("frm2010個人情報")
        Assert.Equal("消防　一郎", Ctl(f, "imtxt_氏名").Text)
        Assert.Equal("000001", Ctl(f, "imtxt_団員番号").Text)
        ' _cmd_移動_1 moves forward. The second press at the last member only shows a message, so
        ' the edits below apply to the second member, which the query checks.
        Click(f, "_cmd_移動_1")
        Assert.Equal("消防　二郎", Ctl(f, "imtxt_氏名").Text)
        Click(f, "_cmd_移動_1")
        Assert.Equal("最後の団員です。", Msg(f))
        Ctl(f, "_imtxt_住所_0").Text = "東京都千代田区"
        Click(f, "cmd_メモ詳細")                     ' the memo panel
        Assert.True(Ctl(f, "fra_メモ詳細").Visible)
        Ctl(f, "imtxt_メモ2").Text = "メモ続き"
        Click(f, "cmd_戻る")
        Click(f, "cmd_口座情報")                     ' the bank account and bereaved-family panel
        ' The stored values are zero-padded: "9" becomes "0009" and "123" becomes "0000123", as
        ' asserted below.
        Ctl(f, "imtxt_金融機関コード").Text = "9"
        Ctl(f, "imtxt_口座番号").Text = "123"
        Ctl(f, "imtxt_団員遺族代表者名").Text = "消防　花子"
        Click(f, "cmd_戻る2")
        Assert.True(Ctl(f, "fra_住所").Visible)
        Click(f, "cmd_登録")
        Assert.Equal("登録しました。", Msg(f))
        Dim changed = Query("SELECT 住所1, 所属コード, 職業コード, 就業形態コード, メモ2, 金融機関コード, 口座番号, 団員遺族代表者名 FROM T_団員 WHERE 内部番号 = " & b).Rows(0)
        Assert.Equal({"メモ続き", "0009", "0000123", "消防　花子"}, {changed("メモ2"), changed("金融機関コード"), changed("口座番号"), changed("団員遺族代表者名")})
        Assert.Equal("東京都千代田区", changed("住所1"))
        ' These values are unchanged since registration ("01" and "1" were picked there), so the
        ' save must not disturb them.
        Assert.Equal({"010102", "1", "1"}, {changed("所属コード").ToString(), changed("職業コード").ToString(), changed("就業形態コード").ToString()})

        ' Find the second member again through 検索 (frm2040) and delete it.
        OnDialog("frm2040検索", Sub(d)
                                  ' Check box 2 with status left as the dialog sets it; the kana
                                  ' "ｼﾞﾛｳ" matches only the second member.
                                  Ctl(d, "_chk_検索_2").Checked = True
                                  Ctl(d, "imtxt_カナ").Text = "ｼﾞﾛｳ"
                                  Click(d, "cmd_検索")
                                  SelectRow(Ctl(d, "pfgrd_検索"), 0)
                                  Click(d, "cmd_選択")
                              End Sub)
        Click(f, "cmd_検索")
        ' The member chosen in the search dialog is handed back through gstr内部番号.
        Assert.Equal(b, gstr内部番号)
        Click(f, "cmd_削除")
        Assert.Equal("削除しました。", Msg(f))
        Assert.Equal(1, Query("SELECT * FROM T_団員").Rows.Count)
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job10_PersonalRecord_Preview()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        ' One retired period with rank 5, ending 2020-03-31; the preview should print this as
        ' 令和2年3月31日.
        Add("T_勤務情報", "内部番号", CInt(a), "階級コード", 5, "再入団フラグ", False, "自勤務期間", #4/1/2000#, "至勤務期間", #3/31/2020#, "退職フラグ", True, "退職事由コード", 1, "更新年月日", Today)
        Add("T_表彰情報", "内部番号", CInt(a), "表彰コード", 1, "授与年月日", #4/1/2010#, "更新年月日", Today)
        gstr内部番号 = a
        Dim f = Open("frm2010個人情報")
        Click(f, "cmd_印刷")
        Dim viewers = Application.OpenForms.OfType(Of Report.frmViewer)().ToList()
        ' Single() requires exactly one viewer and a one-page report, otherwise it throws.
        Dim page = DirectCast(viewers.Single().Controls("Viewer1"), GrapeCity.ActiveReports.Viewer.Win.Viewer).Document.Pages.Single().ToString()
        For Each s As String In {"消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", "第一分団", "部長", "団長表彰", "令和2年3月31日"}
            Assert.Contains(s, page)
        Next
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job09_PersonalInfo_MemberWithoutBirthDateLoads()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        ' The 生年月日 value is cleared directly in the table, because frm2010 would not save a member
        ' without one.
        SetMember(a, "生年月日", DBNull.Value)
        gstr内部番号 = a
        Dim f = Open("frm2010個人情報")
        ' A null birth date loads as a null date value rather than raising an error.
        Assert.Null(Ctl(f, "imdte_生年月日").Value)
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job10_PersonalRecord_PreviewWithoutServicePeriods()
        ' The member has an award but no T_勤務情報 rows; the preview must still render.
        gstr内部番号 = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        Add("T_表彰情報", "内部番号", CInt(gstr内部番号), "表彰コード", 1, "授与年月日", #4/1/2010#, "更新年月日", Today)
        Dim f = Open("frm2010個人情報")
        Click(f, "cmd_印刷")
        Dim viewer = Application.OpenForms.OfType(Of Report.frmViewer)().Single()
        Assert.Contains("消防　一郎", DirectCast(viewer.Controls("Viewer1"), GrapeCity.ActiveReports.Viewer.Win.Viewer).Document.Pages.Single().ToString())
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job11_Ranks_PeriodsDeductionPaymentRegisterAndRollback()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        gstr内部番号 = a
        Dim f = Open("frm2020階級情報")

        ' Service 2000/04/01–2010/03/31 (rank 7, retired), deduction 2005/04/01–2006/03/31, re-entry 2012/04/01–2020/03/31 (rank 5).
        ServiceDialog("07", #4/1/2000#, #3/31/2010#, False)
        ' Each 新規 click is preceded by its queued step, which enters the period and closes the
        ' dialog with 仮登録.
        Click(f, "_cmd_新規_0")
        OnDialog("frm2022除算情報", Sub(d)
                                    Ctl(d, "_imdte_除算期間_0").Value = #4/1/2005#
                                    Ctl(d, "_imdte_除算期間_1").Value = #3/31/2006#
                                    Pick(d, "cbo_除算理由", "01")
                                    Click(d, "cmd_仮登録")
                                End Sub)
        Click(f, "_cmd_新規_1")
        ServiceDialog("05", #4/1/2012#, #3/31/2020#, True)
        Click(f, "_cmd_新規_0")
        ' Two rows: the first period and the re-entry. The second deduction added below is removed
        ' again before 登録.
        Dim service As DataGridView = Ctl(f, "pfgrd_勤務情報")
        Assert.Equal(2, service.RowCount)

        ' Change: the re-entry period's retirement cause; delete: a second deduction entered by mistake.
        SelectRow(service, 1)
        OnDialog("frm2021勤務情報", Sub(d)
                                    Pick(d, "cbo_退職事由", "02")
                                    Click(d, "cmd_仮登録")
                                End Sub)
        Click(f, "_cmd_選択_0")
        ' 仮登録 already writes to the table; the filter on 再入団フラグ picks the re-entry row.
        Assert.Equal(2, CInt(Query("SELECT 退職事由コード FROM T_勤務情報 WHERE 内部番号 = " & a & " AND 再入団フラグ <> 0").Rows(0)(0)))
        OnDialog("frm2022除算情報", Sub(d)
                                    Ctl(d, "_imdte_除算期間_0").Value = #4/1/2014#
                                    Ctl(d, "_imdte_除算期間_1").Value = #9/30/2014#
                                    Click(d, "cmd_仮登録")
                                End Sub)
        Click(f, "_cmd_新規_1")
        Dim deductions As DataGridView = Ctl(f, "pfgrd_除算情報")
        Assert.Equal(2, deductions.RowCount)
        SelectRow(deductions, 1)
        OnDialog("frm2022除算情報", Sub(d) Click(d, "cmd_削除"))
        Click(f, "_cmd_選択_1")
        ' Only the 2005–2006 deduction remains, so the totals below count 12 deducted months.
        Assert.Equal(1, deductions.RowCount)

        Click(f, "cmd_登録")
        Assert.Equal("登録しました。", Msg(f))
        ' The periods cover 120 + 96 = 216 months, or 18 years. Deducting 12 months (1 year)
        ' leaves 204 months, or 17 years 0 months, with rank 5 from the last period.
        Assert.Equal("18", Ctl(f, "imtxt_勤務年").Text)
        Assert.Equal("1", Ctl(f, "imtxt_除算年").Text)
        Assert.Equal("17", Ctl(f, "imtxt_基礎勤務年").Text)
        Dim target = Query("SELECT 請求基礎階級コード, 請求基礎勤務年, 請求基礎勤務月 FROM T_請求対象者 WHERE 内部番号 = " & a)
        Assert.Equal({"5", "17", "0"}, target.Rows(0).ItemArray.Select(Function(x) x.ToString()).ToArray())

        ' Silver cup: the first retirement's date and 1号, saved by 登録.
        Pick(f, "cbo_銀杯年月日", "H22/03/31")
        Pick(f, "cbo_銀杯支給区分", "1号")
        Click(f, "cmd_登録")
        Dim cup = Query("SELECT 銀杯支給区分コード, 銀杯年月日 FROM T_団員 WHERE 内部番号 = " & a).Rows(0)
        Assert.Equal("1", cup(0).ToString())
        Assert.Equal(#3/31/2010#, CDate(cup(1)).Date)

        ' A payment entered in frm2023, then leaving without 登録 restores the member.
        OnDialog("frm2023支給情報", Sub(d)
                                    Ctl(d, "_imdte_支給年月日").Value = #6/1/2020#
                                    Pick(d, "cbo_支給基礎階級", "05")
                                    Ctl(d, "imtxt_支給年数").Text = "17"
                                    Ctl(d, "imtxt_支給月数").Text = "0"
                                    Ctl(d, "imtxt_支給金額").Text = "300000"
                                    Click(d, "cmd_仮登録")
                                End Sub)
        Click(f, "_cmd_新規_2")
        Assert.Equal(1, DirectCast(Ctl(f, "pfgrd_支給情報"), DataGridView).RowCount)
        ' The payment row exists before any 登録.
        Assert.Equal(1, Query("SELECT * FROM T_支給情報 WHERE 内部番号 = " & a).Rows.Count)
        Click(f, "_cmd_戻る_98")      ' 現在までの仮登録内容を登録しなくてもよろしいですか？ → Yes
        ' Leaving without 登録 removes it. The two service rows survive because they were saved by
        ' the earlier 登録.
        Assert.Equal(0, Query("SELECT * FROM T_支給情報 WHERE 内部番号 = " & a).Rows.Count)
        Assert.Equal(2, Query("SELECT * FROM T_勤務情報 WHERE 内部番号 = " & a).Rows.Count)
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job12_Awards_AddChangeDelete()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        gstr内部番号 = a
        ' 入団年月日 is set directly to 2000, before the award date entered below.
        SetMember(a, "入団年月日", #4/1/2000#)
        Dim f = Open("frm2030表彰情報")
        Click(f, "cmd_新規")
        Pick(f, "cbo_表彰名", "01")
        Ctl(f, "imdte_授与年月日").Value = #4/1/2010#
        Click(f, "cmd_登録")
        Assert.Equal("登録しました。", Msg(f))
        Dim grid As DataGridView = Ctl(f, "pfgrd_表彰")
        Assert.Equal(1, grid.RowCount)

        SelectRow(grid, 0)
        Click(f, "cmd_選択")
        Ctl(f, "imdte_授与年月日").Value = #4/1/2011#
        Click(f, "cmd_登録")
        ' Changing the date updates the single row; it does not add a second one.
        Assert.Equal(#4/1/2011#, CDate(Query("SELECT 授与年月日 FROM T_表彰情報").Rows(0)(0)).Date)

        SelectRow(grid, 0)
        Click(f, "cmd_選択")
        Click(f, "cmd_削除")
        Assert.Equal("削除しました。", Msg(f))
        Assert.Equal(0, Query("SELECT * FROM T_表彰情報").Rows.Count)
        NoErrors()
    End Sub

    <Fact>
    Public Sub Job13_Search_ConditionsAndStatus()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        Dim b = NewMember("消防　二郎", "ｼｮｳﾎﾞｳ ｼﾞﾛｳ", #5/2/1975#, "01-01-02")
        ' a: retired 2010, claimed and not yet paid; b: serving, in a deduction since 2020, with a memo.
        Add("T_勤務情報", "内部番号", CInt(a), "階級コード", 7, "再入団フラグ", False, "自勤務期間", #4/1/2000#, "至勤務期間", #3/31/2010#, "退職フラグ", True, "退職事由コード", 1, "更新年月日", Today)
        Add("T_勤務情報", "内部番号", CInt(b), "階級コード", 7, "再入団フラグ", False, "自勤務期間", #4/1/2001#, "退職フラグ", False, "更新年月日", Today)
        Add("T_支給情報", "内部番号", CInt(a), "自勤務年月日", #4/1/2000#, "明細番号", 1, "支給基礎階級コード", 7, "更新年月日", Today)
        Add("T_除算情報", "内部番号", CInt(b), "除算理由コード", 1, "自除算年月日", #4/1/2020#, "更新年月日", Today)
        SetMember(b, "メモ", "連絡先変更")

        gstrFormName = "frm2010個人情報"
        ' Shown modeless, so Found can drive it directly without queued steps. gstrFormName is set
        ' first, as it is when the screen is opened from frm2010.
        Dim f As Form = DefaultForm("frm2040検索")
        f.Show()
        Application.DoEvents()
        Click(f, "cmd_検索")
        Assert.Equal("検索条件を1つ以上入力して下さい。", Msg(f))
        ' Each condition alone (status 0 在職者, 1 退職者, 2 全て).
        Assert.Equal("消防　二郎", Found(f, 2, 2, "imtxt_カナ", "ｼﾞﾛｳ"))
        Assert.Equal("検索件数 1件です。", Msg(f))
        Assert.Equal("消防　二郎", Found(f, 1, 2, "cbo_所属", "01-01-02"))
        Assert.Equal("消防　一郎", Found(f, 3, 2))
        Assert.Equal("消防　二郎", Found(f, 4, 2, "imtxt_メモ", "連絡"))
        Assert.Equal("消防　一郎", Found(f, 5, 2, "_imdte_退職年月日_0", #1/1/2010#, "_imdte_退職年月日_1", #12/31/2010#))
        ' With status 0, only the second member is found through the deduction condition (index
        ' 6); with status 1 nobody is, and that result gives its own message.
        Assert.Equal("消防　二郎", Found(f, 6, 0))
        Assert.Equal("", Found(f, 6, 1))
        Assert.Equal("退職者のみを対象として「除算期間中」で検索した時、検索件数は0件です。", Msg(f))
        ' The number range 1–2 finds both members with status 2, but only the retired first member
        ' with status 1.
        Assert.Equal("消防　一郎,消防　二郎", Found(f, 0, 2, "_imtxt_団員番号_0", "1", "_imtxt_団員番号_1", "2"))
        Assert.Equal("消防　一郎", Found(f, 0, 1, "_imtxt_団員番号_0", "1", "_imtxt_団員番号_1", "2"))
        ' Choosing the row hands the member over.
        SelectRow(Ctl(f, "pfgrd_検索"), 0)
        Click(f, "cmd_選択")
        Assert.Equal(a, gstr内部番号)
        NoErrors()
    End Sub

    ''' <summary>frm2040 with one condition (check box index, then control name/value pairs) and a status; the names found.</summary>
    Private Shared Function Found(f As Form, check As Integer, status As Integer, ParamArray pairs() As Object) As String
        ' Clearing first stops values from the previous call carrying into this search.
        Click(f, "cmd_クリア")
        For i = 0 To 6
            ' Exactly one of the check boxes 0 to 6 ends up checked, the one at index check.
            Ctl(f, "_chk_検索_" & i).Checked = (i = check)
        Next
        Ctl(f, "_opt_状態_" & status).Checked = True
        For i = 0 To pairs.Length - 1 Step 2
            Dim c = Ctl(f, CStr(pairs(i)))
            ' Combo boxes are set by text prefix, Date values through Value, and anything else
            ' through Text. pairs must have an even length, or pairs(i + 1) throws.
            If TypeOf c Is ComboBox Then Pick(f, CStr(pairs(i)), CStr(pairs(i + 1))) Else If TypeOf pairs(i + 1) Is Date Then c.Value = pairs(i + 1) Else c.Text = pairs(i + 1)
        Next
        Click(f, "cmd_検索")
        Dim grid As DataGridView = Ctl(f, "pfgrd_検索")
        ' Names are joined in grid order with commas; an empty grid gives "".
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("氏名").Value)))
    End Function

    ' ---- the rules the jobs rest on ----

    ''' <summary>Service months and rank across a deduction inside the first period and a re-entry.</summary>
    <Fact>
    Public Sub Rule_RankComputation_DeductionAndReentry()
        Dim m = Prog.GetType("請求システム.bas共通変数")
        ' Writes element i of a public array field by name. SetValue needs the element type, hence
        ' the CShort conversions below.
        Dim SetArr = Sub(n As String, i As Integer, v As Object) DirectCast(m.GetField(n).GetValue(Nothing), Array).SetValue(v, i)
        Dim svc = {New Object() {7, #4/1/2000#, #3/31/2010#, True, False}, New Object() {5, #4/1/2012#, #3/31/2020#, True, True}}
        For i = 1 To 33
            ' Slots 1 and 2 hold the two periods; every other slot up to 33 gets filler values.
            Dim s = If(i <= 2, svc(i - 1), New Object() {999, #1/1/1900#, #1/1/1900#, False, False})
            SetArr("gint勤務階級コード", i, CShort(s(0)))
            SetArr("gdte勤務自勤務期間", i, s(1))
            SetArr("gdte勤務至勤務期間", i, s(2))
            SetArr("gbln勤務退職フラグ", i, s(3))
            SetArr("gbln勤務再入団フラグ", i, s(4))
        Next
        For i = 1 To 49
            ' Only slot 1 holds a deduction (2005-04-01 to 2006-03-31); slots 2 to 49 get filler
            ' values.
            SetArr("gint除算除算コード", i, CShort(If(i = 1, 1, 999)))
            SetArr("gdte除算自除算年月日", i, If(i = 1, #4/1/2005#, #1/1/1900#))
            SetArr("gdte除算至除算年月日", i, If(i = 1, #3/31/2006#, #1/1/1900#))
        Next
        gdte直近支給日 = #1/1/1900#
        Dim ds As New DataSet
        ' The schema gives the empty tables that gs_階級算出作成 fills. The same DataSet is then passed
        ' to gs_請求基礎階級取得.
        ds.ReadXml(Prog.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), XmlReadMode.ReadSchema)
        Dim common = Prog.GetType("請求システム.bas共通処理")
        common.GetMethod("gs_階級算出作成").Invoke(Nothing, {ds})
        ' 120 + 96 = 216 service months, 12 deducted months, 216 − 12 = 204 months, matching
        ' Job11's 17 years 0 months.
        Assert.Equal(216S, gint勤務月数)
        Assert.Equal(12S, gint除算月数)
        Assert.Equal(204S, gint退職月数)
        Assert.Equal(#3/31/2020#, gdte最終退職日)
        Dim db As New 請求システム.MdbAccess
        db.ConnectCurrentDB(DbName)
        Try
            common.GetMethod("gs_請求基礎階級取得").Invoke(Nothing, {db, ds})
        Finally
            db.DisConnect()
        End Try
        ' Rank 5 comes from the re-entry period, which ends on gdte最終退職日.
        Assert.Equal(5S, gint退職階級)
        NoErrors()
    End Sub

    ''' <summary>The payment dialog's required fields: no payment rank → its message, nothing written.</summary>
    <Fact>
    Public Sub Rule_PaymentDialog_RequiredField()
        Dim a = NewMember("消防　一郎", "ｼｮｳﾎﾞｳ ｲﾁﾛｳ", #4/1/1970#, "01-01-01")
        Add("T_勤務情報", "内部番号", CInt(a), "階級コード", 7, "再入団フラグ", False, "自勤務期間", #4/1/2000#, "至勤務期間", #3/31/2010#, "退職フラグ", True, "退職事由コード", 1, "更新年月日", Today)
        gstr内部番号 = a
        ' Cleared before the dialog opens, so the dialog starts with no service start date.
        gstr自勤務年月日 = ""
        Dim d As Form = DefaultForm("frm2023支給情報")
        d.Show()
        Application.DoEvents()
        Ctl(d, "imtxt_支給年数").Text = "10"
        Click(d, "cmd_仮登録")
        ' Only the years are filled; the missing 支給基礎階級 stops 仮登録 before any row is written.
        Assert.Equal("支給基礎階級を入力して下さい。", Msg(d))
        Assert.Equal(0, Query("SELECT * FROM T_支給情報").Rows.Count)
        NoErrors()
    End Sub
End Class
