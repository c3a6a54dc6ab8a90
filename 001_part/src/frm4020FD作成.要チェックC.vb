' Looks up a retirement reward amount, loads one member's service and deduction periods into
' shared arrays, checks whether a non-standard rank was mapped onto the retirement rank, and
' writes a warning text file. fs_配列セット reads T_勤務情報 and T_除算情報 for flng内部番号 into fixed-size global
' arrays, skipping periods on or before fstr直近退職年月日 when that is set. fs_退職報償金計算 turns a
' retirement date and month count into a fiscal year and whole years, then stores the matching
' table row in form fields. ffbln_要チェックC判定 scans the member's record rows and hands each flagged
' slot matching gint退職階級 to ffbln_要チェックC最終判定, which searches the T_階級算出 table of the passed
' DataSet. The warning routine only reads counts and member lists filled elsewhere.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports GrapeCity.Win.Editors

Partial Friend Class frm4020FD作成
    Inherits System.Windows.Forms.Form

#Region "グローバル宣言"

    '団員警告事項用変数

    '------------------------------
    '  退職報償金計算情報
    '------------------------------
    '退職報償金額計算用

    ' 警告(請求遅延１年以上経過)事項集計用
    ' 警告(未支給年限超過期間)事項集計用
    ' 警告（独自階級による基準階級の判断）事項集計用

#End Region

#Region "退職報償金計算処理"
    '   退職報償金計算処理()
    '   引数   db:データベース, vdte退職年月日:退職年月日, vint退職階級:退職階級, vint退職月数:月数
    Private Sub fs_退職報償金計算(ByVal db As MdbAccess, ByRef vdte退職年月日 As Date, _
                          ByRef vint退職階級 As Integer, ByRef vint退職月数 As Integer)
        ' Computes the reward for one retirement and leaves the result in fint退職報償金_金額 and
        ' fint退職報償金_年数 rather than returning it. Only the rank is used as given. The date is used
        ' only to find the fiscal year, and the month count only to find whole years of service.
        Const THIS_PROCEDURE_NAME As String = "fs_退職報償金計算"
        Dim lint退職年度 As Integer
        Dim lint年数 As Integer
        Dim strSQL As String
        '   テーブルレコードセット
        Dim tbl As DataTable = Nothing
        Try

            '   データベースオープン
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, THIS_PROCEDURE_NAME, True, "")
            End If

            ' The fiscal year starts in April, so a January to March date belongs to the previous
            ' year. A March date in year N gives N-1, and an April date in year N gives N.
            If DatePart(DateInterval.Month, vdte退職年月日) < 4 Then
                lint退職年度 = DatePart(DateInterval.Year, _
                            DateAdd(DateInterval.Year, -1, vdte退職年月日))
            Else
                lint退職年度 = DatePart(DateInterval.Year, _
                            vdte退職年月日)
            End If

            ' Int floors the quotient, so partial years are dropped: 131 months gives 10.9, which
            ' becomes 10.
            lint年数 = Int(vint退職月数 / 12)

            Try
            ' The subquery finds, for this rank and fiscal year, the largest 勤務年数 bracket not
            ' above lint年数. The outer query then returns that bracket's row. With brackets 5, 10
            ' and 15 and 12 years of service, the 10-year row is chosen. If the years are below
            ' the smallest bracket, MAX gives NULL, IN matches nothing and no row comes back.
            strSQL = "SELECT 退職金額,勤務年数 "
            strSQL = strSQL & "FROM T_退職報償金コード "
            strSQL = strSQL & "WHERE T_退職報償金コード.階級コード = " & vint退職階級 & " "
            strSQL = strSQL & "AND T_退職報償金コード.勤務年数 IN "
            strSQL = strSQL & "(SELECT MAX (T_退職報償金コード2.勤務年数) AS 勤務年数2 "
            strSQL = strSQL & "FROM T_退職報償金コード AS T_退職報償金コード2 "
            strSQL = strSQL & "WHERE T_退職報償金コード2.勤務年数 <= " & lint年数 & " "
            strSQL = strSQL & "AND T_退職報償金コード2.階級コード = " & vint退職階級 & " "
            ' 算定年度 is compared as quoted text, so the stored value has to equal the plain
            ' four-digit year string.
            strSQL = strSQL & "AND T_退職報償金コード2.算定年度 = '" & lint退職年度 & "') "
            strSQL = strSQL & "AND T_退職報償金コード.算定年度 = '" & lint退職年度 & "'"

            '   SQL発行
            tbl = db.Query(strSQL)

            ' With no matching bracket, both fields are set to zero, so a caller sees the same
            ' result as a zero amount.
            If tbl.Rows.Count = 0 Then
                fint退職報償金_金額 = 0
                fint退職報償金_年数 = 0
            Else
                ' If several rows share rank, year and bracket, only the first returned row is
                ' used.
                fint退職報償金_金額 = tbl.Rows(0).Item("退職金額")
                fint退職報償金_年数 = tbl.Rows(0).Item("勤務年数")
            End If
            Catch ex As Exception
                Throw ex
            Finally
                ' The Finally block releases the table on both success and exception before the
                ' outer handler rethrows.
                If Not tbl Is Nothing Then
                    tbl.Dispose()
                End If
                tbl = Nothing
            End Try
            '   エラー時の処理

        Catch ex As Exception
            Throw ex
            '   エラー処理
        End Try

    End Sub

