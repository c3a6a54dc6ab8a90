' Shows the members that have per-person statement data, lets the user tick rows, and builds a
' report DataSet for the ticked members to preview. On load, the grid is filled from T_個人別調書団員
' joined to the rank table, and the invoice creation date is shown; with no data, the selection
' and print controls are disabled. The print handler reads three source tables once, ordered by
' 通しページ. Then, for each ticked grid row, it copies that member's consecutive block of rows into
' schema tables loaded from an embedded XSD, formatting dates in era notation and resolving codes
' to names. The grid's 内部番号 column links the two handlers, and the window's system close command
' is swallowed so the form is left through the menu buttons.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frm3013個人別調書
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------
    '機能：ハードコピー用サブルーチン
    '
    '引数：eventArgs(参照渡し) As KeyEventArgs  ０
    '
    '戻値：なし
    '
    '備考：
    '----------------------------------------------------------------------------
    Private Sub frm3013個人別調書_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Each event handler in this form uses the same pattern: any exception goes to
        ' gs_システムエラー処理 together with the form's process label and the name of the failing method,
        ' so no exception escapes a handler.
        Try

            ' The key event is passed on unchanged; gs_ハードコピー処理 decides whether the key leads to a
            ' screen copy.
            gs_ハードコピー処理(eventArgs)

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：メインメニュー起動
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try
            ' The menu form is shown before this one closes; if either call throws, the error goes
            ' to the shared handler.
            frm1000メインメニュー.Show()
            Me.Close()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：プレビュー/プリンタ選択メニュー
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub cmd_印刷_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_印刷_1.Click, _cmd_印刷_0.Click

        ' rtn is not a return code here; it is the row cursor that walks dt2, dt3 and dt4 in turn.
        Dim rtn As Integer

        Dim mdb As MdbAccess
        Dim data As DataSet
        ' dt, dt6 and dt7 are the output tables that live inside data; dt2, dt3 and dt4 hold the
        ' source query results; dt5 and dt8 receive the per-code name lookups and are overwritten
        ' by each new lookup.
        Dim dt, dt2, dt3, dt4, dt5, dt6, dt7, dt8 As DataTable
        Dim strSQL As String
        Dim mstr印刷日 As String

        Dim rowChk As Boolean
        Dim rowCnt As Integer

        Dim row As DataRow
        Dim row1 As DataRow
        Dim row2 As DataRow
        Dim Resource As System.Reflection.Assembly
        Dim Index As Integer

        ' Every table starts as Nothing so the Finally block can tell which ones were created
        ' before a failure.
        dt = Nothing
        dt6 = Nothing
        dt7 = Nothing
        dt2 = Nothing
        dt3 = Nothing
        dt4 = Nothing
        dt5 = Nothing
        dt8 = Nothing

        mdb = New MdbAccess
        data = New DataSet()

        Dim pc As ReportController = New ReportController()


        Try

            '押されたボタンの判定
            Select Case CType(eventSender, Control).Name
                ' Both print buttons set Index to 0, so either button leads to the preview branch
                ' of the Select Case further down.
                Case _cmd_印刷_0.Name
                    Index = 0
                Case _cmd_印刷_1.Name
                    Index = 0
            End Select

            ' Stops at the first ticked row; if no row is ticked, the handler returns before
            ' opening the database.
            rowChk = False
            For rowCnt = 0 To pfgrd_個人別調書.RowCount - 1
                ' Only the 選択 check cell is read as selection state; a row counts as chosen when
                ' that value compares equal to True.
                If pfgrd_個人別調書.Item("選択", rowCnt).Value = True Then
                    rowChk = True
                    Exit For
                End If
            Next
            If rowChk = False Then
                Call gs_変更赤色((Me))
                lbl_メッセージ.Text = "行を選択して下さい。"
                ' This Exit Sub still runs the outer Finally, which restores the default cursor
                ' and enables the form.
                Exit Sub
            End If
            Call gs_変更灰色((Me))
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()
            ' The form is disabled while the report is built, because the Application.DoEvents
            ' calls below let queued input run and a click on the form could otherwise start this
            ' handler again.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.Enabled = False

            Try

                'データベースのオープン
                If mdb.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_印刷_Click", True, "")
                End If

                'データセットのスキーマ情報読み込み
                Resource = System.Reflection.Assembly.GetExecutingAssembly()
                ' ReadSchema creates empty T_個人別調書団員, T_個人別調書勤務 and T_個人別調書除算 tables with the
                ' columns the copy loops fill; the resource name must match the embedded XSD's
                ' manifest name, root namespace included.
                data.ReadXml(Resource.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

                '印刷日の設定
                If chk_印刷日.CheckState = CheckState.Checked Then
                    ' The timestamp is taken once, so every page in this run carries the same
                    ' print date; an empty string means no date and becomes DBNull in each row.
                    mstr印刷日 = JpnFormat(Now(), "yyyy/MM/dd", "ggge年M月d日 H時m分")
                Else
                    mstr印刷日 = ""
                End If

                ' DoEvents lets the window repaint between slow steps, and the wait cursor is set
                ' again after each call because handling messages can restore the default cursor.
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                '共済組合宛請求書
                strSQL = "SELECT * FROM T_個人別調書団員 ORDER BY T_個人別調書団員.通しページ "
                dt2 = mdb.Query(strSQL)

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                '明細書 
                strSQL = "SELECT T_個人別調書勤務.* FROM T_個人別調書勤務,T_個人別調書団員 " & _
                         "WHERE T_個人別調書勤務.内部番号 = T_個人別調書団員.内部番号 " & _
                         "AND T_個人別調書勤務.団員ページ = T_個人別調書団員.団員ページ " & _
                         "ORDER BY T_個人別調書団員.通しページ"
                dt3 = mdb.Query(strSQL)

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                '除算計算書 
                strSQL = "SELECT T_個人別調書除算.* FROM T_個人別調書除算,T_個人別調書団員 " & _
                         "WHERE T_個人別調書除算.内部番号 = T_個人別調書団員.内部番号 " & _
                         "AND T_個人別調書除算.団員ページ = T_個人別調書団員.団員ページ " & _
                         "ORDER BY T_個人別調書団員.通しページ"
                dt4 = mdb.Query(strSQL)

                ' These tables belong to data; the rows added to them are exactly what Preview
                ' receives.
                dt = data.Tables("T_個人別調書団員")
                dt6 = data.Tables("T_個人別調書勤務")
                dt7 = data.Tables("T_個人別調書除算")

                ' Grid rows are visited in display order, which Load fills by 通しページ, so members
                ' reach the output tables in that order.
                For rowCnt = 0 To pfgrd_個人別調書.RowCount - 1
                    '行が選択されていた場合
                    If pfgrd_個人別調書.Item("選択", rowCnt).Value = True Then

                        System.Windows.Forms.Application.DoEvents()
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        '----------------------------------------------------------------------
                        '      dtの作成
                        '----------------------------------------------------------------------

                        rtn = 0
                        ' Linear search from the top of dt2 for the selected member's first page,
                        ' keyed on the grid's 内部番号 cell. For dt2 rows with 内部番号 5, 5, 7, 7, 7 and
                        ' a selected 7, rtn stops at 2.
                        Do While dt2.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value
                            rtn = rtn + 1
                        Loop

                        ' Continuing the example, rows 2, 3 and 4 are copied, and the loop ends
                        ' when rtn reaches 5, past the last index 4; reaching a different 内部番号
                        ' ends it earlier through Exit Do.
                        Do While rtn <= dt2.Rows.Count - 1

                            If dt2.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value Then Exit Do


                            ' NewRow takes its column layout from the XSD table; the row only
                            ' becomes part of the table at Rows.Add.
                            row = dt.NewRow

                            row.Item("請求書番号") = dt2.Rows(rtn).Item("請求書番号")
                            row.Item("内部番号") = dt2.Rows(rtn).Item("内部番号")
                            row.Item("団員総ページ") = dt2.Rows(rtn).Item("団員総ページ")
                            row.Item("団員ページ") = dt2.Rows(rtn).Item("団員ページ")
                            row.Item("通しページ") = dt2.Rows(rtn).Item("通しページ")
                            ' 団員番号 is passed through StuffChangingLine, converted with CInt and
                            ' zero-padded to six digits, so 123 becomes "000123"; a value CInt
                            ' cannot convert throws, and the whole print goes to the error
                            ' handler.
                            row.Item("団員番号") = VB6Format(CInt(StuffChangingLine(dt2.Rows(rtn).Item("団員番号"))), "000000")
                            row.Item("団体名") = dt2.Rows(rtn).Item("団体名")
                            row.Item("消防団名") = dt2.Rows(rtn).Item("消防団名")
                            row.Item("所属") = dt2.Rows(rtn).Item("所属")
                            row.Item("氏名カナ") = dt2.Rows(rtn).Item("氏名カナ")
                            row.Item("氏名漢字") = dt2.Rows(rtn).Item("氏名漢字")

                            ' Dates arrive as yyyy/MM/dd and are turned into the era pattern
                            ' ggge年M月d日 for the report.
                            row.Item("生年月日") = JpnFormat(dt2.Rows(rtn).Item("生年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            ' 退職年度 holds only a year, so "/4/1" is appended to make a date, and
                            ' the output is the era and era year in force on April 1 of that year,
                            ' followed by 年度; for example, 2020 is formatted from "2020/4/1".
                            row.Item("退職年度") = JpnFormat(dt2.Rows(rtn).Item("退職年度") & "/4/1", "yyyy/MM/dd", "ggge") & "年度"
                            row.Item("退職年月日") = JpnFormat(dt2.Rows(rtn).Item("退職年月日"), "yyyy/MM/dd", "ggge年M月d日")

                            row.Item("勤務年数計") = dt2.Rows(rtn).Item("勤務年数計")
                            row.Item("勤務月数計") = dt2.Rows(rtn).Item("勤務月数計")
                            ' Nullable dates are checked first so that DBNull is passed through
                            ' rather than formatted.
                            If IsDBNullEx(dt2.Rows(rtn).Item("直近退職年月日")) = False Then
                                row.Item("直近退職年月日") = JpnFormat(dt2.Rows(rtn).Item("直近退職年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row.Item("直近退職年月日") = System.DBNull.Value
                            End If

                            row.Item("号") = dt2.Rows(rtn).Item("号")

                            ' OrElse short-circuits, so the comparison with 0 is never evaluated
                            ' on DBNull; both DBNull and code 0 leave the relationship name null.
                            If IsDBNullEx(dt2.Rows(rtn).Item("続柄コード1")) = True OrElse (dt2.Rows(rtn).Item("続柄コード1")) = 0 Then
                                row.Item("続柄名1") = System.DBNull.Value
                            Else
                                ' The code goes through CLng before it is concatenated, so only a
                                ' number reaches the SQL text; the first 続柄名 returned is used.
                                strSQL = "SELECT DISTINCT T_続柄コード.続柄名 FROM T_続柄コード WHERE T_続柄コード.続柄コード = " & CLng(dt2.Rows(rtn).Item("続柄コード1"))
                                dt5 = mdb.Query(strSQL)
                                row.Item("続柄名1") = dt5.Rows(0).Item("続柄名")
                            End If

                            row.Item("続柄氏名1") = dt2.Rows(rtn).Item("続柄氏名1")

                            If IsDBNullEx(dt2.Rows(rtn).Item("続柄コード2")) = True OrElse (dt2.Rows(rtn).Item("続柄コード2")) = 0 Then
                                row.Item("続柄名2") = System.DBNull.Value
                            Else
                                strSQL = "SELECT DISTINCT T_続柄コード.続柄名 FROM T_続柄コード WHERE T_続柄コード.続柄コード = " & CLng(dt2.Rows(rtn).Item("続柄コード2"))
                                dt5 = mdb.Query(strSQL)
                                row.Item("続柄名2") = dt5.Rows(0).Item("続柄名")
                            End If

                            row.Item("続柄氏名2") = dt2.Rows(rtn).Item("続柄氏名2")
                            row.Item("請求基礎階級名") = dt2.Rows(rtn).Item("請求基礎階級名")
                            row.Item("請求基礎勤務年数") = dt2.Rows(rtn).Item("請求基礎勤務年数")
                            row.Item("請求基礎勤務月数") = dt2.Rows(rtn).Item("請求基礎勤務月数")
                            row.Item("請求額") = dt2.Rows(rtn).Item("請求額")
                            ' Unlike 生年月日 and 退職年月日 above, 請求年月日 may be null and is checked before
                            ' formatting.
                            If IsDBNullEx(dt2.Rows(rtn).Item("請求年月日")) = False Then
                                row.Item("請求年月日") = JpnFormat(dt2.Rows(rtn).Item("請求年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row.Item("請求年月日") = System.DBNull.Value
                            End If
                            ' Counts, flags and amounts are copied unchanged.
                            row.Item("除算年数計") = dt2.Rows(rtn).Item("除算年数計")
                            row.Item("除算月数計") = dt2.Rows(rtn).Item("除算月数計")
                            row.Item("差額請求フラグ") = dt2.Rows(rtn).Item("差額請求フラグ")
                            row.Item("既支給額") = dt2.Rows(rtn).Item("既支給額")
                            row.Item("差額金額") = dt2.Rows(rtn).Item("差額金額")

                            ' Every member page row gets the same 印刷日, or DBNull when the date
                            ' checkbox is off.
                            If mstr印刷日 = "" Then
                                row.Item("印刷日") = System.DBNull.Value
                            Else
                                row.Item("印刷日") = mstr印刷日
                            End If

                            dt.Rows.Add(row)
                            'データセットのロケーションを一つ進める 
                            rtn = rtn + 1
                        Loop

                        ' The same find-then-copy scan runs on dt3, starting again at row 0
                        ' because dt3 has its own row positions.
                        rtn = 0
                        Do While dt3.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value
                            rtn = rtn + 1
                        Loop

                        Do While rtn <= dt3.Rows.Count - 1

                            ' Exit Do ends the copy at the first work row of another member; rtn
                            ' is reset before the next scan.
                            If dt3.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value Then Exit Do

                            ' Each work page row has eight numbered period slots. Each slot copies
                            ' its re-entry flag, formats its from and to dates, looks up its rank
                            ' name, and copies its non-standard rank fields and its years and
                            ' months.
                            row1 = dt6.NewRow

                            row1.Item("内部番号") = dt3.Rows(rtn).Item("内部番号")
                            row1.Item("団員ページ") = dt3.Rows(rtn).Item("団員ページ")

                            row1.Item("再入団フラグ1") = dt3.Rows(rtn).Item("再入団フラグ1")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間1")) = False Then
                                row1.Item("自勤務期間1") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間1"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間1") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間1")) = False Then
                                row1.Item("至勤務期間1") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間1"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間1") = System.DBNull.Value
                            End If
                            ' Unlike the relationship lookup, code 0 gets no special case here:
                            ' any non-null code is queried, and a code with no row in T_階級コード
                            ' gives DBNull.
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード1")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード1"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名1") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名1") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名1") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック1") = dt3.Rows(rtn).Item("準則外階級チェック1")
                            row1.Item("準則外階級名1") = dt3.Rows(rtn).Item("準則外階級名1")

                            row1.Item("勤務年数1") = dt3.Rows(rtn).Item("勤務年数1")
                            row1.Item("勤務月数1") = dt3.Rows(rtn).Item("勤務月数1")

                            ' Slots 2 to 8 repeat slot 1, with only the column suffix changed.
                            row1.Item("再入団フラグ2") = dt3.Rows(rtn).Item("再入団フラグ2")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間2")) = False Then
                                row1.Item("自勤務期間2") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間2"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間2") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間2")) = False Then
                                row1.Item("至勤務期間2") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間2"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間2") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード2")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード2"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名2") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名2") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名2") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック2") = dt3.Rows(rtn).Item("準則外階級チェック2")
                            row1.Item("準則外階級名2") = dt3.Rows(rtn).Item("準則外階級名2")
                            row1.Item("勤務年数2") = dt3.Rows(rtn).Item("勤務年数2")
                            row1.Item("勤務月数2") = dt3.Rows(rtn).Item("勤務月数2")

                            row1.Item("再入団フラグ3") = dt3.Rows(rtn).Item("再入団フラグ3")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間3")) = False Then
                                row1.Item("自勤務期間3") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間3"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間3") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間3")) = False Then
                                row1.Item("至勤務期間3") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間3"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間3") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード3")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード3"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名3") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名3") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名3") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック3") = dt3.Rows(rtn).Item("準則外階級チェック3")
                            row1.Item("準則外階級名3") = dt3.Rows(rtn).Item("準則外階級名3")
                            row1.Item("勤務年数3") = dt3.Rows(rtn).Item("勤務年数3")
                            row1.Item("勤務月数3") = dt3.Rows(rtn).Item("勤務月数3")

                            row1.Item("再入団フラグ4") = dt3.Rows(rtn).Item("再入団フラグ4")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間4")) = False Then
                                row1.Item("自勤務期間4") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間4"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間4") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間4")) = False Then
                                row1.Item("至勤務期間4") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間4"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間4") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード4")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード4"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名4") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名4") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名4") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック4") = dt3.Rows(rtn).Item("準則外階級チェック4")
                            row1.Item("準則外階級名4") = dt3.Rows(rtn).Item("準則外階級名4")
                            row1.Item("勤務年数4") = dt3.Rows(rtn).Item("勤務年数4")
                            row1.Item("勤務月数4") = dt3.Rows(rtn).Item("勤務月数4")

                            row1.Item("再入団フラグ5") = dt3.Rows(rtn).Item("再入団フラグ5")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間5")) = False Then
                                row1.Item("自勤務期間5") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間5"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間5") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間5")) = False Then
                                row1.Item("至勤務期間5") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間5"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間5") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード5")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード5"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名5") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名5") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名5") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック5") = dt3.Rows(rtn).Item("準則外階級チェック5")
                            row1.Item("準則外階級名5") = dt3.Rows(rtn).Item("準則外階級名5")
                            row1.Item("勤務年数5") = dt3.Rows(rtn).Item("勤務年数5")
                            row1.Item("勤務月数5") = dt3.Rows(rtn).Item("勤務月数5")

                            row1.Item("再入団フラグ6") = dt3.Rows(rtn).Item("再入団フラグ6")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間6")) = False Then
                                row1.Item("自勤務期間6") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間6"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間6") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間6")) = False Then
                                row1.Item("至勤務期間6") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間6"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間6") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード6")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード6"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名6") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名6") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名6") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック6") = dt3.Rows(rtn).Item("準則外階級チェック6")
                            row1.Item("準則外階級名6") = dt3.Rows(rtn).Item("準則外階級名6")
                            row1.Item("勤務年数6") = dt3.Rows(rtn).Item("勤務年数6")
                            row1.Item("勤務月数6") = dt3.Rows(rtn).Item("勤務月数6")

                            row1.Item("再入団フラグ7") = dt3.Rows(rtn).Item("再入団フラグ7")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間7")) = False Then
                                row1.Item("自勤務期間7") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間7"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間7") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間7")) = False Then
                                row1.Item("至勤務期間7") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間7"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間7") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード7")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード7"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名7") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名7") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名7") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック7") = dt3.Rows(rtn).Item("準則外階級チェック7")
                            row1.Item("準則外階級名7") = dt3.Rows(rtn).Item("準則外階級名7")
                            row1.Item("勤務年数7") = dt3.Rows(rtn).Item("勤務年数7")
                            row1.Item("勤務月数7") = dt3.Rows(rtn).Item("勤務月数7")

                            row1.Item("再入団フラグ8") = dt3.Rows(rtn).Item("再入団フラグ8")
                            If IsDBNullEx(dt3.Rows(rtn).Item("自勤務期間8")) = False Then
                                row1.Item("自勤務期間8") = JpnFormat(dt3.Rows(rtn).Item("自勤務期間8"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("自勤務期間8") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("至勤務期間8")) = False Then
                                row1.Item("至勤務期間8") = JpnFormat(dt3.Rows(rtn).Item("至勤務期間8"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row1.Item("至勤務期間8") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt3.Rows(rtn).Item("基礎階級コード8")) = False Then
                                strSQL = "SELECT DISTINCT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & CLng(dt3.Rows(rtn).Item("基礎階級コード8"))
                                dt8 = mdb.Query(strSQL)
                                If dt8.Rows.Count = 0 Then
                                    row1.Item("基礎階級名8") = System.DBNull.Value
                                Else
                                    row1.Item("基礎階級名8") = dt8.Rows(0).Item("階級名")
                                End If
                            Else
                                row1.Item("基礎階級名8") = System.DBNull.Value
                            End If
                            row1.Item("準則外階級チェック8") = dt3.Rows(rtn).Item("準則外階級チェック8")
                            row1.Item("準則外階級名8") = dt3.Rows(rtn).Item("準則外階級名8")
                            row1.Item("勤務年数8") = dt3.Rows(rtn).Item("勤務年数8")
                            row1.Item("勤務月数8") = dt3.Rows(rtn).Item("勤務月数8")

                            dt6.Rows.Add(row1)
                            'データセットのロケーションを一つ進める 
                            rtn = rtn + 1
                        Loop

                        ' Third scan, over the deduction rows in dt4, using the same search and
                        ' block copy.
                        rtn = 0
                        Do While dt4.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value
                            rtn = rtn + 1
                        Loop

                        Do While rtn <= dt4.Rows.Count - 1

                            If dt4.Rows(rtn).Item("内部番号") <> pfgrd_個人別調書.Item("内部番号", rowCnt).Value Then Exit Do

                            ' Each deduction page row has four slots; each slot formats its from
                            ' and to dates and copies its reason name, years and months as stored.
                            row2 = dt7.NewRow

                            row2.Item("内部番号") = dt4.Rows(rtn).Item("内部番号")
                            row2.Item("団員ページ") = dt4.Rows(rtn).Item("団員ページ")

                            If IsDBNullEx(dt4.Rows(rtn).Item("自除算期間1")) = False Then
                                row2.Item("自除算期間1") = JpnFormat(dt4.Rows(rtn).Item("自除算期間1"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("自除算期間1") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt4.Rows(rtn).Item("至除算期間1")) = False Then
                                row2.Item("至除算期間1") = JpnFormat(dt4.Rows(rtn).Item("至除算期間1"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("至除算期間1") = System.DBNull.Value
                            End If
                            row2.Item("除算理由名1") = dt4.Rows(rtn).Item("除算理由名1")
                            row2.Item("除算年数1") = dt4.Rows(rtn).Item("除算年数1")
                            row2.Item("除算月数1") = dt4.Rows(rtn).Item("除算月数1")

                            If IsDBNullEx(dt4.Rows(rtn).Item("自除算期間2")) = False Then
                                row2.Item("自除算期間2") = JpnFormat(dt4.Rows(rtn).Item("自除算期間2"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("自除算期間2") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt4.Rows(rtn).Item("至除算期間2")) = False Then
                                row2.Item("至除算期間2") = JpnFormat(dt4.Rows(rtn).Item("至除算期間2"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("至除算期間2") = System.DBNull.Value
                            End If
                            row2.Item("除算理由名2") = dt4.Rows(rtn).Item("除算理由名2")
                            row2.Item("除算年数2") = dt4.Rows(rtn).Item("除算年数2")
                            row2.Item("除算月数2") = dt4.Rows(rtn).Item("除算月数2")

                            If IsDBNullEx(dt4.Rows(rtn).Item("自除算期間3")) = False Then
                                row2.Item("自除算期間3") = JpnFormat(dt4.Rows(rtn).Item("自除算期間3"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("自除算期間3") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt4.Rows(rtn).Item("至除算期間3")) = False Then
                                row2.Item("至除算期間3") = JpnFormat(dt4.Rows(rtn).Item("至除算期間3"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("至除算期間3") = System.DBNull.Value
                            End If
                            row2.Item("除算理由名3") = dt4.Rows(rtn).Item("除算理由名3")
                            row2.Item("除算年数3") = dt4.Rows(rtn).Item("除算年数3")
                            row2.Item("除算月数3") = dt4.Rows(rtn).Item("除算月数3")


                            If IsDBNullEx(dt4.Rows(rtn).Item("自除算期間4")) = False Then
                                row2.Item("自除算期間4") = JpnFormat(dt4.Rows(rtn).Item("自除算期間4"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("自除算期間4") = System.DBNull.Value
                            End If
                            If IsDBNullEx(dt4.Rows(rtn).Item("至除算期間4")) = False Then
                                row2.Item("至除算期間4") = JpnFormat(dt4.Rows(rtn).Item("至除算期間4"), "yyyy/MM/dd", "ggge年M月d日")
                            Else
                                row2.Item("至除算期間4") = System.DBNull.Value
                            End If
                            row2.Item("除算理由名4") = dt4.Rows(rtn).Item("除算理由名4")
                            row2.Item("除算年数4") = dt4.Rows(rtn).Item("除算年数4")
                            row2.Item("除算月数4") = dt4.Rows(rtn).Item("除算月数4")

                            dt7.Rows.Add(row2)
                            'データセットのロケーションを一つ進める 
                            rtn = rtn + 1
                        Loop
                    End If
                Next

                ' Index 0 passes the filled DataSet to ReportController.Preview along with the
                ' process name and gstr消防団名.
                Select Case Index
                    Case 0
                        'フォーム表示 
                        pc.Preview(lbl_処理名.Text, "cmd_印刷_Click", 2, data, False, gstr消防団名)
                    Case 1

                End Select

            Catch ex As Exception

                ' The rethrow reaches the outer Catch only after this Try's Finally has
                ' disconnected and disposed the tables, so the error is reported with the database
                ' already closed.
                Throw ex

            Finally
                'DataSetの解放 
                If data IsNot Nothing Then
                    ' data is disposed as soon as Preview returns, so Preview has to be finished
                    ' with the DataSet by then.
                    data.Dispose()
                    data = Nothing
                End If

                'データベースのクローズ
                mdb.DisConnect()

                'データテーブルの廃棄
                If dt IsNot Nothing Then
                    ' dt, dt6 and dt7 are tables inside data; dt2 through dt8 are the query
                    ' results.
                    dt.Dispose()
                    dt = Nothing
                End If
                If dt6 IsNot Nothing Then
                    dt6.Dispose()
                    dt6 = Nothing
                End If
                If dt7 IsNot Nothing Then
                    dt7.Dispose()
                    dt7 = Nothing
                End If
                If dt2 IsNot Nothing Then
                    dt2.Dispose()
                    dt2 = Nothing
                End If
                If dt3 IsNot Nothing Then
                    dt3.Dispose()
                    dt3 = Nothing
                End If
                If dt4 IsNot Nothing Then
                    dt4.Dispose()
                    dt4 = Nothing
                End If
                If dt5 IsNot Nothing Then
                    dt5.Dispose()
                    dt5 = Nothing
                End If
                If dt8 IsNot Nothing Then
                    dt8.Dispose()
                    dt8 = Nothing
                End If

            End Try

            ' Reached only when the build and the preview finished without an exception; clears
            ' any earlier message.
            Call gs_変更灰色((Me))
            lbl_メッセージ.Text = ""

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Runs on every exit path, including the early return when nothing was ticked, so the
            ' form is always re-enabled and the cursor reset.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：全解除ボタン
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click

        Try
            ' Unticks every row and repaints the grid; no database work is involved.
            pfgrd_個人別調書.subClearSelection()
            pfgrd_個人別調書.ReDraw(True)

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：全選択ボタン
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click

        Try
            ' Ticks every row and repaints the grid, the opposite of the 全解除 button.
            pfgrd_個人別調書.subAllSelection()
            pfgrd_個人別調書.ReDraw(True)

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：名簿等メニュー起動（クリック）
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub cmd_名簿サブメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿サブメニュー.Click

        Try

            ' Opens the list menu form and closes this one, in the same way as the main menu
            ' button.
            frm3010名簿等メニュー.Show()
            Me.Close()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '----------------------------------------------------------------------------
    '機能：初期処理
    '引数：eventSender(参照渡し) As System.Object,  0
    '      eventArgs(参照渡し) As System.EventArgs  0
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------
    Private Sub frm3013個人別調書_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String
        Dim mdb As New MdbAccess
        Dim dt As DataTable = Nothing
        Dim row As DataRow
        Dim Index As Integer
        Try
            ' Centring and the header run before the data load, so they are in place even if
            ' loading fails.
            gs_センターフォーム(Me)
            gs_画面ヘッダー作成(Me)

            Try

                pfgrd_個人別調書.StateColumnsIndex = 0

                'データベースのオープン
                If mdb.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    '致命的なエラー
                    Call gs_システムエラー処理(lbl_処理名.Text, "frm3013個人別調書_Load", True, "")
                End If

                '作成年月日
                strSQL = "SELECT 作成年月日 FROM T_請求書 "
                ' Only the first row of T_請求書 is used; with no row, no invoice has been made and
                ' the label stays blank.
                dt = mdb.Query(strSQL)

                '請求書が作成されているか？
                If dt.Rows.Count <> 0 Then
                    ' Uses the shorter era pattern gee/MM/dd, unlike the report dates.
                    LBL_作成年月日.Text = JpnFormat(dt.Rows(0).Item("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")
                Else
                    LBL_作成年月日.Text = ""
                End If

                ' Because 通しページ is in the select list, DISTINCT only removes rows that are
                ' identical page for page. The inner join with T_階級コード leaves out any member page
                ' whose 請求基礎階級コード has no rank row.
                strSQL = "SELECT DISTINCT T_個人別調書団員.団員番号,T_個人別調書団員.氏名漢字,T_個人別調書団員.請求基礎階級コード,T_個人別調書団員.請求額,T_個人別調書団員.通しページ,T_階級コード.階級名,T_個人別調書団員.内部番号 FROM T_個人別調書団員,T_階級コード " & _
                          "WHERE T_個人別調書団員.請求基礎階級コード = T_階級コード.階級コード " & _
                          "ORDER BY T_個人別調書団員.通しページ "
                dt = mdb.Query(strSQL)

                '請求データがない場合
                If dt.Rows.Count = 0 Then
                    Call gs_変更赤色((Me))
                    lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                    cmd_全選択.Enabled = False
                    cmd_全解除.Enabled = False
                    _cmd_印刷_0.Enabled = False
                    _cmd_印刷_1.Enabled = False
                    pfgrd_個人別調書.Enabled = False
                    Exit Sub
                End If

                For Each row In dt.Rows
                    Index = pfgrd_個人別調書.Rows.Add()
                    ' Uses the same six-digit zero padding as the report, so the grid and the
                    ' printout show the same number.
                    pfgrd_個人別調書.Rows(Index).Cells.Item("団員番号").Value = VB6Format(CInt(StuffChangingLine(row.Item("団員番号"))), "000000")
                    pfgrd_個人別調書.Rows(Index).Cells.Item("氏名").Value = row.Item("氏名漢字")
                    ' Shows the code and the trimmed rank name joined by a colon; for example,
                    ' code 3 with the name "X  " gives "3:X".
                    pfgrd_個人別調書.Rows(Index).Cells.Item("階級").Value = row.Item("請求基礎階級コード") & ":" & Trim(CType(row.Item("階級名"), String))
                    pfgrd_個人別調書.Rows(Index).Cells.Item("請求金額").Value = row.Item("請求額")
                    pfgrd_個人別調書.Rows(Index).Cells.Item("通し頁").Value = row.Item("通しページ")
                    ' This is the key the print handler uses to find this member's rows in dt2,
                    ' dt3 and dt4.
                    pfgrd_個人別調書.Rows(Index).Cells.Item("内部番号").Value = row.Item("内部番号")
                Next
                pfgrd_個人別調書.ReDraw(True)
                ' Called after filling, so the form opens in the same state the 全解除 button
                ' produces.
                pfgrd_個人別調書.subClearSelection()

            Catch ex As Exception
                ' Rethrown so the outer Catch reports it, after the inner Finally has
                ' disconnected.
                Throw ex
            Finally
                mdb.DisConnect()
                If dt IsNot Nothing Then
                    dt.Dispose()
                End If
                dt = Nothing
            End Try

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Watches for the system close command, which both the title-bar close button and Alt+F4 send,
    ''' and shows a message instead of closing; all other messages go to the base implementation.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const SC_CLOSE As Int32 = &HF060
        Const WM_SYSCOMMAND As Int32 = &H112

        ' Windows uses the low four bits of WParam internally, so they are masked off with &HFFF0
        ' before the comparison with SC_CLOSE.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            Call gs_変更灰色((Me))
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
            ' Returning without calling MyBase.WndProc drops the message and the form stays open;
            ' Me.Close in the menu buttons does not go through WM_SYSCOMMAND and still closes the
            ' form.
            Exit Sub
        End If

        MyBase.WndProc(m)

    End Sub

End Class
