' Reprints retirement income withholding slips for members whose claim data has already been
' created. On load, the form reads the claim creation date and fills the grid with members from
' T_個人別調書団員, each keyed by a hidden internal number. The print button walks the ticked rows and
' reads the organisation, member and work tables through one MdbAccess connection. Set源泉徴収票情報 then
' appends two report rows per member to a dataset built from an embedded schema, and that dataset
' goes to the report preview. WndProc refuses the window's close command, so the menu buttons are
' the way out.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports GrapeCity.Win.Editors

''' <summary>
'''源泉徴収票再印刷
''' </summary>
''' <remarks></remarks>
Friend Class frm3018源泉徴収票

#Region "キー操作処理"

    '**********************************************************************************
    '*	処理概要	:キー操作処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub frm3018源泉徴収票_KeyDown(eventSender As Object, eventArgs As KeyEventArgs) Handles Me.KeyDown
        ' Each key press is passed to the shared hard-copy routine; any error goes to the common
        ' error handler instead of escaping the event.
        Try
            'ハードコピー処理
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "コマンドボタン　メインメニューボタン処理"

    '**********************************************************************************
    '*	処理概要	:メインメニューボタンの押下処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub cmd_メインメニュー_Click(eventSender As Object, eventArgs As EventArgs) Handles cmd_メインメニュー.Click
        ' The target menu is shown before this form closes, so another screen is already open when
        ' this one goes away.
        Try
            'メインメニューを起動
            frm1000メインメニュー.Show()
            '自画面の終了
            Me.Close()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "コマンドボタン　印刷ボタン処理"

    '**********************************************************************************
    '*	処理概要	:印刷ボタンの押下処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub cmd_印刷_Click(eventSender As Object, eventArgs As EventArgs) Handles _cmd_印刷_0.Click, _cmd_印刷_1.Click
        Dim sql As String
        Dim int団員 As Integer
        Dim int内部番号 As Integer
        Dim dt団体 As DataTable = Nothing
        Dim dt団員 As DataTable = Nothing
        Dim dt勤務 As DataTable = Nothing
        Dim db As New MdbAccess
        Dim ds帳票 As New DataSet
        Dim dt源泉Rpt As DataTable
        Dim rptCtrl As New ReportController
        Dim int出力cnt As Integer

        Dim blnFlg As Boolean
        Dim intLoop As Integer

        ' The counter numbers report rows across all members and is never reset inside the loops,
        ' so 通し番号 runs 0, 1, 2 and on over the whole print job.
        int出力cnt = 0
        Try
            blnFlg = False
            ' This first pass only checks that at least one row is ticked; with none ticked, a red
            ' message is shown and no connection or report is opened.
            For intLoop = 0 To pfgrd_源泉徴収票.RowCount - 1
                If pfgrd_源泉徴収票.Item("選択", intLoop).Value = True Then
                    blnFlg = True
                    Exit For
                End If
            Next
            If blnFlg = False Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "行を選択して下さい。"                     'メッセージ表示
                Exit Sub
            End If
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
            Me.lbl_メッセージ.Refresh()
            ' The wait cursor and the disabled form keep the user from clicking again while
            ' queries and the report run; the outer Finally restores both even after an error.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor                '初期表示
            Me.Enabled = False
            Try
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_印刷_Click", True, "")
                End If

                ' Only the schema is read from the embedded .xsd, so T_源泉徴収票 starts empty but
                ' already has the columns that Set源泉徴収票情報 fills by name.
                With System.Reflection.Assembly.GetExecutingAssembly()
                    ' Schemaを取得し、データセットに適用
                    ds帳票.ReadXml(.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)
                End With

                ' 団体情報を取得
                sql = "SELECT * FROM T_団体 "
                ' Every row of T_団体 is fetched, but only its first row supplies the payer fields
                ' on each slip.
                dt団体 = GetDataTable(sql, db)

                dt源泉Rpt = ds帳票.Tables("T_源泉徴収票")

                For int団員 = 0 To pfgrd_源泉徴収票.RowCount - 1
                    If pfgrd_源泉徴収票.Item("選択", int団員).Value = True Then
                        ' The hidden 内部番号 cell, not the displayed 団員番号, is the key used in every
                        ' query for this member.
                        int内部番号 = pfgrd_源泉徴収票.Item("内部番号", int団員).Value
                        '団員情報取得
                        sql = GetSql団員(int内部番号)
                        dt団員 = GetDataTable(sql, db)
                        '勤務情報取得
                        Getdt勤務(db, int内部番号, dt勤務)

                        ' Each member gets two rows that differ only in 通し番号; for example, three
                        ' ticked members give six rows numbered 0 to 5, in grid order.
                        For i As Integer = 0 To 1
                            '源泉徴収票をデータセットに登録
                            Set源泉徴収票情報(dt源泉Rpt, int団員, int出力cnt, dt団体, dt団員, dt勤務)
                            int出力cnt = int出力cnt + 1
                        Next
                    End If
                Next int団員

                ' The preview is opened once, for the whole selection, after every ticked row has
                ' been added to the dataset.
                rptCtrl.Preview(lbl_処理名.Text, "cmd_印刷_Click", 7, ds帳票, False, gstr消防団名)

            Catch ex As Exception
                ' The error reaches the outer handler only after this Finally has closed the
                ' connection and disposed the tables.
                Throw ex
            Finally
                If ds帳票 IsNot Nothing Then ds帳票.Dispose() : ds帳票 = Nothing
                db.DisConnect()
                If dt団員 IsNot Nothing Then dt団員.Dispose() : dt団員 = Nothing
                If dt団体 IsNot Nothing Then dt団体.Dispose() : dt団体 = Nothing
                If dt勤務 IsNot Nothing Then dt勤務.Dispose() : dt勤務 = Nothing

            End Try

            ' This point is reached only after the preview returned without error; the message
            ' area is cleared.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' This runs on success and failure alike, so the form never stays disabled under a
            ' wait cursor.
            System.Windows.Forms.Cursor.Current = Cursors.Default                  'カーソルをデフォルトに戻す
            Me.Enabled = True
        End Try
    End Sub
