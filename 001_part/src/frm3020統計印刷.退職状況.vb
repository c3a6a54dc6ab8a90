' Builds the retirement-status report for one fire brigade over a date range. It counts retired
' members per base rank in two ways: by completed years of service, in seven five-year bands, and
' by retirement reason codes 1 to 7. It then hands the filled table to 消防団員退職状況出力. After
' validation and confirmation, a rank query seeds one zero-count report row per rank. A second
' query returns each member's latest retired service record in the range, sorted by base rank. For
' each member, the service and deduction histories are loaded into shared global arrays before
' gs_階級算出作成 is called, and gint勤続月数 is read after it.
Option Strict Off
Option Explicit On
Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form

    Private Sub cmd_退職状況出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_退職状況出力.Click
        ' Indexes 1 to 7 hold the service-year band counts (under 5, 5 to under 10, and so on up
        ' to 30 and over); index 0 is never used. Both arrays are reset after each rank group is
        ' written.
        Dim intカウント(7) As Integer
        ' Indexes 1 to 7 count members by 退職事由コード 1 to 7, in the column order written at 351 to
        ' 357.
        Dim intカウント退職状況(7) As Integer

        Dim k As Integer
        Dim dte至勤務期間 As Date
        Dim int勤務行 As Integer
        Dim int除算行 As Integer

        Dim int内部番号 As Integer
        Dim int年数 As Integer
        Dim int月数 As Integer

        Dim int基本階級コード As Integer

        Dim strSQL As String
        Dim strSQL勤務 As String
        Dim strSQL除算 As String
        Dim db As New MdbAccess
        Dim Row As DataRow = Nothing
        Dim dsReport As New DataSet
        Dim dsWork As New DataSet
        Dim tblReport As DataTable = Nothing
        Dim tblWork As DataTable = Nothing
        Dim tbl勤務情報 As DataTable = Nothing
        Dim tbl除算情報 As DataTable = Nothing
        Dim tbl階級 As DataTable = Nothing

        Try

            ' A failed connection is reported through gs_システムエラー処理 with its third argument set to
            ' True.
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_退職状況出力_Click", True, "")
            End If

            'データセット作成
            '------------------------------------------------------------------------------------------------
            Dim myAssembly As System.Reflection.Assembly

            myAssembly = System.Reflection.Assembly.GetExecutingAssembly()
            ' ReadSchema builds the empty typed tables from the embedded schemas; the T_消防団員退職状況
            ' table is filled later, and dsWork is passed to gs_階級算出作成.
            dsReport.ReadXml(myAssembly.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)
            dsWork.ReadXml(myAssembly.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            '------------------------------------------------------------------------------------------------
            '入力チェック

            If IsNothing(_imdte_退職年月日_0.Value) = True Then
                Call gs_変更赤色(Me)

                lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                _imdte_退職年月日_0.Focus()
                Exit Sub
            End If

            ' A missing end date defaults to the start date, so the range becomes that single day.
            If IsNothing(_imdte_退職年月日_1.Value) = True Then
                _imdte_退職年月日_1.Value = _imdte_退職年月日_0.Value
            End If


            ' Both dates are compared as zero-padded yyyy/MM/dd text, so text order matches date
            ' order; for example, "2023/01/05" sorts before "2023/12/01".
            If VB6Format(_imdte_退職年月日_0.Value, "yyyy/MM/dd") > VB6Format(_imdte_退職年月日_1.Value, "yyyy/MM/dd") Then
                Call gs_変更赤色(Me)

                lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
                _imdte_退職年月日_0.Focus()
                Exit Sub
            End If

            If MsgBox("ファイル出力してもよろしいですか？" & Chr(13) & "消防団員の退職状況", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                Exit Sub
            End If


            '------------------------------------------------------------------------------------------------
            'ワークテーブル作成
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The form stays disabled until the outer Finally re-enables it, including when an
            ' exception occurs.
            Me.Enabled = False


            Dim strPrnDate As String
            Dim strFromDate As String
            Dim strToDate As String

            ' When the box is unchecked a single space is used instead of the current time, so the
            ' 印刷日 column still receives a value.
            If chk_印刷日.CheckState = CheckState.Checked Then
                strPrnDate = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
            Else
                strPrnDate = " "
            End If

            strFromDate = JpnFormat(_imdte_退職年月日_0.Value, "yyyy/MM/dd", "ggge年M月d日")
            strToDate = JpnFormat(_imdte_退職年月日_1.Value, "yyyy/MM/dd", "ggge年M月d日")


            Try
                '------------------------------------------------------------------------------------------------
                'テーブル作成
                tblReport = dsReport.Tables("T_消防団員退職状況")

                Try
                    'レポート用テーブル作成
                    '団員ループ
                    strSQL = "SELECT T_階級コード.基本階級コード, "
                    strSQL = strSQL & "T_階級コード.階級名, "
                    ' The header values are selected as quoted literal columns, with embedded
                    ' quotes doubled, so every rank row carries them into the report table.
                    strSQL = strSQL & "'" & Replace(strFromDate, "'", "''") & "' AS FROM日付, "
                    strSQL = strSQL & "'" & Replace(strToDate, "'", "''") & "' AS TO日付, "
                    strSQL = strSQL & "T_団体.団体名, "
                    strSQL = strSQL & "T_消防団.消防団名, "
                    strSQL = strSQL & "'" & Replace(strPrnDate, "'", "''") & "' AS 印刷日 "
                    strSQL = strSQL & "FROM T_団体, T_消防団 "
                    strSQL = strSQL & "INNER JOIN T_階級コード ON T_消防団.消防団コード = T_階級コード.消防団コード "
                    ' gstr消防団コード is concatenated without quotes, so it must be numeric text.
                    strSQL = strSQL & "Where T_消防団.消防団コード = " & gstr消防団コード
                    ' Only rank codes 1 to 7 are seeded; ranks with no retirees still print with
                    ' zero counts.
                    strSQL = strSQL & " And 0 < T_階級コード.階級コード And T_階級コード.階級コード < 8 "
                    strSQL = strSQL & " ORDER BY T_階級コード.階級コード;"
                    tbl階級 = db.Query(strSQL)

                    Dim i As Integer
                    i = 0
                    ' Each seeded row starts with all fourteen count columns at zero; they are
                    ' overwritten later only for ranks that have retirees.
                    While tbl階級.Rows.Count <> i
                        'データテーブルに行を追加する
                        Row = tblReport.NewRow

                        ' The report row is keyed by 基本階級コード, which is the value matched at 337.
                        Row("階級コード") = tbl階級.Rows(i).Item("基本階級コード")
                        Row("階級名") = tbl階級.Rows(i).Item("階級名")
                        Row("未満5") = 0
                        Row("以上5") = 0
                        Row("以上10") = 0
                        Row("以上15") = 0
                        Row("以上20") = 0
                        Row("以上25") = 0
                        Row("以上30") = 0
                        Row("自己都合") = 0
                        Row("定年等") = 0
                        Row("傷病公務") = 0
                        Row("傷病その他") = 0
                        Row("死亡公務") = 0
                        Row("死亡その他") = 0
                        Row("整理統合") = 0

                        Row("FROM日付") = tbl階級.Rows(i).Item("FROM日付")
                        Row("TO日付") = tbl階級.Rows(i).Item("TO日付")
                        Row("団体名") = tbl階級.Rows(i).Item("団体名")
                        Row("消防団名") = tbl階級.Rows(i).Item("消防団名")
                        Row("印刷日") = tbl階級.Rows(i).Item("印刷日")

                        tblReport.Rows.Add(Row)

                        i = i + 1
                    End While

                Catch ex As Exception
                    Throw ex
                Finally
                    If Not tbl階級 Is Nothing Then
                        tbl階級.Dispose()
                    End If
                    tbl階級 = Nothing
                End Try

                Try
                    'ワークテーブル作成
                    '団員ループ
                    strSQL = "SELECT T_団員.内部番号,T_団員.消防団コード,T_勤務情報.至勤務期間,"
                    strSQL = strSQL & "T_勤務情報.退職事由コード,T_階級コード.基本階級コード "
                    strSQL = strSQL & "FROM   T_団員,T_勤務情報,T_階級コード "
                    strSQL = strSQL & "WHERE  T_団員.内部番号 = T_勤務情報.内部番号 "
                    strSQL = strSQL & "AND    T_階級コード.階級コード = T_勤務情報.階級コード "
                    strSQL = strSQL & "AND    T_団員.消防団コード = T_階級コード.消防団コード "
                    strSQL = strSQL & "AND    T_団員.消防団コード = " & gstr消防団コード & " "

                    ' Concatenating 内部番号 with 至勤務期間 and matching it against the subquery keeps
                    ' only each member's latest end date. For example, a member with retired
                    ' records ending 3/31 and 9/30, both in range, yields only the 9/30 row.
                    strSQL = strSQL & "AND    T_勤務情報.内部番号 & T_勤務情報.至勤務期間 IN "

                    strSQL = strSQL & "(SELECT T_勤務情報2.内部番号 & max(T_勤務情報2.至勤務期間) AS 至勤務期間2 "

                    strSQL = strSQL & "FROM   T_勤務情報 AS T_勤務情報2 "
                    ' Date literals use the #M/d/yyyy# form, and both range ends are inclusive.
                    strSQL = strSQL & "WHERE  #" & VB6Format(_imdte_退職年月日_0.Value, "M/d/yyyy") & "# <= T_勤務情報2.至勤務期間 "
                    strSQL = strSQL & "AND    #" & VB6Format(_imdte_退職年月日_1.Value, "M/d/yyyy") & "# >= T_勤務情報2.至勤務期間 "
                    ' The range and the retired flag are applied only inside the subquery that
                    ' picks each member's latest end date.
                    strSQL = strSQL & "AND    T_勤務情報2.退職フラグ = true "

                    strSQL = strSQL & "GROUP BY T_勤務情報2.内部番号 ) "

                    ' Sorting by base rank keeps rows of the same rank contiguous, which the
                    ' grouping loop at 204 depends on.
                    strSQL = strSQL & "ORDER BY T_階級コード.基本階級コード, T_団員.内部番号 "
                    tblWork = db.Query(strSQL)

                    Dim i As Integer
                    Dim j As Integer
                    i = 0
                    For j = 1 To 7
                        intカウント(j) = 0
                    Next

                    For j = 1 To 7
                        intカウント退職状況(j) = 0
                    Next
                    ' The outer loop handles one base-rank group per pass. The inner loop consumes
                    ' rows while the rank matches, then the group's counts are written to the
                    ' report.
                    While tblWork.Rows.Count <> i
                        int基本階級コード = tblWork.Rows(i).Item("基本階級コード")

                        ' This condition reads Rows(i) directly, so the explicit exit at 324 is
                        ' what prevents indexing past the last row.
                        While tblWork.Rows(i).Item("基本階級コード") = int基本階級コード
                            int内部番号 = CInt(tblWork.Rows(i).Item("内部番号"))
                            dte至勤務期間 = CDate(tblWork.Rows(i).Item("至勤務期間"))

                            '勤務情報
                            Try
                                ' This selects the member's service history that started on or
                                ' before the retirement end date, in start-date order.
                                strSQL勤務 = "SELECT T_勤務情報.*,T_階級コード.基本階級コード FROM T_勤務情報,T_階級コード,T_団員 WHERE T_勤務情報.内部番号 = " & int内部番号 & _
                                    " AND T_勤務情報.内部番号 = T_団員.内部番号 AND T_団員.消防団コード = T_階級コード.消防団コード  AND T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.自勤務期間 <= #" & _
                                    VB6Format(dte至勤務期間, "M/d/yyyy") & "# ORDER BY 自勤務期間 "
                                tbl勤務情報 = db.Query(strSQL勤務)

                                int勤務行 = 0
                                ' Up to 32 service rows fill slots 1 to 32. Slot 33, and every
                                ' slot after the rows run out, gets code 999 and 1900/01/01. For
                                ' example, 3 rows fill slots 1 to 3, and slots 4 to 33 get these
                                ' values.
                                For k = 1 To 33
                                    If k = 33 Or tbl勤務情報.Rows.Count = int勤務行 Then
                                        gint勤務階級コード(k) = 999
                                        gdte勤務自勤務期間(k) = CDate("1900/01/01")
                                        gdte勤務至勤務期間(k) = CDate("1900/01/01")
                                        gbln勤務再入団フラグ(k) = False
                                        gbln勤務退職フラグ(k) = False
                                    Else
                                        gint勤務階級コード(k) = CShort(tbl勤務情報.Rows(int勤務行).Item("基本階級コード"))
                                        gdte勤務自勤務期間(k) = CDate(tbl勤務情報.Rows(int勤務行).Item("自勤務期間"))
                                        gdte勤務至勤務期間(k) = CDate(tbl勤務情報.Rows(int勤務行).Item("至勤務期間"))
                                        gbln勤務再入団フラグ(k) = CBool(tbl勤務情報.Rows(int勤務行).Item("再入団フラグ"))
                                        gbln勤務退職フラグ(k) = CBool(tbl勤務情報.Rows(int勤務行).Item("退職フラグ"))
                                        int勤務行 = int勤務行 + 1
                                    End If
                                Next

                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not tbl勤務情報 Is Nothing Then
                                    tbl勤務情報.Dispose()
                                End If
                                tbl勤務情報 = Nothing
                            End Try

                            '除算情報
                            Try
                                ' Deduction periods are limited to those starting on or before the
                                ' member's retirement end date.
                                strSQL除算 = "SELECT * FROM T_除算情報 WHERE T_除算情報.内部番号 = " & int内部番号 & _
                                    " AND T_除算情報.自除算年月日 <= #" & _
                                    VB6Format(dte至勤務期間, "M/d/yyyy") & "# ORDER BY 自除算年月日 "
                                tbl除算情報 = db.Query(strSQL除算)

                                int除算行 = 0
                                ' This works the same way as the service arrays, with up to 48
                                ' rows in slots 1 to 48 and slot 49 always set to 999 and
                                ' 1900/01/01.
                                For k = 1 To 49
                                    If k = 49 Or tbl除算情報.Rows.Count = int除算行 Then
                                        gint除算除算コード(k) = 999
                                        gdte除算自除算年月日(k) = CDate("1900/01/01")
                                        gdte除算至除算年月日(k) = CDate("1900/01/01")
                                    Else
                                        gint除算除算コード(k) = CShort(tbl除算情報.Rows(int除算行).Item("除算理由コード"))
                                        gdte除算自除算年月日(k) = CDate(tbl除算情報.Rows(int除算行).Item("自除算年月日"))
                                        ' A deduction with no end date is treated as running until
                                        ' the member's retirement end date.
                                        If IsDBNullEx(tbl除算情報.Rows(int除算行).Item("至除算年月日")) Then
                                            gdte除算至除算年月日(k) = CDate(VB6Format(dte至勤務期間, "yyyy/MM/dd"))
                                        Else
                                            gdte除算至除算年月日(k) = CDate(tbl除算情報.Rows(int除算行).Item("至除算年月日"))
                                        End If
                                        int除算行 = int除算行 + 1
                                    End If
                                Next

                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not tbl除算情報 Is Nothing Then
                                    tbl除算情報.Dispose()
                                End If
                                tbl除算情報 = Nothing
                            End Try

                            ' Resetting this global before every member keeps one member's value
                            ' from carrying over into the next calculation; the string is
                            ' converted implicitly under Option Strict Off.
                            gdte直近支給日 = "1900/01/01"
                            ' A member with no service rows has 999 in slot 1. Such a member is
                            ' skipped and counted in neither array.
                            If gint勤務階級コード(1) <> 999 Then
                                Call gs_階級算出作成(dsWork)
                                ' Whole years are the floor of months divided by 12. For example,
                                ' 67 months gives 5 years, which falls in the 5 to under 10 band.
                                int年数 = CInt(Int(gint勤続月数 / 12))
                                int月数 = gint勤続月数 Mod 12

                                ' The seven ranges do not overlap, so each counted member falls
                                ' into exactly one band.
                                If int年数 < 5 Then
                                    intカウント(1) = intカウント(1) + 1
                                End If
                                If 5 <= int年数 And int年数 < 10 Then
                                    intカウント(2) = intカウント(2) + 1
                                End If
                                If 10 <= int年数 And int年数 < 15 Then
                                    intカウント(3) = intカウント(3) + 1
                                End If
                                If 15 <= int年数 And int年数 < 20 Then
                                    intカウント(4) = intカウント(4) + 1
                                End If
                                If 20 <= int年数 And int年数 < 25 Then
                                    intカウント(5) = intカウント(5) + 1
                                End If
                                If 25 <= int年数 And int年数 < 30 Then
                                    intカウント(6) = intカウント(6) + 1
                                End If
                                If 30 <= int年数 Then
                                    intカウント(7) = intカウント(7) + 1
                                End If

                                ' Reason codes outside 1 to 7 add nothing to the reason columns,
                                ' although the member was still counted in a year band above.
                                Select Case tblWork.Rows(i).Item("退職事由コード")
                                    Case 1
                                        intカウント退職状況(1) = intカウント退職状況(1) + 1
                                    Case 2
                                        intカウント退職状況(2) = intカウント退職状況(2) + 1
                                    Case 3
                                        intカウント退職状況(3) = intカウント退職状況(3) + 1
                                    Case 4
                                        intカウント退職状況(4) = intカウント退職状況(4) + 1
                                    Case 5
                                        intカウント退職状況(5) = intカウント退職状況(5) + 1
                                    Case 6
                                        intカウント退職状況(6) = intカウント退職状況(6) + 1
                                    Case 7
                                        intカウント退職状況(7) = intカウント退職状況(7) + 1
                                End Select
                            End If


                            ' Move to the next row, and leave the group loop once every row has
                            ' been consumed; the outer While then ends as well.
                            i = i + 1
                            If tblWork.Rows.Count = i Then
                                Exit While
                            End If
                        End While

                        'tblReport 
                        Dim int階級コードポインタ As Integer

                        Try
                            ' Report rows are matched on 基本階級コード. The first matching row receives
                            ' the counts, and if none matches the pointer stays -1 and nothing is written.
                            int階級コードポインタ = -1
                            For j = 0 To tblReport.Rows.Count - 1
                                If tblReport.Rows(j).Item("階級コード") = int基本階級コード Then
                                    int階級コードポインタ = j
                                    Exit For
                                End If
                            Next
                            If int階級コードポインタ <> -1 Then
                            ' Values are assigned rather than added. Because of the sort, each
                            ' base rank forms one group, so each report row is written at most
                            ' once.
                            tblReport.Rows(int階級コードポインタ).Item("未満5") = intカウント(1)
                            tblReport.Rows(int階級コードポインタ).Item("以上5") = intカウント(2)
                            tblReport.Rows(int階級コードポインタ).Item("以上10") = intカウント(3)
                            tblReport.Rows(int階級コードポインタ).Item("以上15") = intカウント(4)
                            tblReport.Rows(int階級コードポインタ).Item("以上20") = intカウント(5)
                            tblReport.Rows(int階級コードポインタ).Item("以上25") = intカウント(6)
                            tblReport.Rows(int階級コードポインタ).Item("以上30") = intカウント(7)

                            tblReport.Rows(int階級コードポインタ).Item("自己都合") = intカウント退職状況(1)
                            tblReport.Rows(int階級コードポインタ).Item("定年等") = intカウント退職状況(2)
                            tblReport.Rows(int階級コードポインタ).Item("傷病公務") = intカウント退職状況(3)
                            tblReport.Rows(int階級コードポインタ).Item("傷病その他") = intカウント退職状況(4)
                            tblReport.Rows(int階級コードポインタ).Item("死亡公務") = intカウント退職状況(5)
                            tblReport.Rows(int階級コードポインタ).Item("死亡その他") = intカウント退職状況(6)
                            tblReport.Rows(int階級コードポインタ).Item("整理統合") = intカウント退職状況(7)
                            End If

                        Catch ex As Exception
                            Throw ex
                        End Try

                        'tblReport
                        For j = 1 To 7
                            intカウント(j) = 0
                        Next

                        For j = 1 To 7
                            intカウント退職状況(j) = 0
                        Next

                    End While

                Catch ex As Exception
                    Throw ex
                Finally
                    If Not tblWork Is Nothing Then
                        tblWork.Dispose()
                    End If
                    tblWork = Nothing
                End Try

                ' The report table is complete at this point; the open connection is passed along
                ' with it.
                Call 消防団員退職状況出力(db, tblReport)

                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = "処理が終了しました。"

            Catch ex As Exception
                ' Every inner failure is rethrown up to the outer Catch.
                Throw ex
            Finally
                If Not tblReport Is Nothing Then
                    tblReport.Dispose()
                End If
                tblReport = Nothing
            End Try


        Catch ex As Exception
            ' Errors are reported under the name of the method where the exception was raised, and
            ' the handler then ends.
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub

        Finally
            ' This cleanup also runs on the early validation exits and when the confirmation is
            ' declined. It closes the connection, disposes the datasets, restores the cursor and
            ' re-enables the form.
            db.DisConnect()

            If Not dsReport Is Nothing Then
                dsReport.Dispose()
            End If
            If Not dsWork Is Nothing Then
                dsWork.Dispose()
            End If

            dsReport = Nothing
            dsWork = Nothing

            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub
End Class
