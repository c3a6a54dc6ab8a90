' Sets up the roster-list form and prepares one member's service history for later calculations.
' Load resets the search controls, fills the sort-order list and fills the affiliation combo from
' the database. It also builds hash所属コード, which maps each combo index to its affiliation code. The
' two move buttons reorder the sort list in place. fs_配列セット expects an open MdbAccess and fstr内部番号
' already set, and it fills the shared global arrays with sentinel-padded service and deduction
' periods. WndProc blocks closing from the title bar so the form can only be left through its own
' controls.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors
Partial Friend Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

    Private Sub frm3012名簿一連_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String
        Dim DBAccess As MdbAccess = New MdbAccess
        Dim View As DataTable = Nothing
        Dim 行 As DataRow

        Try
            'フォーム中央表示
            gs_センターフォーム(Me)

            '画面ヘッダー作成
            gs_画面ヘッダー作成(Me)

            '列の状態を保持
            Me.pfgrd_個人別名簿.StateColumnsIndex = 0

            '各項目クリア
            Me._opt_状態_0.Checked = False
            Me._opt_状態_1.Checked = False
            ' The third status option is the default selection, while the search inputs below
            ' start hidden.
            Me._opt_状態_2.Checked = True
            Me._imtxt_団員番号_0.Visible = False
            Me._imtxt_団員番号_1.Visible = False
            Me.lbl_団員番号.Visible = False
            Me.cbo_所属.Visible = False
            Me.imtxt_カナ.Visible = False
            Me.imtxt_メモ.Visible = False
            Me._imdte_退職年月日_0.Visible = False
            Me._imdte_退職年月日_1.Visible = False
            Me.lbl_退職年月日.Visible = False

            Me._chk_検索_0.CheckState = CheckState.Unchecked
            Me._chk_検索_1.CheckState = CheckState.Unchecked
            Me._chk_検索_2.CheckState = CheckState.Unchecked
            Me._chk_検索_3.CheckState = CheckState.Unchecked
            Me._chk_検索_4.CheckState = CheckState.Unchecked
            Me._chk_検索_5.CheckState = CheckState.Unchecked
            Me._chk_検索_6.CheckState = CheckState.Unchecked
            Me.chk_印刷日.CheckState = CheckState.Checked
            'ソート表示項目一覧へ項目の登録
            With Me.lst_ソート
                .Items.Clear()
                .Items.Add("所属部門")
                .Items.Add("階級")
                .Items.Add("生年月日")
                .Items.Add("任命年月日")
                .Items.Add("退職年月日")
                .Items.Add("団員番号")
                .Items.Add("カナ氏名")
                ' Selecting the first entry means a move button has a current item to work on as
                ' soon as the form opens.
                .SelectedIndex = 0
            End With

            Me.imdte_基準日.Value = Nothing

            Me._imtxt_団員番号_0.Text = ""
            Me._imtxt_団員番号_1.Text = ""
            '所属には、全所属をセット
            Me.cbo_所属.SelectedIndex = -1
            Me.imtxt_カナ.Text = ""
            Me.imtxt_メモ.Text = ""
            Me._imdte_退職年月日_0.Value = Nothing
            Me._imdte_退職年月日_1.Value = Nothing

            Try
                'DBオープン
                If DBAccess.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    'メッセージを表示する
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "frm3012名簿一連_Load", True, "")
                End If

                '所属データを取得
                strSQL = "SELECT * FROM T_所属コード WHERE 消防団コード = " & gstr消防団コード & " order by 所属コード "
                View = DBAccess.Query(strSQL)

                'コンボボックス設定
                hash所属コード = New Hashtable
                ' Key -1 matches SelectedIndex = -1 (no selection, meaning all affiliations) and
                ' maps it to code 0, so a lookup by the combo's index also succeeds when nothing
                ' is chosen.
                hash所属コード.Add(-1, 0)

                For Each 行 In View.Rows
                    ' The six-digit code is split into pairs for display, for example code 010203
                    ' named X shows as "01-02-03:X".
                    cbo_所属.Items.Add(Strings.Left(CStr(行("所属コード")), 2) & "-" & Mid(CStr(行("所属コード")), 3, 2) & "-" & Mid(CStr(行("所属コード")), 5, 2) & ":" & 行("所属名"))
                    ' The key is the index of the item just added, so the combo position can be
                    ' turned back into the raw affiliation code.
                    hash所属コード.Add(cbo_所属.Items.Count - 1, 行("所属コード"))
                Next

            Catch ex As Exception
                ' The error reaches the outer Catch only after Finally has closed the connection
                ' and disposed the table.
                Throw ex
            Finally
                'クローズ処理
                DBAccess.DisConnect()
                If View IsNot Nothing Then
                    View.Dispose()
                End If
                View = Nothing
            End Try

            fs_ENABLED(True)

        Catch ex As Exception
            ' TargetSite.Name passes the name of the method that raised the exception to the error
            ' handler.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_0.Click, _cmd_移動_1.Click
        Dim Index As Integer
        Dim 選択Index As Integer
        Dim 入替Index As Integer
        Dim 項目 As String

        Try

            ' Both buttons share this handler, and the sender's name decides the direction: 0
            ' moves up and 1 moves down.
            Select Case CType(eventSender, Control).Name
                Case Me._cmd_移動_0.Name
                    Index = 0
                Case Me._cmd_移動_1.Name
                    Index = 1
            End Select

            選択Index = Me.lst_ソート.SelectedIndex
            If 選択Index = -1 Then Exit Sub
            Select Case Index

                Case 0
                    ' The top item cannot move up. For example, with index 2 selected, items 1 and
                    ' 2 swap and the selection moves to 1 so repeated clicks keep moving the same
                    ' entry.
                    If 選択Index > 0 Then
                        入替Index = 選択Index - 1
                        項目 = CType(Me.lst_ソート.Items(入替Index), String)
                        Me.lst_ソート.Items(入替Index) = Me.lst_ソート.Items(選択Index)
                        Me.lst_ソート.Items(選択Index) = 項目
                        Me.lst_ソート.SelectedIndex = 入替Index
                    End If

                Case 1
                    ' The last item cannot move down. Otherwise the item swaps with the next one
                    ' and the selection follows it.
                    If 選択Index < Me.lst_ソート.Items.Count - 1 Then
                        入替Index = 選択Index + 1
                        項目 = CType(Me.lst_ソート.Items(入替Index), String)
                        Me.lst_ソート.Items(入替Index) = Me.lst_ソート.Items(選択Index)
                        Me.lst_ソート.Items(選択Index) = 項目
                        Me.lst_ソート.SelectedIndex = 入替Index
                    End If
            End Select

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' 情報配列にセット
    ''' </summary>
    ''' <param name="db">Mdbの格納された情報</param>
    Private Sub fs_配列セット(ByRef db As MdbAccess)
        Dim Table As DataTable = Nothing
        Dim strSQL As String
        Dim dte退職日 As Date
        Dim int勤務数 As Integer

        Try

            '直近の退職日を取得
            strSQL = "select max(T_勤務情報.至勤務期間) as 直近退職日 from T_勤務情報,T_支給情報 " & _
                    "WHERE T_勤務情報.内部番号 = " & Me.fstr内部番号 & " AND " & _
                         "T_勤務情報.内部番号 = T_支給情報.内部番号  AND " & _
                         "T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "

            ' A MAX aggregate always returns one row, so Rows(0) exists even when the member has
            ' no matching records.
            Table = db.Query(strSQL)

            If IsDBNullEx(Table.Rows(0)("直近退職日")) = False Then
                dte退職日 = CType(Table.Rows(0)("直近退職日"), Date)
            Else
                ' With no paid service period found, 1900/01/01 acts as a floor so that every
                ' later query includes all of the member's records.
                dte退職日 = CType("1900/01/01", Date)
            End If

            'クローズ処理
            Table.Dispose()
            Table = Nothing

            '各団員の基準日以降の勤務情報を取得
            strSQL = "select T_勤務情報.*,T_階級コード.基本階級コード from T_勤務情報,T_階級コード,T_団員 " & _
                         "WHERE T_勤務情報.内部番号 = " & fstr内部番号 & " AND " & _
                         "T_勤務情報.内部番号 = T_団員.内部番号 AND " & _
                         "T_団員.消防団コード = T_階級コード.消防団コード AND " & _
                         "T_勤務情報.階級コード = T_階級コード.階級コード AND " & _
                         "T_勤務情報.自勤務期間 > #" & VB6Format(dte退職日, "M/d/yyyy") & "# " & _
                         "ORDER BY 自勤務期間 "

            Table = db.Query(strSQL)
            ' The member counts as retired unless an open-ended service period is found below.
            fbln_退職 = True

            ' Slots 1 to 32 are filled from the rows in order. Unused slots get the sentinel rank
            ' 999 and 1900/01/01 dates, and any rows beyond 32 are ignored.
            For int勤務数 = 1 To 32
                If Table.Rows.Count < int勤務数 Then
                    gint勤務階級コード(int勤務数) = 999
                    gdte勤務自勤務期間(int勤務数) = CDate("1900/01/01")
                    gdte勤務至勤務期間(int勤務数) = CDate("1900/01/01")
                    gbln勤務再入団フラグ(int勤務数) = False
                    gbln勤務退職フラグ(int勤務数) = False
                Else
                    gint勤務階級コード(int勤務数) = CShort(Table.Rows(int勤務数 - 1)("基本階級コード"))
                    gdte勤務自勤務期間(int勤務数) = CDate(Table.Rows(int勤務数 - 1)("自勤務期間"))
                    If IsDBNullEx(Table.Rows(int勤務数 - 1)("至勤務期間")) = True Then
                        '至勤務期間がNullの場合、エラーデータとならないよう配列には自勤務期間をセット
                        If VB6Format(Table.Rows(int勤務数 - 1)("自勤務期間"), "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                            gdte勤務至勤務期間(int勤務数) = CDate(Table.Rows(int勤務数 - 1)("自勤務期間"))
                        Else
                            gdte勤務至勤務期間(int勤務数) = CDate(VB6Format(Today, "yyyy/MM/dd"))
                        End If
                        fbln_退職 = False
                        ' The start date of the open period is kept so that later code has the
                        ' current period's start.
                        fdte_最終自勤務年月日 = CDate(VB6Format(Table.Rows(int勤務数 - 1)("自勤務期間"), "yyyy/MM/dd"))
                        gbln勤務退職フラグ(int勤務数) = False
                    Else
                        gdte勤務至勤務期間(int勤務数) = CDate(Table.Rows(int勤務数 - 1)("至勤務期間"))
                        gbln勤務退職フラグ(int勤務数) = CBool(Table.Rows(int勤務数 - 1)("退職フラグ"))
                    End If
                    gbln勤務再入団フラグ(int勤務数) = CBool(Table.Rows(int勤務数 - 1)("再入団フラグ"))
                End If
            Next int勤務数
            ' Slot 33 is always a sentinel, so a loop over the arrays meets a terminator even when
            ' all 32 slots are filled.
            gint勤務階級コード(33) = 999
            gdte勤務自勤務期間(33) = CDate("1900/01/01")
            gdte勤務至勤務期間(33) = CDate("1900/01/01")
            gbln勤務再入団フラグ(33) = False
            gbln勤務退職フラグ(33) = False

            'クローズ処理
            Table.Dispose()
            Table = Nothing

            '除算情報を取得
            strSQL = "select * from T_除算情報 " & _
                     "WHERE T_除算情報.内部番号 = " & fstr内部番号 & " AND " & _
                        "T_除算情報.自除算年月日 > #" & VB6Format(dte退職日, "M/d/yyyy") & "# " & _
                    "ORDER BY 自除算年月日 "

            Table = db.Query(strSQL)
            ' Deduction periods use the same scheme with 48 slots. An open-ended deduction period
            ' runs until today.
            For int勤務数 = 1 To 48
                If Table.Rows.Count < int勤務数 Then
                    gint除算除算コード(int勤務数) = 999
                    gdte除算自除算年月日(int勤務数) = CDate("1900/01/01")
                    gdte除算至除算年月日(int勤務数) = CDate("1900/01/01")
                Else
                    gint除算除算コード(int勤務数) = CShort(Table.Rows(int勤務数 - 1)("除算理由コード"))
                    gdte除算自除算年月日(int勤務数) = CDate(Table.Rows(int勤務数 - 1)("自除算年月日"))
                    If IsDBNullEx(Table.Rows(int勤務数 - 1)("至除算年月日")) = True Then
                        gdte除算至除算年月日(int勤務数) = CDate(VB6Format(Today, "yyyy/MM/dd"))
                    Else
                        gdte除算至除算年月日(int勤務数) = CDate(Table.Rows(int勤務数 - 1)("至除算年月日"))
                    End If
                End If
            Next int勤務数
            ' Slot 49 is the fixed terminator for the deduction arrays.
            gint除算除算コード(49) = 999
            gdte除算自除算年月日(49) = CDate("1900/01/01")
            gdte除算至除算年月日(49) = CDate("1900/01/01")

            'クローズ処理
            Table.Dispose()
            Table = Nothing

            ' The cutoff date used by both queries is published globally, and it is 1900/01/01
            ' when no paid period exists.
            gdte直近支給日 = dte退職日

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Xボタンを無効にするため
    ''' </summary>
    ''' <param name="m">Xボタン不可メッセージ表示</param>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Only the close command (WM_SYSCOMMAND, SC_CLOSE) from the title
        ' bar button or system menu is swallowed. The form stays open and a message is shown
        ' instead. Every other message must reach MyBase.WndProc, or the window stops working.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            'Xボタンのシステムメニューコマンドを無効にする
            Call gs_変更灰色(Me)
            ' The message label tells the user why the close was ignored.
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            'その他の時は本来の処理を行なわせる
            MyBase.WndProc(m)
        End If
    End Sub
End Class
