' Implements the search on this member-roster form, plus the select-all, clear-selection and
' back-to-menu buttons. Clicking search checks the base date and each ticked filter and joins them
' into one SQL condition string. Inside one transaction it then empties the work table
' T_frm3012WK, fills it with the matching members, and adds each member's latest rank code and
' retirement date in two ordered merge passes. Finally it reads the work table back, sorted in the
' order of the entries in lst_ソート, into pfgrd_個人別名簿. Any failure rolls the transaction back, and
' the error is reported by the outer handler.
Imports GrapeCity.Win.Editors

Partial Friend Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation failures set a message and exit before any database work. gs_変更赤色 is called
    ''' before each error message and gs_変更灰色 before neutral ones. The outer Finally always restores
    ''' the cursor and re-enables the form.
    ''' </summary>
    Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

        Dim mdb As New MdbAccess
        Dim dtb団員 As DataTable = Nothing
        Dim dtb作業 As DataTable = Nothing

        Try

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()
            '********************************· 入力情報チェック ·************************
            '***      基準日が入力されているかどうかのチェック      ***
            If imdte_基準日.Value Is Nothing Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imdte_基準日.Focus()
                Exit Sub
            End If

            ' Each filter fragment ends in " AND " so that the status clause appended later closes
            ' the chain. strSQL支給情報 collects extra FROM tables, each ending in a comma.
            ' strSQL所属コード first holds an extra join condition and is later reused for the ORDER BY
            ' list.
            Dim strSQL作業 As String
            Dim strSQL支給情報 As String
            Dim strSQL所属コード As String
            Dim strSQL検索条件 As String

            strSQL検索条件 = ""
            strSQL支給情報 = ""
            strSQL所属コード = ""
            pfgrd_個人別名簿.subClearItems()

            If _chk_検索_0.CheckState = CheckState.Checked Then
                '***      団員番号範囲の入力が正しいかどうかのチェック          ***
                '*未入力チェック
                If Trim(_imtxt_団員番号_0.Text) = "" Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    _imtxt_団員番号_0.Focus()
                    Exit Sub
                Else
                    '変換処理
                    If Trim(_imtxt_団員番号_1.Text) = "" Then
                        _imtxt_団員番号_1.Text = _imtxt_団員番号_0.Text
                    End If
                    ' Both bounds are zero-padded to six digits, for example "123" becomes
                    ' "000123". This makes the string comparison below follow numeric order. An
                    ' empty upper bound was first copied from the lower bound, which gives a
                    ' single-number search.
                    _imtxt_団員番号_0.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_0.Text)), "000000")
                    _imtxt_団員番号_1.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_1.Text)), "000000")
                End If
                '*範囲チェック
                If Trim(_imtxt_団員番号_0.Text) > Trim(_imtxt_団員番号_1.Text) Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "至団員番号は、自団員番号以降の番号を入力して下さい。"
                    _imtxt_団員番号_0.Focus()
                    Exit Sub
                End If
                '***団員マスターのSQL文設定          ***
                strSQL検索条件 = strSQL検索条件 & "T_団員.団員番号 >= " & Trim(_imtxt_団員番号_0.Text) & " AND "
                strSQL検索条件 = strSQL検索条件 & "T_団員.団員番号 <= " & Trim(_imtxt_団員番号_1.Text) & " AND "
            End If

            If _chk_検索_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                If cbo_所属.SelectedIndex = -1 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    cbo_所属.Focus()
                    Exit Sub
                End If

                ' hash所属コード is indexed by the combo position, and its code is padded to six digits
                ' to match the stored 所属コード text.
                strSQL検索条件 = strSQL検索条件 & "T_団員.所属コード = '" & VB6Format(hash所属コード.Item(cbo_所属.SelectedIndex), "000000") & "' AND "
            End If

            If _chk_検索_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                '***      カナ氏名の入力情報チェック                    ***
                '*未入力チェック
                If Trim(imtxt_カナ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    imtxt_カナ.Focus()
                    Exit Sub
                End If
                '半角カナの全角変換、スペース縮小を表示及び検索用にする。
                Call gs_検索カナ氏名(imtxt_カナ.Text)

                strSQL検索条件 = strSQL検索条件 & "T_団員.検索カナ氏名 like '%" & mdb.Sanitize(Trim(gstr検索カナ氏名)) & "%' AND "
            End If

            If _chk_検索_3.CheckState = System.Windows.Forms.CheckState.Checked Then

                ' Joins the member to its 支給情報 row and keeps only rows whose 退職報償金支給年月日 is null.
                ' T_支給情報 is added to the FROM list through strSQL支給情報.
                strSQL検索条件 = strSQL検索条件 & "T_団員.内部番号 = T_支給情報.内部番号 AND "
                strSQL検索条件 = strSQL検索条件 & "(T_支給情報.退職報償金支給年月日) is null AND "

                strSQL支給情報 = strSQL支給情報 & "T_支給情報,"
            End If

            If _chk_検索_4.CheckState = System.Windows.Forms.CheckState.Checked Then
                '***      メモの入力情報チェック                        ***
                '*未入力チェック
                If Trim(imtxt_メモ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    imtxt_メモ.Focus()
                    Exit Sub
                End If

                ' The memo text is matched as a substring against all twelve memo columns, and any
                ' one matching column is enough. The OR group is bracketed so that it combines
                ' correctly with the surrounding ANDs.
                strSQL検索条件 = strSQL検索条件 & "( T_団員.メモ like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ2 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ3 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ4 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ5 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ6 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ7 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ8 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ9 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ10 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ11 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                strSQL検索条件 = strSQL検索条件 & "T_団員.メモ12 like '%" & mdb.Sanitize(Trim(imtxt_メモ.Text)) & "%' ) AND "
            End If

            If _chk_検索_5.CheckState = System.Windows.Forms.CheckState.Checked Then
                If _imdte_退職年月日_0.Value Is Nothing Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    _imdte_退職年月日_0.Focus()
                    Exit Sub
                Else
                    If _imdte_退職年月日_1.Value Is Nothing Then
                        ' When the upper date is blank it takes the lower date's value, so the
                        ' range covers a single day.
                        _imdte_退職年月日_1.Number = _imdte_退職年月日_0.Number
                    End If

                    If _imdte_退職年月日_0.Number > _imdte_退職年月日_1.Number Then
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
                        _imdte_退職年月日_0.Focus()
                        Exit Sub
                    End If
                End If

                ' Keeps members who have at least one retired work record whose 至勤務期間 falls inside
                ' the range. Dates are written as Jet #...# literals in month/day/year order.
                strSQL検索条件 = strSQL検索条件 & "T_勤務情報.内部番号 IN "
                strSQL検索条件 = strSQL検索条件 & "(SELECT DISTINCT T_勤務情報2.内部番号 FROM T_勤務情報 AS T_勤務情報2 "
                strSQL検索条件 = strSQL検索条件 & "WHERE T_勤務情報2.退職フラグ = TRUE AND "
                strSQL検索条件 = strSQL検索条件 & "T_勤務情報2.至勤務期間 >= #" & VB6Format(_imdte_退職年月日_0.Value, "M/d/yyyy") & "# AND "
                strSQL検索条件 = strSQL検索条件 & "T_勤務情報2.至勤務期間 <= #" & VB6Format(_imdte_退職年月日_1.Value, "M/d/yyyy") & "# ) AND "
            End If

            If _chk_検索_6.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' This filter cannot be combined with the retired-only status option, so that
                ' combination is rejected with a message before any query runs.
                If _opt_状態_1.Checked = True Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "退職者のみを対象として「除算期間中」で検索した時、検索件数は0件です。"
                    _chk_検索_6.Focus()
                    Exit Sub
                End If

                ' Keeps members with a 除算 period covering the base date, where an open end (至除算年月日
                ' null) counts as still running. T_除算情報 is added to FROM, and its join condition
                ' is added via strSQL所属コード.
                strSQL検索条件 = strSQL検索条件 & "T_除算情報.内部番号 In "
                strSQL検索条件 = strSQL検索条件 & "(SELECT T_除算情報.内部番号 FROM T_除算情報 "
                strSQL検索条件 = strSQL検索条件 & "WHERE T_除算情報.自除算年月日 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
                strSQL検索条件 = strSQL検索条件 & "AND (T_除算情報.至除算年月日 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "    '###2003.11.10######
                strSQL検索条件 = strSQL検索条件 & "OR    T_除算情報.至除算年月日 IS NULL)) AND "    '###2003.11.10###
                strSQL支給情報 = strSQL支給情報 & "T_除算情報,"

                strSQL所属コード = strSQL所属コード & "And T_団員.内部番号 = T_除算情報.内部番号 "
            End If

            '***      検索条件の入力情報チェック                        ***
            '*未入力チェック
            If strSQL検索条件 = "" Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "検索条件を1つ以上入力して下さい。"
                Exit Sub
            End If

            '***      検索実行処理・検索ワークテーブルの作成          ***
            '**      団員マスタと勤務情報から異動履歴とその勤務情報がある人を抽出   **
            '*      検索ワークテーブルの初期設定        *
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
            lbl_メッセージ.Refresh()
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Disabling the form while DoEvents pumps messages keeps further clicks from
            ' re-entering this handler during the search.
            Me.Enabled = False
            Try
                If mdb.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
                End If

                ' The DELETE, both work-table writes and the enrichment passes share this
                ' transaction. A rollback on the empty or oversized result therefore discards them
                ' all.
                mdb.BeginTransaction()

                strSQL作業 = "DELETE From T_frm3012WK "

                Call mdb.Execute(strSQL作業)

                '*      団員マスタ、所属コードマスタ、勤務情報からデータを取得   *
                If _opt_状態_0.Checked = True Then
                    strSQL検索条件 = strSQL検索条件 & "T_勤務情報.内部番号 In "
                    strSQL検索条件 = strSQL検索条件 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
                    strSQL検索条件 = strSQL検索条件 & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "  '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "AND (T_勤務情報3.至勤務期間 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "    '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "OR    T_勤務情報3.至勤務期間 IS NULL)) "    '###2003.11.10###
                ElseIf _opt_状態_1.Checked = True Then
                    strSQL検索条件 = strSQL検索条件 & "T_勤務情報.内部番号 NOT In "
                    strSQL検索条件 = strSQL検索条件 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
                    strSQL検索条件 = strSQL検索条件 & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "  '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "AND (T_勤務情報3.至勤務期間 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "    '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "OR    T_勤務情報3.至勤務期間 IS NULL)) "    '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "AND T_勤務情報.内部番号 in "
                    strSQL検索条件 = strSQL検索条件 & "(SELECT DISTINCT T_勤務情報4.内部番号 FROM T_勤務情報 AS T_勤務情報4 "
                    strSQL検索条件 = strSQL検索条件 & "WHERE T_勤務情報4.至勤務期間 < #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "    '###2003.11.10###
                    strSQL検索条件 = strSQL検索条件 & "AND T_勤務情報4.退職フラグ = true) "
                Else
                    strSQL検索条件 = strSQL検索条件 & "T_勤務情報.内部番号 in "
                    strSQL検索条件 = strSQL検索条件 & "(SELECT DISTINCT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
                    strSQL検索条件 = strSQL検索条件 & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#) "  '###2003.11.10###
                End If

                '検索条件により団員マスタから検索
                strSQL作業 = "SELECT T_団員.内部番号,T_団員.団員番号,T_団員.氏名,T_団員.カナ氏名,T_団員.検索カナ氏名," & _
                                 "T_団員.所属コード,T_団員.メモ,T_団員.入団年月日," & _
                                 "T_団員.生年月日,T_所属コード.所属名 FROM T_団員," & _
                                 strSQL支給情報 & _
                                 "T_所属コード,T_勤務情報 WHERE T_団員.消防団コード = " & gstr消防団コード & _
                                 "And T_団員.所属コード = T_所属コード.所属コード " & _
                                 "And T_団員.内部番号 = T_勤務情報.内部番号 " & _
                                 strSQL所属コード & _
                                 "And " & strSQL検索条件 & _
                                 " GROUP BY T_団員.内部番号,T_団員.団員番号,T_団員.氏名,T_団員.カナ氏名,T_団員.検索カナ氏名," & _
                                 "T_団員.所属コード,T_団員.メモ,T_団員.入団年月日," & _
                                 "T_団員.生年月日,T_所属コード.所属名"
                dtb団員 = mdb.Query(strSQL作業)

                '*検索ワークテーブルの追加処理                        *

                strSQL作業 = "SELECT T_frm3012WK.* FROM T_frm3012WK"
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                dtb作業 = mdb.Query(strSQL作業)
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                For Each dtr団員 As DataRow In dtb団員.Rows
                    ' Rank code and retirement date start as DBNull and are filled in by the two
                    ' later passes. 任命年月日 takes the member's 入団年月日.
                    dtb作業.Rows.Add()
                    Dim lngsub As Integer = dtb作業.Rows.Count - 1 '最後の行

                    '検索データ
                    dtb作業.Rows(lngsub)("団員番号") = dtr団員("団員番号")
                    dtb作業.Rows(lngsub)("氏名") = dtr団員("氏名")
                    dtb作業.Rows(lngsub)("カナ氏名") = dtr団員("カナ氏名")
                    dtb作業.Rows(lngsub)("検索カナ氏名") = dtr団員("検索カナ氏名")
                    dtb作業.Rows(lngsub)("所属コード") = dtr団員("所属コード")
                    dtb作業.Rows(lngsub)("メモ") = dtr団員("メモ")
                    dtb作業.Rows(lngsub)("内部番号") = dtr団員("内部番号")
                    dtb作業.Rows(lngsub)("最終階級コード") = System.DBNull.Value
                    dtb作業.Rows(lngsub)("生年月日") = dtr団員("生年月日")
                    dtb作業.Rows(lngsub)("任命年月日") = dtr団員("入団年月日")
                    dtb作業.Rows(lngsub)("退職年月日") = System.DBNull.Value
                Next

                ' Writes the new rows to T_frm3012WK, still inside the transaction.
                mdb.SetTable(dtb作業, "T_frm3012WK", 0, "")

                If Not (dtb作業 Is Nothing) Then
                    dtb作業.Dispose()
                End If
                dtb作業 = Nothing

                '検索した団員数が32700名を超える時の処理                       '2002.02.12

                If dtb団員.Rows.Count > 32700 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"

                    mdb.RollBack()

                    Exit Sub
                End If

                If dtb団員.Rows.Count = 0 Then
                    Call gs_変更灰色(Me)
                    lbl_メッセージ.Text = "検索件数 0件です。"

                    mdb.RollBack()

                    Exit Sub
                End If

                If Not (dtb団員 Is Nothing) Then
                    dtb団員.Dispose()
                End If
                dtb団員 = Nothing

                '階級コード
                strSQL作業 = "SELECT T_frm3012WK.内部番号,T_勤務情報.階級コード" & _
                            " FROM T_frm3012WK,T_勤務情報" & _
                            " WHERE T_frm3012WK.内部番号 = T_勤務情報.内部番号 AND " & _
                            "T_勤務情報.内部番号 & T_勤務情報.自勤務期間 in" & _
                              " (SELECT DISTINCT T_勤務情報2.内部番号 & max(T_勤務情報2.自勤務期間)" & _
                            " as 自勤務期間 FROM T_勤務情報 AS T_勤務情報2" & _
                            " WHERE T_勤務情報2.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#" & _
                            " GROUP BY T_勤務情報2.内部番号)" & _
                            " ORDER BY T_勤務情報.内部番号"
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                dtb団員 = mdb.Query(strSQL作業)

                strSQL作業 = "SELECT T_frm3012WK.* FROM T_frm3012WK order by 内部番号"
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                dtb作業 = mdb.Query(strSQL作業)

                Dim i As Integer = 0
                Dim k As Integer = 0

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' Both tables are sorted by 内部番号, and the rank rows are a subset of the work rows.
                ' A match copies the rank and advances both indexes, otherwise only the work index
                ' moves on. For work ids 1,2,3,5 and rank ids 2,5: id 1 is skipped, id 2 matches,
                ' id 3 is skipped, and id 5 matches.
                Do Until i > dtb作業.Rows.Count - 1 Or k > dtb団員.Rows.Count - 1

                    If dtb作業.Rows(i)("内部番号") = dtb団員.Rows(k)("内部番号") Then
                        dtb作業.Rows(i)("最終階級コード") = dtb団員.Rows(k)("階級コード")
                        i = i + 1
                        k = k + 1
                    Else
                        i = i + 1
                    End If
                Loop

                mdb.SetTable(dtb作業, "T_frm3012WK", 0, "")

                If Not (dtb団員 Is Nothing) Then
                    dtb団員.Dispose()
                    dtb団員 = Nothing
                End If

                If Not (dtb作業 Is Nothing) Then
                    dtb作業.Dispose()
                    dtb作業 = Nothing
                End If

                '退職年月日
                strSQL作業 = "SELECT T_frm3012WK.内部番号,T_勤務情報.至勤務期間 FROM T_frm3012WK,T_勤務情報" & _
                            " WHERE T_frm3012WK.内部番号 = T_勤務情報.内部番号 AND T_勤務情報.内部番号 & T_勤務情報.自勤務期間 in" & _
                              " (SELECT DISTINCT T_勤務情報2.内部番号 & max(T_勤務情報2.自勤務期間)" & _
                            " as 自勤務期間 FROM T_勤務情報 AS T_勤務情報2" & _
                            " WHERE T_勤務情報2.至勤務期間 < #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# " & _
                            "AND T_勤務情報2.退職フラグ = TRUE" & _
                            " GROUP BY T_勤務情報2.内部番号)" & _
                            " ORDER BY T_勤務情報.内部番号"
                dtb作業 = mdb.Query(strSQL作業)

                strSQL作業 = "SELECT T_frm3012WK.* FROM T_frm3012WK order by 内部番号"
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                dtb団員 = mdb.Query(strSQL作業)

                i = 0
                Dim j As Integer = 0

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' The same merge as above with the roles swapped. dtb団員 now holds the work rows
                ' and dtb作業 holds the retirement dates. Members without a retired record keep a
                ' null date.
                Do Until i > dtb団員.Rows.Count - 1 Or j > dtb作業.Rows.Count - 1

                    If dtb団員.Rows(i)("内部番号") = dtb作業.Rows(j)("内部番号") Then
                        dtb団員.Rows(i)("退職年月日") = dtb作業.Rows(j)("至勤務期間")
                        i = i + 1
                        j = j + 1
                    Else
                        i = i + 1
                    End If
                Loop


                mdb.SetTable(dtb団員, "T_frm3012WK", 0, "")

                If Not (dtb作業 Is Nothing) Then
                    dtb作業.Dispose()
                    dtb作業 = Nothing
                End If

                If Not (dtb団員 Is Nothing) Then
                    dtb団員.Dispose()
                    dtb団員 = Nothing
                End If


                '********************************· データ取得処理 ·************************
                '***      ソート条件の項目順で、検索する順番を設定する    ***

                strSQL所属コード = ""
                ' Reads the first seven list entries in their displayed order and maps each label
                ' to a work-table column. For example, 階級 then 団員番号 gives "最終階級コード,団員番号,…". Labels
                ' not listed add nothing, and 内部番号 is appended last as the final sort key, which
                ' also absorbs the trailing comma.
                For i = 0 To 6
                    Select Case lst_ソート.Items(i)

                        Case "所属部門"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.所属コード,"

                        Case "階級"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.最終階級コード,"

                        Case "生年月日"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.生年月日,"

                        Case "任命年月日"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.任命年月日,"

                        Case "退職年月日"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.退職年月日,"

                        Case "団員番号"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.団員番号,"

                        Case "カナ氏名"
                            strSQL所属コード = strSQL所属コード & "T_frm3012WK.検索カナ氏名,"

                    End Select
                Next


                strSQL作業 = "SELECT T_frm3012WK.*,T_所属コード.所属名" & _
                             " FROM T_frm3012WK,T_所属コード" & _
                             " WHERE T_frm3012WK.所属コード = T_所属コード.所属コード order by " & strSQL所属コード & "T_frm3012WK.内部番号"

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                dtb作業 = mdb.Query(strSQL作業)


                '********************************· 表示処理開始 ·************************
                '***      データグリッドに表示 ***

                pfgrd_個人別名簿.subClearItems()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                For Each dtr作業 As DataRow In dtb作業.Rows

                    ' strSQL作業 is reused here to hold the memo text, with a single space standing
                    ' in for a null memo.
                    If IsDBNullEx(dtr作業("メモ")) = True Then
                        strSQL作業 = " "
                    Else
                        strSQL作業 = dtr作業("メモ")
                    End If

                    Dim lngsub As Integer = pfgrd_個人別名簿.Rows.Add()
                    ' The member number is shown zero-padded to six digits. 所属 is shown as the
                    ' six-character code split into pairs plus the name, so "010203" becomes
                    ' "01-02-03:" followed by 所属名.
                    pfgrd_個人別名簿.Rows(lngsub).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(dtr作業("団員番号"))), "000000") '## 2003.1.22###
                    pfgrd_個人別名簿.Rows(lngsub).Cells("氏名").Value = dtr作業("氏名")
                    pfgrd_個人別名簿.Rows(lngsub).Cells("カナ氏名").Value = dtr作業("カナ氏名")
                    pfgrd_個人別名簿.Rows(lngsub).Cells("所属").Value = Strings.Left(dtr作業("所属コード"), 2) & "-" & Mid(dtr作業("所属コード"), 3, 2) & "-" & Mid(dtr作業("所属コード"), 5, 2) & ":" & dtr作業("所属名")
                    pfgrd_個人別名簿.Rows(lngsub).Cells("メモ").Value = strSQL作業
                    pfgrd_個人別名簿.Rows(lngsub).Cells("内部番号").Value = dtr作業("内部番号") '003 ###2003.8.5####
                Next

                pfgrd_個人別名簿.ReDraw(True)
                pfgrd_個人別名簿.subClearSelection()

                ' The count comes from the sorted result, formatted with thousands separators, for
                ' example "1,234".
                lbl_メッセージ.Text = "検索件数 " & VB6Format(dtb作業.Rows.Count, "#,##0") & "件です。"

                If Not (dtb作業 Is Nothing) Then
                    dtb作業.Dispose()
                End If
                dtb作業 = Nothing


                Me.ActiveControl = pfgrd_個人別名簿

                ' Commit is reached only after the grid is filled, so an exception while
                ' displaying also rolls back the work table.
                mdb.Commit()
            Catch ex As Exception
                ' Rolls back and rethrows so the outer handler reports the error. The inner
                ' Finally disconnects and disposes whichever tables are still held.
                mdb.RollBack()
                Throw ex
            Finally
                mdb.DisConnect()
                If Not (dtb団員 Is Nothing) Then
                    dtb団員.Dispose()
                    dtb団員 = Nothing
                End If
                If Not (dtb作業 Is Nothing) Then
                    dtb作業.Dispose()
                    dtb作業 = Nothing
                End If
            End Try

            ' Reached only when the inner block completes without Exit Sub or an exception.
            Call Me.fs_ENABLED(False)

        Catch ex As Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally
            ' Only the "searching" text is cleared, which happens when an exception left it
            ' showing. Result and validation messages stay visible.
            If lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = ""
            End If
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click

        Try
            ' Clears every selection in the grid and redraws it. The search results themselves are
            ' kept.
            pfgrd_個人別名簿.subClearSelection()
            pfgrd_個人別名簿.ReDraw(True)

        Catch ex As Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click

        Try
            ' Selects every grid row and redraws so the selection appears at once.
            pfgrd_個人別名簿.subAllSelection()
            pfgrd_個人別名簿.ReDraw(True)

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿メニュー.Click

        Try
            ' Opens the menu form before closing this one.
            My.Forms.frm3010名簿等メニュー.Show()
            Me.Close()

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
End Class
