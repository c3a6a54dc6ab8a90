Imports System.IO

Partial Friend Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes five CSV files for the ticked grid rows: the roster with its search-condition header,
    ''' service periods, deduction periods, retirement-payment claims and awards. Each file has its
    ''' own Try, so a failure leaves earlier files complete, the current one partial and later ones
    ''' unwritten.
    ''' </summary>
    Private Sub cmd_ファイル出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_ファイル出力.Click

        ' Opened by ConnectCurrentDB inside the inner Try and closed by DisConnect in the outer
        ' Finally. Every query for all five files runs on this one connection.
        Dim myMDB As New MdbAccess
        Dim mySqlStr As String
        ' Holds each code table in turn. Each new query replaces the reference, so the outer
        ' Finally disposes only the last of the four tables read through it.
        Dim myDataSet2Rd As DataTable = Nothing

        Dim myResultDs団員 As DataTable
        Dim myResultDs勤務 As DataTable
        Dim myResultDs除算 As DataTable
        Dim myResultDs支給 As DataTable
        Dim myResultDs表彰 As DataTable
        ' Serves two queries in the roster file, first the brigade row and then the headcount. It
        ' is disposed as soon as the headcount has been read.
        Dim myResultDs消防団 As DataTable = Nothing
        myResultDs団員 = Nothing
        myResultDs勤務 = Nothing
        myResultDs除算 = Nothing
        myResultDs支給 = Nothing
        myResultDs表彰 = Nothing
        ' Holds the service periods of the member being written to the roster file. It is replaced
        ' for each ticked row and disposed in that file's Finally.
        Dim myResultDs勤務情報 As DataTable = Nothing

        Try

            ' Pending window messages are handled before the wait cursor is set and the form is
            ' disabled.
            System.Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            ' The form stays disabled while DoEvents runs in the loops below, so a second click
            ' cannot start another export meanwhile. The outer Finally enables it again.
            Me.Enabled = False

            ' One row index serves the tick check and all five export loops. Each loop starts it
            ' again from zero.
            Dim i As Integer

            '最初に、行が選択されているかを確かめる
            Dim myFlag As Boolean = False
            ' The scan needs only one ticked row, so it stops at the first one. The export loops
            ' below scan the whole grid again.
            For i = 0 To pfgrd_個人別名簿.RowCount - 1
                ' The 選択 column holds the tick. Every later loop tests this same cell, and the
                ' form stays disabled, so the set of ticked rows is the same in all five files.
                If pfgrd_個人別名簿("選択", i).Value = True Then
                    myFlag = True
                    Exit For
                End If
            Next i

            ' With nothing ticked, the run stops before the prompt, before the connection is
            ' opened and before any file is created.
            If myFlag = False Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "行を選択して下さい。"
                ' Exit Sub inside the Try still passes through the outer Finally, which restores
                ' the cursor and re-enables the form.
                Exit Sub
            End If

            ' gs_変更灰色 is called and the message is cleared before the prompt. The same pair of
            ' steps comes before every later message of this method.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            ' Refresh repaints the label at once, because the handler holds the UI thread until it
            ' returns.
            lbl_メッセージ.Refresh()

            Dim myMsg As String
            Dim myFileName As String
            Dim myJpnDate As String
            Dim myWrkDateS As String
            Dim myWrkDateE As String
            ' A FreeFile number, taken again for each of the five files and released by FileClose
            ' in each file's Finally.
            Dim wrtFileHandle As Integer
            ' Five lookup tables, filled once from the code tables and read by the later files.
            ' Each maps a key of brigade code, comma and code to a name, or, in the basic-rank
            ' table, to another code.
            Dim i_kaikyuCodeHash As Hashtable
            Dim i_basicKaikyuCodeHash As Hashtable
            Dim i_shozokuCodeHash As Hashtable
            Dim i_jyosanRiyuCodeHash As Hashtable
            Dim i_hyoushouCodeHash As Hashtable

            ' The prompt comes before the database is opened, so answering No leaves the database
            ' untouched.
            myMsg = "処理を開始してもよろしいですか？"
            If MsgBox(myMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
                    "新退職報償金システム") = MsgBoxResult.No Then
                ' Answering No also leaves through the outer Finally, so the form is enabled
                ' again.
                Exit Sub
            End If

            Call gs_変更灰色(Me)
            ' The outer Finally tests for this exact text to tell an unfinished run from a
            ' finished one, so both places must change together.
            lbl_メッセージ.Text = "処理中です。お待ち下さい。"
            lbl_メッセージ.Refresh()

            Try
                'DBをOPENする
                If myMDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    ' A failed connection is reported with True as the third argument, while the
                    ' outermost Catch reports with False.
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_ファイル出力_Click", True, "")
                End If

                ' The whole rank table is read for every brigade, and one pass over it fills both
                ' the name table and the basic-rank table.
                mySqlStr = "SELECT * FROM T_階級コード "
                mySqlStr = mySqlStr & " order by 階級コード desc"
                myDataSet2Rd = myMDB.Query(mySqlStr)

                Dim rec As DataRow
                ' For brigade code 12 and rank code 3 the key is "12,3". Every later lookup builds
                ' its key the same way, from a brigade code, a comma and a code.
                i_kaikyuCodeHash = New Hashtable()
                i_basicKaikyuCodeHash = New Hashtable()
                For Each rec In myDataSet2Rd.Rows
                    ' Keys combine the brigade code and the code, because the same code can name
                    ' different things in different brigades. Hashtable.Add raises an exception on
                    ' a repeated key, so a duplicated pair in the code table stops the export
                    ' before any file is written. The sort order does not affect lookups.
                    i_kaikyuCodeHash.Add(rec("消防団コード").ToString & "," & rec("階級コード").ToString, rec("階級名").ToString)
                    ' The basic rank code stored here is used in the service-period file, where it
                    ' becomes the second half of a new key into the rank-name table.
                    i_basicKaikyuCodeHash.Add(rec("消防団コード").ToString & "," & rec("階級コード").ToString, rec("基本階級コード").ToString)
                Next rec

                Dim rec2 As DataRow
                ' Affiliation names are looked up only in the roster file, using the brigade code
                ' from the member's T_団員 row.
                i_shozokuCodeHash = New Hashtable()
                mySqlStr = "SELECT * FROM T_所属コード "
                mySqlStr = mySqlStr & " order by 所属コード desc"
                myDataSet2Rd = myMDB.Query(mySqlStr)

                For Each rec2 In myDataSet2Rd.Rows
                    i_shozokuCodeHash.Add(rec2("消防団コード").ToString & "," & rec2("所属コード").ToString, rec2("所属名").ToString)
                Next rec2

                Dim rec3 As DataRow
                ' Deduction-reason names are used only by the deduction-period file.
                i_jyosanRiyuCodeHash = New Hashtable()
                mySqlStr = "SELECT * FROM T_除算理由コード "
                mySqlStr = mySqlStr & " order by 除算理由コード desc"
                myDataSet2Rd = myMDB.Query(mySqlStr)

                For Each rec3 In myDataSet2Rd.Rows
                    i_jyosanRiyuCodeHash.Add(rec3("消防団コード").ToString & "," & rec3("除算理由コード").ToString, rec3("除算理由名").ToString)
                Next rec3

                Dim rec4 As DataRow
                ' Award names are used only by the awards file.
                i_hyoushouCodeHash = New Hashtable()
                mySqlStr = "SELECT * FROM T_表彰コード "
                mySqlStr = mySqlStr & " order by 表彰コード desc"
                myDataSet2Rd = myMDB.Query(mySqlStr)

                For Each rec4 In myDataSet2Rd.Rows
                    i_hyoushouCodeHash.Add(rec4("消防団コード").ToString & "," & rec4("表彰コード").ToString, rec4("表彰名").ToString)
                Next rec4

                ' One timestamp to the second is shared by all five file names, so the files of
                ' one run can be matched. A second run within the same second overwrites them,
                ' because OpenMode.Output truncates an existing file.
                myJpnDate = VB6Format(Now, "yyyyMMddHHmmss")

                ' The CSV folder sits under the application directory and is created on first use.
                If Not Directory.Exists(My.Application.Info.DirectoryPath & "\CSV") Then
                    ' Only the folder is created here. The file names below are built from this
                    ' same path.
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\CSV")
                End If

                '-----------------------------------------------------------------------------------------------------------
                'CSVファイルを作る
                '-----------------------------------------------------------------------------------------------------------
                Try
                    ' The name is the brigade name, a fixed label and the run timestamp. The other
                    ' four files differ only in the label.
                    myFileName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_消防団員名簿（一連式）" & myJpnDate & ".csv"
                    ' FreeFile returns a file number not in use. Each of the five files takes its
                    ' own number in turn.
                    wrtFileHandle = FreeFile()
                    ' Output mode creates the file or empties an existing one. PrintLine then adds
                    ' each line followed by a line break.
                    FileOpen(wrtFileHandle, myFileName, OpenMode.Output) 'ファイルのオープン

                    Dim sText As String
                    Dim strDollar() As String

                    Dim j As Integer
                    ' Counts ticked members and supplies the No column. An Integer starts at zero,
                    ' and this variable is declared anew on each click.
                    Dim myCnt_団員 As Integer

                    ' Header names of the condition block, written as one line.
                    sText = "基準日,出力対象,団員番号（自）,団員番号（至）,カナ氏名,メモ,"
                    sText = sText & "退職年月日（自）,退職年月日（至）,所属,退職報償金請求済・未支給,"
                    sText = sText & "除算期間中,市町村名,消防団名,実員数,条例定員数,整理番号"

                    ' Splitting the header text yields sixteen names. Each is passed through DQ,
                    ' and they are joined back with commas.
                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    PrintLine(wrtFileHandle, String.Join(",", strDollar))

                    ' Sixteen slots, one per name in the header above. Column order follows the
                    ' index, so filling slot 13 after slots 14 and 15 does not change the layout.
                    Dim strLine(15) As String
                    ' Row buffer for the member table, allocated fresh for each output row.
                    Dim strLine2() As String
                    ' Scratch text used when choosing the names for the silver cup and account
                    ' type codes.
                    Dim wrkMozi As String

                    ' The base-date slot is formatted but not passed through DQ, unlike most other
                    ' slots on this line.
                    strLine(0) = JpnFormat(imdte_基準日.Value, "yyyy/MM/dd", "ggge年M月d日")

                    ' The output scope follows the option buttons, and any state other than the
                    ' first two is recorded as all records.
                    If _opt_状態_0.Checked = True Then
                        ' The scope field records which option was set when the file was made. The
                        ' rows of every file come only from the ticked grid rows.
                        strLine(1) = DQ("在職者")
                    ElseIf _opt_状態_1.Checked = True Then
                        strLine(1) = DQ("退職者")
                    Else
                        strLine(1) = DQ("全て出力")
                    End If

                    ' An unticked search condition is written as an empty field, so the column
                    ' count stays sixteen.
                    If _chk_検索_0.Checked = True Then
                        ' Both ends of the member-number range are written as typed.
                        strLine(2) = DQ(_imtxt_団員番号_0.Text)
                        strLine(3) = DQ(_imtxt_団員番号_1.Text)
                    Else
                        strLine(2) = DQ("")
                        strLine(3) = DQ("")
                    End If

                    If _chk_検索_2.Checked = True Then
                        strLine(4) = DQ(imtxt_カナ.Text)
                    Else
                        strLine(4) = DQ("")
                    End If

                    If _chk_検索_4.Checked = True Then
                        strLine(5) = DQ(imtxt_メモ.Text)
                    Else
                        strLine(5) = DQ("")
                    End If

                    If _chk_検索_5.Checked = True Then
                        ' Both retirement-date bounds use the same two format patterns as the base
                        ' date before going through DQ.
                        strLine(6) = DQ(JpnFormat(_imdte_退職年月日_0.Value, "yyyy/MM/dd", "ggge年M月d日"))
                        strLine(7) = DQ(JpnFormat(_imdte_退職年月日_1.Value, "yyyy/MM/dd", "ggge年M月d日"))
                    Else
                        strLine(6) = ""
                        strLine(7) = ""
                    End If

                    If _chk_検索_1.Checked = True Then
                        ' The affiliation condition is written as the combo box text.
                        strLine(8) = DQ(cbo_所属.Text)
                    Else
                        strLine(8) = DQ("")
                    End If

                    If _chk_検索_3.Checked = True Then
                        ' A ticked flag condition is written as the word チェック, and an unticked one
                        ' as an empty field.
                        strLine(9) = DQ("チェック")
                    Else
                        strLine(9) = DQ("")
                    End If

                    If _chk_検索_6.Checked = True Then
                        strLine(10) = DQ("チェック")
                    Else
                        strLine(10) = DQ("")
                    End If

                    ' Municipality name for the condition block.
                    strLine(11) = DQ(GetOrganizationName(myMDB))

                    '消防団名称と条例定員数の取得
                    mySqlStr = "SELECT * FROM T_消防団"
                    ' The brigade code is placed into the SQL text as it stands.
                    mySqlStr = mySqlStr & " WHERE T_消防団.消防団コード = " & gstr消防団コード
                    ' The brigade row supplies the name, the ordinance staff number and the
                    ' reference number for slots 12, 14 and 15.
                    myResultDs消防団 = myMDB.Query(mySqlStr)

                    ' Rows(0) requires the brigade row to exist. An empty result raises an
                    ' exception that ends the export.
                    strLine(12) = DQ(myResultDs消防団.Rows(0).Item("消防団名"))
                    ' CDec requires the ordinance staff number to be present, because a null value
                    ' cannot be converted.
                    strLine(14) = CStr(CDec(myResultDs消防団.Rows(0).Item("条例定員数")))
                    ' A missing reference number is written as an empty field.
                    strLine(15) = DQ(IIf(IsDBNullEx(myResultDs消防団.Rows(0).Item("整理番号")) = True, "", myResultDs消防団.Rows(0).Item("整理番号")))

                    '実員数を取得する
                    mySqlStr = "SELECT count(*) as 実員数 FROM T_勤務情報 WHERE T_勤務情報.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#"
                    ' Jet SQL reads a #M/d/yyyy# literal as month, day, year whatever the Windows
                    ' locale. A period ending on the base date is counted, one ending the day
                    ' before is not, and an open period is counted.
                    mySqlStr = mySqlStr & " AND (T_勤務情報.至勤務期間 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#"
                    mySqlStr = mySqlStr & " OR    T_勤務情報.至勤務期間 IS NULL) "

                    ' A count(*) with no grouping always returns exactly one row, so Rows(0)
                    ' exists even when nothing matches and 実員数 is then 0.
                    myResultDs消防団 = myMDB.Query(mySqlStr)
                    ' Slot 13 is filled here even though slots 14 and 15 were set first, because
                    ' the headcount needs its own query.
                    strLine(13) = myResultDs消防団.Rows(0).Item("実員数")
                    ' Disposed and cleared here, so the outer Finally finds nothing left to
                    ' dispose for this variable after a successful roster file.
                    If Not myResultDs消防団 Is Nothing Then
                        myResultDs消防団.Dispose()
                    End If
                    myResultDs消防団 = Nothing

                    ' The sixteen condition values form the second line, under the sixteen header
                    ' names.
                    PrintLine(wrtFileHandle, String.Join(",", strLine))
                    ' The blank line separates the condition block from the member table.
                    PrintLine(wrtFileHandle, "")

                    ' Fifty-one column names, which match strLine2 sized New String(50) {}.
                    sText = ""
                    sText = sText & "No,所属部門コード,所属部門名,階級コード,階級名,"
                    sText = sText & "団員番号,氏名,カナ氏名,生年月日,性別,"
                    sText = sText & "年齢,任命年月日,退職年月日,銀杯支給区分コード,銀杯支給区分名,銀杯年月日,"
                    sText = sText & "郵便番号,住所１,住所２,電話番号,金融機関コード,"
                    sText = sText & "金融機関名称,支店コード,支店名称,預金種目コード,預金種目名,口座番号,"
                    sText = sText & "名義人名,遺族代表者氏名,遺族住所 郵便番号,遺族住所 住所１,遺族住所 住所２,"
                    sText = sText & "勤務先名,勤務地,勤務先電話,職業コード,職業名,"
                    sText = sText & "就業形態コード,就業形態名,メモ１,メモ２,メモ３,"
                    sText = sText & "メモ４,メモ５,メモ６,メモ７,メモ８,"
                    sText = sText & "メモ９,メモ１０,メモ１１,メモ１２"

                    ' Fifty-one names, passed through DQ the same way as the condition header.
                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    ' The member header is the fourth line, after the condition names, the
                    ' condition values and the blank line.
                    PrintLine(wrtFileHandle, String.Join(",", strDollar))

                    ' DoEvents keeps the window painting during long runs, and the cursor is set
                    ' again because message processing can reset it.
                    For i = 0 To pfgrd_個人別名簿.RowCount - 1

                        ' Messages are handled for every grid row, ticked or not.
                        System.Windows.Forms.Application.DoEvents()
                        Cursor.Current = Cursors.WaitCursor

                        ' Unticked rows are skipped, but they still count toward the loop's
                        ' length.
                        If pfgrd_個人別名簿("選択", i).Value = True Then

                            ' The No column numbers ticked members 1, 2, 3 and so on. A member
                            ' with several retirements gets several rows with the same number.
                            myCnt_団員 = myCnt_団員 + 1

                            '勤務情報データセットの設定
                            mySqlStr = "SELECT DISTINCT T_frm3012WK.団員番号,T_frm3012WK.氏名,T_frm3012WK.生年月日,T_勤務情報.自勤務期間,"
                            ' The joined rows take name, birth date, last rank and affiliation
                            ' from T_frm3012WK, with one row per service period. Rank and
                            ' affiliation come from that work table, so every period row of one
                            ' member carries the same values.
                            mySqlStr = mySqlStr & "T_勤務情報.至勤務期間,T_勤務情報.再入団フラグ,T_勤務情報.退職フラグ,T_frm3012WK.最終階級コード,T_frm3012WK.所属コード FROM "
                            mySqlStr = mySqlStr & "T_frm3012WK,T_勤務情報 "
                            mySqlStr = mySqlStr & "WHERE T_frm3012WK.内部番号 = T_勤務情報.内部番号 "
                            ' The internal number comes from the grid row and ties both the work
                            ' table and the service periods to one member.
                            mySqlStr = mySqlStr & "AND T_frm3012WK.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value
                            ' Only periods started on or before the base date are read, so a
                            ' re-entry after the base date does not show in this file.
                            mySqlStr = mySqlStr & " AND T_勤務情報.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
                            ' Date order lets the loop below pair each retirement with the first
                            ' period that started after the previous retirement.
                            mySqlStr = mySqlStr & "ORDER BY T_勤務情報.自勤務期間 "

                            myResultDs勤務情報 = myMDB.Query(mySqlStr)

                            ' Rows(0) needs at least one service period that started on or before
                            ' the base date. With none, this line raises an exception, which ends
                            ' the whole export.
                            myWrkDateS = VB6Format(myResultDs勤務情報.Rows(0).Item("自勤務期間"), "yyyy/MM/dd")
                            myWrkDateE = ""

                            '団員データセットの設定
                            mySqlStr = "SELECT T_団員.* ,T_職業コード.職業名,T_就業形態コード.就業形態名"
                            ' The LEFT JOINs keep the member even when the occupation or
                            ' employment code matches nothing. The missing name is then DBNull,
                            ' and ToString writes it as an empty field.
                            mySqlStr = mySqlStr & " FROM ((T_団員 LEFT JOIN T_職業コード ON  T_団員.職業コード = T_職業コード.職業コード)"
                            mySqlStr = mySqlStr & " LEFT JOIN T_就業形態コード ON T_団員.就業形態コード = T_就業形態コード.就業形態コード)"
                            ' One member row is expected, and every column below reads Rows(0). A
                            ' member missing from T_団員 therefore raises an exception that ends the
                            ' export.
                            mySqlStr = mySqlStr & " WHERE T_団員.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value

                            myResultDs団員 = myMDB.Query(mySqlStr)

                            Dim myCnt_勤務 As Integer

                            ' Index into the service periods. The Do loop walks it once, and
                            ' afterwards it is reused to pick the last period.
                            myCnt_勤務 = 0

                            strLine2 = New String(50) {}

                            ' Each period flagged as retired gives one row, and periods without
                            ' the flag are skipped. The appointment date of a row is the start of
                            ' the first period after the previous retirement, not the start of the
                            ' retired period itself. With periods A (retired), B (not retired) and
                            ' C (retired), the first row runs from A's start to A's end, and the
                            ' second row from B's start to C's end.
                            Do Until myCnt_勤務 > myResultDs勤務情報.Rows.Count - 1
                                ' Only a flag equal to True writes a row. The Do Until test keeps
                                ' the index below Rows.Count, so the period at that index always
                                ' exists here.
                                If myResultDs勤務情報.Rows(myCnt_勤務)("退職フラグ") = True Then
                                    ' A fresh array for every row, so no field carries over from
                                    ' the previous period.
                                    strLine2 = New String(50) {}

                                    'No
                                    strLine2(0) = CStr(myCnt_団員)

                                    '所属
                                    strLine2(1) = DQ(Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 1, 2) & "-" & Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 3, 2) & "-" & Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 5, 2))
                                    ' The lookup key is the member's brigade code, a comma and the
                                    ' affiliation code, matching how the table was keyed on load.
                                    ' An unknown code gives an empty name rather than an error.
                                    If i_shozokuCodeHash.ContainsKey(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("所属コード")) Then
                                        ' Column 1, written just before this check, splits the
                                        ' affiliation code into two-character pieces. 010203
                                        ' becomes 01-02-03. Mid past the end of the text gives an
                                        ' empty string, so 0102 becomes 01-02-.
                                        strLine2(2) = DQ(i_shozokuCodeHash.Item(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("所属コード")))
                                    Else
                                        strLine2(2) = DQ("")
                                    End If

                                    '階級
                                    strLine2(3) = myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード").ToString
                                    ' The rank name is looked up with the member's brigade code
                                    ' and the work table's rank code, the same key shape the table
                                    ' was filled with.
                                    If i_kaikyuCodeHash.ContainsKey(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード")) Then
                                        strLine2(4) = DQ(i_kaikyuCodeHash.Item(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード")))
                                    Else
                                        strLine2(4) = DQ("")
                                    End If

                                    '氏名
                                    strLine2(5) = DQ(VB6Format(StuffChangingLine(myResultDs勤務情報.Rows(myCnt_勤務)("団員番号")), "000000"))
                                    ' The name comes from the work-table row, while the kana name
                                    ' in the next column comes from T_団員.
                                    strLine2(6) = DQ(myResultDs勤務情報.Rows(myCnt_勤務)("氏名").ToString)

                                    '読み
                                    strLine2(7) = DQ(myResultDs団員.Rows(0)("カナ氏名").ToString)

                                    '生年月日
                                    strLine2(8) = JpnFormat(myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                    '男性女性

                                    If myResultDs団員.Rows(0)("性別") = True Then
                                        ' A sex value equal to True gives 男, and any other value
                                        ' gives 女.
                                        strLine2(9) = DQ("男")
                                    Else
                                        strLine2(9) = DQ("女")
                                    End If

                                    '年齢
                                    If VB6Format(imdte_基準日.Value, "MMdd") < VB6Format(myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), "MMdd") Then
                                        ' DateDiff with a year interval counts only changes of
                                        ' calendar year, so one is subtracted when the base date's
                                        ' month and day fall before the birthday. With MMdd
                                        ' strings such as 0401 for the base date and 0815 for the
                                        ' birthday, forty calendar years apart, the age is 40 - 1
                                        ' = 39.
                                        strLine2(10) = DateDiff(DateInterval.Year, myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), CDate(VB6Format(imdte_基準日.Value, "yyyy/MM/dd"))) - 1
                                    Else
                                        ' On the birthday itself the two MMdd strings are equal,
                                        ' so the full year count stands. Someone born on 0229 is
                                        ' one year younger on a 0228 base date, because 0228 sorts
                                        ' before 0229.
                                        strLine2(10) = DateDiff(DateInterval.Year, myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), CDate(VB6Format(imdte_基準日.Value, "yyyy/MM/dd")))
                                    End If

                                    '任命年月日
                                    strLine2(11) = JpnFormat(myWrkDateS, "yyyy/MM/dd", "ggge年M月d日")

                                    '退職年月日
                                    If VB6Format(myResultDs勤務情報.Rows(myCnt_勤務)("至勤務期間"), "yyyy/MM/dd") > VB6Format(imdte_基準日.Value, "yyyy/MM/dd") Then
                                        ' The yyyy/MM/dd strings are compared as text, which
                                        ' follows date order because every part has a fixed width.
                                        strLine2(12) = ""
                                    Else
                                        ' A retirement on or before the base date is shown with
                                        ' the same date patterns as the other columns.
                                        strLine2(12) = JpnFormat(myResultDs勤務情報.Rows(myCnt_勤務)("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '銀杯支給区分コード
                                    strLine2(13) = myResultDs団員.Rows(0)("銀杯支給区分コード").ToString
                                    ' Codes 1 and 2 get names. Any other value keeps its code in
                                    ' column 13 with an empty name.
                                    wrkMozi = myResultDs団員.Rows(0)("銀杯支給区分コード").ToString
                                    ' The code is compared as text here, so only exactly 1 or 2
                                    ' gets a name.
                                    Select Case wrkMozi
                                        Case "1"
                                            strLine2(14) = DQ("1号")
                                        Case "2"
                                            strLine2(14) = DQ("2号")
                                        Case Else
                                            strLine2(14) = DQ("")
                                    End Select

                                    '銀杯年月日
                                    If IsDBNullEx(myResultDs団員.Rows(0)("銀杯年月日")) = True Then
                                        ' A missing silver cup date becomes an empty field.
                                        strLine2(15) = ""
                                    Else
                                        strLine2(15) = JpnFormat(myResultDs団員.Rows(0)("銀杯年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '郵便番号
                                    strLine2(16) = DQ(myResultDs団員.Rows(0)("郵便番号").ToString)

                                    '住所１
                                    strLine2(17) = DQ(myResultDs団員.Rows(0)("住所1").ToString)

                                    '住所２
                                    strLine2(18) = DQ(myResultDs団員.Rows(0)("住所2").ToString)

                                    '電話番号
                                    strLine2(19) = DQ(myResultDs団員.Rows(0)("電話自宅").ToString)

                                    '金融機関コード
                                    strLine2(20) = DQ(myResultDs団員.Rows(0)("金融機関コード").ToString)

                                    '金融機関名
                                    strLine2(21) = DQ(myResultDs団員.Rows(0)("金融機関名称").ToString)

                                    '支店コード
                                    strLine2(22) = DQ(myResultDs団員.Rows(0)("支店コード").ToString)

                                    '支店名称
                                    strLine2(23) = DQ(myResultDs団員.Rows(0)("支店名称").ToString)

                                    '預金種目コード
                                    strLine2(24) = myResultDs団員.Rows(0)("預金種目").ToString
                                    ' The account type code is read again as text for choosing its
                                    ' name. Column 24 keeps the code as stored.
                                    wrkMozi = myResultDs団員.Rows(0)("預金種目").ToString
                                    ' The cases are numbers, so the text is compared as a number,
                                    ' and "01" matches 1. Codes other than 1, 2, 4 and 9 get an
                                    ' empty name.
                                    Select Case wrkMozi
                                        Case 1
                                            strLine2(25) = DQ("普通")
                                        Case 2
                                            strLine2(25) = DQ("当座")
                                        Case 4
                                            strLine2(25) = DQ("貯蓄")
                                        Case 9
                                            strLine2(25) = DQ("その他")
                                        Case Else
                                            strLine2(25) = DQ("")
                                    End Select

                                    '口座番号
                                    strLine2(26) = DQ(myResultDs団員.Rows(0)("口座番号").ToString)

                                    '口座名義人
                                    strLine2(27) = DQ(myResultDs団員.Rows(0)("口座名義人名").ToString)

                                    '遺族代表者氏名
                                    strLine2(28) = DQ(myResultDs団員.Rows(0)("団員遺族代表者名").ToString)

                                    '団員遺族郵便番号
                                    strLine2(29) = DQ(myResultDs団員.Rows(0)("団員遺族郵便番号").ToString)

                                    '団員遺族住所1
                                    strLine2(30) = DQ(myResultDs団員.Rows(0)("団員遺族住所1").ToString)

                                    '団員遺族住所2
                                    strLine2(31) = DQ(myResultDs団員.Rows(0)("団員遺族住所2").ToString)

                                    '勤務先名
                                    strLine2(32) = DQ(myResultDs団員.Rows(0)("勤務先名").ToString)

                                    '勤務地区分フラグ
                                    If myResultDs団員.Rows(0)("勤務地区分フラグ") = True Then
                                        ' A True work-area flag gives 区域内, and any other value
                                        ' gives 区域外.
                                        strLine2(33) = DQ("区域内")
                                    Else
                                        strLine2(33) = DQ("区域外")
                                    End If

                                    '勤務先電話番号
                                    strLine2(34) = DQ(myResultDs団員.Rows(0)("電話勤務先").ToString)

                                    '職業コード
                                    strLine2(35) = myResultDs団員.Rows(0)("職業コード").ToString

                                    '職業名
                                    strLine2(36) = DQ(myResultDs団員.Rows(0)("職業名").ToString)

                                    '就業形態コード
                                    strLine2(37) = myResultDs団員.Rows(0)("就業形態コード").ToString

                                    '就業形態名
                                    strLine2(38) = DQ(myResultDs団員.Rows(0)("就業形態名").ToString)

                                    'メモ
                                    strLine2(39) = DQ(myResultDs団員.Rows(0)("メモ").ToString)
                                    ' The memo fields メモ2 to メモ12 fill slots 40 to 50 in order,
                                    ' after メモ in slot 39.
                                    strLine2(40) = DQ(myResultDs団員.Rows(0)("メモ2").ToString)
                                    strLine2(41) = DQ(myResultDs団員.Rows(0)("メモ3").ToString)
                                    strLine2(42) = DQ(myResultDs団員.Rows(0)("メモ4").ToString)
                                    strLine2(43) = DQ(myResultDs団員.Rows(0)("メモ5").ToString)
                                    strLine2(44) = DQ(myResultDs団員.Rows(0)("メモ6").ToString)
                                    strLine2(45) = DQ(myResultDs団員.Rows(0)("メモ7").ToString)
                                    strLine2(46) = DQ(myResultDs団員.Rows(0)("メモ8").ToString)
                                    strLine2(47) = DQ(myResultDs団員.Rows(0)("メモ9").ToString)
                                    strLine2(48) = DQ(myResultDs団員.Rows(0)("メモ10").ToString)
                                    strLine2(49) = DQ(myResultDs団員.Rows(0)("メモ11").ToString)
                                    strLine2(50) = DQ(myResultDs団員.Rows(0)("メモ12").ToString)

                                    ' The row is written using the current appointment date. Only
                                    ' after that does the code below move on and read the next
                                    ' one.
                                    PrintLine(wrtFileHandle, String.Join(",", strLine2))

                                    ' The counter moves past the written row before the next
                                    ' appointment date is read from it.
                                    myCnt_勤務 = myCnt_勤務 + 1
                                    ' An empty value marks that the retired period just written
                                    ' was the last one, so no current-service row follows the
                                    ' loop.
                                    If myCnt_勤務 > myResultDs勤務情報.Rows.Count - 1 Then
                                        myWrkDateS = ""
                                    Else
                                        ' The next period's start becomes the appointment date of
                                        ' whichever row follows, either the next retired row or
                                        ' the current-service row.
                                        myWrkDateS = VB6Format(myResultDs勤務情報.Rows(myCnt_勤務)("自勤務期間"), "yyyy/MM/dd")
                                    End If


                                Else
                                    ' A period without the flag only moves the index on.
                                    ' myWrkDateS keeps the start of the first period since the
                                    ' last retirement.
                                    myCnt_勤務 = myCnt_勤務 + 1
                                End If

                            Loop

                            ' A non-empty myWrkDateS means the last period was not retired, so the
                            ' member still serves. The loop leaves the counter at Rows.Count, and
                            ' stepping back one selects the last period for affiliation and rank.
                            ' With periods A (retired), B and C (both not retired), this row shows
                            ' B's start as appointment date and C's affiliation and rank.
                            If myWrkDateS <> "" Then
                                myCnt_勤務 = myCnt_勤務 - 1
                                ' A fresh buffer for the current-service row, which fills the same
                                ' fifty-one columns as the loop's rows.
                                strLine2 = New String(50) {}

                                'No
                                strLine2(0) = CStr(myCnt_団員)


                                '所属
                                strLine2(1) = DQ(Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 1, 2) & "-" & Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 3, 2) & "-" & Mid(myResultDs勤務情報.Rows(myCnt_勤務)("所属コード").ToString, 5, 2))
                                ' The lookups and formatting below repeat the loop's rules for the
                                ' last period. Only column 12 differs, and it is always empty
                                ' here.
                                If i_shozokuCodeHash.ContainsKey(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("所属コード")) Then
                                    strLine2(2) = DQ(i_shozokuCodeHash.Item(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("所属コード")))
                                Else
                                    strLine2(2) = DQ("")
                                End If

                                '階級
                                strLine2(3) = myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード").ToString
                                If i_kaikyuCodeHash.ContainsKey(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード")) Then
                                    strLine2(4) = DQ(i_kaikyuCodeHash.Item(myResultDs団員.Rows(0)("消防団コード").ToString & "," & myResultDs勤務情報.Rows(myCnt_勤務)("最終階級コード")))
                                Else
                                    strLine2(4) = DQ("")
                                End If

                                '氏名
                                strLine2(5) = DQ(VB6Format(StuffChangingLine(myResultDs勤務情報.Rows(myCnt_勤務)("団員番号")), "000000"))
                                strLine2(6) = DQ(myResultDs勤務情報.Rows(myCnt_勤務)("氏名").ToString)

                                '読み
                                strLine2(7) = DQ(myResultDs団員.Rows(0)("カナ氏名").ToString)

                                '生年月日
                                strLine2(8) = JpnFormat(myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                '男性女性

                                If myResultDs団員.Rows(0)("性別") = True Then
                                    strLine2(9) = DQ("男")
                                Else
                                    strLine2(9) = DQ("女")
                                End If

                                '年齢
                                If VB6Format(imdte_基準日.Value, "MMdd") < VB6Format(myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), "MMdd") Then
                                    ' Age uses the same birthday rule as in the loop above.
                                    strLine2(10) = DateDiff(DateInterval.Year, myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), CDate(VB6Format(imdte_基準日.Value, "yyyy/MM/dd"))) - 1
                                Else
                                    strLine2(10) = DateDiff(DateInterval.Year, myResultDs勤務情報.Rows(myCnt_勤務)("生年月日"), CDate(VB6Format(imdte_基準日.Value, "yyyy/MM/dd")))
                                End If

                                '任命年月日
                                strLine2(11) = JpnFormat(myWrkDateS, "yyyy/MM/dd", "ggge年M月d日")

                                '退職年月日
                                strLine2(12) = ""

                                '銀杯支給区分コード
                                strLine2(13) = myResultDs団員.Rows(0)("銀杯支給区分コード").ToString
                                wrkMozi = myResultDs団員.Rows(0)("銀杯支給区分コード").ToString
                                Select Case wrkMozi
                                    Case "1"
                                        strLine2(14) = DQ("1号")
                                    Case "2"
                                        strLine2(14) = DQ("2号")
                                    Case Else
                                        strLine2(14) = DQ("")
                                End Select

                                '銀杯年月日
                                If IsDBNullEx(myResultDs団員.Rows(0)("銀杯年月日")) = True Then
                                    strLine2(15) = ""
                                Else
                                    strLine2(15) = JpnFormat(myResultDs団員.Rows(0)("銀杯年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                End If

                                '郵便番号
                                strLine2(16) = DQ(myResultDs団員.Rows(0)("郵便番号").ToString)

                                '住所１
                                strLine2(17) = DQ(myResultDs団員.Rows(0)("住所1").ToString)

                                '住所２
                                strLine2(18) = DQ(myResultDs団員.Rows(0)("住所2").ToString)

                                '電話番号
                                strLine2(19) = DQ(myResultDs団員.Rows(0)("電話自宅").ToString)

                                '金融機関コード
                                strLine2(20) = DQ(myResultDs団員.Rows(0)("金融機関コード").ToString)

                                '金融機関名
                                strLine2(21) = DQ(myResultDs団員.Rows(0)("金融機関名称").ToString)

                                '支店コード
                                strLine2(22) = DQ(myResultDs団員.Rows(0)("支店コード").ToString)

                                '支店名称
                                strLine2(23) = DQ(myResultDs団員.Rows(0)("支店名称").ToString)

                                '預金種目コード
                                strLine2(24) = myResultDs団員.Rows(0)("預金種目").ToString
                                wrkMozi = myResultDs団員.Rows(0)("預金種目").ToString
                                Select Case wrkMozi
                                    Case 1
                                        strLine2(25) = DQ("普通")
                                    Case 2
                                        strLine2(25) = DQ("当座")
                                    Case 4
                                        strLine2(25) = DQ("貯蓄")
                                    Case 9
                                        strLine2(25) = DQ("その他")
                                    Case Else
                                        strLine2(25) = DQ("")
                                End Select

                                '口座番号
                                strLine2(26) = DQ(myResultDs団員.Rows(0)("口座番号").ToString)

                                '口座名義人
                                strLine2(27) = DQ(myResultDs団員.Rows(0)("口座名義人名").ToString)

                                '遺族代表者氏名
                                strLine2(28) = DQ(myResultDs団員.Rows(0)("団員遺族代表者名").ToString)

                                '団員遺族郵便番号
                                strLine2(29) = DQ(myResultDs団員.Rows(0)("団員遺族郵便番号").ToString)

                                '団員遺族住所1
                                strLine2(30) = DQ(myResultDs団員.Rows(0)("団員遺族住所1").ToString)

                                '団員遺族住所2
                                strLine2(31) = DQ(myResultDs団員.Rows(0)("団員遺族住所2").ToString)

                                '勤務先名
                                strLine2(32) = DQ(myResultDs団員.Rows(0)("勤務先名").ToString)

                                '勤務地区分フラグ
                                If myResultDs団員.Rows(0)("勤務地区分フラグ") = True Then
                                    strLine2(33) = DQ("区域内")
                                Else
                                    strLine2(33) = DQ("区域外")
                                End If

                                '勤務先電話番号
                                strLine2(34) = DQ(myResultDs団員.Rows(0)("電話勤務先").ToString)

                                '職業コード
                                strLine2(35) = myResultDs団員.Rows(0)("職業コード").ToString

                                '職業名
                                strLine2(36) = DQ(myResultDs団員.Rows(0)("職業名").ToString)

                                '就業形態コード
                                strLine2(37) = myResultDs団員.Rows(0)("就業形態コード").ToString

                                '就業形態名
                                strLine2(38) = DQ(myResultDs団員.Rows(0)("就業形態名").ToString)

                                'メモ
                                strLine2(39) = DQ(myResultDs団員.Rows(0)("メモ").ToString)
                                strLine2(40) = DQ(myResultDs団員.Rows(0)("メモ2").ToString)
                                strLine2(41) = DQ(myResultDs団員.Rows(0)("メモ3").ToString)
                                strLine2(42) = DQ(myResultDs団員.Rows(0)("メモ4").ToString)
                                strLine2(43) = DQ(myResultDs団員.Rows(0)("メモ5").ToString)
                                strLine2(44) = DQ(myResultDs団員.Rows(0)("メモ6").ToString)
                                strLine2(45) = DQ(myResultDs団員.Rows(0)("メモ7").ToString)
                                strLine2(46) = DQ(myResultDs団員.Rows(0)("メモ8").ToString)
                                strLine2(47) = DQ(myResultDs団員.Rows(0)("メモ9").ToString)
                                strLine2(48) = DQ(myResultDs団員.Rows(0)("メモ10").ToString)
                                strLine2(49) = DQ(myResultDs団員.Rows(0)("メモ11").ToString)
                                strLine2(50) = DQ(myResultDs団員.Rows(0)("メモ12").ToString)

                                ' This row follows the member's retired rows. A member with two
                                ' retirements and current service gets three rows, all with the
                                ' same No.
                                PrintLine(wrtFileHandle, String.Join(",", strLine2))

                            End If

                        End If
                        ' Messages are handled again after each grid row, including unticked rows.
                        System.Windows.Forms.Application.DoEvents()
                        Cursor.Current = Cursors.WaitCursor
                    Next i
                Catch ex As Exception
                    'エラー処理
                    Throw ex
                Finally
                    ' Closed in Finally so the handle from FreeFile is released even when writing
                    ' fails.
                    FileClose(wrtFileHandle)
                    ' Only the last member's tables are still referenced here, because each pass
                    ' of the loop replaced the previous ones.
                    If Not myResultDs勤務情報 Is Nothing Then
                        myResultDs勤務情報.Dispose()
                    End If
                    myResultDs勤務情報 = Nothing
                    If Not myResultDs団員 Is Nothing Then
                        myResultDs団員.Dispose()
                    End If
                    myResultDs団員 = Nothing

                End Try
                '-----------------------------------------------------------------------------------------------------------
                '勤務CSVファイルを作る
                '-----------------------------------------------------------------------------------------------------------
                Try
                    ' Every service period of each ticked member is written, with no base-date
                    ' filter, ordered by start date.
                    myFileName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_勤務情報" & myJpnDate & ".csv"
                    ' FileClose in the previous Finally released the earlier number, so FreeFile
                    ' may return the same number again.
                    wrtFileHandle = FreeFile()
                    FileOpen(wrtFileHandle, myFileName, OpenMode.Output) 'ファイルのオープン

                    Dim sText As String
                    Dim strDollar() As String
                    Dim j As Integer
                    Dim myCntKinmu As Integer

                    myCntKinmu = 0

                    sText = ""
                    ' Nineteen column names, which match strLine sized New String(18) {}.
                    sText = sText & "団員番号,フリガナ氏名,条例階級コード,条例階級名,基礎階級コード,基礎階級名,再入団フラグ,再入団区分名,"
                    ' The retirement reason and relation columns follow the two period dates.
                    sText = sText & "勤務年月日（自）,勤務年月日（至）,退職事由コード,退職事由名,"
                    sText = sText & "号,続柄コード１,続柄名１,氏名１,続柄コード２,続柄名２,氏名２"

                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    PrintLine(wrtFileHandle, String.Join(",", strDollar))
                    ' Nineteen slots, one per header name, replaced with a fresh array for each
                    ' period row.
                    Dim strLine(18) As String
                    Dim newRow As DataRow
                    Dim wkjyoureikaikyu As String

                    ' Rows are read in grid order, so members appear in the same order as in the
                    ' roster file.
                    For i = 0 To pfgrd_個人別名簿.RowCount - 1

                        ' Each ticked member gets one query, and members appear in the grid's
                        ' order.
                        If pfgrd_個人別名簿("選択", i).Value = True Then
                            System.Windows.Forms.Application.DoEvents()
                            Cursor.Current = Cursors.WaitCursor

                            '勤務情報データセットの設定
                            mySqlStr = "SELECT T_団員.消防団コード,T_団員.団員番号,T_団員.カナ氏名,"
                            ' T_勤務情報.* supplies the period columns read by name below, such as 号,
                            ' 氏名1, 氏名2 and the two relation codes.
                            mySqlStr = mySqlStr & "T_勤務情報.*, "
                            mySqlStr = mySqlStr & "T_退職事由コード.退職事由名,"
                            mySqlStr = mySqlStr & "T_続柄コード.続柄名, "
                            mySqlStr = mySqlStr & "T_続柄コード2.続柄名 AS 続柄名2 "
                            mySqlStr = mySqlStr & "FROM T_団員 INNER JOIN "
                            ' The reason name comes through a LEFT JOIN, so a period without a
                            ' matching reason code is still written, with an empty name.
                            mySqlStr = mySqlStr & "(((T_勤務情報 LEFT JOIN T_退職事由コード ON T_勤務情報.退職事由コード = T_退職事由コード.退職事由コード) "
                            ' 続柄コード１ and 続柄コード２ are each joined to the relation code table, so
                            ' 続柄名 and 続柄名2 are the names for those codes.
                            mySqlStr = mySqlStr & " LEFT JOIN T_続柄コード ON T_勤務情報.続柄コード１ = T_続柄コード.続柄コード) "
                            mySqlStr = mySqlStr & " LEFT JOIN T_続柄コード AS T_続柄コード2 ON T_勤務情報.続柄コード２ = T_続柄コード2.続柄コード) "
                            ' Members are joined to their periods with an INNER JOIN, so a member
                            ' without periods writes no line to this file.
                            mySqlStr = mySqlStr & "ON T_団員.内部番号 = T_勤務情報.内部番号 "
                            mySqlStr = mySqlStr & "WHERE T_団員.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value
                            mySqlStr = mySqlStr & " ORDER BY T_勤務情報.自勤務期間"
                            ' The result holds every period of the member, open or closed, in
                            ' order of start date.
                            myResultDs勤務 = myMDB.Query(mySqlStr)

                            For Each newRow In myResultDs勤務.Rows
                                With newRow
                                    ' A fresh array for each period, so no field carries over
                                    ' between rows.
                                    strLine = New String(18) {}

                                    '団員番号
                                    strLine(0) = DQ(VB6Format(StuffChangingLine(.Item("団員番号")), "000000"))

                                    strLine(1) = DQ(.Item("カナ氏名").ToString)

                                    '条例階級コード
                                    strLine(2) = .Item("階級コード").ToString

                                    '条例階級名
                                    If i_kaikyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("階級コード").ToString) Then
                                        ' The rank name is looked up with the brigade code from
                                        ' T_団員 and the period's rank code.
                                        strLine(3) = DQ(i_kaikyuCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("階級コード").ToString))
                                    Else
                                        strLine(3) = DQ("")
                                    End If

                                    '基礎階級コード
                                    wkjyoureikaikyu = ""
                                    ' The basic rank code is found from the brigade and rank code.
                                    ' Its name then comes from the same rank table, keyed by the
                                    ' brigade code and that basic code. With no basic code the key
                                    ' ends in a comma alone, and the name is left empty unless
                                    ' that key exists.
                                    If i_basicKaikyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("階級コード").ToString) Then
                                        ' If the key "12,3" maps to basic code 2, the name lookup
                                        ' below uses the key "12,2".
                                        wkjyoureikaikyu = i_basicKaikyuCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("階級コード").ToString)
                                        ' A code that is found is written as it stands. The
                                        ' not-found case goes through DQ with an empty value.
                                        strLine(4) = wkjyoureikaikyu
                                    Else
                                        strLine(4) = DQ("")
                                    End If

                                    '基礎階級名
                                    If i_kaikyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & wkjyoureikaikyu) Then
                                        strLine(5) = DQ(i_kaikyuCodeHash.Item(.Item("消防団コード").ToString & "," & wkjyoureikaikyu))
                                    Else
                                        strLine(5) = DQ("")
                                    End If

                                    '再入団フラグ
                                    If .Item("再入団フラグ") = True Then
                                        ' A True re-entry flag gives 1 and any other value gives
                                        ' 0. Column 7 names only the True case.
                                        strLine(6) = "1"
                                    Else
                                        strLine(6) = "0"
                                    End If

                                    '再入団区分名
                                    strLine(7) = DQ(IIf(.Item("再入団フラグ"), "再入団", ""))

                                    '勤務年月日（自）
                                    strLine(8) = JpnFormat(.Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                                    '勤務年月日（至）
                                    If IsDBNullEx(.Item("至勤務期間")) = True Then
                                        ' An open period has no end date, so the field is empty.
                                        strLine(9) = ""
                                    Else
                                        strLine(9) = JpnFormat(.Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '退職事由コード
                                    strLine(10) = .Item("退職事由コード").ToString

                                    '退職事由名
                                    strLine(11) = DQ(.Item("退職事由名").ToString)

                                    '号
                                    strLine(12) = .Item("号").ToString

                                    '続柄コード１
                                    strLine(13) = .Item("続柄コード1").ToString

                                    '続柄1名
                                    strLine(14) = DQ(.Item("続柄名").ToString)

                                    '氏名1
                                    strLine(15) = DQ(.Item("氏名1").ToString)

                                    '続柄コード2
                                    strLine(16) = .Item("続柄コード2").ToString

                                    '続柄2名
                                    If IsDBNullEx(.Item("氏名2")) = True Then
                                        ' The second relation name is written only when 氏名2 has a
                                        ' value. Otherwise the field is empty, even if a second
                                        ' relation code exists.
                                        strLine(17) = DQ("")
                                    Else
                                        strLine(17) = DQ(.Item("続柄名2").ToString)
                                    End If

                                    '氏名2
                                    strLine(18) = DQ(.Item("氏名2").ToString)

                                    ' One line for each period row.
                                    PrintLine(wrtFileHandle, String.Join(",", strLine))

                                    myCntKinmu = myCntKinmu + 1
                                End With
                            Next newRow

                        End If

                    Next i

                    '-----------------------------------------------------------------------------------------------------------
                    '除算CSVファイルを作る
                    '-----------------------------------------------------------------------------------------------------------
                Catch ex As Exception
                    ' Re-raised once this Try's Finally has run, so the outermost Catch reports
                    ' the failure and the later files are not started.
                    Throw ex
                Finally
                    If Not myResultDs勤務 Is Nothing Then
                        myResultDs勤務.Dispose()
                    End If
                    myResultDs勤務 = Nothing
                    ' The file is closed after the table is disposed, and it keeps any lines
                    ' written before a failure.
                    FileClose(wrtFileHandle)
                End Try

                Try
                    ' Deduction periods of each ticked member, ordered by start date. An open
                    ' deduction has an empty end date.
                    myFileName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_除算情報" & myJpnDate & ".csv"
                    ' A new file number for the deduction file.
                    wrtFileHandle = FreeFile()
                    FileOpen(wrtFileHandle, myFileName, OpenMode.Output) 'ファイルのオープン

                    Dim sText As String
                    Dim strDollar() As String
                    Dim myCntJyosann As Integer
                    Dim j As Integer

                    myCntJyosann = 0
                    sText = ""
                    ' Six column names, matching the six slots of the line buffer below.
                    sText = sText & "団員番号,フリガナ氏名,除算理由コード,除算理由名,除算年月日（自）,除算年月日（至）"

                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    PrintLine(wrtFileHandle, String.Join(",", strDollar))

                    Dim strLine(5) As String
                    Dim newRow1 As DataRow

                    For i = 0 To pfgrd_個人別名簿.RowCount - 1

                        If pfgrd_個人別名簿("選択", i).Value = True Then
                            System.Windows.Forms.Application.DoEvents()
                            Cursor.Current = Cursors.WaitCursor

                            '除算情報データセットの設定
                            mySqlStr = "SELECT T_団員.消防団コード,T_団員.団員番号,T_団員.カナ氏名,T_除算情報.* "
                            ' The comma join with the WHERE condition keeps only members that have
                            ' deduction rows, so a member without deductions writes nothing.
                            mySqlStr = mySqlStr & "FROM T_団員,T_除算情報 WHERE T_団員.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value
                            mySqlStr = mySqlStr & "  AND T_団員.内部番号 = T_除算情報.内部番号 "
                            mySqlStr = mySqlStr & " ORDER BY T_除算情報.自除算年月日"

                            myResultDs除算 = myMDB.Query(mySqlStr)

                            ' One line for each deduction period.
                            For Each newRow1 In myResultDs除算.Rows
                                With newRow1
                                    strLine = New String(5) {}

                                    '団員番号
                                    strLine(0) = DQ(VB6Format(StuffChangingLine(.Item("団員番号")), "000000"))

                                    strLine(1) = DQ(.Item("カナ氏名").ToString)

                                    '除算理由コード
                                    strLine(2) = .Item("除算理由コード").ToString

                                    '除算理由名
                                    If i_jyosanRiyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("除算理由コード").ToString) Then
                                        ' The reason name comes from the table loaded at the
                                        ' start, keyed by the member's brigade code.
                                        strLine(3) = DQ(i_jyosanRiyuCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("除算理由コード").ToString))
                                    Else
                                        strLine(3) = DQ("")
                                    End If

                                    '除算年月日（自）
                                    strLine(4) = JpnFormat(.Item("自除算年月日"), "yyyy/MM/dd", "ggge年M月d日")

                                    '除算年月日（至）
                                    If IsDBNullEx(.Item("至除算年月日")) = True Then
                                        ' An open deduction has no end date, so the field is
                                        ' empty.
                                        strLine(5) = ""
                                    Else
                                        strLine(5) = JpnFormat(.Item("至除算年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    PrintLine(wrtFileHandle, String.Join(",", strLine))

                                    myCntJyosann = myCntJyosann + 1
                                End With
                            Next newRow1
                        End If
                    Next i

                    '-----------------------------------------------------------------------------------------------------------
                    '支給CSVファイルを作る
                    '-----------------------------------------------------------------------------------------------------------
                Catch ex As Exception
                    Throw ex
                Finally
                    If Not myResultDs除算 Is Nothing Then
                        myResultDs除算.Dispose()
                    End If
                    myResultDs除算 = Nothing
                    ' The file is closed even after a failure, keeping the lines written so far.
                    FileClose(wrtFileHandle)
                End Try

                Try
                    ' Payment records of each ticked member, with the retirement date taken from
                    ' the service period whose start equals the payment's start date.
                    myFileName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_支給情報" & myJpnDate & ".csv"
                    ' A new file number for the payment file.
                    wrtFileHandle = FreeFile()
                    FileOpen(wrtFileHandle, myFileName, OpenMode.Output) 'ファイルのオープン

                    Dim sText As String
                    Dim strDollar() As String
                    Dim myCntSikyu As Integer
                    Dim j As Integer

                    myCntSikyu = 0
                    sText = ""
                    ' Seventeen column names. The two amount columns are headed as thousands of
                    ' yen, and the stored values are written unchanged.
                    sText = sText & "団員番号,フリガナ氏名,退職年月日,差額請求フラグ,差額請求区分名,請求作業日,"
                    sText = sText & "請求基礎階級コード,請求基礎階級名,請求勤務年数,請求勤務月数,請求金額（千円）,"
                    sText = sText & "退職報償金支給年月日,支給基礎階級コード,支給基礎階級名,支給勤務年数,支給勤務月数,支給金額（千円）"

                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    PrintLine(wrtFileHandle, String.Join(",", strDollar))

                    ' Seventeen slots, one per header name.
                    Dim strLine(16) As String
                    Dim newRow2 As DataRow
                    For i = 0 To pfgrd_個人別名簿.RowCount - 1

                        If pfgrd_個人別名簿("選択", i).Value = True Then
                            System.Windows.Forms.Application.DoEvents()
                            Cursor.Current = Cursors.WaitCursor

                            '支給情報データセットの設定
                            mySqlStr = "SELECT T_団員.消防団コード,T_団員.団員番号,T_団員.カナ氏名,T_支給情報.*,T_勤務情報.至勤務期間 "
                            ' Three tables are joined on the internal number, so a member without
                            ' payment rows writes nothing to this file.
                            mySqlStr = mySqlStr & "FROM T_団員,T_支給情報,T_勤務情報 WHERE T_団員.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value
                            mySqlStr = mySqlStr & "  AND T_団員.内部番号 = T_支給情報.内部番号 "
                            ' The service-period table is joined so that the retirement date can
                            ' be read from the matching period.
                            mySqlStr = mySqlStr & "  AND T_団員.内部番号 = T_勤務情報.内部番号 "
                            ' This is an inner join on the start date, so a payment whose start
                            ' date matches no service period is left out.
                            mySqlStr = mySqlStr & "  AND T_勤務情報.自勤務期間 =T_支給情報.自勤務年月日"
                            ' Ordered by period start and then by line number, so several lines
                            ' for one period stay together.
                            mySqlStr = mySqlStr & " ORDER BY T_支給情報.自勤務年月日,T_支給情報.明細番号"

                            myResultDs支給 = myMDB.Query(mySqlStr)

                            For Each newRow2 In myResultDs支給.Rows
                                With newRow2
                                    strLine = New String(16) {}

                                    '団員番号
                                    strLine(0) = DQ(VB6Format(StuffChangingLine(.Item("団員番号")), "000000"))

                                    strLine(1) = DQ(.Item("カナ氏名").ToString)

                                    '退職年月日
                                    If IsDBNullEx(.Item("至勤務期間")) = True Then
                                        ' The retirement date is the matched period's end date,
                                        ' and an open period gives an empty field.
                                        strLine(2) = ""
                                    Else
                                        strLine(2) = JpnFormat(.Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '差額請求フラグ
                                    If .Item("差額請求フラグ") = True Then
                                        ' A True difference-claim flag gives 1 and 差額請求. Any other
                                        ' value gives 0 and 通常請求.
                                        strLine(3) = "1"
                                        strLine(4) = DQ("差額請求")
                                    Else
                                        strLine(3) = "0"
                                        strLine(4) = DQ("通常請求")
                                    End If

                                    '請求作業日
                                    If IsDBNullEx(.Item("請求作業日")) = True Then
                                        ' A missing claim work date gives an empty field.
                                        strLine(5) = ""
                                    Else
                                        strLine(5) = JpnFormat(.Item("請求作業日"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '請求基礎階級コード
                                    strLine(6) = .Item("請求基礎階級コード").ToString

                                    '請求基礎階級名
                                    If i_kaikyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("請求基礎階級コード").ToString) Then
                                        ' The claim basic rank and the payment basic rank each
                                        ' take their name from the rank-name table, keyed by the
                                        ' member's brigade code.
                                        strLine(7) = DQ(i_kaikyuCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("請求基礎階級コード").ToString))
                                    Else
                                        strLine(7) = DQ("")
                                    End If

                                    '請求年数 
                                    strLine(8) = .Item("請求年数").ToString

                                    '請求月数 
                                    strLine(9) = .Item("請求月数").ToString

                                    '請求金額の取得 
                                    strLine(10) = .Item("請求金額").ToString

                                    '退職報償金支給年月日
                                    If IsDBNullEx(.Item("退職報償金支給年月日")) = True Then
                                        ' A claim not yet paid has no payment date, so the field
                                        ' is empty.
                                        strLine(11) = ""
                                    Else
                                        strLine(11) = JpnFormat(.Item("退職報償金支給年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If

                                    '支給基礎階級コード
                                    strLine(12) = .Item("支給基礎階級コード").ToString

                                    '支給基礎階級名
                                    If i_kaikyuCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("支給基礎階級コード").ToString) Then
                                        strLine(13) = DQ(i_kaikyuCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("支給基礎階級コード").ToString))
                                    Else
                                        strLine(13) = DQ("")
                                    End If

                                    '支給対象年数
                                    strLine(14) = .Item("支給対象年数").ToString

                                    '支給対象月数
                                    strLine(15) = .Item("支給対象月数").ToString

                                    '支給金額の取得 
                                    strLine(16) = .Item("支給金額").ToString

                                    ' One line for each payment row.
                                    PrintLine(wrtFileHandle, String.Join(",", strLine))

                                    myCntSikyu = myCntSikyu + 1
                                End With
                            Next newRow2
                        End If
                    Next i

                    '-----------------------------------------------------------------------------------------------------------
                    '表彰CSVファイルを作る
                    '-----------------------------------------------------------------------------------------------------------
                Catch ex As Exception
                    Throw ex
                Finally
                    If Not myResultDs支給 Is Nothing Then
                        myResultDs支給.Dispose()
                    End If
                    myResultDs支給 = Nothing
                    FileClose(wrtFileHandle)
                End Try

                Try
                    ' Awards of each ticked member, ordered by award date and then award code.
                    myFileName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_表彰情報" & myJpnDate & ".csv"
                    ' A new file number for the awards file.
                    wrtFileHandle = FreeFile()
                    FileOpen(wrtFileHandle, myFileName, OpenMode.Output) 'ファイルのオープン

                    Dim sText As String
                    Dim strDollar() As String
                    Dim myCntHyosho As Integer
                    Dim j As Integer

                    myCntHyosho = 0
                    sText = ""
                    ' Five column names, matching the five slots of the line buffer below.
                    sText = sText & "団員番号,フリガナ氏名,表彰コード,表彰名,授与年月日"

                    strDollar = sText.Split(",")
                    For j = 0 To strDollar.Length - 1
                        strDollar(j) = DQ(strDollar(j))
                    Next j

                    PrintLine(wrtFileHandle, String.Join(",", strDollar))

                    Dim strLine(4) As String
                    Dim newRow3 As DataRow
                    For i = 0 To pfgrd_個人別名簿.RowCount - 1

                        If pfgrd_個人別名簿("選択", i).Value = True Then
                            System.Windows.Forms.Application.DoEvents()
                            Cursor.Current = Cursors.WaitCursor

                            '表彰情報データセットの設定
                            mySqlStr = "SELECT T_団員.消防団コード,T_団員.団員番号,T_団員.カナ氏名,T_表彰情報.* "
                            ' The comma join with the WHERE condition keeps only members that have
                            ' award rows, so a member without awards writes nothing.
                            mySqlStr = mySqlStr & "FROM T_団員,T_表彰情報 WHERE T_団員.内部番号 = " & pfgrd_個人別名簿("内部番号", i).Value
                            mySqlStr = mySqlStr & "  AND T_団員.内部番号 = T_表彰情報.内部番号 "
                            ' Two awards on the same date are ordered by award code.
                            mySqlStr = mySqlStr & " ORDER BY T_表彰情報.授与年月日, T_表彰情報.表彰コード"

                            myResultDs表彰 = myMDB.Query(mySqlStr)

                            For Each newRow3 In myResultDs表彰.Rows
                                With newRow3
                                    strLine = New String(4) {}

                                    '団員番号
                                    strLine(0) = DQ(VB6Format(StuffChangingLine(.Item("団員番号")), "000000"))

                                    strLine(1) = DQ(.Item("カナ氏名").ToString)
                                    '表彰コード
                                    strLine(2) = .Item("表彰コード").ToString

                                    '表彰名
                                    If i_hyoushouCodeHash.ContainsKey(.Item("消防団コード").ToString & "," & .Item("表彰コード").ToString) Then
                                        ' An unknown award code gives an empty name instead of an
                                        ' error.
                                        strLine(3) = DQ(i_hyoushouCodeHash.Item(.Item("消防団コード").ToString & "," & .Item("表彰コード").ToString))
                                    Else
                                        strLine(3) = DQ("")
                                    End If

                                    '授与年月日
                                    If IsDBNullEx(.Item("授与年月日")) = True Then
                                        ' A missing award date gives an empty field.
                                        strLine(4) = ""
                                    Else
                                        strLine(4) = JpnFormat(.Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If


                                    PrintLine(wrtFileHandle, String.Join(",", strLine))
                                    myCntHyosho = myCntHyosho + 1
                                End With
                            Next newRow3
                        End If
                    Next i

                    '-----------------------------------------------------------------------------------------------------------
                Catch ex As Exception
                    Throw ex
                Finally
                    If Not myResultDs表彰 Is Nothing Then
                        myResultDs表彰.Dispose()
                    End If
                    myResultDs表彰 = Nothing
                    ' The last file is closed in its own Finally, before the outer cleanup runs.
                    FileClose(wrtFileHandle)
                End Try

            Catch ex As Exception
                ' Re-raised to the outermost Catch, which reports it through gs_システムエラー処理 with
                ' False.
                Throw ex
            Finally
                ' The connection is closed whether the files were written or not.
                myMDB.DisConnect()
                ' The outer cleanup disposes any table still referenced. One example is the
                ' brigade table, when the roster file failed before its headcount was read.
                If Not myResultDs消防団 Is Nothing Then
                    myResultDs消防団.Dispose()
                    myResultDs消防団 = Nothing
                End If

                If Not myResultDs勤務情報 Is Nothing Then
                    myResultDs勤務情報.Dispose()
                    myResultDs勤務情報 = Nothing
                End If

                If Not myResultDs団員 Is Nothing Then
                    myResultDs団員.Dispose()
                    myResultDs団員 = Nothing
                End If

                If Not myResultDs勤務 Is Nothing Then
                    myResultDs勤務.Dispose()
                    myResultDs勤務 = Nothing
                End If

                If Not myResultDs支給 Is Nothing Then
                    myResultDs支給.Dispose()
                    myResultDs支給 = Nothing
                End If

                If Not myResultDs除算 Is Nothing Then
                    myResultDs除算.Dispose()
                    myResultDs除算 = Nothing
                End If

                If Not myResultDs団員 Is Nothing Then
                    myResultDs団員.Dispose()
                    myResultDs団員 = Nothing
                End If

                If Not myResultDs表彰 Is Nothing Then
                    myResultDs表彰.Dispose()
                    myResultDs表彰 = Nothing
                End If

                ' Only the last code table read is still referenced through this variable.
                If Not myDataSet2Rd Is Nothing Then
                    myDataSet2Rd.Dispose()
                    myDataSet2Rd = Nothing
                End If

                ' The lookup tables are released whether or not the files were written.
                i_kaikyuCodeHash = Nothing
                i_shozokuCodeHash = Nothing
                i_jyosanRiyuCodeHash = Nothing
                i_hyoushouCodeHash = Nothing
                i_basicKaikyuCodeHash = Nothing
            End Try

            ' Reached only when all five files were written without an exception.
            Call gs_変更灰色(Me)
            ' This text replaces the processing message, so the Finally below leaves it on screen.
            lbl_メッセージ.Text = "処理が終了しました。"

        Catch ex As Exception
            'エラー処理
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' The message still reads "processing" only when the run failed before finishing, so
            ' it is cleared. A successful run keeps the completion message.
            If lbl_メッセージ.Text = "処理中です。お待ち下さい。" Then
                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = ""
            End If

            ' The default cursor is restored on every exit path.
            Cursor.Current = Cursors.Default
            ' Runs on every exit path, including cancellation and errors.
            Me.Enabled = True
        End Try

    End Sub

End Class
