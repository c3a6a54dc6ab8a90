' Writes two statistics reports as CSV files into a folder under the application path, each named
' after the brigade plus a time stamp. Both use the same layout: a header row, a row holding the
' base date, municipality name and brigade name, a blank line, a column title row, one row per
' unit, and a closing 合計 row of column sums. The service-years report takes ready-made counts from
' a DataTable and uses the caller's open database. The affiliation/occupation report opens its own
' connection, builds its titles from the occupation and employment-form code tables, and counts
' current members for each two-character affiliation prefix. GetMemberName supplies the row label
' for each prefix.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports GrapeCity.Win.Editors

Partial Friend Class frm3020統計印刷
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to their events; the methods here do not
    ''' touch them.
    ''' </summary>
    Public WithEvents cmd_所属出力 As System.Windows.Forms.Button
    Public WithEvents cmd_新任状況出力 As System.Windows.Forms.Button
    Public WithEvents cmd_在職出力 As System.Windows.Forms.Button
    Public WithEvents cmd_表彰状況出力 As System.Windows.Forms.Button
    Public WithEvents cmd_退職状況出力 As System.Windows.Forms.Button
    Public WithEvents cmd_年齢別出力 As System.Windows.Forms.Button

    '--------------------------------------------------------------------------------
    '   共通変数
    '--------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------
    '   共通関数
    '-------------------------------------------------------------------------------- 
    '機能      :所属名を取得する
    '返り値    :所属名
    '引数      :ARG1 = DBクラス
    '--------------------------------------------------------------------------------
    Private Function GetMemberName(ByVal db As MdbAccess, ByVal intCode As Integer, ByVal strCode As String) As String
        '具体的な処理

        Dim strSQL As String
        Dim Rs As DataTable = Nothing
        ' Stays empty when no row matches, so an unknown code yields an empty label rather than an
        ' error.
        Dim sMemberName As String = ""

        Try

            strSQL = ""

            strSQL = strSQL & "SELECT DISTINCT" _
                            & " T_所属コード.所属名 "
            strSQL = strSQL & "FROM T_所属コード "
            strSQL = strSQL & "WHERE " _
                               & "T_所属コード.消防団コード = " & intCode
            ' Single quotes in the code are doubled so the value stays one string literal; intCode
            ' is inserted as a bare number.
            strSQL = strSQL & " AND " _
                               & "T_所属コード.所属コード = '" & Replace(strCode, "'", "''") & "'"
            Rs = db.Query(strSQL)

            If Rs.Rows.Count <> 0 Then
                ' Only the first row is read; DISTINCT folds duplicate rows that carry the same
                ' name, and with no ORDER BY the database decides which name comes first when
                ' several differ.
                sMemberName = Rs.Rows(0)("所属名")

            End If

            Return sMemberName

        Catch ex As Exception
            Throw ex
        Finally
            If Rs IsNot Nothing Then
                Rs.Dispose()
            End If
            Rs = Nothing
        End Try

    End Function

    '--------------------------------------------------------------------------------
    '   在職年数別消防団員数調
    '--------------------------------------------------------------------------------
    '機能      :CSVファイルを作成する
    '--------------------------------------------------------------------------------
    Private Sub 在職年数別消防団員数出力(ByVal db As MdbAccess, ByVal dtAddRpt As DataTable)
        '具体的な処理
        Dim i As Integer, iFile As Integer, iRec As Integer
        Dim intRecTemp() As Integer, intRecTotal() As Integer
        Dim csvPath As String, csvFile As String
        Dim csvLine As String = ""
        ' strTitle's three cells sit above the base date, municipality and brigade values written
        ' next; strTitle2's nine titles match the unit name plus the eight counts of each data
        ' row.
        Dim strTitle() As String = {"基準日", "市町村名", "消防団名"},
            strTitle2() As String = {"分団名",
                                    "計（分団団員数）",
                                    "在職5年未満団員数",
                                    "在職5年以上10年未満団員数",
                                    "在職10年以上15年未満団員数",
                                    "在職15年以上20年未満団員数",
                                    "在職20年以上25年未満団員数",
                                    "在職25年以上30年未満団員数",
                                    "在職30年以上団員数"}


        ' Index 0 holds the row total and indexes 1 to 7 hold the seven service-year bands, in
        ' strTitle2 order; intRecTotal sums each index across all units and starts at zero after
        ' ReDim.
        ReDim intRecTemp(7)
        ReDim intRecTotal(7)

        Try
            '//  ファイル名の作成
            csvPath = GetAppPath() & mstrCSVDir
            '//  使われるフォルダにファイルが存在しない場合は作成する
            If System.IO.Directory.Exists(csvPath) = False Then
                System.IO.Directory.CreateDirectory(csvPath)
            End If

            ' The name joins the brigade name, the report name and a yyyyMMddHHmmss stamp, so runs
            ' in different seconds write separate files.
            csvFile = gstr消防団名 & "_在職年数別消防団員数"
            csvFile = csvFile & VB6Format(Now, "yyyyMMddHHmmss") & ".csv"


            iFile = FreeFile()

            ' OpenMode.Output creates or truncates the file; the Finally block closes the handle
            ' even when a later step throws.
            FileOpen(iFile, csvPath & "\" & csvFile, OpenMode.Output)

            csvLine = ""
            For i = 0 To strTitle.Length - 1
                csvLine = csvLine & DQ(strTitle(i))
                If i <> strTitle.Length - 1 Then csvLine = csvLine & mstrDelimit
            Next
            PrintLine(iFile, csvLine)

            ' The base date is written through JpnFormat and, unlike the two names, is not passed
            ' through DQ.
            csvLine = ""
            '基準日
            csvLine = csvLine & JpnFormat(imdte_在職年基準日.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            '市町村名
            csvLine = csvLine & DQ(GetOrganizationName(db)) & mstrDelimit
            '消防団名
            csvLine = csvLine & DQ(gstr消防団名)

            PrintLine(iFile, csvLine)
            PrintLine(iFile, "")

            'タイトル
            csvLine = ""
            For i = 0 To strTitle2.Length - 1
                csvLine = csvLine & DQ(strTitle2(i))
                If i <> strTitle2.Length - 1 Then csvLine = csvLine & mstrDelimit
            Next
            PrintLine(iFile, csvLine)


            ' Each row must carry 分団名 and the seven band columns; CInt throws on DBNull or
            ' non-numeric values, ending the report. With no rows, only the 合計 line of zeros
            ' follows the titles.
            For iRec = 0 To dtAddRpt.Rows.Count - 1
                intRecTemp(0) = 0
                intRecTemp(1) = CInt(dtAddRpt.Rows(iRec)("未満5"))
                intRecTemp(2) = CInt(dtAddRpt.Rows(iRec)("以上5"))
                intRecTemp(3) = CInt(dtAddRpt.Rows(iRec)("以上10"))
                intRecTemp(4) = CInt(dtAddRpt.Rows(iRec)("以上15"))
                intRecTemp(5) = CInt(dtAddRpt.Rows(iRec)("以上20"))
                intRecTemp(6) = CInt(dtAddRpt.Rows(iRec)("以上25"))
                intRecTemp(7) = CInt(dtAddRpt.Rows(iRec)("以上30"))
                ' Example: 未満5=3, 以上5=2 and the rest 0 give intRecTemp(0)=5, so the line reads the
                ' unit name followed by 5,3,2,0,0,0,0,0.
                For i = 1 To intRecTemp.Length - 1
                    intRecTemp(0) = intRecTemp(0) + intRecTemp(i)
                Next
                csvLine = ""

                '分団名
                csvLine = csvLine & DQ(CStr(dtAddRpt.Rows(iRec)("分団名"))) & mstrDelimit


                For i = 0 To intRecTemp.Length - 1
                    csvLine = csvLine & CStr(intRecTemp(i))
                    If i <> intRecTemp.Length - 1 Then csvLine = csvLine & mstrDelimit

                Next
                PrintLine(iFile, csvLine)

                ' Running totals per column, so the first number of the 合計 row is the sum of all
                ' unit totals.
                For i = 0 To intRecTemp.Length - 1
                    intRecTotal(i) = intRecTotal(i) + intRecTemp(i)
                Next
            Next

            csvLine = ""
            csvLine = csvLine & DQ("合計") & mstrDelimit

            For i = 0 To intRecTotal.Length - 1
                csvLine = csvLine & CStr(intRecTotal(i))
                If i <> intRecTotal.Length - 1 Then csvLine = csvLine & mstrDelimit

            Next
            PrintLine(iFile, csvLine)


        Catch ex As Exception
            Throw ex
        Finally
            ' Only the file is closed here; the database connection belongs to the caller and
            ' stays open.
            FileClose(iFile)

        End Try
    End Sub

    '機能      :分団タイトル作成
    '--------------------------------------------------------------------------------
    Private Function CreateTitleFor所属部門別職業調(ByVal db As MdbAccess, ByRef strTitle As String, ByRef int職業Cnt As Integer, ByRef int就業Cnt As Integer) As Boolean

        Dim intLoopCnt As Integer

        Dim Rs As DataTable = Nothing
        Dim Rs2 As DataTable = Nothing

        ' Builds the column title line into strTitle and reports through int職業Cnt and int就業Cnt how
        ' many occupation and employment-form columns it wrote. The caller sizes its count arrays
        ' from these two numbers, so title columns and data columns line up only because both come
        ' from the same code tables.
        Try

            '変数領域の初期化
            strTitle = ""
            int職業Cnt = 0
            int就業Cnt = 0

            strTitle = strTitle & DQ("分団名") & mstrDelimit
            strTitle = strTitle & DQ("計（分団団員数）") & mstrDelimit
            '*****職業分類を取得して、*****
            Try
                Dim strSQL As String
                Dim csvLine As String

                ' Ordering by 職業コード keeps the title order in step with the caller, which uses the
                ' occupation code directly as the array slot.
                strSQL = "SELECT 職業名 FROM T_職業コード ORDER BY 職業コード"

                Rs2 = db.Query(strSQL)

                'レコードが存在する場合
                If Rs2.Rows.Count <> 0 Then

                    intLoopCnt = 0
                    While Rs2.Rows.Count <> intLoopCnt

                        csvLine = "職業別消防団員数（" & Rs2.Rows(intLoopCnt)("職業名") & "）"
                        strTitle = strTitle & DQ(csvLine)
                        If intLoopCnt <> (Rs2.Rows.Count - 1) Then
                            strTitle = strTitle & mstrDelimit
                        End If

                        intLoopCnt = intLoopCnt + 1

                    End While
                    ' Equals the number of rows read; it stays 0 when the table is empty.
                    int職業Cnt = intLoopCnt

                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Rs2 IsNot Nothing Then
                    Rs2.Dispose()
                End If
                Rs2 = Nothing
            End Try

            '*****就業形態を取得して、*****
            Try
                Dim strSQL As String
                Dim csvLine As String

                ' Ordered by code because the caller puts 就業形態コード minus one into the column of the
                ' same position.
                strSQL = "SELECT 就業形態名 FROM T_就業形態コード ORDER BY 就業形態コード"

                Rs = db.Query(strSQL)

                'レコードが存在しない場合はそのまま終了
                If Rs.Rows.Count <> 0 Then

                    intLoopCnt = 0
                    ' The separator joining the occupation group to the employment group is
                    ' written only when at least one employment form exists; with none, the line
                    ' ends right after the last occupation title.
                    strTitle = strTitle & mstrDelimit
                    '就業形態ごとにループ
                    While Rs.Rows.Count <> intLoopCnt

                        csvLine = "就業形態別消防団員数（" & Rs.Rows(intLoopCnt)("就業形態名") & "）"
                        strTitle = strTitle & DQ(csvLine)
                        If intLoopCnt <> (Rs.Rows.Count - 1) Then
                            strTitle = strTitle & mstrDelimit
                        End If

                        intLoopCnt = intLoopCnt + 1

                    End While

                    int就業Cnt = intLoopCnt

                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Rs IsNot Nothing Then
                    Rs.Dispose()
                End If
                Rs = Nothing
            End Try


        Catch ex As Exception
            Throw ex
        End Try


    End Function

    '--------------------------------------------------------------------------------
    '   所属部門別職業調
    '--------------------------------------------------------------------------------
    '機能      :CSVファイルを作成する
    '--------------------------------------------------------------------------------
    Private Sub 所属部門別職業調出力()
        '具体的な処理
        Dim strSQL As String
        Dim i As Integer, iFile As Integer, iRec As Integer
        Dim csvPath As String, csvFile As String
        Dim csvLine As String = ""
        Dim strTitle() As String = {"基準日", "市町村名", "消防団名"},
            strCode As String, intCode As Integer
        Dim int職業Cnt As Integer, int就業Cnt As Integer
        ' Unlike the service-years report, this method owns its connection: it connects below and
        ' disconnects in the outer Finally.
        Dim db As New MdbAccess
        Dim Rs As DataTable = Nothing
        Dim Rs2 As DataTable = Nothing

        Dim int団員職業 As Integer
        Dim int団員勤務 As Integer
        Dim intTotalKousei() As Integer
        Dim intKousei() As Integer
        Dim intTotalkinmusha() As Integer
        Dim intkinmusha() As Integer
        Try
            '//  ファイル名の作成
            csvPath = GetAppPath() & mstrCSVDir
            '//  使われるフォルダにファイルが存在しない場合は作成する
            If System.IO.Directory.Exists(csvPath) = False Then
                System.IO.Directory.CreateDirectory(csvPath)
            End If

            csvFile = gstr消防団名 & "_所属部門別職業調"
            csvFile = csvFile & VB6Format(Now, "yyyyMMddHHmmss") & ".csv"


            iFile = FreeFile()

            FileOpen(iFile, csvPath & "\" & csvFile, OpenMode.Output)

            ' Execution carries on after gs_システムエラー処理 returns; nothing here skips the queries that
            ' follow.
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, "所属部門別職業調出力", True, "")
            End If
            '//-------------------------------------------------------------------------
            '//  CSV ファイル編集
            '//-------------------------------------------------------------------------
            csvLine = ""
            For i = 0 To strTitle.Length - 1
                csvLine = csvLine & DQ(strTitle(i))
                If i <> strTitle.Length - 1 Then csvLine = csvLine & mstrDelimit
            Next
            PrintLine(iFile, csvLine)

            csvLine = ""
            '基準日
            csvLine = csvLine & JpnFormat(imdte_所属基準日.Value, "yyyy/MM/dd", "ggge年M月d日") & mstrDelimit
            '市町村名
            csvLine = csvLine & DQ(GetOrganizationName(db)) & mstrDelimit
            '消防団名
            csvLine = csvLine & DQ(gstr消防団名)

            PrintLine(iFile, csvLine)
            PrintLine(iFile, "")

            ' Must run before the ReDim calls, because the counts it returns size the arrays; its
            ' title line comes back through csvLine.
            Call CreateTitleFor所属部門別職業調(db, csvLine, int職業Cnt, int就業Cnt)

            PrintLine(iFile, csvLine)

            ' intKousei gets int職業Cnt+1 slots: slot 0 for the unit total and slots 1 to int職業Cnt
            ' indexed directly by 職業コード, so codes outside 0..int職業Cnt throw. intkinmusha gets
            ' int就業Cnt slots indexed by 就業形態コード minus one. With 5 occupations, for example,
            ' intKousei has 6 slots.
            ReDim intKousei(int職業Cnt)
            ReDim intTotalKousei(int職業Cnt)
            ReDim intkinmusha(int就業Cnt - 1)
            ReDim intTotalkinmusha(int就業Cnt - 1)
            Try
                ' Each distinct two-character prefix of 所属コード within this brigade becomes one
                ' output row.
                strSQL = "SELECT DISTINCT 消防団コード, LEFT(所属コード, 2) AS 大分類 FROM T_所属コード WHERE 消防団コード = " & gstr消防団コード & ""

                Rs2 = db.Query(strSQL)
                i = 0
                While Rs2.Rows.Count <> i
                    strCode = Rs2.Rows(i)("大分類")
                    intCode = Rs2.Rows(i)("消防団コード")
                    '［職業分類別員数情報配列］をクリア
                    For iRec = 0 To intKousei.Length - 1
                        intKousei(iRec) = 0
                    Next
                    '［就業形態別員数情報配列］をクリア
                    For iRec = 0 To intkinmusha.Length - 1
                        intkinmusha(iRec) = 0
                    Next

                    Try
                        strSQL = "SELECT T_団員.所属コード, T_団員.内部番号, T_団員.消防団コード, T_団員.職業コード, T_団員.就業形態コード FROM T_団員 INNER JOIN T_勤務情報 ON T_団員.内部番号 = T_勤務情報.内部番号"
                        ' Selects members of this prefix whose service started on or before the
                        ' base date and who are still serving on it: service ending after it, with
                        ' no end, or ending on it with the retirement flag False. AND binds
                        ' tighter than OR, so the flag is tested only in the ends-on-the-date
                        ' case. Dates go in as #M/d/yyyy# literals.
                        strSQL = strSQL & " WHERE T_団員.消防団コード = " & gstr消防団コード _
                                        & " AND LEFT(T_団員.所属コード, 2) = '" & Replace(strCode, "'", "''") & "'" _
                                        & " AND T_勤務情報.自勤務期間 <= #" & VB6Format(imdte_所属基準日.Value, "M/d/yyyy") & "#" _
                                        & " And ((T_勤務情報.至勤務期間 > #" & VB6Format(imdte_所属基準日.Value, "M/d/yyyy") & "#" _
                                                & " Or (T_勤務情報.至勤務期間 Is Null)" _
                                                & " OR (T_勤務情報.至勤務期間 = #" & VB6Format(imdte_所属基準日.Value, "M/d/yyyy") & "#)" _
                                                & " and T_勤務情報.退職フラグ = False )" _
                                          & ")"
                        strSQL = strSQL & " ORDER BY T_団員.所属コード, T_団員.内部番号 "
                        Rs = db.Query(strSQL)

                        '//--------------------------------------------------
                        '//  職業別・就業形態別員数のカウント
                        '//--------------------------------------------------
                        '団員登録を取得
                        iRec = 0
                        While Rs.Rows.Count <> iRec
                            '配列の番号化
                            int団員職業 = Rs.Rows(iRec)("職業コード")
                            intKousei(int団員職業) = intKousei(int団員職業) + 1
                            ' Example: with 18 occupations, a member with 職業コード 14 adds 1 to slot
                            ' 14 and 1 to slot 13; with 5 occupations, code 2 also adds 1 to slot
                            ' 1.
                            If int職業Cnt = 18 And int団員職業 = 14 _
                            Or int職業Cnt = 5 And int団員職業 = 2 Then
                                int団員職業 = int団員職業 - 1
                                intKousei(int団員職業) = intKousei(int団員職業) + 1
                            End If

                            ' 就業形態コード 1 maps to slot 0; a code of 0 or one above int就業Cnt falls
                            ' outside the array and throws.
                            int団員勤務 = Rs.Rows(iRec)("就業形態コード") - 1
                            intkinmusha(int団員勤務) = intkinmusha(int団員勤務) + 1
                            iRec = iRec + 1
                        End While

                        '職業別員数の合計を０番目に集計
                        For iRec = 1 To intKousei.Length - 1
                            ' Column 14 (or column 2 when there are 5 occupations) is kept out of
                            ' the total. This way a member counted twice above adds only once to
                            ' column 0. With any other number of occupations every column adds.
                            If Not (int職業Cnt = 18 And iRec = 14 _
                            Or int職業Cnt = 5 And iRec = 2) Then
                                intKousei(0) = intKousei(0) + intKousei(iRec)
                            End If

                        Next
                        '職業別合計員数計
                        For iRec = 0 To intKousei.Length - 1
                            ' Folds this unit's counts, including its slot-0 total, into the
                            ' running totals for the 合計 row.
                            intTotalKousei(iRec) = intTotalKousei(iRec) + intKousei(iRec)

                        Next
                        '勤務形態別合計員数計
                        For iRec = 0 To intkinmusha.Length - 1
                            intTotalkinmusha(iRec) = intTotalkinmusha(iRec) + intkinmusha(iRec)
                        Next


                    Catch ex As Exception
                        Throw ex
                    Finally
                        If Rs IsNot Nothing Then
                            Rs.Dispose()
                        End If
                        Rs = Nothing
                    End Try


                    '所属部別設定
                    csvLine = ""
                    ' The row label is the 所属名 whose code is the prefix followed by "0000"; when
                    ' no such record exists, the cell is built from an empty name.
                    csvLine = csvLine & DQ(GetMemberName(db, intCode, strCode & "0000")) & mstrDelimit

                    '合計員数
                    '職業数用のデータ数表示
                    For iRec = 0 To intKousei.Length - 1
                        csvLine = csvLine & CStr(intKousei(iRec))
                        ' Every occupation cell, including the last, is followed by a delimiter,
                        ' because the employment-form cells continue on the same line.
                        csvLine = csvLine & mstrDelimit
                    Next

                    For iRec = 0 To intkinmusha.Length - 1
                        csvLine = csvLine & CStr(intkinmusha(iRec))
                        If iRec <> intkinmusha.Length - 1 Then csvLine = csvLine & mstrDelimit
                    Next

                    PrintLine(iFile, csvLine)

                    i = i + 1

                End While


                '//--------------------------------------------------
                '//  合計のカウント
                '//--------------------------------------------------
                csvLine = ""
                ' Repeats the per-unit layout with the accumulated totals, so its first number is
                ' the sum of all unit totals.
                csvLine = csvLine & DQ("合計") & mstrDelimit

                '職業別合計員数計
                For iRec = 0 To intTotalKousei.Length - 1
                    csvLine = csvLine & CStr(intTotalKousei(iRec))
                    csvLine = csvLine & mstrDelimit
                Next

                '勤務形態別合計員数計
                For iRec = 0 To intTotalkinmusha.Length - 1
                    csvLine = csvLine & CStr(intTotalkinmusha(iRec))
                    If iRec <> intTotalkinmusha.Length - 1 Then csvLine = csvLine & mstrDelimit
                Next
                PrintLine(iFile, csvLine)

            Catch ex As Exception
                Throw ex
            Finally
                If Rs2 IsNot Nothing Then
                    Rs2.Dispose()
                End If
                Rs2 = Nothing
            End Try

        Catch ex As Exception
            Throw ex
        Finally
            ' The disconnect and file close run even when a step throws; the exception then passes
            ' on to the caller.
            db.DisConnect()

            FileClose(iFile)

        End Try
    End Sub
End Class
