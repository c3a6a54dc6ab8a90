''' <summary>
''' Converts an older Access database (.mdb or .accdb) into a new .accdb built from a template, then
''' reports the outcome to the user. ConvDB backs up the selected file, hands the backup to Execute,
''' and turns Execute's numeric result (0 for success, 1 to 6 for specific failures) into a message
''' and a log entry. Execute checks the file and its version stamp through SourceVersionCheck and
''' copies the template. It then walks the source's table list and copies each recognized table's
''' rows, using column lists built by MakeConvertCols. Tables whose key values must be kept go
''' through a work table made by CreateConvertTable. Finally it checks how many tables were
''' recognized, then either stamps the new version through VersionSet or removes the partial output
''' through DeleteFile.
''' </summary>
Public Class MdbConvert

    ' 新旧db差異吸収用定数
    Const StrSourceVersionDemand = "9"          '旧システムバージョン（Likeクエリ条件用（パッチ対応））
    ''' <summary>
    ''' The three version constants are compared with the first character of the source's version
    ''' stamp: StrSourceVersionDemand applies to .mdb and StrSourceVersionDemandAccdb to .accdb when
    ''' the system flag is 0, and StrSourceVersionUnion applies to any other flag.
    ''' </summary>
    Const StrSourceVersionDemandAccdb = "1"     'Accdb旧システムバージョン（Likeクエリ条件用（パッチ対応））
    Const StrSourceVersionUnion = "8"           '共通システムバージョン（Likeクエリ条件用（パッチ対応））

    ''' <summary>
    ''' Suffix appended to a table name to form a temporary work table, e.g. T_団員 becomes T_団員_work;
    ''' it is created and dropped within a single table's pass in Execute.
    ''' </summary>
    Const StrAutoNumberTable = "_work"          'オートナンバー用退避テーブル名


    ''' <summary>
    ''' バージョンアップ実行処理
    ''' </summary>
    ''' <param name="strMdbFileName"></param>
    ''' <param name="strDefaultFileName"></param>
    ''' <param name="intSystemFlag"></param>
    ''' <param name="strSelectFileName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Execute(ByVal strMdbFileName As String,
                            ByVal strDefaultFileName As String,
                            ByVal intSystemFlag As Integer,
                            ByVal strSelectFileName As String) As Integer
        ' db接続
        Dim db As New MdbAccess
        ' db reads the source file and dbNew writes the copied template; both are disconnected in
        ' the inner Finally on every exit path.
        Dim dbNew As New MdbAccess
        ' テーブル一覧
        Dim dtTableList As DataTable

        ' intTableLoopCount is how many recognized tables the source must contain under flag 0;
        ' intTableCount counts every table in the source list, while intAcceptCount counts only
        ' those named in cnvTable.
        Dim intTableLoopCount As Integer
        Dim intTableCount As Integer
        Dim intAcceptCount As Integer
        Dim intRtn As Integer

        Dim mcrTable As Cursor  ' カーソルオブジェクト格納用

        Dim strSourceFile As String
        Dim strNewFile As String
        Dim strInsCols As String
        Dim strSelCols As String

        Dim mfiSourceFile As System.IO.FileInfo
        Dim strDefaultDir As String

        ' blnRet False marks the output file for deletion in the outer Finally; the early results
        ' 1, 2 and 5 leave it True, so no delete is attempted for them.
        Dim blnRet As Boolean

        intAcceptCount = 0
        intTableLoopCount = 0
        intTableCount = 0
        blnRet = True
        intRtn = 0

        mfiSourceFile = New System.IO.FileInfo(strMdbFileName)

        ' 実行可能対象テーブル名称定義
        Dim cnvTableArray1 As String() = {"T_階級コード", "T_勤務情報", "T_個人別調書勤務", "T_個人別調書除算",
                                   "T_個人別調書団員", "T_支給情報", "T_所属コード", "T_除算情報", "T_除算理由コード",
                                   "T_消防団", "T_請求書", "T_請求書番号", "T_請求対象者", "T_続柄コード", "T_退職事由コード",
                                   "T_団員", "T_団体", "T_表彰コード", "T_表彰情報", "T_累計", "T_構成団体情報", "T_振込元金融機関情報"}
        ' cnvTable holds 22 names, but under flag 0 the final count check requires exactly 20
        ' matches for a .mdb source, so two of the listed names must be absent from such a source.
        Dim cnvTable As ArrayList = New ArrayList(cnvTableArray1)
        ' コード系テーブル前提条件にて旧テーブルす存在しない場合実行をスキップする
        Dim cnvSkipTableArray As String() = {"T_階級コード", "T_所属コード", "T_除算理由コード",
                                             "T_消防団", "T_続柄コード", "T_退職事由コード", "T_表彰コード", "T_表彰情報", "T_累計"}
        ' Tables in cnvSkipTable are emptied in the new file before their rows are copied, so the
        ' template's own rows are replaced by the source's rows rather than mixed with them.
        Dim cnvSkipTable As ArrayList = New ArrayList(cnvSkipTableArray)

        ' Name of the table whose rows are checked for a negative 団員番号; one such row stops the
        ' conversion with result 6.
        Dim codeMst As String    ' コードマスタ（スキップ対象チェック用）

        ' ※添字値が各システムの区分値に対応している
        Dim cnvOtherIdColTable() As ArrayList = {
            New ArrayList(New String() {"T_消防団", "T_団員"}),
            New ArrayList(New String() {"T_請求書"})
        }


        codeMst = "T_団員"
        strSourceFile = ""
        strNewFile = ""

        ' The cursor current at entry is saved so it can be reassigned after DoEvents below.
        mcrTable = System.Windows.Forms.Cursor.Current
        strInsCols = ""
        strSelCols = ""

        Try
            Try
                ' Expected match count for a .mdb source; raised to 22 when an .accdb source adds
                ' two more code tables.
                intTableLoopCount = 20

                ' ファイル存在チェック
                If Not System.IO.File.Exists(strMdbFileName) Then
                    ' 該当ファイルなし
                    Return 1
                End If

                ' 拡張子チェック
                If LCase(mfiSourceFile.Extension) <> ".mdb" And LCase(mfiSourceFile.Extension) <> ".accdb" Then
                    ' 取込対象外ファイル
                    Return 5
                End If

                ' .accdb sources carry two extra code tables, which are converted and emptied
                ' first like the other code tables, and the expected count grows by two to match.
                If LCase(mfiSourceFile.Extension) = ".accdb" Then

                    ' accdb対象テーブル追加
                    '　コード系テーブル
                    cnvTable.Add("T_職業コード")
                    cnvTable.Add("T_就業形態コード")

                    cnvSkipTable.Add("T_職業コード")
                    cnvSkipTable.Add("T_就業形態コード")

                    intTableLoopCount = 22

                End If

                ' Template and output both sit in the directory of the running assembly;
                ' strDefaultFileName is appended without a separator, so it must start with a
                ' backslash, as ConvDB's "\default\default.accdb" does.
                strDefaultDir = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

                strSourceFile = strDefaultDir & strDefaultFileName
                ' Only the base name of strSelectFileName is used, e.g. "abc.mdb" gives abc.accdb
                ' in the assembly directory.
                strNewFile = strDefaultDir & "\" & System.IO.Path.GetFileNameWithoutExtension(strSelectFileName) & ".accdb"

                ' The version check runs before the template copy, so a rejected source (result 2)
                ' leaves any existing output file untouched; the copy itself overwrites an
                ' existing file.
                db.Connect(strMdbFileName)

                ' バージョンチェック
                If Not SourceVersionCheck(db, intSystemFlag, LCase(mfiSourceFile.Extension)) Then
                    ' 取込不可バージョン
                    Return 2
                End If

                'バージョンが最新ならコンバートするためのテンプレートをコピー
                System.IO.File.Copy(strSourceFile, strNewFile, True)

                ' 新DB接続
                dbNew.Connect(strNewFile)

                ' テーブル一覧取得
                dtTableList = db.GetTableList()

                ' A missing table list is treated as a failure: blnRet False makes the outer
                ' Finally delete the freshly copied template.
                If dtTableList Is Nothing Then
                    ' 旧データ取得不可
                    blnRet = False
                    Return 3
                End If

                ' Pending messages are processed, then the saved cursor is reassigned so message
                ' processing does not leave a different cursor showing.
                System.Windows.Forms.Application.DoEvents()

                ' カーソル復帰
                System.Windows.Forms.Cursor.Current = mcrTable

                ' テーブル数分ループ
                For Each row As DataRow In dtTableList.Rows

                    ' テーブル名取得
                    Dim strTableName As String = row.ItemArray(2).ToString()

                    'カウント
                    intTableCount += 1

                    ' 対象テーブル以外はスルー
                    If cnvTable.IndexOf(strTableName) = -1 Then
                        Continue For
                    End If

                    ' Only names matched exactly (case-sensitive string equality in
                    ' ArrayList.IndexOf) count toward the final table-count check; the name is
                    ' read from the third column of each table-list row.
                    intAcceptCount += 1

                    'コード系の場合、事前に新旧テーブル同じになっているためデリート実行
                    If cnvSkipTable.IndexOf(strTableName) >= 0 Then
                        ' Code tables arrive pre-filled in the template; deleting them first keeps
                        ' the copied rows from duplicating or clashing with those rows.
                        dbNew.Execute("delete from " & strTableName)
                    End If

                    ' データ取得
                    Dim 旧DB As DataSet = db.GetTable(strTableName)

                    ' Every row is visited before any row of this table is written, and each row
                    ' is switched to the Added state so it is treated as a new row; an invalid
                    ' T_団員 row therefore stops the run before that table is stored.
                    For Each rowData As DataRow In 旧DB.Tables(strTableName).Rows

                        ' Example: a T_団員 row with 団員番号 = -1 returns 6, and blnRet False makes the
                        ' outer Finally delete the output file, including any tables already
                        ' copied.
                        If codeMst = strTableName AndAlso rowData("団員番号") < 0 Then
                            blnRet = False
                            ' エラー終了
                            Return 6

                        End If

                        ' データの状態を新規レコードにする（コード系ですでにデータがある場合と更新レコードでの重複対策
                        rowData.SetAdded()
                    Next

                    ' Both lists are reset for each table because MakeConvertCols appends to them
                    ' through ByRef.
                    strInsCols = ""
                    strSelCols = ""

                    'INSERT処理への事前退避作業
                    MakeConvertCols(dbNew, db, strTableName, strInsCols, strSelCols)

                    ' intSystemFlag is used as an index here: 0 selects T_消防団 and T_団員 for the
                    ' work-table path, 1 selects T_請求書, and any other value raises an index
                    ' exception.
                    If cnvOtherIdColTable(intSystemFlag).IndexOf(strTableName) >= 0 Then
                        '消防団、団員
                        '事前作成済みテンプレートファイルを使用する場合のテーブル作成SQL発行
                        CreateConvertTable(dbNew, strTableName)
                        ' Reading the work table gives a DataTable with its layout, into which the
                        ' source rows are merged and then written back by SetTable. INSERT ...
                        ' SELECT then moves them into the real table using the MakeConvertCols
                        ' lists, and the work table is dropped so it does not stay in the output
                        ' file.
                        Dim 旧DBAtoNumCol As DataTable = dbNew.Query("select * from " & strTableName & StrAutoNumberTable)

                        'DB合併
                        旧DBAtoNumCol.Merge(旧DB.Tables(strTableName), True)

                        'DBフィールド挿入メソッド
                        dbNew.SetTable(旧DBAtoNumCol, strTableName & StrAutoNumberTable, 1, strSelCols)

                        '移行処理
                        dbNew.Execute(String.Format("INSERT INTO {0} ({1}) select {2} from {3} ",
                                                    strTableName,
                                                    strInsCols,
                                                    strSelCols,
                                                    strTableName & StrAutoNumberTable))

                        '退避用テーブルを削除
                        dbNew.Execute(String.Format("drop table {0} ",
                                                    strTableName & StrAutoNumberTable))

                    Else
                        ' 通常（そのままダンプで行ける）場合
                        ' データ挿入
                        dbNew.SetTable(旧DB, strTableName, 1, strSelCols)
                    End If

                Next row

                ' Under flag 0, the number of recognized tables must equal intTableLoopCount (20
                ' for .mdb, 22 for .accdb); for example, a .mdb source with 19 recognized tables
                ' gives result 4.
                If intSystemFlag = 0 Then

                    ' システム毎の移行対象テーブル数とループ回数が
                    ' 一致していない場合は共通システム以外
                    If intAcceptCount <> intTableLoopCount Then
                        blnRet = False
                    End If

                Else
                    ' Any other flag requires exactly 14 recognized tables; a mismatch in either
                    ' branch leaves the new file unstamped, returns 4 and has the file deleted.
                    If intAcceptCount <> 14 Then
                        blnRet = False
                    End If

                End If

                ' データ更新実行
                If blnRet Then
                    ' 「0：正常実行」
                    VersionSet(dbNew)
                Else
                    ' エラー終了（テーブル数不正）
                    intRtn = 4
                End If

            Catch ex As Exception
                ' An exception after at least one table has been seen marks the output for
                ' deletion, while one raised earlier (for example while copying the template)
                ' leaves the file in place; the exception is rethrown to ConvDB either way.
                If intTableCount > 0 Then
                    blnRet = False
                End If
                Throw ex
            Finally
                ' db切断
                db.DisConnect()
                db = Nothing
                ' This cleanup runs on every return inside the Try, including the early ones
                ' before dbNew was connected.
                dbNew.DisConnect()
                dbNew = Nothing
            End Try

        Catch exp As Exception
            Throw exp
        Finally
            ' By the time the partial output is deleted below, both connections are closed and a
            ' collection has run.
            System.GC.Collect()

            ' エラーがあれば作成途中の変換ファイルを削除
            If Not blnRet Then
                DeleteFile(strNewFile)
            End If

        End Try

        ' Reached only after the table loop: 0 on success, 4 on a table-count mismatch.
        Return intRtn

    End Function

    ''' <summary>
    ''' mdbファイルの削除
    ''' </summary>
    ''' <param name="strFile">mdbファイルのフルパス</param>
    ''' <remarks></remarks>
    Private Sub DeleteFile(ByVal strFile As String)

        ' Makes up to five delete attempts in immediate succession; each failure is swallowed, so
        ' nothing is reported if all five fail.
        Dim intCount As Integer

        ' An empty path or a missing file skips deletion entirely.
        If strFile <> "" And System.IO.File.Exists(strFile) Then

            '削除できない場合は再試行（最大5回）
            For intCount = 0 To 4
                Try

                    System.IO.File.Delete(strFile)

                    Exit Sub

                Catch ex As Exception

                End Try

            Next

        End If

    End Sub

    ''' <summary>
    ''' 自動処理でバージョンアップ可能かのチャック
    ''' </summary>
    ''' <param name="db"></param>
    ''' <param name="intSystemFlag"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SourceVersionCheck(ByVal db As MdbAccess,
                                        ByVal intSystemFlag As Integer,
                                        ByVal strExtension As String) As Boolean

        ' Returns True only when the first character of バージョン情報 in the first row of T_バージョン情報
        ' matches the constant chosen from the flag and extension; any exception, such as a
        ' missing table, is swallowed and gives False. Example: flag 0, .mdb, stamp "912" gives
        ' "9" and a match, while the same stamp on an .accdb gives False.
        Dim blnReturn As Boolean = False
        Dim dt As DataTable = Nothing
        Dim strVersion As String = ""

        Try
            If db Is Nothing Then
                Return blnReturn
            End If

            If intSystemFlag = 0 Then
                If LCase(strExtension) = ".mdb" Then
                    strVersion = StrSourceVersionDemand
                ElseIf LCase(strExtension) = ".accdb" Then
                    strVersion = StrSourceVersionDemandAccdb
                Else
                    Return blnReturn
                End If

            Else
                strVersion = StrSourceVersionUnion
            End If

            dt = db.Query("select バージョン情報 from T_バージョン情報")

            ' An empty version table also gives False.
            If dt.Rows.Count > 0 Then
                If Left(dt.Rows(0).Item("バージョン情報").ToString, 1) = strVersion Then
                    blnReturn = True
                End If
            End If
        Catch ex As Exception

        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
                dt = Nothing
            End If
        End Try

        Return blnReturn

    End Function

    ''' <summary>
    ''' バージョンアップ作業時に現在のシステムバージョンをセットする為の処理
    ''' </summary>
    ''' <param name="db"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function VersionSet(ByVal db As MdbAccess) As Boolean
        ' Writes the application's major version followed by "00" into every row of T_バージョン情報,
        ' since the update has no WHERE clause (e.g. major 3 gives "300"); Execute does not use
        ' the returned value.
        Dim blnReturn As Boolean = False
        Dim strSql As String = ""

        Try

            If db Is Nothing Then
                Return blnReturn
            End If
            db.Execute("update T_バージョン情報 set バージョン情報 = '" &
                       My.Application.Info.Version.Major.ToString & "00'")

        Catch ex As Exception
            Throw ex
        End Try
        Return blnReturn
    End Function

    ''' <summary>
    ''' 事前に作成済みのテンプレートファイルを見てコンバート
    ''' のためのチェック処理とテーブル複製処理
    ''' </summary>
    ''' <param name="db">操作しているDB</param>
    ''' <param name="strTableName">テーブル名</param>
    ''' <returns>成功したかのチェック</returns>
    ''' <remarks></remarks>
    Private Function CreateConvertTable(db As MdbAccess, ByVal strTableName As String) As Boolean

        ' Maps each table that takes the work-table path to the key column that is widened to
        ' long; every name in cnvOtherIdColTable has an entry here.
        Dim cnvConstraintTable As Hashtable = New Hashtable          '対象テーブル名とコンバートを実行するフィールド名が一致しなければ、移行をスキップ
        'コンバート用事前作成済みテンプレートファイル内テープルキー
        cnvConstraintTable("T_消防団") = "消防団コード"
        cnvConstraintTable("T_団員") = "内部番号"
        cnvConstraintTable("T_請求書") = "受付番号"

        '存在チェックのためのチェック
        If Not cnvConstraintTable.ContainsKey(strTableName) Then
            ' An unlisted name returns False without creating a work table, and Execute does not
            ' check this result.
            Return False
        End If

        ' SELECT INTO copies the new file's table, layout and any rows, into the _work table; {1}
        ' is the target and {0} the source.
        db.Execute(String.Format("select * into {1} from {0} ",
                                    strTableName,
                                    strTableName & StrAutoNumberTable))

        ' フィールドサイズ等の変更処理
        db.Execute(String.Format("alter table {0} alter column {1} long;",
                                    strTableName & StrAutoNumberTable,
                                    cnvConstraintTable(strTableName)))

        Return True

    End Function

    ''' <summary>
    ''' コンバート用insert,select句作成
    ''' </summary>
    ''' <param name="defaultDb">事前に作成したテンプレートDB</param>
    ''' <param name="convertDb">コンバートを行っているメインの内部DB</param>
    ''' <param name="strTableName">対象テーブル名</param>
    ''' <param name="strInsCols">引数として回ってくるinsert更新後フィールド(参照)</param>
    ''' <param name="strSelCols">引数として回ってくる旧DBからとりだす旧フィールド(参照)</param>
    ''' <remarks></remarks>
    Private Sub MakeConvertCols(defaultDb As MdbAccess,
                                convertDb As MdbAccess,
                                ByVal strTableName As String,
                                ByRef strInsCols As String,
                                ByRef strSelCols As String)


        ' Here convertDb is the source and defaultDb the template, because Execute passes dbNew
        ' first. Columns follow the template's order; each is selected by name when the source has
        ' it, otherwise as an empty string literal. Example: template A,B,C and source A,C give
        ' strInsCols "A,B,C" and strSelCols "A,'' As B,C"; columns found only in the source are
        ' dropped.
        Dim dstConvTable As DataSet = convertDb.GetTable(strTableName)
        Dim dstDefTable As DataSet = defaultDb.GetTable(strTableName)
        Dim strColName As String = ""

        '旧DBとデフォルト作成済みDBのフィールド一覧取得処理
        For i As Integer = 0 To dstDefTable.Tables(0).Columns.Count - 1
            strColName = dstDefTable.Tables(0).Columns(i).ToString

            ' 追加するフィルドの間にカンマをセット
            If Not IsDBNullEx(strSelCols) Then
                ' Whether a comma is added depends on IsDBNullEx applied to the select list built
                ' so far; Execute passes both strings empty.
                strInsCols = strInsCols & ","
                strSelCols = strSelCols & ","
            End If

            ' 更新元にそのカラム名が無い場合''
            If dstConvTable.Tables(0).Columns.Contains(strColName) Then
                strSelCols = strSelCols & strColName
            Else
                strSelCols = strSelCols & "'' As " & strColName
            End If

            strInsCols = strInsCols & strColName


        Next

    End Sub


    ''' <summary>
    ''' 旧バージョンデータコンバート処理
    ''' </summary>
    ''' <param name="disp">フォーム</param>
    ''' <param name="strSelectDbPath">選択したデータベースのパス</param>
    ''' <param name="strActionName">処理名</param>
    ''' <param name="intActionPlace">コンバート操作を行う処理群
    ''' </param>
    ''' <param name="strMsg"></param>
    ''' <returns>成功失敗</returns>
    ''' <remarks></remarks>
    Public Function ConvDB(ByVal disp As Form,
                           ByVal strSelectDbPath As String,
                           ByVal strActionName As String,
                           ByVal intActionPlace As Integer,
                           ByRef strMsg As String) As Boolean
        ''' intActionPlaceの値が、０の場合
        '''メイン画面でのファイル選択処理
        ''' 1の場合
        ''' ログイン画面での定型処理

        Dim db As New MdbAccess                         'DB接続
        ' Works on a timestamped backup copy instead of the selected file, and turns Execute's
        ' result code into strMsg and an error-log entry; exceptions from Execute are not caught
        ' here.
        Dim log As New OutputLog                        'エラー出力用
        Dim blnRet As Boolean = False                   '返り値用

        Dim strBackUpFilePath As String                 'バックアップ用
        Dim strSelectExtension As String                'コンバート対象DBの拡張子
        Dim strConvFileName As String                   'コンバート後ファイル

        '必要ファイルの存在チェック
        If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\default\default.accdb") Then
            ' Without the template, Execute could not build the new file, so after logging the
            ' application is ended with End.
            MsgBox("コピー元のデータベース(..\default\default.accdb)が存在しません。", MsgBoxStyle.Critical, "新退職報償金システム")
            log.ErrorLog(strActionName,
                         "ConvDB",
                         "コピー元のデータベース(..\default\default.accdb)が存在しません。")
            End
        End If

        ' Execute saves this wait cursor and reassigns it after DoEvents.
        disp.Enabled = False
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Select Case intActionPlace
            Case 0
                '初期設定パスなのに同名のdbがある場合、0は初期設定パス、1はログインパス
                If System.IO.File.Exists(db.DBPath & System.IO.Path.GetFileNameWithoutExtension(strSelectDbPath) & ".accdb") Then
                    ' Under action place 0, an existing .accdb with the same base name in
                    ' db.DBPath blocks conversion only when the source extension is exactly
                    ' ".mdb"; this comparison is case-sensitive, unlike the one in Execute.
                    strSelectExtension = System.IO.Path.GetExtension(strSelectDbPath)
                    If strSelectExtension = ".mdb" Then
                        MsgBox("同名のDBが存在する為、コンバートすることはできません。", MsgBoxStyle.Question, "新退職報償金システム")
                        Return blnRet
                    End If
                End If
            Case 1
                '最新バージョンに更新
                If System.IO.File.Exists(db.DBPath & System.IO.Path.GetFileNameWithoutExtension(strSelectDbPath) & ".accdb") Then
                    MsgBox("データベースが最新バージョンではありません。最新バージョンに更新します。", MsgBoxStyle.Question, "新退職報償金システム")
                End If
        End Select


        ' Output name is the source's base name plus .accdb, e.g. C:\data\abc.mdb gives abc.accdb.
        strConvFileName = System.IO.Path.GetFileNameWithoutExtension(strSelectDbPath) & ".accdb"

        'バックアップ用ファイルパス名
        strBackUpFilePath = db.DBPath & "backup\" & System.IO.Path.GetFileNameWithoutExtension(strSelectDbPath) & "_" & VB6Format(Now, "yyyyMMddHHmmss") & System.IO.Path.GetExtension(strSelectDbPath)

        '更新前のバックアップ作成
        System.IO.Directory.CreateDirectory(db.DBPath & "backup")
        ' The backup folder is created first if missing; the copy does not overwrite, so a backup
        ' with the same second-resolution name (two runs on one file within a second) makes it
        ' throw.
        System.IO.File.Copy(strSelectDbPath, strBackUpFilePath)

        ' From here Execute reads only the backup, so the originally selected file is never opened
        ' for conversion.
        strSelectDbPath = strBackUpFilePath

        ' Flag 0 is passed, so T_消防団 and T_団員 take the work-table path and the 20/22 table counts
        ' apply.
        Select Case Execute(strSelectDbPath, "\default\default.accdb", 0, strConvFileName)

            Case 0

                MsgBox("旧バージョンデータのコンバート処理が完了しました。", MsgBoxStyle.Information, "新退職報償金システム")

                'フレームの表示用データ消防団数をセット
                Dim files() As String = System.IO.Directory.GetFiles(db.DBPath, "*.accdb", System.IO.SearchOption.TopDirectoryOnly)
                ' On success, the number of .accdb files directly in db.DBPath is stored in
                ' glng消防団数.
                glng消防団数 = files.Length

                blnRet = True
            Case 1
                strMsg = "該当ファイルが存在しません。確認して下さい。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "該当ファイルが存在しません。確認して下さい。")
            Case 2
                strMsg = "選択されたファイルは取込可能なバージョンではありません。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "選択されたファイルは取込可能なバージョンではありません。")
            Case 3
                strMsg = "旧バージョンデータを取得することができませんでした。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "旧バージョンデータを取得することができませんでした。")
            Case 4
                strMsg = "旧バージョンデータのテーブル数が不正です。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "旧バージョンデータのテーブル数が不正です。")
            Case 5
                strMsg = "取込対象外のファイルです。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "取込対象外のファイルです。")
            Case 6
                strMsg = "ｴﾗｰﾃﾞｰﾀがあるためｺﾝﾊﾞｰﾄできません。"
                log.ErrorLog(strActionName,
                             "ConvDB",
                             "ｴﾗｰﾃﾞｰﾀがあるためｺﾝﾊﾞｰﾄできません。")
            Case Else
                ' An unexpected code sets a message but writes no log entry.
                strMsg = "旧バージョンデータのコンバートに失敗しました。"
        End Select

        ' strMsg is not cleared here, so any message, including one already held by the caller's
        ' variable, leads to gs_変更赤色 being called on the form.
        If Not IsDBNullEx(strMsg) Then
            ' 実行エラー
            gs_変更赤色(disp)
        End If

        Return blnRet

    End Function

End Class
