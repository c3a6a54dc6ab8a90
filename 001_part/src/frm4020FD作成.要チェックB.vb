' Builds the invoice report data and runs the pre-output member warning checks for this form.
' fs_請求書印刷 copies the first T_請求書 row into a dataset whose schema comes from an embedded resource,
' then passes it to ReportController.Preview with a list of report detail numbers. fs_請求データ警告チェック
' goes through page-1 members in 通しページ order and applies three checks. Each match is collected
' into one of three form-level arrays, and the warning message is shown if anything matched. The
' loop stores the current member in form fields (flng内部番号, fdte退職年月日, fstr直近退職年月日) before calling
' ffbln_要チェックB判定, which reads them and has fs_配列セット_要チェックB用 refill the shared g-prefixed work
' arrays.
Imports GrapeCity.Win.Editors

Partial Class frm4020FD作成
    Inherits System.Windows.Forms.Form

    '**********************************************************************************
    '   帳票印刷
    '   【機能】
    '       請求書印刷処理
    '   【引数】
    '       なし
    '   【戻値】
    '       なし
    '**********************************************************************************
    Private Sub fs_請求書印刷()

        ' Holds the report detail numbers passed to Preview: {3} for a normal invoice, or {3, 4}
        ' when the billing body differs from the certifying body.
        Dim lstDelReportDetail() As Integer
        ' Despite the g prefix, this is a local decided from the first invoice row and read only
        ' after the inner Try, when the detail list is built.
        Dim gflgBetsuDanntai As Boolean
        Dim w_SQL As String                       'SQL分格納
        Dim w_印刷日FROMTO As String
        Dim db As MdbAccess = New MdbAccess       'DBアクセスクラス
        Dim dr_WK As DataRow
        Dim ds As DataSet
        Dim dtsWork As DataTable
        Dim dt_請求書 As DataTable = Nothing      '処理対象レコード格納
        Dim dt_WK請求書 As DataTable = Nothing    '処理対象レコード格納
        dtsWork = Nothing
        dr_WK = Nothing
        ds = New DataSet()
        Dim rpt As ReportController = New ReportController

        Try
            ' DBオープン
            If Not db.ConnectCurrentDB(gstr消防団DB名称) Then gs_システムエラー処理(lbl_処理名.Text, "fs_請求書印刷", True, "")

            'データセット作成
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            ' Loads only the schema (tables and columns) from the embedded ReportDataSet.xsd, so
            ' ds.Tables("T_請求書") exists as an empty typed table to receive the row built below.
            ds.ReadXml(asm.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)


            ' ﾄﾗﾝｻﾞｸｼｮﾝ開始
            db.BeginTransaction()

            '印刷日を算出
            If chk_印刷日.CheckState = CheckState.Checked Then
                ' The print timestamp is formatted in the Japanese era style only when the
                ' checkbox is ticked; otherwise the empty string makes the 印刷日 column Nothing
                ' further down.
                w_印刷日FROMTO = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
            Else
                w_印刷日FROMTO = ""
            End If

            Try

                ' *******請求書******************************
                'データ読込（請求書）
                w_SQL = "SELECT * FROM T_請求書 "
                ' Only Rows(0) of this result is used. An empty T_請求書 throws at the next index,
                ' which reaches the outer Catch, rolls back and rethrows.
                dt_請求書 = db.Query(w_SQL)
                dt_WK請求書 = ds.Tables("T_請求書")

                '--------------------------------------------------------------------------------------
                '基本団体と請求団体が違ったら別団体請求とする
                '--------------------------------------------------------------------------------------
                If dt_請求書.Rows(0)("請求団体コード") <> dt_請求書.Rows(0)("調書証明団体コード") Then
                    gflgBetsuDanntai = True
                Else
                    gflgBetsuDanntai = False
                End If

                dr_WK = dt_WK請求書.NewRow
                If IsDBNullEx(dt_請求書.Rows(0)("識別コード")) Then
                    dr_WK("識別コード") = Nothing
                Else
                    dr_WK("識別コード") = dt_請求書.Rows(0)("識別コード")
                End If
                dr_WK("請求書番号") = dt_請求書.Rows(0)("請求書番号")
                ' Dates are converted to era-style text before they go into the report row; 請求年月日
                ' and 証明年月日 stay Nothing when null instead of being formatted.
                dr_WK("作成年月日") = JpnFormat(dt_請求書.Rows(0)("作成年月日"), "yyyy/MM/dd", "ggge年M月d日")
                If IsDBNullEx(dt_請求書.Rows(0)("請求年月日")) Then
                    dr_WK("請求年月日") = Nothing
                Else
                    dr_WK("請求年月日") = JpnFormat(dt_請求書.Rows(0)("請求年月日"), "yyyy/MM/dd", "ggge年M月d日")
                End If
                If IsDBNullEx(dt_請求書.Rows(0)("証明年月日")) Then
                    dr_WK("証明年月日") = Nothing
                Else
                    dr_WK("証明年月日") = JpnFormat(dt_請求書.Rows(0)("証明年月日"), "yyyy/MM/dd", "ggge年M月d日")
                End If
                dr_WK("請求金額合計") = dt_請求書.Rows(0)("請求金額合計")
                dr_WK("請求人数合計") = dt_請求書.Rows(0)("請求人数合計")
                dr_WK("差額請求フラグ") = dt_請求書.Rows(0)("差額請求フラグ")
                dr_WK("請求団体コード") = dt_請求書.Rows(0)("請求団体コード")
                ' Text fields go through StuffChangingLine before they reach the report.
                dr_WK("役職名") = StuffChangingLine(dt_請求書.Rows(0)("役職名"))
                dr_WK("氏名") = StuffChangingLine(dt_請求書.Rows(0)("氏名"))
                ' Prefixes Zero(6) to the code and keeps the rightmost six characters, so the
                ' printed code always has a fixed width of six.
                dr_WK("調書証明団体コード") = Microsoft.VisualBasic.Right(Zero(6) & StuffChangingLine(dt_請求書.Rows(0)("調書証明団体コード")), 6)
                dr_WK("所在地1") = StuffChangingLine(dt_請求書.Rows(0)("所在地1"))
                dr_WK("所在地2") = StuffChangingLine(dt_請求書.Rows(0)("所在地2"))
                dr_WK("名称") = StuffChangingLine(dt_請求書.Rows(0)("名称"))
                dr_WK("責任者役職") = StuffChangingLine(dt_請求書.Rows(0)("責任者役職"))
                dr_WK("責任者氏名") = StuffChangingLine(dt_請求書.Rows(0)("責任者氏名"))
                If w_印刷日FROMTO = "" Then
                    dr_WK("印刷日") = Nothing
                Else
                    dr_WK("印刷日") = w_印刷日FROMTO
                End If

                ' Exactly one row is added, so the report gets a single invoice record.
                dt_WK請求書.Rows.Add(dr_WK)

            Catch ex As Exception
                Throw ex
            Finally
                ' Only the local query tables are released here. ds itself lives until the outer
                ' Finally, after Preview has run.
                If dt_請求書 IsNot Nothing Then
                    dt_請求書.Dispose()
                End If
                If dt_WK請求書 IsNot Nothing Then
                    dt_WK請求書.Dispose()
                End If
                dt_請求書 = Nothing
                dt_WK請求書 = Nothing
            End Try

            'コミット
            db.Commit()

            '帳票印刷
            ReDim Preserve lstDelReportDetail(0)
            ' ReDim Preserve to upper bound 0 gives a one-element array, and slot 0 gets 3.
            lstDelReportDetail(lstDelReportDetail.Length - 1) = 3
            '基本団体と請求団体が違ったら別団体請求とする
            If gflgBetsuDanntai = True Then
                '別団体請求の場合は4を追加する
                ReDim Preserve lstDelReportDetail(lstDelReportDetail.Length)
                ' The array grows to upper bound 1, so index 1 takes 4 and the list becomes {3,
                ' 4}.
                lstDelReportDetail(lstDelReportDetail.Length - 1) = 4
            End If

            rpt.Preview(lbl_処理名.Text, "fs_請求書印刷", lstDelReportDetail, ds, False, gstr消防団名)

        Catch ex As Exception
            'ロールバック
            db.RollBack()
            ' The failure propagates to the caller. The Finally still disconnects, disposes ds,
            ' resets the cursor and re-enables the form.
            Throw ex

        Finally
            db.DisConnect()
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
            ds = Nothing
            'カーソルをデフォルトに戻す。
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    '**********************************************************************************
    '   請求データ警告チェック処理
    '   【機能】
    '       請求データ警告チェック処理
    '   【引数】
    '       なし
    '   【戻値】
    '       なし
    '**********************************************************************************
    Private Sub fs_請求データ警告チェック()

        ' Set when any of the three checks matches a member; it decides whether the warning
        ' message is shown at the end.
        Dim w_要チェックフラグ As Boolean         '要チェック中フラグ
        Dim lngIdx As Integer                     'カウント
        Dim w_SQL As String                       'SQL分格納
        Dim w_証明日 As String                    '証明日or請求日
        Dim db As MdbAccess = New MdbAccess       'DBアクセスクラス
        Dim dtsWork As DataSet                    '一時データセット作成
        Dim dt_個人別調書団員 As DataTable = Nothing '処理対象レコード格納
        dtsWork = New DataSet

        Try

            Dim f As Integer

            ' DBオープン
            If Not db.ConnectCurrentDB(gstr消防団DB名称) Then gs_システムエラー処理(lbl_処理名.Text, "fs_請求データ警告チェック", True, "")

            'データセット作成
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            ' Loads the WorkDataSet schema into dtsWork, which the ranking and check routines
            ' receive as their work dataset.
            dtsWork.ReadXml(asm.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), XmlReadMode.ReadSchema)

            '請求書の要チェックフラグの初期化用
            w_要チェックフラグ = False

            '件数初期化
            flngチェック1件数 = 0
            ' The three counters are form fields holding the number of matches per check, and they
            ' also serve as the upper index of each result array.
            flngチェック2件数 = 0
            flngチェック3件数 = 0
            lngIdx = 0

            ' Upper bound 1 leaves index 0 unused. The first match goes to index 1, and each later
            ' match grows the array to its count, so entries run from 1 to the count.
            ReDim f遅延団員(1)
            ReDim f未支給団員(1)
            ReDim f準則外階級団員(1)
            '警告チェック待ちのカーソル表示
            gs_変更灰色(Me)
            lbl_メッセージ.Text = "関連ﾁｪｯｸ処理中。時間がかかる場合があります。･･･ 0" & "%終了"
            lbl_メッセージ.Refresh()

            '---------------------------------------------------------------------------------------------------------------
            '各団員(削除団員以外)のデータより要チェック項目を調査する
            '---------------------------------------------------------------------------------------------------------------
            w_証明日 = ""
            ' The reference date is 請求年月日 when entered, otherwise 証明年月日. When neither is entered
            ' it stays empty and check 1 is skipped for every member.
            If IsNothing(imdte_請求年月日.Value) Then
                If Not IsNothing(imdte_証明年月日.Value) Then
                    w_証明日 = VB6Format(imdte_証明年月日.Value, "yyyy/MM/dd")
                End If
            Else
                w_証明日 = VB6Format(imdte_請求年月日.Value, "yyyy/MM/dd")
            End If

            Try
                'データ読込(T_個人別調書団員、ただし団員ページ = 1 の団員のみ)
                w_SQL = "SELECT " &
                        "T_個人別調書団員.退職年月日, " &
                        "T_個人別調書団員.直近退職年月日, " &
                        "T_個人別調書団員.団員番号, " &
                        "T_個人別調書団員.氏名カナ, " &
                        "T_個人別調書団員.内部番号 " &
                        "FROM   T_個人別調書団員 " &
                        "WHERE  T_個人別調書団員.団員ページ = 1 " &
                        "ORDER BY T_個人別調書団員.通しページ ASC"

                dt_個人別調書団員 = db.Query(w_SQL)

                '対象件数分繰り返し
                f = 0
                ' Loops over every row; with no rows the body never runs and no warning is shown.
                Do Until dt_個人別調書団員.Rows.Count = f
                    lngIdx = lngIdx + 1

                    '退職団員の場合
                    flng内部番号 = CInt(dt_個人別調書団員.Rows(f)("内部番号"))
                    fdte退職年月日 = CDate(dt_個人別調書団員.Rows(f)("退職年月日"))
                    fstr直近退職年月日 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("直近退職年月日")), "", VB6Format(dt_個人別調書団員.Rows(f)("直近退職年月日"), "yyyy/MM/dd")))

                    'チェック1
                    If w_証明日 <> "" Then
                        ' Check 1 matches when the retirement date is on or before the reference
                        ' date moved back one year plus one day. For a reference date of 10 April,
                        ' the limit is 11 April of the previous year: retiring on the 11th
                        ' matches, and retiring on the 12th does not.
                        If fdte退職年月日 <= DateAdd(DateInterval.Day, 1, DateAdd(DateInterval.Year, -1, CDate(w_証明日))) Then
                            flngチェック1件数 = flngチェック1件数 + 1
                            w_要チェックフラグ = True
                            '2人目以降はカウント分配列要素数を追加
                            If flngチェック1件数 > 1 Then
                                ReDim Preserve f遅延団員(flngチェック1件数)
                            End If
                            '団員番号、カナ割り当て
                            With f遅延団員(flngチェック1件数)
                                ' The member number is formatted with "000000", so 123 becomes
                                ' "000123"; a null number or kana name is stored as an empty
                                ' string.
                                .str団員番号 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("団員番号")), "", VB6Format(dt_個人別調書団員.Rows(f)("団員番号"), "000000")))
                                .str該当者カナ氏名 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("氏名カナ")), "", dt_個人別調書団員.Rows(f)("氏名カナ")))
                            End With
                        End If
                    End If

                    'チェック2
                    If ffbln_要チェックB判定(db, dtsWork) = True Then
                        flngチェック2件数 = flngチェック2件数 + 1
                        w_要チェックフラグ = True
                        '2人目以降はカウント分配列要素数を追加
                        If flngチェック2件数 > 1 Then
                            ReDim Preserve f未支給団員(flngチェック2件数)
                        End If
                        '団員番号、カナ割り当て
                        With f未支給団員(flngチェック2件数)
                            .str団員番号 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("団員番号")), "", VB6Format(dt_個人別調書団員.Rows(f)("団員番号"), "000000")))
                            .str該当者カナ氏名 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("氏名カナ")), "", dt_個人別調書団員.Rows(f)("氏名カナ")))
                        End With
                    End If

                    'チェック3
                    fs_配列セット(db)   '配列にデータをセット
                    ' Ranking runs only when the first service slot holds a real rank code, and
                    ' the base-rank lookup only when gint退職月数 is non-zero, just as in
                    ' ffbln_要チェックB判定.
                    If gint勤務階級コード(1) <> 999 Then
                        gs_階級算出作成(dtsWork)       '階級算出
                        If gint退職月数 <> 0 Then
                            gs_請求基礎階級取得(db, dtsWork)
                        End If
                    End If

                    If ffbln_要チェックC判定(db, dtsWork) = True Then
                        flngチェック3件数 = flngチェック3件数 + 1
                        w_要チェックフラグ = True
                        '2人目以降はカウント分配列要素数を追加
                        If flngチェック3件数 > 1 Then
                            ReDim Preserve f準則外階級団員(flngチェック3件数)
                        End If
                        '団員番号、カナ割り当て
                        With f準則外階級団員(flngチェック3件数)
                            .str団員番号 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("団員番号")), "", VB6Format(dt_個人別調書団員.Rows(f)("団員番号"), "000000")))
                            .str該当者カナ氏名 = CStr(IIf(IsDBNullEx(dt_個人別調書団員.Rows(f)("氏名カナ")), "", dt_個人別調書団員.Rows(f)("氏名カナ")))
                        End With
                    End If

                    ' Progress is the count processed so far against the total; for example, 3 of
                    ' 8 members gives 37.5 before formatting with "0".
                    lbl_メッセージ.Text = "関連ﾁｪｯｸ処理中。時間がかかる場合があります。･･･ " & VB6Format(lngIdx * 100 / dt_個人別調書団員.Rows.Count, "0") & "%終了"
                    lbl_メッセージ.Refresh()

                    f = f + 1

                Loop
            Catch ex As Exception
                Throw ex
            Finally
                If dt_個人別調書団員 IsNot Nothing Then
                    dt_個人別調書団員.Dispose()
                End If
                dt_個人別調書団員 = Nothing
            End Try

            If w_要チェックフラグ = True Then
                ' The warning is built from the three arrays and counters filled above.
                fs_請求FDCD作成警告メッセージ作成表示()
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the connection opened at the top is always
            ' closed.
            db.DisConnect()

            '中で生成しているため、ここで開放する。
            If dtsWork IsNot Nothing Then
                dtsWork.Dispose()
            End If
            dtsWork = Nothing
        End Try

    End Sub

    '******************************************************************************
    '概要:請求データエラーチェック処理
    '機能:指定された団員が要チェックＢかどうかを判定する
    '引数:ByVal db As MdbAccess
    '           db : 操作するデータベース
    '     ByRef ds As DataSet
    '           ds : 判定に使うデータセット
    '
    '戻値: True 要チェックＢ　False 対象外
    '
    '備考:個人別情報をもとに動く
    '******************************************************************************
    Private Function ffbln_要チェックB判定(ByVal db As MdbAccess, ByRef ds As DataSet) As Boolean

        ' Set to the end date of the latest retired service period that the query finds; it is the
        ' cut-off passed to fs_配列セット_要チェックB用.
        Dim dte途中退職日 As Date
        Dim dte直近退職年月日 As Date
        Dim w_SQL As String
        Dim dt勤務情報 As DataTable = Nothing                     '処理対象レコード格納用(勤務情報）

        Try
            ' Both results are reset on every call, because the detail flag is a form field reused
            ' from one member to the next.
            fbln要チェックB詳細チェック = False
            ffbln_要チェックB判定 = False

            '対象団員の勤務情報から直近の退職日を取得する
            Try
                ' With a recorded recent retirement date, only retired periods that start after it
                ' and end before the member's retirement date count. Without one, any retired
                ' period ending before the retirement date counts.
                If Trim(fstr直近退職年月日) <> "" Then
                    dte直近退職年月日 = CDate(VB6Format(fstr直近退職年月日, "yyyy/MM/dd"))
                    '---------------------------------------------------------------------------------------
                    '１回目の退職実績
                    '対象団員の 直近退職年月日より後の期間で勤務情報から任意の期間を取得し、
                    'これが１件でもある場合は要チェックＢとする
                    '---------------------------------------------------------------------------------------
                    w_SQL = "SELECT 至勤務期間 FROM T_勤務情報 " & vbCr
                    ' Dates are written as Access #M/d/yyyy# literals, so the SQL reads them as
                    ' month/day/year whatever the system locale.
                    w_SQL = w_SQL & "WHERE 自勤務期間 > #" & VB6Format(dte直近退職年月日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "AND 至勤務期間 < #" & VB6Format(fdte退職年月日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "AND 退職フラグ = True" & vbCr
                    w_SQL = w_SQL & "AND 内部番号 = " & flng内部番号 & vbCr
                    ' Descending order puts the latest end date in Rows(0), which is the row read
                    ' below.
                    w_SQL = w_SQL & "ORDER BY 至勤務期間 DESC "
                Else
                    '--------------------------------------------------------------------------------------------
                    '問題なし(直近退職年月日の登録が無いと言うことは、１回目の退職である.)
                    '--------------------------------------------------------------------------------------------
                    w_SQL = "SELECT 至勤務期間 FROM T_勤務情報 " & vbCr
                    w_SQL = w_SQL & "WHERE 至勤務期間 < #" & VB6Format(fdte退職年月日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "AND 退職フラグ = True" & vbCr
                    w_SQL = w_SQL & "AND 内部番号 = " & flng内部番号 & vbCr
                    w_SQL = w_SQL & "ORDER BY 至勤務期間 DESC "
                End If
                dt勤務情報 = db.Query(w_SQL)
                If dt勤務情報.Rows.Count <> 0 Then
                    '退職後の勤務がある場合は、最後の退職日より後の日を
                    '途中退職日とする
                    dte途中退職日 = CDate(dt勤務情報.Rows(0)("至勤務期間"))
                    ' Finding such a period only leads to the detailed check; the result becomes
                    ' True only if a non-zero reward is computed for that earlier retirement.
                    fbln要チェックB詳細チェック = True
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If dt勤務情報 IsNot Nothing Then
                    dt勤務情報.Dispose()
                End If
                dt勤務情報 = Nothing
            End Try

            If fbln要チェックB詳細チェック = True Then
                '配列セット
                fs_配列セット_要チェックB用(db, dte途中退職日)

                ' A value of 999 in slot 1 means the service query in fs_配列セット_要チェックB用 returned no
                ' rows, so ranking and reward calculation are skipped and the result stays False.
                If gint勤務階級コード(1) <> 999 Then
                    '階級の算出
                    gs_階級算出作成(ds)

                    If gint退職月数 <> 0 Then
                        gs_請求基礎階級取得(db, ds)
                    End If

                    ' The reward is calculated only when gdte最終退職日 is not the OLE zero date and a
                    ' retirement rank is set.
                    If gdte最終退職日 <> Date.FromOADate(0) And gint退職階級 <> 0 Then
                        '退職報償金を計算
                        fs_退職報償金計算(db, gdte最終退職日, gint退職階級, gint退職月数)

                        ' Zero years together with zero yen counts as no finding. Any non-zero
                        ' amount or year count makes the member a check-B case.
                        If fint退職報償金_金額 = 0 And fint退職報償金_年数 = 0 Then
                            '計算しても計算結果が０年０円(出る可能性は低いと思うが一応）
                            '要チェック項目ではない
                        Else
                            '要チェック項目あり
                            ffbln_要チェックB判定 = True
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    '******************************************************************************
    '概要:配列へのデータセット
    '機能:各配列へデータをセットする処理（要チェックＢ用）
    '引数:なし
    '戻値:なし
    '備考:
    '******************************************************************************
    Private Sub fs_配列セット_要チェックB用(ByVal db As MdbAccess, ByRef vdte途中退職日 As Date)

        ' Stays at its default when there is no recent retirement date; it is read only in the
        ' branches that check for one.
        Dim dte直近退職年月日 As Date
        Dim j As Integer
        Dim w_SQL As String
        Dim dt_勤務情報 As DataTable = Nothing
        Dim dt_除算情報 As DataTable = Nothing


        Try
            '直近値、勤務情報、除算情報を配列にセットする。
            '配列は階数毎と考える
            '一番左が一番新しい勤務、右に行くほど以前の勤務
            'それぞれの配列は以下の用途で使用
            'cCOMMON.BACを参照

            ' DBオープン
            If Not db.ConnectCurrentDB(gstr消防団DB名称) Then gs_システムエラー処理(lbl_処理名.Text, "fs_配列セット_要チェックB用", True, "")

            Dim i As Integer

            '---------------------------------------------------------------------------------
            '直近退職年月日を取得する
            '---------------------------------------------------------------------------------
            Try
                ' Joins the rank table to store 基本階級コード rather than the raw rank code. The window
                ' runs from after the recent retirement up to and including vdte途中退職日, in
                ' ascending start order.
                If Trim(fstr直近退職年月日) <> "" Then
                    dte直近退職年月日 = CDate(VB6Format(fstr直近退職年月日, "yyyy/MM/dd"))
                    w_SQL = "SELECT T_勤務情報.*, T_階級コード.基本階級コード " & vbCr
                    w_SQL = w_SQL & "FROM T_勤務情報 INNER JOIN T_階級コード " & vbCr
                    w_SQL = w_SQL & "ON T_勤務情報.階級コード = T_階級コード.階級コード " & vbCr
                    w_SQL = w_SQL & "WHERE 自勤務期間 > #" & VB6Format(dte直近退職年月日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND 至勤務期間 <= #" & VB6Format(vdte途中退職日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND 内部番号 = " & flng内部番号 & vbCr
                    w_SQL = w_SQL & "ORDER BY 自勤務期間 "
                Else
                    w_SQL = "SELECT T_勤務情報.*, T_階級コード.基本階級コード " & vbCr
                    w_SQL = w_SQL & "FROM T_勤務情報 INNER JOIN T_階級コード " & vbCr
                    w_SQL = w_SQL & "ON T_勤務情報.階級コード = T_階級コード.階級コード " & vbCr
                    w_SQL = w_SQL & "WHERE 至勤務期間 <= #" & VB6Format(vdte途中退職日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND 内部番号 = " & flng内部番号 & vbCr
                    w_SQL = w_SQL & "ORDER BY 自勤務期間 "
                End If
                dt_勤務情報 = db.Query(w_SQL)

                ' All 33 slots are reset first so that slots beyond the fetched rows keep the 999
                ' / 1900-01-01 / False markers, which the ranking routines read as unused.
                For j = 1 To 33    '33行
                    gint勤務階級コード(j) = 999
                    gdte勤務自勤務期間(j) = CDate("1900/01/01")
                    gdte勤務至勤務期間(j) = CDate("1900/01/01")
                    gbln勤務再入団フラグ(j) = False
                    gbln勤務退職フラグ(j) = False
                Next

                j = 0
                ' Rows fill the slots from index 1 in query order, so slot 1 holds the earliest
                ' period in this window.
                For i = 0 To dt_勤務情報.Rows.Count - 1
                    j = j + 1
                    gint勤務階級コード(j) = CShort(dt_勤務情報.Rows(i)("基本階級コード"))
                    gdte勤務自勤務期間(j) = CDate(dt_勤務情報.Rows(i)("自勤務期間"))
                    ' An open-ended period with a null end date keeps the 1900/01/01 placeholder
                    ' in its end slot.
                    If Not IsDBNullEx(dt_勤務情報.Rows(i)("至勤務期間")) Then
                        gdte勤務至勤務期間(j) = CDate(dt_勤務情報.Rows(i)("至勤務期間"))
                    End If
                    gbln勤務再入団フラグ(j) = CBool(dt_勤務情報.Rows(i)("再入団フラグ"))
                    gbln勤務退職フラグ(j) = CBool(dt_勤務情報.Rows(i)("退職フラグ"))
                Next
            Catch ex As Exception
                Throw ex
            Finally
                If dt_勤務情報 IsNot Nothing Then
                    dt_勤務情報.Dispose()
                End If
                dt_勤務情報 = Nothing
            End Try

            '---------------------------------------------------------------------------------
            '除算情報を取得する 
            '---------------------------------------------------------------------------------
            Try
                ' Exclusion periods use the same window as the service query, filtered on their
                ' start date 自除算年月日.
                If Trim(fstr直近退職年月日) <> "" Then
                    w_SQL = "SELECT * FROM T_除算情報 " & vbCr
                    w_SQL = w_SQL & "WHERE T_除算情報.自除算年月日 > #" & VB6Format(dte直近退職年月日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND T_除算情報.自除算年月日 <= #" & VB6Format(vdte途中退職日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND 内部番号 = " & flng内部番号 & vbCr
                    w_SQL = w_SQL & "ORDER BY 自除算年月日 "
                Else
                    w_SQL = "SELECT * FROM T_除算情報 " & vbCr
                    w_SQL = w_SQL & "WHERE T_除算情報.自除算年月日 <= #" & VB6Format(vdte途中退職日, "M/d/yyyy") & "# " & vbCr
                    w_SQL = w_SQL & "  AND 内部番号 = " & flng内部番号 & vbCr
                    w_SQL = w_SQL & "ORDER BY 自除算年月日 "
                End If
                dt_除算情報 = db.Query(w_SQL)
                ' The 49 exclusion slots are reset the same way, with 999 as the unused code and
                ' 1900/01/01 as the empty date.
                For j = 1 To 49    '49行
                    gint除算除算コード(j) = 999
                    gdte除算自除算年月日(j) = CDate("1900/01/01")
                    gdte除算至除算年月日(j) = CDate("1900/01/01")
                Next
                j = 0
                For i = 0 To dt_除算情報.Rows.Count - 1
                    j = j + 1
                    gint除算除算コード(j) = CShort(dt_除算情報.Rows(i)("除算理由コード"))
                    gdte除算自除算年月日(j) = CDate(dt_除算情報.Rows(i)("自除算年月日"))
                    If Not IsDBNullEx(dt_除算情報.Rows(i)("至除算年月日")) Then
                        gdte除算至除算年月日(j) = CDate(dt_除算情報.Rows(i)("至除算年月日"))
                    End If
                Next
            Catch ex As Exception
                Throw ex
            Finally
                If dt_除算情報 IsNot Nothing Then
                    dt_除算情報.Dispose()
                End If
                dt_除算情報 = Nothing
            End Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Class