#End Region

#Region "Result・Schedule配列対応"

    '   配列セット
    '   内容　　：  配列セット                                                      
    '   関数名　：  Private Sub fs_配列セット                                   
    '   引数    ：  ByVal db As MdbAccess ... データベース名                        
    Private Sub fs_配列セット(ByVal db As MdbAccess)

        ' Fills the service-period arrays (gint勤務階級コード and its siblings) and the deduction arrays
        ' (gint除算除算コード and its siblings) for the member in flng内部番号. Each block resets its arrays
        ' to sentinels first, so a member with fewer rows never sees a previous member's data.
        Const THIS_PROCEDURE_NAME As String = "fs_配列セット"

        '   文字列抽出用セレクト文
        Dim SQL_STR As String
        '   日付用変数
        Dim dte_Date As Date
        Dim lngcnt As Integer
        Dim i As Integer
        Dim k As Integer

        '   テーブルレコードセット
        Dim dt1 As DataTable = Nothing
        Dim dt2 As DataTable = Nothing

        Try
            '   データベースオープン
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, THIS_PROCEDURE_NAME, True, "")
            End If

            '////////////////////////////////////////////////////////////////////////////////////
            '   勤務情報配列セット
            '////////////////////////////////////////////////////////////////////////////////////
            Try
                ' When a latest retirement date is recorded, only periods beginning after that
                ' date are loaded. Otherwise the member's whole service history is loaded.
                If Trim(fstr直近退職年月日) <> "" Then
                    dte_Date = VB6Format(fstr直近退職年月日, "yyyy/MM/dd")
                    '   SQL文初期化
                    SQL_STR = "SELECT T_勤務情報.*, T_階級コード.基本階級コード "
                    SQL_STR = SQL_STR & "FROM T_勤務情報 INNER JOIN T_階級コード "
                    SQL_STR = SQL_STR & "ON T_勤務情報.階級コード = T_階級コード.階級コード "
                    ' The #M/d/yyyy# literal is the Access date-literal form, read in month/day
                    ' order whatever the machine locale. The strict > drops a period that starts
                    ' on the retirement date itself.
                    SQL_STR = SQL_STR & "WHERE 自勤務期間 > #" & VB6Format(dte_Date, "M/d/yyyy") & "# "
                    SQL_STR = SQL_STR & "  AND 内部番号 = " & flng内部番号 & " "
                    SQL_STR = SQL_STR & "ORDER BY 自勤務期間 "

                Else
                    '   SQL文初期化
                    SQL_STR = "SELECT T_勤務情報.*, T_階級コード.基本階級コード "
                    SQL_STR = SQL_STR & "FROM T_勤務情報 INNER JOIN T_階級コード "
                    SQL_STR = SQL_STR & "ON T_勤務情報.階級コード = T_階級コード.階級コード "
                    SQL_STR = SQL_STR & "WHERE 内部番号 = " & flng内部番号 & " "
                    SQL_STR = SQL_STR & "ORDER BY 自勤務期間 "

                End If
                '   SQL発行
                dt1 = db.Query(SQL_STR)

                '   勤務情報配列初期化
                For i = 1 To 33
                    ' Slots 1 to 33 are reset to rank 999 and 1900/01/01, so any slot past the
                    ' loaded rows reads as empty. Slot 0 is never touched. The string dates
                    ' convert implicitly because Option Strict is Off.
                    gint勤務階級コード(i) = 999
                    gdte勤務自勤務期間(i) = "1900/01/01"
                    gdte勤務至勤務期間(i) = "1900/01/01"

                    gbln勤務再入団フラグ(i) = 0
                    gbln勤務退職フラグ(i) = 0
                Next

                '   退職報償金計算用個人情報配列初期化
                lngcnt = 0
                ' Rows fill the arrays from slot 1 upward in 自勤務期間 order, so later code can walk
                ' the periods chronologically.
                For i = 0 To dt1.Rows.Count - 1
                    lngcnt = lngcnt + 1
                    ' Stores the joined 基本階級コード from T_階級コード, not the row's own 階級コード, so later
                    ' steps work with base ranks.
                    gint勤務階級コード(lngcnt) = dt1.Rows(i).Item("基本階級コード")
                    gdte勤務自勤務期間(lngcnt) = dt1.Rows(i).Item("自勤務期間")
                    ' A null end date leaves the 1900/01/01 sentinel in that slot.
                    If Not IsDBNullEx(dt1.Rows(i).Item("至勤務期間")) Then
                        gdte勤務至勤務期間(lngcnt) = dt1.Rows(i).Item("至勤務期間")
                    End If
                    gbln勤務再入団フラグ(lngcnt) = dt1.Rows(i).Item("再入団フラグ")
                    gbln勤務退職フラグ(lngcnt) = dt1.Rows(i).Item("退職フラグ")
                Next
            Catch ex As Exception
                Throw ex
            Finally
                If Not dt1 Is Nothing Then
                    dt1.Dispose()
                End If
                dt1 = Nothing
            End Try
            '////////////////////////////////////////////////////////////////////////////////////
            '   除算情報配列セット
            '////////////////////////////////////////////////////////////////////////////////////
            Try
                ' dte_Date is set only in the matching branch above. This test must stay the same
                ' as that one, or the deduction query would use an unset date.
                If Trim(fstr直近退職年月日) <> "" Then
                    '   SQL文初期化
                    SQL_STR = "SELECT * FROM T_除算情報 "
                    ' As with service periods, the strict > excludes a deduction starting on the
                    ' retirement date, and the date is written in Access literal form.
                    SQL_STR = SQL_STR & "WHERE T_除算情報.自除算年月日 > #" & VB6Format(dte_Date, "M/d/yyyy") & "# "

                    SQL_STR = SQL_STR & "  AND 内部番号 = " & flng内部番号 & " "
                    SQL_STR = SQL_STR & "ORDER BY 自除算年月日 "

                Else
                    '   SQL文初期化
                    SQL_STR = "SELECT * FROM T_除算情報 "
                    SQL_STR = SQL_STR & "WHERE 内部番号 = " & flng内部番号 & " "
                    SQL_STR = SQL_STR & "ORDER BY 自除算年月日 "
                End If
                '   SQL発行
                dt2 = db.Query(SQL_STR)

                '   除算情報配列初期化
                For i = 1 To 49
                    ' Deduction slots 1 to 49 get code 999 and 1900/01/01 before loading, keeping
                    ' unused slots distinguishable from loaded ones.
                    gint除算除算コード(i) = 999
                    gdte除算自除算年月日(i) = "1900/01/01"
                    gdte除算至除算年月日(i) = "1900/01/01"
                Next

                '   除算用個人情報配列初期化
                lngcnt = 0
                ' Deductions are stored from slot 1 in 自除算年月日 order, with one slot per row.
                For k = 0 To dt2.Rows.Count - 1
                    lngcnt = lngcnt + 1
                    gint除算除算コード(lngcnt) = dt2.Rows(k).Item("除算理由コード")
                    gdte除算自除算年月日(lngcnt) = dt2.Rows(k).Item("自除算年月日")
                    gdte除算至除算年月日(lngcnt) = dt2.Rows(k).Item("至除算年月日")
                Next
            Catch ex As Exception
                Throw ex
            Finally
                If Not dt2 Is Nothing Then
                    dt2.Dispose()
                End If
                dt2 = Nothing
            End Try
            '////////////////////////////////////////////////////////////////////////////////////

            '   エラー時の処理

        Catch ex As Exception
            '   エラー処理
            Throw ex
        End Try

    End Sub
