' Builds and outputs a per-award count, split by rank, of fire brigade members honoured within a
' date range, and also sets up the form and blocks its close button. The click handler first
' checks the date pickers. It then seeds one report row per award code into a table from an
' embedded schema. Next it reads the award records sorted by award code and looks up each member's
' basic rank on the award date, adding up counts that are written into the matching seed row when
' the code changes. The filled table and the still-open connection go to 消防団員表彰状況出力, and the
' connection is closed only after that call returns.
Option Strict Off
Option Explicit On
Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report: checks, seeding, counting and output. Errors from the nested blocks
    ''' are rethrown up to the outer Catch, which reports them through gs_システムエラー処理, and the outer
    ''' Finally disconnects, restores the cursor and re-enables the form.
    ''' </summary>
    Private Sub cmd_表彰状況出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_表彰状況出力.Click
        Dim ｐ_Strsql As String
        Dim ｐ_年 As String
        ' Slots 1 to 7 count awards per basic rank code for the current award code, in the order
        ' 団長, 副団長, 分団長, 副分団長, 部長, 班長, 団員 as written back below; slot 0 is not used.
        Dim ｐ_Int表彰数Ary(7) As Integer
        Dim d_Intcount As Integer
        Dim g_Strtekiyou As String
        Dim g_Int印刷順 As Integer
        Dim Strsql As String
        Dim g_Strsql As String
        Dim g_Strstart As String
        Dim g_Strstyu As String
        Dim g_Strdestination As String
        Dim MDB As New MdbAccess
        Dim wRow As DataRow = Nothing
        Dim Result_DataSet As New DataSet
        Dim p_Table As DataTable = Nothing
        Dim Record_DataTable As DataTable = Nothing
        Dim KAI_table As DataTable = Nothing
        Dim saiteki_Table As DataTable = Nothing
        Dim k_Data_table As DataTable = Nothing

        Try
            ' gs_システムエラー処理 is called here with True, unlike the False used in the Catch blocks.
            If MDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_表彰状況出力_Click", True, "")
            End If
            Dim Assy As System.Reflection.Assembly
            Assy = System.Reflection.Assembly.GetExecutingAssembly()
            ' ReadSchema loads only the structure of T_消防団員表彰状況 from the embedded resource, so the
            ' table starts with no rows.
            Result_DataSet.ReadXml(Assy.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            If IsNothing(_imdte_授与年月日_0.Value) = True Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                _imdte_授与年月日_0.Focus()
                Exit Sub
            End If

            ' An empty end date makes the range a single day.
            If IsNothing(_imdte_授与年月日_1.Value) = True Then
                _imdte_授与年月日_1.Value = _imdte_授与年月日_0.Value
            End If

            ' Both dates are formatted as zero-padded yyyy/MM/dd, so comparing the strings gives
            ' chronological order.
            If VB6Format(_imdte_授与年月日_0.Value, "yyyy/MM/dd") > VB6Format(_imdte_授与年月日_1.Value, "yyyy/MM/dd") Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
                _imdte_授与年月日_0.Focus()
                Exit Sub
            End If

            ' VB6Format returns the month as text, which Option Strict Off converts for the
            ' comparison with 4. Months 04 to 12 take the era year of the start date, while 01 to
            ' 03 take the end date moved back one year, matching an April fiscal year.
            If VB6Format(_imdte_授与年月日_0.Value, "MM") >= 4 Then
                ｐ_年 = JpnFormat(_imdte_授与年月日_0.Value, "yyyy/MM/dd", "ggge") & "年度中"
            Else
                ｐ_年 = JpnFormat(DateAdd(Microsoft.VisualBasic.DateInterval.Year, -1, _imdte_授与年月日_1.Value), "yyyy/MM/dd", "ggge") & "年度中"
            End If

            Try
                Strsql = "SELECT T_表彰コード.* FROM T_表彰コード"
                ' Only the row count matters here: with no award codes there would be no seed
                ' rows, so the run stops before the confirmation prompt.
                k_Data_table = MDB.Query(Strsql)
                If k_Data_table.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "表彰コードを登録して下さい。"
                    Exit Sub
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not k_Data_table Is Nothing Then k_Data_table.Dispose()
                k_Data_table = Nothing
            End Try

            If (MsgBox("ファイル出力してもよろしいですか？" & Chr(13) & "消防団員の表彰状況", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No) Then
                Exit Sub
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.Enabled = False

            '[ 基本情報 ]
            '読込み条件
            If chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The print timestamp is later inserted into the seed query as a literal column;
                ' when unticked, a single space is used instead.
                g_Strdestination = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
            Else
                g_Strdestination = " "

            End If

            '対象期間
            g_Strstart = JpnFormat(_imdte_授与年月日_0.Value, "yyyy/MM/dd", "ggge年M月d日")
            g_Strstyu = JpnFormat(_imdte_授与年月日_1.Value, "yyyy/MM/dd", "ggge年M月d日")

            'データ作成
            Try
                p_Table = Result_DataSet.Tables("T_消防団員表彰状況")
                Try
                    g_Strsql = "SELECT T_表彰コード.表彰コード, "
                    g_Strsql = g_Strsql & "T_表彰コード.表彰名, "
                    ' The period and print date are inserted as quoted string literals, so every
                    ' returned row carries them for the report header fields.
                    g_Strsql = g_Strsql & "'" & g_Strstart & "' AS FROM日付, "
                    g_Strsql = g_Strsql & "'" & g_Strstyu & "' AS TO日付, "
                    g_Strsql = g_Strsql & "T_団体.団体名, "
                    g_Strsql = g_Strsql & "T_消防団.消防団名, "
                    g_Strsql = g_Strsql & "'" & g_Strdestination & "' AS 印刷日 "
                    ' The three tables are cross joined with only the brigade filter, giving one
                    ' row per award code for each combination of a T_団体 row and a matching brigade
                    ' row.
                    g_Strsql = g_Strsql & "FROM T_団体, T_消防団, T_表彰コード "
                    g_Strsql = g_Strsql & "Where T_消防団.消防団コード = " & gstr消防団コード
                    g_Strsql = g_Strsql & " ORDER BY T_表彰コード.表彰コード"

                    KAI_table = MDB.Query(g_Strsql)
                    d_Intcount = 0
                    ' Each seed row copies the code, name and header fields and starts all seven
                    ' rank counts at 0, so award codes with no awards in the period still appear
                    ' with zeros.
                    Do Until KAI_table.Rows.Count = d_Intcount
                        wRow = p_Table.NewRow
                        wRow.Item("表彰コード") = KAI_table.Rows(d_Intcount).Item("表彰コード")
                        wRow.Item("表彰名") = KAI_table.Rows(d_Intcount).Item("表彰名")
                        wRow.Item("団長") = 0
                        wRow.Item("副団長") = 0
                        wRow.Item("分団長") = 0
                        wRow.Item("副分団長") = 0
                        wRow.Item("部長") = 0
                        wRow.Item("班長") = 0
                        wRow.Item("団員") = 0
                        wRow.Item("FROM日付") = KAI_table.Rows(d_Intcount).Item("FROM日付")
                        wRow.Item("TO日付") = KAI_table.Rows(d_Intcount).Item("TO日付")
                        wRow.Item("団体名") = KAI_table.Rows(d_Intcount).Item("団体名")
                        wRow.Item("消防団名") = KAI_table.Rows(d_Intcount).Item("消防団名")
                        p_Table.Rows.Add(wRow)
                        d_Intcount = d_Intcount + 1
                    Loop
                Catch ex As Exception
                    Throw ex
                Finally
                    If Not KAI_table Is Nothing Then KAI_table.Dispose()
                    KAI_table = Nothing
                End Try

                Try
                    ' Access date literals between # use M/d/yyyy here. The join to T_勤務情報 keeps
                    ' only members with a service record, and DISTINCT collapses the duplicates
                    ' that several service rows would produce. Sorting by award code lets the loop
                    ' below treat each code as one contiguous run.
                    g_Strsql = "SELECT distinct T_団員.内部番号,T_表彰情報.表彰コード,T_表彰情報.授与年月日 FROM T_団員,T_表彰情報,T_勤務情報 WHERE T_表彰情報.授与年月日 >= #" & VB6Format(_imdte_授与年月日_0.Value, "M/d/yyyy") & "# And T_表彰情報.授与年月日 <= #" & VB6Format(_imdte_授与年月日_1.Value, "M/d/yyyy") & "# And T_団員.消防団コード = " & gstr消防団コード & " And T_団員.内部番号 = T_表彰情報.内部番号 And T_団員.内部番号 = T_勤務情報.内部番号 ORDER BY T_表彰情報.表彰コード, T_団員.内部番号 "
                    Record_DataTable = MDB.Query(g_Strsql)
                    Dim HENKOU As Integer
                    d_Intcount = 0
                    ' Each pass of the outer loop handles one award-code group; the inner loop
                    ' consumes rows until the code changes or the table ends.
                    Do Until Record_DataTable.Rows.Count = d_Intcount
                        ｐ_Strsql = Record_DataTable.Rows(d_Intcount).Item("表彰コード")
                        ' Example: codes ordered A, A, B give a first pass that counts two rows
                        ' for A and a second pass that counts B.
                        Do While Record_DataTable.Rows(d_Intcount).Item("表彰コード") = ｐ_Strsql
                            Try
                                ' Finds the service period that contains the award date, where a
                                ' null end date means the member is still serving, and takes the
                                ' basic rank code from the first matching row.
                                g_Strsql = "SELECT T_階級コード.基本階級コード FROM T_階級コード,T_勤務情報 WHERE #" & VB6Format(Record_DataTable.Rows(d_Intcount).Item("授与年月日"), "yyyy/MM/dd") & "# >= T_勤務情報.自勤務期間 " & "And ( #" & VB6Format(Record_DataTable.Rows(d_Intcount).Item("授与年月日"), "yyyy/MM/dd") & "# <= T_勤務情報.至勤務期間 or T_勤務情報.至勤務期間 is null ) " & "And T_勤務情報.階級コード = T_階級コード.階級コード " & "And " & Record_DataTable.Rows(d_Intcount).Item("内部番号") & " = T_勤務情報.内部番号 "
                                saiteki_Table = MDB.Query(g_Strsql)
                                If Not saiteki_Table.Rows.Count = 0 Then
                                    g_Strtekiyou = saiteki_Table.Rows(0).Item("基本階級コード")
                                Else
                                    If Not saiteki_Table Is Nothing Then saiteki_Table.Dispose()
                                    saiteki_Table = Nothing
                                    '対象者が、該当日時点で、所属している階級を求める
                                    g_Strsql = "SELECT T_階級コード.基本階級コード FROM T_階級コード,T_勤務情報 WHERE T_勤務情報.内部番号 & T_勤務情報.至勤務期間 IN " &
                                               "(SELECT T_勤務情報2.内部番号 & MAX(T_勤務情報2.至勤務期間) as 至勤務期間 FROM T_勤務情報 as T_勤務情報2 WHERE #" & VB6Format(Record_DataTable.Rows(d_Intcount).Item("授与年月日"), "M/d/yyyy") & "# > T_勤務情報2.至勤務期間 " &
                                               "And " & Record_DataTable.Rows(d_Intcount).Item("内部番号") & " = T_勤務情報2.内部番号 " &
                                               "group by t_勤務情報2.内部番号) " &
                                               "And " & Record_DataTable.Rows(d_Intcount).Item("内部番号") & " = T_勤務情報.内部番号 " &
                                               "And T_勤務情報.階級コード = T_階級コード.階級コード "
                                    ' The fallback builds a key from 内部番号 joined with 至勤務期間 and
                                    ' matches it against the member's latest end date before the
                                    ' award date. This gives the rank held in the last period that
                                    ' ended before the award; if neither query matches, the rank
                                    ' is "0".
                                    saiteki_Table = MDB.Query(g_Strsql)
                                    If Not saiteki_Table.Rows.Count = 0 Then
                                        g_Strtekiyou = saiteki_Table.Rows(0).Item("基本階級コード")
                                    Else
                                        g_Strtekiyou = "0"
                                    End If
                                End If
                            Catch ex As Exception
                                Throw ex
                            Finally
                                If Not saiteki_Table Is Nothing Then saiteki_Table.Dispose()
                                saiteki_Table = Nothing
                            End Try
                            ' The text g_Strtekiyou is compared with integer cases under Option
                            ' Strict Off. "0", or any code outside 1 to 7, increments no counter,
                            ' so that award is not counted.
                            Select Case g_Strtekiyou
                                Case 1
                                    ｐ_Int表彰数Ary(1) = ｐ_Int表彰数Ary(1) + 1
                                Case 2
                                    ｐ_Int表彰数Ary(2) = ｐ_Int表彰数Ary(2) + 1
                                Case 3
                                    ｐ_Int表彰数Ary(3) = ｐ_Int表彰数Ary(3) + 1
                                Case 4
                                    ｐ_Int表彰数Ary(4) = ｐ_Int表彰数Ary(4) + 1
                                Case 5
                                    ｐ_Int表彰数Ary(5) = ｐ_Int表彰数Ary(5) + 1
                                Case 6
                                    ｐ_Int表彰数Ary(6) = ｐ_Int表彰数Ary(6) + 1
                                Case 7
                                    ｐ_Int表彰数Ary(7) = ｐ_Int表彰数Ary(7) + 1
                            End Select

                            d_Intcount = d_Intcount + 1
                            ' Exit Do leaves only the inner loop. The outer Do Until then sees the
                            ' same end condition and stops, so no index past the last row is read.
                            If Record_DataTable.Rows.Count = d_Intcount Then
                                Exit Do
                            End If
                        Loop
                        Try
                            HENKOU = 0
                            ' Searches the seed rows for the group's award code to pick the row
                            ' that receives the counts.
                            For g_Int印刷順 = 0 To p_Table.Rows.Count - 1
                                If p_Table.Rows(g_Int印刷順).Item("表彰コード") = ｐ_Strsql Then
                                    HENKOU = g_Int印刷順
                                    Exit For
                                End If
                            Next

                            ' The counts are assigned rather than added because, under the ORDER
                            ' BY, each code forms exactly one contiguous group.
                            p_Table.Rows(HENKOU).Item("団長") = ｐ_Int表彰数Ary(1)
                            p_Table.Rows(HENKOU).Item("副団長") = ｐ_Int表彰数Ary(2)
                            p_Table.Rows(HENKOU).Item("分団長") = ｐ_Int表彰数Ary(3)
                            p_Table.Rows(HENKOU).Item("副分団長") = ｐ_Int表彰数Ary(4)
                            p_Table.Rows(HENKOU).Item("部長") = ｐ_Int表彰数Ary(5)
                            p_Table.Rows(HENKOU).Item("班長") = ｐ_Int表彰数Ary(6)
                            p_Table.Rows(HENKOU).Item("団員") = ｐ_Int表彰数Ary(7)
                        Catch ex As Exception
                            Throw ex
                        End Try

                        ' The counters are cleared after each group so the next award code starts
                        ' from zero.
                        For g_Int印刷順 = 1 To 7
                            ｐ_Int表彰数Ary(g_Int印刷順) = 0
                        Next
                    Loop
                Catch ex As Exception
                    Throw ex
                Finally
                    If Not Record_DataTable Is Nothing Then Record_DataTable.Dispose()
                    Record_DataTable = Nothing
                End Try

                ' The connection is still open at this point; the output routine receives it along
                ' with the filled table.
                Call 消防団員表彰状況出力(MDB, p_Table)

                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = "処理が終了しました。"
            Catch ex As Exception
                Throw ex
            Finally
                If Not p_Table Is Nothing Then p_Table.Dispose()
                p_Table = Nothing
            End Try
            ' Exit Sub inside Try still runs the outer Finally.
            Exit Sub

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
        Finally
            ' This Finally also runs on the early validation exits, so the cursor reset and
            ' re-enabling take effect even when the form was never disabled.
            MDB.DisConnect()
            If Result_DataSet IsNot Nothing Then Result_DataSet.Dispose() : Result_DataSet = Nothing
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Centres the form, draws the header and clears every date picker so the required-date check
    ''' starts empty; the print-date box starts ticked.
    ''' </summary>
    Private Sub frm3020統計印刷_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim objForm As System.Windows.Forms.Form

        Try
            objForm = Me
            Call gs_センターフォーム(objForm)
            Call gs_画面ヘッダー作成(Me)
            _imdte_授与年月日_0.Value = Nothing
            _imdte_授与年月日_1.Value = Nothing

            _imdte_退職年月日_0.Value = Nothing
            _imdte_退職年月日_1.Value = Nothing
            imdte_年齢別基準日.Value = Nothing
            _imdte_入団日付_0.Value = Nothing
            _imdte_入団日付_1.Value = Nothing
            imdte_在職年基準日.Value = Nothing
            imdte_所属基準日.Value = Nothing
            chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
        End Try

    End Sub
    Private Sub frm3020統計印刷_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key press on the form is passed to gs_ハードコピー処理.
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
        End Try
    End Sub
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        '閉じるボタン無効
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060

        ' The system uses the low four bits of wParam, so masking with &HFFF0 is needed to
        ' recognise SC_CLOSE. Returning without calling MyBase.WndProc swallows a close request
        ' from the title-bar button, the system menu or Alt+F4, and shows a message instead.
        If (m.Msg = WM_SYSCOMMAND) AndAlso
            ((m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
            Exit Sub
        End If

        ' All other messages get normal processing.
        MyBase.WndProc(m)
    End Sub
End Class
