Imports System.Runtime.InteropServices
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports 請求システム.frm2070勤続除算期間一覧表
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SqlClient

Partial Class frm4010請求作成
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one claim from the checked grid rows. Each run empties the four claim tables, takes
    ''' the next claim number and writes the header and the per-member sheets. It also deletes each
    ''' processed member from T_請求対象者 and then previews the chosen reports. All database work
    ''' between BeginTransaction and Commit is one transaction, so a failure anywhere leaves the
    ''' tables as they were.
    ''' </summary>
    Private Sub cmd_請求データ作成_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求データ作成.Click
        ' Cn is created on each click and released by DisConnect in the outermost Finally. That
        ' Finally also runs on the early Exit Sub paths, so every query, delete and insert in this
        ' handler goes through this one object and its single transaction.
        Dim Cn As New MdbAccess
        Dim strSQL As String
        ' Used twice: first to check that the last claim header was already output, then to append
        ' the new header row. Each use ends in its own Finally, which disposes it and sets it back
        ' to Nothing, so the second use starts from an empty variable.
        Dim rsT0_請求書Ａ As System.Data.DataTable = Nothing
        ' Refers to the T_請求書 table inside dsRpt, not to a query result. The header row added
        ' through it becomes part of the report dataset that the preview reads.
        Dim rsT0_請求書Ｂ As System.Data.DataTable = Nothing
        ' Holds the MAX query result first, then the full T_請求書番号 table that serves as the
        ' template for the new number row.
        Dim rsT0_請求書番号 As System.Data.DataTable = Nothing

        ' Read once and kept until the Finally of the transaction block. Its first row supplies
        ' the header fields, the declaration payer fields and every withholding slip, so it must
        ' stay available through the whole member loop.
        Dim rs団体 As System.Data.DataTable = Nothing
        '20160408 追加 ↓
        Dim rs階級コード As System.Data.DataTable = Nothing
        '20160408 追加 ↑
        Dim rsT_団員 As System.Data.DataTable = Nothing
        ' The three rsT0_ sheet tables collect rows bound for the database. They are filled page
        ' by page inside the member loop and written with one SetTable call each after the loop
        ' ends.
        Dim rsT0_個人別調書団員 As System.Data.DataTable = Nothing

        Dim rsT0_個人別調書勤務 As System.Data.DataTable = Nothing
        ' Reused for three per-member queries in turn: the latest paid end date, the declaration
        ' end date, and the full service list that feeds the page slots. Each earlier use is
        ' disposed before the next assignment.
        Dim rsT_勤務情報 As System.Data.DataTable = Nothing
        Dim rsT0_個人別調書除算 As System.Data.DataTable = Nothing
        ' The current member's deduction rows in start order. Its row count and the deduction
        ' cursor decide how many of the four deduction slots each page fills.
        Dim rsT_勤続除算 As System.Data.DataTable = Nothing
        ' Only the first row's 続柄名 is read from it, once for each dependant found on the last
        ' service row.
        Dim rsT_被扶養者 As System.Data.DataTable = Nothing
        ' Not a query result. It is assigned dsWork's T_階級算出 table, which the class-calculation
        ' calls rebuild for each member, and it supplies the month counts summed for each
        ' deduction slot.
        Dim rsT_勤続除算月数 As System.Data.DataTable = Nothing
        ' The rswk_ tables are references into dsRpt. Rows added to them are only read by the
        ' preview, and nothing in this handler writes them to the database.
        Dim rswk_個人別調書団員 As System.Data.DataTable = Nothing
        Dim rswk_個人別調書勤務 As System.Data.DataTable = Nothing
        Dim rswk_個人別調書除算 As System.Data.DataTable = Nothing
        ' Gets one row for each processed member who did not retire by death.
        Dim rswk_受給申告書 As System.Data.DataTable = Nothing
        ' Gets two rows for each processed member.
        Dim rswk_源泉徴収票 As System.Data.DataTable = Nothing
        ' row_新規 is the new row for a database-bound table and row_新規1 is the matching row for
        ' dsRpt. Both are reassigned with NewRow before each table and each page, so no value
        ' carries over from one table to another.
        Dim row_新規 As System.Data.DataRow = Nothing
        Dim row_新規1 As System.Data.DataRow = Nothing
        Dim row_新規2 As System.Data.DataRow = Nothing

        ' Running number of withholding slip rows across the whole claim. It starts at 0 and is
        ' never reset inside the member loop.
        Dim wk_通し連番 As Integer = 0
        ' 1-based page number within one member. It goes into the member row and into the service
        ' and deduction rows of the same page, which links the three tables through 内部番号 and page.
        Dim wk_団員ページ As Integer
        Dim wk_通しページ As Integer
        ' Numbers the declaration rows. It advances only when a declaration is written, so it can
        ' fall behind the number of members processed.
        Dim wk_受給申告連番 As Integer
        ' Shared by the sort-key loop and the member loop. The sort loop finishes before the
        ' member loop starts, so the two uses never overlap.
        Dim wk_I As Integer
        ' Index into rs階級コード for the usage flags, set to 0 just before that loop.
        Dim wk_J As Integer
        ' Index into the T_階級算出 rows, reset to 0 before each deduction slot sums its months.
        Dim wk_K As Integer
        ' Counts the two passes of the withholding slip loop.
        Dim wk_L As Integer
        ' 号 from the member's last service row. 0 stands for none and is written as null.
        Dim wk_号 As Integer
        Dim wk_基礎退職年 As Integer
        ' wk_年数 is a service period's year difference, wk_月数 its inclusive month count and wk_除算月数
        ' the months summed for one deduction slot. All three are reset and worked out again for
        ' each slot.
        Dim wk_年数 As Integer
        Dim wk_月数 As Integer
        Dim wk_除算月数 As Integer
        ' Deduction written to the slip, worked out from wk_基礎退職年 by the two-band formula in the
        ' slip loop.
        Dim wk_控除額 As Integer
        ' The next claim number. The MAX value is widened with CLng before the +1, and the result
        ' is then stored in this Integer.
        Dim wk_請求書番号 As Integer
        ' Row counts of the member's service and deduction lists. They are used only for the
        ' total-page figure repeated on every page.
        Dim wk_勤務情報件数 As Integer
        Dim wk_除算情報件数 As Integer
        ' Cursors into the service and deduction rows. They move forward one row for each filled
        ' slot and are reset for each member.
        Dim wk_勤務情報行 As Integer
        Dim wk_除算情報行 As Integer
        ' Keeps the grid value as a String. It is copied unchanged to 請求額 on the member's first
        ' page and converted with CDbl only for the slip's payment amount.
        Dim wk_請求額 As String
        ' Holds the yyyyMM end month of the previous page's slot 8. It is reset to an empty string
        ' for each member, so slot 1 on a member's first page compares its start month with an
        ' empty value instead of an earlier period.
        Dim wk_自勤務期間 As String
        ' Holds the print-date text from JpnFormat, or an empty string when the print-date box is
        ' unchecked. It is copied to 印刷日 on the report header and on every report sheet page.
        Dim wk_請求年月 As String
        ' Name from the first T_団体 row, copied to every sheet page of every member.
        Dim wk_団体名 As String
        ' Leading ORDER BY keys built from lst_ソート, each ending in a comma so the member query can
        ' append T_団員.団員番号 directly.
        Dim wk_ソート項目 As String

        ' The dependant names, codes and relation names come from the member's last service row.
        ' All six are reset for each member before that row is read.
        Dim wk_被扶養者1 As String
        Dim wk_続柄コード1 As Integer
        Dim wk_被扶養者2 As String
        Dim wk_続柄コード2 As Integer
        Dim wk_続柄名1 As String
        Dim wk_続柄名2 As String
        ' Kept as a String so that an empty value can mean the member has no paid period. A
        ' non-empty value is converted to yyyyMM for the already-paid test on every service and
        ' deduction slot.
        Dim wk_直近退職年月日 As String
        ' Latest end date over all of the member's service periods, paid or not. It feeds the
        ' declaration's end date and 作成年度, and 申告書至勤務期間 on the database sheet rows.
        Dim wk_申告退職年月日 As Date '20160614 追加

        ' Report numbers for Preview. They are built only after the commit, from PrtSw, the check
        ' boxes and the declaration count.
        Dim i_inj出力順() As Integer

        ' Used once, for the preview at the end of a successful run.
        Dim objReport As New ReportController
        Dim PrtSw As Boolean

        ' Era name, era year, month and day of one date. They are filled twice per declaration,
        ' first for the start date and then for the end date.
        Dim wk_和暦 As String '20160615 追加
        Dim wk_年 As String
        Dim wk_月 As String
        Dim wk_日 As String

        ' Number of spaces placed between the era name and the era year, always 0 or 1.
        Dim wk_長さ As Integer

        ' Work dataset given the WorkDataSet schema. The class-calculation helpers fill it for
        ' each member, and the outer Finally disposes it.
        Dim dsWork As New DataSet

        ' The outer Try is there only for cleanup. Errors are reported by the inner Catch, and
        ' this Finally then disconnects Cn, disposes dsWork and restores the cursor and the form.
        Try
            Try
                '共通メソッド呼び出し
                If Cn.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    ' A failed connection is reported through the shared error routine. Here its
                    ' third argument is True, while the other calls in these handlers pass False.
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_請求データ作成_Click", True, "")
                End If

                ' A fresh dsRpt is built on every run so that rows from an earlier run never reach
                ' this preview. Only the schema is read from the embedded .xsd, so every table
                ' starts empty. The resource names must match the embedded file names exactly.
                If dsRpt IsNot Nothing Then
                    dsRpt.Dispose()
                End If
                dsRpt = Nothing
                dsRpt = New DataSet
                ' GetExecutingAssembly returns the assembly that holds this form, so both .xsd
                ' files must be embedded resources of that same assembly.
                Dim Assembly = System.Reflection.Assembly.GetExecutingAssembly
                dsRpt.ReadXml(Assembly.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)
                ' dsWork is created new on each click, so its tables also start empty. Only dsRpt,
                ' a field that outlives the click, needs the earlier instance disposed.
                dsWork.ReadXml(Assembly.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), XmlReadMode.ReadSchema)

                gs_変更灰色(Me)
                lbl_メッセージ.Text = ""
                ' Refresh repaints the label at once, because the UI thread stays inside this
                ' handler until the work ends.
                lbl_メッセージ.Refresh()

                ' Declared inside the inner Try. It counts the declarations written during this
                ' run and is read later when the report order is built.
                Dim i_請求書数 As Integer = 0                                       '20161117  追加

                '請求書データのＦＤ・ＣＤ作成済件数 '20161126 追加
                Try
                    ' Each run deletes T_請求書 at 177, so this check is the only thing that stops a
                    ' header still waiting for FD/CD output from being overwritten. A header is
                    ' written with 識別コード set to null at 254, and only report output fills it in.
                    ' Only the first row is tested. An empty table passes.
                    strSQL = "SELECT 識別コード FROM T_請求書 "
                    rsT0_請求書Ａ = Cn.Query(strSQL)

                    If rsT0_請求書Ａ.Rows.Count <> 0 Then
                        If IsDBNullEx(rsT0_請求書Ａ.Rows(0)("識別コード")) Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "FD･CD作成前のデータがあるため登録できません。FD･CD作成を実行して下さい。"
                            ' Exit Sub here still runs this block's Finally, which disposes the
                            ' table, and the outer Finally, which disconnects and re-enables the
                            ' form. No transaction has begun yet, so nothing needs undoing.
                            Exit Sub
                        End If
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    If rsT0_請求書Ａ IsNot Nothing Then
                        rsT0_請求書Ａ.Dispose()
                    End If
                    rsT0_請求書Ａ = Nothing
                End Try

                'チェックがゼロかどうか
                '20220125 追加 ↓
                If imNum_件数.Value = 0 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "行を選択して下さい。"
                    Exit Sub
                End If
                ' imNum_件数 holds what subSelectionTotal last counted from the ticked rows, while
                ' the member loop below reads the ticks from the grid again. The limit is
                ' inclusive: 1500 selected rows pass and 1501 are refused.
                If imNum_件数.Value > 1500 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "FD･CD作成請求人数は1500名以下にして下さい。"
                    Exit Sub
                End If
                '20220125 追加 ↑

                '処理をしてもいいかの確認
                If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                    ' Answering No leaves before BeginTransaction, so the database is unchanged.
                    Exit Sub
                End If

                ' Everything above is read-only, so the early Exit Sub paths need no rollback.
                ' From here on every exit goes through Commit at 1580 or RollBack at 1582.
                Cn.BeginTransaction()

                gs_変更灰色(Me)
                lbl_メッセージ.Text = "処理中です。お待ち下さい。"
                ' DoEvents lets the new message and grey style paint before the long work begins
                ' and the form is disabled.
                Application.DoEvents()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' DoEvents at 159 and 390 lets window messages run during the loop. Disabling the
                ' form keeps a second click from re-entering this handler. The outer Finally
                ' re-enables it on every path.
                Me.Enabled = False

                '個人別調書団員マスタ
                strSQL = "DELETE FROM T_個人別調書団員 "
                ' Each DELETE runs inside the transaction, so a rollback brings back the previous
                ' claim's rows. These four tables only ever hold the latest claim.
                Cn.Execute(strSQL)

                '個人別調書勤務マスタ
                strSQL = "DELETE FROM T_個人別調書勤務 "
                Cn.Execute(strSQL)

                '個人別調書除算マスタ
                strSQL = "DELETE FROM T_個人別調書除算 "
                Cn.Execute(strSQL)

                '請求書マスタ
                strSQL = "DELETE FROM T_請求書 "
                ' T_請求書 is emptied only after the check at the start has found its header already
                ' output.
                Cn.Execute(strSQL)

                '印刷日の指定あり
                If chk_印刷日.CheckState = CheckState.Checked Then
                    ' An empty string means "no print date". It is stored as null at 338 and 734.
                    wk_請求年月 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
                Else
                    ' Empty means no print date. The header and the report sheet rows then get a
                    ' null 印刷日.
                    wk_請求年月 = ""
                End If

                '請求書番号
                Try
                    ' The next claim number is the largest stored number + 1, and an empty table
                    ' starts at 1. A maximum of 41 gives 42. The new number is inserted at 214
                    ' inside the same transaction, so a rollback also releases it. A maximum at or
                    ' above Integer.MaxValue overflows on assignment.
                    strSQL = "SELECT max(請求書番号) as 最大番号 FROM T_請求書番号 "
                    rsT0_請求書番号 = Cn.Query(strSQL)
                    ' An aggregate without GROUP BY returns exactly one row, so Rows(0) always
                    ' exists. Only its null value signals an empty table.
                    If IsDBNullEx(rsT0_請求書番号.Rows(0)("最大番号")) Then
                        wk_請求書番号 = 1
                    Else
                        wk_請求書番号 = CLng(rsT0_請求書番号.Rows(0)("最大番号")) + 1
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    If rsT0_請求書番号 IsNot Nothing Then
                        rsT0_請求書番号.Dispose()
                    End If
                    rsT0_請求書番号 = Nothing
                End Try

                Try
                    ' The whole table is read so that NewRow has its schema. Only the one added
                    ' row is new, and SetTable gets 1 as its third argument, while the other
                    ' tables here get 0.
                    strSQL = "SELECT * FROM T_請求書番号 "
                    rsT0_請求書番号 = Cn.Query(strSQL)

                    row_新規 = rsT0_請求書番号.NewRow

                    ' 更新年月日 records the date part only, from Today.
                    row_新規("請求書番号") = wk_請求書番号
                    row_新規("更新年月日") = Today()
                    rsT0_請求書番号.Rows.Add(row_新規)

                    Cn.SetTable(rsT0_請求書番号, "T_請求書番号", 1, "")

                Catch ex As Exception
                    Throw ex
                Finally
                    If rsT0_請求書番号 IsNot Nothing Then
                        rsT0_請求書番号.Dispose()
                    End If
                    rsT0_請求書番号 = Nothing
                End Try


                '団体（団体マスタが、一件しかない条件の為、D消防団=１件目とする）
                Try
                    ' Only the first T_団体 row is used. An empty table throws at Rows(0), and the
                    ' transaction is rolled back.
                    strSQL = "SELECT * FROM T_団体 "
                    rs団体 = Cn.Query(strSQL)

                    ' The 団体名 of the first row is copied to every sheet page.
                    wk_団体名 = rs団体.Rows(0)("団体名")

                    ' The flag is set when the billing organisation differs from the certifying
                    ' one. It adds report 4 to the preview at 1599.
                    If rs団体.Rows(0)("請求団体コード") <> rs団体.Rows(0)("調書証明団体コード") Then
                        PrtSw = True
                    Else
                        PrtSw = False
                    End If


                    '20160408 追加 ↓
                    '階級コード
                    strSQL = "SELECT * FROM T_階級コード "
                    ' All class rows are loaded with no filter. Only codes 2 to 6 set a usage flag
                    ' in the loop below.
                    rs階級コード = Cn.Query(strSQL)
                    wk_J = 0
                    '20160408 追加 ↑

                    '請求書
                    Try
                        strSQL = "SELECT * FROM T_請求書 "
                        rsT0_請求書Ａ = Cn.Query(strSQL)

                        row_新規 = rsT0_請求書Ａ.NewRow

                        row_新規("識別コード") = DBNull.Value               '帳票出力時更新
                        row_新規("請求書番号") = wk_請求書番号
                        row_新規("作成年月日") = Today()
                        row_新規("請求年月日") = DBNull.Value               '帳票出力時更新
                        row_新規("証明年月日") = DBNull.Value               '帳票出力時更新
                        ' Totals are taken from the form's count and amount controls, not summed
                        ' from the members processed below.
                        row_新規("請求金額合計") = Me.imNum_金額.Value
                        row_新規("請求人数合計") = Me.imNum_件数.Value
                        ' The header is always a normal claim: 差額請求フラグ is 0 here and False on
                        ' every sheet row.
                        row_新規("差額請求フラグ") = 0
                        ' The organisation fields come from the same first T_団体 row as 団体名 and are
                        ' copied unchanged.
                        row_新規("請求団体コード") = rs団体.Rows(0)("請求団体コード")
                        row_新規("役職名") = rs団体.Rows(0)("役職名")
                        row_新規("氏名") = rs団体.Rows(0)("氏名")
                        row_新規("調書証明団体コード") = rs団体.Rows(0)("調書証明団体コード")
                        row_新規("所在地1") = rs団体.Rows(0)("所在地1")
                        row_新規("所在地2") = rs団体.Rows(0)("所在地2")
                        row_新規("名称") = rs団体.Rows(0)("名称")
                        row_新規("責任者役職") = rs団体.Rows(0)("責任者役職")
                        row_新規("責任者氏名") = rs団体.Rows(0)("責任者氏名")

                        '使用区分
                        '20160408 追加 ↓
                        Do Until rs階級コード.Rows.Count = wk_J
                            ' The loop walks every class row once. With an empty table it never
                            ' runs and the five usage columns stay unset. If several rows share a
                            ' code, the last one read sets that column.
                            With rs階級コード.Rows(wk_J)
                                ' Compared with string literals. Under Option Strict Off, a
                                ' numeric column value is compared with "2" as a number.
                                If .Item("階級コード") = "2" Then
                                    row_新規("使用区分フラグ副団長") = .Item("使用区分フラグ")
                                ElseIf .Item("階級コード") = "3" Then
                                    row_新規("使用区分フラグ分団長") = .Item("使用区分フラグ")
                                ElseIf .Item("階級コード") = "4" Then
                                    row_新規("使用区分フラグ副分団長") = .Item("使用区分フラグ")
                                ElseIf .Item("階級コード") = "5" Then
                                    row_新規("使用区分フラグ部長") = .Item("使用区分フラグ")
                                ElseIf .Item("階級コード") = "6" Then
                                    row_新規("使用区分フラグ班長") = .Item("使用区分フラグ")
                                End If
                            End With
                            wk_J = wk_J + 1
                        Loop

                        ' 口座情報フラグ is always False, whatever the database holds.
                        row_新規("口座情報フラグ") = False               'DB値参照せいほうしきのため削除 '20160621 追加

                        row_新規("請求郵便番号") = rs団体.Rows(0)("請求郵便番号")
                        row_新規("請求所在地1") = rs団体.Rows(0)("請求所在地1")
                        row_新規("請求所在地2") = rs団体.Rows(0)("請求所在地2")
                        row_新規("請求団体名称") = rs団体.Rows(0)("請求団体名称")

                        ' Today's era year followed by 年. The declaration rows instead take their
                        ' year from each member's retirement date.
                        row_新規("申告書作成年度") = JpnFormat(Now(), "yyyy/MM/dd", "ggge") & "年" '20150803 追加

                        rsT0_請求書Ａ.Rows.Add(row_新規)

                        ' Written with 0 as SetTable's third argument, like the sheet tables. The
                        ' number table used 1.
                        Cn.SetTable(rsT0_請求書Ａ, "T_請求書", 0, "")

                    Catch ex As Exception
                        Throw ex
                    Finally
                        If rsT0_請求書Ａ IsNot Nothing Then
                            rsT0_請求書Ａ.Dispose()
                        End If
                        rsT0_請求書Ａ = Nothing
                    End Try


                    ' The same header goes into the report dataset with the print date. The
                    ' preview at the end reads it through dsRpt, so the row must be added here.
                    Try
                        ' This report copy of the header has no usage flags, account flag or 請求
                        ' address columns set. Its only extra column is 印刷日.
                        rsT0_請求書Ｂ = dsRpt.Tables("T_請求書")

                        row_新規1 = rsT0_請求書Ｂ.NewRow

                        row_新規1("識別コード") = DBNull.Value               '帳票出力時更新
                        row_新規1("請求書番号") = wk_請求書番号
                        row_新規1("作成年月日") = Today()
                        row_新規1("請求年月日") = DBNull.Value               '帳票出力時更新
                        row_新規1("証明年月日") = DBNull.Value               '帳票出力時更新
                        row_新規1("請求金額合計") = Me.imNum_金額.Value
                        row_新規1("請求人数合計") = Me.imNum_件数.Value
                        row_新規1("差額請求フラグ") = 0
                        row_新規1("請求団体コード") = rs団体.Rows(0)("請求団体コード")
                        row_新規1("役職名") = rs団体.Rows(0)("役職名")
                        row_新規1("氏名") = rs団体.Rows(0)("氏名")
                        row_新規1("調書証明団体コード") = rs団体.Rows(0)("調書証明団体コード")
                        row_新規1("所在地1") = rs団体.Rows(0)("所在地1")
                        row_新規1("所在地2") = rs団体.Rows(0)("所在地2")
                        row_新規1("名称") = rs団体.Rows(0)("名称")
                        row_新規1("責任者役職") = rs団体.Rows(0)("責任者役職")
                        row_新規1("責任者氏名") = rs団体.Rows(0)("責任者氏名")
                        '印刷日
                        If wk_請求年月 = "" Then
                            row_新規1("印刷日") = DBNull.Value
                        Else
                            row_新規1("印刷日") = wk_請求年月
                        End If

                        ' The row is added before the Finally disposes the table reference.
                        rsT0_請求書Ｂ.Rows.Add(row_新規1)
                    Catch ex As Exception
                        Throw ex
                    Finally
                        If rsT0_請求書Ｂ IsNot Nothing Then
                            rsT0_請求書Ｂ.Dispose()
                        End If
                        rsT0_請求書Ｂ = Nothing
                    End Try

                    '委譲ソート項目のセット
                    wk_ソート項目 = ""
                    ' The first four entries of lst_ソート, in display order, become the leading
                    ' ORDER BY keys. Each ends with a comma so that 団員番号 closes the list. The list
                    ' must hold at least four items. Items not named here add nothing. Members are
                    ' processed in grid row order, and this ORDER BY only orders the rows of one
                    ' member's query.
                    For wk_I = 0 To 3
                        ' Items are matched by their exact text. If the items are 所属部門, 退職年度,
                        ' 請求基礎階級 and 請求基礎勤務年数 in that order, the keys become 所属部門コード, 退職年度,
                        ' 請求基礎階級コード and 請求基礎勤務年 of T_請求対象者, with 団員番号 appended last.
                        Select Case lst_ソート.Items(wk_I)
                            Case "退職年度"
                                wk_ソート項目 = wk_ソート項目 & "T_請求対象者.退職年度,"
                            Case "所属部門"
                                wk_ソート項目 = wk_ソート項目 & "T_請求対象者.所属部門コード,"
                            Case "請求基礎階級"
                                wk_ソート項目 = wk_ソート項目 & "T_請求対象者.請求基礎階級コード,"
                            Case "請求基礎勤務年数"
                                wk_ソート項目 = wk_ソート項目 & "T_請求対象者.請求基礎勤務年,"
                        End Select
                    Next

                    Try
                        '個人別調書マスタ
                        strSQL = "SELECT * FROM T_個人別調書団員 "
                        ' These three queries follow the deletes above, so the tables start empty.
                        ' They serve as schema and buffer for the rows of all members.
                        rsT0_個人別調書団員 = Cn.Query(strSQL)
                        strSQL = "SELECT * FROM T_個人別調書勤務 "
                        rsT0_個人別調書勤務 = Cn.Query(strSQL)
                        strSQL = "SELECT * FROM T_個人別調書除算 "
                        rsT0_個人別調書除算 = Cn.Query(strSQL)

                        ' These dsRpt tables are filled in step with the database tables, page by
                        ' page, so each database sheet row has a report twin with the same 内部番号
                        ' and page.
                        rswk_個人別調書団員 = dsRpt.Tables("T_個人別調書団員")
                        rswk_個人別調書勤務 = dsRpt.Tables("T_個人別調書勤務")
                        rswk_個人別調書除算 = dsRpt.Tables("T_個人別調書除算")

                        rswk_受給申告書 = dsRpt.Tables("T_受給申告書")
                        rswk_源泉徴収票 = dsRpt.Tables("T_源泉徴収票")

                        ' Both counters run across all members of the claim, unlike wk_団員ページ,
                        ' which restarts at 577 for each member.
                        wk_通しページ = 1
                        wk_受給申告連番 = 1

                        ' Every grid row is visited in display order. Unticked rows are skipped
                        ' without touching any counter, so page and slip numbers stay consecutive
                        ' over the processed members.
                        For wk_I = 0 To pfgrd_請求.RowCount - 1 '１トランから団員数取得

                            '20170125 追加
                            System.Windows.Forms.Application.DoEvents()
                            ' The wait cursor is set again after DoEvents, because processing
                            ' messages can reset it.
                            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                            If pfgrd_請求.Item("選択", wk_I).Value = True Then
                                ' The member is identified only by this form field, which the SQL
                                ' below is built from. It is set before fs_配列セット, gs_階級算出作成 and
                                ' gs_請求基礎階級取得, which take no member argument. gint勤務月数, gint除算月数,
                                ' gdte勤務自勤務期間(1) and gdte最終退職日 are read only after these calls.
                                fstr_内部番号 = pfgrd_請求.Item("内部番号", wk_I).Value
                                ' The amount is read from the grid row, not from the database, so
                                ' the sheets show the value the grid showed. wk_自勤務期間 is then
                                ' cleared so the previous member's slot 8 month is never reused.
                                wk_請求額 = pfgrd_請求.Item("請求金額", wk_I).Value
                                '20160614 追加 ↓
                                wk_自勤務期間 = ""
                                ' Passing Cn lets fs_配列セット read through the same object that holds
                                ' the transaction. It stores the latest paid end in gdte直近支給日 and
                                ' fills the service and exclusion arrays from periods starting
                                ' after it.
                                Call fs_配列セット(Cn)
                                Call gs_階級算出作成(dsWork)
                                Call gs_請求基礎階級取得(Cn, dsWork)
                                Try
                                    '直近退職日取得
                                    strSQL = "select max(T_勤務情報.至勤務期間) as 直近退職日 from T_勤務情報,T_支給情報 " & _
                                            "WHERE T_勤務情報.内部番号 = " & fstr_内部番号 & _
                                            " AND T_勤務情報.内部番号 = T_支給情報.内部番号 " & _
                                            " AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "
                                    ' Uses the same join as the first query in fs_配列セット, the
                                    ' latest end among periods whose start matches a payment
                                    ' start. It is read again here as a String so that an empty
                                    ' value can mean no payment.
                                    rsT_勤務情報 = Cn.Query(strSQL)
                                    ' MAX always returns one row, so Rows(0) exists. A null there
                                    ' means no period has a matching payment.
                                    If Not IsDBNullEx(rsT_勤務情報.Rows(0)("直近退職日")) Then
                                        wk_直近退職年月日 = rsT_勤務情報.Rows(0)("直近退職日")
                                    Else
                                        wk_直近退職年月日 = ""
                                    End If
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    If rsT_勤務情報 IsNot Nothing Then
                                        rsT_勤務情報.Dispose()
                                    End If
                                    rsT_勤務情報 = Nothing
                                End Try

                                '20160614 追加 ↑

                                '20160614 追加 ↓
                                Try
                                    '申告書退職日取得
                                    strSQL = "select max(T_勤務情報.至勤務期間) as 申告書用退職日 " & _
                                                "From T_勤務情報 " & _
                                                "Where T_勤務情報.内部番号 = " & fstr_内部番号
                                    ' Unlike the query above, this covers every service period,
                                    ' paid or not. MAX skips null ends, so an open period does not
                                    ' count and the latest closed end is taken.
                                    rsT_勤務情報 = Cn.Query(strSQL)
                                    If Not IsDBNullEx(rsT_勤務情報.Rows(0)("申告書用退職日")) Then
                                        wk_申告退職年月日 = rsT_勤務情報.Rows(0)("申告書用退職日")
                                    Else
                                        wk_申告退職年月日 = ""
                                    End If
                                Catch ex As Exception
                                    Throw ex
                                Finally
                                    If rsT_勤務情報 IsNot Nothing Then
                                        rsT_勤務情報.Dispose()
                                    End If
                                    rsT_勤務情報 = Nothing
                                End Try
                                '20160614 追加 ↑

                                Try

                                    '団員マスタ読込
                                    strSQL = "SELECT DISTINCT" & _
                                            "  T_団員.団員番号" & _
                                            ", T_団員.カナ氏名" & _
                                            ", T_団員.氏名" & _
                                            ", T_団員.生年月日" & _
                                            ", T_団員.内部番号" & _
                                            ", T_団員.郵便番号" & _
                                            ", T_団員.住所1" & _
                                            ", T_団員.住所2" & _
                                            ", T_団員.金融機関コード" & _
                                            ", T_団員.金融機関名称" & _
                                            ", T_団員.支店コード" & _
                                            ", T_団員.支店名称" & _
                                            ", T_団員.預金種目" & _
                                            ", T_団員.口座番号" & _
                                            ", T_団員.口座名義人名" & _
                                            ", T_団員.団員遺族代表者名" & _
                                            ", T_団員.団員遺族郵便番号" & _
                                            ", T_団員.団員遺族住所1" & _
                                            ", T_団員.団員遺族住所2" & _
                                            ", T_所属コード.所属名" & _
                                            ", T_請求対象者.退職年度" & _
                                            ", T_請求対象者.所属部門コード" & _
                                            ", T_請求対象者.請求基礎階級コード" & _
                                            ", T_階級コード.階級名" & _
                                            ", T_請求対象者.請求基礎勤務年" & _
                                            ", T_請求対象者.請求基礎勤務月" & _
                                            " FROM" & _
                                            "  T_団員" & _
                                            ", T_所属コード" & _
                                            ", T_請求対象者" & _
                                            ", T_階級コード" & _
                                            " WHERE" & _
                                            "     T_団員.所属コード = T_所属コード.所属コード" & _
                                            " AND T_請求対象者.内部番号 = " & fstr_内部番号 & _
                                            " AND T_請求対象者.請求基礎階級コード = T_階級コード.階級コード" & _
                                            " AND T_団員.内部番号 = " & fstr_内部番号 & _
                                            " ORDER BY " & wk_ソート項目 & "T_団員.団員番号"


                                    ' The query ties T_団員 to T_請求対象者, T_所属コード and T_階級コード. A
                                    ' member missing from any of these returns no rows, and
                                    ' Rows(0) below throws, rolling back everything. If a join
                                    ' matches more than one row, only the first row is read.
                                    rsT_団員 = Cn.Query(strSQL)

                                    '勤務情報読込
                                    strSQL = "SELECT DISTINCT T_勤務情報.*,T_階級コード.基本階級コード,T_階級コード.階級名 " & _
                                             "FROM T_勤務情報,T_階級コード " & _
                                             "WHERE T_勤務情報.内部番号 = " & fstr_内部番号 & _
                                             " AND T_勤務情報.階級コード = T_階級コード.階級コード " & _
                                             " ORDER BY T_勤務情報.自勤務期間 "
                                    ' Every period of the member is listed, including those
                                    ' already paid. The paid ones still get a slot, but the
                                    ' already-paid test gives them 0 years 0 months.
                                    rsT_勤務情報 = Cn.Query(strSQL)

                                    wk_勤務情報件数 = rsT_勤務情報.Rows.Count

                                    '勤務情報除算
                                    strSQL = "SELECT DISTINCT T_除算情報.*,T_除算理由コード.除算理由名 " & _
                                             "FROM T_除算情報,T_除算理由コード " & _
                                             "WHERE T_除算情報.内部番号 = " & fstr_内部番号 & _
                                             " AND T_除算情報.除算理由コード = T_除算理由コード.除算理由コード " & _
                                             "ORDER BY T_除算情報.自除算年月日 "
                                    ' A deduction whose reason code has no row in T_除算理由コード drops
                                    ' out of this join and gets no slot.
                                    rsT_勤続除算 = Cn.Query(strSQL)

                                    wk_除算情報件数 = rsT_勤続除算.Rows.Count

                                    ' The filter 区分フラグ = False and the ascending sort on 自 are
                                    ' passed to DataTableSql. The rows summed at 1243 are those
                                    ' left in this table.
                                    rsT_勤続除算月数 = dsWork.Tables("T_階級算出")
                                    Call DataTableSql(rsT_勤続除算月数, "区分フラグ = False", "自", "ASC")

                                    '初期化
                                    wk_K = 0
                                    ' The dependant and 号 values are reset here, so a member
                                    ' without them never inherits the previous member's values.
                                    wk_号 = 0
                                    wk_続柄コード1 = 0
                                    wk_被扶養者1 = ""
                                    wk_続柄名1 = ""
                                    wk_続柄コード2 = 0
                                    wk_被扶養者2 = ""
                                    wk_続柄名2 = ""

                                    '最終行号取得
                                    wk_勤務情報行 = rsT_勤務情報.Rows.Count - 1
                                    ' Reads the last service row by date. A member with no service
                                    ' rows gives index −1 and throws, which rolls back the whole
                                    ' claim. So every selected member needs at least one T_勤務情報
                                    ' row with a matching T_階級コード.
                                    If Not IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("号")) Then
                                        ' 号 is taken as it stands on the last service row. A null
                                        ' leaves wk_号 at 0.
                                        wk_号 = rsT_勤務情報.Rows(wk_勤務情報行)("号")
                                    End If
                                    ' The dependants come only from the last service row. The name
                                    ' column decides whether a dependant exists; the code column
                                    ' is then read as an Integer.
                                    If Not IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("氏名1")) Then
                                        ' The code is read only when the name is present, so a
                                        ' named dependant needs a code that converts to Integer.
                                        wk_続柄コード1 = rsT_勤務情報.Rows(wk_勤務情報行)("続柄コード1")
                                        Try
                                            '20151110 追加 ↓
                                            strSQL = "SELECT DISTINCT T_続柄コード.*,T_勤務情報.* " & _
                                                     "FROM T_続柄コード,T_勤務情報 " & _
                                                     "WHERE T_続柄コード.続柄コード = " & wk_続柄コード1 & _
                                                     " AND T_勤務情報.内部番号 = " & fstr_内部番号

                                            ' Joining T_勤務情報 for this member only repeats the same
                                            ' 続柄コード row once per service row, and only the first
                                            ' row is read. A code missing from T_続柄コード returns no
                                            ' rows, so Rows(0) throws and the claim is rolled
                                            ' back.
                                            rsT_被扶養者 = Cn.Query(strSQL)

                                            wk_続柄名1 = rsT_被扶養者.Rows(0)("続柄名")
                                            ' The name is taken from the last service row only
                                            ' after the relation name has been found.
                                            wk_被扶養者1 = rsT_勤務情報.Rows(wk_勤務情報行)("氏名1")

                                        Catch ex As Exception
                                            Throw ex
                                        Finally
                                            If rsT_被扶養者 IsNot Nothing Then
                                                rsT_被扶養者.Dispose()
                                            End If
                                            rsT_被扶養者 = Nothing
                                        End Try
                                    End If
                                    If Not IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("氏名2")) Then
                                        ' The second dependant follows the same rules as the
                                        ' first, with its own code lookup.
                                        wk_続柄コード2 = rsT_勤務情報.Rows(wk_勤務情報行)("続柄コード2")
                                        Try
                                            '20151110 追加 ↓
                                            strSQL = "SELECT DISTINCT T_続柄コード.*,T_勤務情報.* " & _
                                                    "FROM T_続柄コード,T_勤務情報 " & _
                                                    "WHERE T_続柄コード.続柄コード = " & wk_続柄コード2 & _
                                                    " AND T_勤務情報.内部番号 = " & fstr_内部番号

                                            rsT_被扶養者 = Cn.Query(strSQL)

                                            wk_続柄名2 = rsT_被扶養者.Rows(0)("続柄名")
                                            wk_被扶養者2 = rsT_勤務情報.Rows(wk_勤務情報行)("氏名2")

                                        Catch ex As Exception
                                            Throw ex
                                        Finally
                                            If rsT_被扶養者 IsNot Nothing Then
                                                rsT_被扶養者.Dispose()
                                            End If
                                            rsT_被扶養者 = Nothing
                                        End Try
                                    End If


                                    ' The member page and both cursors restart for each member,
                                    ' while wk_通しページ keeps counting across members.
                                    wk_団員ページ = 1
                                    wk_勤務情報行 = 0
                                    wk_除算情報行 = 0

                                    ' Each pass writes one page with up to 8 service rows and up
                                    ' to 4 deduction rows, consuming both lists in date order. The
                                    ' loop ends only when both cursors reach their row counts. The
                                    ' service row read at 526 means every member gets at least one
                                    ' page.
                                    Do Until (rsT_勤務情報.Rows.Count = wk_勤務情報行 And rsT_勤続除算.Rows.Count = wk_除算情報行)

                                        'テーブルにデータセット
                                        '団員情報
                                        row_新規 = rsT0_個人別調書団員.NewRow

                                        ' Every page row repeats the claim number, 内部番号 and the
                                        ' member's fixed details. Only the page numbers differ,
                                        ' and on page 1 the totals are filled in.
                                        row_新規("請求書番号") = wk_請求書番号
                                        row_新規("内部番号") = fstr_内部番号
                                        ' Total pages = the larger of ceil(service / 8) and
                                        ' ceil(deductions / 4), matching the page loop at 581. For
                                        ' 11 service and 5 deduction rows, 1.375 > 1.25, so it is
                                        ' Int(11 / 8) + 1 = 2. For 8 and 9, 1 ≤ 2.25, so it is
                                        ' Int(9 / 4) + 1 = 3. If the 8 or 4 per page change,
                                        ' change them here, at 707 and in the slot count.
                                        If wk_勤務情報件数 / 8 <= wk_除算情報件数 / 4 Then
                                            ' On a tie the deduction count decides. 16 service and
                                            ' 8 deduction rows give 2 ≤ 2, and 8 Mod 4 = 0 gives
                                            ' exactly 2 pages.
                                            If wk_除算情報件数 Mod 4 = 0 Then
                                                row_新規("団員総ページ") = wk_除算情報件数 / 4
                                            Else
                                                row_新規("団員総ページ") = Int(wk_除算情報件数 / 4) + 1
                                            End If
                                        Else
                                            If wk_勤務情報件数 Mod 8 = 0 Then
                                                row_新規("団員総ページ") = wk_勤務情報件数 / 8
                                            Else
                                                row_新規("団員総ページ") = Int(wk_勤務情報件数 / 8) + 1
                                            End If
                                        End If
                                        row_新規("団員ページ") = wk_団員ページ
                                        row_新規("通しページ") = wk_通しページ
                                        row_新規("団員番号") = rsT_団員.Rows(0)("団員番号")
                                        row_新規("団体名") = wk_団体名
                                        row_新規("消防団名") = gstr消防団名
                                        row_新規("所属") = rsT_団員.Rows(0)("所属名")
                                        row_新規("氏名カナ") = rsT_団員.Rows(0)("カナ氏名")
                                        row_新規("氏名漢字") = rsT_団員.Rows(0)("氏名")
                                        ' The sheet keeps the plain year, the same value as the
                                        ' stored fiscal year. The report row at 729 shows it as an
                                        ' era year with 年度.
                                        row_新規("生年月日") = VB6Format(rsT_団員.Rows(0)("生年月日"), "yyyy年M月d日")
                                        row_新規("退職年度") = VB6Format(CDate(rsT_団員.Rows(0)("退職年度") & "/4/1"), "yyyy")
                                        ' The sheets and the slip take the retirement date from
                                        ' gdte最終退職日. The declaration uses wk_申告退職年月日 from 427
                                        ' instead.
                                        row_新規("退職年月日") = VB6Format(gdte最終退職日, "yyyy年M月d日")
                                        row_新規("金融機関コード") = rsT_団員.Rows(0)("金融機関コード")
                                        row_新規("金融機関名称") = rsT_団員.Rows(0)("金融機関名称")
                                        row_新規("支店コード") = rsT_団員.Rows(0)("支店コード")
                                        row_新規("支店名称") = rsT_団員.Rows(0)("支店名称")
                                        row_新規("預金種目") = rsT_団員.Rows(0)("預金種目")
                                        row_新規("口座番号") = rsT_団員.Rows(0)("口座番号")
                                        row_新規("口座名義人名") = rsT_団員.Rows(0)("口座名義人名")
                                        row_新規("郵便番号") = rsT_団員.Rows(0)("郵便番号")
                                        row_新規("住所1") = rsT_団員.Rows(0)("住所1")
                                        row_新規("住所2") = rsT_団員.Rows(0)("住所2")
                                        ' Slot 1 of the shared array holds the earliest period
                                        ' starting after the latest paid end, not always the
                                        ' member's first period. If no period starts after it,
                                        ' slot 1 holds the sentinel 1900/01/01. The end date on
                                        ' the next line comes from the all-periods MAX, while
                                        ' 退職年月日 comes from gdte最終退職日.
                                        row_新規("申告書自勤務期間") = gdte勤務自勤務期間(1)
                                        '20160614 追加 ↓
                                        row_新規("申告書至勤務期間") = wk_申告退職年月日
                                        '20160614 追加 ↑
                                        row_新規("団員遺族代表者名") = rsT_団員.Rows(0)("団員遺族代表者名")
                                        row_新規("団員遺族郵便番号") = rsT_団員.Rows(0)("団員遺族郵便番号")
                                        row_新規("団員遺族住所1") = rsT_団員.Rows(0)("団員遺族住所1")
                                        row_新規("団員遺族住所2") = rsT_団員.Rows(0)("団員遺族住所2")


                                        ' Totals and dependants go only on a member's first page.
                                        ' Later pages get nulls, so anything summed over pages
                                        ' counts each member once. 147 months is shown as 12 years
                                        ' 3 months.
                                        If wk_団員ページ = 1 Then
                                            row_新規("勤務年数計") = Int(gint勤務月数 / 12)
                                            ' Mod 12 leaves only the months below a full year.
                                            row_新規("勤務月数計") = gint勤務月数 Mod 12
                                            '2016410 追加 ↓
                                            If wk_直近退職年月日 = "" Then
                                                row_新規("直近退職年月日") = DBNull.Value
                                            Else
                                                row_新規("直近退職年月日") = VB6Format(wk_直近退職年月日, "yyyy年M月d日")
                                            End If
                                            '2016410 追加 ↑
                                            If wk_号 = 0 Then                                                  '20150806 追加
                                                row_新規("号") = DBNull.Value
                                            Else
                                                row_新規("号") = wk_号
                                            End If
                                            ' A code of 0 or an empty name is written as null, so
                                            ' a missing dependant prints nothing.
                                            If wk_続柄コード1 = 0 Then
                                                row_新規("続柄コード1") = DBNull.Value
                                            Else
                                                row_新規("続柄コード1") = wk_続柄コード1
                                            End If
                                            If wk_被扶養者1 = "" Then
                                                row_新規("続柄氏名1") = DBNull.Value
                                            Else
                                                row_新規("続柄氏名1") = wk_被扶養者1
                                            End If
                                            If wk_続柄コード2 = 0 Then
                                                row_新規("続柄コード2") = DBNull.Value
                                            Else
                                                row_新規("続柄コード2") = wk_続柄コード2
                                            End If
                                            If wk_被扶養者2 = "" Then
                                                row_新規("続柄氏名2") = DBNull.Value
                                            Else
                                                row_新規("続柄氏名2") = wk_被扶養者2
                                            End If
                                            ' The claim-basis class and service come from the
                                            ' T_請求対象者 row joined into rsT_団員, not from the service
                                            ' rows.
                                            row_新規("請求基礎階級コード") = rsT_団員.Rows(0)("請求基礎階級コード")
                                            row_新規("請求基礎階級名") = rsT_団員.Rows(0)("階級名")
                                            row_新規("請求基礎勤務年数") = rsT_団員.Rows(0)("請求基礎勤務年")
                                            row_新規("請求基礎勤務月数") = rsT_団員.Rows(0)("請求基礎勤務月")

                                            ' The grid amount goes in unchanged as a String, not
                                            ' the multiplied value used on the slip.
                                            row_新規("請求額") = wk_請求額
                                            row_新規("請求年月日") = DBNull.Value
                                            ' The deduction totals come from gint除算月数, not from
                                            ' the per-slot sums below, so the two figures are
                                            ' computed independently.
                                            row_新規("除算年数計") = Int(gint除算月数 / 12)
                                            row_新規("除算月数計") = gint除算月数 Mod 12
                                            row_新規("差額請求フラグ") = False                 '20150806 追加
                                            row_新規("既支給額") = DBNull.Value                 '20160609 追加
                                            row_新規("差額金額") = DBNull.Value                 '20150806 追加
                                        Else
                                            ' On pages after the first, the database row sets
                                            ' every total and dependant column to null explicitly.
                                            row_新規("勤務年数計") = DBNull.Value
                                            row_新規("勤務月数計") = DBNull.Value
                                            row_新規("直近退職年月日") = DBNull.Value                 '2016410 追加
                                            row_新規("号") = DBNull.Value                 '20150806 追加
                                            row_新規("続柄コード1") = DBNull.Value                 '2014926 追加
                                            row_新規("続柄氏名1") = DBNull.Value                 '2014926 追加
                                            row_新規("続柄コード2") = DBNull.Value                 '2014926 追加
                                            row_新規("続柄氏名2") = DBNull.Value                 '2014926 追加
                                            row_新規("請求基礎階級コード") = DBNull.Value                 '2016410 追加
                                            row_新規("請求基礎階級名") = DBNull.Value                 '2016410 追加
                                            row_新規("請求基礎勤務年数") = DBNull.Value                 '2016410 追加
                                            row_新規("請求基礎勤務月数") = DBNull.Value                 '2016410 追加
                                            row_新規("請求額") = DBNull.Value                 '2016410 追加
                                            row_新規("請求年月日") = DBNull.Value
                                            row_新規("除算年数計") = DBNull.Value                 '20150806 追加
                                            row_新規("除算月数計") = DBNull.Value                 '20150806 追加
                                            row_新規("差額請求フラグ") = False                 '20150806 追加
                                            row_新規("既支給額") = DBNull.Value                 '20160609 追加
                                            row_新規("差額金額") = DBNull.Value                 '20150806 追加
                                        End If
                                        ' The page row is added to the buffer only. It reaches the
                                        ' database through the bulk SetTable after the member
                                        ' loop.
                                        rsT0_個人別調書団員.Rows.Add(row_新規)

                                        ' Report twin of the member row, with era dates and a
                                        ' padded number where the database row holds plain values.
                                        row_新規1 = rswk_個人別調書団員.NewRow

                                        row_新規1("請求書番号") = wk_請求書番号
                                        row_新規1("内部番号") = fstr_内部番号
                                        ' The same total-page rule as the database row, worked out
                                        ' again for the report row.
                                        If wk_勤務情報件数 / 8 <= wk_除算情報件数 / 4 Then
                                            If wk_除算情報件数 Mod 4 = 0 Then
                                                row_新規1("団員総ページ") = wk_除算情報件数 / 4
                                            Else
                                                row_新規1("団員総ページ") = Int(wk_除算情報件数 / 4) + 1
                                            End If
                                        Else
                                            If wk_勤務情報件数 Mod 8 = 0 Then
                                                row_新規1("団員総ページ") = wk_勤務情報件数 / 8
                                            Else
                                                row_新規1("団員総ページ") = Int(wk_勤務情報件数 / 8) + 1
                                            End If
                                        End If
                                        row_新規1("団員ページ") = wk_団員ページ
                                        row_新規1("通しページ") = wk_通しページ
                                        ' The report shows the member number padded to six digits,
                                        ' so 1234 becomes "001234". The database row at 604 keeps
                                        ' the raw value.
                                        row_新規1("団員番号") = VB6Format(rsT_団員.Rows(0)("団員番号"), "000000")
                                        row_新規1("団体名") = wk_団体名
                                        row_新規1("消防団名") = gstr消防団名
                                        row_新規1("所属") = rsT_団員.Rows(0)("所属名")
                                        row_新規1("氏名カナ") = rsT_団員.Rows(0)("カナ氏名")
                                        row_新規1("氏名漢字") = rsT_団員.Rows(0)("氏名")
                                        ' Era-formatted dates for the report. The database row
                                        ' holds the same dates with plain years.
                                        row_新規1("生年月日") = JpnFormat(rsT_団員.Rows(0)("生年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                        row_新規1("退職年度") = JpnFormat(rsT_団員.Rows(0)("退職年度") & "/4/1", "yyyy/MM/dd", "ggge") & "年度"
                                        row_新規1("退職年月日") = JpnFormat(gdte最終退職日, "yyyy/MM/dd", "ggge年M月d日")

                                        '20170210 現行に対応 ↓
                                        If wk_請求年月 = "" Then
                                            row_新規1("印刷日") = DBNull.Value
                                        Else
                                            row_新規1("印刷日") = wk_請求年月
                                        End If

                                        ' Unlike the database row, the report row has no Else
                                        ' branch. Later pages leave these columns unset, so they
                                        ' keep the column defaults from the dsRpt schema.
                                        If wk_団員ページ = 1 Then
                                            row_新規1("勤務年数計") = Int(gint勤務月数 / 12)
                                            row_新規1("勤務月数計") = gint勤務月数 Mod 12
                                            If wk_直近退職年月日 = "" Then
                                                row_新規1("直近退職年月日") = DBNull.Value
                                            Else
                                                row_新規1("直近退職年月日") = JpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If wk_号 = 0 Then
                                                row_新規1("号") = DBNull.Value
                                            Else
                                                row_新規1("号") = wk_号
                                            End If
                                            ' The report shows the relation name rather than its
                                            ' code.
                                            If wk_続柄名1 = "" Then
                                                row_新規1("続柄名1") = DBNull.Value
                                            Else
                                                row_新規1("続柄名1") = wk_続柄名1
                                            End If
                                            If wk_被扶養者1 = "" Then
                                                row_新規1("続柄氏名1") = DBNull.Value
                                            Else
                                                row_新規1("続柄氏名1") = wk_被扶養者1
                                            End If
                                            If wk_続柄名2 = "" Then
                                                row_新規1("続柄名2") = DBNull.Value
                                            Else
                                                row_新規1("続柄名2") = wk_続柄名2
                                            End If
                                            If wk_被扶養者2 = "" Then
                                                row_新規1("続柄氏名2") = DBNull.Value
                                            Else
                                                row_新規1("続柄氏名2") = wk_被扶養者2
                                            End If
                                            ' The report row carries the class name only. The
                                            ' database row also keeps the code.
                                            row_新規1("請求基礎階級名") = rsT_団員.Rows(0)("階級名")
                                            row_新規1("請求基礎勤務年数") = rsT_団員.Rows(0)("請求基礎勤務年")
                                            row_新規1("請求基礎勤務月数") = rsT_団員.Rows(0)("請求基礎勤務月")

                                            row_新規1("請求額") = wk_請求額
                                            row_新規1("請求年月日") = DBNull.Value
                                            row_新規1("除算年数計") = Int(gint除算月数 / 12)
                                            row_新規1("除算月数計") = gint除算月数 Mod 12
                                            row_新規1("差額請求フラグ") = False                 '20150806 追加
                                            row_新規1("既支給額") = DBNull.Value                 '20150806 追加
                                            row_新規1("差額金額") = DBNull.Value                 '20150806 追加
                                        End If

                                        rswk_個人別調書団員.Rows.Add(row_新規1)

                                        '勤務情報マスタ
                                        row_新規 = rsT0_個人別調書勤務.NewRow
                                        ' Service rows for the database and the report are built
                                        ' side by side, and they share 内部番号 and 団員ページ with this
                                        ' page's member row.
                                        row_新規1 = rswk_個人別調書勤務.NewRow

                                        row_新規("内部番号") = fstr_内部番号
                                        row_新規("団員ページ") = wk_団員ページ
                                        row_新規1("内部番号") = fstr_内部番号
                                        row_新規1("団員ページ") = wk_団員ページ

                                        '20160414 追加↓
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            ' Slot 1 takes the row under the service cursor. The
                                            ' database row keeps codes and plain dates, while the
                                            ' report row gets the base rank name from
                                            ' GetBaseRankName and era dates from JpnFormat.
                                            row_新規("基礎階級コード1") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ1") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間1") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            '20160425 追加↓
                                            row_新規1("基礎階級名1") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            '20160425 追加↑
                                            row_新規1("再入団フラグ1") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間1") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            ' An open period keeps a null end on both rows,
                                            ' although fs_配列セット treats it as ending today.
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間1") = DBNull.Value
                                                row_新規1("至勤務期間1") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間1") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間1") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            ' Class codes 1 to 7 are standard. Any other code is
                                            ' flagged as non-standard, and its name is printed.
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック1") = False
                                                row_新規("準則外階級名1") = DBNull.Value
                                                row_新規1("準則外階級チェック1") = False
                                                row_新規1("準則外階級名1") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック1") = True
                                                row_新規("準則外階級名1") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック1") = True
                                                row_新規1("準則外階級名1") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            ' Periods that end in or before the month of the
                                            ' latest paid retirement get 0 years 0 months, because
                                            ' they were already paid. Both sides are yyyyMM
                                            ' strings, so string order matches date order. IIf
                                            ' evaluates both branches, so UnJpnFormat runs even
                                            ' when the date is empty. In that case the left side
                                            ' is Nothing, which compares as an empty string, so
                                            ' the months are always computed.
                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数1") = 0
                                                row_新規("勤務月数1") = 0
                                                row_新規1("勤務年数1") = 0
                                                row_新規1("勤務月数1") = 0
                                            Else
                                                ' The year difference is taken from the yyyy strings
                                                ' of end and start, subtracted as numbers under
                                                ' Option Strict Off. A period from April of one year
                                                ' to March five years later gives 5.
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                ' Months are counted inclusively: years × 12 + end
                                                ' month − start month + 1. For 2010/04/01 to
                                                ' 2015/03/31 that is 5 × 12 + 3 − 4 + 1 = 60, or 5
                                                ' years 0 months. The +1 is left out when this
                                                ' period starts in the month the previous one ended,
                                                ' so a month shared by two adjoining periods is
                                                ' counted once. For slot 1 the previous end is the
                                                ' previous page's slot 8, kept in wk_自勤務期間.
                                                If wk_自勤務期間 = VB6Format(row_新規("自勤務期間1"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                ' Int gives the whole years and Mod the rest: 60
                                                ' months give 5 years 0 months, and 61 give 5 years
                                                ' 1 month.
                                                row_新規("勤務年数1") = Int(wk_月数 / 12)
                                                row_新規("勤務月数1") = wk_月数 Mod 12
                                                row_新規1("勤務年数1") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数1") = wk_月数 Mod 12
                                            End If

                                            ' The service cursor advances only when a slot is
                                            ' filled. Unused slots on a page stay unset.
                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If

                                        ' Slot 2 takes the next service row only if one remains.
                                        ' Slots 3 to 8 repeat the same steps, each comparing its
                                        ' start month with the end month of the slot before it on
                                        ' this page.
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            row_新規("基礎階級コード2") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ2") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間2") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名2") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ2") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間2") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間2") = DBNull.Value
                                                row_新規1("至勤務期間2") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間2") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間2") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック2") = False
                                                row_新規("準則外階級名2") = DBNull.Value
                                                row_新規1("準則外階級チェック2") = False
                                                row_新規1("準則外階級名2") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック2") = True
                                                row_新規("準則外階級名2") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック2") = True
                                                row_新規1("準則外階級名2") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            '20160926 追加 ↓
                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数2") = 0
                                                row_新規("勤務月数2") = 0
                                                row_新規1("勤務年数2") = 0
                                                row_新規1("勤務月数2") = 0
                                            Else
                                                '20160926 追加 ↑
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                ' Same rule as slot 1, against the end of slot 1 on
                                                ' this page. For a previous end of 2015/03 and this
                                                ' period running from 2015/03 to 2016/03, the count
                                                ' is 12 + 3 − 3 = 12 rather than 13.
                                                If VB6Format(row_新規("至勤務期間1"), "yyyyMM") = VB6Format(row_新規("自勤務期間2"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数2") = Int(wk_月数 / 12)
                                                row_新規("勤務月数2") = wk_月数 Mod 12
                                                row_新規1("勤務年数2") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数2") = wk_月数 Mod 12
                                            End If

                                            ' Advancing here hands the next row to slot 3.
                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If

                                        ' A member with 11 service rows fills slots 1 to 8 on page
                                        ' 1. Page 2 then fills slots 1 to 3 and leaves slots 4 to
                                        ' 8 unset.
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            row_新規("基礎階級コード3") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ3") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間3") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名3") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ3") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間3") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間3") = DBNull.Value
                                                row_新規1("至勤務期間3") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間3") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間3") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック3") = False
                                                row_新規("準則外階級名3") = DBNull.Value
                                                row_新規1("準則外階級チェック3") = False
                                                row_新規1("準則外階級名3") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック3") = True
                                                row_新規("準則外階級名3") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック3") = True
                                                row_新規1("準則外階級名3") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0
                                            '20160926 追加 ↓
                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数3") = 0
                                                row_新規("勤務月数3") = 0
                                                row_新規1("勤務年数3") = 0
                                                row_新規1("勤務月数3") = 0
                                            Else
                                                '20160926 追加 ↑

                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                ' Compares this slot's start month with the end
                                                ' month written to slot 2 on this page.
                                                If VB6Format(row_新規("至勤務期間2"), "yyyyMM") = VB6Format(row_新規("自勤務期間3"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数3") = Int(wk_月数 / 12)
                                                row_新規("勤務月数3") = wk_月数 Mod 12
                                                row_新規1("勤務年数3") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数3") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If

                                        ' With exactly 3 service rows this test fails on page 1,
                                        ' so slots 4 to 8 stay unset and only remaining deductions
                                        ' can call for another page.
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            row_新規("基礎階級コード4") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ4") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間4") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名4") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ4") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間4") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間4") = DBNull.Value
                                                row_新規1("至勤務期間4") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間4") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間4") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック4") = False
                                                row_新規("準則外階級名4") = DBNull.Value
                                                row_新規1("準則外階級チェック4") = False
                                                row_新規1("準則外階級名4") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック4") = True
                                                row_新規("準則外階級名4") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック4") = True
                                                row_新規1("準則外階級名4") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数4") = 0
                                                row_新規("勤務月数4") = 0
                                                row_新規1("勤務年数4") = 0
                                                row_新規1("勤務月数4") = 0
                                            Else
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                If VB6Format(row_新規("至勤務期間3"), "yyyyMM") = VB6Format(row_新規("自勤務期間4"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数4") = Int(wk_月数 / 12)
                                                row_新規("勤務月数4") = wk_月数 Mod 12
                                                row_新規1("勤務年数4") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数4") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If

                                        ' Slot 5 follows the same path, and its month adjustment
                                        ' compares with slot 4's end month.
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            row_新規("基礎階級コード5") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ5") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間5") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名5") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ5") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間5") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間5") = DBNull.Value
                                                row_新規1("至勤務期間5") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間5") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間5") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック5") = False
                                                row_新規("準則外階級名5") = DBNull.Value
                                                row_新規1("準則外階級チェック5") = False
                                                row_新規1("準則外階級名5") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック5") = True
                                                row_新規("準則外階級名5") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック5") = True
                                                row_新規1("準則外階級名5") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数5") = 0
                                                row_新規("勤務月数5") = 0
                                                row_新規1("勤務年数5") = 0
                                                row_新規1("勤務月数5") = 0
                                            Else
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                If VB6Format(row_新規("至勤務期間4"), "yyyyMM") = VB6Format(row_新規("自勤務期間5"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数5") = Int(wk_月数 / 12)
                                                row_新規("勤務月数5") = wk_月数 Mod 12
                                                row_新規1("勤務年数5") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数5") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If

                                        ' Slot 6 compares with slot 5's end month.
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            row_新規("基礎階級コード6") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ6") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間6") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名6") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ6") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間6") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間6") = DBNull.Value
                                                row_新規1("至勤務期間6") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間6") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間6") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック6") = False
                                                row_新規("準則外階級名6") = DBNull.Value
                                                row_新規1("準則外階級チェック6") = False
                                                row_新規1("準則外階級名6") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック6") = True
                                                row_新規("準則外階級名6") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック6") = True
                                                row_新規1("準則外階級名6") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数6") = 0
                                                row_新規("勤務月数6") = 0
                                                row_新規1("勤務年数6") = 0
                                                row_新規1("勤務月数6") = 0
                                            Else
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                If VB6Format(row_新規("至勤務期間5"), "yyyyMM") = VB6Format(row_新規("自勤務期間6"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数6") = Int(wk_月数 / 12)
                                                row_新規("勤務月数6") = wk_月数 Mod 12
                                                row_新規1("勤務年数6") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数6") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If
                                        '20160414 追加↑
                                        '20170324 追加 ↓
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            ' Slot 7 compares with slot 6's end month.
                                            row_新規("基礎階級コード7") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ7") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規("自勤務期間7") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名7") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ7") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間7") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間7") = DBNull.Value
                                                row_新規1("至勤務期間7") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間7") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間7") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック7") = False
                                                row_新規("準則外階級名7") = DBNull.Value
                                                row_新規1("準則外階級チェック7") = False
                                                row_新規1("準則外階級名7") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック7") = True
                                                row_新規("準則外階級名7") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック7") = True
                                                row_新規1("準則外階級名7") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数7") = 0
                                                row_新規("勤務月数7") = 0
                                                row_新規1("勤務年数7") = 0
                                                row_新規1("勤務月数7") = 0
                                            Else

                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                If VB6Format(row_新規("至勤務期間6"), "yyyyMM") = VB6Format(row_新規("自勤務期間7"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数7") = Int(wk_月数 / 12)
                                                row_新規("勤務月数7") = wk_月数 Mod 12
                                                row_新規1("勤務年数7") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数7") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If
                                        '20170324 追加 ↑
                                        '20160414 追加 ↓
                                        If rsT_勤務情報.Rows.Count() <> wk_勤務情報行 Then
                                            ' Slot 8 is the page's last service slot. After it,
                                            ' the cursor points at the row that starts the
                                            ' member's next page.
                                            row_新規("基礎階級コード8") = rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード")
                                            row_新規("再入団フラグ8") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            '20170324 修正 ↓
                                            row_新規("自勤務期間8") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy年M月d日")
                                            row_新規1("基礎階級名8") = GetBaseRankName(Cn, rsT_勤務情報.Rows(wk_勤務情報行)("基本階級コード"))
                                            row_新規1("再入団フラグ8") = rsT_勤務情報.Rows(wk_勤務情報行)("再入団フラグ")
                                            row_新規1("自勤務期間8") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間")) Then
                                                row_新規("至勤務期間8") = DBNull.Value
                                                row_新規1("至勤務期間8") = DBNull.Value
                                            Else
                                                row_新規("至勤務期間8") = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy年M月d日")
                                                row_新規1("至勤務期間8") = JpnFormat(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                                ' Keeps slot 8's end date for the slot-1 comparison
                                                ' on the member's next page. It is only updated when
                                                ' slot 8 has an end date, so a null end leaves the
                                                ' earlier value in place.
                                                wk_自勤務期間 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM")
                                            End If
                                            If rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") >= 1 And rsT_勤務情報.Rows(wk_勤務情報行)("階級コード") <= 7 Then
                                                row_新規("準則外階級チェック8") = False
                                                row_新規("準則外階級名8") = DBNull.Value
                                                row_新規1("準則外階級チェック8") = False
                                                row_新規1("準則外階級名8") = DBNull.Value
                                            Else
                                                row_新規("準則外階級チェック8") = True
                                                row_新規("準則外階級名8") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                                row_新規1("準則外階級チェック8") = True
                                                row_新規1("準則外階級名8") = rsT_勤務情報.Rows(wk_勤務情報行)("階級名")
                                            End If
                                            wk_年数 = 0
                                            wk_月数 = 0
                                            '20170126 追加 ↓
                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyyMM") Then
                                                row_新規("勤務年数8") = 0
                                                row_新規("勤務月数8") = 0
                                                row_新規1("勤務年数8") = 0
                                                row_新規1("勤務月数8") = 0
                                            Else
                                                '20161011 追加  ↓
                                                wk_年数 = VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "yyyy") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "yyyy")
                                                If VB6Format(row_新規("至勤務期間7"), "yyyyMM") = VB6Format(row_新規("自勤務期間8"), "yyyyMM") Then
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM")
                                                Else
                                                    wk_月数 = (wk_年数) * 12 + VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("至勤務期間"), "MM") - VB6Format(rsT_勤務情報.Rows(wk_勤務情報行)("自勤務期間"), "MM") + 1
                                                End If
                                                row_新規("勤務年数8") = Int(wk_月数 / 12)
                                                row_新規("勤務月数8") = wk_月数 Mod 12
                                                row_新規1("勤務年数8") = Int(wk_月数 / 12)
                                                row_新規1("勤務月数8") = wk_月数 Mod 12
                                            End If

                                            wk_勤務情報行 = wk_勤務情報行 + 1
                                        End If
                                        '20160414 追加 ↑
                                        '勤務情報マスタに書込み
                                        rsT0_個人別調書勤務.Rows.Add(row_新規)
                                        ' Both service rows for this page are added even when no
                                        ' slot was filled, as on a later page that exists only for
                                        ' deductions.
                                        rswk_個人別調書勤務.Rows.Add(row_新規1)

                                        '除算情報マスタ
                                        row_新規 = rsT0_個人別調書除算.NewRow
                                        row_新規1 = rswk_個人別調書除算.NewRow

                                        row_新規("内部番号") = fstr_内部番号
                                        row_新規("団員ページ") = wk_団員ページ
                                        row_新規1("内部番号") = fstr_内部番号
                                        row_新規1("団員ページ") = wk_団員ページ

                                        ' Deduction slots work like the service slots, four per
                                        ' page. On the database row, only reason codes 1, 2, 8 and
                                        ' 9 are kept, and every other code is stored as 9. The
                                        ' report row carries only the reason name.
                                        If rsT_勤続除算.Rows.Count() <> wk_除算情報行 Then
                                            '20160626 追加↓
                                            '20161019 除算理由コード「3」「4」「5」「6」「7」「10」「11」コードを「9」に変換
                                            If rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 1 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 2 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 8 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 9 Then
                                                ' The reason code passes through unchanged only for
                                                ' 1, 2, 8 and 9.
                                                row_新規("除算理由コード1") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード")
                                            Else
                                                row_新規("除算理由コード1") = 9
                                            End If
                                            '20160626 追加↑
                                            row_新規("除算理由名1") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規("自除算期間1") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy年M月d日")
                                            row_新規1("除算理由名1") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規1("自除算期間1") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            ' An open deduction keeps a null end on both rows,
                                            ' although fs_配列セット treats it as ending today.
                                            If IsDBNullEx(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日")) Then
                                                row_新規("至除算期間1") = DBNull.Value
                                                row_新規1("至除算期間1") = DBNull.Value
                                            Else
                                                row_新規("至除算期間1") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy年M月d日")
                                                row_新規1("至除算期間1") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            wk_除算月数 = 0

                                            ' Deduction periods that end in or before the latest
                                            ' paid retirement month count as 0, using the same
                                            ' test as 827.
                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMM") Then
                                                row_新規("除算年数1") = 0
                                                row_新規("除算月数1") = 0
                                                row_新規1("除算年数1") = 0
                                                row_新規1("除算月数1") = 0
                                            Else
                                                wk_K = 0
                                                ' The months are summed over rsT_勤続除算月数, which is
                                                ' dsWork's T_階級算出 after the DataTableSql call at
                                                ' 512. That table is rebuilt for each member by the
                                                ' calls at 398–400, so those calls must stay ahead
                                                ' of this loop.
                                                Do Until rsT_勤続除算月数.Rows.Count() = wk_K
                                                    ' Dates are compared as fixed-width yyyyMMdd
                                                    ' strings, so string order is the same as date
                                                    ' order. A T_階級算出 row counts only when it lies
                                                    ' wholly inside the deduction period. For a
                                                    ' deduction from 2012/04/01 to 2013/03/31, rows of 6
                                                    ' months (04/01–09/30) and 6 months (10/01–03/31)
                                                    ' give 12, which is 1 year 0 months. A row that
                                                    ' crosses either boundary adds nothing.
                                                    If VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyyMMdd") <= VB6Format(rsT_勤続除算月数.Rows(wk_K)("自"), "yyyyMMdd") And VB6Format(rsT_勤続除算月数.Rows(wk_K)("至"), "yyyyMMdd") <= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMMdd") Then
                                                        ' The months come from T_階級算出, not from the
                                                        ' deduction's own dates, so a deduction that fully
                                                        ' contains no row counts 0 months.
                                                        wk_除算月数 = wk_除算月数 + rsT_勤続除算月数.Rows(wk_K)("月数")
                                                    End If
                                                    wk_K = wk_K + 1
                                                Loop
                                                ' 14 months give 1 year 2 months.
                                                row_新規("除算年数1") = Int(wk_除算月数 / 12)
                                                row_新規("除算月数1") = wk_除算月数 Mod 12
                                                row_新規1("除算年数1") = Int(wk_除算月数 / 12)
                                                row_新規1("除算月数1") = wk_除算月数 Mod 12
                                            End If

                                            ' The deduction cursor advances only when a slot is
                                            ' filled.
                                            wk_除算情報行 = wk_除算情報行 + 1
                                        End If

                                        ' Deduction slots 2 to 4 repeat slot 1's steps on the
                                        ' following rows. A member with 5 deductions fills slots 1
                                        ' to 4 on page 1 and slot 1 on page 2.
                                        If rsT_勤続除算.Rows.Count() <> wk_除算情報行 Then
                                            '20160626 追加↓
                                            '20160907 除算理由コード「3」「4」「5」「6」「7」「10」「11」コードを「9」に変換（理由：数字入力の際エラー発生）
                                            If rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 1 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 2 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 8 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 9 Then
                                                row_新規("除算理由コード2") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード")
                                            Else
                                                row_新規("除算理由コード2") = 9
                                            End If
                                            '20160626 追加↑
                                            row_新規("除算理由名2") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規("自除算期間2") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy年M月d日")
                                            row_新規1("除算理由名2") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規1("自除算期間2") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日")) Then
                                                row_新規("至除算期間2") = DBNull.Value
                                                row_新規1("至除算期間2") = DBNull.Value
                                            Else
                                                row_新規("至除算期間2") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy年M月d日")
                                                row_新規1("至除算期間2") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            wk_除算月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMM") Then
                                                row_新規("除算年数2") = 0
                                                row_新規("除算月数2") = 0
                                                row_新規1("除算年数2") = 0
                                                row_新規1("除算月数2") = 0
                                            Else
                                                wk_K = 0
                                                ' The whole T_階級算出 table is scanned again for every
                                                ' deduction slot.
                                                Do Until rsT_勤続除算月数.Rows.Count() = wk_K
                                                    If VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyyMMdd") <= VB6Format(rsT_勤続除算月数.Rows(wk_K)("自"), "yyyyMMdd") And VB6Format(rsT_勤続除算月数.Rows(wk_K)("至"), "yyyyMMdd") <= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMMdd") Then
                                                        wk_除算月数 = wk_除算月数 + rsT_勤続除算月数.Rows(wk_K)("月数")
                                                    End If
                                                    wk_K = wk_K + 1
                                                Loop
                                                row_新規("除算年数2") = Int(wk_除算月数 / 12)
                                                row_新規("除算月数2") = wk_除算月数 Mod 12
                                                row_新規1("除算年数2") = Int(wk_除算月数 / 12)
                                                row_新規1("除算月数2") = wk_除算月数 Mod 12
                                            End If

                                            wk_除算情報行 = wk_除算情報行 + 1
                                        End If

                                        ' Deduction slot 3, filled only when at least three
                                        ' deductions remain for this page.
                                        If rsT_勤続除算.Rows.Count() <> wk_除算情報行 Then
                                            '20160626 追加↓
                                            If rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 1 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 2 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 8 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 9 Then
                                                row_新規("除算理由コード3") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード")
                                            Else
                                                row_新規("除算理由コード3") = 9
                                            End If
                                            '20160626 追加↑
                                            row_新規("除算理由名3") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規("自除算期間3") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy年M月d日")
                                            row_新規1("除算理由名3") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規1("自除算期間3") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日")) Then
                                                row_新規("至除算期間3") = DBNull.Value
                                                row_新規1("至除算期間3") = DBNull.Value
                                            Else
                                                row_新規("至除算期間3") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy年M月d日")
                                                row_新規1("至除算期間3") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            wk_除算月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMM") Then
                                                row_新規("除算年数3") = 0
                                                row_新規("除算月数3") = 0
                                                row_新規1("除算年数3") = 0
                                                row_新規1("除算月数3") = 0
                                            Else
                                                wk_K = 0
                                                Do Until rsT_勤続除算月数.Rows.Count() = wk_K
                                                    If VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyyMMdd") <= VB6Format(rsT_勤続除算月数.Rows(wk_K)("自"), "yyyyMMdd") And VB6Format(rsT_勤続除算月数.Rows(wk_K)("至"), "yyyyMMdd") <= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMMdd") Then
                                                        wk_除算月数 = wk_除算月数 + rsT_勤続除算月数.Rows(wk_K)("月数")
                                                    End If
                                                    wk_K = wk_K + 1
                                                Loop
                                                row_新規("除算年数3") = Int(wk_除算月数 / 12)
                                                row_新規("除算月数3") = wk_除算月数 Mod 12
                                                row_新規1("除算年数3") = Int(wk_除算月数 / 12)
                                                row_新規1("除算月数3") = wk_除算月数 Mod 12
                                            End If

                                            wk_除算情報行 = wk_除算情報行 + 1
                                        End If

                                        ' Slot 4 is the last deduction slot. Any deduction still
                                        ' left after it keeps the page loop running.
                                        If rsT_勤続除算.Rows.Count() <> wk_除算情報行 Then
                                            '20160626 追加↓
                                            If rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 1 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 2 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 8 Or rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード") = 9 Then
                                                row_新規("除算理由コード4") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由コード")
                                            Else
                                                row_新規("除算理由コード4") = 9
                                            End If
                                            '20160626 追加↑
                                            row_新規("除算理由名4") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規("自除算期間4") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy年M月d日")
                                            row_新規1("除算理由名4") = rsT_勤続除算.Rows(wk_除算情報行)("除算理由名")
                                            row_新規1("自除算期間4") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            If IsDBNullEx(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日")) Then
                                                row_新規("至除算期間4") = DBNull.Value
                                                row_新規1("至除算期間4") = DBNull.Value
                                            Else
                                                row_新規("至除算期間4") = VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy年M月d日")
                                                row_新規1("至除算期間4") = JpnFormat(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                            End If
                                            wk_除算月数 = 0

                                            If IIf(wk_直近退職年月日 = "", Nothing, UnJpnFormat(wk_直近退職年月日, "yyyy/MM/dd", "yyyyMM")) >= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMM") Then
                                                row_新規("除算年数4") = 0
                                                row_新規("除算月数4") = 0
                                                row_新規1("除算年数4") = 0
                                                row_新規1("除算月数4") = 0
                                            Else
                                                wk_K = 0
                                                Do Until rsT_勤続除算月数.Rows.Count() = wk_K
                                                    If VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("自除算年月日"), "yyyyMMdd") <= VB6Format(rsT_勤続除算月数.Rows(wk_K)("自"), "yyyyMMdd") And VB6Format(rsT_勤続除算月数.Rows(wk_K)("至"), "yyyyMMdd") <= VB6Format(rsT_勤続除算.Rows(wk_除算情報行)("至除算年月日"), "yyyyMMdd") Then
                                                        wk_除算月数 = wk_除算月数 + rsT_勤続除算月数.Rows(wk_K)("月数")
                                                    End If
                                                    wk_K = wk_K + 1
                                                Loop
                                                row_新規("除算年数4") = Int(wk_除算月数 / 12)
                                                row_新規("除算月数4") = wk_除算月数 Mod 12
                                                row_新規1("除算年数4") = Int(wk_除算月数 / 12)
                                                row_新規1("除算月数4") = wk_除算月数 Mod 12
                                            End If

                                            wk_除算情報行 = wk_除算情報行 + 1
                                        End If

                                        '除算情報マスタに書込み
                                        rsT0_個人別調書除算.Rows.Add(row_新規)
                                        ' Deduction rows go into the buffers like the service
                                        ' rows, one pair per page even when no deduction slot was
                                        ' filled.
                                        rswk_個人別調書除算.Rows.Add(row_新規1)

                                        ' Both page counters advance together, so 通しページ is unique
                                        ' across the whole claim.
                                        wk_団員ページ = wk_団員ページ + 1
                                        wk_通しページ = wk_通しページ + 1

                                    Loop

                                    ' Members who retired by death get no income declaration.
                                    ' i_請求書数 counts only declarations, and 1609 uses it to drop
                                    ' the declaration report when none was made.
                                    If ffbln_死亡退職判定(Cn, rsT_団員.Rows(0)("内部番号")) = False Then

                                        '受給申告書
                                        row_新規1 = rswk_受給申告書.NewRow

                                        ' The year comes from the declaration retirement date,
                                        ' unlike the header's 申告書作成年度 at 298, which comes from
                                        ' today.
                                        row_新規1("作成年度") = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "ggge") & "年"
                                        '20160415 追加 ↓
                                        row_新規1("内部番号") = rsT_団員.Rows(0)("内部番号")
                                        '20160415 追加 ↑
                                        row_新規1("団員番号") = VB6Format(rsT_団員.Rows(0)("団員番号"), "000000")
                                        ' Declarations are numbered by their own counter, so the
                                        ' numbers stay consecutive when members who retired by
                                        ' death are skipped.
                                        row_新規1("通しページ") = wk_受給申告連番
                                        row_新規1("団員郵便番号") = rsT_団員.Rows(0)("郵便番号")
                                        row_新規1("団員氏名") = rsT_団員.Rows(0)("氏名")
                                        ' Address columns are trimmed and are left unset when the
                                        ' member's value is null.
                                        If IsDBNullEx(rsT_団員.Rows(0)("住所1")) = False Then
                                            ' Trimmed, unlike the slip's address, which is copied
                                            ' unchanged.
                                            row_新規1("団員住所1") = Trim(rsT_団員.Rows(0)("住所1"))
                                        End If
                                        If IsDBNullEx(rsT_団員.Rows(0)("住所2")) = False Then
                                            row_新規1("団員住所2") = Trim(rsT_団員.Rows(0)("住所2"))
                                        End If
                                        ' Month and day are two digits here, unlike the other era
                                        ' dates in this handler.
                                        row_新規1("退職年月日") = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "ggge年MM月dd日")

                                        ' The start date is split into era name, era year, month
                                        ' and day, then joined with fixed spacing into one string.
                                        ' The end date is treated the same way below.
                                        wk_和暦 = JpnFormat(gdte勤務自勤務期間(1), "yyyy/MM/dd", "ggg")
                                        wk_年 = JpnFormat(gdte勤務自勤務期間(1), "yyyy/MM/dd", "e")
                                        wk_月 = JpnFormat(gdte勤務自勤務期間(1), "yyyy/MM/dd", "MM")
                                        wk_日 = JpnFormat(gdte勤務自勤務期間(1), "yyyy/MM/dd", "dd")
                                        ' When LenB of the year is under 2, one space goes between
                                        ' the era and the year. Month and day are two digits each,
                                        ' separated by four spaces.
                                        wk_長さ = LenB(wk_年)
                                        If wk_長さ < 2 Then
                                            wk_長さ = 1
                                        Else
                                            wk_長さ = 0
                                        End If
                                        row_新規1("自勤務期間") = wk_和暦 & Space(wk_長さ) & wk_年 & Space(4) & wk_月 & Space(4) & wk_日

                                        ' The end pieces use wk_申告退職年月日, the same date as 退職年月日 on
                                        ' this declaration.
                                        wk_和暦 = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "ggg")
                                        wk_年 = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "e")
                                        wk_月 = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "MM")
                                        wk_日 = JpnFormat(wk_申告退職年月日, "yyyy/MM/dd", "dd")
                                        wk_長さ = LenB(wk_年)
                                        If wk_長さ < 2 Then
                                            wk_長さ = 1
                                        Else
                                            wk_長さ = 0
                                        End If
                                        row_新規1("至勤務期間") = wk_和暦 & Space(wk_長さ) & wk_年 & Space(4) & wk_月 & Space(4) & wk_日

                                        ' Declaration years round any leftover month up. For
                                        ' (service − deduction) = 240 months this gives 20. For
                                        ' 241 it gives 21. CShort limits the difference to
                                        ' −32768..32767, and anything outside raises an overflow.
                                        If CShort(gint勤務月数 - gint除算月数) Mod 12 > 0 Then
                                            '20170316 追加 ↓
                                            row_新規1("勤務年数") = Int(CShort(gint勤務月数 - gint除算月数) / 12) + 1
                                        Else
                                            ' An exact multiple of 12 is used as it is: 240 months
                                            ' give 20.
                                            row_新規1("勤務年数") = Int(CShort(gint勤務月数 - gint除算月数) / 12)

                                        End If
                                        ' Payer details come from the same first T_団体 row as the
                                        ' header. Null addresses are left unset rather than
                                        ' copied.
                                        row_新規1("支払者郵便番号") = rs団体.Rows(0)("請求郵便番号")
                                        If IsDBNullEx(rs団体.Rows(0)("請求所在地1")) = False Then
                                            row_新規1("支払者所在地1") = rs団体.Rows(0)("請求所在地1")
                                        End If
                                        If IsDBNullEx(rs団体.Rows(0)("請求所在地2")) = False Then
                                            row_新規1("支払者所在地2") = rs団体.Rows(0)("請求所在地2")
                                        End If
                                        row_新規1("支払者団体名称") = rs団体.Rows(0)("請求団体名称")
                                        rswk_受給申告書.Rows.Add(row_新規1)
                                        wk_受給申告連番 = wk_受給申告連番 + 1
                                        i_請求書数 = i_請求書数 + 1

                                    End If

                                    ' The body runs twice (wk_L is 0 and then 1), so each member
                                    ' gets two identical slip rows with consecutive 通し番号. wk_通し連番
                                    ' starts at 0 and is never reset, so the first member has 0
                                    ' and 1 and the second has 2 and 3.
                                    wk_L = 0
                                    Do
                                        ' Both passes build the row from the same values. Only
                                        ' 通し番号 differs.
                                        row_新規1 = rswk_源泉徴収票.NewRow()

                                        With row_新規1
                                            .Item("通し番号") = wk_通し連番
                                            ' 退職年度 here is the era year of gdte最終退職日, not the
                                            ' fiscal year from T_請求対象者 that the sheets use.
                                            .Item("退職年度") = JpnFormat(gdte最終退職日, "yyyy/MM/dd", "ggge年")
                                            .Item("氏名") = rsT_団員.Rows(0)("氏名")
                                            .Item("郵便番号") = rsT_団員.Rows(0)("郵便番号")
                                            ' Addresses are copied as they are, null included,
                                            ' unlike the trimmed and null-guarded declaration
                                            ' columns.
                                            .Item("住所1") = rsT_団員.Rows(0)("住所1")
                                            .Item("住所2") = rsT_団員.Rows(0)("住所2")
                                            ' The grid amount is multiplied by 1000 for the slip.
                                            ' A grid value of "350" becomes 350000. The raw grid
                                            ' value is what goes into 請求額 on the sheets.
                                            .Item("支払金額") = CDbl(wk_請求額) * 1000
                                            ' 源泉徴収税額 is always the text "0".
                                            .Item("源泉徴収税額") = "0"
                                            ' The same rounding, on the claim-basis service: any
                                            ' months above whole years add one year. For 19 years
                                            ' 3 months the value is 20.
                                            If rsT_団員.Rows(0)("請求基礎勤務月") = "0" Then '2013/02/07 金額変更 0から
                                                ' The month value is compared with the text "0".
                                                ' With 0 months the years stay as they are, so 20
                                                ' years 0 months gives 20.
                                                wk_基礎退職年 = rsT_団員.Rows(0)("請求基礎勤務年")
                                            Else
                                                wk_基礎退職年 = rsT_団員.Rows(0)("請求基礎勤務年") + 1
                                            End If
                                            ' Deduction for the slip. From 20 years up it is 800 +
                                            ' (years − 20) × 70. Below 20 it is years × 40. So 25
                                            ' years gives 1150, 20 gives 800, 12 gives 480, and 0
                                            ' gives 0.
                                            If wk_基礎退職年 >= 20 Then
                                                wk_控除額 = 800 + (wk_基礎退職年 - 20) * 70
                                            Else
                                                ' Below 20 years: 19 years give 19 × 40 = 760, which
                                                ' is 40 below the 800 at 20 years.
                                                wk_控除額 = (wk_基礎退職年) * 40
                                            End If
                                            '20160525 金額集計フィールド
                                            .Item("退職所得控除額") = wk_控除額
                                            ' 勤続年数 is the same rounded year count the deduction
                                            ' was based on.
                                            .Item("勤続年数") = wk_基礎退職年
                                            ' 就職年月日 uses slot 1 of the shared array, the earliest
                                            ' period starting after the latest paid end.
                                            .Item("就職年月日") = JpnFormat(gdte勤務自勤務期間(1), "yyyy/MM/dd", "ggge年M月d日")
                                            .Item("退職年月日") = JpnFormat(gdte最終退職日, "yyyy/MM/dd", "ggge年M月d日")
                                            '20160621追加 ↓
                                            .Item("支払者") = rs団体.Rows(0)("請求団体名称")
                                            .Item("支払者郵便番号") = rs団体.Rows(0)("請求郵便番号")
                                            .Item("支払者住所1") = rs団体.Rows(0)("請求所在地1")
                                            .Item("支払者住所2") = rs団体.Rows(0)("請求所在地2")
                                            .Item("支払者電話番号") = rs団体.Rows(0)("電話番号")
                                            '20160621追加 ↑
                                            rswk_源泉徴収票.Rows.Add(row_新規1)
                                        End With

                                        wk_通し連番 = wk_通し連番 + 1
                                        wk_L = wk_L + 1
                                    Loop While wk_L <= 1

                                Catch ex As Exception
                                    ' A failure for this member is passed on after the Finally
                                    ' releases its tables. The enclosing Catch then rolls back the
                                    ' earlier members as well.
                                    Throw ex
                                Finally
                                    '上記処理終了後メモリ解放
                                    If rsT_団員 IsNot Nothing Then
                                        rsT_団員.Dispose()
                                    End If
                                    If rsT_勤務情報 IsNot Nothing Then
                                        rsT_勤務情報.Dispose()
                                    End If
                                    If rsT_勤続除算 IsNot Nothing Then
                                        rsT_勤続除算.Dispose()
                                    End If
                                    ' rsT_勤続除算月数 is assigned again from dsWork on the next
                                    ' member's pass.
                                    If rsT_勤続除算月数 IsNot Nothing Then
                                        rsT_勤続除算月数.Dispose()
                                    End If
                                    rsT_団員 = Nothing
                                    rsT_勤務情報 = Nothing
                                    rsT_勤続除算 = Nothing
                                    rsT_勤続除算月数 = Nothing
                                End Try

                                '一件請求が終わったので対象者削除
                                strSQL = "DELETE FROM T_請求対象者 WHERE T_請求対象者.内部番号 = " & fstr_内部番号
                                ' The member is removed from the claim targets inside the
                                ' transaction. A later failure rolls this back together with the
                                ' sheets already built.
                                Cn.Execute(strSQL)

                            End If

                        Next

                        ' The sheet rows for all members are written once, after the loop. A
                        ' failure on any member therefore loses nothing partial.
                        Cn.SetTable(rsT0_個人別調書団員, "T_個人別調書団員", 0, "")
                        ' The three sheet tables are written in the order member, service,
                        ' deduction, each with 0 as SetTable's third argument.
                        Cn.SetTable(rsT0_個人別調書勤務, "T_個人別調書勤務", 0, "")
                        Cn.SetTable(rsT0_個人別調書除算, "T_個人別調書除算", 0, "")

                    Catch ex As Exception
                        Throw ex
                    Finally
                        '上記処理終了後メモリ解放
                        If rsT0_個人別調書団員 IsNot Nothing Then
                            ' This Finally runs before Commit on success and before RollBack on
                            ' failure, because both sit in the enclosing block after End Try.
                            rsT0_個人別調書団員.Dispose()
                        End If
                        If rsT0_個人別調書勤務 IsNot Nothing Then
                            rsT0_個人別調書勤務.Dispose()
                        End If
                        If rsT0_個人別調書除算 IsNot Nothing Then
                            rsT0_個人別調書除算.Dispose()
                        End If
                        If rswk_個人別調書団員 IsNot Nothing Then
                            rswk_個人別調書団員.Dispose()
                        End If
                        If rswk_個人別調書勤務 IsNot Nothing Then
                            rswk_個人別調書勤務.Dispose()
                        End If
                        If rswk_個人別調書除算 IsNot Nothing Then
                            rswk_個人別調書除算.Dispose()
                        End If
                        If rswk_受給申告書 IsNot Nothing Then
                            rswk_受給申告書.Dispose()
                        End If
                        If rswk_源泉徴収票 IsNot Nothing Then
                            rswk_源泉徴収票.Dispose()
                        End If

                        rsT0_個人別調書団員 = Nothing
                        rsT0_個人別調書勤務 = Nothing
                        rsT0_個人別調書除算 = Nothing
                        rswk_個人別調書団員 = Nothing
                        rswk_個人別調書勤務 = Nothing
                        rswk_個人別調書除算 = Nothing
                        rswk_受給申告書 = Nothing
                        rswk_源泉徴収票 = Nothing

                    End Try


                    ' Commit comes before the report preview. A preview failure is caught at 1639,
                    ' but the claim data stays committed.
                    Cn.Commit() '06/02/21
                Catch ex As Exception
                    ' Undoes everything since BeginTransaction: the emptied claim tables, the new
                    ' claim number, the header, the sheets and the removals from T_請求対象者. The
                    ' exception is then passed to the outer Catch for reporting.
                    Cn.RollBack() '06/02/22
                    Throw ex
                Finally
                    If rs団体 IsNot Nothing Then
                        rs団体.Dispose()
                    End If
                    If rs階級コード IsNot Nothing Then
                        rs階級コード.Dispose()
                    End If
                    rs団体 = Nothing
                    rs階級コード = Nothing
                End Try


                ' i_inj出力順 always starts with 3. 4 follows when PrtSw is set, then 2, 5 and 7 for
                ' the checked reports. With PrtSw False, all boxes checked and at least one
                ' declaration, the order is {3, 2, 5, 7}. ReDim Preserve on the unset array
                ' creates its first element.
                ReDim Preserve i_inj出力順(0)
                ' Report 3 is always first in the order.
                i_inj出力順(i_inj出力順.Length - 1) = 3

                If PrtSw = True Then
                    ' ReDim Preserve to the old Length adds one element at the end. A one-element
                    ' array becomes two, and the new last slot takes 4.
                    ReDim Preserve i_inj出力順(i_inj出力順.Length)
                    i_inj出力順(i_inj出力順.Length - 1) = 4
                End If

                ' The sheet report is number 2, the declaration number 5 and the slip number 7.
                If chk_個人別調書.CheckState = CheckState.Checked Then
                    ReDim Preserve i_inj出力順(i_inj出力順.Length)
                    i_inj出力順(i_inj出力順.Length - 1) = 2
                End If

                ' A checked declaration report is left out when every selected member retired by
                ' death, because its table would be empty.
                If chk_退職所得受給申告書.CheckState = CheckState.Checked And i_請求書数 > 0 Then        '20151222
                    ReDim Preserve i_inj出力順(i_inj出力順.Length)
                    i_inj出力順(i_inj出力順.Length - 1) = 5
                End If

                If chk_源泉徴収票.CheckState = CheckState.Checked Then
                    ReDim Preserve i_inj出力順(i_inj出力順.Length)
                    i_inj出力順(i_inj出力順.Length - 1) = 7

                End If

                ' All report tables are filled whatever the check boxes say. The boxes only choose
                ' which reports appear, in the order of i_inj出力順.
                objReport.Preview(lbl_処理名.Text, "cmd_請求データ作成_Click", i_inj出力順, dsRpt, False, gstr消防団名)
                ' The cursor and the form are restored before the controls are locked below.
                System.Windows.Forms.Cursor.Current = Cursors.Default
                Me.Enabled = True

                ' The grid still lists members that were just deleted from T_請求対象者. Creating,
                ' searching, sorting, moving and selecting are locked so they cannot be claimed
                ' again from this screen. Only the breakdown report stays available.
                Me.cmd_請求内訳書.Enabled = True
                Me.cmd_検索.Enabled = False
                Me.lst_ソート.Enabled = False
                Me._cmd_移動_0.Enabled = False
                Me._cmd_移動_1.Enabled = False
                Me.cmd_全選択.Enabled = False
                Me.cmd_全解除.Enabled = False
                Me.cmd_請求データ作成.Enabled = False
                ' A disabled grid raises no CellMouseDown or KeyDown events, so the count and
                ' amount totals are no longer recalculated.
                Me.pfgrd_請求.Enabled = False


                gs_変更灰色(Me)
                ' This success message stays on screen, because the Finally clears only the
                ' processing message.
                lbl_メッセージ.Text = "処理が終了しました。"

            Catch ex As Exception
                ' Errors from the whole run, raised after any rollback, end up here. TargetSite is
                ' the method that threw, which may be a helper rather than this handler.
                Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            End Try

        Finally
            'オブジェクト変数の後始末
            Cn.DisConnect()
            If dsWork IsNot Nothing Then
                dsWork.Dispose()
            End If
            dsWork = Nothing


            ''マウスポインタをもとに戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Re-enabled on every path, including the early Exit Sub paths and failures.
            Me.Enabled = True
            ' Only a run that stopped mid-way still shows the processing message. Success and
            ' validation messages are left on screen.
            If lbl_メッセージ.Text = "処理中です。お待ち下さい。" Then
                ' The grey style and an empty label replace the processing message left by an
                ' interrupted run.
                gs_変更灰色(Me)
                lbl_メッセージ.Text = ""
            End If
        End Try

    End Sub

End Class
