Imports System.Reflection

Partial Friend Class frm4040請求差額
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the dates and finds the reward now due. In one transaction, it replaces the claim
    ''' and personal record tables with this member's difference claim and adds a T_支給情報 row. It
    ''' then previews the reports. Each failed check shows a red message and leaves through
    ''' Err_exit.
    ''' </summary>
    Private Sub cmd_請求書_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求書.Click

        ' SQLstmt is reused for every statement in this method. Each statement is built by string
        ' concatenation just before its Query or Execute call. Numbers such as flng内部番号 and
        ' gint退職階級 are inserted without quotes, 算定年度 is quoted as text, and dates are inserted as
        ' #-delimited yyyy/MM/dd literals.
        Dim SQLstmt As String
        ' All queries, the transaction, Commit, RollBack and the final DisConnect in the outer
        ' Finally go through this one connection object. A second connection would not share the
        ' transaction opened later.
        Dim db As New MdbAccess
        ' Tbl is reused by several unrelated blocks. It holds the previous-claim date check, T_団体,
        ' the service rows and the service record for the retirement date. Each block disposes it
        ' and sets it to Nothing in its own Finally, so a later block never sees an earlier
        ' result.
        Dim Tbl As DataTable = Nothing
        Dim Tbl1 As DataTable = Nothing
        ' Tbl2 first holds T_階級コード while the claim row is built. Inside the page loop it holds
        ' T_個人別調書団員.
        Dim Tbl2 As DataTable = Nothing
        ' Tbl3 is used three times: for the registration check on T_請求書, for inserting the new
        ' T_請求書 row, and for inserting the T_支給情報 row.
        Dim Tbl3 As DataTable = Nothing
        ' Tbl5 is the report copy of T_個人別調書団員, taken from dsRpt, and receives the Row61 of each
        ' page.
        Dim Tbl5 As DataTable = Nothing
        ' Tbl11 is DataSet1's T_階級算出 table. Deduction months are summed from it.
        Dim Tbl11 As DataTable = Nothing
        Dim Tbl12 As DataTable = Nothing
        ' Tbl4 holds the matched T_退職報償金コード row, whose 退職金額 is the full reward amount.
        Dim Tbl4 As DataTable = Nothing
        Dim Tbl41 As DataTable = Nothing
        Dim Tbl42 As DataTable = Nothing
        ' Tbl211 is the report copy of T_個人別調書勤務, and Tbl41 is the matching database table.
        Dim Tbl211 As DataTable = Nothing
        ' Tbl6 is the report copy of T_個人別調書除算, and Tbl42 is the matching database table.
        Dim Tbl6 As DataTable = Nothing

        ' Row61 is the report-side twin of Row. Most values written to a database row are written
        ' to Row61 as well, with dates changed to era text and codes changed to names.
        Dim Row61 As DataRow = Nothing

        ' Rpt is used only once, at the end, to preview the reports built in dsRpt.
        Dim Rpt As New ReportController

        ' DataSet1 is the work dataset. It is loaded from the embedded WorkDataSet.xsd schema,
        ' passed to gs_階級算出作成 and gs_請求基礎階級取得, and read back through its T_階級算出 table. The outer
        ' Finally disposes it.
        Dim DataSet1 As New DataSet

        ' bln団体相違 is True when the first T_団体 row has different 請求団体コード and 調書証明団体コード. It decides
        ' whether the internal transfer notice is added to the preview.
        Dim bln団体相違 As Boolean
        ' str印刷日 holds an era-formatted timestamp when chk_印刷日 is checked, and "" otherwise. An
        ' empty value is stored as DBNull in the report rows.
        Dim str印刷日 As String
        ' int請求書番号 is the new claim number. It is written to T_請求書番号, T_請求書, every T_個人別調書団員 page
        ' row, the report rows and T_支給情報.
        Dim int請求書番号 As Integer
        ' int階級行 is the row cursor over T_階級コード while the claim row collects the 使用区分フラグ values.
        Dim int階級行 As Integer
        ' int通しページ and int団員ページ both start at 1 and rise by one per page written.
        Dim int通しページ As Integer
        ' int勤務件数 is the count of service rows. Together with int除算件数 it fixes the total page
        ' count.
        Dim int勤務件数 As Integer
        Dim int団員ページ As Integer
        Dim int除算件数 As Integer
        ' int明細番号 is the detail number for the new T_支給情報 row, one above the highest existing one
        ' for this member and period start.
        Dim int明細番号 As Integer
        ' dte退職年月 holds the end date of the slot 8 period on the previous page. On page 1 it still
        ' holds the Date default, so slot 1's start month never equals it.
        Dim dte退職年月 As Date
        ' dte退職年 is set to the 自勤務期間 of the service record that ends on the retirement date, and
        ' it becomes 自勤務年月日 of the new T_支給情報 row.
        Dim dte退職年 As Date
        ' str退職年 is the fiscal year of gdte最終退職日 as text, compared with 算定年度.
        Dim str退職年 As String
        Dim str団体名 As String
        ' In spite of its name, lng端数月数 holds the full 退職金額 of the matched reward code row. It is
        ' later stored as 請求金額 in T_支給情報.
        Dim lng端数月数 As Integer
        ' int除算月数 is the month total for one deduction slot. It is reset before each slot's scan
        ' of Tbl11.
        Dim int除算月数 As Integer
        ' int差額 is the reward amount minus imNum_既支給金額. Only a positive value lets processing
        ' continue.
        Dim int差額 As Integer

        ' int階級算出行 is the row cursor over Tbl11 while deduction months are summed.
        Dim int階級算出行 As Integer
        ' int勤務行 is the cursor over the service rows in Tbl. It is shared by all eight service
        ' slots and by the page-1 fields.
        Dim int勤務行 As Integer
        ' int除算行 is the cursor over the deduction rows in Tbl12. It is shared by the four
        ' deduction slots on each page.
        Dim int除算行 As Integer
        ' int年差 and int勤務月数 are scratch values for one service slot's month count.
        Dim int年差 As Integer
        Dim int勤務月数 As Integer

        Dim Row As DataRow = Nothing
        Dim Row4 As DataRow = Nothing

        ' Tbl61 is the report T_請求書 table from dsRpt. Tbl62 holds the max 明細番号 lookup.
        Dim Tbl61 As DataTable
        Dim Tbl62 As DataTable

        Try
            ' A failed connection is passed to gs_システムエラー処理. If that call returns, execution
            ' continues to the following lines.
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_請求書_Click", True, "")
            End If

            '' 報告書帳票用データセット一時保存

            If dsRpt IsNot Nothing Then
                ' dsRpt is recreated on every click, so rows from an earlier preview are not
                ' carried into this one.
                dsRpt.Dispose()
            End If
            ' dsRpt is not declared in this method, so the dataset built here outlives the click,
            ' and it is the one Rpt.Preview receives at the end.
            dsRpt = Nothing

            dsRpt = New DataSet()

            '' レポートデータセットOPEN
            Dim asm As Assembly = Assembly.GetExecutingAssembly()
            ' Every report table filled below, T_請求書 and the three T_個人別調書 tables, must exist in
            ' this embedded schema. The resource name must match the embedded name exactly.
            dsRpt.ReadXml(asm.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

            ''作業用データセット（一時保存用）
            DataSet1.ReadXml(asm.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), XmlReadMode.ReadSchema)

            ' gs_変更灰色 goes with a cleared message, and gs_変更赤色 comes before every error message
            ' set below.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
            ' Refresh repaints the cleared message before the checks run.
            Me.lbl_メッセージ.Refresh()

            ' This check and the date checks below run before any transaction is opened. An early
            ' exit here leaves the database untouched.
            Try

                '' 既登録チェック
                SQLstmt = "SELECT 識別コード FROM T_請求書 "

                ' Only the first row is tested, and an empty T_請求書 passes this check.
                Tbl3 = db.Query(SQLstmt)
                If Tbl3.Rows.Count <> 0 Then
                    ' A first row whose 識別コード is DBNull makes the click stop with a request to
                    ' create the claim data first.
                    If IsDBNullEx(Tbl3.Rows(0)("識別コード")) = True Then
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                        ' A GoTo out of the Try still runs this Finally and the outer one, so the
                        ' table is disposed and the connection closed. No transaction has started
                        ' yet.
                        GoTo Err_exit
                    End If
                End If

            Catch ex As Exception
                ' Each inner Catch only rethrows. Any exception travels outward to the outer
                ' Catch, which rolls back and reports through gs_システムエラー処理.
                Throw ex
            Finally
                If Tbl3 IsNot Nothing Then
                    Tbl3.Dispose()
                End If
                Tbl3 = Nothing
            End Try

            '' 請求日入力チェック
            If fbln請求日 = True Then
                ' fbln請求日 decides whether a claim date is required. When it is not required, only
                ' the certificate date is checked against today.
                If IsNothing(Me.imdte_請求年月日.Value) = True Then
                    ' The date controls give Nothing when empty, so IsNothing is the emptiness
                    ' test for both dates.
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me.imdte_請求年月日.Focus()
                    GoTo Err_exit
                End If
            End If

            '' 証明日、請求日チェック
            If fbln請求日 = False Then
                ' Dates are compared as "yyyy/MM/dd" text. Zero-padded months and days make text
                ' order match date order, e.g. "/09/" sorts before "/10/".
                If VB6Format(Me.imdte_証明年月日.Value, "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "証明年月日は本日以前の日付を入力して下さい。"
                    Me.imdte_証明年月日.Focus()
                    GoTo Err_exit
                End If
            Else
                If VB6Format(Me.imdte_請求年月日.Value, "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "請求年月日は本日以前の日付を入力して下さい。"
                    Me.imdte_請求年月日.Focus()
                    GoTo Err_exit
                End If
            End If

            ' The certificate date is required whatever fbln請求日 says. This test follows the
            ' future-date test above.
            If IsNothing(Me.imdte_証明年月日.Value) = True Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "証明年月日を入力して下さい。"
                Me.imdte_証明年月日.Focus()
                GoTo Err_exit
            End If

            '' 証明日チェック
            Try

                ' Takes the latest retirement date among page-1 rows of T_個人別調書団員. These rows are
                ' left from the previous claim, because 退職年月日 is written only on page 1 and the
                ' table is emptied only later, inside the transaction.
                SQLstmt = "SELECT max(退職年月日) as 退職 " & _
                          "FROM   T_個人別調書団員 WHERE  T_個人別調書団員.団員ページ = 1 "
                Tbl = db.Query(SQLstmt)
                ' A MAX query gives one row even over an empty table, with 退職 DBNull in that case.
                ' The DBNull case takes the Else branch.
                If Tbl.Rows.Count <> 0 And IsDBNullEx(Tbl.Rows(0)("退職")) = False Then
                    ' Both sides are yyyy/MM/dd text. A stored retirement date later than the
                    ' certificate date stops the claim.
                    If VB6Format(Tbl.Rows(0)("退職"), "yyyy/MM/dd") > VB6Format(Me.imdte_証明年月日.Value, "yyyy/MM/dd") Then
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "証明年月日よりも退職年月日が最新日付のものがあります。修正して下さい。"
                        Me.imdte_証明年月日.Focus()
                        GoTo Err_exit
                    End If
                Else
                    ' Without earlier data, the selected grid row's retirement date is checked
                    ' instead. This needs a current row in pfgrd_差額.
                    If VB6Format(CDate(VB6Format(Me.pfgrd_差額.Item("退職年月日", Me.pfgrd_差額.CurrentRow.Index).Value, "yyyy/MM/dd")), "yyyy/MM/dd") > VB6Format(Me.imdte_証明年月日.Value, "yyyy/MM/dd") Then
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "証明年月日よりも退職年月日が最新日付のものがあります。修正して下さい。"
                        Me.imdte_証明年月日.Focus()
                        GoTo Err_exit
                    End If
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Tbl IsNot Nothing Then
                    Tbl.Dispose()
                End If
                Tbl = Nothing
            End Try

            '' 日付チェック
            If fbln請求日 = True And VB6Format(Me.imdte_証明年月日.Value, "yyyy/MM/dd") > VB6Format(Me.imdte_請求年月日.Value, "yyyy/MM/dd") Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "証明年月日は請求年月日以前の日付を入力して下さい。"
                Me.imdte_請求年月日.Focus()
                GoTo Err_exit
            End If

            ' The retirement date and internal number of the selected row drive every query below.
            fdte退職年月日 = CDate(VB6Format(Me.pfgrd_差額.Item("退職年月日", Me.pfgrd_差額.CurrentRow.Index).Value, "yyyy/MM/dd"))
            ' flng内部番号 is inserted into the later SQL without quotes. It also keys every saved
            ' page row and the T_支給情報 row.
            flng内部番号 = Me.pfgrd_差額.Item("内部番号", Me.pfgrd_差額.CurrentRow.Index).Value


            ' fs_配列セット, gs_階級算出作成 and gs_請求基礎階級取得 run in this order before the reward lookup.
            ' Several values used later are not set anywhere in this method: the lookup reads
            ' gdte最終退職日, gint退職階級 and gint退職月数, and the page rows read gint勤務月数, gint除算月数 and
            ' fdte直近退職日.
            Call fs_配列セット(db)

            '' 階級模擬計算作成
            Call gs_階級算出作成(DataSet1)

            '// 基礎階級等取得
            Call gs_請求基礎階級取得(db, DataSet1)

            '退職年月日の設定
            If VB6Format(gdte最終退職日, "MM") >= 4 Then
                ' April to December keep the calendar year as the fiscal year.
                str退職年 = VB6Format(gdte最終退職日, "yyyy")
            Else
                ' January to March belong to the fiscal year that began the previous April, so a
                ' March retirement in year Y gives Y - 1.
                str退職年 = CDbl(VB6Format(gdte最終退職日, "yyyy")) - 1
            End If

            '' 退職報償金コード検索(条件：退職年度、勤続年数以下)

            Try
                ' Picks the reward code row for the fiscal year and final rank whose 勤務年数 is the
                ' largest value not above the completed years of service. With gint退職月数 = 125,
                ' Int(125 / 12) = 10, so if rows exist for 5, 10 and 15 years, the 10-year row is
                ' used. 算定年度 is compared as text.
                SQLstmt = "SELECT T_退職報償金コード.* " & _
                         "FROM   T_退職報償金コード " & _
                         "WHERE T_退職報償金コード.算定年度 = '" & str退職年 & "' " & _
                         "AND T_退職報償金コード.階級コード = " & gint退職階級 & " " & _
                         "AND T_退職報償金コード.勤務年数 <= " & Int(gint退職月数 / 12) & " " & _
                         "AND   T_退職報償金コード.勤務年数 in (select max(T_退職報償金コード2.勤務年数) as 勤務年数 " & _
                                                "FROM T_退職報償金コード as T_退職報償金コード2 " & _
                                                "WHERE T_退職報償金コード2.勤務年数 <= " & Int(gint退職月数 / 12) & " " & _
                                                "AND T_退職報償金コード2.算定年度 = '" & str退職年 & "' " & _
                                                "AND " & gint退職階級 & " = T_退職報償金コード2.階級コード ) "
                ' Tbl4 holds the matched reward code row. Only Rows(0) is read, so if several rows
                ' share the same year, rank and 勤務年数, the first one returned is used.
                Tbl4 = db.Query(SQLstmt)
                ' When no reward code row matches, the claim stops before any write, and the user
                ' is asked to register the code.
                If Tbl4.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "該当する退職報償金コードは存在しません。登録して下さい。"
                    GoTo Err_exit
                End If

                ' For example, 退職金額 2,000,000 with 1,500,000 already paid gives int差額 = 500,000.
                ' The report and the saved rows use this value as the amount claimed.
                int差額 = Tbl4.Rows(0)("退職金額") - Me.imNum_既支給金額.Value
                lng端数月数 = Tbl4.Rows(0)("退職金額")

                ' A zero or negative difference is shown in imNum_差額, but processing stops before
                ' the confirmation. Only a positive difference is saved.
                If int差額 = 0 Then
                    ' The 0 and negative cases are told apart only by their messages. Both leave
                    ' before the confirmation prompt.
                    Me.imNum_差額.Value = int差額
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "差額がありません。"
                    GoTo Err_exit
                End If

                If int差額 < 0 Then
                    Me.imNum_差額.Value = int差額
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "差額がマイナスです。"
                    GoTo Err_exit
                End If

                ' imNum_差額 now shows the positive difference. Later rows read 請求金額合計 and 差額金額 back
                ' from this control.
                Me.imNum_差額.Value = int差額


            Catch ex As Exception
                Throw ex
            Finally
                If Tbl4 IsNot Nothing Then
                    Tbl4.Dispose()
                End If
                Tbl4 = Nothing
            End Try

            ' Any error colour from an earlier attempt is reset before the prompt.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            '処理開始の確認
            If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                ' A No answer jumps out through the outer Finally, which closes the connection. No
                ' transaction has been opened and nothing is written.
                GoTo Err_exit
            Else
                ' The form stays disabled until the reports are previewed or an error is handled.
                ' The outer Finally re-enables it in every case.
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
                Me.Enabled = False

                ' From here to Commit, every delete and insert through db forms one unit. An
                ' exception anywhere inside reaches the outer Catch and its RollBack.
                db.BeginTransaction()

                Try
                    '団体マスタの調書証明団体と請求団体の検索
                    SQLstmt = "SELECT * FROM T_団体 "
                    ' Only the first T_団体 row is read. With no rows, Rows(0) throws and the
                    ' transaction is rolled back.
                    Tbl = db.Query(SQLstmt)
                    If Tbl.Rows(0)("請求団体コード") <> Tbl.Rows(0)("調書証明団体コード") Then
                        bln団体相違 = True
                    Else
                        bln団体相違 = False
                    End If

                Catch ex As Exception
                    Throw ex
                Finally
                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    Tbl = Nothing
                End Try

                If Me.chk_印刷日.CheckState = CheckState.Checked Then
                    ' JpnFormat receives the current time as text in the first pattern and returns
                    ' it in the era pattern, including hours and minutes.
                    str印刷日 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
                Else
                    str印刷日 = ""
                End If

                ' *
                ' * トランザクション内でデータベース操作を行います。
                ' *
                '
                ' 既存テーブル削除
                '
                SQLstmt = "DELETE From T_請求書 "
                ' The four work tables are emptied so they hold only this claim. The checks above
                ' have already read their previous contents.
                db.Execute(SQLstmt)
                SQLstmt = "DELETE From T_個人別調書団員 "
                db.Execute(SQLstmt)
                SQLstmt = "DELETE From T_個人別調書勤務 "
                db.Execute(SQLstmt)
                SQLstmt = "DELETE From T_個人別調書除算 "
                db.Execute(SQLstmt)
                '
                '// 請求書番号の採番
                '
                Try
                    ' The next claim number is the highest used plus one, or 1 when T_請求書番号 is
                    ' empty. Highest 41 gives 42. The new number is inserted right after, inside
                    ' the same transaction.
                    SQLstmt = "SELECT max(請求書番号) as 最大番号 FROM T_請求書番号 "
                    ' The MAX query returns a single row, with 最大番号 DBNull when the table is
                    ' empty, which sets the number to 1.
                    Tbl = db.Query(SQLstmt)
                    If IsDBNullEx(Tbl.Rows(0)("最大番号")) Then
                        int請求書番号 = 1
                    Else
                        int請求書番号 = Tbl.Rows(0)("最大番号") + 1
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    Tbl = Nothing
                End Try
                '
                '// レコード追加
                Try
                    ' The whole T_請求書番号 table is read so that NewRow has its columns. Only the one
                    ' added row is new.
                    SQLstmt = "SELECT * FROM T_請求書番号 "
                    Tbl = db.Query(SQLstmt)
                    Row = Tbl.NewRow
                    Row("請求書番号") = int請求書番号
                    Row("更新年月日") = Today
                    Tbl.Rows.Add(Row)
                    ' SetTable receives the table with the added row. The new number is then
                    ' reserved inside the transaction, together with the rest of the claim.
                    db.SetTable(Tbl, "T_請求書番号", 1, "")

                Catch ex As Exception
                    Throw ex

                Finally

                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    Tbl = Nothing
                End Try
                '
                '' T_団体、T_階級コード参照
                Try
                    SQLstmt = "SELECT * FROM T_団体 "
                    Tbl = db.Query(SQLstmt)
                    SQLstmt = "SELECT * FROM T_階級コード "
                    Tbl2 = db.Query(SQLstmt)

                    ' The cursor starts at the first row of T_階級コード and walks to the end, one row
                    ' per pass of the loop below.
                    int階級行 = 0

                    Try

                        SQLstmt = "SELECT * FROM T_請求書 "
                        ' T_請求書 was emptied earlier in this transaction. The new row added below
                        ' is the table's only row, and it is the one the next click's registration
                        ' check reads.
                        Tbl3 = db.Query(SQLstmt)

                        Row = Tbl3.NewRow
                        ' The fixed 識別コード marks the row as created. The check at the start of this
                        ' method treats a DBNull 識別コード as no claim data.
                        Row("識別コード") = "TAIDATAS20"
                        Row("請求書番号") = int請求書番号
                        Row("作成年月日") = Today
                        If IsNothing(Me.imdte_請求年月日.Value) = True Then
                            ' An empty claim date is allowed when fbln請求日 is False and is stored
                            ' as DBNull.
                            Row("請求年月日") = DBNull.Value
                        Else
                            Row("請求年月日") = Me.imdte_請求年月日.Value
                        End If
                        If IsNothing(Me.imdte_証明年月日.Value) = True Then
                            Row("証明年月日") = DBNull.Value
                        Else
                            Row("証明年月日") = Me.imdte_証明年月日.Value
                        End If
                        ' The claim total is the difference only, not the full reward.
                        Row("請求金額合計") = Me.imNum_差額.Value
                        ' 請求人数合計 is always stored as 0 here, and 差額請求フラグ = 1 marks the row as a
                        ' difference claim.
                        Row("請求人数合計") = 0
                        'データセット用追加
                        Row("差額請求フラグ") = 1
                        Row("口座情報フラグ") = False


                        '' 団体マスター検索
                        Row("請求団体コード") = Tbl.Rows(0)("請求団体コード")
                        Row("役職名") = Tbl.Rows(0)("役職名")
                        Row("氏名") = Tbl.Rows(0)("氏名")
                        Row("調書証明団体コード") = Tbl.Rows(0)("調書証明団体コード")
                        Row("所在地1") = Tbl.Rows(0)("所在地1")
                        Row("所在地2") = Tbl.Rows(0)("所在地2")
                        Row("名称") = Tbl.Rows(0)("名称")
                        Row("責任者役職") = Tbl.Rows(0)("責任者役職")
                        Row("責任者氏名") = Tbl.Rows(0)("責任者氏名")

                        ' Only rank codes 2 to 6 copy their 使用区分フラグ into the claim row. Other
                        ' codes are skipped.
                        Do While (Tbl2.Rows.Count <> int階級行)
                            ' 階級コード is compared with string literals. A rank row can set at most
                            ' one of the five flag columns, and later rows with the same code
                            ' overwrite earlier values.
                            Row4 = Tbl2.Rows(int階級行)
                            '' 使用区分フラグ取得
                            If Row4("階級コード") = "2" Then
                                Row("使用区分フラグ副団長") = Row4("使用区分フラグ")
                            End If
                            If Row4("階級コード") = "3" Then
                                Row("使用区分フラグ分団長") = Row4("使用区分フラグ")
                            End If
                            If Row4("階級コード") = "4" Then
                                Row("使用区分フラグ副分団長") = Row4("使用区分フラグ")
                            End If
                            If Row4("階級コード") = "5" Then
                                Row("使用区分フラグ部長") = Row4("使用区分フラグ")
                            End If
                            If Row4("階級コード") = "6" Then
                                Row("使用区分フラグ班長") = Row4("使用区分フラグ")
                            End If
                            Row4 = Nothing
                            int階級行 = int階級行 + 1
                        Loop

                        Tbl3.Rows.Add(Row)
                        ' The T_請求書 row is written inside the transaction, before the page rows.
                        db.SetTable(Tbl3, "T_請求書", 0, "")

                    Catch ex As Exception
                        Throw ex
                    Finally
                        If Tbl3 IsNot Nothing Then
                            Tbl3.Dispose()
                        End If
                        Tbl3 = Nothing
                    End Try

                    Try
                        ' The report row mirrors the saved row but holds era-formatted text
                        ' instead of dates.
                        Tbl61 = dsRpt.Tables("T_請求書")
                        ' The report row is filled from the same T_団体 row and the same control
                        ' values as the saved row.
                        Row61 = Tbl61.NewRow

                        Row61("識別コード") = "TAIDATAS20"
                        Row61("請求書番号") = int請求書番号
                        ' JpnFormat turns each date into era text such as 令和 year, month and day.
                        ' The report row therefore holds strings, not dates.
                        Row61("作成年月日") = JpnFormat(Today, "yyyy/MM/dd", "ggge年M月d日")
                        Row61("請求年月日") = JpnFormat(Me.imdte_請求年月日.Value, "yyyy/MM/dd", "ggge年M月d日")
                        Row61("証明年月日") = JpnFormat(Me.imdte_証明年月日.Value, "yyyy/MM/dd", "ggge年M月d日")
                        Row61("請求金額合計") = Me.imNum_差額.Value
                        Row61("請求人数合計") = 0

                        Row61("差額請求フラグ") = 1

                        ' These nine T_団体 columns are copied exactly as they were for the saved
                        ' row.
                        Row61("請求団体コード") = Tbl.Rows(0)("請求団体コード")
                        Row61("役職名") = Tbl.Rows(0)("役職名")
                        Row61("氏名") = Tbl.Rows(0)("氏名")
                        Row61("調書証明団体コード") = Tbl.Rows(0)("調書証明団体コード")
                        Row61("所在地1") = Tbl.Rows(0)("所在地1")
                        Row61("所在地2") = Tbl.Rows(0)("所在地2")
                        Row61("名称") = Tbl.Rows(0)("名称")
                        Row61("責任者役職") = Tbl.Rows(0)("責任者役職")
                        Row61("責任者氏名") = Tbl.Rows(0)("責任者氏名")

                        If str印刷日 = "" Then
                            Row61("印刷日") = DBNull.Value
                        Else
                            Row61("印刷日") = str印刷日
                        End If

                        ' This row goes only to dsRpt. It is never written to the database.
                        Tbl61.Rows.Add(Row61)

                    Catch ex As Exception
                        Throw ex
                    Finally
                        If Tbl61 IsNot Nothing Then
                            Tbl61.Dispose()
                        End If
                        Tbl61 = Nothing
                    End Try

                Catch ex As Exception
                    Throw ex

                Finally

                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    If Tbl2 IsNot Nothing Then
                        Tbl2.Dispose()
                    End If
                    Tbl = Nothing
                    Tbl2 = Nothing

                End Try

                '// 団体名称取得
                Try
                    SQLstmt = "SELECT 団体名 FROM T_団体 "
                    Tbl = db.Query(SQLstmt)
                    ' str団体名 comes from the first T_団体 row and is repeated on every page row.
                    str団体名 = Tbl.Rows(0)("団体名")
                Catch ex As Exception
                    Throw ex
                Finally
                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    Tbl = Nothing
                End Try

                ' Both page counters start at 1 for the single member handled here.
                int通しページ = 1
                int団員ページ = 1

                Try

                    ' Service rows are sorted by 自勤務期間, so slots 1 to 8 and the shared-month
                    ' checks follow time order. Rows ending after the retirement date are left
                    ' out.
                    SQLstmt = "SELECT  T_勤務情報.*,T_階級コード.階級名,T_階級コード.基本階級コード " & _
                             "FROM T_勤務情報,T_階級コード " & _
                             "WHERE T_勤務情報.内部番号 = " & flng内部番号 & " " & _
                             "AND T_勤務情報.至勤務期間 <= #" & VB6Format(fdte退職年月日, "yyyy/MM/dd") & "# " & _
                             "AND T_勤務情報.階級コード = T_階級コード.階級コード " & _
                             " ORDER BY T_勤務情報.自勤務期間 "

                    ' Tbl stays open through the page loop. Its rows feed page-1 fields and the
                    ' eight service slots of each page.
                    Tbl = db.Query(SQLstmt)

                    ' The service count is fixed before the loop and drives the total page
                    ' calculation.
                    int勤務件数 = Tbl.Rows.Count

                    ' Deductions are likewise limited to those ending by the retirement date and
                    ' sorted by start date. They fill four slots per page.
                    SQLstmt = "SELECT  T_除算情報.*,T_除算理由コード.除算理由名 " & _
                             "FROM T_除算情報,T_除算理由コード " & _
                             "WHERE T_除算情報.内部番号 = " & flng内部番号 & " " & _
                             "AND T_除算情報.至除算年月日 <= #" & VB6Format(fdte退職年月日, "yyyy/MM/dd") & "# " & _
                             "AND T_除算情報.除算理由コード = T_除算理由コード.除算理由コード " & _
                             "ORDER BY T_除算情報.自除算年月日 "

                    ' Tbl12 holds the deductions with their reason names, read one by one by the
                    ' four deduction slots.
                    Tbl12 = db.Query(SQLstmt)

                    ' The deduction count is fixed before the loop and drives the total page
                    ' calculation.
                    int除算件数 = Tbl12.Rows.Count

                    ' T_階級算出 is taken from DataSet1 after gs_階級算出作成 has been called with that
                    ' dataset.
                    Tbl11 = DataSet1.Tables("T_階級算出")
                    ' The filter passed keeps T_階級算出 rows that end by the retirement date and have
                    ' 区分フラグ False, sorted by 自. These rows supply the months summed for each
                    ' deduction.
                    DataTableSql(Tbl11, "至 <= #" & VB6Format(fdte退職年月日, "yyyy/MM/dd") & "# AND 区分フラグ = " & "False", "自", "ASC")

                    ' The cursor starts at the last index, Count - 1, so page 1's 号 and 続柄 fields
                    ' come from the service period with the latest start. With three service rows
                    ' it starts at 2.
                    int勤務行 = Tbl.Rows.Count - 1
                    ' The deduction cursor starts at the first row and only moves forward as slots
                    ' are filled.
                    int除算行 = 0


                    ' Each pass writes one page holding up to eight service rows and up to four
                    ' deduction rows. The loop ends only when both cursors have reached their row
                    ' counts. A member with 10 service rows and 3 deductions gets two pages, and
                    ' the second page has no deductions.
                    Do While Not (Tbl.Rows.Count = int勤務行 And Tbl12.Rows.Count = int除算行)

                        ' Each pass writes one T_個人別調書団員 row and its report twin before the
                        ' service and deduction rows of the same page.
                        Try
                            '// 個人調書データセットの作成
                            SQLstmt = "SELECT  T_団員.団員番号,T_団員.カナ氏名,T_団員.氏名,T_団員.生年月日,T_所属コード.所属名 " & _
                                     "FROM T_団員,T_所属コード WHERE T_団員.所属コード = T_所属コード.所属コード " & _
                                     "AND T_団員.内部番号 = " & flng内部番号 & ""
                            ' Queried again on every page because the Finally below disposes it on
                            ' each pass. Rows(0) needs a T_団員 row with a matching 所属コード.
                            Tbl1 = db.Query(SQLstmt)
                            ' Read for its columns. The page row is added to it and written with
                            ' SetTable.
                            SQLstmt = "SELECT * FROM T_個人別調書団員 "
                            Tbl2 = db.Query(SQLstmt)

                            ' Tbl5 refers to the report table inside dsRpt, so rows added to it
                            ' appear in the preview data.
                            Tbl5 = dsRpt.Tables("T_個人別調書団員")

                            Row = Tbl2.NewRow
                            Row61 = Tbl5.NewRow

                            ' The saved page row and the report row carry the same claim number
                            ' and internal number. This links every page to the claim and the
                            ' member.
                            Row("請求書番号") = int請求書番号
                            Row61("請求書番号") = int請求書番号

                            Row("内部番号") = flng内部番号
                            Row61("内部番号") = flng内部番号

                            ' Total pages is the larger of ceil(service rows / 8) and
                            ' ceil(deduction rows / 4). With 10 service rows and 3 deductions,
                            ' 10/8 = 1.25 exceeds 3/4 = 0.75, so pages = Int(10/8) + 1 = 2.
                            If int勤務件数 / 8 <= int除算件数 / 4 Then
                                ' With 8 service rows and 5 deductions, 1 <= 1.25 takes this
                                ' branch. Since 5 Mod 4 = 1, pages = Int(1.25) + 1 = 2. On a tie
                                ' such as 8 and 4, this branch gives exactly 1.
                                If int除算件数 Mod 4 = 0 Then
                                    Row("団員総ページ") = Int(int除算件数 / 4)
                                    Row61("団員総ページ") = Int(int除算件数 / 4)
                                Else
                                    Row("団員総ページ") = Int(int除算件数 / 4) + 1
                                    Row61("団員総ページ") = Int(int除算件数 / 4) + 1
                                End If
                            Else
                                ' With 16 service rows and 3 deductions, 2 > 0.75 and 16 Mod 8 =
                                ' 0, so the total is Int(2) = 2 pages with no extra page.
                                If int勤務件数 Mod 8 = 0 Then
                                    Row("団員総ページ") = Int(int勤務件数 / 8)
                                    Row61("団員総ページ") = Int(int勤務件数 / 8)
                                Else
                                    Row("団員総ページ") = Int(int勤務件数 / 8) + 1
                                    Row61("団員総ページ") = Int(int勤務件数 / 8) + 1
                                End If
                            End If

                            ' 団員ページ is the page within this member. 通しページ is the running page
                            ' number across the claim. Here both rise together.
                            Row("団員ページ") = int団員ページ
                            Row61("団員ページ") = int団員ページ

                            Row("通しページ") = int通しページ
                            Row61("通しページ") = int通しページ

                            Row("団員番号") = Tbl1.Rows(0)("団員番号")
                            ' The report copy pads the member number to six digits, e.g. 123
                            ' becomes "000123".
                            Row61("団員番号") = VB6Format(Tbl1.Rows(0)("団員番号"), "000000")

                            Row("団体名") = str団体名
                            Row61("団体名") = str団体名

                            ' gstr消防団名 is not set in this method. The same value is passed to
                            ' Rpt.Preview at the end.
                            Row("消防団名") = gstr消防団名
                            Row61("消防団名") = gstr消防団名

                            ' 所属 is the name joined from T_所属コード, not the code stored on T_団員.
                            Row("所属") = Tbl1.Rows(0)("所属名")
                            Row61("所属") = Tbl1.Rows(0)("所属名")

                            Row("氏名カナ") = Tbl1.Rows(0)("カナ氏名")
                            Row61("氏名カナ") = Tbl1.Rows(0)("カナ氏名")

                            Row("氏名漢字") = Tbl1.Rows(0)("氏名")
                            Row61("氏名漢字") = Tbl1.Rows(0)("氏名")

                            ' The saved row keeps the birth date as a date. The report row holds
                            ' era text.
                            Row("生年月日") = Tbl1.Rows(0)("生年月日")
                            Row61("生年月日") = JpnFormat(Tbl1.Rows(0)("生年月日"), "yyyy/MM/dd", "ggge年M月d日")

                            ' An empty print stamp is stored as DBNull, so the report can leave
                            ' the print date blank.
                            If str印刷日 = "" Then
                                Row61("印刷日") = DBNull.Value
                            Else
                                Row61("印刷日") = str印刷日
                            End If

                            ' Retirement details, base rank and totals go on page 1 only.
                            If int団員ページ = 1 Then
                                ' The saved row keeps the retirement date itself, and the report
                                ' row holds its era text.
                                Row("退職年月日") = fdte退職年月日
                                Row61("退職年月日") = JpnFormat(fdte退職年月日, "yyyy/MM/dd", "ggge年M月d日")

                                If VB6Format(fdte退職年月日, "MM") >= 4 Then
                                    ' April to December keep the calendar year. For month 06 of
                                    ' year Y, 退職年度 is Y.
                                    Row("退職年度") = VB6Format(Row("退職年月日"), "yyyy")
                                    Row61("退職年度") = JpnFormat(Row("退職年月日"), "yyyy/MM/dd", "ggge") & "年度"
                                Else
                                    ' January to March give the previous year. For month 02 of
                                    ' year Y, 退職年度 is Y - 1.
                                    Row("退職年度") = CDbl(VB6Format(Row("退職年月日"), "yyyy")) - 1
                                    ' Builds April 1 of the fiscal year, so the printed era is the
                                    ' one in force when that fiscal year began, not on the
                                    ' retirement date.
                                    Row61("退職年度") = JpnFormat(Row("退職年度") & "/4/1", "yyyy/MM/dd", "ggge") & "年度"
                                End If

                                ' When fdte直近退職日 equals 1900/01/01, 直近退職年月日 stays unset in both
                                ' rows.
                                If fdte直近退職日 <> CDate("1900/01/01") Then
                                    ' The most recent earlier retirement date is also the cutoff
                                    ' below: periods ending on or before it count zero months.
                                    Row("直近退職年月日") = fdte直近退職日
                                    Row61("直近退職年月日") = JpnFormat(fdte直近退職日, "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                ' 号 is read from the row the cursor points to on page 1, which is
                                ' the last service row.
                                If IsDBNullEx(Tbl.Rows(int勤務行)("号")) = True Then
                                    Row("号") = DBNull.Value
                                    Row61("号") = DBNull.Value
                                Else
                                    Row("号") = Tbl.Rows(int勤務行)("号")
                                    Row61("号") = Tbl.Rows(int勤務行)("号")
                                End If

                                'データセット用追加
                                If IsDBNullEx(Tbl.Rows(int勤務行)("続柄コード1")) = True Then
                                    Row("続柄コード1") = DBNull.Value
                                Else
                                    ' The saved row keeps the code. GetRelationName looks up the
                                    ' printed name through the open connection.
                                    Row("続柄コード1") = Tbl.Rows(int勤務行)("続柄コード1")
                                    ' Only the report row gets the relation name, and the saved
                                    ' row keeps the code. When a code is DBNull, its name and 続柄氏名
                                    ' are left unset.
                                    Row61("続柄名1") = GetRelationName(db, Tbl.Rows(int勤務行)("続柄コード1"))
                                    ' The relation's person name comes from 氏名1 of the same
                                    ' service row and is written to both rows.
                                    Row("続柄氏名1") = Tbl.Rows(int勤務行)("氏名1")
                                    Row61("続柄氏名1") = Tbl.Rows(int勤務行)("氏名1")
                                End If
                                If IsDBNullEx(Tbl.Rows(int勤務行)("続柄コード2")) = True Then
                                    Row("続柄コード2") = DBNull.Value
                                Else
                                    Row("続柄コード2") = Tbl.Rows(int勤務行)("続柄コード2")
                                    Row61("続柄名2") = GetRelationName(db, Tbl.Rows(int勤務行)("続柄コード2"))
                                    Row("続柄氏名2") = Tbl.Rows(int勤務行)("氏名2")
                                    Row61("続柄氏名2") = Tbl.Rows(int勤務行)("氏名2")
                                End If

                                ' The base rank code is stored, and GetBaseRankName is called once
                                ' for each row to get its name.
                                Row("請求基礎階級コード") = gint退職階級
                                Row("請求基礎階級名") = GetBaseRankName(db, gint退職階級)
                                Row61("請求基礎階級名") = GetBaseRankName(db, gint退職階級)

                                'データセット用追加
                                Row("請求基礎勤務年数") = Int(gint退職月数 / 12)
                                ' gint退職月数 is split into years and months. For example, 125 gives
                                ' 10 years and 5 months, the same split used for the reward
                                ' lookup.
                                Row61("請求基礎勤務年数") = Int(gint退職月数 / 12)

                                'データセット用追加
                                Row("請求基礎勤務月数") = gint退職月数 Mod 12
                                Row61("請求基礎勤務月数") = gint退職月数 Mod 12

                                'データセット用追加
                                Row("請求額") = int差額
                                ' 請求額 on page 1 is the difference, matching 請求金額合計 on the claim
                                ' row.
                                Row61("請求額") = int差額

                                ' An empty claim date leaves 請求年月日 DBNull in both rows.
                                If IsNothing(Me.imdte_請求年月日.Value) = True Then
                                    Row("請求年月日") = DBNull.Value
                                    Row61("請求年月日") = DBNull.Value
                                Else
                                    Row("請求年月日") = Me.imdte_請求年月日.Value
                                    ' This date uses a two-digit month and day, unlike the other
                                    ' era dates here.
                                    Row61("請求年月日") = JpnFormat(Me.imdte_請求年月日.Value, "yyyy/MM/dd", "ggge年MM月dd日")
                                End If

                                ' The page row is marked as a difference claim with the Boolean
                                ' True, while the T_請求書 row used 1.
                                Row("差額請求フラグ") = True
                                Row61("差額請求フラグ") = True

                                ' The already-paid amount and the difference are both recorded, so
                                ' the page shows how the claim amount was reached.
                                Row("既支給額") = Me.imNum_既支給金額.Value
                                Row61("既支給額") = Me.imNum_既支給金額.Value

                                Row("差額金額") = Me.imNum_差額.Value
                                Row61("差額金額") = Me.imNum_差額.Value

                                ' Total service and deduction months come from gint勤務月数 and
                                ' gint除算月数, split into years and months. For example, 30 gives 2
                                ' years and 6 months.
                                Row("勤務年数計") = Int(gint勤務月数 / 12)
                                Row61("勤務年数計") = Int(gint勤務月数 / 12)

                                Row("勤務月数計") = gint勤務月数 Mod 12
                                Row61("勤務月数計") = gint勤務月数 Mod 12
                                Row("除算年数計") = Int(gint除算月数 / 12)
                                Row61("除算年数計") = Int(gint除算月数 / 12)
                                Row("除算月数計") = gint除算月数 Mod 12
                                Row61("除算月数計") = gint除算月数 Mod 12

                                ' Page 1 has read the last service row, so the slots below restart
                                ' from the first row.
                                int勤務行 = 0

                            End If

                            ' Pages after the first carry only header fields. Retirement, rank and
                            ' total columns stay unset on those rows.
                            Tbl2.Rows.Add(Row)
                            Tbl5.Rows.Add(Row61)
                            ' Each page's member row is written right away with SetTable, inside
                            ' the open transaction.
                            db.SetTable(Tbl2, "T_個人別調書団員", 0, "")


                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Tbl1, Tbl2 and Tbl5 are released on each pass and fetched again on
                            ' the next page.
                            If Tbl1 IsNot Nothing Then
                                Tbl1.Dispose()
                            End If
                            If Tbl2 IsNot Nothing Then
                                Tbl2.Dispose()
                            End If
                            If Tbl5 IsNot Nothing Then
                                Tbl5.Dispose()
                            End If
                            Tbl1 = Nothing
                            Tbl2 = Nothing
                            Tbl5 = Nothing
                        End Try

                        ' Builds one T_個人別調書勤務 row with eight service slots for the current page.
                        Try
                            '' 個人調書勤務情報データセットの作成
                            SQLstmt = "SELECT * FROM T_個人別調書勤務 "
                            ' Read for its columns, like the member table. The page's row is added
                            ' and written with SetTable.
                            Tbl41 = db.Query(SQLstmt)

                            Tbl211 = dsRpt.Tables("T_個人別調書勤務")

                            Row = Tbl41.NewRow
                            Row61 = Tbl211.NewRow

                            ' The internal number and 団員ページ key the service row to the member row
                            ' of the same page.
                            Row("内部番号") = flng内部番号
                            Row61("内部番号") = flng内部番号
                            Row("団員ページ") = int団員ページ
                            Row61("団員ページ") = int団員ページ

                            ' Each of the eight slots takes the next service row if any remain.
                            ' int勤務行 moves only when a slot is filled, so a short last page leaves
                            ' the later slots empty.
                            If Tbl.Rows.Count <> int勤務行 Then
                                ' Each slot stores the base rank code and its rejoin flag. The
                                ' report row gets the base rank name through GetBaseRankName.
                                Row("基礎階級コード1") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名1") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ1") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ1") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間1") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間1") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                ' A service period without an end date leaves the slot's end
                                ' DBNull in both rows.
                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間1") = DBNull.Value
                                    Row61("至勤務期間1") = DBNull.Value
                                Else
                                    Row("至勤務期間1") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間1") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                ' Rank codes 1 to 7 count as standard. Any other code is marked
                                ' 準則外, and its rank name is printed instead.
                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    ' For a standard rank, 準則外階級名 is cleared to DBNull.
                                    Row("準則外階級チェック1") = False
                                    Row61("準則外階級チェック1") = False
                                    Row("準則外階級名1") = DBNull.Value
                                    Row61("準則外階級名1") = DBNull.Value
                                Else
                                    Row("準則外階級チェック1") = True
                                    Row61("準則外階級チェック1") = True
                                    Row("準則外階級名1") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名1") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '' 日数計算処理

                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    ' Months count both the start month and the end month. A
                                    ' period from April of year Y to March of year Y+5 gives 5*12
                                    ' + 3 - 4 + 1 = 60, shown as 5 years 0 months. int年差 is only
                                    ' the difference of the calendar years.
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    ' On pages after the first, slot 1 compares its start month
                                    ' with the end of the previous page's slot 8. When they match,
                                    ' the shared month is not counted twice.
                                    If VB6Format(dte退職年月, "yyyyM") = VB6Format(Row("自勤務期間1"), "yyyyM") Then
                                        ' Without the +1, a period from month 03 to month 03 of
                                        ' the next year counts 12, not 13, because the start month
                                        ' was already counted in the previous period.
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        ' A period from month 04 of year Y to month 03 of year Y+1
                                        ' gives 1*12 + 3 - 4 + 1 = 12, stored as 1 year and 0
                                        ' months.
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    ' Int and Mod split the months. For example, 27 gives 2 years
                                    ' and 3 months.
                                    Row("勤務年数1") = Int(int勤務月数 / 12)
                                    Row("勤務月数1") = int勤務月数 Mod 12

                                    Row61("勤務年数1") = Int(int勤務月数 / 12)
                                    Row61("勤務月数1") = int勤務月数 Mod 12

                                Else
                                    ' Periods ending on or before fdte直近退職日 contribute zero years
                                    ' and months. Only service ending after that date is counted.
                                    Row("勤務年数1") = 0
                                    ' The zero values are still written, so the slot shows 0 years
                                    ' and 0 months rather than blanks.
                                    Row("勤務月数1") = 0
                                    Row61("勤務年数1") = 0
                                    Row61("勤務月数1") = 0
                                End If
                                ' The cursor moves only when the slot is filled. The next slot
                                ' then reads the following service row.
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 2 follows the same pattern as slot 1.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード2") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名2") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ2") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ2") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間2") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間2") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間2") = DBNull.Value
                                    Row61("至勤務期間2") = DBNull.Value
                                Else
                                    Row("至勤務期間2") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間2") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                ' Codes 1 to 7 count as standard. A rank code of 8, for example,
                                ' sets the check to True and prints 階級名.
                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック2") = False
                                    Row61("準則外階級チェック2") = False
                                    Row("準則外階級名2") = DBNull.Value
                                    Row61("準則外階級名2") = DBNull.Value
                                Else
                                    Row("準則外階級チェック2") = True
                                    Row61("準則外階級チェック2") = True
                                    Row("準則外階級名2") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名2") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    ' int年差 subtracts the two four-digit years formatted as text.
                                    ' VB converts them to numbers for the subtraction.
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    ' Same rule as slot 1, but the previous period is slot 1 of
                                    ' this row. When period 2 starts in the month period 1 ended,
                                    ' 60 becomes 59 so the shared month is not counted twice.
                                    If VB6Format(Row("至勤務期間1"), "yyyyM") = VB6Format(Row("自勤務期間2"), "yyyyM") Then
                                        ' The periods share a month when period 1 ends in the
                                        ' month period 2 starts. That month is then counted once,
                                        ' in period 1.
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        ' For different months the +1 counts both end months. For
                                        ' example, a period from month 05 to month 05 of the same
                                        ' year counts 1 month.
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数2") = Int(int勤務月数 / 12)
                                    Row("勤務月数2") = int勤務月数 Mod 12

                                    Row61("勤務年数2") = Int(int勤務月数 / 12)
                                    Row61("勤務月数2") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数2") = 0
                                    Row("勤務月数2") = 0
                                    Row61("勤務年数2") = 0
                                    Row61("勤務月数2") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 3 follows the same pattern, and it compares its start with the
                            ' end of slot 2 on this row.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード3") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名3") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ3") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ3") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間3") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間3") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間3") = DBNull.Value
                                    Row61("至勤務期間3") = DBNull.Value
                                Else
                                    Row("至勤務期間3") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間3") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック3") = False
                                    Row61("準則外階級チェック3") = False
                                    Row("準則外階級名3") = DBNull.Value
                                    Row61("準則外階級名3") = DBNull.Value
                                Else
                                    Row("準則外階級チェック3") = True
                                    Row61("準則外階級チェック3") = True
                                    Row("準則外階級名3") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名3") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    ' Slot 3 is filled only after slot 2 was filled on this row,
                                    ' so 至勤務期間2 holds that period's end or DBNull.
                                    If VB6Format(Row("至勤務期間2"), "yyyyM") = VB6Format(Row("自勤務期間3"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数3") = Int(int勤務月数 / 12)
                                    Row("勤務月数3") = int勤務月数 Mod 12

                                    Row61("勤務年数3") = Int(int勤務月数 / 12)
                                    Row61("勤務月数3") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数3") = 0
                                    Row("勤務月数3") = 0
                                    Row61("勤務年数3") = 0
                                    Row61("勤務月数3") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 4 follows the same pattern, and it compares its start with slot
                            ' 3's end.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード4") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名4") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ4") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ4") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間4") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間4") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間4") = DBNull.Value
                                    Row61("至勤務期間4") = DBNull.Value
                                Else
                                    Row("至勤務期間4") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間4") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック4") = False
                                    Row61("準則外階級チェック4") = False
                                    Row("準則外階級名4") = DBNull.Value
                                    Row61("準則外階級名4") = DBNull.Value
                                Else
                                    Row("準則外階級チェック4") = True
                                    Row61("準則外階級チェック4") = True
                                    Row("準則外階級名4") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名4") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    If VB6Format(Row("至勤務期間3"), "yyyyM") = VB6Format(Row("自勤務期間4"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数4") = Int(int勤務月数 / 12)
                                    Row("勤務月数4") = int勤務月数 Mod 12

                                    Row61("勤務年数4") = Int(int勤務月数 / 12)
                                    Row61("勤務月数4") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数4") = 0
                                    Row("勤務月数4") = 0
                                    Row61("勤務年数4") = 0
                                    Row61("勤務月数4") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 5 follows the same pattern, and it compares its start with slot
                            ' 4's end.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード5") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名5") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ5") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ5") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間5") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間5") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間5") = DBNull.Value
                                    Row61("至勤務期間5") = DBNull.Value
                                Else
                                    Row("至勤務期間5") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間5") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック5") = False
                                    Row61("準則外階級チェック5") = False
                                    Row("準則外階級名5") = DBNull.Value
                                    Row61("準則外階級名5") = DBNull.Value
                                Else
                                    Row("準則外階級チェック5") = True
                                    Row61("準則外階級チェック5") = True
                                    Row("準則外階級名5") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名5") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    If VB6Format(Row("至勤務期間4"), "yyyyM") = VB6Format(Row("自勤務期間5"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数5") = Int(int勤務月数 / 12)
                                    Row("勤務月数5") = int勤務月数 Mod 12

                                    Row61("勤務年数5") = Int(int勤務月数 / 12)
                                    Row61("勤務月数5") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数5") = 0
                                    Row("勤務月数5") = 0
                                    Row61("勤務年数5") = 0
                                    Row61("勤務月数5") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 6 follows the same pattern, and it compares its start with slot
                            ' 5's end.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード6") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名6") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ6") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ6") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間6") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間6") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間6") = DBNull.Value
                                    Row61("至勤務期間6") = DBNull.Value
                                Else
                                    Row("至勤務期間6") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間6") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック6") = False
                                    Row61("準則外階級チェック6") = False
                                    Row("準則外階級名6") = DBNull.Value
                                    Row61("準則外階級名6") = DBNull.Value
                                Else
                                    Row("準則外階級チェック6") = True
                                    Row61("準則外階級チェック6") = True
                                    Row("準則外階級名6") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名6") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    If VB6Format(Row("至勤務期間5"), "yyyyM") = VB6Format(Row("自勤務期間6"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数6") = Int(int勤務月数 / 12)
                                    Row("勤務月数6") = int勤務月数 Mod 12

                                    Row61("勤務年数6") = Int(int勤務月数 / 12)
                                    Row61("勤務月数6") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数6") = 0
                                    Row("勤務月数6") = 0
                                    Row61("勤務年数6") = 0
                                    Row61("勤務月数6") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 7 follows the same pattern, and it compares its start with slot
                            ' 6's end.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード7") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名7") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ7") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ7") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間7") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間7") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間7") = DBNull.Value
                                    Row61("至勤務期間7") = DBNull.Value
                                Else
                                    Row("至勤務期間7") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間7") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック7") = False
                                    Row61("準則外階級チェック7") = False
                                    Row("準則外階級名7") = DBNull.Value
                                    Row61("準則外階級名7") = DBNull.Value
                                Else
                                    Row("準則外階級チェック7") = True
                                    Row61("準則外階級チェック7") = True
                                    Row("準則外階級名7") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名7") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    If VB6Format(Row("至勤務期間6"), "yyyyM") = VB6Format(Row("自勤務期間7"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数7") = Int(int勤務月数 / 12)
                                    Row("勤務月数7") = int勤務月数 Mod 12

                                    Row61("勤務年数7") = Int(int勤務月数 / 12)
                                    Row61("勤務月数7") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数7") = 0
                                    Row("勤務月数7") = 0
                                    Row61("勤務年数7") = 0
                                    Row61("勤務月数7") = 0
                                End If
                                int勤務行 = int勤務行 + 1
                            End If

                            ' Slot 8 is the last slot on a page. Any further service rows go to
                            ' the next pass of the page loop.
                            If Tbl.Rows.Count <> int勤務行 Then
                                Row("基礎階級コード8") = Tbl.Rows(int勤務行)("基本階級コード")
                                Row61("基礎階級名8") = GetBaseRankName(db, Tbl.Rows(int勤務行)("基本階級コード"))
                                Row("再入団フラグ8") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row61("再入団フラグ8") = Tbl.Rows(int勤務行)("再入団フラグ")
                                Row("自勤務期間8") = Tbl.Rows(int勤務行)("自勤務期間")
                                Row61("自勤務期間8") = JpnFormat(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl.Rows(int勤務行)("至勤務期間")) = True Then
                                    Row("至勤務期間8") = DBNull.Value
                                    Row61("至勤務期間8") = DBNull.Value
                                Else
                                    Row("至勤務期間8") = Tbl.Rows(int勤務行)("至勤務期間")
                                    Row61("至勤務期間8") = JpnFormat(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                If Tbl.Rows(int勤務行)("階級コード") >= 1 And Tbl.Rows(int勤務行)("階級コード") <= 7 Then
                                    Row("準則外階級チェック8") = False
                                    Row61("準則外階級チェック8") = False
                                    Row("準則外階級名8") = DBNull.Value
                                    Row61("準則外階級名8") = DBNull.Value
                                Else
                                    Row("準則外階級チェック8") = True
                                    Row61("準則外階級チェック8") = True
                                    Row("準則外階級名8") = Tbl.Rows(int勤務行)("階級名")
                                    Row61("準則外階級名8") = Tbl.Rows(int勤務行)("階級名")
                                End If

                                '// 日数計算処理
                                If Tbl.Rows(int勤務行)("至勤務期間") > fdte直近退職日 Then
                                    int年差 = VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "yyyy") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "yyyy")
                                    If VB6Format(Row("至勤務期間7"), "yyyyM") = VB6Format(Row("自勤務期間8"), "yyyyM") Then
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM")
                                    Else
                                        int勤務月数 = (int年差 * 12) + VB6Format(Tbl.Rows(int勤務行)("至勤務期間"), "MM") - VB6Format(Tbl.Rows(int勤務行)("自勤務期間"), "MM") + 1
                                    End If

                                    Row("勤務年数8") = Int(int勤務月数 / 12)
                                    Row("勤務月数8") = int勤務月数 Mod 12

                                    Row61("勤務年数8") = Int(int勤務月数 / 12)
                                    Row61("勤務月数8") = int勤務月数 Mod 12

                                Else
                                    Row("勤務年数8") = 0
                                    Row("勤務月数8") = 0
                                    Row61("勤務年数8") = 0
                                    Row61("勤務月数8") = 0
                                End If

                                ' Kept so that slot 1 on the next page can compare its start month
                                ' with this end date.
                                dte退職年月 = Tbl.Rows(int勤務行)("至勤務期間")

                                int勤務行 = int勤務行 + 1
                            End If

                            ' The service row is added to both tables. Only Tbl41 is written to
                            ' the database.
                            Tbl41.Rows.Add(Row)
                            Tbl211.Rows.Add(Row61)
                            db.SetTable(Tbl41, "T_個人別調書勤務", 0, "")

                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Both service tables are released at the end of each page.
                            If Tbl41 IsNot Nothing Then
                                Tbl41.Dispose()
                            End If
                            If Tbl211 IsNot Nothing Then
                                Tbl211.Dispose()
                            End If
                            Tbl41 = Nothing
                            Tbl211 = Nothing
                        End Try

                        ' Builds one T_個人別調書除算 row with four deduction slots for the current page.
                        Try
                            '' 個人調書除算データセットの作成
                            SQLstmt = "SELECT * FROM T_個人別調書除算 "

                            ' Read for its columns. The page's row is added and written with
                            ' SetTable.
                            Tbl42 = db.Query(SQLstmt)

                            Tbl6 = dsRpt.Tables("T_個人別調書除算")

                            Row = Tbl42.NewRow
                            Row61 = Tbl6.NewRow

                            ' The internal number and 団員ページ key the deduction row to the member
                            ' and service rows of the same page.
                            Row("内部番号") = flng内部番号
                            Row61("内部番号") = flng内部番号
                            Row("団員ページ") = int団員ページ
                            Row61("団員ページ") = int団員ページ

                            ' Same pattern for up to four deduction slots per page, driven by
                            ' int除算行.
                            If Tbl12.Rows.Count <> int除算行 Then

                                ' Reason codes 1, 2 and 8 are stored as they are, and every other
                                ' code is stored as 9. The report row keeps only the reason name.
                                If Tbl12.Rows(int除算行)("除算理由コード") = 1 Or Tbl12.Rows(int除算行)("除算理由コード") = 2 Or Tbl12.Rows(int除算行)("除算理由コード") = 8 Then
                                    ' For example, reason 2 is stored as 2 and reason 5 as 9.
                                    ' 除算理由名 keeps the real name in both rows.
                                    Row("除算理由コード1") = Tbl12.Rows(int除算行)("除算理由コード")
                                Else
                                    Row("除算理由コード1") = 9
                                End If

                                Row("除算理由名1") = Tbl12.Rows(int除算行)("除算理由名")
                                Row61("除算理由名1") = Tbl12.Rows(int除算行)("除算理由名")
                                ' The saved row keeps the deduction dates, and the report row
                                ' holds era text.
                                Row("自除算期間1") = Tbl12.Rows(int除算行)("自除算年月日")
                                Row61("自除算期間1") = JpnFormat(Tbl12.Rows(int除算行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                ' A deduction without an end date leaves 至除算期間 DBNull in both
                                ' rows.
                                If IsDBNullEx(Tbl12.Rows(int除算行)("至除算年月日")) = True Then
                                    Row("至除算期間1") = DBNull.Value
                                    Row61("至除算期間1") = DBNull.Value
                                Else
                                    Row("至除算期間1") = Tbl12.Rows(int除算行)("至除算年月日")
                                    Row61("至除算期間1") = JpnFormat(Tbl12.Rows(int除算行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                End If

                                '' 日数計算処理
                                If Tbl12.Rows(int除算行)("至除算年月日") > fdte直近退職日 Then
                                    ' Deduction months are the sum of 月数 over T_階級算出 rows lying
                                    ' entirely inside this deduction period. A row that only
                                    ' partly overlaps adds nothing. Rows of 12, 12 and 6 months
                                    ' inside give 30, shown as 2 years 6 months.
                                    int除算月数 = 0
                                    ' The scan restarts at the first T_階級算出 row for every
                                    ' deduction slot. A row can therefore count toward each
                                    ' deduction that fully contains it.
                                    int階級算出行 = 0
                                    Do While (Tbl11.Rows.Count <> int階級算出行)
                                        ' Both bounds are compared as eight-digit yyyyMMdd text,
                                        ' which sorts in the same order as the dates.
                                        If VB6Format(Tbl12.Rows(int除算行)("自除算年月日"), "yyyyMMdd") <= VB6Format(Tbl11.Rows(int階級算出行)("自"), "yyyyMMdd") And VB6Format(Tbl11.Rows(int階級算出行)("至"), "yyyyMMdd") <= VB6Format(Tbl12.Rows(int除算行)("至除算年月日"), "yyyyMMdd") Then
                                            ' 月数 is added as read from T_階級算出. For example, 12 +
                                            ' 12 + 6 gives 30, which is stored as 2 years and 6
                                            ' months.
                                            int除算月数 = int除算月数 + Tbl11.Rows(int階級算出行)("月数")
                                        End If
                                        int階級算出行 = int階級算出行 + 1
                                    Loop
                                    ' The total is split as Int(total / 12) years and total Mod 12
                                    ' months.
                                    Row("除算年数1") = Int(int除算月数 / 12)
                                    Row("除算月数1") = int除算月数 Mod 12
                                    Row61("除算年数1") = Int(int除算月数 / 12)
                                    Row61("除算月数1") = int除算月数 Mod 12
                                Else
                                    ' Deductions ending on or before fdte直近退職日 count zero, the
                                    ' same cutoff as the service periods.
                                    Row("除算年数1") = 0
                                    Row("除算月数1") = 0
                                    Row61("除算年数1") = 0
                                    Row61("除算月数1") = 0
                                End If

                                ' The deduction cursor moves only when this slot is filled.
                                int除算行 = int除算行 + 1
                            End If

                            ' Slot 2 repeats slot 1's steps for the next deduction.
                            If Tbl12.Rows.Count <> int除算行 Then

                                If Tbl12.Rows(int除算行)("除算理由コード") = 1 Or Tbl12.Rows(int除算行)("除算理由コード") = 2 Or Tbl12.Rows(int除算行)("除算理由コード") = 8 Then
                                    Row("除算理由コード2") = Tbl12.Rows(int除算行)("除算理由コード")
                                Else
                                    Row("除算理由コード2") = 9
                                End If

                                Row("除算理由名2") = Tbl12.Rows(int除算行)("除算理由名")
                                Row61("除算理由名2") = Tbl12.Rows(int除算行)("除算理由名")
                                Row("自除算期間2") = Tbl12.Rows(int除算行)("自除算年月日")
                                Row61("自除算期間2") = JpnFormat(Tbl12.Rows(int除算行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl12.Rows(int除算行)("至除算年月日")) = True Then
                                    Row("至除算期間2") = DBNull.Value
                                    Row61("至除算期間2") = DBNull.Value
                                Else
                                    Row("至除算期間2") = Tbl12.Rows(int除算行)("至除算年月日")
                                    Row61("至除算期間2") = JpnFormat(Tbl12.Rows(int除算行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                '' 日数計算処理
                                If Tbl12.Rows(int除算行)("至除算年月日") > fdte直近退職日 Then
                                    ' The total is reset so that slot 2 does not include slot 1's
                                    ' months.
                                    int除算月数 = 0
                                    int階級算出行 = 0
                                    Do While (Tbl11.Rows.Count <> int階級算出行)
                                        If VB6Format(Tbl12.Rows(int除算行)("自除算年月日"), "yyyyMMdd") <= VB6Format(Tbl11.Rows(int階級算出行)("自"), "yyyyMMdd") And VB6Format(Tbl11.Rows(int階級算出行)("至"), "yyyyMMdd") <= VB6Format(Tbl12.Rows(int除算行)("至除算年月日"), "yyyyMMdd") Then
                                            int除算月数 = int除算月数 + Tbl11.Rows(int階級算出行)("月数")
                                        End If
                                        int階級算出行 = int階級算出行 + 1
                                    Loop
                                    Row("除算年数2") = Int(int除算月数 / 12)
                                    Row("除算月数2") = int除算月数 Mod 12
                                    Row61("除算年数2") = Int(int除算月数 / 12)
                                    Row61("除算月数2") = int除算月数 Mod 12
                                Else
                                    Row("除算年数2") = 0
                                    Row("除算月数2") = 0
                                    Row61("除算年数2") = 0
                                    Row61("除算月数2") = 0
                                End If
                                int除算行 = int除算行 + 1
                            End If

                            ' Slot 3 repeats the same steps for the next deduction.
                            If Tbl12.Rows.Count <> int除算行 Then

                                If Tbl12.Rows(int除算行)("除算理由コード") = 1 Or Tbl12.Rows(int除算行)("除算理由コード") = 2 Or Tbl12.Rows(int除算行)("除算理由コード") = 8 Then
                                    Row("除算理由コード3") = Tbl12.Rows(int除算行)("除算理由コード")
                                Else
                                    Row("除算理由コード3") = 9
                                End If

                                Row("除算理由名3") = Tbl12.Rows(int除算行)("除算理由名")
                                Row61("除算理由名3") = Tbl12.Rows(int除算行)("除算理由名")

                                Row("自除算期間3") = Tbl12.Rows(int除算行)("自除算年月日")
                                Row61("自除算期間3") = JpnFormat(Tbl12.Rows(int除算行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl12.Rows(int除算行)("至除算年月日")) = True Then
                                    Row("至除算期間3") = DBNull.Value
                                    Row61("至除算期間3") = DBNull.Value
                                Else
                                    Row("至除算期間3") = Tbl12.Rows(int除算行)("至除算年月日")
                                    Row61("至除算期間3") = JpnFormat(Tbl12.Rows(int除算行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                '' 日数計算処理
                                If Tbl12.Rows(int除算行)("至除算年月日") > fdte直近退職日 Then
                                    int除算月数 = 0
                                    int階級算出行 = 0
                                    Do While (Tbl11.Rows.Count <> int階級算出行)
                                        If VB6Format(Tbl12.Rows(int除算行)("自除算年月日"), "yyyyMMdd") <= VB6Format(Tbl11.Rows(int階級算出行)("自"), "yyyyMMdd") And VB6Format(Tbl11.Rows(int階級算出行)("至"), "yyyyMMdd") <= VB6Format(Tbl12.Rows(int除算行)("至除算年月日"), "yyyyMMdd") Then
                                            int除算月数 = int除算月数 + Tbl11.Rows(int階級算出行)("月数")
                                        End If
                                        int階級算出行 = int階級算出行 + 1
                                    Loop
                                    Row("除算年数3") = Int(int除算月数 / 12)
                                    Row("除算月数3") = int除算月数 Mod 12
                                    Row61("除算年数3") = Int(int除算月数 / 12)
                                    Row61("除算月数3") = int除算月数 Mod 12
                                Else
                                    Row("除算年数3") = 0
                                    Row("除算月数3") = 0
                                    Row61("除算年数3") = 0
                                    Row61("除算月数3") = 0
                                End If
                                int除算行 = int除算行 + 1
                            End If

                            ' Slot 4 is the last deduction slot on a page. Any further deductions
                            ' go to the next page.
                            If Tbl12.Rows.Count <> int除算行 Then

                                If Tbl12.Rows(int除算行)("除算理由コード") = 1 Or Tbl12.Rows(int除算行)("除算理由コード") = 2 Or Tbl12.Rows(int除算行)("除算理由コード") = 8 Then
                                    Row("除算理由コード4") = Tbl12.Rows(int除算行)("除算理由コード")
                                Else
                                    Row("除算理由コード4") = 9
                                End If

                                Row("除算理由名4") = Tbl12.Rows(int除算行)("除算理由名")
                                Row61("除算理由名4") = Tbl12.Rows(int除算行)("除算理由名")
                                Row("自除算期間4") = Tbl12.Rows(int除算行)("自除算年月日")
                                Row61("自除算期間4") = JpnFormat(Tbl12.Rows(int除算行)("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                If IsDBNullEx(Tbl12.Rows(int除算行)("至除算年月日")) = True Then
                                    Row("至除算期間4") = DBNull.Value
                                    Row61("至除算期間4") = DBNull.Value
                                Else
                                    Row("至除算期間4") = Tbl12.Rows(int除算行)("至除算年月日")
                                    Row61("至除算期間4") = JpnFormat(Tbl12.Rows(int除算行)("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                '' 日数計算処理
                                If Tbl12.Rows(int除算行)("至除算年月日") > fdte直近退職日 Then
                                    int除算月数 = 0
                                    int階級算出行 = 0
                                    Do While (Tbl11.Rows.Count <> int階級算出行)
                                        If VB6Format(Tbl12.Rows(int除算行)("自除算年月日"), "yyyyMMdd") <= VB6Format(Tbl11.Rows(int階級算出行)("自"), "yyyyMMdd") And VB6Format(Tbl11.Rows(int階級算出行)("至"), "yyyyMMdd") <= VB6Format(Tbl12.Rows(int除算行)("至除算年月日"), "yyyyMMdd") Then
                                            int除算月数 = int除算月数 + Tbl11.Rows(int階級算出行)("月数")
                                        End If
                                        int階級算出行 = int階級算出行 + 1
                                    Loop
                                    Row("除算年数4") = Int(int除算月数 / 12)
                                    Row("除算月数4") = int除算月数 Mod 12
                                    Row61("除算年数4") = Int(int除算月数 / 12)
                                    Row61("除算月数4") = int除算月数 Mod 12
                                Else
                                    Row("除算年数4") = 0
                                    Row("除算月数4") = 0
                                    Row61("除算年数4") = 0
                                    Row61("除算月数4") = 0
                                End If
                                ' After slot 4 the cursor may still be below the count, which
                                ' keeps the page loop running.
                                int除算行 = int除算行 + 1
                            End If


                            ' The deduction row is added to both tables. Only Tbl42 is written to
                            ' the database.
                            Tbl42.Rows.Add(Row)
                            Tbl6.Rows.Add(Row61)
                            db.SetTable(Tbl42, "T_個人別調書除算", 0, "")


                        Catch ex As Exception
                            Throw ex
                        Finally
                            ' Both deduction tables are released at the end of each page.
                            If Tbl42 IsNot Nothing Then
                                Tbl42.Dispose()
                            End If
                            If Tbl6 IsNot Nothing Then
                                Tbl6.Dispose()
                            End If

                            Tbl42 = Nothing
                            Tbl6 = Nothing
                        End Try

                        ' The page numbers advance together, so 団員ページ and 通しページ stay equal for
                        ' this single member.
                        int団員ページ = int団員ページ + 1
                        ' The next pass, if any, writes the following page with these numbers.
                        int通しページ = int通しページ + 1

                    Loop

                Catch ex As Exception
                    ' Tbl11 is the T_階級算出 table taken from DataSet1 and is disposed here, after
                    ' the page loop has finished with it.
                    Throw ex
                Finally
                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    If Tbl12 IsNot Nothing Then
                        Tbl12.Dispose()
                    End If
                    If Tbl11 IsNot Nothing Then
                        Tbl11.Dispose()
                    End If
                    Tbl = Nothing
                    Tbl12 = Nothing
                    Tbl11 = Nothing
                End Try

                '// 勤務情報がある場合

                Try

                    ' Finds the start date of the service record that ends exactly on the
                    ' retirement date. That date keys the new T_支給情報 row. With no such record,
                    ' Rows(0) throws and the whole claim is rolled back.
                    SQLstmt = "SELECT 自勤務期間  " & _
                              "FROM T_勤務情報  " & _
                              "WHERE T_勤務情報.内部番号 = " & flng内部番号 & " " & _
                              "AND T_勤務情報.至勤務期間 = #" & VB6Format(fdte退職年月日, "yyyy/MM/dd") & "#"
                    ' The query looks for a 至勤務期間 equal to the retirement date, not earlier.
                    Tbl = db.Query(SQLstmt)

                    ' dte退職年 is used next for the detail number lookup and then as 自勤務年月日 in
                    ' T_支給情報.
                    dte退職年 = Tbl.Rows(0)("自勤務期間")

                Catch ex As Exception
                    Throw ex
                Finally
                    If Tbl IsNot Nothing Then
                        Tbl.Dispose()
                    End If
                    Tbl = Nothing
                End Try

                Try

                    ' The detail number is counted per member and period start, so different
                    ' periods of the same member each number their own details.
                    SQLstmt = "SELECT max(明細番号) as 最大明細番号  " & _
                              "FROM T_支給情報  " & _
                              "WHERE T_支給情報.内部番号 = " & flng内部番号 & " " & _
                              "AND T_支給情報.自勤務年月日 = #" & VB6Format(dte退職年, "yyyy/MM/dd") & "#"
                    ' Tbl62 holds the single-row MAX result.
                    Tbl62 = db.Query(SQLstmt)

                    ' Next detail number for this member and period start. Highest 2 gives 3.
                    int明細番号 = Tbl62.Rows(0)("最大明細番号") + 1

                Catch ex As Exception
                    Throw ex
                Finally
                    If Tbl62 IsNot Nothing Then
                        Tbl62.Dispose()
                    End If
                    Tbl62 = Nothing
                End Try

                Try
                    ' The whole T_支給情報 table is read so that NewRow has its columns. One row is
                    ' added.
                    SQLstmt = "SELECT * FROM T_支給情報 "
                    Tbl3 = db.Query(SQLstmt)

                    Row = Tbl3.NewRow

                    Row("内部番号") = flng内部番号
                    ' 内部番号, 自勤務年月日 and 明細番号 identify the new payment row.
                    Row("自勤務年月日") = dte退職年
                    Row("明細番号") = int明細番号
                    Row("請求書番号") = int請求書番号
                    ' Claimed years and months come from gint退職月数, the same split as on page 1.
                    ' For example, 125 gives 10 and 5.
                    Row("請求年数") = Int(gint退職月数 / 12)
                    Row("請求月数") = gint退職月数 Mod 12
                    Row("請求基礎階級コード") = gint退職階級
                    ' 請求金額 keeps the full reward amount and 支給金額 only the difference. 差額請求フラグ is
                    ' set and the payment date is left empty.
                    Row("請求金額") = lng端数月数
                    ' 請求作業日 is set to today's date.
                    Row("請求作業日") = Today
                    Row("差額請求フラグ") = True
                    Row("退職報償金支給年月日") = DBNull.Value
                    ' The paid-for years, months and base rank repeat the claimed ones.
                    Row("支給対象年数") = Int(gint退職月数 / 12)
                    Row("支給対象月数") = gint退職月数 Mod 12
                    Row("支給基礎階級コード") = gint退職階級
                    ' The amount paid is the difference. For example, with 2,000,000 claimed and
                    ' 1,500,000 already paid, 500,000 is stored.
                    Row("支給金額") = int差額
                    Row("更新年月日") = Today

                    Tbl3.Rows.Add(Row)
                    ' This is the last write before Commit. If it fails, everything written since
                    ' BeginTransaction is rolled back.
                    db.SetTable(Tbl3, "T_支給情報", 0, "")
                Catch ex As Exception
                    Throw ex
                Finally

                    If Tbl3 IsNot Nothing Then
                        Tbl3.Dispose()
                    End If
                    Tbl3 = Nothing
                End Try

                '// コミットします。

                db.Commit()

                Dim prtID() As Integer

                ' prtID grows by one element per report. The difference payment notice always
                ' comes first. The internal transfer notice follows when bln団体相違 is True, then the
                ' personal record when its box is checked. ReDim Preserve to the old Length adds
                ' exactly one slot.
                ReDim Preserve prtID(0)
                ' gp_ReportEnum identifies each report for Rpt.Preview, which receives the ids in
                ' this order.
                prtID(prtID.Length - 1) = gp_ReportEnum.p4030_差額支給決定通知書

                If bln団体相違 = True Then
                    ' ReDim Preserve to prtID.Length keeps the existing ids and adds one empty
                    ' slot at the end, which the next line fills.
                    ReDim Preserve prtID(prtID.Length)
                    prtID(prtID.Length - 1) = gp_ReportEnum.p4040_内部振替額決定通知書
                End If

                ' The personal record report is included only when chk_個人別調書 is checked. Its data
                ' is in dsRpt whether or not it is checked.
                If chk_個人別調書.CheckState = CheckState.Checked Then
                    ReDim Preserve prtID(prtID.Length)
                    prtID(prtID.Length - 1) = gp_ReportEnum.p3010_個人別退職報償金調書
                End If

                '' 帳票出力処理
                Rpt.Preview(lbl_処理名.Text, "cmd_請求書_Click", prtID, dsRpt, False, gstr消防団名)

                ' The cursor and form are restored here, after the preview call returns, and again
                ' in the outer Finally.
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
                Me.Enabled = True

                ' After a successful claim, the inputs and this button are locked and 請求内訳書 is
                ' enabled, so the same claim is not issued twice from this screen.
                Me.cmd_請求内訳書.Enabled = True

                ' Disabling this button and the inputs stops a second claim from being issued on
                ' this screen for the same selection.
                Me.cmd_請求書.Enabled = False

                Me.imdte_請求年月日.Enabled = False

                Me.imdte_証明年月日.Enabled = False

                Me.imNum_既支給金額.Enabled = False

                ' The message is cleared after a successful run.
                Call gs_変更灰色(Me)
                Me.lbl_メッセージ.Text = ""


            End If

            ' The success path also leaves through Err_exit, so the outer Finally runs exactly
            ' once for every path.
            GoTo Err_exit

            ' *
            ' * トランザクション(rollback)を行います。
            ' *
        Catch ex As Exception
            ' RollBack discards the writes made through db since BeginTransaction: the emptied
            ' work tables, the claim number, the T_請求書 row, the page rows and the T_支給情報 row.
            db.RollBack()
            ' TargetSite.Name reports the method in which the exception was raised.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Runs on every exit, including the GoTo exits and a No answer, so the connection is
            ' always closed and the form re-enabled.
            db.DisConnect()
            ' DataSet1 is disposed on every exit. dsRpt is kept for the reports.
            If DataSet1 IsNot Nothing Then
                DataSet1.Dispose()
            End If
            DataSet1 = Nothing
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            ' The form is re-enabled even after a failure or a No answer, so the user can correct
            ' the input and try again.
            Me.Enabled = True
        End Try
' All early exits land here after the Finally blocks have run.
Err_exit:

    End Sub


End Class