#End Region

#Region "要チェックＣ判定"
    '   要チェックＣ判定
    '   内容　　：  要チェックＣ判定                                    
    '   関数名　：  Private Function ffbln_要チェックC判定
    '   引数    ：  ByVal db As MdbAccess               ... データベース名          
    '               ByVal ds As DataSet ... データセット
    '   返り値  ：  Boolean                             ...                         
    Private Function ffbln_要チェックC判定(ByVal db As MdbAccess, ByVal ds As DataSet) As Boolean
        ' Returns True when any record row for flng内部番号 has a rank slot that is flagged 準則外階級チェック,
        ' equals gint退職階級, and is confirmed by ffbln_要チェックC最終判定 for that slot's period. It returns
        ' False when there are no rows or no slot qualifies, because bln判定結果 starts False.
        Dim bln判定結果 As Boolean

        '//////////////////////////////////////////////////////////////////////////////////////////
        '   変数宣言
        '//////////////////////////////////////////////////////////////////////////////////////////
        Dim datcnt As Integer

        '   文字列抽出用セレクト文
        Dim SQL_STR As String
        '   テーブルレコードセット
        Dim tbl As DataTable = Nothing

        Dim varS As Date
        Dim varE As Date
        '//////////////////////////////////////////////////////////////////////////////////////////
        Try
            SQL_STR = "SELECT * FROM T_個人別調書勤務 "
            SQL_STR = SQL_STR & "WHERE 内部番号 = " & flng内部番号 & " "

            SQL_STR = SQL_STR & "ORDER BY 団員ページ "

            '   SQL発行
            tbl = db.Query(SQL_STR)

            datcnt = 0
            If tbl.Rows.Count <> 0 Then
                ' Rows are visited in 団員ページ order, and each row holds eight slots, numbered 1 to
                ' 8, of code, check flag and period. The first confirmed slot ends the whole scan
                ' through Exit While.
                While tbl.Rows.Count <> datcnt
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級①
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード1")) Then
                        ' VB And is not short-circuit, so both the check flag and the code
                        ' comparison are evaluated. A slot with a null code is skipped by the test
                        ' above before either is read.
                        If tbl.Rows(datcnt).Item("準則外階級チェック1") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード1") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間1")
                            varE = tbl.Rows(datcnt).Item("至勤務期間1")
                            ' The slot's code already equals gint退職階級 here, so passing either
                            ' value gives the same search.
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級②
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード2")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック2") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード2") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間2")
                            varE = tbl.Rows(datcnt).Item("至勤務期間2")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級③
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード3")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック3") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード3") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間3")
                            varE = tbl.Rows(datcnt).Item("至勤務期間3")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級④
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード4")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック4") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード4") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間4")
                            varE = tbl.Rows(datcnt).Item("至勤務期間4")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級⑤
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード5")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック5") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード5") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間5")
                            varE = tbl.Rows(datcnt).Item("至勤務期間5")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級⑥
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード6")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック6") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード6") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間6")
                            varE = tbl.Rows(datcnt).Item("至勤務期間6")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級⑦
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード7")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック7") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード7") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間7")
                            varE = tbl.Rows(datcnt).Item("至勤務期間7")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    '//////////////////////////////////////////////////////////////////////////////
                    '   基礎階級⑧
                    '//////////////////////////////////////////////////////////////////////////////
                    If Not IsDBNullEx(tbl.Rows(datcnt).Item("基礎階級コード8")) Then
                        If tbl.Rows(datcnt).Item("準則外階級チェック8") = True _
                            And tbl.Rows(datcnt).Item("基礎階級コード8") = gint退職階級 Then
                            varS = Date.FromOADate(0)
                            varE = Date.FromOADate(0)
                            varS = tbl.Rows(datcnt).Item("自勤務期間8")
                            varE = tbl.Rows(datcnt).Item("至勤務期間8")
                            If ffbln_要チェックC最終判定(ds, varS, varE, gint退職階級) = True Then
                                bln判定結果 = True
                                Exit While
                            End If
                        End If
                    End If
                    ' The loop ends once datcnt reaches the row count, after every row's eight
                    ' slots have been tried.
                    datcnt = datcnt + 1
                End While
            End If
        Catch ex As Exception
            Throw ex
        Finally
            If Not tbl Is Nothing Then
                tbl.Dispose()
            End If
            tbl = Nothing
        End Try
        ffbln_要チェックC判定 = bln判定結果
    End Function

    '   要チェックＣ年限計算処理
    '   内容　　：  要チェックＣ年限計算処理                                    
    '   関数名　：  Private Function ffbln_要チェックC最終判定
    '   引数    ：  ByVal ds As DataSet ... データセット
    '   返り値  ：  Boolean                             ...                         
    Private Function ffbln_要チェックC最終判定(ByVal ds As DataSet, _
                                   ByVal vdte自勤務年月日 As Date, _
                                   ByVal vdte至勤務年月日 As Date, _
                                   ByVal vint階級コード As Integer) As Boolean
        '//////////////////////////////////////////////////////////////////////////////////////////
        '   変数宣言
        '//////////////////////////////////////////////////////////////////////////////////////////
        Dim strSearch As String
        ' Confirms one period by filtering the DataSet's T_階級算出 table on exact start date, end
        ' date and rank, with 区分フラグ = -1 and 除算コード = 999. Any remaining row makes the result True.
        Dim tblSourse As System.Data.DataTable = Nothing
        Dim bln判定結果 As Boolean
        '//////////////////////////////////////////////////////////////////////////////////////////
        Try
            '   判定結果
            bln判定結果 = False
            Try
                '   検索文字列セット
                strSearch = "自 = #" & VB6Format(vdte自勤務年月日, "yyyy/MM/dd") & "# "
                strSearch = strSearch & " AND 至 = #" & VB6Format(vdte至勤務年月日, "yyyy/MM/dd") & "# "
                strSearch = strSearch & " AND 階級コード = " & vint階級コード
                strSearch = strSearch & " AND 区分フラグ = -1 "
                strSearch = strSearch & " AND 除算コード = 999 "

                tblSourse = ds.Tables("T_階級算出")
                DataTableSql(tblSourse, strSearch, "", "ASC")
                '   検索結果チェック
                If tblSourse.Rows.Count <> 0 Then
                    bln判定結果 = True
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If Not tblSourse Is Nothing Then
                    tblSourse.Dispose()
                End If
                tblSourse = Nothing
            End Try
        Catch ex As Exception
            Throw ex
        End Try
        ffbln_要チェックC最終判定 = bln判定結果
    End Function

