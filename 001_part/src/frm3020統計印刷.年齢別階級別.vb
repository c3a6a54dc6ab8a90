' Builds an age-by-rank head count of fire brigade members as of a chosen base date and passes the
' finished table to the output routine. The click handler checks the base date and asks for
' confirmation. It fills the schema-defined table with one row per age from 17 to 65 and stamps
' every row with the organization and brigade names, the base date and the print date. It then
' walks members whose service covers the base date, youngest first, and writes per-bucket rank
' counts with separate female counts. The outer Finally closes the connection, disposes the
' dataset and restores the cursor and form state, including after the early exits.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form

    Private Sub cmd_年齢別出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_年齢別出力.Click
        Dim str印刷日 As String
        Dim adoMdb As MdbAccess = New MdbAccess
        Dim ds As DataSet = New DataSet
        Dim dt As DataTable = Nothing
        Dim dr As DataRow = Nothing
        Dim rec As DataTable = Nothing
        Dim int女年齢合計 As Integer
        Dim strSQL As String
        Dim Index As Integer
        Dim intRec As Integer
        Dim int年齢合計 As Integer
        Dim i_新年齢 As Integer
        Dim i_年齢 As Integer
        Dim Index3 As Integer
        ' Both arrays are indexed 1 to 7 by 基本階級コード (index 0 is unused): 団長 holds all members of
        ' that rank in the current age bucket and 女団長 holds the female subset.
        Dim 団長(7) As Integer
        Dim 女団長(7) As Integer
        Dim intLoop As Integer
        Dim intRow As Integer

        Try
            '***** MDBファイルをオープンする *************************************
            If adoMdb.ConnectCurrentDB(gstr消防団DB名称) = False Then
                gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_年齢別出力_Click", True, "")
            End If

            'データセットの設定
            Dim assem As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            ' Only the schema is read, so T_年齢別階級別消防団員数 starts with no rows and is filled entirely
            ' below.
            ds.ReadXml(assem.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)

            '***** 画面情報を変数に格納する *************************************
            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""

            ' A missing base date stops here before the cursor or form state changes; the outer
            ' Finally still disconnects and re-enables the form.
            If IsNothing(Me.imdte_年齢別基準日.Value) = True Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                imdte_年齢別基準日.Focus()
                Exit Sub
            End If

            If MsgBox("ファイル出力してもよろしいですか？" & vbCr & "年齢別・階級別消防団員数", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then Exit Sub

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The form stays disabled for the whole build, and the outer Finally re-enables it on
            ' success or error.
            Me.Enabled = False

            '印刷日
            If chk_印刷日.CheckState = CheckState.Checked Then
                str印刷日 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
            Else
                ' An unchecked box stores a single space rather than an empty string in every
                ' row's 印刷日.
                str印刷日 = " "
            End If

            Dim str基準日 As String
            str基準日 = JpnFormat(Me.imdte_年齢別基準日.Value, "yyyy/MM/dd", "ggge年M月d日")

            Try
                '出力用データテーブルの作成　メニュー処理から持ってきた
                dt = ds.Tables("T_年齢別階級別消防団員数")

                ' This creates 49 rows keyed 17 to 65. Key 17 is labelled "18歳未満" and collects
                ' every age under 18, and key 65 is labelled "65歳以上" and collects 65 and over. The
                ' bucketing below relies on these exact keys.
                For intLoop = 17 To 65 Step 1
                    dr = dt.NewRow
                    Dim str年齢名 As String
                    If intLoop = 17 Then
                        str年齢名 = (intLoop + 1).ToString & "歳未満"
                    ElseIf intLoop = 65 Then
                        str年齢名 = intLoop.ToString & "歳以上"
                    Else
                        str年齢名 = intLoop.ToString & "歳"
                    End If
                    dr.Item("年齢キー") = intLoop
                    dr.Item("年齢名") = str年齢名
                    dt.Rows.Add(dr)

                Next

                '印刷に必要なデータの作成
                Try
                    ' Only the first row of this result is used, to copy the organization and
                    ' brigade names onto every output row.
                    strSQL = "SELECT T_団体.団体名,T_消防団.消防団名 FROM   T_団体,T_消防団 WHERE 消防団コード = " & gstr消防団コード

                    rec = adoMdb.Query(strSQL)

                    intRow = 0
                    Do While dt.Rows.Count <> intRow
                        ' Every count starts at zero, so ages with no members, or an empty member
                        ' query, still print as zero rows.
                        dt.Rows(intRow).Item("団長") = 0
                        dt.Rows(intRow).Item("副団長") = 0
                        dt.Rows(intRow).Item("分団長") = 0
                        dt.Rows(intRow).Item("副分団長") = 0
                        dt.Rows(intRow).Item("部長") = 0
                        dt.Rows(intRow).Item("班長") = 0
                        dt.Rows(intRow).Item("団員") = 0
                        dt.Rows(intRow).Item("年齢合計") = 0
                        dt.Rows(intRow).Item("女団長") = 0
                        dt.Rows(intRow).Item("女副団長") = 0
                        dt.Rows(intRow).Item("女分団長") = 0
                        dt.Rows(intRow).Item("女副分団長") = 0
                        dt.Rows(intRow).Item("女部長") = 0
                        dt.Rows(intRow).Item("女班長") = 0
                        dt.Rows(intRow).Item("女団員") = 0
                        dt.Rows(intRow).Item("女年齢合計") = 0
                        dt.Rows(intRow).Item("基準日") = str基準日
                        ' intRec is still 0 here, so every row takes its names from
                        ' the first row of this query. An empty result throws and reaches the
                        ' outer error handler.
                        dt.Rows(intRow).Item("団体名") = rec.Rows(intRec).Item("団体名")
                        dt.Rows(intRow).Item("消防団名") = rec.Rows(intRec).Item("消防団名")
                        dt.Rows(intRow).Item("印刷日") = str印刷日
                        intRow = intRow + 1

                    Loop

                Catch excep As Exception
                    Throw excep
                Finally
                    If Not rec Is Nothing Then rec.Dispose()
                    rec = Nothing

                End Try
                Try
                    ' Selects members whose service began on or before the base date and either
                    ' ends after it, is open-ended, or ends on it without the retirement flag.
                    ' Ordering by birth date descending lists the youngest first, so computed ages
                    ' never decrease and each age bucket forms one contiguous run.
                    strSQL = "SELECT T_団員.内部番号,T_団員.性別,T_団員.生年月日,T_階級コード.基本階級コード " & _
                            "FROM   T_団員,T_勤務情報,T_階級コード " & _
                            "WHERE  T_団員.内部番号 = T_勤務情報.内部番号 AND " & _
                            "   T_階級コード.階級コード = T_勤務情報.階級コード AND " & _
                            "   T_勤務情報.自勤務期間 <= #" & VB6Format(imdte_年齢別基準日.Value, "M/d/yyyy") & "# AND " & _
                            "   ((T_勤務情報.至勤務期間 > #" & VB6Format(imdte_年齢別基準日.Value, "M/d/yyyy") & "#) OR " & _
                            "    (T_勤務情報.至勤務期間 IS NULL) or (T_勤務情報.至勤務期間 = #" & VB6Format(imdte_年齢別基準日.Value, "M/d/yyyy") & "# and T_勤務情報.退職フラグ = False )) " & _
                           "ORDER BY T_団員.生年月日 DESC, T_団員.内部番号 "

                    rec = adoMdb.Query(strSQL)
                    intRec = 0
                    ' With no matching members the loops are skipped and the table keeps its zero
                    ' counts.
                    If rec.Rows.Count <> intRec Then
                        '誕生日より基準日が小さいと年齢-1
                        If VB6Format(imdte_年齢別基準日.Value, "MMdd") < VB6Format(rec.Rows(intRec).Item("生年月日"), "MMdd") Then
                            i_年齢 = DateDiff(DateInterval.Year, CType(rec.Rows(intRec).Item("生年月日"), DateTime), imdte_年齢別基準日.Value) - 1
                        Else
                            i_年齢 = DateDiff(DateInterval.Year, CType(rec.Rows(intRec).Item("生年月日"), DateTime), imdte_年齢別基準日.Value)
                        End If
                        '17歳以下は17歳のデータに加算
                        If i_年齢 < 18 Then
                            ' Ages under 18 fall into key 17 and ages 65 or over into key 65. For
                            ' example, 16 maps to 17 and 70 maps to 65.
                            i_新年齢 = 17
                        Else
                            '65歳以上は65歳のデータに加算
                            If i_年齢 >= 65 Then
                                i_新年齢 = 65
                            Else
                                i_新年齢 = i_年齢
                            End If
                        End If

                        ' Each pass of the outer loop handles one age bucket: it gathers the run
                        ' of members, writes that bucket's row, then resets the accumulators for
                        ' the next bucket.
                        Do While rec.Rows.Count <> intRec
                            Index3 = i_新年齢
                            ' The loop continues while the next member's bucket equals Index3, the
                            ' bucket that started the run.
                            Do While i_新年齢 = Index3

                                ' Rank codes outside 1 to 7 match no case, so such members are not
                                ' counted in any rank, but their ages still go into the age totals
                                ' below.
                                Select Case rec.Rows(intRec).Item("基本階級コード")
                                    Case 1
                                        団長(1) = 団長(1) + 1
                                        ' 性別 = False is counted as female in addition to the
                                        ' all-members count above, so each 女 figure is a subset of
                                        ' the matching total.
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(1) = 女団長(1) + 1
                                        End If
                                    Case 2
                                        団長(2) = 団長(2) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(2) = 女団長(2) + 1
                                        End If
                                    Case 3
                                        団長(3) = 団長(3) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(3) = 女団長(3) + 1
                                        End If
                                    Case 4
                                        団長(4) = 団長(4) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(4) = 女団長(4) + 1
                                        End If
                                    Case 5
                                        団長(5) = 団長(5) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(5) = 女団長(5) + 1
                                        End If
                                    Case 6
                                        団長(6) = 団長(6) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(6) = 女団長(6) + 1
                                        End If
                                    Case 7
                                        団長(7) = 団長(7) + 1
                                        If rec.Rows(intRec).Item("性別") = False Then
                                            女団長(7) = 女団長(7) + 1
                                        End If

                                End Select

                                ' The unclamped age is summed. For example, a 70-year-old adds 70
                                ' to the total of the 65 row, and a 16-year-old adds 16 to the 17
                                ' row.
                                int年齢合計 = int年齢合計 + i_年齢
                                If rec.Rows(intRec).Item("性別") = False Then
                                    int女年齢合計 = int女年齢合計 + i_年齢
                                End If
                                intRec = intRec + 1

                                ' After the last member the loop exits without reading past the
                                ' end. The outer loop's condition then also fails after this
                                ' bucket is written.
                                If rec.Rows.Count = intRec Then
                                    Exit Do
                                End If

                                ' The next member's age is computed here. A change of bucket makes
                                ' the inner condition false, which closes the current run.
                                If VB6Format(imdte_年齢別基準日.Value, "MMdd") < VB6Format(rec.Rows(intRec).Item("生年月日"), "MMdd") Then
                                    i_年齢 = DateDiff(DateInterval.Year, CType(rec.Rows(intRec).Item("生年月日"), DateTime), imdte_年齢別基準日.Value) - 1
                                Else
                                    i_年齢 = DateDiff(DateInterval.Year, CType(rec.Rows(intRec).Item("生年月日"), DateTime), imdte_年齢別基準日.Value)
                                End If

                                If i_年齢 < 18 Then
                                    i_新年齢 = 17
                                Else
                                    If i_年齢 >= 65 Then
                                        i_新年齢 = 65
                                    Else
                                        i_新年齢 = i_年齢
                                    End If
                                End If
                            Loop

                            Try

                                'Where式の作成
                                intRow = 0
                                For intLoop = 0 To dt.Rows.Count - 1 Step 1
                                    ' This finds the row whose key is the bucket just closed.
                                    ' Since the clamped buckets are always 17 to 65 the search
                                    ' succeeds, and intRow's default of 0 is only a fallback.
                                    If dt.Rows(intLoop).Item("年齢キー") = Index3 Then
                                        intRow = intLoop
                                        Exit For
                                    End If
                                Next

                                ' The values are assigned rather than added, so correct results
                                ' depend on each bucket appearing in only one run, which the
                                ' birth-date ordering provides.
                                dt.Rows(intRow).Item("団長") = 団長(1)
                                dt.Rows(intRow).Item("副団長") = 団長(2)
                                dt.Rows(intRow).Item("分団長") = 団長(3)
                                dt.Rows(intRow).Item("副分団長") = 団長(4)
                                dt.Rows(intRow).Item("部長") = 団長(5)
                                dt.Rows(intRow).Item("班長") = 団長(6)
                                dt.Rows(intRow).Item("団員") = 団長(7)
                                dt.Rows(intRow).Item("年齢合計") = int年齢合計

                                dt.Rows(intRow).Item("女団長") = 女団長(1)
                                dt.Rows(intRow).Item("女副団長") = 女団長(2)
                                dt.Rows(intRow).Item("女分団長") = 女団長(3)
                                dt.Rows(intRow).Item("女副分団長") = 女団長(4)
                                dt.Rows(intRow).Item("女部長") = 女団長(5)
                                dt.Rows(intRow).Item("女班長") = 女団長(6)
                                dt.Rows(intRow).Item("女団員") = 女団長(7)
                                dt.Rows(intRow).Item("女年齢合計") = int女年齢合計

                            Catch excep As Exception
                                Throw excep
                            End Try
                            ' Clearing the rank and age accumulators here keeps one bucket's
                            ' counts from carrying into the next.
                            For Index = 1 To 7
                                団長(Index) = 0
                            Next Index

                            For Index = 1 To 7
                                女団長(Index) = 0
                            Next Index

                            int年齢合計 = 0
                            int女年齢合計 = 0

                        Loop
                    End If

                Catch excep As Exception
                    Throw excep
                Finally
                    If Not rec Is Nothing Then rec.Dispose()
                    rec = Nothing
                End Try

                '印刷
                Call 年齢別階級別消防団員数出力(adoMdb, dt)

                Call gs_変更灰色(Me)

                lbl_メッセージ.Text = "処理が終了しました。"

            Catch excep As Exception
                Throw excep
            Finally
                ' The table is released only after the output routine has used it.
                If Not dt Is Nothing Then dt.Dispose()
                dt = Nothing
            End Try

        Catch excep As Exception
            ' Any failure in the nested blocks is rethrown up to here and reported under the
            ' failing method's name.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, excep.TargetSite.Name, False, "")
        Finally
            ' This runs on every path, including validation failure, a No answer and errors, so
            ' the connection is always closed and the cursor and form are restored.
            adoMdb.DisConnect()
            If Not ds Is Nothing Then ds.Dispose()
            ds = Nothing

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub

End Class
