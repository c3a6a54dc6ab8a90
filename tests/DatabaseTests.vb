Imports 請求システム

''' <summary>
''' Database area: login (frm9999), adding a brigade (frm6020), choosing one (frm0010), old-data
''' import (MdbConvert.ConvDB), password change (frm8010) and the database copy (frm7010), opened as the
''' program opens them (their default instances), on the databases the build makes beside the exe; then the
''' SQL and file rules those jobs rest on. Message boxes are answered by a timer on the UI thread.
''' </summary>
Public Class DatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Shared by the rule tests: Periods connects it to the rules file and each rule test
    ''' disconnects it in Finally. Its DBPath is the folder where every brigade file is made and
    ''' looked for.
    ''' </summary>
    Private ReadOnly _db As New MdbAccess
    Private ReadOnly _dir As String = _db.DBPath
    Private ReadOnly _pwdFile As String = Path.Combine(_dir, "password", "password.accdb")
    ''' <summary>
    ''' These are the password database's bytes before the test. Dispose writes them back, so a
    ''' password changed here, as in Job5, does not outlive the test.
    ''' </summary>
    Private ReadOnly _pwdSaved As Byte()
    ''' <summary>
    ''' Brigade files found beside the exe wait here. Import sources and copy targets are also made
    ''' here, so they never count as brigades in _dir.
    ''' </summary>
    Private ReadOnly _aside As String = Path.Combine(Path.GetTempPath(), "dbtests_aside")
    ''' <summary>
    ''' Files a test made outside _dir. Dispose deletes them together with every *.accdb left in
    ''' _dir.
    ''' </summary>
    Private ReadOnly _made As New List(Of String)
    ''' <summary>
    ''' A box is answered with its accept button's DialogResult when that button has one other than
    ''' None, otherwise with Yes. So a box whose OK button carries OK closes with OK, and a Yes/No
    ''' box without an accept button closes with Yes.
    ''' </summary>
    Private ReadOnly _boxes As New MessageBoxes With {
        .Answer = Function(f) If(f.AcceptButton IsNot Nothing AndAlso f.AcceptButton.DialogResult <> DialogResult.None, f.AcceptButton.DialogResult, DialogResult.Yes)}

    Public Sub New()
        ' This is read before any test can change the password file.
        _pwdSaved = File.ReadAllBytes(_pwdFile)
        ' Brigade files other tests left beside the exe are set aside: the login counts them.
        Directory.CreateDirectory(_aside)
        ' The files are moved, not deleted, so Dispose can bring them back. File.Move throws if a
        ' file of the same name is already in _aside.
        For Each f In Directory.GetFiles(_dir, "*.accdb")
            File.Move(f, Path.Combine(_aside, Path.GetFileName(f)))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Boxes and open forms are shut before any file is touched. Then the test's files are
        ' removed, the set-aside ones return, and the password file is restored last.
        _boxes.Dispose()
        CloseAll()
        For Each f In Directory.GetFiles(_dir, "*.accdb").Concat(_made)
            ' The existence check covers made files that never appeared, such as a failed import's
            ' output, and paths listed twice.
            If File.Exists(f) Then File.Delete(f)
        Next
        ' This runs after the deletes, so the sources and copy targets made in _aside are gone.
        ' Only the brigade files moved aside in the constructor come back.
        For Each f In Directory.GetFiles(_aside, "*.accdb")
            File.Move(f, Path.Combine(_dir, Path.GetFileName(f)))
        Next
        File.WriteAllBytes(_pwdFile, _pwdSaved)
    End Sub

    ' ---- helpers ----

    Private Shared Function MenuOpen() As Boolean
        ' A form is matched by its Name or its class name, since the two need not agree.
        Return Application.OpenForms.Cast(Of Form).Any(Function(x) x.Name = "frm1000メインメニュー" OrElse x.GetType().Name = "frm1000メインメニュー")
    End Function

    Private Function Q(file As String, sql As String) As DataTable
        ' A fresh MdbAccess leaves _db's connection alone, and Finally disconnects it even when
        ' the query throws.
        Dim db As New MdbAccess
        db.Connect(file)
        Try
            Return db.Query(sql)
        Finally
            db.DisConnect()
        End Try
    End Function

    ''' <summary>A brigade file as screen 6020 makes it.</summary>
    Private Sub AddBrigade(fileName As String, brigade As String)
        ' Every field of screen 6020 is filled before 登録 is pressed. The file name is given
        ' without extension; Job2 finds it as name plus .accdb in _dir.
        Dim f = Open("frm6020消防団追加")
        Ctl(f, "imtxt_請求団体").Text = "123456"
        Ctl(f, "imtxt_調書証明団体").Text = "654321"
        Ctl(f, "imtxt_団体名").Text = "テスト市"
        Ctl(f, "imtxt_消防団名").Text = brigade
        Ctl(f, "imnum_条例定員数").Value = 120D
        Ctl(f, "imtxt_ファイル名").Text = fileName
        Click(f, "cmd_登録")
        Assert.Equal("消防団を追加しました。", Msg(f))
        f.Dispose()
    End Sub

    ' ---- jobs ----

    <Fact>
    Public Sub Job1_Login_EmptyWrongRight()
        ' The same form is pressed three times: empty, wrong, then right. Only the right password
        ' closes it and opens the menu.
        Dim f = Open("frm9999パスワード")
        Click(f, "cmd_OK")
        Assert.Equal("パスワードを入力して下さい。", Msg(f))
        Ctl(f, "imtxt_パスワード").Text = "999999"
        Click(f, "cmd_OK")
        Assert.Equal("パスワードが違います。", Msg(f))
        Ctl(f, "imtxt_パスワード").Text = "123456"
        Click(f, "cmd_OK")
        Assert.True(f.IsDisposed)
        Assert.True(MenuOpen())
        ' The constructor emptied _dir of brigade files, so the count is 0.
        Assert.Equal(0, CInt(glng消防団数))
    End Sub

    <Fact>
    Public Sub Job1_Login_OneVer1Brigade_IsConvertedAndChosen()
        ' This version "100" file is the only brigade in _dir. Logging in converts it to "200" and
        ' chooses it.
        Dim old = MakeOldBrigade(Path.Combine(_dir, "旧団.accdb"), "100")
        Dim f = Open("frm9999パスワード")
        Ctl(f, "imtxt_パスワード").Text = "123456"
        Click(f, "cmd_OK")
        Assert.True(MenuOpen())
        Assert.Equal("旧団.accdb", gstr消防団DB名称)
        Assert.Equal("旧消防団", gstr消防団名)
        Assert.Equal("200", Q(old, "select バージョン情報 from T_バージョン情報").Rows(0)(0))
        Assert.Equal("山田太郎", Q(old, "select 氏名 from T_団員").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Job2_AddBrigade_TwoFiles()
        ' No brigade is chosen at the start, so the first one added is the chosen one, as checked
        ' against gstr消防団DB名称.
        gstrファイル名 = ""
        AddBrigade("第一", "第一消防団")
        Dim first = Path.Combine(_dir, "第一.accdb")
        Assert.True(File.Exists(first))
        Assert.Equal("第一消防団", Q(first, "select 消防団名 from T_消防団").Rows(0)(0))
        Assert.Equal("テスト市", Q(first, "select 団体名 from T_団体").Rows(0)(0))
        Assert.Equal("第一.accdb", gstr消防団DB名称)
        ' The second is added while the first is chosen (which is compacted then).
        AddBrigade("第二", "第二消防団")
        Assert.Equal("第二消防団", Q(Path.Combine(_dir, "第二.accdb"), "select 消防団名 from T_消防団").Rows(0)(0))
        ' The first file still holds exactly one brigade row after being compacted while the
        ' second was added.
        Assert.Equal(1, Q(first, "select * from T_消防団").Rows.Count)
        Assert.Equal(2, CInt(glng消防団数))
    End Sub

    <Fact>
    Public Sub Job3_SelectBrigade()
        gstrファイル名 = ""
        AddBrigade("選択団", "選択消防団")
        ' These are cleared so the assertions below read only what the selection screen set.
        gstr消防団DB名称 = ""
        gstr消防団名 = ""
        Dim f = Open("frm0010消防団選択")
        Dim lst = DirectCast(Ctl(f, "lst_消防団"), ListBox)
        lst.SelectedIndex = lst.Items.IndexOf("選択団")
        Click(f, "cmd_選択")
        Assert.Equal("選択消防団", gstr消防団名)
        Assert.Equal("選択団.accdb", gstr消防団DB名称)
        Assert.True(MenuOpen())
        ' Choosing a brigade leaves a copy of its file, under the same name, in the backup folder.
        Assert.True(File.Exists(Path.Combine(_dir, "backup", "選択団.accdb")))
    End Sub

    <Fact>
    Public Sub Job4_ImportOldData()
        ' The source sits in _aside, outside the brigade folder. ConvDB writes the converted file
        ' into _dir under the same name.
        Dim src = MakeOldBrigade(Path.Combine(_aside, "取込団.accdb"), "150")
        _made.Add(src)
        Dim f = Open("frm0010消防団選択")
        Dim msg As String = ""
        ' msg serves as the assertion's message and is read after ConvDB has run.
        Assert.True(New MdbConvert().ConvDB(f, src, "0.1 消防団選択", 0, msg), msg)
        Dim conv = Path.Combine(_dir, "取込団.accdb")
        Assert.Equal("200", Q(conv, "select バージョン情報 from T_バージョン情報").Rows(0)(0))
        Dim m = Q(conv, "select * from T_団員")
        Assert.Equal(1, m.Rows.Count)
        ' Internal number 7, the birth date and brigade code 3 set in MakeOldBrigade survive the
        ' conversion.
        Assert.Equal(7, m.Rows(0)("内部番号"))
        Assert.Equal(New Date(1970, 5, 6), m.Rows(0)("生年月日"))
        Assert.Equal("旧消防団", Q(conv, "select 消防団名 from T_消防団 where 消防団コード = 3").Rows(0)(0))
        Assert.Equal(1, Q(conv, "select * from T_勤務情報 where 退職フラグ = True").Rows.Count)
        Assert.Contains(_boxes, Function(b) b.Contains("コンバート処理が完了しました"))
    End Sub

    <Fact>
    Public Sub Job4_ImportOldData_FailingTableLeavesNoFile()
        Dim src = MakeOldBrigade(Path.Combine(_aside, "不備団.accdb"), "150")
        _made.Add(src)
        Dim db As New MdbAccess
        db.Connect(src)
        ' Every 団員番号 is nulled, which makes the conversion throw. The test then requires that no
        ' converted file is left in _dir.
        db.Execute("update T_団員 set 団員番号 = null")
        db.DisConnect()
        Dim f = Open("frm0010消防団選択")
        Dim msg As String = ""
        Assert.ThrowsAny(Of Exception)(Function() New MdbConvert().ConvDB(f, src, "0.1 消防団選択", 0, msg))
        Assert.False(File.Exists(Path.Combine(_dir, "不備団.accdb")))
    End Sub

    <Fact>
    Public Sub Job5_ChangePassword()
        Dim f = Open("frm8010パスワード変更")
        Ctl(f, "imtxt_権限確認").Text = "111111"
        Click(f, "cmd_確認")
        Assert.Equal("正しいパスワードを入力して下さい。", Msg(f))
        Ctl(f, "imtxt_権限確認").Text = "123456"
        Click(f, "cmd_確認")
        ' The new password and its repeat are filled with the same text.
        Ctl(f, "_imtxt_変更後_0").Text = "abc789"
        Ctl(f, "_imtxt_変更後_1").Text = "abc789"
        Click(f, "cmd_登録")
        Assert.Equal("登録しました。", Msg(f))
        ' The login's own query: the new one (in any case) is found, the old one no longer.
        Assert.Equal(1, Query("select パスワード from t_パスワード where パスワード = 'ABC789'", "password\password.accdb").Rows.Count)
        Assert.Equal(0, Query("select パスワード from t_パスワード where パスワード = '123456'", "password\password.accdb").Rows.Count)
    End Sub

    <Fact>
    Public Sub Job6_CopyWithNewPassword()
        gstrファイル名 = ""
        AddBrigade("複写団", "複写消防団")
        Dim target = Path.Combine(_aside, "複写.accdb")
        _made.Add(target)
        Dim f = Open("frm7010退避復元")
        ' The file dialog answers with "/": a copy in the exe's own folder is refused.
        Dim guard = f.GetType().GetMethod("CheckFilePath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' A path in the exe's own folder, joined with "/", is refused by CheckFilePath, which
        ' shows the message checked next.
        Assert.False(guard.Invoke(f, {Path.GetDirectoryName(GetType(MdbAccess).Assembly.Location) & "/複写.accdb"}))
        Assert.Equal("実行ディレクトリへの保存は出来ません。別ディレクトリを指定して下さい。", Msg(f))
        Assert.True(guard.Invoke(f, {target}))
        Ctl(f, "GcCopyPath").Text = target
        ' The path is typed straight into the box here, so the start button is enabled by hand.
        Ctl(f, "cmd_処理開始").Enabled = True
        Ctl(f, "imtxt_パスワード").Text = "Kp3x9q"
        Ctl(f, "imtxt_パスワード確認").Text = "Kp3x9q"
        Click(f, "cmd_処理開始")
        ' After the copy, a shown message contains the new password.
        Assert.Contains(_boxes, Function(b) b.Contains("Kp3x9q"))
        ' The copy opens with the new password on a plain connection. MdbAccess.Connect below
        ' fails on it.
        Dim ok As New SqliteOleDb.OleDbConnection("Data Source=" & target & ";Jet OLEDB:Database Password=Kp3x9q")
        ok.Open()
        ok.Close()
        Assert.ThrowsAny(Of Exception)(Sub() _db.Connect(target))
    End Sub

    ''' <summary>An old-version brigade file (the template's layout) with one brigade, member and service row.</summary>
    Private Function MakeOldBrigade(file As String, version As String) As String
        ' The template is copied with overwrite, so a leftover from an earlier run is replaced.
        System.IO.File.Copy(Path.Combine(_dir, "default", "default.accdb"), file, True)
        Dim db As New MdbAccess
        db.Connect(file)
        Try
            db.Execute("update T_バージョン情報 set バージョン情報 = '" & version & "'")
            db.Execute("delete from T_消防団")
            ' The rank codes move to brigade code 3, the code of the only brigade row inserted
            ' next.
            db.Execute("update T_階級コード set 消防団コード = 3")
            db.Execute("insert into T_消防団 (消防団コード, 消防団名, 条例定員数) values (3, '旧消防団', 50)")
            db.Execute("insert into T_団員 (内部番号, 消防団コード, 団員番号, 氏名, 生年月日) values (7, 3, 1, '山田太郎', #5/6/1970#)")
            ' The service row is added to a table read with all columns and written back through
            ' SetTable. Its values follow the table's column order, starting with 内部番号 7.
            Dim k = db.Query("select * from T_勤務情報")
            k.Rows.Add(7, 7, False, New Date(2000, 4, 1), New Date(2020, 3, 31), True, 1)
            db.SetTable(k, "T_勤務情報", 0)
        Finally
            db.DisConnect()
        End Try
        Return file
    End Function

    ' ---- rules the jobs rest on ----

    ''' <summary>A brigade file with three service periods of member 1 and one of member 2.</summary>
    Private Function Periods() As String
        ' Periods leaves _db connected to this file, and every caller disconnects it.
        Dim file = Path.Combine(_aside, "rules.accdb")
        _made.Add(file)
        System.IO.File.Copy(Path.Combine(_dir, "default", "default.accdb"), file, True)
        _db.Connect(file)
        ' No row is expected for 内部番号 999999, so the query returns the table's columns with no
        ' rows to fill.
        Dim k = _db.Query("select * from T_勤務情報 where 内部番号 = 999999")
        ' Member 1 has periods starting 2001/4/1, 2010/4/1 and 2013/1/1, the last with no end.
        ' Member 2 has one, 1999/10/1 to 2019/3/31. The first two rows give their dates as text.
        k.Rows.Add(1, 7, False, "2001/04/01", "2005/03/31", True)
        k.Rows.Add(1, 6, True, "2010/04/01", "2012/12/31", False)
        k.Rows.Add(1, 5, False, New Date(2013, 1, 1), Nothing, False)
        k.Rows.Add(2, 7, False, New Date(1999, 10, 1), New Date(2019, 3, 31), True)
        _db.SetTable(k, "T_勤務情報", 0)
        Return file
    End Function

    <Fact>
    Public Sub Rule_DateLiterals_CompareInBothForms()
        Periods()
        Try
            ' In M/d/yyyy form, #4/1/2010# matches only member 1's second period.
            Assert.Equal(1, _db.Query("select * from T_勤務情報 where 自勤務期間 = #4/1/2010#").Rows.Count)
            ' In yyyy/MM/dd form, the starts on or before 2010/4/1 are 2001/4/1, 2010/4/1 and
            ' 1999/10/1, which makes 3.
            Assert.Equal(3, _db.Query("select * from T_勤務情報 where 自勤務期間 <= #" & New Date(2010, 4, 1).ToString("yyyy/MM/dd") & "#").Rows.Count)
            Dim mx = _db.Query("select max(自勤務期間) as 最終 from T_勤務情報 where 内部番号 = 1")
            Assert.Equal(New Date(2013, 1, 1), mx.Rows(0)("最終"))
        Finally
            _db.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub Rule_LatestPeriod_AmpersandQuery()
        Periods()
        Try
            ' Each member's latest period is found by joining 内部番号 with the start date and
            ' matching it to the same join of the maximum date. That gives 2013/1/1 and rank 5 for
            ' member 1, and rank 7 for member 2.
            Dim dt = _db.Query("SELECT T_勤務情報3.内部番号, T_勤務情報3.階級コード FROM T_勤務情報 AS T_勤務情報3 " &
                               "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN (SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) " &
                               "FROM T_勤務情報 AS T_勤務情報4 GROUP BY T_勤務情報4.内部番号) ORDER BY T_勤務情報3.内部番号")
            Assert.Equal(2, dt.Rows.Count)
            Assert.Equal(5, dt.Rows(0)("階級コード"))
            Assert.Equal(7, dt.Rows(1)("階級コード"))
            Assert.Equal(1, _db.Query("select * from T_勤務情報 where 退職フラグ = TRUE and 内部番号 = 1").Rows.Count)
        Finally
            _db.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub Rule_DeleteForms()
        Periods()
        Try
            ' Three DELETE forms are tried. They remove member 2's row, then member 1's rank-7
            ' row, then the two rows that remain.
            Assert.Equal(1, _db.Execute("DELETE T_勤務情報.内部番号 From T_勤務情報 WHERE 内部番号 = 2"))
            Assert.Equal(1, _db.Execute("DELETE T_勤務情報.* FROM T_勤務情報 WHERE 内部番号 = 1AND 階級コード = 7"))
            Assert.Equal(2, _db.Execute("DELETE * FROM T_勤務情報"))
        Finally
            _db.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub Rule_ConnectAgainAfterFailedOpen_Reopens()
        Dim file = Periods()
        ' The connection Periods left open is closed before the file's password changes.
        _db.DisConnect()
        _db.SetDBPassword(file, _db.GetPassword, "other1")
        Assert.ThrowsAny(Of Exception)(Sub() _db.Connect(file))
        _db.SetDBPassword(file, "other1", _db.GetPassword)
        Try
            ' After the failed Connect and the restored password, the same MdbAccess object
            ' connects again.
            Assert.True(_db.Connect(file))
            Assert.Equal(1, _db.Execute("DELETE * FROM T_勤務情報 WHERE 内部番号 = 2"))
        Finally
            _db.DisConnect()
        End Try
    End Sub

    <Fact>
    Public Sub Rule_WrongPasswordRefused_CompactionKeepsRowsAndPassword()
        Dim file = Periods()
        _db.DisConnect()
        ' Compacting keeps all four rows and leaves no compact.accdb in _dir.
        _db.CompactDB(Nothing, file)
        Assert.Equal(4, Q(file, "select * from T_勤務情報").Rows.Count)
        Assert.False(System.IO.File.Exists(Path.Combine(_dir, "compact.accdb")))
        Dim wrong As New SqliteOleDb.OleDbConnection("Data Source=" & file & ";Jet OLEDB:Database Password=xxxxxx")
        ' Opening fails both with a wrong password and with none, so the compacted file still has
        ' a password.
        Assert.ThrowsAny(Of Exception)(Sub() wrong.Open())
        Dim none As New SqliteOleDb.OleDbConnection("Data Source=" & file)
        Assert.ThrowsAny(Of Exception)(Sub() none.Open())
    End Sub
End Class