#End Region

#Region "コマンドボタン　全解除ボタン処理"

    '**********************************************************************************
    '*	処理概要	:全解除ボタンの押下処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub cmd_全解除_Click(eventSender As Object, eventArgs As EventArgs) Handles cmd_全解除.Click
        Try
            '全行を選択の解除
            Call pfgrd_源泉徴収票.subClearSelection()
            pfgrd_源泉徴収票.ReDraw(True)

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "コマンドボタン　全選択ボタン処理"

    '**********************************************************************************
    '*	処理概要	:全選択ボタンの押下処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub cmd_全選択_Click(eventSender As Object, eventArgs As EventArgs) Handles cmd_全選択.Click
        Try
            '全行を選択
            Call pfgrd_源泉徴収票.subAllSelection()
            pfgrd_源泉徴収票.ReDraw(True)

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "コマンドボタン　名簿サブメニューボタン処理"

    '**********************************************************************************
    '*	処理概要	:名簿サブメニューボタン押下処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub cmd_名簿サブメニュー_Click(eventSender As Object, eventArgs As EventArgs) Handles cmd_名簿サブメニュー.Click
        Try
            '名簿サブメニューを起動
            frm3010名簿等メニュー.Show()
            '自画面の終了
            Me.Close()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "フォームロード処理"

    '**********************************************************************************
    '*	処理概要	:フォームロード処理
    '*	引数説明	:なし
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub frm3018源泉徴収票_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Dim db As New MdbAccess
        Dim sql As String
        Dim dt As DataTable = Nothing
        Dim myRow As DataRow
        Dim lngIndex As Integer

        Try
            'フォームサイズ中央表示
            Call gs_センターフォーム(Me)                                            'フォームをセンターに移動
            Call gs_画面ヘッダー作成(Me)

            Try
                Me.pfgrd_源泉徴収票.StateColumnsIndex = 0
                'DB Open
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "frm3018源泉徴収票_Load", True, "")
                End If

                sql = "SELECT 作成年月日 FROM T_請求書 "
                dt = db.Query(sql)

                If dt.Rows.Count <> 0 Then
                    ' Only the first T_請求書 row is used, and its date is shown in Japanese era
                    ' form; the label stays blank when the table has no rows.
                    Me.LBL_作成年月日.Text = JpnFormat(dt.Rows(0).Item("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")
                Else
                    Me.LBL_作成年月日.Text = ""
                End If

                ' DISTINCT lists each member once per distinct combination of these columns. The
                ' join drops members whose claim rank code has no row in T_階級コード. Ordering by
                ' 通しページ fixes the grid order, and with it the print order.
                sql = ""
                sql = sql & " SELECT DISTINCT "
                sql = sql & " T_個人別調書団員.団員番号"
                sql = sql & ",T_個人別調書団員.氏名漢字"
                sql = sql & ",T_個人別調書団員.請求基礎階級コード"
                sql = sql & ",T_個人別調書団員.請求額"
                sql = sql & ",T_個人別調書団員.通しページ"
                sql = sql & ",T_階級コード.階級名"
                sql = sql & ",T_個人別調書団員.内部番号"
                sql = sql & " FROM "
                sql = sql & "T_個人別調書団員"
                sql = sql & ",T_階級コード"
                sql = sql & " WHERE "
                sql = sql & "T_個人別調書団員.請求基礎階級コード = T_階級コード.階級コード"
                sql = sql & " ORDER BY "
                sql = sql & "T_個人別調書団員.通しページ"

                dt = db.Query(sql)
                ' With no claim rows, every action control is disabled and the load stops; Exit
                ' Sub still runs the Finally, so the connection is closed.
                If dt.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                    Me.cmd_全選択.Enabled = False
                    Me.cmd_全解除.Enabled = False
                    Me._cmd_印刷_0.Enabled = False
                    Me._cmd_印刷_1.Enabled = False
                    Me.pfgrd_源泉徴収票.Enabled = False
                    Exit Sub
                End If

                For Each myRow In dt.Rows
                    lngIndex = Me.pfgrd_源泉徴収票.Rows.Add

                    ' The number is passed through StuffChangingLine, converted with CInt and
                    ' padded to six digits, so 123 shows as 000123; a value CInt cannot convert
                    ' aborts the load through the error handler.
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(myRow("団員番号"))), "000000")
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("氏名").Value = myRow("氏名漢字")
                    ' The rank shows as its code, a colon and the trimmed name, for example code 3
                    ' gives "3:" followed by the name.
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("階級").Value = myRow("請求基礎階級コード") & ":" & Trim(myRow("階級名"))
                    ' The amount is shown as stored; printing multiplies it by 1000 for the
                    ' payment amount.
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("請求金額").Value = myRow("請求額")
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("通し頁").Value = myRow("通しページ")
                    pfgrd_源泉徴収票.Rows(lngIndex).Cells("内部番号").Value = myRow("内部番号")
                Next
                pfgrd_源泉徴収票.ReDraw(True)
                ' Ticks are cleared after filling, so the screen opens with nothing selected.
                pfgrd_源泉徴収票.subClearSelection()

            Catch ex As Exception
                Throw ex
            Finally
                db.DisConnect()

                If dt IsNot Nothing Then dt.Dispose()
                dt = Nothing

            End Try

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

