' Builds the personal fire brigade member register report for the member whose key is in gstr内部番号
' and passes it to ReportController.Preview when the print button is clicked. The click handler
' loads an empty report dataset from an embedded schema. It then reads the brigade name, the
' member record, service periods, retirements, payments, rank periods and awards from the database
' and fills three report tables. Each pass of the build loop adds one row to every table under the
' same 内部番号 and 明細番号, so rank and award entries that overflow can continue on later rows. The form
' stays disabled with a wait cursor during the run, and any error ends in the shared system error
' routine.
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.Editors.Fields
Imports GrapeCity.Win.Editors.Fields.Design

Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one member per click, since every query filters on gstr内部番号. The inner Try only
    ''' rethrows and releases tables, so every error reaches the outer Catch, and the outer Finally
    ''' restores the cursor and enables the form again in all cases.
    ''' </summary>
    Private Sub cmd_印刷_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_印刷.Click

        ' Gets its tables and columns from the embedded schema loaded below, and is disposed in
        ' the inner Finally whether or not the preview succeeded.
        Dim rptDs As New DataSet

        ' References to the three report tables inside rptDs; each pass of the build loop adds
        ' exactly one row to each of them.
        Dim T_個人別消防団員名簿団員 As DataTable = Nothing
        Dim T_個人別消防団員名簿階級 As DataTable = Nothing
        Dim T_個人別消防団員名簿表彰 As DataTable = Nothing

        ' Query results from db.Query. Each is disposed and set to Nothing as soon as its values
        ' are copied, so the inner Finally only disposes those still held when an error interrupts
        ' the work.
        Dim Dt団体 As DataTable = Nothing
        Dim Dt団員 As DataTable = Nothing
        Dim Dt表彰 As DataTable = Nothing

        ' Dt勤務1 and Dt明細 feed only the first-row summary fields, while Dt基本 drives the rank slots
        ' of the build loop; Dt階級名称 holds one base rank lookup at a time.
        Dim Dt勤務1 As DataTable = Nothing
        Dim Dt基本 As DataTable = Nothing
        Dim Dt明細 As DataTable = Nothing
        Dim Dt階級名称 As DataTable = Nothing

        Dim i As Integer

        '入力
        Dim strSQL As String
        Dim strTODAY As String
        Dim str団体名 As String

        ' Two payment slots. strDATE1 and strDATE2 with intDAYS1, intTSUKI1 and intKIN1 hold the
        ' earlier payment, and strDATE3 and strDATE5 with the matching 2 integers hold the latest
        ' one; the second set moves into the first when only one payment exists.
        Dim strDATE1 As String
        Dim strDATE2 As String

        Dim strDATE3 As String
        Dim strDATE5 As String

        Dim intDAYS1 As Integer
        Dim intTSUKI1 As Integer
        Dim intKIN1 As Integer
        Dim intDAYS2 As Integer
        Dim intTSUKI2 As Integer
        Dim intKIN2 As Integer

        ' Start date of the most recent period flagged as a re-entry; stays empty when none is
        ' flagged.
        Dim strReturndate As String

        ' Retirement dates and reasons: slot 2 holds the latest retirement and slot 1 the one
        ' before it, with the same shift into slot 1 as the payment slots when only one exists.
        Dim strTai1 As String
        Dim strTai2 As String

        Dim strRiyuu1 As String
        Dim strRiyuu2 As String

        ''基本階級の階級コードを取得用
        Dim intkihon As Integer
        ' strkihon is the rank name of the latest service period; intkihon holds a base rank code
        ' only while its name is being looked up.
        Dim strkihon As String

        ' In the build loop, ix and iy are cursors into the rank periods of Dt基本 and the awards of
        ' Dt表彰, and they only move forward across passes; i is the 明細番号 of the row being built.
        Dim index As Integer
        Dim ix As Integer
        Dim iy As Integer

        ' 号 and the two relatives, each with a relationship name and a personal name, taken from
        ' the latest service period.
        Dim intkyu As Integer
        Dim strzoku1 As String
        Dim strName1 As String
        Dim strzoku2 As String
        Dim strName2 As String

        ' Receives the filled dataset in its Preview call at the end of the inner Try.
        Dim rpt As New ReportController

        Try

            'カーソルをビジー状態にする
            bas共通処理.gs_変更灰色(Me)
            ' The message label is cleared and repainted at once because the form stays disabled
            ' and busy until the work below finishes.
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Disabling the form blocks a second click while the report is built; the outer
            ' Finally re-enables it even after an error.
            Me.Enabled = False

            'メインの処理
            Try

                'データベースと接続されていない場合、再度、接続する
                If db Is Nothing Then
                    ' db is created and connected only when it is Nothing, so an existing
                    ' connection is reused across clicks.
                    db = New MdbAccess()
                    ' A failed connection is reported through the shared system error routine.
                    ' This code does not return after that call, so what follows depends on that
                    ' routine.
                    If db.ConnectCurrentDB(bas共通変数.gstr消防団DB名称) = False Then
                        'データベース接続失敗
                        Call basシステムエラー.gs_システムエラー処理(CStr(lbl_処理名.Text), "cmd_印刷_Click", True, "")
                    End If
                End If

                ' Reads the report schema from the embedded resource with ReadSchema, which
                ' creates the empty T_個人別消防団員名簿 tables and columns used below. Without this step
                ' the Tables lookups would return Nothing and NewRow would fail.
                Call rptDs.ReadXml(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

                'プレビュー時の"印刷日"を変数に代入
                strTODAY = JpnFormat(Now, "yyyy/MM/dd", "ggge年M月d日 H時m分")

                ' Only the first row of T_団体 is used; an empty table makes Rows(0) throw into the
                ' outer Catch.
                strSQL = "SELECT 団体名 FROM T_団体 "
                Dt団体 = db.Query(strSQL)
                ' Converted to String once and reused on every report row.
                str団体名 = CStr(Dt団体.Rows(0).Item("団体名"))
                Dt団体.Dispose()
                Dt団体 = Nothing

                T_個人別消防団員名簿団員 = rptDs.Tables("T_個人別消防団員名簿団員")
                T_個人別消防団員名簿階級 = rptDs.Tables("T_個人別消防団員名簿階級")
                T_個人別消防団員名簿表彰 = rptDs.Tables("T_個人別消防団員名簿表彰")

                '団員データ取得
                strSQL = "SELECT DISTINCT T_団員.団員番号,T_団員.カナ氏名,T_団員.氏名,T_団員.生年月日,T_団員.性別,T_団員.郵便番号,T_団員.住所1,T_団員.住所2,T_団員.電話自宅,T_職業コード.職業名,T_団員.勤務先名,"
                strSQL = strSQL & "T_団員.電話勤務先,T_就業形態コード.就業形態名,T_団員.勤務地区分フラグ,T_所属コード.所属名, T_団員.入団年月日,T_団員.メモ, T_団員.メモ2,T_団員.メモ3,T_団員.メモ4,T_団員.メモ5,T_団員.メモ6,"
                strSQL = strSQL & "T_団員.メモ7, T_団員.メモ8,T_団員.メモ9,T_団員.メモ10,T_団員.メモ11,T_団員.メモ12 "
                strSQL = strSQL & "FROM T_団員,T_職業コード,T_就業形態コード,T_所属コード "
                ' The member key is appended to each WHERE clause unquoted, so gstr内部番号 must hold
                ' numeric text. The inner joins drop the member when any of the job, work-form or
                ' affiliation codes has no match.
                strSQL = strSQL & "WHERE T_団員.職業コード = T_職業コード.職業コード AND T_団員.就業形態コード = T_就業形態コード.就業形態コード AND T_団員.所属コード = T_所属コード.所属コード AND T_団員.内部番号 = " & gstr内部番号

                ' Dt団員 is read through Rows(0) on every pass of the build loop, so when no row
                ' matches, the first pass throws into the outer Catch.
                Dt団員 = db.Query(strSQL)

                '勤務情報取得
                strSQL = "SELECT DISTINCT T_勤務情報.*,T_階級コード.階級名,T_退職事由コード.退職事由名,T_続柄コード.続柄名,T_続柄コード2.続柄名 AS 続柄名2 "
                ' Retirement reason and relationship tables are left joined, so periods without
                ' them still appear with nulls; the rank join is inner. T_続柄コード is joined twice
                ' under an alias so both relatives get names, and ordering by 自勤務期間 makes the last
                ' row the latest period.
                strSQL = strSQL & "FROM (((T_勤務情報 LEFT JOIN T_退職事由コード ON T_勤務情報.退職事由コード = T_退職事由コード.退職事由コード) LEFT JOIN T_続柄コード ON T_勤務情報.続柄コード1 = T_続柄コード.続柄コード) LEFT JOIN T_続柄コード AS T_続柄コード2 ON T_勤務情報.続柄コード2 = T_続柄コード2.続柄コード) INNER JOIN T_階級コード ON T_勤務情報.階級コード = T_階級コード.階級コード "
                strSQL = strSQL & "WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " "
                strSQL = strSQL & "ORDER BY T_勤務情報.自勤務期間 "

                Dt勤務1 = db.Query(strSQL)

                '退職年月日１、２、退職事由１、２取得
                strTai1 = ""
                strTai2 = ""
                strRiyuu1 = ""
                strRiyuu2 = ""

                intkyu = 0

                strzoku1 = ""
                strName1 = ""
                strzoku2 = ""
                strName2 = ""

                ' With no service periods, a blank row is added so the last-row reads below do not
                ' fail. Its nulls give an empty strkihon and leave 号 and the relative values at
                ' their defaults.
                If Dt勤務1.Rows.Count = 0 Then
                    Dt勤務1.Rows.Add()
                End If

                ' Rank, 号 and relatives all come from the last, that is the latest, period;
                ' relationship names are copied only when the matching 氏名 column is filled.
                strkihon = (Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("階級名")).ToString
                If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("号")) Then
                    intkyu = CInt(Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("号"))
                End If
                If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("氏名1")) Then
                    strzoku1 = (Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("続柄名")).ToString
                    strName1 = (Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("氏名1")).ToString
                End If
                If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("氏名2")) Then
                    strzoku2 = (Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("続柄名2")).ToString
                    strName2 = (Dt勤務1.Rows(Dt勤務1.Rows.Count - 1).Item("氏名2")).ToString
                End If

                ' Scans backwards from the latest period for the first row with a retirement
                ' reason, which becomes slot 2. On a hit, index is stepped past it so the next
                ' scan starts one row earlier. With no hit, the loop completes with index at -1
                ' and the next loop does not run.
                For index = Dt勤務1.Rows.Count - 1 To 0 Step -1
                    If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(index).Item("退職事由名")) Then
                        strTai2 = JpnFormat(Dt勤務1.Rows(index).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                        strRiyuu2 = CStr(Dt勤務1.Rows(index).Item("退職事由名"))
                        index = index - 1
                        Exit For
                    End If
                Next

                ' Finds the next earlier retirement for slot 1. Example: with four periods and
                ' reasons on rows 1 and 3, slot 2 takes row 3 and slot 1 takes row 1.
                For i = index To 0 Step -1
                    If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(i).Item("退職事由名")) Then
                        strTai1 = JpnFormat(Dt勤務1.Rows(i).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                        strRiyuu1 = CStr(Dt勤務1.Rows(i).Item("退職事由名"))
                        i = i - 1
                        Exit For
                    End If
                Next

                ' With a single retirement only slot 2 is filled, so it is moved into slot 1 and
                ' slot 2 is cleared; the report therefore fills slot 1 first.
                If strTai1 = "" Then
                    strTai1 = strTai2
                    strRiyuu1 = strRiyuu2
                    strTai2 = ""
                    strRiyuu2 = ""
                End If

                '再入団年月日を取得
                strReturndate = ""

                ' The latest period whose 再入団フラグ is set supplies the re-entry date; null flags are
                ' skipped before CBool is applied.
                For i = Dt勤務1.Rows.Count - 1 To 0 Step -1
                    If Not bas共通処理.IsDBNullEx(Dt勤務1.Rows(i).Item("再入団フラグ")) AndAlso CBool(Dt勤務1.Rows(i).Item("再入団フラグ")) Then
                        strReturndate = JpnFormat(Dt勤務1.Rows(i).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                        Exit For
                    End If
                Next i

                Dt勤務1.Dispose()
                Dt勤務1 = Nothing

                '支給情報取得
                strSQL = "SELECT DISTINCT T_支給情報.*,T_階級コード.階級名 "
                ' The backward scans below rely on this order: the row carrying a payment date is
                ' met first, and its companion details run back down to the row with 明細番号 1.
                strSQL = strSQL & "FROM T_支給情報,T_階級コード "
                strSQL = strSQL & "WHERE T_支給情報.支給基礎階級コード = T_階級コード.階級コード AND T_支給情報.内部番号 = " & gstr内部番号 & " "
                strSQL = strSQL & "ORDER BY T_支給情報.自勤務年月日,T_支給情報.明細番号 "

                Dt明細 = db.Query(strSQL)

                '支給年月日１、２、支給基礎階級１、２、支給額１、２取得
                strDATE1 = ""
                strDATE2 = ""
                intDAYS1 = 0
                intTSUKI1 = 0
                intKIN1 = 0

                strDATE3 = ""
                strDATE5 = ""
                intDAYS2 = 0
                intTSUKI2 = 0
                intKIN2 = 0

                ' Both payment slots stay empty or zero when the member has no payment rows.
                If Dt明細.Rows.Count <> 0 Then
                    ' Starting from the end, the first row with a 退職報償金支給年月日 gives slot 2 its
                    ' date, base rank, years, months and amount. The Do While then steps back and
                    ' adds each earlier row's 支給金額 until it reaches 明細番号 1. Example: details 1, 2
                    ' and 3 with amounts 100, 200 and 300 and the date on detail 3 give intKIN2 =
                    ' 600.
                    For i = Dt明細.Rows.Count - 1 To 0 Step -1
                        If Not bas共通処理.IsDBNullEx(Dt明細.Rows(i).Item("退職報償金支給年月日")) Then
                            strDATE3 = JpnFormat(Dt明細.Rows(i).Item("退職報償金支給年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            strDATE5 = (Dt明細.Rows(i).Item("階級名")).ToString
                            intDAYS2 = CInt(Dt明細.Rows(i).Item("支給対象年数"))
                            intTSUKI2 = CInt(Dt明細.Rows(i).Item("支給対象月数"))
                            intKIN2 = CInt(Dt明細.Rows(i).Item("支給金額"))
                            ' If no earlier row has 明細番号 1, the index drops below zero and the
                            ' Rows lookup throws into the outer Catch.
                            Do While Dt明細.Rows(i).Item("明細番号").ToString <> "1"
                                i = i - 1
                                intKIN2 = intKIN2 + Dt明細.Rows(i).Item("支給金額")
                            Loop
                            ' Steps before the group just summed. When no dated row exists, the
                            ' For completes with i at -1 and the next scan is skipped.
                            i = i - 1
                            Exit For
                        End If
                    Next

                    ' Same scan and summing for the payment before it, which fills slot 1.
                    For idx As Integer = i To 0 Step -1
                        If Not bas共通処理.IsDBNullEx(Dt明細.Rows(idx).Item("退職報償金支給年月日")) Then
                            strDATE1 = JpnFormat(Dt明細.Rows(idx).Item("退職報償金支給年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            strDATE2 = (Dt明細.Rows(idx).Item("階級名")).ToString
                            intDAYS1 = CInt(Dt明細.Rows(idx).Item("支給対象年数"))
                            intTSUKI1 = CInt(Dt明細.Rows(idx).Item("支給対象月数"))
                            intKIN1 = CInt(Dt明細.Rows(idx).Item("支給金額"))
                            Do While Dt明細.Rows(idx).Item("明細番号") <> "1"
                                idx = idx - 1
                                intKIN1 = intKIN1 + Dt明細.Rows(idx).Item("支給金額")
                            Loop
                            idx = idx - 1
                            Exit For
                        End If
                    Next

                    ' A single payment is moved from slot 2 into slot 1, matching the retirement
                    ' slots.
                    If strDATE1 = "" Then
                        strDATE1 = strDATE3
                        strDATE2 = strDATE5
                        intDAYS1 = intDAYS2
                        intTSUKI1 = intTSUKI2
                        intKIN1 = intKIN2
                        strDATE3 = ""
                        strDATE5 = ""
                        intDAYS2 = 0
                        intTSUKI2 = 0
                        intKIN2 = 0
                    End If

                End If

                Dt明細.Dispose()
                Dt明細 = Nothing

                '基本階級コード取得
                strSQL = "SELECT DISTINCT T_勤務情報.自勤務期間,T_勤務情報.至勤務期間,T_階級コード.階級名, T_階級コード.階級コード,T_階級コード.基本階級コード,T_勤務情報.再入団フラグ "
                ' Every service period with its rank and base rank codes, without the retirement
                ' and relationship joins; ordering by start date keeps the rank slots
                ' chronological.
                strSQL = strSQL & "FROM T_勤務情報,T_階級コード "
                strSQL = strSQL & "WHERE T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.内部番号 = " & gstr内部番号 & " "
                strSQL = strSQL & "ORDER BY T_勤務情報.自勤務期間 "

                Dt基本 = db.Query(strSQL)

                '表彰情報取得
                strSQL = "SELECT DISTINCT T_表彰情報.授与年月日,T_表彰コード.表彰名 "
                ' Awards in date order; up to seven are placed on each report row.
                strSQL = strSQL & "FROM T_表彰情報,T_表彰コード "
                strSQL = strSQL & "WHERE T_表彰情報.表彰コード = T_表彰コード.表彰コード AND T_表彰情報.内部番号 = " & gstr内部番号 & " "
                strSQL = strSQL & "ORDER BY T_表彰情報.授与年月日 "

                Dt表彰 = db.Query(strSQL)

                ' i restarts at 0 as the 明細番号 of the first report row; ix and iy start at the
                ' first rank period and the first award.
                i = 0
                ix = 0
                iy = 0

                ' Runs while rank periods or awards remain, and each pass uses up to eight periods
                ' and seven awards. Example: ten periods and three awards give two passes. The
                ' first takes periods 0-7 and all three awards; the second takes periods 8-9 and
                ' writes an award row holding only its keys. With no periods and no awards, the
                ' loop never runs and the report tables stay empty.
                Do While Not (ix > Dt基本.Rows.Count - 1 And iy > Dt表彰.Rows.Count - 1)

                    '団員データレコードセット
                    Dim rowT_団員 As DataRow = T_個人別消防団員名簿団員.NewRow

                    ' The result of StuffChangingLine is converted with CInt and padded to six
                    ' digits, so a converted value of 42 is written as 000042. The rank and award
                    ' rows of this pass use the same key and 明細番号 i.
                    rowT_団員.Item("内部番号") = VB6Format(CInt(StuffChangingLine(gstr内部番号)), "000000")
                    rowT_団員.Item("明細番号") = i
                    rowT_団員.Item("団体名") = str団体名
                    rowT_団員.Item("消防団名") = gstr消防団名

                    rowT_団員.Item("団員番号") = VB6Format(CInt(StuffChangingLine(Dt団員.Rows(0).Item("団員番号").ToString)), "000000")
                    rowT_団員.Item("フリガナ") = Dt団員.Rows(0).Item("カナ氏名")
                    rowT_団員.Item("氏名") = Dt団員.Rows(0).Item("氏名")

                    ' Birth date and age appear only on the first row; later rows get DBNull so
                    ' the report prints them once.
                    If i = 0 Then
                        rowT_団員.Item("生年月日") = JpnFormat(Dt団員.Rows(0).Item("生年月日"), "yyyy/MM/dd", "ggge年M月d日")

                        '2006/09/25 年齢計算誤り修正
                        If VB6Format(Today, "MMdd") < VB6Format(Dt団員.Rows(0).Item("生年月日"), "MMdd") Then
                            ' DateDiff with Year counts year boundaries crossed, so one is
                            ' subtracted while this year's birthday is still ahead; zero-padded
                            ' MMdd strings compare correctly as text. Example: born on the first
                            ' of December and printed in mid-June 44 calendar years later gives 44
                            ' - 1 = 43, because 0615 sorts before 1201.
                            rowT_団員.Item("年齢") = DateDiff(DateInterval.Year, CDate(Dt団員.Rows(0).Item("生年月日")), CDate(Today)) - 1
                        Else
                            rowT_団員.Item("年齢") = DateDiff(DateInterval.Year, CDate(Dt団員.Rows(0).Item("生年月日")), CDate(Today))
                        End If
                    Else
                        rowT_団員.Item("生年月日") = DBNull.Value
                        rowT_団員.Item("年齢") = DBNull.Value
                    End If


                    ' Member number, reading, name and sex are repeated on every row, unlike the
                    ' personal details below; True gives 男, otherwise 女.
                    If Dt団員.Rows(0).Item("性別") = True Then
                        rowT_団員.Item("性別") = "男"
                    Else
                        rowT_団員.Item("性別") = "女"
                    End If

                    ''Index(１回目)
                    If i = 0 Then

                        ' Affiliation, latest rank, entry dates, retirements, contact details and
                        ' job data are filled only on the first row. Empty strings are written as
                        ' DBNull so the report shows blanks.
                        rowT_団員.Item("所属分団等") = Dt団員.Rows(0).Item("所属名")
                        rowT_団員.Item("階級名") = strkihon
                        rowT_団員.Item("入団年月日1") = JpnFormat(Dt団員.Rows(0).Item("入団年月日"), "yyyy/MM/dd", "ggge年M月d日")
                        If strReturndate = "" Then
                            rowT_団員.Item("入団年月日2") = DBNull.Value
                        Else
                            rowT_団員.Item("入団年月日2") = strReturndate
                        End If

                        If strTai1 = "" Then
                            rowT_団員.Item("退職年月日1") = DBNull.Value
                        Else
                            rowT_団員.Item("退職年月日1") = strTai1
                        End If
                        If strTai2 = "" Then
                            rowT_団員.Item("退職年月日2") = DBNull.Value
                        Else
                            rowT_団員.Item("退職年月日2") = strTai2
                        End If

                        If strRiyuu1 = "" Then
                            rowT_団員.Item("退職事由1") = DBNull.Value
                        Else
                            rowT_団員.Item("退職事由1") = strRiyuu1
                        End If
                        If strRiyuu2 = "" Then
                            rowT_団員.Item("退職事由2") = DBNull.Value
                        Else
                            rowT_団員.Item("退職事由2") = strRiyuu2
                        End If

                        rowT_団員.Item("郵便番号") = Dt団員.Rows(0).Item("郵便番号")
                        rowT_団員.Item("住所1") = Dt団員.Rows(0).Item("住所1")
                        rowT_団員.Item("住所2") = Dt団員.Rows(0).Item("住所2")
                        rowT_団員.Item("電話番号") = Dt団員.Rows(0).Item("電話自宅")

                        rowT_団員.Item("職業名") = Dt団員.Rows(0).Item("職業名")

                        rowT_団員.Item("勤務先") = Dt団員.Rows(0).Item("勤務先名")
                        rowT_団員.Item("勤務先電話番号") = Dt団員.Rows(0).Item("電話勤務先")

                        rowT_団員.Item("就業形態") = Dt団員.Rows(0).Item("就業形態名")
                        ' True gives 区域内, otherwise 区域外.
                        If Dt団員.Rows(0).Item("勤務地区分フラグ") = True Then
                            rowT_団員.Item("勤務地区分") = "区域内"
                        Else
                            rowT_団員.Item("勤務地区分") = "区域外"
                        End If

                    Else
                        ' Continuation rows set these columns to DBNull so the details show only
                        ' once per member.
                        rowT_団員.Item("所属分団等") = DBNull.Value
                        rowT_団員.Item("階級名") = DBNull.Value
                        rowT_団員.Item("入団年月日1") = DBNull.Value
                        rowT_団員.Item("入団年月日2") = DBNull.Value
                        rowT_団員.Item("退職年月日1") = DBNull.Value
                        rowT_団員.Item("退職年月日2") = DBNull.Value
                        rowT_団員.Item("退職事由1") = DBNull.Value
                        rowT_団員.Item("退職事由2") = DBNull.Value
                        rowT_団員.Item("郵便番号") = DBNull.Value
                        rowT_団員.Item("住所1") = DBNull.Value
                        rowT_団員.Item("住所2") = DBNull.Value
                        rowT_団員.Item("電話番号") = DBNull.Value

                        rowT_団員.Item("職業名") = DBNull.Value

                        rowT_団員.Item("勤務先") = DBNull.Value
                        rowT_団員.Item("勤務先電話番号") = DBNull.Value

                        rowT_団員.Item("就業形態") = DBNull.Value
                        rowT_団員.Item("勤務地区分") = DBNull.Value

                    End If

                    If i = 0 Then

                        ' Payment, 号, relative and memo fields also appear only on the first row,
                        ' each converted from an empty string or a zero to DBNull.
                        If strDATE1 = "" Then
                            rowT_団員.Item("支給年月日1") = DBNull.Value
                        Else
                            rowT_団員.Item("支給年月日1") = strDATE1
                        End If
                        If strDATE2 = "" Then
                            rowT_団員.Item("支給基礎階級1") = DBNull.Value
                        Else
                            rowT_団員.Item("支給基礎階級1") = strDATE2
                        End If
                        ' Years and months are blanked only when both are zero, so a payment
                        ' covering 0 years and 5 months still shows both values.
                        If intDAYS1 = 0 And intTSUKI1 = 0 Then
                            rowT_団員.Item("勤務年数1") = DBNull.Value
                            rowT_団員.Item("勤務月数1") = DBNull.Value
                        Else
                            rowT_団員.Item("勤務年数1") = intDAYS1
                            rowT_団員.Item("勤務月数1") = intTSUKI1
                        End If
                        ' A summed amount of zero is shown as a blank.
                        If intKIN1 = 0 Then
                            rowT_団員.Item("支給額1") = DBNull.Value
                        Else
                            rowT_団員.Item("支給額1") = intKIN1
                        End If


                        If strDATE3 = "" Then
                            rowT_団員.Item("支給年月日2") = DBNull.Value
                        Else
                            rowT_団員.Item("支給年月日2") = strDATE3
                        End If
                        If strDATE5 = "" Then
                            rowT_団員.Item("支給基礎階級2") = DBNull.Value
                        Else
                            rowT_団員.Item("支給基礎階級2") = strDATE5
                        End If
                        If intDAYS2 = 0 And intTSUKI2 = 0 Then
                            rowT_団員.Item("勤務年数2") = DBNull.Value
                            rowT_団員.Item("勤務月数2") = DBNull.Value
                        Else
                            rowT_団員.Item("勤務年数2") = intDAYS2
                            rowT_団員.Item("勤務月数2") = intTSUKI2
                        End If
                        If intKIN2 = 0 Then
                            rowT_団員.Item("支給額2") = DBNull.Value
                        Else
                            rowT_団員.Item("支給額2") = intKIN2
                        End If

                        ' intkyu stays 0 when the latest period has no 号, which prints as a blank.
                        If intkyu = 0 Then
                            rowT_団員.Item("号") = DBNull.Value
                        Else
                            rowT_団員.Item("号") = intkyu
                        End If

                        If strzoku1 = "" Then
                            rowT_団員.Item("続柄名1") = DBNull.Value
                        Else
                            rowT_団員.Item("続柄名1") = strzoku1
                        End If
                        If strName1 = "" Then
                            rowT_団員.Item("続柄氏名1") = DBNull.Value
                        Else
                            rowT_団員.Item("続柄氏名1") = strName1
                        End If
                        If strzoku2 = "" Then
                            rowT_団員.Item("続柄名2") = DBNull.Value
                        Else
                            rowT_団員.Item("続柄名2") = strzoku2
                        End If
                        If strName2 = "" Then
                            rowT_団員.Item("続柄氏名2") = DBNull.Value
                        Else
                            rowT_団員.Item("続柄氏名2") = strName2
                        End If

                        rowT_団員.Item("メモ") = Dt団員.Rows(0).Item("メモ")
                        rowT_団員.Item("メモ2") = Dt団員.Rows(0).Item("メモ2")
                        rowT_団員.Item("メモ3") = Dt団員.Rows(0).Item("メモ3")
                        rowT_団員.Item("メモ4") = Dt団員.Rows(0).Item("メモ4")
                        rowT_団員.Item("メモ5") = Dt団員.Rows(0).Item("メモ5")
                        rowT_団員.Item("メモ6") = Dt団員.Rows(0).Item("メモ6")
                        rowT_団員.Item("メモ7") = Dt団員.Rows(0).Item("メモ7")
                        rowT_団員.Item("メモ8") = Dt団員.Rows(0).Item("メモ8")
                        rowT_団員.Item("メモ9") = Dt団員.Rows(0).Item("メモ9")
                        rowT_団員.Item("メモ10") = Dt団員.Rows(0).Item("メモ10")
                        rowT_団員.Item("メモ11") = Dt団員.Rows(0).Item("メモ11")
                        rowT_団員.Item("メモ12") = Dt団員.Rows(0).Item("メモ12")
                    Else
                        ' Continuation rows blank the payment, relative and memo columns.
                        rowT_団員.Item("支給年月日1") = DBNull.Value
                        rowT_団員.Item("支給基礎階級1") = DBNull.Value
                        rowT_団員.Item("勤務年数1") = DBNull.Value
                        rowT_団員.Item("勤務月数1") = DBNull.Value
                        rowT_団員.Item("支給額1") = DBNull.Value

                        rowT_団員.Item("支給年月日2") = DBNull.Value
                        rowT_団員.Item("支給基礎階級2") = DBNull.Value
                        rowT_団員.Item("勤務年数2") = DBNull.Value
                        rowT_団員.Item("勤務月数2") = DBNull.Value
                        rowT_団員.Item("支給額2") = DBNull.Value

                        rowT_団員.Item("号") = DBNull.Value
                        rowT_団員.Item("続柄名1") = DBNull.Value
                        rowT_団員.Item("続柄氏名1") = DBNull.Value
                        rowT_団員.Item("続柄名2") = DBNull.Value
                        rowT_団員.Item("続柄氏名2") = DBNull.Value

                        rowT_団員.Item("メモ") = DBNull.Value
                        rowT_団員.Item("メモ2") = DBNull.Value
                        rowT_団員.Item("メモ3") = DBNull.Value
                        rowT_団員.Item("メモ4") = DBNull.Value
                        rowT_団員.Item("メモ5") = DBNull.Value
                        rowT_団員.Item("メモ6") = DBNull.Value
                        rowT_団員.Item("メモ7") = DBNull.Value
                        rowT_団員.Item("メモ8") = DBNull.Value
                        rowT_団員.Item("メモ9") = DBNull.Value
                        rowT_団員.Item("メモ10") = DBNull.Value
                        rowT_団員.Item("メモ11") = DBNull.Value
                        rowT_団員.Item("メモ12") = DBNull.Value
                    End If

                    '印刷日
                    If strTODAY = "" Then
                        ' strTODAY is set once before the loop, so every row carries the same
                        ' print timestamp.
                        rowT_団員.Item("印刷日") = DBNull.Value
                    Else
                        rowT_団員.Item("印刷日") = strTODAY
                    End If

                    'データレコードセット
                    Dim rowT_表彰 As DataRow
                    ' The rank row is created on every pass, so each table gets a row for each
                    ' 明細番号 even when no rank periods are left.
                    Dim rowT_階級 As DataRow = T_個人別消防団員名簿階級.NewRow

                    '基本階級１　
                    If ix <= Dt基本.Rows.Count - 1 Then

                        ' Slot 1 takes period ix. Slots 2 to 8 below follow the same pattern, each
                        ' checking that ix is still in range before reading the period and
                        ' advancing ix by one.
                        rowT_階級.Item("内部番号") = VB6Format(CInt(StuffChangingLine(gstr内部番号)), "000000")
                        rowT_階級.Item("明細番号") = i
                        rowT_階級.Item("階級1") = Dt基本.Rows(ix).Item("階級名")
                        rowT_階級.Item("再入団フラグ1") = Dt基本.Rows(ix).Item("再入団フラグ")
                        rowT_階級.Item("自勤務期間1") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")

                        ' A period with no end date leaves its 至勤務期間 slot blank.
                        If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                            rowT_階級.Item("至勤務期間1") = DBNull.Value
                        Else
                            rowT_階級.Item("至勤務期間1") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                        End If
                        ' When the period's rank code differs from its base rank code, the base
                        ' rank name is fetched by a separate query and shown in full-width
                        ' parentheses. When the codes are equal, 基本階級 is left unset.
                        If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                            intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                            strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                            Dt階級名称 = db.Query(strSQL)
                            ' A blank row is added when the code has no name, so the Rows(0) read
                            ' below does not throw.
                            If Dt階級名称.Rows.Count = 0 Then
                                Dt階級名称.Rows.Add()
                            End If

                            rowT_階級.Item("基本階級1") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                            Dt階級名称.Dispose()
                            Dt階級名称 = Nothing
                        End If

                        ' ix advances past each copied period, so the next pass of the build loop
                        ' continues with the first period not yet printed.
                        ix = ix + 1
                        'Bindex(２回目）
                        If ix <= Dt基本.Rows.Count - 1 Then
                            ' Slot 2 repeats slot 1 for the next period, if one remains.
                            rowT_階級.Item("階級2") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ2") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間2") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間2") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間2") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級2") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Cindex(３回目）
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級3") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ3") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間3") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間3") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間3") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級3") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Dindex(４回目）
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級4") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ4") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間4") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間4") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間4") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級4") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Eindex(5回目)
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級5") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ5") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間5") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間5") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間5") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級5") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Findex(6回目)
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級6") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ6") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間6") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間6") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間6") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級6") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Gindex(7回目)
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級7") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ7") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間7") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間7") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間7") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級7") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                        'Hindex(8回目)
                        If ix <= Dt基本.Rows.Count - 1 Then
                            rowT_階級.Item("階級8") = Dt基本.Rows(ix).Item("階級名")
                            rowT_階級.Item("再入団フラグ8") = Dt基本.Rows(ix).Item("再入団フラグ")
                            rowT_階級.Item("自勤務期間8") = JpnFormat(Dt基本.Rows(ix).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            If IsDBNullEx(Dt基本.Rows(ix).Item("至勤務期間")) Then
                                rowT_階級.Item("至勤務期間8") = DBNull.Value
                            Else
                                rowT_階級.Item("至勤務期間8") = JpnFormat(Dt基本.Rows(ix).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                            End If

                            If Dt基本.Rows(ix).Item("階級コード") <> Dt基本.Rows(ix).Item("基本階級コード") Then
                                intkihon = CInt(Dt基本.Rows(ix).Item("基本階級コード"))
                                strSQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & intkihon

                                Dt階級名称 = db.Query(strSQL)
                                If Dt階級名称.Rows.Count = 0 Then
                                    Dt階級名称.Rows.Add()
                                End If

                                rowT_階級.Item("基本階級8") = "（" & Dt階級名称.Rows(0).Item("階級名") & "）"

                                Dt階級名称.Dispose()
                                Dt階級名称 = Nothing
                            End If

                            ix = ix + 1

                        End If

                    Else
                        ' When the periods are used up, only the keys are written, so the row
                        ' still lines up with the member and award rows of this 明細番号.
                        rowT_階級.Item("内部番号") = VB6Format(CInt(StuffChangingLine(gstr内部番号)), "000000")
                        rowT_階級.Item("明細番号") = i

                    End If

                    '表彰データレコードセット
                    rowT_表彰 = T_個人別消防団員名簿表彰.NewRow

                    ' Up to seven awards fill 表彰名1-7 and 授与年月日1-7; each check advances iy, so the
                    ' next pass resumes at the first unused award.
                    If iy <= Dt表彰.Rows.Count - 1 Then
                        rowT_表彰.Item("内部番号") = VB6Format(CInt(StuffChangingLine(gstr内部番号)), "000000")
                        rowT_表彰.Item("明細番号") = i

                        '１
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名1") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日1") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '２
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名2") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日2") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '３
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名3") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日3") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '４
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名4") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日4") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '５
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名5") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日5") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '６
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名6") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日6") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                        '７
                        If iy <= Dt表彰.Rows.Count - 1 Then
                            rowT_表彰.Item("表彰名7") = Dt表彰.Rows(iy).Item("表彰名")
                            rowT_表彰.Item("授与年月日7") = JpnFormat(Dt表彰.Rows(iy).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                            iy = iy + 1
                        End If
                    Else
                        ' With no awards left, only the keys are written.
                        rowT_表彰.Item("内部番号") = VB6Format(CInt(StuffChangingLine(gstr内部番号)), "000000")
                        rowT_表彰.Item("明細番号") = i
                    End If


                    ' All three rows are added together, which keeps the tables aligned at one row
                    ' per 明細番号.
                    T_個人別消防団員名簿団員.Rows.Add(rowT_団員)
                    T_個人別消防団員名簿階級.Rows.Add(rowT_階級)
                    T_個人別消防団員名簿表彰.Rows.Add(rowT_表彰)

                    i = i + 1
                Loop

                ' The source query tables are released before the preview because their values
                ' have been copied into the report rows.
                Dt基本.Dispose()
                Dt基本 = Nothing

                Dt表彰.Dispose()
                Dt表彰 = Nothing

                Dt団員.Dispose()
                Dt団員 = Nothing

                ' Preview receives the filled dataset and gstr消防団名; the report tables are disposed
                ' only after it returns.
                rpt.Preview(CStr(lbl_処理名.Text), "cmd_印刷_Click", 1, rptDs, False, gstr消防団名)

                ' Each reference is set to Nothing after disposal so the inner Finally skips it.
                T_個人別消防団員名簿団員.Dispose()
                T_個人別消防団員名簿団員 = Nothing

                T_個人別消防団員名簿階級.Dispose()
                T_個人別消防団員名簿階級 = Nothing

                T_個人別消防団員名簿表彰.Dispose()
                T_個人別消防団員名簿表彰 = Nothing

            Catch ex As Exception
                ' Passes the error on to the outer Catch after the inner Finally has released the
                ' tables.
                Throw ex
            Finally

                ' Runs on success and failure. Only tables still referenced are disposed, which
                ' after a failure can include whichever query result was in use at that moment.
                If Not rptDs Is Nothing Then
                    rptDs.Dispose()
                    rptDs = Nothing
                End If

                If Not T_個人別消防団員名簿団員 Is Nothing Then
                    T_個人別消防団員名簿団員.Dispose()
                    T_個人別消防団員名簿団員 = Nothing
                End If

                If Not T_個人別消防団員名簿階級 Is Nothing Then
                    T_個人別消防団員名簿階級.Dispose()
                    T_個人別消防団員名簿階級 = Nothing
                End If

                If Not T_個人別消防団員名簿表彰 Is Nothing Then
                    T_個人別消防団員名簿表彰.Dispose()
                    T_個人別消防団員名簿表彰 = Nothing
                End If

                If Not Dt基本 Is Nothing Then
                    Dt基本.Dispose()
                    Dt基本 = Nothing
                End If

                If Not Dt階級名称 Is Nothing Then
                    Dt階級名称.Dispose()
                    Dt階級名称 = Nothing
                End If

                If Not Dt表彰 Is Nothing Then
                    Dt表彰.Dispose()
                    Dt表彰 = Nothing
                End If

                If Not Dt明細 Is Nothing Then
                    Dt明細.Dispose()
                    Dt明細 = Nothing
                End If

                If Not Dt団体 Is Nothing Then
                    Dt団体.Dispose()
                    Dt団体 = Nothing
                End If

                If Not Dt団員 Is Nothing Then
                    Dt団員.Dispose()
                    Dt団員 = Nothing
                End If

                If Not Dt勤務1 Is Nothing Then
                    Dt勤務1.Dispose()
                    Dt勤務1 = Nothing
                End If

            End Try

            '画面の入力項目を灰色にする
            Call bas共通処理.gs_変更灰色(Me)
            ' Reached only when the build and preview succeed; an error jumps straight to the
            ' outer Catch.
            lbl_メッセージ.Text = ""

        Catch ex As Exception
            ' Reports any failure through the shared system error routine, passing the name of the
            ' method where the exception was raised.
            Call basシステムエラー.gs_システムエラー処理(CStr(lbl_処理名.Text), ex.TargetSite.Name, False, "")
        Finally
            ' Always restores the normal cursor and re-enables the form, including after an error.
            Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub


End Class
