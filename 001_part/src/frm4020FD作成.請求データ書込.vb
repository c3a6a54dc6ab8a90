' Builds the fixed-width claim file from T_請求書 and the personal-record tables, and returns the
' path of the finished file. It first stamps the last T_請求書 row with an identification code, an
' account flag and the two dates from the form. It then re-reads that row to fill 請求書_REC, and
' fills 個人別調書_REC once per joined page of T_個人別調書団員, T_個人別調書勤務 and T_個人別調書除算 in 通しページ order. Each
' record is passed with the open file number to Sub_Set請求書 or Sub_Set個人別調書, in mode 0 only when
' chk_追加情報 is Unchecked. After the file is closed, it adds or updates one T_支給情報 row per member,
' keyed by 内部番号, the start date of the member's latest service slot and 明細番号 1. It then hands the
' plain file to cCrypt and returns the output path, or an empty string after gs_システムエラー処理 reports
' an error; the closing Finally reconnects nothing but always disconnects, restores the cursor and
' re-enables the form.
Partial Class frm4020FD作成
    Inherits System.Windows.Forms.Form

#Region " ＦＤ作成処理 "

    '''--------------------------------------------------------------------------------
    '''　処理概要：ＦＤ作成用請求データ書込処理
    '''　 引き数：strファイルパス ---> 請求ファイルの出力先パス
    '''　戻り値　：ファイルパス
    '''--------------------------------------------------------------------------------
    Private Function ffstr_請求データ書込(ByVal vstrファイルパス As String) As String
        ' The file number taken from FreeFile. It is the one number passed to FileOpen, to every
        ' Sub_Set請求書 and Sub_Set個人別調書 call, and to FileClose in the Finally of the file-writing
        ' Try, so all records of one run go to the same open file.
        Dim iniFileNo As Integer

        Dim DB As New MdbAccess
        Dim strSQL_請求書 As String
        Dim strSQL_明細 As String

        ' rs_請求書 is used for three separate queries: the stamping pass, the trimmed re-read that
        ' feeds the header, and the 作成年月日 lookup in the 支給 pass. Each use is disposed and set to
        ' Nothing in its own Finally, so the next query always starts from a fresh table.
        Dim rs_請求書 As DataTable = Nothing
        Dim rs_明細 As DataTable = Nothing
        ' rs_支給 drives the 支給 loop with one page-1 row per member. rs_支給作成 holds the T_支給情報 rows
        ' that match one member's key; it is queried, edited, handed to SetTable and disposed once
        ' per member.
        Dim rs_支給 As DataTable = Nothing
        Dim rs_支給作成 As DataTable = Nothing

        ' Points either at a row newly added to rs_支給作成 or at the last existing matching row, so
        ' the same block of assignments serves both the insert and the update case.
        Dim rw_支給Row As DataRow = Nothing

        ' strFNAME is the output in the caller's folder and also the return value. strFNAME暗号 is
        ' the plain intermediate file under the encrypt folder beside the executable: FileOpen
        ' writes it, and cCrypt reads it as input.
        Dim strFNAME As String
        Dim strFNAME暗号 As String
        Dim strSQL_団員 As String
        Dim strSQL As String
        ' Holds the chosen service start date as yyyy/MM/dd text. An empty value is the search
        ' loop's signal that no date has been found yet, so it must be cleared before each member.
        Dim strレコード As String
        Dim i As Integer
        Dim j As Integer
        ' Index of the last T_請求書 row, that is, the row count minus one. It picks the row stamped
        ' from the form, sets how many leading rows are dropped before the header is built, and
        ' selects the 作成年月日 copied into 請求作業日. All three uses assume the table returns the same
        ' rows in the same order each time. With three rows the value is 2. With no rows it is -1,
        ' Rows(-1) throws, and the outer Catch returns an empty string.
        Dim intMax明細番号 As Integer

        Try
            'DBオープン
            If DB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                gs_システムエラー処理(lbl_処理名.Text, "ffstr_請求データ書込", True, "")
            End If

            '画面上部を変更不可に
            Call gs_変更灰色(Me)

            ' コメント表示
            lbl_メッセージ.Text = ""
            ' Refresh repaints the cleared label at once. The form is disabled and busy on this
            ' thread until the method ends, so it gets no other chance to redraw.
            lbl_メッセージ.Refresh()

            'カーソルを砂時計に
            Cursor.Current = Cursors.WaitCursor

            '操作を無効にする
            Me.Enabled = False

            '請求書一覧作成
            Try
                ' Reads every T_請求書 row without a filter. Only the last row is edited below; the
                ' other rows are passed back to SetTable unchanged.
                strSQL_請求書 = "SELECT T_請求書.* FROM T_請求書"
                rs_請求書 = DB.Query(strSQL_請求書)

                ' 取り込んだRecordsetの多い請求書番号の最上位レコード位置
                intMax明細番号 = rs_請求書.Rows.Count - 1

                '識別コード
                If Me.chk_追加情報.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' Checked writes TAIDATAS30 with the account flag on. Any other state,
                    ' Indeterminate included, takes the Else branch and writes TAIDATAS20 with the
                    ' flag off. The header record later reads these stored values back, so the
                    ' identification code in the file comes from here and not directly from the
                    ' checkbox.
                    rs_請求書.Rows(intMax明細番号).Item("識別コード") = "TAIDATAS30"
                    rs_請求書.Rows(intMax明細番号).Item("口座情報フラグ") = True
                Else
                    rs_請求書.Rows(intMax明細番号).Item("識別コード") = "TAIDATAS20"
                    rs_請求書.Rows(intMax明細番号).Item("口座情報フラグ") = False
                End If

                '請求年月日
                If IsNothing(Me.imdte_請求年月日.Value) Then
                    ' An empty request-date picker stores DBNull, which the header code turns into
                    ' eight spaces. A set date is stored as yyyy/MM/dd text.
                    rs_請求書.Rows(intMax明細番号).Item("請求年月日") = DBNull.Value
                Else
                    rs_請求書.Rows(intMax明細番号).Item("請求年月日") = VB6Format(Me.imdte_請求年月日.Value, "yyyy/MM/dd")
                End If

                ' 証明年月日 has no DBNull branch; it is always written from the picker's value.
                rs_請求書.Rows(intMax明細番号).Item("証明年月日") = VB6Format(Me.imdte_証明年月日.Value, "yyyy/MM/dd")

                ' Hands the edited table to SetTable for T_請求書, with the same 0 and "" arguments
                ' used for T_支給情報 later. The header is built from a fresh query, so it reads what
                ' this call stored, not the in-memory edit.
                DB.SetTable(rs_請求書, "T_請求書", 0, "")

            Catch ex As Exception
                ' The rethrow sends the failure to the outer Catch, which reports it and returns
                ' an empty string. This Finally still disposes the table first, and nothing has
                ' been written to a file yet at this point.
                Throw ex
            Finally
                If Not rs_請求書 Is Nothing Then
                    rs_請求書.Dispose()
                End If
                rs_請求書 = Nothing
            End Try

            ' The Finally of this outer Try closes the output file even when the header or detail
            ' section throws. The inner Try blocks each release only their own DataTable.
            Try
                Try
                    ' Re-reads the table so the header is built from the values saved just above,
                    ' not from the form. The header uses Rows(0), which after the earlier rows are
                    ' dropped from this in-memory copy below is the last row stamped above.
                    strSQL_請求書 = "SELECT T_請求書.* FROM T_請求書"
                    rs_請求書 = DB.Query(strSQL_請求書)
                    ' The loop removes row 0 intMax明細番号 times. With intMax明細番号 = 2 it runs twice,
                    ' dropping the original rows 0 and 1 and leaving the original row 2 at index
                    ' 0. With a single row the body never runs.
                    For i = 1 To intMax明細番号
                        rs_請求書.Rows.RemoveAt(0)
                    Next

                    ' FreeFile returns a number not currently in use, so this file does not
                    ' collide with any other file the application already has open.
                    iniFileNo = FreeFile()
                    ' The file name is SEIKYU, then today's date as yyyyMMdd, then the 請求書番号
                    ' without padding, then .txt. For 請求書番号 12 the name ends in the eight date
                    ' digits followed by 12.txt. strFNAME暗号 uses the same name in a different
                    ' folder.
                    strFNAME = vstrファイルパス & "\" & "SEIKYU" & VB6Format(Today, "yyyyMMdd") & rs_請求書.Rows(0).Item("請求書番号") & ".txt"
                    strFNAME暗号 = My.Application.Info.DirectoryPath & "\encrypt\" & "SEIKYU" & VB6Format(Today, "yyyyMMdd") & rs_請求書.Rows(0).Item("請求書番号") & ".txt"

                    ' OpenMode.Output creates the plain file or truncates an existing one. Running
                    ' twice on the same day for the same claim number therefore replaces the
                    ' earlier intermediate file.
                    FileOpen(iniFileNo, strFNAME暗号, OpenMode.Output)

                    '識別コード
                    請求書_REC.識別コード = rs_請求書.Rows(0).Item("識別コード")
                    '請求書番号
                    請求書_REC.請求書番号 = Microsoft.VisualBasic.Right(Zero(6) & rs_請求書.Rows(0).Item("請求書番号"), 6)
                    '作成年月日
                    請求書_REC.作成年月日 = VB6Format(rs_請求書.Rows(0).Item("作成年月日"), "yyyyMMdd")
                    '請求年月日
                    If IsDBNullEx(rs_請求書.Rows(0).Item("請求年月日")) Then
                        請求書_REC.請求年月日 = Space(8)
                    Else
                        請求書_REC.請求年月日 = VB6Format(rs_請求書.Rows(0).Item("請求年月日"), "yyyyMMdd")
                    End If
                    '証明年月日
                    請求書_REC.証明年月日 = VB6Format(rs_請求書.Rows(0).Item("証明年月日"), "yyyyMMdd")
                    '請求金額合計
                    請求書_REC.請求金額合計 = Microsoft.VisualBasic.Right(Zero(6) & rs_請求書.Rows(0).Item("請求金額合計"), 6)
                    '請求人数合計
                    請求書_REC.請求人数合計 = Microsoft.VisualBasic.Right(Zero(4) & rs_請求書.Rows(0).Item("請求人数合計"), 4)
                    '差額請求フラグ
                    請求書_REC.差額請求フラグ = Space(1)
                    '請求団体コード
                    請求書_REC.請求団体コード = Microsoft.VisualBasic.Right(Zero(6) & StuffChangingLine(rs_請求書.Rows(0).Item("請求団体コード")), 6)
                    '役職名
                    If IsDBNullEx(rs_請求書.Rows(0).Item("役職名")) Then
                        請求書_REC.役職名 = StrConv(Space(40), vbWide)
                    Else
                        請求書_REC.役職名 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("役職名"))), vbWide) & StrConv(Space(40), vbWide), 40)
                    End If
                    '氏名
                    If IsDBNullEx(rs_請求書.Rows(0).Item("氏名")) Then
                        請求書_REC.氏名 = StrConv(Space(13), vbWide)
                    Else
                        請求書_REC.氏名 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("氏名"))), vbWide) & StrConv(Space(13), vbWide), 13)
                    End If
                    '調書証明団体コード
                    請求書_REC.調書証明団体コード = Microsoft.VisualBasic.Right(Zero(6) & StuffChangingLine(rs_請求書.Rows(0).Item("調書証明団体コード")), 6)
                    '所在地1
                    If IsDBNullEx(rs_請求書.Rows(0).Item("所在地1")) Then
                        請求書_REC.所在地1 = StrConv(Space(20), vbWide)
                    Else
                        請求書_REC.所在地1 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("所在地1"))), vbWide) & StrConv(Space(20), vbWide), 20)
                    End If
                    '所在地2
                    If IsDBNullEx(rs_請求書.Rows(0).Item("所在地2")) Then
                        請求書_REC.所在地2 = StrConv(Space(20), vbWide)
                    Else
                        請求書_REC.所在地2 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("所在地2"))), vbWide) & StrConv(Space(20), vbWide), 20)
                    End If
                    '名称
                    If IsDBNullEx(rs_請求書.Rows(0).Item("名称")) Then
                        請求書_REC.名称 = StrConv(Space(25), vbWide)
                    Else
                        請求書_REC.名称 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("名称"))), vbWide) & StrConv(Space(25), vbWide), 25)
                    End If
                    '責任者役職
                    If IsDBNullEx(rs_請求書.Rows(0).Item("責任者役職")) Then
                        請求書_REC.責任者役職 = StrConv(Space(15), vbWide)
                    Else
                        請求書_REC.責任者役職 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("責任者役職"))), vbWide) & StrConv(Space(15), vbWide), 15)
                    End If
                    '責任者氏名
                    If IsDBNullEx(rs_請求書.Rows(0).Item("責任者氏名")) Then
                        請求書_REC.責任者氏名 = StrConv(Space(13), vbWide)
                    Else
                        請求書_REC.責任者氏名 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_請求書.Rows(0).Item("責任者氏名"))), vbWide) & StrConv(Space(13), vbWide), 13)
                    End If
                    '使用区分副団長
                    If rs_請求書.Rows(0).Item("使用区分フラグ副団長") = True Then
                        請求書_REC.使用区分フラグ副団長 = "1"
                    Else
                        請求書_REC.使用区分フラグ副団長 = "0"
                    End If
                    '使用区分分団長
                    If rs_請求書.Rows(0).Item("使用区分フラグ分団長") = True Then
                        請求書_REC.使用区分フラグ分団長 = "1"
                    Else
                        請求書_REC.使用区分フラグ分団長 = "0"
                    End If
                    '使用区分副分団長
                    If rs_請求書.Rows(0).Item("使用区分フラグ副分団長") = True Then
                        請求書_REC.使用区分フラグ副分団長 = "1"
                    Else
                        請求書_REC.使用区分フラグ副分団長 = "0"
                    End If
                    '使用区分部長
                    If rs_請求書.Rows(0).Item("使用区分フラグ部長") = True Then
                        請求書_REC.使用区分フラグ部長 = "1"
                    Else
                        請求書_REC.使用区分フラグ部長 = "0"
                    End If
                    '使用区分班長
                    If rs_請求書.Rows(0).Item("使用区分フラグ班長") = True Then
                        請求書_REC.使用区分フラグ班長 = "1"
                    Else
                        請求書_REC.使用区分フラグ班長 = "0"
                    End If
                    '空白
                    請求書_REC.空白 = Space(398)
                    '空白（追加情報対応）
                    請求書_REC.空白2 = Space(705)

                    ' Every 請求書_REC field is set before this call. Numeric fields keep the
                    ' rightmost N characters of Zero(N) followed by the value, so a short value
                    ' sits at the right end and a long one loses its leading characters. Text
                    ' fields are trimmed, converted with StrConv vbWide, padded with wide spaces
                    ' and cut to 40, 13, 20, 25 or 15 characters; a DBNull field becomes wide
                    ' spaces only. The usage flags become "1" or "0", and the two blank fields
                    ' hold 398 and 705 spaces.
                    If Me.chk_追加情報.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        'レコード書込( 請求書 )
                        Call Sub_Set請求書(0, iniFileNo)
                    Else
                        ' Any state other than Unchecked, Indeterminate included, selects mode 1.
                        ' The stamping step, by contrast, required Checked for TAIDATAS30, so the
                        ' two tests agree only when the box is plainly checked or cleared.
                        Call Sub_Set請求書(1, iniFileNo)
                    End If

                Catch ex As Exception
                    ' Rethrowing here skips the whole detail section. The Finally of the enclosing
                    ' Try still closes the header-only file.
                    Throw ex
                Finally
                    ' Disposing here and setting the variable to Nothing means the 支給 section's
                    ' Finally disposes only the table that section queried itself.
                    If Not rs_請求書 Is Nothing Then
                        rs_請求書.Dispose()
                    End If
                    rs_請求書 = Nothing
                End Try

                '個人別調書一覧作成(請求書ごとに呼ばれる)
                Try
                    ' The three tables are joined on both 内部番号 and 団員ページ, so each output record is
                    ' one page of one member, carrying the service and deduction data of that same
                    ' page. A page that is missing from T_個人別調書勤務 or from T_個人別調書除算 produces no
                    ' record. Ordering by 通しページ sets the record order in the file. The 団員ページHD
                    ' alias gives the member-table page number a name of its own among the
                    ' duplicate columns that the three .* selections bring in.
                    strSQL_団員 = "SELECT T_個人別調書団員.*,T_個人別調書勤務.*,T_個人別調書除算.*," & _
                                                         "T_個人別調書団員.団員ページ as 団員ページHD " & _
                                                    "FROM   T_個人別調書団員," & _
                                                           "T_個人別調書勤務," & _
                                                           "T_個人別調書除算 " & _
                                                    "WHERE  T_個人別調書団員.内部番号 = T_個人別調書勤務.内部番号 AND    " & _
                                                           "T_個人別調書団員.団員ページ = T_個人別調書勤務.団員ページ AND    " & _
                                                           "T_個人別調書団員.内部番号 = T_個人別調書除算.内部番号 AND    " & _
                                                           "T_個人別調書団員.団員ページ = T_個人別調書除算.団員ページ  " & _
                                                 "ORDER BY T_個人別調書団員.通しページ"
                    ' The query has no WHERE on 請求書番号, so every joined page is written after the
                    ' single header, and each record carries its own 請求書番号 from the row.
                    rs_明細 = DB.Query(strSQL_団員)

                    ' i must be reset because the trimming loop above left it at intMax明細番号 + 1.
                    ' Starting the While from any other value would skip rows or read past the
                    ' end.
                    i = 0
                    ' The loop ends when i equals the row count, so an empty join writes no
                    ' personal records and the file holds only the header. i advances only at the
                    ' end of the body, so every field block below reads the same row.
                    While Not rs_明細.Rows.Count = i
                        '請求書番号
                        個人別調書_REC.請求書番号 = Microsoft.VisualBasic.Right(Zero(6) & rs_明細.Rows(i).Item("請求書番号"), 6)
                        '団員総ページ
                        個人別調書_REC.団員総ページ = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("団員総ページ"), 2)
                        '団員ページ
                        個人別調書_REC.団員ページ = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("団員ページHD"), 2)
                        '通しページ
                        個人別調書_REC.通しページ = Microsoft.VisualBasic.Right(Zero(4) & rs_明細.Rows(i).Item("通しページ"), 4)
                        '団体名
                        個人別調書_REC.団体名 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("団体名"))), vbWide) & StrConv(Space(25), vbWide), 25)
                        '消防団名
                        個人別調書_REC.消防団名 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("消防団名"))), vbWide) & StrConv(Space(15), vbWide), 15)
                        '所属
                        個人別調書_REC.所属 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("所属"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        '氏名カナ
                        個人別調書_REC.氏名カナ = Microsoft.VisualBasic.Left(Trim(StuffChangingLine(rs_明細.Rows(i).Item("氏名カナ"))) & Space(25), 25)
                        '氏名漢字
                        個人別調書_REC.氏名漢字 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("氏名漢字"))), vbWide) & StrConv(Space(13), vbWide), 13)
                        '生年月日
                        個人別調書_REC.生年月日 = VB6Format(rs_明細.Rows(i).Item("生年月日"), "yyyyMMdd")
                        '退職年度
                        個人別調書_REC.退職年度 = Microsoft.VisualBasic.Right(Zero(4) & StuffChangingLine(rs_明細.Rows(i).Item("退職年度")), 4)
                        '退職年月日
                        個人別調書_REC.退職年月日 = VB6Format(rs_明細.Rows(i).Item("退職年月日"), "yyyyMMdd")
                        '直近退職年月日
                        If IsDBNullEx(rs_明細.Rows(i).Item("直近退職年月日")) Then
                            個人別調書_REC.直近退職年月日 = Space(8)
                        Else
                            個人別調書_REC.直近退職年月日 = VB6Format(rs_明細.Rows(i).Item("直近退職年月日"), "yyyyMMdd")
                        End If
                        '請求基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("請求基礎階級コード")) Then
                            個人別調書_REC.請求基礎階級コード = Space(1)
                        Else
                            個人別調書_REC.請求基礎階級コード = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("請求基礎階級コード"), 1)
                        End If
                        '請求基礎勤務年数
                        If IsDBNullEx(rs_明細.Rows(i).Item("請求基礎勤務年数")) Then
                            個人別調書_REC.請求基礎勤務年数 = Space(2)
                        Else
                            個人別調書_REC.請求基礎勤務年数 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("請求基礎勤務年数"), 2)
                        End If
                        '請求基礎勤務月数
                        If IsDBNullEx(rs_明細.Rows(i).Item("請求基礎勤務月数")) Then
                            個人別調書_REC.請求基礎勤務月数 = Space(2)
                        Else
                            個人別調書_REC.請求基礎勤務月数 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("請求基礎勤務月数"), 2)
                        End If
                        '請求額
                        個人別調書_REC.請求額 = Microsoft.VisualBasic.Right(Zero(4) & rs_明細.Rows(i).Item("請求額"), 4)
                        ' This null-aware assignment overwrites the one on the line above and
                        ' decides the field. DBNull gives four spaces; otherwise the amount is
                        ' right-aligned in four characters. The 請求年月日 that follows is taken from
                        ' the form's picker, not from the row, so every personal record in one run
                        ' carries the same request date.
                        If IsDBNullEx(rs_明細.Rows(i).Item("請求額")) Then
                            個人別調書_REC.請求額 = Space(4)
                        Else
                            個人別調書_REC.請求額 = Microsoft.VisualBasic.Right(Zero(4) & rs_明細.Rows(i).Item("請求額"), 4)
                        End If
                        '請求年月日
                        If IsNothing(Me.imdte_請求年月日.Value) Then
                            個人別調書_REC.請求年月日 = Space(8)
                        Else
                            個人別調書_REC.請求年月日 = VB6Format(Me.imdte_請求年月日.Value, "yyyyMMdd")
                        End If
                        '号
                        If IsDBNullEx(rs_明細.Rows(i).Item("号")) Then
                            個人別調書_REC.号 = Space(1)
                        Else
                            個人別調書_REC.号 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("号"), 1)
                        End If

                        '続柄
                        '続柄コード１
                        If IsDBNullEx(rs_明細.Rows(i).Item("続柄コード1")) Then
                            個人別調書_REC.続柄コード1 = Space(1)
                        Else
                            個人別調書_REC.続柄コード1 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("続柄コード1"), 1)
                        End If

                        '続柄氏名１
                        If IsDBNullEx(rs_明細.Rows(i).Item("続柄氏名1")) Then
                            個人別調書_REC.続柄氏名1 = StrConv(Space(5), vbWide)
                        Else
                            個人別調書_REC.続柄氏名1 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("続柄氏名1"))), vbWide) & StrConv(Space(5), vbWide), 5)
                        End If

                        '続柄コード２
                        If IsDBNullEx(rs_明細.Rows(i).Item("続柄コード2")) Then
                            個人別調書_REC.続柄コード2 = Space(1)
                        Else
                            個人別調書_REC.続柄コード2 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("続柄コード2"), 1)
                        End If

                        '続柄氏名２
                        If IsDBNullEx(rs_明細.Rows(i).Item("続柄氏名2")) Then
                            個人別調書_REC.続柄氏名2 = StrConv(Space(5), vbWide)
                        Else
                            個人別調書_REC.続柄氏名2 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("続柄氏名2"))), vbWide) & StrConv(Space(5), vbWide), 5)
                        End If

                        '差額請求フラグ
                        個人別調書_REC.差額請求フラグ = Space(1)

                        '差額金額
                        '既支給額
                        If IsDBNullEx(rs_明細.Rows(i).Item("既支給額")) Then
                            個人別調書_REC.既支給額 = Space(4)
                        Else
                            個人別調書_REC.既支給額 = Microsoft.VisualBasic.Right(Zero(4) & rs_明細.Rows(i).Item("既支給額"), 4)
                        End If
                        '差額金額
                        If IsDBNullEx(rs_明細.Rows(i).Item("差額金額")) Then
                            個人別調書_REC.差額金額 = Space(4)
                        Else
                            個人別調書_REC.差額金額 = Microsoft.VisualBasic.Right(Zero(4) & rs_明細.Rows(i).Item("差額金額"), 4)
                        End If

                        '再入団１
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ1")) Then
                            個人別調書_REC.再入団フラグ1 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ1") = False Then
                            個人別調書_REC.再入団フラグ1 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ1 = "1"
                        End If
                        '勤務期間
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間1")) Then
                            個人別調書_REC.自勤務期間1 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間1 = VB6Format(rs_明細.Rows(i).Item("自勤務期間1"), "yyyyMMdd")
                        End If
                        ' Each of service slots 1 to 8 follows the same pattern. 再入団フラグ is "1"
                        ' only when the column holds True, and one space for DBNull or False. The
                        ' start and end dates are yyyyMMdd or eight spaces, the grade code is one
                        ' character, and the 準則外階級 check is "1" for True and a space otherwise.
                        ' The rank name is up to 10 wide characters, and the years and months are
                        ' two characters each.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間1")) Then
                            個人別調書_REC.至勤務期間1 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間1 = VB6Format(rs_明細.Rows(i).Item("至勤務期間1"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード1")) Then
                            個人別調書_REC.基礎階級コード1 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード1 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード1"), 1)
                        End If

                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック1") = True Then
                            個人別調書_REC.準則外階級チェック1 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック1 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名1")) Then
                            個人別調書_REC.準則外階級名1 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名1 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名1"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数1")) Then
                            個人別調書_REC.勤務年数1 = Space(2)
                        Else
                            個人別調書_REC.勤務年数1 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数1"), 2)
                        End If
                        ' Years and months are separate two-character fields. For 3 years 7
                        ' months, the 3 and the 7 each sit at the right end of their field. A
                        ' value of three digits would lose its first digit to the Right call.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数1")) Then
                            個人別調書_REC.勤務月数1 = Space(2)
                        Else
                            個人別調書_REC.勤務月数1 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数1"), 2)
                        End If

                        '続勤１
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ2")) Then
                            個人別調書_REC.再入団フラグ2 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ2") = False Then
                            個人別調書_REC.再入団フラグ2 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ2 = "1"
                        End If
                        '課程年月日
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間2")) Then
                            個人別調書_REC.自勤務期間2 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間2 = VB6Format(rs_明細.Rows(i).Item("自勤務期間2"), "yyyyMMdd")
                        End If
                        ' Slot 2 repeats slot 1's layout field for field. Each assignment writes
                        ' its own named member of 個人別調書_REC and none is read back before the
                        ' record call, so the order of assignments within a slot does not affect
                        ' the output.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間2")) Then
                            個人別調書_REC.至勤務期間2 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間2 = VB6Format(rs_明細.Rows(i).Item("至勤務期間2"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード2")) Then
                            個人別調書_REC.基礎階級コード2 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード2 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード2"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック2") = True Then
                            個人別調書_REC.準則外階級チェック2 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック2 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名2")) Then
                            個人別調書_REC.準則外階級名2 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名2 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名2"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数2")) Then
                            個人別調書_REC.勤務年数2 = Space(2)
                        Else
                            個人別調書_REC.勤務年数2 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数2"), 2)
                        End If
                        ' The month field is tested for DBNull independently of the year field, so
                        ' a slot can be written with a year and blank months, or the other way
                        ' round.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数2")) Then
                            個人別調書_REC.勤務月数2 = Space(2)
                        Else
                            個人別調書_REC.勤務月数2 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数2"), 2)
                        End If

                        '続勤２
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ3")) Then
                            個人別調書_REC.再入団フラグ3 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ3") = False Then
                            個人別調書_REC.再入団フラグ3 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ3 = "1"
                        End If
                        '課程年月日
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間3")) Then
                            個人別調書_REC.自勤務期間3 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間3 = VB6Format(rs_明細.Rows(i).Item("自勤務期間3"), "yyyyMMdd")
                        End If
                        ' Slot 3 keeps the same widths. The width of each value here comes only
                        ' from its Left or Right call and its padding, so changing a width means
                        ' changing both the padding and the cut length together.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間3")) Then
                            個人別調書_REC.至勤務期間3 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間3 = VB6Format(rs_明細.Rows(i).Item("至勤務期間3"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード3")) Then
                            個人別調書_REC.基礎階級コード3 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード3 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード3"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック3") = True Then
                            個人別調書_REC.準則外階級チェック3 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック3 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名3")) Then
                            個人別調書_REC.準則外階級名3 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名3 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名3"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数3")) Then
                            個人別調書_REC.勤務年数3 = Space(2)
                        Else
                            個人別調書_REC.勤務年数3 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数3"), 2)
                        End If
                        ' A DBNull month becomes two spaces, while a stored 0 goes through the
                        ' Right padding like any other number, so an empty month and a zero month
                        ' are written differently.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数3")) Then
                            個人別調書_REC.勤務月数3 = Space(2)
                        Else
                            個人別調書_REC.勤務月数3 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数3"), 2)
                        End If

                        '続勤３
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ4")) Then
                            個人別調書_REC.再入団フラグ4 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ4") = False Then
                            個人別調書_REC.再入団フラグ4 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ4 = "1"
                        End If
                        '課程年月日
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間4")) Then
                            個人別調書_REC.自勤務期間4 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間4 = VB6Format(rs_明細.Rows(i).Item("自勤務期間4"), "yyyyMMdd")
                        End If
                        ' The end date is checked separately from the start date. A slot with a
                        ' start date but no end date is written with a yyyyMMdd value in the first
                        ' field and eight spaces in the second.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間4")) Then
                            個人別調書_REC.至勤務期間4 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間4 = VB6Format(rs_明細.Rows(i).Item("至勤務期間4"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード4")) Then
                            個人別調書_REC.基礎階級コード4 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード4 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード4"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック4") = True Then
                            個人別調書_REC.準則外階級チェック4 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック4 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名4")) Then
                            個人別調書_REC.準則外階級名4 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名4 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名4"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数4")) Then
                            個人別調書_REC.勤務年数4 = Space(2)
                        Else
                            個人別調書_REC.勤務年数4 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数4"), 2)
                        End If
                        ' Slot 4's month field closes the same seven-field group used by every
                        ' slot: flag, start, end, grade, check, name, then years and months.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数4")) Then
                            個人別調書_REC.勤務月数4 = Space(2)
                        Else
                            個人別調書_REC.勤務月数4 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数4"), 2)
                        End If

                        '続勤４
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ5")) Then
                            個人別調書_REC.再入団フラグ5 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ5") = False Then
                            個人別調書_REC.再入団フラグ5 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ5 = "1"
                        End If
                        '課程年月日
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間5")) Then
                            個人別調書_REC.自勤務期間5 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間5 = VB6Format(rs_明細.Rows(i).Item("自勤務期間5"), "yyyyMMdd")
                        End If
                        ' For slot 5 the end date follows the same rule as the start date: DBNull
                        ' gives eight spaces, and any other value is formatted as yyyyMMdd.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間5")) Then
                            個人別調書_REC.至勤務期間5 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間5 = VB6Format(rs_明細.Rows(i).Item("至勤務期間5"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード5")) Then
                            個人別調書_REC.基礎階級コード5 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード5 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード5"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック5") = True Then
                            個人別調書_REC.準則外階級チェック5 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック5 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名5")) Then
                            個人別調書_REC.準則外階級名5 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名5 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名5"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数5")) Then
                            個人別調書_REC.勤務年数5 = Space(2)
                        Else
                            個人別調書_REC.勤務年数5 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数5"), 2)
                        End If
                        ' Slot 5 ends here; slots 6 to 8 below differ only in the column suffix
                        ' they read.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数5")) Then
                            個人別調書_REC.勤務月数5 = Space(2)
                        Else
                            個人別調書_REC.勤務月数5 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数5"), 2)
                        End If

                        '続勤５
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ6")) Then
                            個人別調書_REC.再入団フラグ6 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ6") = False Then
                            個人別調書_REC.再入団フラグ6 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ6 = "1"
                        End If
                        '自勤務期間
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間6")) Then
                            個人別調書_REC.自勤務期間6 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間6 = VB6Format(rs_明細.Rows(i).Item("自勤務期間6"), "yyyyMMdd")
                        End If
                        ' Slot 6's end date is independent of whether its start date was present.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間6")) Then
                            個人別調書_REC.至勤務期間6 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間6 = VB6Format(rs_明細.Rows(i).Item("至勤務期間6"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード6")) Then
                            個人別調書_REC.基礎階級コード6 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード6 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード6"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック6") = True Then
                            個人別調書_REC.準則外階級チェック6 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック6 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名6")) Then
                            個人別調書_REC.準則外階級名6 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名6 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名6"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数6")) Then
                            個人別調書_REC.勤務年数6 = Space(2)
                        Else
                            個人別調書_REC.勤務年数6 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数6"), 2)
                        End If
                        ' Slot 6's months are right-aligned in two characters, or two spaces for
                        ' DBNull.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数6")) Then
                            個人別調書_REC.勤務月数6 = Space(2)
                        Else
                            個人別調書_REC.勤務月数6 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数6"), 2)
                        End If

                        '続勤６
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ7")) Then
                            個人別調書_REC.再入団フラグ7 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ7") = False Then
                            個人別調書_REC.再入団フラグ7 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ7 = "1"
                        End If
                        '自勤務期間
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間7")) Then
                            個人別調書_REC.自勤務期間7 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間7 = VB6Format(rs_明細.Rows(i).Item("自勤務期間7"), "yyyyMMdd")
                        End If
                        ' Slot 7's end date follows the same eight-character rule as every other
                        ' date field in the record.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間7")) Then
                            個人別調書_REC.至勤務期間7 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間7 = VB6Format(rs_明細.Rows(i).Item("至勤務期間7"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード7")) Then
                            個人別調書_REC.基礎階級コード7 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード7 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード7"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック7") = True Then
                            個人別調書_REC.準則外階級チェック7 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック7 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名7")) Then
                            個人別調書_REC.準則外階級名7 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名7 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名7"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数7")) Then
                            個人別調書_REC.勤務年数7 = Space(2)
                        Else
                            個人別調書_REC.勤務年数7 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数7"), 2)
                        End If
                        ' Slot 7's months close that slot's seven-field group.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数7")) Then
                            個人別調書_REC.勤務月数7 = Space(2)
                        Else
                            個人別調書_REC.勤務月数7 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数7"), 2)
                        End If

                        '続勤７
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("再入団フラグ8")) Then
                            個人別調書_REC.再入団フラグ8 = Space(1)
                        ElseIf rs_明細.Rows(i).Item("再入団フラグ8") = False Then
                            個人別調書_REC.再入団フラグ8 = Space(1)
                        Else
                            個人別調書_REC.再入団フラグ8 = "1"
                        End If
                        '自勤務期間
                        If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間8")) Then
                            個人別調書_REC.自勤務期間8 = Space(8)
                        Else
                            個人別調書_REC.自勤務期間8 = VB6Format(rs_明細.Rows(i).Item("自勤務期間8"), "yyyyMMdd")
                        End If
                        ' Slot 8 is the last service slot. The same eight 自勤務期間 columns are
                        ' scanned from 8 down to 1 by the retirement-date search in the 支給
                        ' section, so a slot used here is also a candidate there.
                        If IsDBNullEx(rs_明細.Rows(i).Item("至勤務期間8")) Then
                            個人別調書_REC.至勤務期間8 = Space(8)
                        Else
                            個人別調書_REC.至勤務期間8 = VB6Format(rs_明細.Rows(i).Item("至勤務期間8"), "yyyyMMdd")
                        End If
                        '基礎階級コード
                        If IsDBNullEx(rs_明細.Rows(i).Item("基礎階級コード8")) Then
                            個人別調書_REC.基礎階級コード8 = Space(1)
                        Else
                            個人別調書_REC.基礎階級コード8 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("基礎階級コード8"), 1)
                        End If
                        '準則外階級区分
                        If rs_明細.Rows(i).Item("準則外階級チェック8") = True Then
                            個人別調書_REC.準則外階級チェック8 = "1"
                        Else
                            個人別調書_REC.準則外階級チェック8 = Space(1)
                        End If
                        '準則外階級名
                        If IsDBNullEx(rs_明細.Rows(i).Item("準則外階級名8")) Then
                            個人別調書_REC.準則外階級名8 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.準則外階級名8 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("準則外階級名8"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '勤務期間（年月）
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数8")) Then
                            個人別調書_REC.勤務年数8 = Space(2)
                        Else
                            個人別調書_REC.勤務年数8 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数8"), 2)
                        End If
                        ' After slot 8's months the record moves on to the service totals, which
                        ' are read from their own columns.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数8")) Then
                            個人別調書_REC.勤務月数8 = Space(2)
                        Else
                            個人別調書_REC.勤務月数8 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数8"), 2)
                        End If

                        '勤務期間（年月）計
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務年数計")) Then
                            個人別調書_REC.勤務年数計 = Space(2)
                        Else
                            個人別調書_REC.勤務年数計 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務年数計"), 2)
                        End If
                        ' The totals 勤務年数計 and 勤務月数計 are copied as stored, not summed from the
                        ' eight slots. Whatever the table holds is what the file shows, even if it
                        ' differs from the slot values.
                        If IsDBNullEx(rs_明細.Rows(i).Item("勤務月数計")) Then
                            個人別調書_REC.勤務月数計 = Space(2)
                        Else
                            個人別調書_REC.勤務月数計 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("勤務月数計"), 2)
                        End If

                        '除算１
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("自除算期間1")) Then
                            個人別調書_REC.自除算期間1 = Space(8)
                        Else
                            個人別調書_REC.自除算期間1 = VB6Format(rs_明細.Rows(i).Item("自除算期間1"), "yyyyMMdd")
                        End If
                        'ＴＯ
                        If IsDBNullEx(rs_明細.Rows(i).Item("至除算期間1")) Then
                            個人別調書_REC.至除算期間1 = Space(8)
                        Else
                            個人別調書_REC.至除算期間1 = VB6Format(rs_明細.Rows(i).Item("至除算期間1"), "yyyyMMdd")
                        End If
                        '事由
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由コード1")) Then
                            個人別調書_REC.除算理由コード1 = Space(1)
                        Else
                            個人別調書_REC.除算理由コード1 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("除算理由コード1"), 1)
                        End If
                        '事由名称
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由名1")) Then
                            個人別調書_REC.除算理由名1 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.除算理由名1 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("除算理由名1"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '期間（年月数）
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算年数1")) Then
                            個人別調書_REC.除算年数1 = Space(2)
                        Else
                            個人別調書_REC.除算年数1 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算年数1"), 2)
                        End If
                        ' Deduction slots 1 to 4 each write, in this order, a from date and a to
                        ' date (eight characters or eight spaces), a one-character reason code, a
                        ' reason name of up to 10 wide characters, and two-character years and
                        ' months.
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算月数1")) Then
                            個人別調書_REC.除算月数1 = Space(2)
                        Else
                            個人別調書_REC.除算月数1 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算月数1"), 2)
                        End If

                        '除算２
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("自除算期間2")) Then
                            個人別調書_REC.自除算期間2 = Space(8)
                        Else
                            個人別調書_REC.自除算期間2 = VB6Format(rs_明細.Rows(i).Item("自除算期間2"), "yyyyMMdd")
                        End If
                        'ＴＯ
                        If IsDBNullEx(rs_明細.Rows(i).Item("至除算期間2")) Then
                            個人別調書_REC.至除算期間2 = Space(8)
                        Else
                            個人別調書_REC.至除算期間2 = VB6Format(rs_明細.Rows(i).Item("至除算期間2"), "yyyyMMdd")
                        End If
                        '事由
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由コード2")) Then
                            個人別調書_REC.除算理由コード2 = Space(1)
                        Else
                            個人別調書_REC.除算理由コード2 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("除算理由コード2"), 1)
                        End If
                        '事由名称
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由名2")) Then
                            個人別調書_REC.除算理由名2 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.除算理由名2 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("除算理由名2"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '期間（年月数）
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算年数2")) Then
                            個人別調書_REC.除算年数2 = Space(2)
                        Else
                            個人別調書_REC.除算年数2 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算年数2"), 2)
                        End If
                        ' Deduction slot 2 has the same layout and the same DBNull handling as
                        ' slot 1.
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算月数2")) Then
                            個人別調書_REC.除算月数2 = Space(2)
                        Else
                            個人別調書_REC.除算月数2 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算月数2"), 2)
                        End If

                        '除算３
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("自除算期間3")) Then
                            個人別調書_REC.自除算期間3 = Space(8)
                        Else
                            個人別調書_REC.自除算期間3 = VB6Format(rs_明細.Rows(i).Item("自除算期間3"), "yyyyMMdd")
                        End If
                        'ＴＯ
                        If IsDBNullEx(rs_明細.Rows(i).Item("至除算期間3")) Then
                            個人別調書_REC.至除算期間3 = Space(8)
                        Else
                            個人別調書_REC.至除算期間3 = VB6Format(rs_明細.Rows(i).Item("至除算期間3"), "yyyyMMdd")
                        End If
                        '事由
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由コード3")) Then
                            個人別調書_REC.除算理由コード3 = Space(1)
                        Else
                            個人別調書_REC.除算理由コード3 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("除算理由コード3"), 1)
                        End If
                        '事由名称
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由名3")) Then
                            個人別調書_REC.除算理由名3 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.除算理由名3 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("除算理由名3"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '期間（年月数）
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算年数3")) Then
                            個人別調書_REC.除算年数3 = Space(2)
                        Else
                            個人別調書_REC.除算年数3 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算年数3"), 2)
                        End If
                        ' Deduction slot 3 follows the same pattern; its month field is tested
                        ' independently of its years.
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算月数3")) Then
                            個人別調書_REC.除算月数3 = Space(2)
                        Else
                            個人別調書_REC.除算月数3 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算月数3"), 2)
                        End If

                        '除算４
                        'Ｆｒｏｍ
                        If IsDBNullEx(rs_明細.Rows(i).Item("自除算期間4")) Then
                            個人別調書_REC.自除算期間4 = Space(8)
                        Else
                            個人別調書_REC.自除算期間4 = VB6Format(rs_明細.Rows(i).Item("自除算期間4"), "yyyyMMdd")
                        End If
                        'ＴＯ
                        If IsDBNullEx(rs_明細.Rows(i).Item("至除算期間4")) Then
                            個人別調書_REC.至除算期間4 = Space(8)
                        Else
                            個人別調書_REC.至除算期間4 = VB6Format(rs_明細.Rows(i).Item("至除算期間4"), "yyyyMMdd")
                        End If
                        '事由
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由コード4")) Then
                            個人別調書_REC.除算理由コード4 = Space(1)
                        Else
                            個人別調書_REC.除算理由コード4 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("除算理由コード4"), 1)
                        End If
                        '事由名称
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算理由名4")) Then
                            個人別調書_REC.除算理由名4 = StrConv(Space(10), vbWide)
                        Else
                            個人別調書_REC.除算理由名4 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("除算理由名4"))), vbWide) & StrConv(Space(10), vbWide), 10)
                        End If
                        '期間（年月数）
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算年数4")) Then
                            個人別調書_REC.除算年数4 = Space(2)
                        Else
                            個人別調書_REC.除算年数4 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算年数4"), 2)
                        End If
                        ' Deduction slot 4 is the last deduction slot, and the deduction totals
                        ' follow it.
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算月数4")) Then
                            個人別調書_REC.除算月数4 = Space(2)
                        Else
                            個人別調書_REC.除算月数4 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算月数4"), 2)
                        End If

                        '除算期間（年月数）計
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算年数計")) Then
                            個人別調書_REC.除算年数計 = Space(2)
                        Else
                            個人別調書_REC.除算年数計 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算年数計"), 2)
                        End If
                        ' Like the service totals, 除算年数計 and 除算月数計 are copied from the row rather
                        ' than computed from the four deduction slots.
                        If IsDBNullEx(rs_明細.Rows(i).Item("除算月数計")) Then
                            個人別調書_REC.除算月数計 = Space(2)
                        Else
                            個人別調書_REC.除算月数計 = Microsoft.VisualBasic.Right(Zero(2) & rs_明細.Rows(i).Item("除算月数計"), 2)
                        End If


                        ' The bank, postal and bereaved-family fields are assigned only when the
                        ' box is Checked; nothing in this method resets them otherwise. Codes and
                        ' numbers are right-aligned: 金融機関コード to 4 characters, 支店コード to 3, 口座番号 to
                        ' 7 and the postal codes to 8. Names and addresses are converted to wide
                        ' characters, but 口座名義人名 stays narrow at 30 characters. For the family
                        ' name and addresses, spaces are appended before the wide conversion, so
                        ' the padding comes out wide as well.
                        If Me.chk_追加情報.CheckState = System.Windows.Forms.CheckState.Checked Then
                            '金融機関情報の追加
                            '金融機関コード
                            If IsDBNullEx(rs_明細.Rows(i).Item("金融機関コード")) Then
                                個人別調書_REC.金融機関コード = Space(4)
                            Else
                                個人別調書_REC.金融機関コード = Microsoft.VisualBasic.Right(Zero(4) & StuffChangingLine(rs_明細.Rows(i).Item("金融機関コード")), 4)
                            End If

                            '金融機関名称
                            If IsDBNullEx(rs_明細.Rows(i).Item("金融機関名称")) Then
                                個人別調書_REC.金融機関名称 = StrConv(Space(15), vbWide)
                            Else
                                個人別調書_REC.金融機関名称 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("金融機関名称"))), vbWide) & StrConv(Space(15), vbWide), 15)
                            End If

                            '支店コード
                            If IsDBNullEx(rs_明細.Rows(i).Item("支店コード")) Then
                                個人別調書_REC.支店コード = Space(3)
                            Else
                                個人別調書_REC.支店コード = Microsoft.VisualBasic.Right(Zero(3) & StuffChangingLine(rs_明細.Rows(i).Item("支店コード")), 3)
                            End If

                            '支店名称
                            If IsDBNullEx(rs_明細.Rows(i).Item("支店名称")) Then
                                個人別調書_REC.支店名称 = StrConv(Space(15), vbWide)
                            Else
                                個人別調書_REC.支店名称 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("支店名称"))), vbWide) & StrConv(Space(15), vbWide), 15)
                            End If

                            '預金種目
                            If IsDBNullEx(rs_明細.Rows(i).Item("預金種目")) Then
                                個人別調書_REC.預金種目 = Space(1)
                            Else
                                個人別調書_REC.預金種目 = Microsoft.VisualBasic.Right(Zero(1) & rs_明細.Rows(i).Item("預金種目"), 1)
                            End If

                            '口座番号
                            If IsDBNullEx(rs_明細.Rows(i).Item("口座番号")) Then
                                個人別調書_REC.口座番号 = Space(7)
                            Else
                                個人別調書_REC.口座番号 = Microsoft.VisualBasic.Right(Zero(7) & StuffChangingLine(rs_明細.Rows(i).Item("口座番号")), 7)
                            End If

                            '口座名義人名
                            If IsDBNullEx(rs_明細.Rows(i).Item("口座名義人名")) Then
                                個人別調書_REC.口座名義人名 = Space(30)
                            Else
                                個人別調書_REC.口座名義人名 = Microsoft.VisualBasic.Left(Trim(StuffChangingLine(rs_明細.Rows(i).Item("口座名義人名"))) & Space(30), 30)
                            End If

                            '郵便番号
                            If IsDBNullEx(rs_明細.Rows(i).Item("郵便番号")) Then
                                個人別調書_REC.郵便番号 = Space(8)
                            Else
                                個人別調書_REC.郵便番号 = Microsoft.VisualBasic.Right(Zero(8) & StuffChangingLine(rs_明細.Rows(i).Item("郵便番号")), 8)
                            End If

                            '住所1
                            If IsDBNullEx(rs_明細.Rows(i).Item("住所1")) Then
                                個人別調書_REC.住所1 = StrConv(Space(20), vbWide)
                            Else
                                個人別調書_REC.住所1 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("住所1"))), vbWide) & StrConv(Space(20), vbWide), 20)
                            End If

                            '住所2
                            If IsDBNullEx(rs_明細.Rows(i).Item("住所2")) Then
                                個人別調書_REC.住所2 = StrConv(Space(20), vbWide)
                            Else
                                個人別調書_REC.住所2 = Microsoft.VisualBasic.Left(StrConv(Trim(StuffChangingLine(rs_明細.Rows(i).Item("住所2"))), vbWide) & StrConv(Space(20), vbWide), 20)
                            End If

                            '団員遺族代表者氏名
                            個人別調書_REC.団員遺族代表者名 = Microsoft.VisualBasic.Left(StrConv(Trim("" & StuffChangingLine(rs_明細.Rows(i).Item("団員遺族代表者名"))) & Space(13), vbWide), 13)

                            '団員遺族郵便番号
                            If IsDBNullEx(rs_明細.Rows(i).Item("団員遺族郵便番号")) Then
                                個人別調書_REC.団員遺族郵便番号 = Space(8)
                            Else
                                個人別調書_REC.団員遺族郵便番号 = Microsoft.VisualBasic.Right(Zero(8) & StuffChangingLine(rs_明細.Rows(i).Item("団員遺族郵便番号")), 8)
                            End If

                            '団員遺族住所1
                            個人別調書_REC.団員遺族住所1 = Microsoft.VisualBasic.Left(StrConv(Trim("" & StuffChangingLine(rs_明細.Rows(i).Item("団員遺族住所1"))) & Space(20), vbWide), 20)

                            '団員遺族住所2
                            個人別調書_REC.団員遺族住所2 = Microsoft.VisualBasic.Left(StrConv(Trim("" & StuffChangingLine(rs_明細.Rows(i).Item("団員遺族住所2"))) & Space(20), vbWide), 20)

                        End If

                        ' The mode follows the same Unchecked test as the header call, so the
                        ' header and the personal records are always written in the same mode.
                        If Me.chk_追加情報.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                            'レコード書込( 個人別調書 )
                            Call Sub_Set個人別調書(0, iniFileNo)
                        Else
                            ' With Indeterminate this mode-1 call runs even though the bank block
                            ' above was skipped, because that block tests for Checked while this
                            ' test is for Unchecked.
                            Call Sub_Set個人別調書(1, iniFileNo)
                        End If

                        ' This is the only place i advances, so the While condition depends on it
                        ' to reach the row count.
                        i = i + 1
                    End While

                Catch ex As Exception
                    ' Rethrowing leaves the file holding the header and every record written
                    ' before the failing row. The Finally of the enclosing Try then closes it.
                    Throw ex
                Finally
                    If Not rs_明細 Is Nothing Then
                        rs_明細.Dispose()
                    End If
                    rs_明細 = Nothing
                End Try

            Catch ex As Exception
                Throw ex
            Finally
                ' FileClose runs before the 支給 section and before cCrypt, so the plain file is
                ' complete and closed when it is read as input. It also runs when writing the
                ' header or details failed.
                FileClose(iniFileNo)
            End Try


            ' 支給情報の書込み処理  2016.4.30修正
            Try
                ' 通しページにより並び替え
                strSQL_団員 = "SELECT T_個人別調書団員.* " & _
                                "FROM   T_個人別調書団員 " & _
                               "WHERE    T_個人別調書団員.団員ページ = 1 " & _
                           "ORDER BY T_個人別調書団員.通しページ"
                ' Only page 1 of each member is read, so each member gets exactly one pass of the
                ' loop even if they span several pages. 請求書番号, the 請求基礎 years, months and grade,
                ' and 請求額 are all taken from that page-1 row.
                rs_支給 = DB.Query(strSQL_団員)
                j = 0

                ' Only 作成年月日 is selected. The row read later is again the one at intMax明細番号, which
                ' relies on this query returning as many rows as the first T_請求書 query.
                strSQL_請求書 = "SELECT T_請求書.作成年月日 FROM   T_請求書"
                rs_請求書 = DB.Query(strSQL_請求書)

                ' j counts members. i is reused inside the loop as the page index within the
                ' current member's rows.
                While Not rs_支給.Rows.Count = j
                    ' 退職日の取得(自勤務年月日のMAXを求める)
                    strレコード = ""
                    ' strレコード is cleared just before this Try, so each member's search starts
                    ' empty. Without that, the previous member's date would end the Until loop at
                    ' once and be reused.
                    Try
                        ' The member's pages are joined to their service rows on 内部番号 and 団員ページ
                        ' and sorted by 通しページ descending, so row 0 is the member's last page. The
                        ' 内部番号 value is inserted into the SQL text as a number.
                        strSQL_明細 = "SELECT T_個人別調書団員.*,T_個人別調書勤務.*,T_個人別調書団員.内部番号 as 支給内部番号 " & _
                                        "FROM   T_個人別調書団員,T_個人別調書勤務 " & _
                                       "WHERE  T_個人別調書団員.内部番号 = T_個人別調書勤務.内部番号 AND    " & _
                                              "T_個人別調書団員.内部番号 = " & rs_支給.Rows(j).Item("内部番号") & " AND    " & _
                                              "T_個人別調書団員.団員ページ = T_個人別調書勤務.団員ページ " & _
                                       "ORDER BY T_個人別調書団員.通しページ desc"
                        rs_明細 = DB.Query(strSQL_明細)

                        i = 0

                        ' Each pass examines one page row and takes the highest-numbered non-null
                        ' 自勤務期間, from 8 down to 1. It moves to the previous page only when a whole
                        ' row is empty. For example, if the last page fills only slots 1 to 3, the
                        ' result is slot 3's date from row 0. If no row has any start date, i
                        ' passes the last row, Rows(i) throws, and the outer Catch returns an
                        ' empty string.
                        Do Until strレコード <> ""
                            If IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間8")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間8"), "yyyy/MM/dd")
                            End If

                            ' The strレコード = "" guard stops a lower slot from overwriting a date
                            ' already taken from a higher slot in the same row.
                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間7")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間7"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間6")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間6"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間5")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間5"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間4")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間4"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間3")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間3"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間2")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間2"), "yyyy/MM/dd")
                            End If

                            If strレコード = "" And IsDBNullEx(rs_明細.Rows(i).Item("自勤務期間1")) = False Then
                                strレコード = VB6Format(rs_明細.Rows(i).Item("自勤務期間1"), "yyyy/MM/dd")
                            End If

                            ' i advances even after a date has been found. The Until test then
                            ' ends the loop, and i is not read again before its next reset.
                            i = i + 1
                        Loop

                    Catch ex As Exception
                        ' An exception here, including running out of rows, skips the 支給 write for
                        ' this member and every later member.
                        Throw ex
                    Finally
                        ' Disposing here and setting the variable to Nothing frees the member's
                        ' page rows before the next member's query reuses rs_明細.
                        If Not rs_明細 Is Nothing Then
                            rs_明細.Dispose()
                        End If
                        rs_明細 = Nothing
                    End Try


                    ' 支給データの作成(退職日を元に）
                    Try
                        ' The lookup key matches the three values written below: this 内部番号, the
                        ' found start date and 明細番号 1. The date is converted back with CDate and
                        ' written between # signs in month/day/year order, the order that Access
                        ' date literals use.
                        strSQL = "SELECT T_支給情報.* FROM   T_支給情報 WHERE (T_支給情報.内部番号 = " & rs_支給.Rows(j).Item("内部番号") & ") AND   #" & VB6Format(CDate(strレコード), "M/d/yyyy") & "# = T_支給情報.自勤務年月日 AND   (T_支給情報.明細番号 = 1)"
                        rs_支給作成 = DB.Query(strSQL)

                        ' No match means a new row is added to the empty result table and filled
                        ' below. Otherwise the last matching row is reused, so running the export
                        ' again updates the existing 支給 row instead of adding a second one.
                        If rs_支給作成.Rows.Count = 0 Then
                            rw_支給Row = rs_支給作成.Rows.Add()
                        Else
                            rw_支給Row = rs_支給作成.Rows(rs_支給作成.Rows.Count - 1)
                        End If

                        ' The key columns are written on both paths. For an existing row they are
                        ' rewritten with the same values the WHERE clause matched.
                        rw_支給Row.Item("内部番号") = rs_支給.Rows(j).Item("内部番号")
                        rw_支給Row.Item("自勤務年月日") = VB6Format(CDate(strレコード), "yyyy/MM/dd")
                        rw_支給Row.Item("明細番号") = 1
                        rw_支給Row.Item("請求書番号") = rs_支給.Rows(j).Item("請求書番号")

                        ' データが空の場合は０を書込む
                        If IsDBNullEx(rs_支給.Rows(j).Item("請求基礎勤務年数")) = True Then
                            ' Here DBNull years or months become 0, while in the file the same
                            ' DBNull becomes spaces.
                            rw_支給Row.Item("請求年数") = 0
                        Else
                            rw_支給Row.Item("請求年数") = rs_支給.Rows(j).Item("請求基礎勤務年数")
                        End If
                        ' データが空の場合は０を書込む
                        If IsDBNullEx(rs_支給.Rows(j).Item("請求基礎勤務月数")) = True Then
                            rw_支給Row.Item("請求月数") = 0
                        Else
                            rw_支給Row.Item("請求月数") = rs_支給.Rows(j).Item("請求基礎勤務月数")
                        End If

                        ' 請求基礎階級コード and 請求額 are copied as they are, DBNull included, because these
                        ' lines have no null branch.
                        rw_支給Row.Item("請求基礎階級コード") = rs_支給.Rows(j).Item("請求基礎階級コード")
                        rw_支給Row.Item("請求金額") = rs_支給.Rows(j).Item("請求額")
                        ' 請求作業日 comes from the last T_請求書 row, the same row the header record was
                        ' built from.
                        rw_支給Row.Item("請求作業日") = rs_請求書.Rows(intMax明細番号).Item("作成年月日")

                        ' 差額請求フラグ is set to False and the payment date is cleared on every run,
                        ' including when an existing row is updated.
                        rw_支給Row.Item("差額請求フラグ") = False
                        ' 退職報償金支給年月日
                        rw_支給Row.Item("退職報償金支給年月日") = DBNull.Value

                        ' データが空の場合は０を書込む
                        If IsDBNullEx(rs_支給.Rows(j).Item("請求基礎勤務年数")) = True Then
                            ' The 支給対象 years, months, grade and amount repeat the 請求 values from
                            ' the same page-1 columns, with the same 0 substitution for DBNull
                            ' years and months.
                            rw_支給Row.Item("支給対象年数") = 0
                        Else
                            rw_支給Row.Item("支給対象年数") = rs_支給.Rows(j).Item("請求基礎勤務年数")
                        End If
                        ' データが空の場合は０を書込む
                        If IsDBNullEx(rs_支給.Rows(j).Item("請求基礎勤務月数")) = True Then
                            rw_支給Row.Item("支給対象月数") = 0
                        Else
                            rw_支給Row.Item("支給対象月数") = rs_支給.Rows(j).Item("請求基礎勤務月数")
                        End If
                        rw_支給Row.Item("支給基礎階級コード") = rs_支給.Rows(j).Item("請求基礎階級コード")
                        ' 支給金額は請求金額と同じ
                        rw_支給Row.Item("支給金額") = rs_支給.Rows(j).Item("請求額")

                        ' Today is stored as a date value here, while 自勤務年月日 above is stored as
                        ' yyyy/MM/dd text.
                        rw_支給Row.Item("更新年月日") = Today

                        ' SetTable is called once per member, so each member's row is handed over
                        ' before the next member is looked up.
                        DB.SetTable(rs_支給作成, "T_支給情報", 0, "")

                    Catch ex As Exception
                        Throw ex
                    Finally
                        If Not rs_支給作成 Is Nothing Then
                            rs_支給作成.Dispose()
                        End If
                        rs_支給作成 = Nothing
                    End Try

                    ' j advances after the 支給 Try, so any exception inside that Try leaves the
                    ' loop through the outer Catch rather than skipping one member.
                    j = j + 1
                End While

            Catch ex As Exception
                Throw ex
            Finally
                ' Both tables are disposed here. rs_請求書 is the table queried in this section,
                ' because the header section's Finally already released and cleared the earlier
                ' one.
                If Not rs_支給 Is Nothing Then
                    rs_支給.Dispose()
                End If
                If Not rs_請求書 Is Nothing Then
                    rs_請求書.Dispose()
                End If
                rs_支給 = Nothing
                rs_請求書 = Nothing
            End Try

            ' データの暗号化
            With cCrypt
                ' cCrypt reads the closed plain file from the encrypt folder and writes its output
                ' to the caller's folder. That output path is the one returned below.
                .InFile = strFNAME暗号
                .OutFile = strFNAME
                .Password = "<ENCRYPTION_PASSWORD>"
                ' If Encrypt returns False, Exit Try leaves the outer Try without setting the
                ' return value and without an error report. The function then returns Nothing
                ' rather than a path or an empty string, and the Finally still runs.
                If .Encrypt() = False Then
                    Exit Try
                End If
            End With

            '戻り値はファイル名
            ffstr_請求データ書込 = strFNAME

        Catch ex As Exception
            ' システムエラー処理
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
            ' An empty string tells the caller that the run failed. The error report uses
            ' ex.TargetSite.Name, the name of the method where the exception was raised.
            ffstr_請求データ書込 = ""
        Finally
            ' データベースの切断
            Call DB.DisConnect()

            'カーソルを元に戻す
            Cursor.Current = Cursors.Default

            '操作を有効にする
            Me.Enabled = True
        End Try

        Exit Function
    End Function

#End Region

End Class