#End Region

#Region "フォームイベント処理"

    '**********************************************************************************
    '*	処理概要	:WndProc処理イベント
    '*	引数説明	:In    m　　:Message　ウィンドウ・メッセージを示す、参照渡しのSystem.Windows.Forms.Message
    '*				:戻り値なし
    '**********************************************************************************
    Protected Overrides Sub WndProc(ByRef m As Message)

        ' Closing (WM_SYSCOMMAND, SC_CLOSE) from the title bar, the system
        ' menu or Alt+F4 is refused, so the screen is left only through the menu buttons.
        If (m.Msg = WM_SYSCOMMAND) AndAlso ((m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then
            'システムメニューの[閉じる]メニューが選択された場合処理を行わない
            Call gs_変更灰色(Me)                                                    'フォーム上のコントロールを使用不能にする
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"                    'メッセージ表示
        Else
            'それ以外はデフォルト処理
            MyBase.WndProc(m)
        End If
    End Sub

#End Region

#Region "DataTable取得処理"
    '**********************************************************************************
    '*	処理概要	:SQLを実行してDataTableを取得
    '*	引数説明	:Sql文
    '*	            :dbクラス
    '*	戻り値		:DataTable
    '**********************************************************************************
    Private Function GetDataTable(ByVal sql As String, ByVal db As MdbAccess) As DataTable
        ' DoEvents lets pending window messages, such as repaints of the cleared message label, be
        ' handled before the query blocks the UI thread. The wait cursor is set again afterwards
        ' because message processing can restore the default cursor.
        Application.DoEvents()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim dt As DataTable = db.Query(sql)
        Return dt
    End Function
#End Region

#Region "Sql文取得関数"
    '**********************************************************************************
    '*	処理概要	:団員情報を取得する為のSQLを取得
    '*	引数説明	:内部番号
    '*	戻り値		:Sql文
    '**********************************************************************************
    Private Function GetSql団員(ByVal 内部番号 As String) As String
        ' The internal number is concatenated unquoted, so it must be numeric text. The same
        ' number filters both T_団員 and T_個人別調書団員, which are joined only through that shared
        ' filter. The caller reads just the first returned row.
        Dim sql As String = ""
        sql = sql & "SELECT DISTINCT"
        sql = sql & "  T_団員.団員番号"
        sql = sql & ", T_団員.カナ氏名"
        sql = sql & ", T_団員.氏名"
        sql = sql & ", T_団員.生年月日"
        sql = sql & ", T_団員.内部番号"
        sql = sql & ", T_団員.郵便番号"
        sql = sql & ", T_団員.住所1"
        sql = sql & ", T_団員.住所2"
        sql = sql & ", T_団員.金融機関コード"
        sql = sql & ", T_団員.金融機関名称"
        sql = sql & ", T_団員.支店コード"
        sql = sql & ", T_団員.支店名称"
        sql = sql & ", T_団員.預金種目"
        sql = sql & ", T_団員.口座番号"
        sql = sql & ", T_団員.口座名義人名"
        sql = sql & ", T_団員.団員遺族代表者名"
        sql = sql & ", T_団員.団員遺族郵便番号"
        sql = sql & ", T_団員.団員遺族住所1"
        sql = sql & ", T_団員.団員遺族住所2"
        sql = sql & ", T_所属コード.所属名"
        sql = sql & ", T_個人別調書団員.退職年月日"
        sql = sql & ", T_個人別調書団員.退職年度"
        sql = sql & ", T_個人別調書団員.請求基礎勤務年数"
        sql = sql & ", T_個人別調書団員.請求基礎勤務月数"
        sql = sql & ", T_個人別調書団員.申告書自勤務期間"
        sql = sql & " FROM"
        sql = sql & "  T_団員"
        sql = sql & ", T_所属コード"
        sql = sql & ", T_個人別調書団員"
        sql = sql & " WHERE"
        sql = sql & "     T_団員.所属コード = T_所属コード.所属コード"
        sql = sql & " AND T_個人別調書団員.内部番号 = " & 内部番号
        sql = sql & " AND T_団員.内部番号 = " & 内部番号
        sql = sql & " ORDER BY T_団員.団員番号"

        Return sql
    End Function

    '**********************************************************************************
    '*	処理概要	:勤務情報を取得する為のSQLを取得
    '*	引数説明	:内部番号
    '*	戻り値		:Sql文
    '**********************************************************************************
    Private Function GetSql勤務(ByVal 内部番号 As String) As String
        ' This lists one member's work records with their rank data, ordered by 自勤務期間; the number
        ' is inserted unquoted, as in GetSql団員.
        Dim sql As String = ""
        sql = sql & "SELECT DISTINCT"
        sql = sql & "  T_勤務情報.*"
        sql = sql & ", T_階級コード.基本階級コード"
        sql = sql & ", T_階級コード.階級名"
        sql = sql & " FROM"
        sql = sql & "  T_勤務情報"
        sql = sql & ", T_階級コード"
        sql = sql & " WHERE"
        sql = sql & "     T_勤務情報.内部番号 = " & 内部番号
        sql = sql & " AND T_勤務情報.階級コード = T_階級コード.階級コード"
        sql = sql & " ORDER BY T_勤務情報.自勤務期間"

        Return sql

    End Function

#End Region

#Region "DataTable作成処理"
    '**********************************************************************************
    '*	処理概要	:最終退職日から退職扱いとなっている勤務情報を検索
    '*	引数説明	:dbクラス
    '*	            :内部番号
    '*	戻り値		:勤務情報のDataTable
    '**********************************************************************************
    Private Sub Getdt勤務(ByVal db As MdbAccess, ByVal 内部番号 As String, ByRef dt勤務 As DataTable)
        Dim sql As String
        Dim dt As DataTable = Nothing
        Dim i As Integer
        Dim dt直近退職日 As DateTime

        Try
            Try
                sql = ""
                ' Payment records are matched to work periods by internal number and start date,
                ' so the result is the latest end date among periods that already have a payment.
                sql = sql & "SELECT MAX(T_勤務情報.至勤務期間) as 直近退職日 "
                sql = sql & " FROM T_勤務情報, T_支給情報 "
                sql = sql & " WHERE T_勤務情報.内部番号 = " & 内部番号
                sql = sql & " AND T_勤務情報.内部番号 = T_支給情報.内部番号 "
                sql = sql & " AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "

                dt = db.Query(sql)
                i = 0

                ' MAX over no matching rows still returns one row holding NULL, so Rows(0) exists;
                ' NULL means no work period has a matching payment record.
                With dt.Rows(i)
                    If IsDBNullEx(.Item("直近退職日")) = False Then
                        dt直近退職日 = .Item("直近退職日")
                    Else
                        ' This floor lets every work period pass the next filter, so a member with
                        ' no paid periods gets all of them.
                        dt直近退職日 = "1900/01/01"
                    End If
                End With
            Catch ex As Exception
                Throw ex
            Finally
                If dt IsNot Nothing Then dt.Dispose()                        'DataSet開放
                dt = Nothing
            End Try

            '※直近の処理で退職した勤務情報を抽出
            Try
                sql = ""
                sql = sql & "SELECT T_勤務情報.自勤務期間 "
                sql = sql & " FROM T_勤務情報, T_階級コード, T_団員 "
                sql = sql & " WHERE T_勤務情報.内部番号 = " & 内部番号
                sql = sql & " AND T_勤務情報.内部番号 = T_団員.内部番号 "
                ' The rank join also matches T_団員's brigade code, so a rank code is looked up only
                ' within that member's brigade.
                sql = sql & " AND T_団員.消防団コード = T_階級コード.消防団コード "
                sql = sql & " AND T_勤務情報.階級コード = T_階級コード.階級コード "
                ' Access date literals inside # marks are read month first, hence M/d/yyyy; the
                ' 31st of March is written 3/31 followed by the year.
                sql = sql & " AND T_勤務情報.自勤務期間 > #" & VB6Format(dt直近退職日, "M/d/yyyy") & "#"
                sql = sql & " ORDER BY 自勤務期間 "

                dt = db.Query(sql)
                dt勤務 = dt
            Catch ex As Exception
                Throw ex
            Finally
                If dt IsNot Nothing Then dt.Dispose()                        'DataSet開放
                dt = Nothing

            End Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
#End Region

#Region "帳票出力用データセット作成"
    '**********************************************************************************
    '*	処理概要	:帳票出力用データセット作成
    '*	引数説明	:帳票出力用DataTable
    '*	            :ループカウント
    '*				:通番
    '*	            :団体情報
    '*	            :団員情報
    '*	            :勤務情報
    '*	戻り値		:なし
    '**********************************************************************************
    Private Sub Set源泉徴収票情報(ByRef dt源泉Rpt As DataTable _
                             , ByVal intLoop変数 As Integer _
                             , ByVal int出力cnt As Integer _
                             , ByVal dt団体 As DataTable _
                             , ByVal dt団員 As DataTable _
                             , ByVal dt勤務 As DataTable)
        'ローカル変数宣言
        Dim lng勤続年数 As Integer
        Dim lng所得控除額 As Integer
        Dim newRow As DataRow = Nothing
        'DataRow作成
        newRow = dt源泉Rpt.NewRow()
        With newRow
            ' The job-wide counter from cmd_印刷_Click is what distinguishes the two rows written
            ' for each member.
            .Item("通し番号") = int出力cnt
            ' All member fields come from the first row of the member query.
            .Item("退職年度") = JpnFormat(dt団員.Rows(0).Item("退職年月日"), "yyyy/MM/dd", "ggge年")
            .Item("氏名") = dt団員.Rows(0).Item("氏名")
            .Item("郵便番号") = dt団員.Rows(0).Item("郵便番号")
            .Item("住所1") = dt団員.Rows(0).Item("住所1")
            .Item("住所2") = dt団員.Rows(0).Item("住所2")

            ' intLoop変数 is this member's grid row, so the payment is that row's claim amount times
            ' 1000, for example 2500 becomes 2500000.
            .Item("支払金額") = pfgrd_源泉徴収票.Item("請求金額", intLoop変数).Value * 1000
            ' Every slip is written with a withholding tax of zero.
            .Item("源泉徴収税額") = "0"

            ' Any remaining months count as a full extra year: 12 years with 0 months stays 12,
            ' while 12 years with 3 months becomes 13.
            If dt団員.Rows(0).Item("請求基礎勤務月数") = "0" Then
                lng勤続年数 = dt団員.Rows(0).Item("請求基礎勤務年数")
            Else
                lng勤続年数 = dt団員.Rows(0).Item("請求基礎勤務年数") + 1
            End If

            ' Up to 20 years the deduction is 40 per year, and each year beyond 20 adds 70 on top
            ' of 800. For example, 13 years give 520, 20 years give 800, and 25 years give 800 + 5
            ' × 70 = 1150.
            If 20 <= lng勤続年数 Then
                lng所得控除額 = 800 + (lng勤続年数 - 20) * 70
            Else
                lng所得控除額 = lng勤続年数 * 40
            End If

            .Item("退職所得控除額") = lng所得控除額
            .Item("勤続年数") = lng勤続年数
            ' The hire date is the start date the claim (screen 4.1) kept with the member's sheet,
            ' so the slip stays the same after the claim's payment rows are written.
            .Item("就職年月日") = JpnFormat(dt団員.Rows(0).Item("申告書自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
            ' The same retirement date feeds 退職年度 above, which keeps only the era and year.
            .Item("退職年月日") = JpnFormat(dt団員.Rows(0).Item("退職年月日"), "yyyy/MM/dd", "ggge年M月d日")

            ' Payer name, address and phone come from the first T_団体 row and are identical on
            ' every slip of the job.
            .Item("支払者") = dt団体.Rows(0).Item("請求団体名称")
            .Item("支払者郵便番号") = dt団体.Rows(0).Item("請求郵便番号")
            .Item("支払者住所1") = dt団体.Rows(0).Item("請求所在地1")
            .Item("支払者住所2") = dt団体.Rows(0).Item("請求所在地2")
            .Item("支払者電話番号") = dt団体.Rows(0).Item("電話番号")

            'DataRowを追加
            dt源泉Rpt.Rows.Add(newRow)
        End With

    End Sub
#End Region

End Class