#End Region

#Region " 請求ＦＤ・ＣＤ作成警告メッセージ作成・表示処理 "
    Private Sub fs_請求FDCD作成警告メッセージ作成表示()
        ' Builds the warning file from three counters and their 1-based member lists, which other
        ' code fills. A section is written only when its counter is above zero. If all three are
        ' zero, the file holds only the heading.
        Dim ff As Integer
        Dim i As Integer
        Dim fs As New Scripting.FileSystemObject

        ff = 0
        Dim FilePath As String
        Dim stMessage As String

        Try
            ' The file sits in the backup folder next to the executable (the one MdbAccess makes).
            ' OpenMode.Output replaces the previous run's warnings each time.
            FilePath = My.Application.Info.DirectoryPath & "\backup\請求FD･CD作成警告メッセージ.txt"


            ' The message box comes before the file is written, and Notepad opens only after the
            ' user dismisses it.
            stMessage = "ご注意！別途表示されるテキストファイルを参照してください。"
            MsgBox(stMessage, MsgBoxStyle.Exclamation, "新退職報償金システム")

            Try
                ff = FreeFile()
                FileOpen(ff, FilePath, OpenMode.Output)
                PrintLine(ff)
                PrintLine(ff, "ご注意！")
                PrintLine(ff)
                ' 警告事項（請求遅延１年以上経過）
                If flngチェック1件数 > 0 Then
                    PrintLine(ff, "退職日から請求日まで１年以上経過している者が存在します。")
                    PrintLine(ff, "請求遅延理由書が別途必要です。")
                    PrintLine(ff, "団員番号／該当者ｶﾅ氏名")
                    For i = 1 To flngチェック1件数
                        PrintLine(ff, f遅延団員(i).str団員番号 & "／" & f遅延団員(i).str該当者カナ氏名)
                    Next i
                    PrintLine(ff)
                    PrintLine(ff)
                End If

                ' 警告事項（未支給年限超過期間）
                If flngチェック2件数 > 0 Then
                    PrintLine(ff, "支給年限に達している期間についても合算されています。")
                    PrintLine(ff, "当該期間に係る退職報償金未請求についての理由書が別途必要です。")
                    PrintLine(ff, "団員番号／該当者ｶﾅ氏名")
                    For i = 1 To flngチェック2件数
                        PrintLine(ff, f未支給団員(i).str団員番号 & "／" & f未支給団員(i).str該当者カナ氏名)
                    Next i
                    PrintLine(ff)
                    PrintLine(ff)
                End If

                ' 警告事項（不適切な階級の階級コード・・・追加）
                If flngチェック3件数 > 0 Then
                    PrintLine(ff, "独自階級を基準階級に当てはめて支給基礎階級を決定しています。")
                    PrintLine(ff, "基準階級に相当とする立証資料として階級条例、報酬及び手当の支給に関する条例等の")
                    PrintLine(ff, "当該部分の写しが別途必要です。")
                    PrintLine(ff, "団員番号／該当者ｶﾅ氏名")
                    For i = 1 To flngチェック3件数
                        PrintLine(ff, f準則外階級団員(i).str団員番号 & "／" & f準則外階級団員(i).str該当者カナ氏名)
                    Next i
                    PrintLine(ff)
                    PrintLine(ff)
                End If
            Catch ex As Exception
                Throw ex
            Finally
                ' FileClose runs in Finally so the file is closed before Notepad opens it or an
                ' exception leaves the method.
                FileClose(ff)
            End Try
            ' The path is wrapped in double quotes so Notepad receives it as one argument even
            ' with spaces. Shell returns at once without waiting for Notepad to close.
            Shell(fs.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE " & """" & FilePath & """", vbNormalFocus)

            fs = Nothing
        Catch ex As Exception
            Throw ex
        End Try

    End Sub
#End Region

End Class
