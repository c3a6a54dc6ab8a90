Imports 請求システム

' Tests of the settings screens (frm6010–frm6018). Each test runs on a brigade file made
' with screen 6020 and selected as frm0010 selects it (compaction, then the globals from T_消防団),
' and clicks through the forms as a user would. 設定画面操作 answers the message boxes and the file
' dialog the screens open.
Public Class SettingsTests
    Implements IDisposable

    Private Shared 連番 As Integer
    Private ReadOnly 操作 As New 設定画面操作()
    Private ReadOnly ファイル名 As String
    Private ReadOnly exe As String = New MdbAccess().DBPath

    Public Sub New()
        連番 += 1
        ファイル名 = "設定試験" & StrConv(CStr(連番), VbStrConv.Wide)
        If File.Exists(exe & ファイル名 & ".accdb") Then File.Delete(exe & ファイル名 & ".accdb")
        gstrファイル名 = "" : gstr消防団DB名称 = "" : glng消防団数 = 0

        ' 6.2 消防団追加: the brigade file is a copy of default.accdb with T_団体 and T_消防団 written.
        Dim f As New frm6020消防団追加()
        f.Show() : Application.DoEvents()
        f.imtxt_請求団体.Text = "131001" : f.imtxt_調書証明団体.Text = "131002"
        f.imtxt_団体名.Text = "試験市" : f.imtxt_消防団名.Text = "試験消防団"
        f.imnum_条例定員数.Value = 120 : f.imtxt_ファイル名.Text = ファイル名
        f.cmd_登録.PerformClick()
        Assert.Equal("消防団を追加しました。", f.lbl_メッセージ.Text)
        f.Dispose()

        ' frm0010's selection: compaction (it also makes <exe>\backup), then the globals.
        If Dao共通 Is Nothing Then Dao共通 = New Microsoft.Office.Interop.Access.Dao.DBEngine()
        Dim db As New MdbAccess()
        db.CompactDB(Dao共通, exe & ファイル名 & ".accdb")
        Dim dt = Query("SELECT * FROM T_消防団", ファイル名 & ".accdb")
        gstr消防団名 = dt.Rows(0)("消防団名") : gstr消防団コード = dt.Rows(0)("消防団コード")
        gstrファイル名 = ファイル名 & ".accdb" : gstr消防団DB名称 = ファイル名 & ".accdb"
        操作.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        操作.Dispose()
        If File.Exists(exe & ファイル名 & ".accdb") Then File.Delete(exe & ファイル名 & ".accdb")
    End Sub

    ' ---- helpers -------------------------------------------------------------------------------

    ' A member with one service period, as the member screens leave them.
    Private Shared Sub 団員追加(内部番号 As Integer, 団員番号 As Integer, 住所1 As String, 住所2 As String, 郵便番号 As String, 退職 As Boolean)
        Add("T_団員", "内部番号", 内部番号, "団員番号", 団員番号, "消防団コード", CInt(gstr消防団コード),
             "カナ氏名", "ｼｹﾝ ﾀﾛｳ" & 団員番号, "住所1", 住所1, "住所2", 住所2, "郵便番号", 郵便番号,
             "所属コード", "010101", "職業コード", 13, "就業形態コード", 4)
        Add("T_勤務情報", "内部番号", 内部番号, "自勤務期間", #4/1/2000#,
             "至勤務期間", If(退職, #3/31/2020#, #3/31/2030#), "階級コード", 5, "退職フラグ", 退職)
    End Sub

    ' Opens the settings menu as frm1000's button does, and presses one of its eight buttons.
    Private Shared Function メニューから開く(Of T As Form)(番号 As Integer) As T
        Dim menu = 請求システム.My.MyProject.Forms.frm6010設定メニュー
        menu.Show() : Application.DoEvents()
        CType(menu.Controls.Find("_cmd_設定メニュー_" & 番号, True)(0), Button).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Sub 行選択(g As DataGridView, 列 As String, 値 As String)
        For Each r As DataGridViewRow In g.Rows
            If CStr(r.Cells(列).Value) = 値 Then
                g.CurrentCell = r.Cells(列)
                r.Selected = True
                Return
            End If
        Next
        Throw New Xunit.Sdk.XunitException("グリッドに " & 値 & " がありません")
    End Sub

    Private Sub システムエラーなし()
        Assert.DoesNotContain(操作, Function(s) s.StartsWith("システム管理者に連絡して下さい。"))
    End Sub

    ' ---- the jobs ------------------------------------------------------------------------------

    ' 29. Each menu button opens its screen and the menu closes; ｺｰﾄﾞﾒﾆｭｰ leads back.
    <Fact>
    Public Sub 設定メニュー_各ボタンが画面を開く()
        Dim 画面() As Type = {GetType(frm6011初期CD), GetType(frm6012階級CD), GetType(frm6013表彰CD), GetType(frm6014所属部門CD),
                               GetType(frm6015退職報償金CD), GetType(frm6016除算理由CD), GetType(frm6017住所一括変換), GetType(frm6018職業就業形態一括変換)}
        For i = 0 To 7
            Dim menu = 請求システム.My.MyProject.Forms.frm6010設定メニュー
            menu.Show() : Application.DoEvents()
            CType(menu.Controls.Find("_cmd_設定メニュー_" & i, True)(0), Button).PerformClick()
            Application.DoEvents()
            Dim opened = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
            Assert.Equal(画面(i), opened.Single().GetType())
            Assert.Equal("試験消防団", opened.Single().Controls.Find("lbl_消防団名", True)(0).Text)
            CType(opened.Single().Controls.Find("cmd_コードメニュー", True)(0), Button).PerformClick()
            Application.DoEvents()
            Assert.IsType(Of frm6010設定メニュー)(Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Visible))
        Next
        システムエラーなし()
    End Sub

    ' 30. Brigade and authority: a required field left empty is refused; the save writes T_団体 (the
    ' password kept) and T_消防団, and the new name heads the next screens.
    <Fact>
    Public Sub 消防団訂正_必須チェックと登録()
        Dim f = メニューから開く(Of frm6011初期CD)(0)
        Assert.Equal("試験市", f.imtxt_団体名.Text)
        Dim パスワード = Query("SELECT パスワード FROM T_団体").Rows(0)(0)

        f.imtxt_団体名.Text = ""
        f.cmd_登録.PerformClick()
        Assert.Equal("未入力です。入力して下さい。", f.lbl_メッセージ.Text)
        Assert.Empty(操作)

        f.imtxt_団体名.Text = "新試験市"
        f.imtxt_消防団名.Text = "新試験消防団"
        f.imnum_条例定員数.Value = 95
        f.imtxt_氏名.Text = "試験　花子"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Dim 団体 = Query("SELECT * FROM T_団体")
        Assert.Equal(1, 団体.Rows.Count)
        Assert.Equal("新試験市", 団体.Rows(0)("団体名"))
        Assert.Equal("試験　花子", 団体.Rows(0)("氏名"))
        Assert.Equal(パスワード, 団体.Rows(0)("パスワード"))
        Dim 団 = Query("SELECT * FROM T_消防団 WHERE 消防団コード = " & gstr消防団コード)
        Assert.Equal("新試験消防団", 団.Rows(0)("消防団名"))
        Assert.Equal(95, CInt(団.Rows(0)("条例定員数")))

        f.cmd_コードメニュー.PerformClick()
        Dim g = メニューから開く(Of frm6013表彰CD)(2)
        Assert.Equal("新試験消防団", g.lbl_消防団名.Text)
        システムエラーなし()
    End Sub

    ' 30 (slip mended). An edit of a box whose change handler had no Handles clause asks before it
    ' is dropped.
    <Fact>
    Public Sub 消防団訂正_氏名だけの変更も確認される()
        Dim f = メニューから開く(Of frm6011初期CD)(0)
        f.imtxt_氏名.Text = "変更"
        操作.Answers.Enqueue(DialogResult.No)
        f.cmd_コードメニュー.PerformClick()
        Assert.Contains("現在の変更内容を登録しなくてもよろしいですか？", 操作)
        Assert.False(f.IsDisposed)
    End Sub

    ' 31. Rank codes: a new non-standard code with its checks, a change, delete refused for 01–07,
    ' and a base-rank change writing the member list to <exe>\backup.
    <Fact>
    Public Sub 階級コード_新規_変更_削除と団員リスト()
        Add("T_請求対象者", "団員番号", 123, "内部番号", 1, "請求基礎階級コード", 5)
        Dim f = メニューから開く(Of frm6012階級CD)(1)
        f.cmd_新規.PerformClick()
        Assert.StartsWith("基準外階級コードの新規登録を行います。", 操作.Last())
        f.imtxt_コード.Text = "8" : f.imtxt_階級名.Text = "副部長"
        f.cbo_基本階級.SelectedIndex = f.cbo_基本階級.Items.Cast(Of String)().ToList().FindIndex(Function(s) s.StartsWith("5:"))
        f.cmd_登録.PerformClick()
        Assert.Equal("コードは2桁で入力して下さい。", f.lbl_メッセージ.Text)
        f.imtxt_コード.Text = "09"
        f.cmd_登録.PerformClick()
        Assert.Equal("コード9は登録出来ません。他の番号にして下さい。", f.lbl_メッセージ.Text)
        f.imtxt_コード.Text = "08"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Dim r = Query("SELECT * FROM T_階級コード WHERE 階級コード = 8").Rows(0)
        Assert.Equal("副部長", r("階級名"))
        Assert.Equal(5, CInt(r("基本階級コード")))
        Assert.Contains("08", Column(f.pfgrd_階級, "コード"))

        行選択(f.pfgrd_階級, "コード", "08")
        f.cmd_選択.PerformClick()
        f.imtxt_階級名.Text = "副部長補"
        f.cmd_登録.PerformClick()
        Assert.Equal("副部長補", Query("SELECT 階級名 FROM T_階級コード WHERE 階級コード = 8").Rows(0)(0))

        行選択(f.pfgrd_階級, "コード", "03")
        f.cmd_選択.PerformClick()
        f.cmd_削除.PerformClick()
        Assert.Equal("コード1～7は削除できません。", f.lbl_メッセージ.Text)

        ' Base rank 4 no longer used: members claimed at rank 4 or below need a new 登録.
        行選択(f.pfgrd_階級, "コード", "04")
        f.cmd_選択.PerformClick()
        f.cbo_使用区分.Text = "無"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Assert.False(CBool(Query("SELECT 使用区分フラグ FROM T_階級コード WHERE 階級コード = 4").Rows(0)(0)))
        Dim memo = Directory.GetFiles(exe & "backup", "基準階級_請求対象者*.txt").OrderBy(Function(s) s).Last()
        Assert.Contains("123", File.ReadAllLines(memo, Text.Encoding.GetEncoding("Shift_JIS")).Last())
        Assert.Contains(操作, Function(s) s.Contains("ファイル名：") AndAlso s.Contains("123"))
        Assert.True(操作.起動を待つ("NOTEPAD\.EXE.*backup[\\/]基準階級_請求対象者"))
        システムエラーなし()
    End Sub

    ' 32. Award codes: add (code padded to 2 digits), change, delete.
    <Fact>
    Public Sub 表彰コード_追加_変更_削除()
        Dim f = メニューから開く(Of frm6013表彰CD)(2)
        f.cmd_新規.PerformClick()
        f.imtxt_コード.Text = "5" : f.imtxt_表彰名.Text = "市長表彰"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Assert.Contains("05", Column(f.pfgrd_表彰, "コード"))
        行選択(f.pfgrd_表彰, "コード", "05")
        f.cmd_選択.PerformClick()
        f.imtxt_表彰名.Text = "知事表彰"
        f.cmd_登録.PerformClick()
        Assert.Equal("知事表彰", Query("SELECT 表彰名 FROM T_表彰コード WHERE 表彰コード = 5 AND 消防団コード = " & gstr消防団コード).Rows(0)(0))
        行選択(f.pfgrd_表彰, "コード", "05")
        f.cmd_選択.PerformClick()
        f.cmd_削除.PerformClick()
        Assert.Equal("削除しました。", f.lbl_メッセージ.Text)
        Assert.Equal(0, Query("SELECT * FROM T_表彰コード WHERE 表彰コード = 5").Rows.Count)
        システムエラーなし()
    End Sub

    ' 33. Section codes: three 2-digit parts stored as "aabbcc", shown "aa-bb-cc"; change, delete.
    <Fact>
    Public Sub 所属部門コード_追加_変更_削除()
        Dim f = メニューから開く(Of frm6014所属部門CD)(3)
        f.cmd_新規.PerformClick()
        f.imtxt_コード1.Text = "1" : f.imtxt_コード2.Text = "2" : f.imtxt_コード3.Text = "3"
        f.imtxt_所属部門名.Text = "第一分団"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Assert.Contains("01-02-03", Column(f.pfgrd_所属, "コード"))
        行選択(f.pfgrd_所属, "コード", "01-02-03")
        f.cmd_選択.PerformClick()
        f.imtxt_所属部門名.Text = "第二分団"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Assert.Equal("第二分団", Query("SELECT 所属名 FROM T_所属コード WHERE 所属コード = '010203'").Rows(0)(0))
        行選択(f.pfgrd_所属, "コード", "01-02-03")
        f.cmd_選択.PerformClick()
        f.cmd_削除.PerformClick()
        Assert.Equal("削除しました。", f.lbl_メッセージ.Text)
        Assert.Equal(0, Query("SELECT * FROM T_所属コード WHERE 所属コード = '010203'").Rows.Count)
        システムエラーなし()
    End Sub

    ' 35. Deduction reasons: add, change, delete; the reserved codes cannot be selected.
    <Fact>
    Public Sub 除算理由コード_追加_変更_削除()
        Dim f = メニューから開く(Of frm6016除算理由CD)(5)
        行選択(f.pfgrd_除算理由, "コード", "08")
        f.cmd_選択.PerformClick()
        Assert.Equal("コード1,2,8,9は選択できません。", f.lbl_メッセージ.Text)
        f.cmd_新規.PerformClick()
        f.imtxt_コード.Text = "3" : f.imtxt_除算理由.Text = "休職"
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        行選択(f.pfgrd_除算理由, "コード", "03")
        f.cmd_選択.PerformClick()
        f.imtxt_除算理由.Text = "長期休職"
        f.cmd_登録.PerformClick()
        Assert.Equal("長期休職", Query("SELECT 除算理由名 FROM T_除算理由コード WHERE 除算理由コード = 3").Rows(0)(0))
        行選択(f.pfgrd_除算理由, "コード", "03")
        f.cmd_選択.PerformClick()
        f.cmd_削除.PerformClick()
        Assert.Equal("削除しました。", f.lbl_メッセージ.Text)
        Assert.Equal(0, Query("SELECT * FROM T_除算理由コード WHERE 除算理由コード = 3").Rows.Count)
        システムエラーなし()
    End Sub

    ' 34. Reward table: bands for a year and rank, an amount changed, a band deleted, the CSV
    ' export, and an import of that file replacing all rows.
    <Fact>
    Public Sub 退職報償金_登録_変更_削除_CSV出力と取込()
        Dim f = メニューから開く(Of frm6015退職報償金CD)(4)
        f.imdte_算定年度.Value = #4/1/2024#
        f.cmd_表示.PerformClick()
        For Each band In {({5, 150}), ({10, 300}), ({20, 500})}
            f.cmd_新規.PerformClick()
            f.cbo_階級.SelectedIndex = f.cbo_階級.Items.Cast(Of String)().ToList().FindIndex(Function(s) s.StartsWith("5:"))
            f.imNum_勤務年数.Value = band(0) : f.imNum_金額.Value = band(1)
            f.cmd_登録.PerformClick()
            Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Next
        Assert.Equal(3, f.pfgrd_退職.Rows.Count)

        行選択(f.pfgrd_退職, "勤務年数", "10")
        f.cmd_選択.PerformClick()
        f.imNum_金額.Value = 320
        f.cmd_登録.PerformClick()
        Assert.Equal(320, CInt(Query("SELECT 退職金額 FROM T_退職報償金コード WHERE 算定年度 = '2024' AND 勤務年数 = 10").Rows(0)(0)))

        行選択(f.pfgrd_退職, "勤務年数", "20")
        f.cmd_選択.PerformClick()
        f.cmd_削除.PerformClick()
        Assert.Equal("削除しました。", f.lbl_メッセージ.Text)
        Assert.Equal(2, Query("SELECT * FROM T_退職報償金コード").Rows.Count)

        Directory.CreateDirectory(exe & "CSV")
        For Each old In Directory.GetFiles(exe & "CSV", gstr消防団名 & "_退職報償金*.csv") : File.Delete(old) : Next
        f.cmd_ファイル出力.PerformClick()
        Dim csv = Directory.GetFiles(exe & "CSV", gstr消防団名 & "_退職報償金*.csv").Single()
        Dim lines = File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Equal("""退職年度"",""階級コード"",""階級名"",""勤務年数(以上)"",""勤務年数(未満)"",""支払額""", lines(0))
        Assert.Equal(3, lines.Length)
        Assert.Matches("^2024,5,""[^""]+"",5,10,150$", lines(1))
        Assert.Matches("^2024,5,""[^""]+"",10,,320$", lines(2))

        ' Import: the file's rows replace every row, a new year's line included.
        File.AppendAllText(csv, "2025,3,""x"",1,,900" & vbCrLf, Text.Encoding.GetEncoding("Shift_JIS"))
        操作.ファイル = csv
        f.cmd_ファイル取込.PerformClick()
        Assert.Equal("ファイル取込を完了しました。", f.lbl_メッセージ.Text)
        Dim rows = Query("SELECT 算定年度, 階級コード, 勤務年数, 退職金額 FROM T_退職報償金コード ORDER BY 算定年度, 勤務年数")
        Assert.Equal(3, rows.Rows.Count)
        Assert.Equal("2025", rows.Rows(2)("算定年度"))
        Assert.Equal(900, CInt(rows.Rows(2)("退職金額")))
        File.Delete(csv)
        システムエラーなし()
    End Sub

    ' 36. Address bulk change: a text replaced for serving members only (a retired member keeps his
    ' address; a too-long result is skipped and listed), then a postal code for all members.
    <Fact>
    Public Sub 住所一括変換_在職者の住所と全員の郵便番号()
        団員追加(1, 1, "試験市旧町一丁目", "", "100-0001", False)
        団員追加(2, 2, "試験市旧町二丁目", "", "100-0001", True)
        団員追加(3, 3, "試験市旧町三丁目四番五号六七八九十一", "", "100-0002", False)
        Dim f = メニューから開く(Of frm6017住所一括変換)(6)
        f._opt対象者_1.Checked = True : f._opt住所_0.Checked = True
        f._imtxt_住所_0.Text = "旧町" : f._imtxt_住所_1.Text = "新しい町名"
        f.cmd_処理開始.PerformClick()
        Assert.Contains(操作, Function(s) s.StartsWith("各団員に登録されている住所情報について「旧町」を全て「新しい町名」に置換えます。"))
        Assert.Contains(操作, Function(s) s.StartsWith("処理が終了しました。"))
        Dim 住所 = Query("SELECT 内部番号, 住所1 FROM T_団員 ORDER BY 内部番号")
        Assert.Equal("試験市新しい町名一丁目", 住所.Rows(0)("住所1"))
        Assert.Equal("試験市旧町二丁目", 住所.Rows(1)("住所1"))
        Assert.Equal("試験市旧町三丁目四番五号六七八九十一", 住所.Rows(2)("住所1"))
        Dim 警告 = File.ReadAllText(exe & "backup/住所一括変換警告メッセージ.txt", Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Contains("000003", 警告)
        Assert.NotEmpty(Directory.GetFiles(exe & "backup", "*住所変換前" & gstr消防団DB名称))

        f._opt対象者_0.Checked = True : f._opt住所_1.Checked = True
        f._imtxt_郵便番号上_0.Text = "100" : f._imtxt_郵便番号下_0.Text = "0001"
        f._imtxt_郵便番号上_1.Text = "200" : f._imtxt_郵便番号下_1.Text = "0002"
        f.cmd_処理開始.PerformClick()
        Dim 郵便 = Query("SELECT 郵便番号 FROM T_団員 ORDER BY 内部番号")
        Assert.Equal({"200-0002", "200-0002", "100-0002"}, 郵便.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        システムエラーなし()
    End Sub

    ' 37. Occupation / work-form conversion on the old 18/7-row tables: 5 rows each, members
    ' re-coded, a backup made, the button off.
    <Fact>
    Public Sub 職業就業形態一括変換_旧コードを新コードへ()
        Dim db As New MdbAccess()
        db.ConnectCurrentDB(gstr消防団DB名称)
        db.Execute("DELETE FROM T_職業コード")
        db.Execute("DELETE FROM T_就業形態コード")
        db.DisConnect()
        For i = 1 To 18
            Add("T_職業コード", "職業コード", i, "職業名", "旧職業" & i)
        Next
        For i = 1 To 7
            Add("T_就業形態コード", "就業形態コード", i, "就業形態名", "旧形態" & i)
        Next
        団員追加(1, 1, "試験市", "", "100-0001", False)

        Dim f = メニューから開く(Of frm6018職業就業形態一括変換)(7)
        Assert.True(f.cmd_職業コード一括変換.Enabled)
        f.cmd_職業コード一括変換.PerformClick()
        f.cmd_就業形態コード一括変換.PerformClick()
        Assert.False(f.cmd_職業コード一括変換.Enabled)
        Assert.False(f.cmd_就業形態コード一括変換.Enabled)
        Assert.Equal(5, Query("SELECT * FROM T_職業コード").Rows.Count)
        Assert.Equal("公務（国家公務員）", Query("SELECT 職業名 FROM T_職業コード WHERE 職業コード = 1").Rows(0)(0))
        Assert.Equal(5, Query("SELECT * FROM T_就業形態コード").Rows.Count)
        Dim m = Query("SELECT 職業コード, 就業形態コード FROM T_団員").Rows(0)
        Assert.Equal(1, CInt(m("職業コード")))
        Assert.Equal(3, CInt(m("就業形態コード")))
        Assert.NotEmpty(Directory.GetFiles(exe & "backup", "*職業コード変換前_" & gstr消防団DB名称))
        システムエラーなし()
    End Sub

    ' ---- the checks the jobs rest on -----------------------------------------------------------

    ' A code already held for this brigade is refused on every code screen, and nothing is written.
    <Fact>
    Public Sub 重複コードは登録できない()
        Dim 階級 = メニューから開く(Of frm6012階級CD)(1)
        階級.cmd_新規.PerformClick()
        階級.imtxt_コード.Text = "03" : 階級.imtxt_階級名.Text = "重複" : 階級.cbo_基本階級.SelectedIndex = 0
        階級.cmd_登録.PerformClick()
        Assert.Equal("コードが重複しています。他の番号にして下さい。", 階級.lbl_メッセージ.Text)
        階級.cmd_コードメニュー.PerformClick()

        Add("T_表彰コード", "消防団コード", CInt(gstr消防団コード), "表彰コード", 1, "表彰名", "既存")
        Dim 表彰 = メニューから開く(Of frm6013表彰CD)(2)
        表彰.cmd_新規.PerformClick()
        表彰.imtxt_コード.Text = "1" : 表彰.imtxt_表彰名.Text = "重複"
        表彰.cmd_登録.PerformClick()
        Assert.Equal("コードが重複しています。他の番号にして下さい。", 表彰.lbl_メッセージ.Text)
        表彰.cmd_コードメニュー.PerformClick()

        Add("T_所属コード", "消防団コード", CInt(gstr消防団コード), "所属コード", "010101", "所属名", "既存")
        Dim 所属 = メニューから開く(Of frm6014所属部門CD)(3)
        所属.cmd_新規.PerformClick()
        所属.imtxt_コード1.Text = "01" : 所属.imtxt_コード2.Text = "01" : 所属.imtxt_コード3.Text = "01" : 所属.imtxt_所属部門名.Text = "重複"
        所属.cmd_登録.PerformClick()
        Assert.Equal("コードが重複しています。他の番号にして下さい。", 所属.lbl_メッセージ.Text)
        所属.cmd_コードメニュー.PerformClick()

        Dim 除算 = メニューから開く(Of frm6016除算理由CD)(5)
        除算.cmd_新規.PerformClick()
        除算.imtxt_コード.Text = "1" : 除算.imtxt_除算理由.Text = "重複"
        除算.cmd_登録.PerformClick()
        Assert.Equal("コードが重複しています。他の番号にして下さい。", 除算.lbl_メッセージ.Text)

        Assert.Equal("既存", Query("SELECT 表彰名 FROM T_表彰コード WHERE 表彰コード = 1").Rows(0)(0))
        Assert.Equal(0, Query("SELECT * FROM T_階級コード WHERE 階級名 = '重複'").Rows.Count)
        Assert.Equal(0, Query("SELECT * FROM T_除算理由コード WHERE 除算理由名 = '重複'").Rows.Count)
        システムエラーなし()
    End Sub

    ' A code that a member's record uses cannot be deleted (rank, award, section, deduction reason).
    <Fact>
    Public Sub 使用中コードは削除できない()
        Add("T_階級コード", "消防団コード", CInt(gstr消防団コード), "階級コード", 8, "階級名", "副部長", "基本階級コード", 5, "使用区分フラグ", True)
        Add("T_表彰コード", "消防団コード", CInt(gstr消防団コード), "表彰コード", 3, "表彰名", "市長表彰")
        Add("T_所属コード", "消防団コード", CInt(gstr消防団コード), "所属コード", "010101", "所属名", "第一分団")
        Add("T_除算理由コード", "消防団コード", CInt(gstr消防団コード), "除算理由コード", 4, "除算理由名", "休職")
        団員追加(1, 1, "試験市", "", "100-0001", False)
        Add("T_勤務情報", "内部番号", 1, "自勤務期間", #4/1/2030#, "至勤務期間", #3/31/2031#, "階級コード", 8, "退職フラグ", False)
        Add("T_表彰情報", "内部番号", 1, "表彰コード", 3, "授与年月日", #4/1/2010#)
        Add("T_除算情報", "内部番号", 1, "除算理由コード", 4, "自除算年月日", #4/1/2005#, "至除算年月日", #3/31/2006#)
        Const 使用中 As String = "選択コードは現在使用中の為、削除できません。"

        Dim 階級 = メニューから開く(Of frm6012階級CD)(1)
        行選択(階級.pfgrd_階級, "コード", "08") : 階級.cmd_選択.PerformClick() : 階級.cmd_削除.PerformClick()
        Assert.StartsWith(使用中, 階級.lbl_メッセージ.Text)
        階級.cmd_コードメニュー.PerformClick()
        Dim 表彰 = メニューから開く(Of frm6013表彰CD)(2)
        行選択(表彰.pfgrd_表彰, "コード", "03") : 表彰.cmd_選択.PerformClick() : 表彰.cmd_削除.PerformClick()
        Assert.StartsWith(使用中, 表彰.lbl_メッセージ.Text)
        表彰.cmd_コードメニュー.PerformClick()
        Dim 所属 = メニューから開く(Of frm6014所属部門CD)(3)
        行選択(所属.pfgrd_所属, "コード", "01-01-01") : 所属.cmd_選択.PerformClick() : 所属.cmd_削除.PerformClick()
        Assert.StartsWith(使用中, 所属.lbl_メッセージ.Text)
        所属.cmd_コードメニュー.PerformClick()
        Dim 除算 = メニューから開く(Of frm6016除算理由CD)(5)
        行選択(除算.pfgrd_除算理由, "コード", "04") : 除算.cmd_選択.PerformClick() : 除算.cmd_削除.PerformClick()
        Assert.Equal(使用中 & "除算情報を確認して下さい。", 除算.lbl_メッセージ.Text)

        Assert.Equal(1, Query("SELECT * FROM T_階級コード WHERE 階級コード = 8").Rows.Count)
        Assert.Equal(1, Query("SELECT * FROM T_表彰コード WHERE 表彰コード = 3").Rows.Count)
        Assert.Equal(1, Query("SELECT * FROM T_所属コード WHERE 所属コード = '010101'").Rows.Count)
        Assert.Equal(1, Query("SELECT * FROM T_除算理由コード WHERE 除算理由コード = 4").Rows.Count)
        Assert.DoesNotContain("削除してもよろしいですか？", 操作)
        システムエラーなし()
    End Sub

    ' When the backup copy cannot be made, the bulk change stops with the system error and the
    ' brigade file is left as it was (it used to be deleted in the restore).
    <Fact>
    Public Sub 住所一括変換_バックアップできなければファイルはそのまま()
        団員追加(1, 1, "試験市旧町一丁目", "", "100-0001", False)
        Directory.Delete(exe & "backup", True)
        Dim f = メニューから開く(Of frm6017住所一括変換)(6)
        f._imtxt_住所_0.Text = "旧町" : f._imtxt_住所_1.Text = "新町"
        f.cmd_処理開始.PerformClick()
        Assert.Contains(操作, Function(s) s.StartsWith("システム管理者に連絡して下さい。"))
        Assert.True(File.Exists(exe & gstr消防団DB名称))
        Assert.Equal("試験市旧町一丁目", Query("SELECT 住所1 FROM T_団員").Rows(0)(0))
        Directory.CreateDirectory(exe & "backup")
    End Sub

    ' A bad line or a duplicate line in the CSV rolls the whole import back: the old rows stay, and
    ' the error log names the lines.
    <Fact>
    Public Sub 退職報償金CSV取込_誤りがあればロールバック()
        Add("T_退職報償金コード", "算定年度", "2023", "階級コード", 5, "勤務年数", 5, "退職金額", 100)
        Dim csv = Path.Combine(exe, "取込試験.csv")
        File.WriteAllLines(csv, {"""退職年度"",""階級コード"",""階級名"",""勤務年数(以上)"",""勤務年数(未満)"",""支払額""",
                                 "2024,5,""班長"",5,10,150", "2024,8,""班長"",10,,300", "2024,5,""班長"",5,10,160"},
                           Text.Encoding.GetEncoding("Shift_JIS"))
        Dim f = メニューから開く(Of frm6015退職報償金CD)(4)
        操作.ファイル = csv
        f.cmd_ファイル取込.PerformClick()
        Assert.Contains(操作, Function(s) s.StartsWith("ファイルの取込に失敗しました。"))
        Assert.True(操作.起動を待つ("backup[\\/]退職報償金一覧CSV取り込みエラー"))
        Dim rows = Query("SELECT * FROM T_退職報償金コード")
        Assert.Equal(1, rows.Rows.Count)
        Assert.Equal("2023", rows.Rows(0)("算定年度"))
        Dim log = Directory.GetFiles(exe & "backup", "退職報償金一覧CSV取り込みエラー*.txt").OrderBy(Function(s) s).Last()
        Dim 内容 = File.ReadAllText(log, Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Contains("項目2: 階級コードは1～7の数字である必要があります。", 内容)
        Assert.Contains("重複データが存在します。", 内容)
        File.Delete(csv)
        システムエラーなし()
    End Sub

    ' A new code typed but not saved, a grid row double-clicked and "No" answered to stay: the code
    ' box stays open, so 登録 adds the new code.
    <Fact>
    Public Sub 表彰コード_ダブルクリックで留まれば新規のまま()
        Add("T_表彰コード", "消防団コード", CInt(gstr消防団コード), "表彰コード", 1, "表彰名", "既存")
        Dim f = メニューから開く(Of frm6013表彰CD)(2)
        f.cmd_新規.PerformClick()
        f.imtxt_コード.Text = "5" : f.imtxt_表彰名.Text = "市長表彰"
        行選択(f.pfgrd_表彰, "コード", "01")
        操作.Answers.Enqueue(DialogResult.No)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.pfgrd_表彰, {EventArgs.Empty})
        f.cmd_登録.PerformClick()
        Assert.Equal("登録しました。", f.lbl_メッセージ.Text)
        Assert.Equal("市長表彰", Query("SELECT 表彰名 FROM T_表彰コード WHERE 表彰コード = 5").Rows(0)(0))
        Assert.Equal("既存", Query("SELECT 表彰名 FROM T_表彰コード WHERE 表彰コード = 1").Rows(0)(0))
        システムエラーなし()
    End Sub

    ' The file also holds another brigade's ranks: the reward grid and the CSV list each band once,
    ' with this brigade's rank name.
    <Fact>
    Public Sub 退職報償金_他の消防団の階級は重ならない()
        Add("T_階級コード", "消防団コード", CInt(gstr消防団コード) + 1, "階級コード", 5, "階級名", "他団部長", "基本階級コード", 5, "使用区分フラグ", True)
        Add("T_退職報償金コード", "算定年度", "2024", "階級コード", 5, "勤務年数", 5, "退職金額", 150)
        Dim f = メニューから開く(Of frm6015退職報償金CD)(4)
        f.imdte_算定年度.Value = #4/1/2024#
        f.cmd_表示.PerformClick()
        Assert.Equal(1, f.pfgrd_退職.Rows.Count)
        Assert.DoesNotContain(Column(f.pfgrd_退職, "階級"), Function(c) c.Contains("他団部長"))
        Directory.CreateDirectory(exe & "CSV")
        For Each old In Directory.GetFiles(exe & "CSV", gstr消防団名 & "_退職報償金*.csv") : File.Delete(old) : Next
        f.cmd_ファイル出力.PerformClick()
        Dim csv = Directory.GetFiles(exe & "CSV", gstr消防団名 & "_退職報償金*.csv").Single()
        Assert.Equal(2, File.ReadAllLines(csv, Text.Encoding.GetEncoding("Shift_JIS")).Length)
        File.Delete(csv)
        システムエラーなし()
    End Sub

    ' A file with no brigade row opens 6.1.1 in first-run mode: 次画面 leads on to 6.2.
    <Fact>
    Public Sub 消防団訂正_消防団未登録なら次画面へ進める()
        Dim db As New MdbAccess()
        db.ConnectCurrentDB(gstr消防団DB名称)
        db.Execute("DELETE FROM T_消防団")
        db.DisConnect()
        Dim f = メニューから開く(Of frm6011初期CD)(0)
        f.cmd_次画面.PerformClick()
        Application.DoEvents()
        Assert.IsType(Of frm6020消防団追加)(Application.OpenForms.Cast(Of Form)().Single(Function(o) o.Visible))
        システムエラーなし()
    End Sub

    ' A replacement text with an apostrophe is stored as typed.
    <Fact>
    Public Sub 住所一括変換_アポストロフィを含む住所()
        団員追加(1, 1, "試験市旧町一丁目", "", "100-0001", False)
        Dim f = メニューから開く(Of frm6017住所一括変換)(6)
        f._opt対象者_1.Checked = True : f._opt住所_0.Checked = True
        f._imtxt_住所_0.Text = "旧町" : f._imtxt_住所_1.Text = "St.John's町"
        f.cmd_処理開始.PerformClick()
        Assert.Equal("試験市St.John's町一丁目", Query("SELECT 住所1 FROM T_団員").Rows(0)(0))
        システムエラーなし()
    End Sub
End Class

' Plays the user at the modal boxes the screens open: the message boxes as MessageBoxes answers them,
' and a file dialog: types ファイル into it and presses its open button. Notepad windows that the
' screens start (children of this process) are closed at the end.
Friend Class 設定画面操作
    Inherits MessageBoxes

    Public ファイル As String

    Private Sub 応答() Handles Me.Idle
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Visible AndAlso f.Tag Is Nothing AndAlso f.GetType().Name = "DialogForm" Then
                f.Tag = "答"
                Dim dlg = Field(f, "owner")
                CType(Field(dlg, "fileNameComboBox"), ComboBox).Text = ファイル
                CType(Field(dlg, "openSaveButton"), Button).PerformClick()
            End If
        Next
    End Sub

    ' The programs this process has started (Notepad), as id and command line.
    Public Function 起動したプログラム() As Dictionary(Of Integer, String)
        Dim 結果 As New Dictionary(Of Integer, String)
        Dim self = Diagnostics.Process.GetCurrentProcess().Id
        For Each d In Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Not Integer.TryParse(Path.GetFileName(d), pid) Then Continue For
            Try
                Dim stat = File.ReadAllText(d & "/stat")
                If CInt(stat.Substring(stat.LastIndexOf(")"c) + 2).Split(" "c)(1)) = self Then 結果(pid) = File.ReadAllText(d & "/cmdline").Replace(ChrW(0), " ")
            Catch ex As Exception
            End Try
        Next
        Return 結果
    End Function

    ' Whether a program whose command line matches has been started (it may take a moment).
    Public Function 起動を待つ(pattern As String) As Boolean
        For i = 1 To 40
            If 起動したプログラム().Values.Any(Function(c) Text.RegularExpressions.Regex.IsMatch(c, pattern)) Then Return True
            Threading.Thread.Sleep(50)
        Next
        Return False
    End Function

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        For Each pid In 起動したプログラム().Keys
            Try
                Diagnostics.Process.GetProcessById(pid).Kill()
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
