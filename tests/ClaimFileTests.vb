Imports System.Reflection
Imports System.Text
Imports 請求システム

''' <summary>
''' Claim data file: frm4020FD作成 writes the encrypted claim file to &lt;exe&gt;\data or to the
''' removable drive (the folder "A:" in the working folder), frm4050FD確認 decrypts and checks it.
''' The claim comes from screen 4010 on a brigade file copied from default\default.accdb, with two
''' members retired two months ago (no late-claim warning).
''' </summary>
Public Class ClaimFileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test builds a claim as the clerk would: MakeClaim fills a fresh brigade file and runs
    ''' screen 4010, Open4020 dates screen 4020, and a button there writes the encrypted claim file.
    ''' Decrypt and Records then turn that file back into fixed-width Shift_JIS records, whose
    ''' fields are checked by position. MakeClaim must run before Open4020, because 4020 works on
    ''' the claim 4010 leaves behind. The constructor clears "A:" and the data folder, so each test
    ''' starts with no drive and no old files.
    ''' </summary>
    Private Shared ReadOnly SJis As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private Const DbName As String = "claimfile_test.accdb"
    Private ReadOnly _boxes As New MessageBoxes
    Private ReadOnly _app As String = New 請求システム.MdbAccess().DBPath
    ''' <summary>
    ''' The last day of the month two months back: in mid-May it is the last day of February. The
    ''' claim year derived from it picks the reward rows.
    ''' </summary>
    Private ReadOnly _till As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-2).AddDays(-1)

    Public Sub New()
        NewBrigadeFile(DbName)
        gstr消防団名 = "テスト消防団"
        ' Relative "A:" is the removable-drive folder in the working folder. A file left here by
        ' another test would break the exact file lists checked below.
        For Each d In {"A:", Path.Combine(_app, "data")}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        CloseAll()
        If Directory.Exists("A:") Then Directory.Delete("A:", True)
    End Sub

    ' ---- helpers ----

    ''' <summary>
    ''' A brigade body (billing and certifying codes equal or not), reward amounts, two retired
    ''' members (rank 3 after 15 years: 400; rank 7 after 8 years: 150) and the claim made on 4010.
    ''' </summary>
    Private Sub MakeClaim(certifier As String)
        Add("T_団体", "団体名", "テスト市", "請求団体コード", "123456", "調書証明団体コード", certifier,
            "役職名", "市長", "氏名", "山田太郎", "直接支給フラグ", False)
        ' The fiscal year starts in April, so a _till in February gives the year before and one in
        ' June the same year. Reward rows and target rows must share that year.
        Dim year As Integer = If(_till.Month >= 4, _till.Year, _till.Year - 1)
        ' Each triple is rank, lowest years of the band and amount in 千円. Member 101 (rank 3, 15
        ' years) takes 400, and member 102 (rank 7, 8 years) falls in the 5-year band for 150: 550
        ' in all.
        For Each b In {({3, 5, 200}), ({3, 10, 300}), ({3, 15, 400}), ({7, 5, 150})}
            Add("T_退職報償金コード", "算定年度", CStr(year), "階級コード", b(0), "勤務年数", b(1), "退職金額", b(2))
        Next
        Dim brigade = Scalar("SELECT 消防団コード FROM T_消防団")
        Dim dept As String = "01-01-01"
        Add("T_所属コード", "消防団コード", brigade, "所属コード", dept, "所属名", "第一分団")
        ' 内部番号 is the member table's autonumber.
        For Each m In {({101, 3, 15}), ({102, 7, 8})}
            Add("T_団員", "団員番号", m(0), "氏名", "団員" & m(0), "カナ氏名", "ﾀﾞﾝｲﾝ" & m(0),
                "生年月日", #1/2/1970#, "所属コード", dept, "消防団コード", brigade, "郵便番号", "100-0001",
                "住所1", "東京都千代田区", "金融機関コード", "0001", "金融機関名称", "ﾃｽﾄｷﾞﾝｺｳ", "支店コード", "002",
                "支店名称", "ﾎﾝﾃﾝ", "預金種目", "1", "口座番号", "1234567", "口座名義人名", "ﾀﾞﾝｲﾝ")
            ' Read right after the insert, so each member's service and target rows point at its
            ' own new number.
            Dim no = Scalar("SELECT max(内部番号) FROM T_団員")
            ' Service starts the day after _till, m(2) years back, so it lasts exactly m(2) whole
            ' years, which matches 請求基礎勤務月 0.
            Add("T_勤務情報", "内部番号", no, "自勤務期間", _till.AddDays(1).AddYears(-m(2)), "至勤務期間", _till,
                "階級コード", m(1), "退職事由コード", 1, "退職フラグ", True, "再入団フラグ", False)
            Add("T_請求対象者", "内部番号", no, "団員番号", m(0), "請求基礎階級コード", m(1), "退職年度", year,
                "所属部門コード", dept, "請求基礎勤務年", m(2), "請求基礎勤務月", 0)
        Next
        Dim c = Open("frm4010請求作成")
        c.cmd_検索.PerformClick()
        c.cmd_全選択.PerformClick()
        c.cmd_請求データ作成.PerformClick()
        DirectCast(c, Form).Close()
        _boxes.Clear()
    End Sub

    ''' <summary>The claim dates on 4020: certified and claimed today.</summary>
    Private Shared Function Open4020() As Object
        Dim f = Open("frm4020FD作成")
        f.imdte_証明年月日.Value = Today
        ' The claim date box may be disabled; it is set only when it can take input.
        If f.imdte_請求年月日.Enabled Then f.imdte_請求年月日.Value = Today
        Return f
    End Function

    ''' <summary>The plain records of an encrypted claim file, decrypted through clsCryptFile.</summary>
    Private Function Decrypt(file As String) As Byte()
        ' A scratch file under _app, read and deleted at once.
        Dim plain As String = Path.Combine(_app, "decrypt_test.txt")
        Dim crypt As Object = New clsCryptFile()
        crypt.InFile = file
        crypt.OutFile = plain
        crypt.Password = "<ENCRYPTION_PASSWORD>"
        Assert.True(crypt.Decrypt())
        Dim bytes = IO.File.ReadAllBytes(plain)
        IO.File.Delete(plain)
        Return bytes
    End Function

    ''' <summary>Splits at CRLF; every line must be the record size.</summary>
    Private Shared Function Records(bytes As Byte(), size As Integer) As String()
        ' A record is size bytes including its CRLF. Three 760-byte records make 2280 bytes;
        ' record 1 starts at 760, its CR is at 1518 and its LF at 1519, and its text is the 758
        ' bytes before them.
        Assert.Equal(0, bytes.Length Mod size)
        Return Enumerable.Range(0, bytes.Length \ size).Select(
            Function(i)
                Assert.Equal({13, 10}, {bytes(i * size + size - 2), bytes(i * size + size - 1)})
                Return SJis.GetString(bytes, i * size, size - 2)
            End Function).ToArray()
    End Function

    ' ---- jobs ----

    <Fact>
    Public Sub ClaimFileToDataFolder_WritesEncryptedRecords_And4050ReadsThem()
        MakeClaim("123456")
        Dim f = Open4020()
        Assert.Equal("550", f.lbl_請求金額.Text)
        f.cmd_HD作成.PerformClick()
        Assert.Equal("処理が終了しました。", f.lbl_メッセージ.Text)

        Dim file As String = Path.Combine(_app, "data", "SEIKYU" & Today.ToString("yyyyMMdd") & "1.txt")
        Assert.True(IO.File.Exists(file))
        ' The plain records start with TAIDATAS, so these bytes differ only when the file on disk
        ' is encrypted.
        Assert.NotEqual("TAI", SJis.GetString(IO.File.ReadAllBytes(file), 0, 3))
        Dim recs = Records(Decrypt(file), 760)
        Assert.Equal(3, recs.Length)
        Dim head = recs(0)
        ' The header holds the identification code and three copies of today's date, and it ends
        ' with the total 550 and the member count 2 in zero-filled fields.
        Assert.Equal("TAIDATAS20000001" & Today.ToString("yyyyMMdd") & Today.ToString("yyyyMMdd") & Today.ToString("yyyyMMdd") & "0005500002",
                     head.Substring(0, 50))
        ' Member records: claim number, pages, body, kana and kanji name, base rank, years, months, amount (千円).
        Assert.Equal("0000010101", recs(1).Substring(0, 10))
        ' Kanji fields are padded with full-width spaces; the kana field below has half-width
        ' padding, so plain Trim is used there.
        Assert.Equal("テスト市", recs(1).Substring(14, 25).TrimEnd("　"c))
        Assert.Equal("ﾀﾞﾝｲﾝ101", recs(1).Substring(64, 25).Trim())
        ' The name was stored as 団員101 with ASCII digits; the file holds full-width digits.
        Assert.Equal("団員１０１", recs(1).Substring(89, 13).TrimEnd("　"c))
        ' Rank 3, years 15, months 00, amount 0400; the next member is rank 7, 08 years, 00
        ' months, 0150.
        Assert.Equal("315000400", recs(1).Substring(130, 9))
        Assert.Equal("708000150", recs(2).Substring(130, 9))
        Assert.Equal("TAIDATAS20", Scalar("SELECT 識別コード FROM T_請求書"))

        ' 4050 reads the same file back (the CD/other-than-FD path), and refuses a file that is not claim data.
        Dim c = Open("frm4050FD確認")
        ' A private routine, so reflection calls it with a path: first the data-folder file, then
        ' a file that is not claim data.
        Dim show = c.GetType().GetMethod("fs_ファイル表示", BindingFlags.NonPublic Or BindingFlags.Instance)
        show.Invoke(c, {file, 1})
        Assert.Equal("処理が終了しました。", c.lbl_メッセージ.Text)
        Assert.Equal("550", c.lbl_請求金額.Text)
        Assert.Equal("2", c.lbl_請求人数.Text)
        ' This file was made without bank data; the drive test below makes one with bank data and
        ' expects this label to be shown.
        Assert.False(c._Label1_0.Visible)
        Dim other As String = Path.Combine(_app, "seikyu_other.txt")
        IO.File.WriteAllText(other, "これは請求データではありません" & vbCrLf)
        show.Invoke(c, {other, 1})
        Assert.Equal("請求データではありません。選択しなおして下さい。", c.lbl_メッセージ.Text)
        IO.File.Delete(other)
    End Sub

    <Fact>
    Public Sub ClaimFileToRemovableDrive_WithBankData_And4050ReadsTheDrive()
        ' The certifying code differs from the billing code 123456, and this test expects the
        ' bank-data check box to be visible.
        MakeClaim("654321")
        Directory.CreateDirectory("A:")
        Dim f = Open4020()
        Assert.True(f.chk_追加情報.Visible)
        f.chk_追加情報.Checked = True
        f.cmd_FD作成.PerformClick()
        Assert.Equal("処理が終了しました。", f.lbl_メッセージ.Text)

        Dim files = Directory.GetFiles("A:")
        Assert.Equal({"SEIKYU" & Today.ToString("yyyyMMdd") & "1.txt"}, files.Select(Function(x) Path.GetFileName(x)).ToArray())
        ' With bank data the records are 1067 bytes and the code is TAIDATAS30, where the file
        ' without it used 760 bytes and TAIDATAS20.
        Dim recs = Records(Decrypt(files(0)), 1067)
        Assert.Equal("TAIDATAS30", recs(0).Substring(0, 10))
        Assert.Contains("0001", recs(1))
        Assert.Contains("1234567", recs(1))
        Assert.True(CBool(Scalar("SELECT 口座情報フラグ FROM T_請求書")))

        Dim c = Open("frm4050FD確認")
        c.cmd_FD表示.PerformClick()
        Assert.Equal("処理が終了しました。", c.lbl_メッセージ.Text)
        Assert.Equal("550", c.lbl_請求金額.Text)
        Assert.True(c._Label1_0.Visible)
    End Sub

    <Fact>
    Public Sub FloppyChecks_MissingOrUsedDriveStopsWithTheCodesMessage()
        MakeClaim("123456")
        Dim f = Open4020()
        f.cmd_FD作成.PerformClick()
        ' No "A:" folder yet, so the drive is not ready.
        Assert.Equal("ﾄﾞﾗｲﾌﾞの準備ができていないかﾌｫｰﾏｯﾄされていません。確認して下さい。", f.lbl_メッセージ.Text)
        Directory.CreateDirectory("A:")
        ' Any file on the disk stops 4020, and the file is left in place.
        IO.File.WriteAllText("A:/old.txt", "x")
        f.cmd_FD作成.PerformClick()
        Assert.Equal("フォーマット済のフロッピーディスクを使用して下さい。", f.lbl_メッセージ.Text)
        Assert.Equal({"old.txt"}, Directory.GetFiles("A:").Select(Function(x) Path.GetFileName(x)).ToArray())
    End Sub

    <Fact>
    Public Sub CryptFile_RoundTripRestoresTheBytes_OnlyWithTheSamePassword()
        Dim plain As String = Path.Combine(_app, "crypt_plain.txt")
        Dim enc As String = Path.Combine(_app, "crypt_enc.txt")
        Dim back As String = Path.Combine(_app, "crypt_back.txt")
        Dim data = SJis.GetBytes(String.Concat(Enumerable.Repeat("TAIDATAS20請求データ", 300)))
        IO.File.WriteAllBytes(plain, data)
        Dim crypt As Object = New clsCryptFile()
        crypt.InFile = plain : crypt.OutFile = enc : crypt.Password = "<ENCRYPTION_PASSWORD>"
        Assert.True(crypt.Encrypt())
        Dim cipher = IO.File.ReadAllBytes(enc)
        Assert.Equal(data.Length, cipher.Length)
        Assert.NotEqual(data, cipher)
        crypt.InFile = enc : crypt.OutFile = back
        Assert.True(crypt.Decrypt())
        Assert.Equal(data, IO.File.ReadAllBytes(back))
        ' A wrong password still makes Decrypt return True; only the output shows it, as bytes
        ' unlike the plaintext.
        crypt.Password = "other"
        Assert.True(crypt.Decrypt())
        Assert.NotEqual(data, IO.File.ReadAllBytes(back))
        For Each p In {plain, enc, back}
            IO.File.Delete(p)
        Next
    End Sub

    <Fact>
    Public Sub CryptFile_DecryptsAHiddenFile()
        Dim plain As String = Path.Combine(_app, "crypt_plain.txt")
        Dim enc As String = Path.Combine(_app, ".crypt_hidden.txt")
        Dim data = SJis.GetBytes("TAIDATAS20請求データ")
        IO.File.WriteAllBytes(plain, data)
        Dim crypt As Object = New clsCryptFile()
        crypt.InFile = plain : crypt.OutFile = enc : crypt.Password = "<ENCRYPTION_PASSWORD>"
        Try
            Assert.True(crypt.Encrypt())
            ' Under Mono a name starting with a dot is a hidden file.
            Assert.Equal(FileAttributes.Hidden, IO.File.GetAttributes(enc) And FileAttributes.Hidden)
            Assert.Equal(data, Decrypt(enc))
        Finally
            IO.File.Delete(plain)
            IO.File.Delete(enc)
        End Try
    End Sub

End Class
