' Handles the statistics-print form's buttons for the serving-years and affiliation outputs, and
' writes the award-status CSV. The serving-years handler first reads the fire brigade's squads
' from the Access database. It then reads the members serving on the chosen base date and loads
' each member's work and deduction periods into shared global arrays. gs_階級算出作成 turns those arrays
' into service months, and the handler counts members per five-year band into one row per squad
' before passing the table to 在職年数別消防団員数出力. Each button handler checks its base date, asks for
' confirmation and keeps the form disabled until the work ends.
Imports System.IO

Imports GrapeCity.Win.Editors


Partial Friend Class frm3020統計印刷
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    '**********************************************************************************
    '*　処理内容　：消防団員表彰状況出力処理
    '**********************************************************************************
    Private Sub 消防団員表彰状況出力(ByVal db As MdbAccess, ByVal dtAddRpt As DataTable)

        ' Writes dtAddRpt as a CSV with four parts: a heading line, a condition line, a
        ' column-title line, then one line per award and a closing 合計 line. objOutFile comes from
        ' FreeFile, and the Finally block closes it whether the writing succeeds or throws.
        Dim objOutFile As Integer
        Dim FileName As String, strTitle As String
        Dim intCount As Integer, intRecCount As Integer
        Dim strDir As String
        Dim j As Integer
        ' Item holds one award row's seven rank counts at indices 0 to 6, in the same order as
        ' Title2 after its first column. ItemTotal adds them up across all rows for the closing 合計
        ' line.
        Dim Item(6), ItemTotal(6) As Integer
        Dim Title() As String = {"授与年月日（自）", "授与年月日（至）", "市町村名", "消防団名"}
        Dim Title2() As String = {"表彰名", "階級別表彰数（団長）", "階級別表彰数（副団長）", "階級別表彰数（分団長）", _
                        "階級別表彰数（副分団長）", "階級別表彰数（部長）", "階級別表彰数（班長）", "階級別表彰数（団員）"}
        Try

            ' The CSV folder sits under the application path. It is created when missing so that
            ' FileOpen does not fail on a nonexistent directory.
            strDir = GetAppPath() & Me.mstrCSVDir

            If Directory.Exists(strDir) = False Then
                Directory.CreateDirectory(strDir)
            End If

            '出力ファイル設定
            FileName = gstr消防団名 & "_表彰状況"
            ' A timestamp down to the second keeps repeated exports from overwriting each other:
            ' brigade name, _表彰状況, fourteen digits, then .csv.
            FileName = FileName & VB6Format(Now(), "yyyyMMddHHmmss") & ".csv"
            objOutFile = FreeFile()
            ' OpenMode.Output creates the file, or empties it if it already exists.
            FileOpen(objOutFile, strDir & "\" & FileName, OpenMode.Output, OpenAccess.Default)

            'タイトル部の出力
            strTitle = ""
            ' Joins the quoted headings with mstrDelimit and adds the delimiter only between
            ' items, so no line ends with a separator. Every line below is built the same way.
            For j = 0 To Title.Length - 1
                strTitle = strTitle & DQ(Title(j))
                If j <> Title.Length - 1 Then
                    strTitle = strTitle & Me.mstrDelimit
                End If
            Next j
            PrintLine(objOutFile, strTitle)

            '条件
            strTitle = ""
            ' Condition line: the two award-date bounds in JpnFormat's era form, left unquoted
            ' unlike the names. Then come the organisation name from GetOrganizationName and the
            ' brigade name, and a blank line separates this from the table.
            strTitle = strTitle & JpnFormat(_imdte_授与年月日_0.Value, "yyyy/MM/dd", "ggge年M月d日") & Me.mstrDelimit
            strTitle = strTitle & JpnFormat(_imdte_授与年月日_1.Value, "yyyy/MM/dd", "ggge年M月d日") & Me.mstrDelimit
            strTitle = strTitle & DQ(GetOrganizationName(db)) & Me.mstrDelimit
            strTitle = strTitle & DQ(gstr消防団名)
            PrintLine(objOutFile, strTitle)
            PrintLine(objOutFile, "")

            'データタイトル
            strTitle = ""
            For j = 0 To Title2.Length - 1
                strTitle = strTitle & DQ(Title2(j))
                If j <> Title2.Length - 1 Then
                    strTitle = strTitle & Me.mstrDelimit
                End If
            Next j
            PrintLine(objOutFile, strTitle)
            For intCount = 0 To dtAddRpt.Rows.Count - 1

                ' Each rank column is converted to Integer on assignment, so these columns must
                ' hold numbers. The order here fixes the CSV column order under Title2.
                Item(0) = dtAddRpt.Rows(intCount)("団長")
                Item(1) = dtAddRpt.Rows(intCount)("副団長")
                Item(2) = dtAddRpt.Rows(intCount)("分団長")
                Item(3) = dtAddRpt.Rows(intCount)("副分団長")
                Item(4) = dtAddRpt.Rows(intCount)("部長")
                Item(5) = dtAddRpt.Rows(intCount)("班長")
                Item(6) = dtAddRpt.Rows(intCount)("団員")


                strTitle = ""
                ' The award name goes first and is quoted; the seven counts follow unquoted.
                strTitle = strTitle & DQ(dtAddRpt.Rows(intCount)("表彰名")) & Me.mstrDelimit
                For j = 0 To Item.Length - 1
                    strTitle = strTitle & Item(j)
                    If j <> Item.Length - 1 Then
                        strTitle = strTitle & Me.mstrDelimit
                    End If
                Next j
                PrintLine(objOutFile, strTitle)

                ' Running totals per rank: if two rows have 団長 1 and 2, the 合計 line shows 3 in
                ' that column.
                For j = 0 To Item.Length - 1
                    ItemTotal(j) = ItemTotal(j) + Item(j)
                Next j

            Next intCount

            'タイトル部の出力
            strTitle = ""
            ' The totals line has the same layout as the data lines, with 合計 in place of the award
            ' name.
            strTitle = strTitle & DQ("合計") & Me.mstrDelimit
            For j = 0 To ItemTotal.Length - 1
                strTitle = strTitle & ItemTotal(j)
                If j <> Item.Length - 1 Then
                    strTitle = strTitle & Me.mstrDelimit
                End If
            Next j
            PrintLine(objOutFile, strTitle)


        Catch ex As Exception
            ' Exceptions go on to the caller; the Finally block still closes the file.
            Throw ex
        Finally
            FileClose(objOutFile)
        End Try

    End Sub


    ''' <summary>
    ''' Shows the main menu form before closing this one. Failures are reported through gs_システムエラー処理
    ''' rather than raised.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try

            My.Forms.frm1000メインメニュー.Show() '次画面表示

            Me.Close()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    ''' <summary>
    ''' Builds one report row per squad, keyed by the first two characters of 所属コード, with seven band
    ''' counters. It fills those counters from each serving member's service length and then writes
    ''' the table via 在職年数別消防団員数出力. Every Exit Sub inside the Try still runs the outer Finally,
    ''' which disconnects, disposes both DataSets and re-enables the form.
    ''' </summary>
    Private Sub cmd_在職出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_在職出力.Click
        Dim dtImaiData As DataTable = Nothing
        Dim db As New MdbAccess

        Dim dtTaisyoku As DataTable = Nothing
        Dim dtDate As DataTable = Nothing

        Dim impDs As New DataSet        '年数一時保存データセット
        Dim inDs As New DataSet         '年数一時保存データセット
        Dim dtAddRpt As DataTable = Nothing         '帳票出力に渡すタイトルデータテーブル

        ' Band counters use indices 1 to 7; index 0 is never touched.
        Dim HyousyouTotal(7) As Integer
        Dim drAddRptRow As DataRow
        Dim memStr As String

        Dim alNenBetuKiKann As Integer
        Dim strSQL As String
        Dim strAutonyaku As String
        Dim strBumonKey As String
        Dim strshozoku As String
        Dim strKizyunbi As String

        Dim intNeNissuu As Integer
        Dim intBetuNissu As Integer
        Dim intCnt As Integer
        Dim intk As Integer
        Dim intm As Integer

        Try

            ' A failed connection is reported through gs_システムエラー処理 with its third argument True.
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_在職出力_Click", True, "")
            End If


            Dim asm As System.Reflection.Assembly = _
            System.Reflection.Assembly.GetExecutingAssembly()

            ' Both DataSets take only their schema from .xsd resources embedded in the assembly.
            ' impDs supplies the report table filled below, and inDs is passed to gs_階級算出作成.
            impDs.ReadXml( _
            asm.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), _
            System.Data.XmlReadMode.ReadSchema)
            inDs.ReadXml( _
            asm.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), _
            System.Data.XmlReadMode.ReadSchema)

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            ' The base date is required. When it is empty, the form marks fields red, shows the
            ' message and puts focus on the date control.
            If IsNothing(imdte_在職年基準日.Value) Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                Me.imdte_在職年基準日.Focus()
                Exit Sub
            Else

                If MsgBox("ファイル出力してもよろしいですか？" & vbCr & "在職年数別消防団員数", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                Else

                    Cursor.Current = Cursors.WaitCursor
                    Me.Enabled = False

                    ' memStr holds the print time in era form when the checkbox is ticked, and a
                    ' single space otherwise. Both memStr and the era base date go into the SQL as
                    ' string literals, so every result row carries them.
                    If chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked Then
                        memStr = JpnFormat(Now(), "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
                    Else
                        memStr = " "
                    End If

                    strKizyunbi = JpnFormat(imdte_在職年基準日.Value, "yyyy/MM/dd", "ggge年M月d日")

                    Try
                        ' dtAddRpt is the schema-defined table from impDs, so every column name
                        ' set below must exist in ReportDataSet.xsd.
                        dtAddRpt = impDs.Tables("T_在職年数別消防団員数")

                        Try
                            ' Groups the brigade's affiliation codes by their first two
                            ' characters. Min(所属コード) gives one representative code per squad,
                            ' which is used for the name lookup and the ordering. T_団体 is listed
                            ' without a join condition and supplies 団体名 to the rows.
                            strSQL = "SELECT Left(T_所属コード.所属コード,2) AS 分団キー, "
                            strSQL = strSQL & "T_所属コード.消防団コード, "
                            strSQL = strSQL & "Min(T_所属コード.所属コード) AS 所属コード, "
                            strSQL = strSQL & "'" & strKizyunbi & "' AS 基準日, "
                            strSQL = strSQL & "T_団体.団体名, "
                            strSQL = strSQL & "T_消防団.消防団名, "
                            strSQL = strSQL & "'" & memStr & "' AS 印刷日 "
                            strSQL = strSQL & "FROM T_団体, T_所属コード INNER JOIN T_消防団 ON T_所属コード.消防団コード = T_消防団.消防団コード "
                            strSQL = strSQL & "WHERE (((T_所属コード.消防団コード)=" & gstr消防団コード & ")) "
                            strSQL = strSQL & "GROUP BY Left(T_所属コード.所属コード,2), T_所属コード.消防団コード, '" & strKizyunbi & "', T_団体.団体名, T_消防団.消防団名, '" & memStr & "' "
                            strSQL = strSQL & "ORDER BY Min(T_所属コード.所属コード); "

                            dtImaiData = db.Query(strSQL)

                            ' One report row per squad, with all seven counters at 0, so a squad
                            ' without serving members still appears with zeros.
                            For j As Integer = 0 To dtImaiData.Rows.Count - 1

                                drAddRptRow = dtAddRpt.NewRow
                                drAddRptRow("分団キー") = dtImaiData.Rows(j)("分団キー")
                                drAddRptRow("分団名") = GetMemberName(db, dtImaiData.Rows(j)("消防団コード"), dtImaiData.Rows(j)("所属コード"))
                                drAddRptRow("未満5") = 0
                                drAddRptRow("以上5") = 0
                                drAddRptRow("以上10") = 0
                                drAddRptRow("以上15") = 0
                                drAddRptRow("以上20") = 0
                                drAddRptRow("以上25") = 0
                                drAddRptRow("以上30") = 0
                                drAddRptRow("基準日") = dtImaiData.Rows(j)("基準日")
                                drAddRptRow("団体名") = dtImaiData.Rows(j)("団体名")
                                drAddRptRow("消防団名") = dtImaiData.Rows(j)("消防団名")
                                drAddRptRow("印刷日") = dtImaiData.Rows(j)("印刷日")
                                dtAddRpt.Rows.Add(drAddRptRow)
                            Next j
                        Catch ex As Exception
                            Throw ex
                        Finally
                            If (dtImaiData IsNot Nothing) Then
                                dtImaiData.Dispose()
                            End If
                            dtImaiData = Nothing
                        End Try

                        Try
                            ' Selects this brigade's members whose work record covers the base
                            ' date. A record qualifies if it started on or before that date and
                            ' either ends after it, has no end, or ends on it while not flagged
                            ' retired (AND binds tighter than OR here). The #M/d/yyyy# literal is
                            ' Jet's month-first date form. Ordering by 所属コード keeps each squad's
                            ' members next to each other, which the grouping loop relies on.
                            strSQL = "SELECT T_団員.内部番号,T_団員.所属コード FROM   T_団員,T_勤務情報 " & _
                                                "WHERE  T_団員.内部番号 = T_勤務情報.内部番号 AND " & _
                                                "T_団員.消防団コード = " & gstr消防団コード & " AND " & _
                                                "   #" & VB6Format(imdte_在職年基準日.Value, "M/d/yyyy") & "# >= T_勤務情報.自勤務期間 And " & _
                                                "((T_勤務情報.至勤務期間 > #" & VB6Format(imdte_在職年基準日.Value, "M/d/yyyy") & "#" & _
                                                " Or (T_勤務情報.至勤務期間 Is Null) OR (T_勤務情報.至勤務期間 = #" & VB6Format(imdte_在職年基準日.Value, "M/d/yyyy") & "#) and T_勤務情報.退職フラグ = False " & _
                                                ")) " & _
                                                "ORDER BY T_団員.所属コード,T_団員.内部番号 "
                            dtTaisyoku = db.Query(strSQL)

                            intCnt = 0

                            ' Clears the band counters before the first squad.
                            For intk = 1 To 7
                                HyousyouTotal(intk) = 0
                            Next

                            ' The outer loop walks the member rows once. Each pass takes one squad
                            ' key and consumes every following row whose 所属コード starts with the
                            ' same two characters.
                            Do Until dtTaisyoku.Rows.Count = intCnt
                                strBumonKey = Strings.Left(dtTaisyoku.Rows(intCnt)("所属コード"), 2)
                                Do Until Strings.Left(dtTaisyoku.Rows(intCnt)("所属コード"), 2) <> strBumonKey
                                    ' alNenBetuKiKann carries the member's 内部番号 into both period
                                    ' queries below.
                                    alNenBetuKiKann = dtTaisyoku.Rows(intCnt)("内部番号")   ' 団員内部番号取得

                                    Dim HyousyouNengetu As Date = imdte_在職年基準日.Value

                                    Try
                                        ' Fetches the member's work periods that began by the base
                                        ' date, oldest first, each with its base rank code from
                                        ' T_階級コード.
                                        strshozoku = "SELECT T_勤務情報.*,T_階級コード.基本階級コード" & _
                                                        " FROM T_勤務情報,T_階級コード,T_団員" & _
                                                        " WHERE T_勤務情報.内部番号 = " & alNenBetuKiKann & _
                                                        " AND T_勤務情報.内部番号 = T_団員.内部番号" & _
                                                        " AND T_団員.消防団コード = T_階級コード.消防団コード " & _
                                                        " AND T_勤務情報.階級コード = T_階級コード.階級コード" & _
                                                        " AND T_勤務情報.自勤務期間 <= #" & VB6Format(HyousyouNengetu, "M/d/yyyy") & "# ORDER BY 自勤務期間 "
                                        dtDate = db.Query(strshozoku)

                                        intk = 0

                                        ' Fills the shared work arrays at indices 1 to 33. Rows go
                                        ' in order until they run out, and every remaining slot
                                        ' gets code 999 with 1900/01/01 dates as an end marker.
                                        ' Slot 33 is always a marker, so at most 32 periods load:
                                        ' with 3 rows, slots 1 to 3 hold data and 4 to 33 are
                                        ' markers.
                                        For intm = 1 To 33
                                            If intm = 33 Or dtDate.Rows.Count = intk Then
                                                gint勤務階級コード(intm) = 999
                                                gdte勤務自勤務期間(intm) = "1900/01/01"
                                                gdte勤務至勤務期間(intm) = "1900/01/01"

                                                gbln勤務再入団フラグ(intm) = False
                                                gbln勤務退職フラグ(intm) = False

                                            Else
                                                gint勤務階級コード(intm) = dtDate.Rows(intk)("基本階級コード")
                                                gdte勤務自勤務期間(intm) = dtDate.Rows(intk)("自勤務期間")

                                                gbln勤務再入団フラグ(intm) = dtDate.Rows(intk)("再入団フラグ")

                                                gbln勤務退職フラグ(intm) = dtDate.Rows(intk)("退職フラグ")


                                                ' An open-ended period is cut at the base date and
                                                ' flagged retired. An end date after the base date
                                                ' is also cut to it. The yyyy/MM/dd strings compare
                                                ' correctly as text because every field has a fixed
                                                ' width and the largest unit comes first.
                                                If IsDBNullEx(dtDate.Rows(intk)("至勤務期間")) Then           '至勤務年月日がない場合
                                                    gdte勤務至勤務期間(intm) = HyousyouNengetu
                                                    gbln勤務退職フラグ(intm) = True

                                                ElseIf VB6Format(dtDate.Rows(intk)("至勤務期間"), "yyyy/MM/dd") > VB6Format(HyousyouNengetu, "yyyy/MM/dd") Then
                                                    gdte勤務至勤務期間(intm) = HyousyouNengetu

                                                Else
                                                    gdte勤務至勤務期間(intm) = dtDate.Rows(intk)("至勤務期間")
                                                End If

                                                intk = intk + 1
                                            End If
                                        Next
                                    Catch ex As Exception
                                        Throw ex
                                    Finally
                                        If (dtDate IsNot Nothing) Then
                                            dtDate.Dispose()
                                        End If
                                        dtDate = Nothing
                                    End Try

                                    ' 除算情報取得
                                    Try
                                        ' Fetches the member's deduction periods that began by the
                                        ' base date, oldest first.
                                        strAutonyaku = "SELECT * FROM T_除算情報" & _
                                        " WHERE T_除算情報.内部番号 = " & alNenBetuKiKann & _
                                        " AND T_除算情報.自除算年月日 <= #" & VB6Format(HyousyouNengetu, "M/d/yyyy") & "# ORDER BY 自除算年月日 "
                                        dtDate = db.Query(strAutonyaku)

                                        intk = 0

                                        ' Same scheme for the deduction arrays, indices 1 to 49,
                                        ' with slot 49 always the 999 marker, so at most 48
                                        ' periods load. Open-ended or later end dates are cut at
                                        ' the base date.
                                        For intm = 1 To 49
                                            If intm = 49 Or dtDate.Rows.Count = intk Then
                                                gint除算除算コード(intm) = 999
                                                gdte除算自除算年月日(intm) = "1900/01/01"
                                                gdte除算至除算年月日(intm) = "1900/01/01"

                                            Else
                                                gint除算除算コード(intm) = dtDate.Rows(intk)("除算理由コード")
                                                gdte除算自除算年月日(intm) = dtDate.Rows(intk)("自除算年月日")
                                                If IsDBNullEx(dtDate.Rows(intk)("至除算年月日")) Then           '至除算年月日がない場合
                                                    gdte除算至除算年月日(intm) = HyousyouNengetu

                                                ElseIf VB6Format(dtDate.Rows(intk)("至除算年月日"), "yyyy/MM/dd") > VB6Format(HyousyouNengetu, "yyyy/MM/dd") Then
                                                    gdte除算至除算年月日(intm) = HyousyouNengetu

                                                Else
                                                    gdte除算至除算年月日(intm) = dtDate.Rows(intk)("至除算年月日")
                                                End If

                                                intk = intk + 1
                                            End If
                                        Next
                                    Catch ex As Exception
                                        Throw ex
                                    Finally
                                        If (dtDate IsNot Nothing) Then
                                            dtDate.Dispose()
                                        End If
                                        dtDate = Nothing
                                    End Try

                                    ' Reset for each member so no value from the previous member
                                    ' carries into gs_階級算出作成.
                                    gdte直近支給日 = "1900/01/01"

                                    ' Counts only members with at least one loaded work period;
                                    ' slot 1 holds 999 when the query returned no rows.
                                    If gint勤務階級コード(1) <> 999 Then

                                        ' gint勤続月数 is read right after this call as the member's
                                        ' service in months.
                                        Call gs_階級算出作成(inDs)

                                        ' Whole years by floored division: 125 months gives 10
                                        ' years with 5 left over, which falls in the 10以上15未満
                                        ' band, HyousyouTotal(3).
                                        intNeNissuu = Int(gint勤続月数 / 12)  ' 間に何年あるか
                                        intBetuNissu = gint勤続月数 Mod 12    ' 別途何日あるか

                                        ' 年数別階級で処理
                                        ' 未満5
                                        If intNeNissuu < 5 Then
                                            HyousyouTotal(1) = HyousyouTotal(1) + 1
                                        End If
                                        ' 5以上10未満
                                        If intNeNissuu >= 5 And intNeNissuu < 10 Then HyousyouTotal(2) = HyousyouTotal(2) + 1
                                        ' 10以上15未満
                                        If intNeNissuu >= 10 And intNeNissuu < 15 Then HyousyouTotal(3) = HyousyouTotal(3) + 1
                                        ' 15以上20未満
                                        If intNeNissuu >= 15 And intNeNissuu < 20 Then HyousyouTotal(4) = HyousyouTotal(4) + 1
                                        ' 20以上25未満
                                        If intNeNissuu >= 20 And intNeNissuu < 25 Then HyousyouTotal(5) = HyousyouTotal(5) + 1
                                        ' 25以上30未満
                                        If intNeNissuu >= 25 And intNeNissuu < 30 Then HyousyouTotal(6) = HyousyouTotal(6) + 1
                                        ' 30以上
                                        If intNeNissuu >= 30 Then HyousyouTotal(7) = HyousyouTotal(7) + 1
                                    End If

                                    ' Checking after the increment leaves the inner loop before
                                    ' its condition would read a row past the end of the table.
                                    intCnt = intCnt + 1

                                    If dtTaisyoku.Rows.Count = intCnt Then
                                        Exit Do
                                    End If

                                Loop

                                ' Finds the report row whose 分団キー matches this squad and writes
                                ' the seven counts into it; if no row matches, the counts are
                                ' dropped. The counters are then cleared for the next squad.
                                ' Because the rows are sorted, each key comes up only once, so
                                ' assigning rather than adding keeps every count.
                                Try
                                    ' 印刷データ作成
                                    Dim intNo As Integer = 0
                                    Dim intS As Integer = -1

                                    For intNo = 0 To dtAddRpt.Rows.Count - 1

                                        If dtAddRpt.Rows(intNo)("分団キー") = strBumonKey Then
                                            intS = intNo
                                            Exit For
                                        End If
                                    Next intNo

                                    If intS >= 0 Then
                                        dtAddRpt.Rows(intS)("未満5") = HyousyouTotal(1)
                                        dtAddRpt.Rows(intS)("以上5") = HyousyouTotal(2)
                                        dtAddRpt.Rows(intS)("以上10") = HyousyouTotal(3)
                                        dtAddRpt.Rows(intS)("以上15") = HyousyouTotal(4)
                                        dtAddRpt.Rows(intS)("以上20") = HyousyouTotal(5)
                                        dtAddRpt.Rows(intS)("以上25") = HyousyouTotal(6)
                                        dtAddRpt.Rows(intS)("以上30") = HyousyouTotal(7)
                                    End If

                                    For i As Integer = 1 To 7
                                        HyousyouTotal(i) = 0
                                    Next i

                                Catch ex As Exception
                                    Throw ex
                                End Try
                            Loop

                        Catch ex As Exception
                            Throw ex
                        Finally
                            If (dtTaisyoku IsNot Nothing) Then
                                dtTaisyoku.Dispose()
                            End If
                            dtTaisyoku = Nothing
                        End Try

                        '帳票印刷ファイル出力処理
                        Call 在職年数別消防団員数出力(db, dtAddRpt)

                        ' The finished message appears only after the file output returned without
                        ' an exception.
                        Call gs_変更灰色(Me)
                        Me.lbl_メッセージ.Text = "処理が終了しました。"
                    Catch ex As Exception
                        Throw ex
                    Finally
                        ' The report table is disposed here on every path, including when building
                        ' or writing it failed.
                        If (dtAddRpt IsNot Nothing) Then
                            dtAddRpt.Dispose()
                        End If
                        dtAddRpt = Nothing
                    End Try

                End If
            End If
        Catch ex As Exception
            ' Any failure is reported through gs_システムエラー処理 with the failing method's name instead
            ' of leaving the event handler.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            'データベースクローズ
            db.DisConnect()

            ' Runs also on the validation and confirmation exits, releasing the DataSets,
            ' restoring the cursor and re-enabling the form.
            If (impDs IsNot Nothing) Then
                impDs.Dispose()
            End If

            If (inDs IsNot Nothing) Then
                inDs.Dispose()
            End If

            impDs = Nothing
            inDs = Nothing

            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Same required-date check and confirmation as the serving-years button; then 所属部門別職業調出力 does
    ''' the work. The Finally restores the cursor and form on success, failure or early exit.
    ''' </summary>
    Private Sub cmd_所属出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_所属出力.Click

        Try
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""


            If IsNothing(imdte_所属基準日.Value) Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                Me.imdte_所属基準日.Focus()
                Exit Sub
            Else

                If MsgBox("ファイル出力してもよろしいですか？" & vbCr & "所属部門別職業調", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                Else

                    Cursor.Current = Cursors.WaitCursor
                    Me.Enabled = False

                    '帳票出力処理
                    Call 所属部門別職業調出力()

                    Call gs_変更灰色(Me)
                    Me.lbl_メッセージ.Text = "処理が終了しました。"
                End If
            End If

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try
    End Sub


End Class
