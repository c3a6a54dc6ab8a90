' Searches the member table by the conditions ticked on the form, lists the matches in a grid, and
' builds a per-member roster report from the grid rows the user ticks. fs_ENABLED switches between
' two modes: search mode, with condition inputs live and print buttons off, and selection mode
' after a successful search, with the grid focused and select-all, clear-all and print enabled.
' cmd_検索_Click stores each match's internal number in the grid's 内部番号 column. cmd_印刷_Click reads
' that column for each ticked row, queries duty, payment, rank and award data, and fills three
' tables of an embedded report schema that ReportController previews.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors

Friend Class frm3011名簿在職
    Inherits System.Windows.Forms.Form

    '前退職日
    Dim fdte_最終自勤務年月日 As Date
    ''' <summary>
    ''' fs_配列セット sets this True before scanning, then False when a loaded duty row has no end date.
    ''' It stays True only when every duty period after the last payment is closed, or when there
    ''' are none.
    ''' </summary>
    Dim fbln_退職 As Boolean

    ''' <summary>
    ''' Read by fs_配列セット, which splices it unquoted into three queries. It must therefore hold a
    ''' numeric internal number before that method runs.
    ''' </summary>
    Private fstr内部番号 As String

    ''' <summary>
    ''' Maps a cbo_所属 item index to that item's unit code. Key -1 maps to 0 as the entry for
    ''' "nothing selected". Load rebuilds it in the same order it adds combo items, so index and
    ''' code stay aligned.
    ''' </summary>
    Private hash所属コード As Hashtable

    ''' <summary>
    ''' Forwards every key event reaching the form to the shared hard-copy routine. Any exception
    ''' goes to the common error handler with the screen label and the failing method name.
    ''' </summary>
    Private Sub frm3011名簿在職_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            Call basハードコピー.gs_ハードコピー処理(eventArgs)

        Catch ex As Exception
            ' The error-handler pattern used across this form: screen name from lbl_処理名, method
            ' name from ex.TargetSite, and code 0. The exception is not rethrown, so the event
            ' ends quietly after reporting.
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    ''' <summary>
    ''' Switches the form between search mode (True) and selection/print mode (False). Load and
    ''' cmd_クリア_Click call it with True. cmd_検索_Click calls it with False only after the grid has
    ''' been filled. The flag is passed ByRef but never changed here.
    ''' </summary>
    Private Sub fs_ENABLED(ByRef cbln判定 As Boolean)
        Try

            If cbln判定 = True Then

                Me._opt_状態_0.Enabled = True           '状態 0:在職者
                Me._opt_状態_1.Enabled = True           '状態 1:退職者
                Me._opt_状態_2.Enabled = True           '状態 2:全て出力
                Me._imtxt_団員番号_0.Enabled = True     '団員番号から
                Me._imtxt_団員番号_1.Enabled = True     '団員番号迄
                Me.cbo_所属.Enabled = True              '所属
                Me.imtxt_カナ.Enabled = True            'かな
                Me.imtxt_メモ.Enabled = True            'メモ
                Me._imdte_退職年月日_0.Enabled = True   '退職年月日1
                Me._imdte_退職年月日_1.Enabled = True   '退職年月日2
                Me._chk_検索_0.Enabled = True           '団員番号
                Me._chk_検索_1.Enabled = True           '所属
                Me._chk_検索_2.Enabled = True           'かな
                Me._chk_検索_3.Enabled = True           '退職報請求・未支給
                Me._chk_検索_4.Enabled = True           'メモ
                Me._chk_検索_5.Enabled = True           '退職年月日
                Me._chk_検索_6.Enabled = True           '除算期間中（注意書き）
                Me.cmd_検索.Enabled = True              '検索ボタン
                ' In search mode, select-all, clear-all and both print buttons are off. Printing
                ' therefore cannot start until a search has filled the grid and switched modes.
                Me.cmd_全選択.Enabled = False            '全選択ボタン
                Me.cmd_全解除.Enabled = False            '全解除ボタン
                Me._cmd_印刷_0.Enabled = False           '印刷前プレビュー
                Me._cmd_印刷_1.Enabled = False           '印刷ボタン

            Else

                Me._opt_状態_0.Enabled = False          '状態
                Me._opt_状態_1.Enabled = False          '状態
                Me._opt_状態_2.Enabled = False          '状態
                Me._imtxt_団員番号_0.Enabled = False    '団員番号から
                Me._imtxt_団員番号_1.Enabled = False    '団員番号迄
                Me.cbo_所属.Enabled = False             '所属
                Me.imtxt_カナ.Enabled = False           'かな
                Me.imtxt_メモ.Enabled = False           'メモ
                Me._imdte_退職年月日_0.Enabled = False  '退職年月日1
                Me._imdte_退職年月日_1.Enabled = False  '退職年月日2
                Me._chk_検索_0.Enabled = False          '団員番号
                Me._chk_検索_1.Enabled = False          '所属
                Me._chk_検索_2.Enabled = False          'かな
                Me._chk_検索_3.Enabled = False          '退職報請求・未支給
                Me._chk_検索_4.Enabled = False          'メモ
                Me._chk_検索_5.Enabled = False          '退職年月日
                Me._chk_検索_6.Enabled = False          '除算期間中（注意書き）

                ' Focus is moved to the grid as the condition controls are disabled, so the user
                ' can start ticking result rows straight away.
                Me.ActiveControl = Me.pfgrd_個人別名簿
                Me.cmd_検索.Enabled = False             '検索ボタン
                Me.cmd_全選択.Enabled = True            '全選択ボタン
                Me.cmd_全解除.Enabled = True            '全解除ボタン
                Me._cmd_印刷_0.Enabled = True           '印刷前プレビュー
                Me._cmd_印刷_1.Enabled = True           '印刷ボタン

            End If
        Catch ex As Exception
            ' Rethrows to the caller, whose own Catch reports the error through gs_システムエラー処理.
            Throw ex
        End Try
    End Sub

    '******************************************************************************
    '* プロシージャ名: chk_検索_CheckStateChanged
    '* 処理概要: 印刷条件の指定欄を切り替える
    '******************************************************************************
    Private Sub chk_検索_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chk_検索_0.CheckStateChanged, _chk_検索_1.CheckStateChanged, _chk_検索_2.CheckStateChanged, _chk_検索_3.CheckStateChanged, _chk_検索_4.CheckStateChanged, _chk_検索_5.CheckStateChanged, _chk_検索_6.CheckStateChanged


        ' If the sender's name matches none of the seven checkboxes, index keeps its default 0,
        ' and the member-number fields are toggled.
        Dim index As Integer

        Try

            ' One handler serves all seven condition checkboxes. The sender's Name is mapped back
            ' to its position 0–6 so a single Select Case can show or hide the matching input
            ' controls.
            Select Case CType(eventSender, System.Windows.Forms.CheckBox).Name

                Case Me._chk_検索_0.Name
                    index = 0

                Case Me._chk_検索_1.Name
                    index = 1

                Case Me._chk_検索_2.Name
                    index = 2

                Case Me._chk_検索_3.Name
                    index = 3

                Case Me._chk_検索_4.Name
                    index = 4

                Case Me._chk_検索_5.Name
                    index = 5

                Case Me._chk_検索_6.Name
                    index = 6

            End Select

            ' Positions 3 and 6 have no case. Those conditions (unpaid payment, currently in an
            ' exclusion period) need no input field, so ticking them changes nothing on screen.
            Select Case index

                Case 0
                    If Me._chk_検索_0.CheckState = Windows.Forms.CheckState.Unchecked Then
                        Me._imtxt_団員番号_0.Visible = False
                        Me._imtxt_団員番号_1.Visible = False
                        Me.lbl_団員番号.Visible = False
                    Else
                        Me._imtxt_団員番号_0.Visible = True
                        Me._imtxt_団員番号_1.Visible = True
                        Me.lbl_団員番号.Visible = True
                        ' Focus goes to the from-field so the user can type the range at once. The
                        ' to-field may be left empty, because the search copies the from-value
                        ' into it.
                        Me._imtxt_団員番号_0.Focus()
                    End If
                Case 1
                    If Me._chk_検索_1.CheckState = Windows.Forms.CheckState.Unchecked Then
                        ' The unit combo is shown or hidden but not focused. Unlike the text
                        ' fields, it is filled once at Load and only needs a selection.
                        Me.cbo_所属.Visible = False
                    Else
                        Me.cbo_所属.Visible = True
                    End If
                Case 2
                    If Me._chk_検索_2.CheckState = Windows.Forms.CheckState.Unchecked Then
                        Me.imtxt_カナ.Visible = False
                    Else
                        Me.imtxt_カナ.Visible = True
                        Me.imtxt_カナ.Focus()
                    End If
                Case 4
                    If Me._chk_検索_4.CheckState = Windows.Forms.CheckState.Unchecked Then
                        Me.imtxt_メモ.Visible = False
                    Else
                        Me.imtxt_メモ.Visible = True
                        Me.imtxt_メモ.Focus()
                    End If
                Case 5
                    ' Shows the pair of retirement-date fields and their label together. Hiding
                    ' them does not clear their values; the search only reads them while this box
                    ' is checked.
                    If Me._chk_検索_5.CheckState = Windows.Forms.CheckState.Unchecked Then
                        Me._imdte_退職年月日_0.Visible = False
                        Me._imdte_退職年月日_1.Visible = False
                        Me.lbl_退職年月日.Visible = False
                    Else
                        Me._imdte_退職年月日_0.Visible = True
                        Me._imdte_退職年月日_1.Visible = True
                        Me.lbl_退職年月日.Visible = True
                        Me._imdte_退職年月日_0.Focus()
                    End If
            End Select

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    ''' <summary>
    ''' Empties the grid and returns the form to search mode. The condition checkboxes and the
    ''' values typed into them are kept, so the user can adjust and search again.
    ''' </summary>
    Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click

        Try

            '項目クリア
            pfgrd_個人別名簿.subClearItems()
            pfgrd_個人別名簿.ReDraw(True)
            ' gs_変更灰色 is called wherever the message label returns to a normal state, and gs_変更赤色
            ' wherever a validation message is shown. Calling it here keeps the cleared label in
            ' that normal state.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            Call fs_ENABLED(True)

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the main menu form before closing this one. The close goes through Me.Close, which
    ''' WndProc does not intercept; only the system close command is blocked there.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try

            frm1000メインメニュー.Show()
            Me.Close()

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")

        End Try

    End Sub


    ''' <summary>
    ''' Builds the roster report for every ticked grid row. For each member it runs five queries
    ''' (profile, duty history, payments, ranks, awards), reduces duty and payment history to the
    ''' last two retirements and payments, then pages ranks eight and awards seven to a page. Each
    ''' page becomes one row in each of the three report tables, keyed by internal number and page
    ''' number.
    ''' </summary>
    Private Sub cmd_印刷_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_印刷_0.Click, _cmd_印刷_1.Click

        Dim index As Integer

        Dim MdbAcc As New MdbAccess
        Dim dsView1 As New System.Data.DataSet
        Dim View1団員 As System.Data.DataTable = Nothing
        Dim View1階級 As System.Data.DataTable = Nothing
        Dim View2 As System.Data.DataTable = Nothing

        Dim rs団体 As System.Data.DataTable = Nothing
        Dim rs団員 As System.Data.DataTable = Nothing
        Dim rs_階級 As System.Data.DataTable = Nothing
        Dim rs_表彰 As System.Data.DataTable = Nothing
        Dim rs退職 As System.Data.DataTable = Nothing
        Dim rs階級 As System.Data.DataTable = Nothing
        Dim rs勤務情報 As System.Data.DataTable = Nothing

        Dim rd As System.Data.DataRow
        Dim rd_階級 As System.Data.DataRow
        Dim rd_表彰 As System.Data.DataRow

        Dim lng明細ページカウント As Integer

        Dim str_SQL As String
        Dim i As Integer
        Dim i2 As Integer
        Dim int最終行 As Integer
        Dim int団体 As Integer

        Dim int階級 As Integer

        Dim str団体名称 As String
        Dim str印刷日 As String

        Dim cbln印刷OK As Boolean

        Dim int消防団員 As Integer

        Dim int階級ページ As Integer
        Dim int表彰ページ As Integer

        Dim str事由前1 As String
        Dim str事由後1 As String
        Dim str事由前2 As String
        Dim str事由後2 As String
        Dim int戻り前号 As Integer
        Dim str前1続柄名 As String
        Dim str後1続柄名 As String
        Dim str前2続柄名 As String
        Dim str後2続柄名 As String
        Dim str再入団 As String
        Dim str職歴 As String

        Dim str支給年月日2 As String
        Dim str支給基礎階級2 As String
        Dim int支給年数2 As Integer
        Dim int支給月数2 As Integer
        Dim int支給額2 As Integer

        Dim str支給年月日1 As String
        Dim str支給基礎階級1 As String
        Dim int支給年数1 As Integer
        Dim int支給月数1 As Integer
        Dim int支給額1 As Integer

        Dim rep As New ReportController

        Try

            Select Case CType(eventSender, System.Windows.Forms.Button).Name
                Case _cmd_印刷_0.Name
                    index = 0
                Case _cmd_印刷_1.Name
                    index = 0
                Case Else

            End Select

            ' Scans the 選択 column and stops at the first ticked row. If nothing is ticked, a red
            ' message is shown and the handler exits before any database work or cursor change.
            cbln印刷OK = False

            For int消防団員 = 0 To pfgrd_個人別名簿.RowCount - 1 Step 1
                If pfgrd_個人別名簿.Item("選択", int消防団員).Value = True Then
                    cbln印刷OK = True
                    Exit For
                End If
            Next int消防団員

            If cbln印刷OK = False Then

                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            Else

                Call gs_変更灰色(Me)
                Me.lbl_メッセージ.Text = ""
                Me.lbl_メッセージ.Refresh()

            End If


            Select Case index
                Case 0

                Case 1

                    ' Yes/No confirmation before printing. Answering No leaves the handler with
                    ' the form still enabled and nothing queried.
                    If MsgBox("印刷してもよろしいですか？" & Chr(13) & "個人別消防団員名簿", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                        Exit Sub
                    End If

                Case Else

            End Select

            ' DoEvents lets the cleared message label repaint before the wait cursor is set and
            ' the form is disabled for the long build.
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' The form stays disabled for the whole report build. The outer Finally re-enables it
            ' and restores the cursor even when an exception escapes.
            Me.Enabled = False

            Try

                If MdbAcc.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_印刷_Click", 1, "")
                End If

                ' Loads the report dataset's schema from a resource embedded in the running
                ' assembly. dsView1 thus starts with the three report tables, empty but with their
                ' columns defined. Every column name assigned below must exist in that schema.
                dsView1.ReadXml(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

                '印刷日印字が指定されている場合
                If Me.chk_印刷日.CheckState = Windows.Forms.CheckState.Checked Then
                    '印刷日を表示
                    str印刷日 = JpnFormat(Now, "yyyy/MM/dd", "ggge年M月d日 H時m分")
                Else
                    '印刷日を表示しない
                    str印刷日 = ""
                End If

                ' The corps name is taken from the last row of T_団体. The code expects the table to
                ' hold at least one row, because Rows(-1) would raise and end the whole print.
                str_SQL = "SELECT 団体名 FROM T_団体 "
                rs団体 = MdbAcc.Query(str_SQL)
                int団体 = rs団体.Rows.Count - 1
                str団体名称 = rs団体.Rows(int団体).Item("団体名")
                rs団体.Dispose()
                rs団体 = Nothing


                ' These are references into dsView1, not copies. Rows added to them are what
                ' Preview receives, and the inner Finally disposes them along with the dataset.
                View1団員 = dsView1.Tables("T_個人別消防団員名簿団員")
                View1階級 = dsView1.Tables("T_個人別消防団員名簿階級")
                View2 = dsView1.Tables("T_個人別消防団員名簿表彰")

                '対象団員分繰り返し
                For int消防団員 = 0 To pfgrd_個人別名簿.RowCount - 1 Step 1
                    ' Only ticked rows are processed, in grid order. Each one gets its own set of
                    ' queries and pages numbered from 0.
                    If pfgrd_個人別名簿.Item("選択", int消防団員).Value = True Then


                        ' Re-asserts the wait cursor for each member after DoEvents pumps
                        ' messages, because the build can take a while over many members.
                        System.Windows.Forms.Application.DoEvents()
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


                        ' The outer joins with the job, employment-type and unit code tables keep
                        ' a member whose code has no match; the names are then null. The internal
                        ' number comes from the hidden grid column and
                        ' is inserted into the SQL unquoted.
                        str_SQL = _
                         "SELECT DISTINCT " & _
                                "T_団員.団員番号," & _
                                "T_団員.カナ氏名," & _
                                "T_団員.氏名," & _
                                "T_団員.生年月日," & _
                                "T_団員.性別," & _
                                "T_団員.郵便番号," & _
                                "T_団員.住所1," & _
                                "T_団員.住所2," & _
                                "T_団員.電話自宅," & _
                                "T_職業コード.職業名," & _
                                "T_団員.勤務先名," & _
                                "T_団員.電話勤務先," & _
                                "T_就業形態コード.就業形態名," & _
                                "T_団員.勤務地区分フラグ," & _
                                "T_所属コード.所属名, " & _
                                "T_団員.入団年月日," & _
                                "T_団員.メモ, " & _
                                "T_団員.メモ2," & _
                                "T_団員.メモ3," & _
                                "T_団員.メモ4," & _
                                "T_団員.メモ5," & _
                                "T_団員.メモ6," & _
                                "T_団員.メモ7, " & _
                                "T_団員.メモ8," & _
                                "T_団員.メモ9," & _
                                "T_団員.メモ10," & _
                                "T_団員.メモ11," & _
                                "T_団員.メモ12 " & _
                       "FROM ((T_団員 LEFT JOIN T_職業コード ON T_団員.職業コード = T_職業コード.職業コード) " & _
                       "LEFT JOIN T_就業形態コード ON T_団員.就業形態コード = T_就業形態コード.就業形態コード) " & _
                       "LEFT JOIN T_所属コード ON T_団員.所属コード = T_所属コード.所属コード " & _
                       "WHERE T_団員.内部番号 = " & pfgrd_個人別名簿.Item("内部番号", int消防団員).Value

                        ' The profile query is expected to return one row per internal number.
                        ' Every later read uses Rows(0), and the report's name and member-number
                        ' fields are filled on every page from it.
                        rs団員 = MdbAcc.Query(str_SQL)

                        ' Duty rows come ordered by start date, so the last row is the latest
                        ' period. The relationship-code table is joined twice, once under an
                        ' alias, to fetch the names for 続柄コード1 and 続柄コード2 in one row. The inner
                        ' join with the rank table drops periods whose rank code has no match.
                        str_SQL = _
                        "SELECT DISTINCT T_勤務情報.*,T_階級コード.階級名,T_退職事由コード.退職事由名,T_続柄コード.続柄名,T_続柄コード2.続柄名 AS 続柄2名 " & _
                       "FROM (((T_勤務情報 LEFT JOIN T_退職事由コード ON T_勤務情報.退職事由コード = T_退職事由コード.退職事由コード) LEFT JOIN T_続柄コード ON T_勤務情報.続柄コード1 = T_続柄コード.続柄コード) LEFT JOIN T_続柄コード AS T_続柄コード2 ON T_勤務情報.続柄コード2 = T_続柄コード2.続柄コード) INNER JOIN T_階級コード ON T_勤務情報.階級コード = T_階級コード.階級コード " & _
                                   "WHERE T_勤務情報.内部番号 = " & pfgrd_個人別名簿.Item("内部番号", int消防団員).Value & _
                       " ORDER BY T_勤務情報.自勤務期間 "

                        rs勤務情報 = MdbAcc.Query(str_SQL)

                        '変数初期化
                        str事由前1 = ""
                        ' These accumulators are declared once for the whole handler. They must be
                        ' reset for each member, or the previous member's reasons, relationships
                        ' and 号 would carry over onto this member's page.
                        str事由後1 = ""
                        str事由前2 = ""
                        str事由後2 = ""
                        int戻り前号 = 0
                        str前1続柄名 = ""
                        str後1続柄名 = ""
                        str前2続柄名 = ""
                        str後2続柄名 = ""

                        'ここから、前後二つの勤務情報
                        int最終行 = rs勤務情報.Rows.Count - 1

                        '退職以前のデータが2つの時退職事由ありとみなしています。

                        '退職事由を求める
                        str職歴 = rs勤務情報.Rows(int最終行).Item("階級名")
                        ' The latest duty row supplies the current rank name, 号 and relationship
                        ' entries. At least one duty row is expected; with none, int最終行 is -1 and
                        ' the row access raises, which the outer handler reports.
                        If IsDBNullEx(rs勤務情報.Rows(int最終行).Item("号")) = False Then
                            int戻り前号 = rs勤務情報.Rows(int最終行).Item("号")
                        End If
                        ' The first relationship is filled only when 氏名1 has a value. The
                        ' relationship name comes from the first join on 続柄コード1.
                        If IsDBNullEx(rs勤務情報.Rows(int最終行).Item("氏名1")) = False Then
                            str前1続柄名 = rs勤務情報.Rows(int最終行).Item("続柄名")
                            str後1続柄名 = rs勤務情報.Rows(int最終行).Item("氏名1")
                        End If

                        If IsDBNullEx(rs勤務情報.Rows(int最終行).Item("氏名2")) = False Then
                            ' 続柄2名 comes from the join on 続柄コード2.
                            str前2続柄名 = rs勤務情報.Rows(int最終行).Item("続柄2名").ToString
                            str後2続柄名 = rs勤務情報.Rows(int最終行).Item("氏名2")
                        End If

                        ' Walks the duty history from newest to oldest to find the latest row that
                        ' has a retirement reason; its end date and reason become the "後" pair.
                        ' For example, with rows 0–4 and reasons on rows 1 and 3, this loop stops
                        ' at 3 and the next loop starts at 2 and finds 1.
                        For i = int最終行 To 0 Step -1
                            If IsDBNullEx(rs勤務情報.Rows(i).Item("退職事由名")) = False Then
                                str事由後1 = JpnFormat(rs勤務情報.Rows(i).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                str事由後2 = rs勤務情報.Rows(i).Item("退職事由名")
                                '処理に必要ないが符号あわせのためデクリメント
                                i = i - 1
                                Exit For
                            End If
                        Next

                        ' Looks for the previous retirement before the one found above. If the
                        ' first loop ran to the end without a hit, i is -1 and this loop does not
                        ' run at all.
                        For i2 = i To 0 Step -1
                            If IsDBNullEx(rs勤務情報.Rows(i2).Item("退職事由名")) = False Then
                                str事由前1 = JpnFormat(rs勤務情報.Rows(i2).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                str事由前2 = rs勤務情報.Rows(i2).Item("退職事由名")
                                i2 = i2 - 1
                                Exit For
                            End If
                        Next

                        '戻りの階級が空白の場合は、置き換える。
                        If str事由前1 = "" Then
                            ' When only one retirement was found, it is moved into the "前" slot
                            ' and the "後" slot is cleared. The report thus fills retirement 1
                            ' first; in the rows 0–4 example with a reason only on row 3, row 3
                            ' becomes retirement 1.
                            str事由前1 = str事由後1
                            str事由前2 = str事由後2
                            str事由後1 = ""
                            str事由後2 = ""
                        End If

                        str再入団 = ""
                        ' The re-entry date is the start date of the latest duty row whose 再入団フラグ
                        ' is set. If no row is flagged, it stays empty and becomes DBNull on the
                        ' page.
                        For i2 = int最終行 To 0 Step -1
                            If rs勤務情報.Rows(i2).Item("再入団フラグ") = True Then
                                str再入団 = JpnFormat(rs勤務情報.Rows(i2).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                Exit For
                            End If
                        Next

                        ' Duty data is no longer needed once reasons, relationships and re-entry
                        ' are extracted. Disposing and clearing here also keeps the Finally from
                        ' disposing it twice.
                        rs勤務情報.Dispose()
                        rs勤務情報 = Nothing


                        '退職処理対象団員の、支給情報を検索
                        str_SQL = _
                         "SELECT DISTINCT T_支給情報.*,T_階級コード.階級名 " & _
                        "FROM T_支給情報,T_階級コード " & _
                        "WHERE T_支給情報.支給基礎階級コード = T_階級コード.階級コード " & _
                        "AND T_支給情報.内部番号 = " & pfgrd_個人別名簿.Item("内部番号", int消防団員).Value & _
                        " ORDER BY T_支給情報.自勤務年月日,T_支給情報.明細番号 "
                        ' Payment rows are joined to the rank table on the base rank of the
                        ' payment. They are ordered by start date and then 明細番号, so the detail
                        ' rows of one payment sit together in ascending detail order.
                        rs退職 = MdbAcc.Query(str_SQL)

                        '変数クリア
                        str支給年月日1 = ""
                        str支給基礎階級1 = ""
                        int支給年数1 = 0
                        int支給月数1 = 0
                        int支給額1 = 0

                        str支給年月日2 = ""
                        str支給基礎階級2 = ""
                        int支給年数2 = 0
                        int支給月数2 = 0
                        int支給額2 = 0


                        ' With no payment rows, all ten payment fields keep their cleared values.
                        ' On the first page they are then written as DBNull.
                        If rs退職.Rows.Count <> 0 Then

                            int最終行 = rs退職.Rows.Count - 1

                            ' Finds the latest payment with a payment date, then adds up amounts
                            ' back to its detail number "1". Example: rows 2, 3, 4 carry details
                            ' 1, 2, 3 with amounts 100, 200, 300. The loop stops at row 4 (300),
                            ' steps to row 3 (500), then to row 2 (600) and stops, so the total is
                            ' 600.
                            For i = int最終行 To 0 Step -1

                                If IsDBNullEx(rs退職.Rows(i).Item("退職報償金支給年月日")) = False Then

                                    str支給年月日2 = JpnFormat(rs退職.Rows(i).Item("退職報償金支給年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    str支給基礎階級2 = rs退職.Rows(i).Item("階級名").ToString
                                    int支給年数2 = rs退職.Rows(i).Item("支給対象年数")
                                    int支給月数2 = rs退職.Rows(i).Item("支給対象月数")
                                    int支給額2 = rs退職.Rows(i).Item("支給金額")
                                    '後一項目支給情報を読む
                                    Do Until rs退職.Rows(i).Item("明細番号").ToString = "1"
                                        i = i - 1
                                        int支給額2 = int支給額2 + rs退職.Rows(i).Item("支給金額")
                                    Loop
                                    '処理に必要ないが符号あわせのためデクリメント
                                    i = i - 1
                                    Exit For
                                End If
                            Next

                            ' Same procedure for the previous payment: first dated row below the
                            ' one just summed, with amounts added back to its detail number "1".
                            ' If none is found, all "1" fields stay at their cleared values.
                            For i2 = i To 0 Step -1
                                If IsDBNullEx(rs退職.Rows(i2).Item("退職報償金支給年月日")) = False Then
                                    str支給年月日1 = JpnFormat(rs退職.Rows(i2).Item("退職報償金支給年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    str支給基礎階級1 = rs退職.Rows(i2).Item("階級名").ToString
                                    int支給年数1 = rs退職.Rows(i2).Item("支給対象年数")
                                    int支給月数1 = rs退職.Rows(i2).Item("支給対象月数")
                                    int支給額1 = rs退職.Rows(i2).Item("支給金額")

                                    '後一項目支給情報を読む
                                    Do While rs退職.Rows(i2).Item("明細番号") <> "1"
                                        i2 = i2 - 1
                                        int支給額1 = int支給額1 + rs退職.Rows(i2).Item("支給金額")
                                    Loop
                                    i2 = i2 - 1
                                    Exit For
                                End If
                            Next

                            If str支給年月日1 = "" Then
                                ' When only one payment was found, it moves into slot 1 and slot 2
                                ' is cleared, in the same way as the retirement reasons above.
                                str支給年月日1 = str支給年月日2
                                str支給基礎階級1 = str支給基礎階級2
                                int支給年数1 = int支給年数2
                                int支給月数1 = int支給月数2
                                int支給額1 = int支給額2
                                str支給年月日2 = ""
                                str支給基礎階級2 = ""
                                int支給年数2 = 0
                                int支給月数2 = 0
                                int支給額2 = 0
                            End If


                        End If

                        rs退職.Dispose()
                        rs退職 = Nothing

                        '使用する階級データベースの読み込み
                        str_SQL = _
                                 "SELECT DISTINCT T_勤務情報.自勤務期間,T_勤務情報.至勤務期間,T_階級コード.階級名, " & _
                                   "T_階級コード.階級コード,T_階級コード.基本階級コード,T_勤務情報.再入団フラグ " & _
                        "FROM T_勤務情報,T_階級コード " & _
                                "WHERE T_勤務情報.階級コード = T_階級コード.階級コード " & _
                                 "AND T_勤務情報.内部番号 = " & pfgrd_個人別名簿.Item("内部番号", int消防団員).Value & _
                        " ORDER BY T_勤務情報.自勤務期間 "

                        ' The rank list for paging: every duty period with its rank name, rank
                        ' code, base rank code and re-entry flag, in start-date order.
                        rs階級 = MdbAcc.Query(str_SQL)

                        '表彰の読み込み
                        str_SQL = _
                           "SELECT DISTINCT T_表彰情報.授与年月日,T_表彰情報.表彰コード,T_表彰コード.表彰名 " & _
                           "FROM T_表彰情報,T_表彰コード " & _
                           "WHERE T_表彰情報.表彰コード = T_表彰コード.表彰コード " & _
                           "AND T_表彰情報.内部番号 = " & pfgrd_個人別名簿.Item("内部番号", int消防団員).Value & _
                                  " ORDER BY T_表彰情報.授与年月日, T_表彰情報.表彰コード"


                        ' Awards ordered by award date, then by award code. This order is the
                        ' order in which they fill the seven award slots on each page.
                        rs_表彰 = MdbAcc.Query(str_SQL)

                        ' Per-member page state. lng明細ページカウント becomes 明細番号 on every row of a page,
                        ' and the two other counters are cursors into rs階級 and rs_表彰 that advance
                        ' as slots are filled.
                        lng明細ページカウント = 0
                        int階級ページ = 0
                        int表彰ページ = 0

                        ' Keeps adding pages while either list still has unprinted rows. Example:
                        ' 10 ranks and 3 awards give page 0 with ranks 0–7 and awards 0–2, then
                        ' page 1 with ranks 8–9 and an empty award row. If both lists are empty,
                        ' the condition is false at once and no page is made.
                        Do While Not (int階級ページ > rs階級.Rows.Count - 1 And int表彰ページ > rs_表彰.Rows.Count - 1)

                            rd = View1団員.NewRow
                            ' The internal number goes through StuffChangingLine and CInt and is
                            ' zero-padded to six digits. The same key is written in all three
                            ' tables, so that together with 明細番号 it ties their rows to one page.
                            rd("内部番号") = VB6Format(CInt(StuffChangingLine(pfgrd_個人別名簿.Item("内部番号", int消防団員).Value)), "000000")
                            rd("明細番号") = lng明細ページカウント
                            rd("団体名") = str団体名称
                            rd("消防団名") = gstr消防団名
                            ' The member number is printed zero-padded to six digits, the same
                            ' form the search grid shows.
                            rd("団員番号") = VB6Format(CInt(StuffChangingLine(rs団員.Rows(0).Item("団員番号").ToString)), "000000")
                            rd("フリガナ") = rs団員.Rows(0).Item("カナ氏名")
                            rd("氏名") = rs団員.Rows(0).Item("氏名")
                            ' Birth date and age appear only on a member's first page; later pages
                            ' get DBNull, so they print once.
                            If lng明細ページカウント = 0 Then
                                rd("生年月日") = JpnFormat(rs団員.Rows(0).Item("生年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                ' The year difference counts calendar-year changes, so one is
                                ' subtracted when today's month and day come before the
                                ' birthday's. For example, someone born in December and printed in
                                ' June gets 44 reduced to 43. Comparing the "MMdd" strings gives
                                ' calendar order because both are zero-padded.
                                If VB6Format(Today, "MMdd") < VB6Format(rs団員.Rows(0).Item("生年月日"), "MMdd") Then
                                    rd("年齢") = DateDiff(Microsoft.VisualBasic.DateInterval.Year, rs団員.Rows(0).Item("生年月日"), Today) - 1
                                Else
                                    rd("年齢") = DateDiff(Microsoft.VisualBasic.DateInterval.Year, rs団員.Rows(0).Item("生年月日"), Today)
                                End If
                            Else
                                rd("生年月日") = DBNull.Value
                                rd("年齢") = DBNull.Value
                            End If

                            ' 性別 is a boolean column; True prints as 男, anything else as 女.
                            If rs団員.Rows(0).Item("性別") = True Then
                                rd("性別") = "男"
                            Else
                                rd("性別") = "女"
                            End If


                            ' Profile, retirement and contact fields are filled only on page 0;
                            ' later pages set them to DBNull. Empty strings are turned into
                            ' DBNull, so the report gets nulls rather than blanks.
                            If lng明細ページカウント = 0 Then
                                rd("所属分団等") = rs団員.Rows(0).Item("所属名")
                                rd("階級名") = str職歴
                                rd("入団年月日1") = JpnFormat(rs団員.Rows(0).Item("入団年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                If str再入団 = "" Then
                                    rd("入団年月日2") = DBNull.Value
                                Else
                                    rd("入団年月日2") = str再入団
                                End If
                                If str事由前1 = "" Then
                                    rd("退職年月日1") = DBNull.Value
                                Else
                                    rd("退職年月日1") = str事由前1
                                End If
                                If str事由後1 = "" Then
                                    rd("退職年月日2") = DBNull.Value
                                Else
                                    rd("退職年月日2") = str事由後1
                                End If
                                If str事由前2 = "" Then
                                    rd("退職事由1") = DBNull.Value
                                Else
                                    rd("退職事由1") = str事由前2
                                End If
                                If str事由後2 = "" Then
                                    rd("退職事由2") = DBNull.Value
                                Else
                                    rd("退職事由2") = str事由後2
                                End If
                                rd("郵便番号") = rs団員.Rows(0).Item("郵便番号")
                                rd("住所1") = rs団員.Rows(0).Item("住所1")
                                rd("住所2") = rs団員.Rows(0).Item("住所2")
                                rd("電話番号") = rs団員.Rows(0).Item("電話自宅")
                                rd("職業名") = rs団員.Rows(0).Item("職業名")
                                rd("勤務先") = rs団員.Rows(0).Item("勤務先名")
                                rd("勤務先電話番号") = rs団員.Rows(0).Item("電話勤務先")
                                rd("就業形態") = rs団員.Rows(0).Item("就業形態名")
                                ' The work-location flag is printed as 区域内 when True and 区域外
                                ' otherwise.
                                If rs団員.Rows(0).Item("勤務地区分フラグ") = True Then
                                    rd("勤務地区分") = "区域内"
                                Else
                                    rd("勤務地区分") = "区域外"
                                End If

                            Else
                                rd("所属分団等") = DBNull.Value
                                rd("階級名") = DBNull.Value
                                rd("入団年月日1") = DBNull.Value
                                rd("入団年月日2") = DBNull.Value
                                rd("退職年月日1") = DBNull.Value
                                rd("退職年月日2") = DBNull.Value
                                rd("退職事由1") = DBNull.Value
                                rd("退職事由2") = DBNull.Value
                                rd("郵便番号") = DBNull.Value
                                rd("住所1") = DBNull.Value
                                rd("住所2") = DBNull.Value
                                rd("電話番号") = DBNull.Value
                                rd("職業名") = DBNull.Value
                                rd("勤務先") = DBNull.Value
                                rd("勤務先電話番号") = DBNull.Value
                                rd("就業形態") = DBNull.Value
                                rd("勤務地区分") = DBNull.Value
                            End If


                            ' Payment, relationship, 号 and memo fields follow the same
                            ' first-page-only rule. Zero and empty values are turned into DBNull
                            ' so nothing prints for them.
                            If lng明細ページカウント = 0 Then

                                If str支給年月日1 = "" Then
                                    rd("支給年月日1") = DBNull.Value
                                Else
                                    rd("支給年月日1") = str支給年月日1
                                End If

                                If str支給基礎階級1 = "" Then
                                    rd("支給基礎階級1") = DBNull.Value
                                Else
                                    rd("支給基礎階級1") = str支給基礎階級1
                                End If

                                ' Years and months are nulled together only when both are zero. A
                                ' service of 0 years 5 months therefore still prints both 0 and 5.
                                If int支給年数1 = 0 And int支給月数1 = 0 Then
                                    rd("勤務年数1") = DBNull.Value
                                Else
                                    rd("勤務年数1") = int支給年数1
                                End If

                                If int支給年数1 = 0 And int支給月数1 = 0 Then
                                    rd("勤務月数1") = DBNull.Value
                                Else
                                    rd("勤務月数1") = int支給月数1
                                End If
                                ' A total of 0 is treated as "no amount" and left blank on the
                                ' report.
                                If int支給額1 = 0 Then
                                    rd("支給額1") = DBNull.Value
                                Else
                                    rd("支給額1") = int支給額1
                                End If


                                If str支給年月日2 = "" Then
                                    rd("支給年月日2") = DBNull.Value
                                Else
                                    rd("支給年月日2") = str支給年月日2
                                End If

                                If str支給基礎階級2 = "" Then
                                    rd("支給基礎階級2") = DBNull.Value
                                Else
                                    rd("支給基礎階級2") = str支給基礎階級2
                                End If


                                If int支給年数2 = 0 And int支給月数2 = 0 Then
                                    rd("勤務年数2") = DBNull.Value
                                Else
                                    rd("勤務年数2") = int支給年数2
                                End If

                                If int支給年数2 = 0 And int支給月数2 = 0 Then
                                    rd("勤務月数2") = DBNull.Value
                                Else
                                    rd("勤務月数2") = int支給月数2
                                End If
                                If int支給額2 = 0 Then
                                    rd("支給額2") = DBNull.Value
                                Else
                                    rd("支給額2") = int支給額2
                                End If

                                ' int戻り前号 starts at 0 and stays 0 when the latest duty row has no
                                ' 号, so 0 means absent here.
                                If int戻り前号 = 0 Then
                                    rd("号") = DBNull.Value
                                Else
                                    rd("号") = int戻り前号
                                End If
                                If str前1続柄名 = "" Then
                                    rd("続柄名1") = DBNull.Value
                                Else
                                    rd("続柄名1") = str前1続柄名
                                End If
                                If str後1続柄名 = "" Then
                                    rd("続柄氏名1") = DBNull.Value
                                Else
                                    rd("続柄氏名1") = str後1続柄名
                                End If
                                If str前2続柄名 = "" Then
                                    rd("続柄名2") = DBNull.Value
                                Else
                                    rd("続柄名2") = str前2続柄名
                                End If
                                If str後2続柄名 = "" Then
                                    rd("続柄氏名2") = DBNull.Value
                                Else
                                    rd("続柄氏名2") = str後2続柄名
                                End If

                                ' All twelve memo columns are copied as stored, nulls included,
                                ' and appear only on the first page.
                                rd("メモ") = rs団員.Rows(0).Item("メモ")
                                rd("メモ2") = rs団員.Rows(0).Item("メモ2")
                                rd("メモ3") = rs団員.Rows(0).Item("メモ3")
                                rd("メモ4") = rs団員.Rows(0).Item("メモ4")
                                rd("メモ5") = rs団員.Rows(0).Item("メモ5")
                                rd("メモ6") = rs団員.Rows(0).Item("メモ6")
                                rd("メモ7") = rs団員.Rows(0).Item("メモ7")
                                rd("メモ8") = rs団員.Rows(0).Item("メモ8")
                                rd("メモ9") = rs団員.Rows(0).Item("メモ9")
                                rd("メモ10") = rs団員.Rows(0).Item("メモ10")
                                rd("メモ11") = rs団員.Rows(0).Item("メモ11")
                                rd("メモ12") = rs団員.Rows(0).Item("メモ12")

                            Else

                                rd("支給年月日1") = DBNull.Value
                                rd("支給基礎階級1") = DBNull.Value
                                rd("勤務年数1") = DBNull.Value
                                rd("勤務月数1") = DBNull.Value
                                rd("支給額1") = DBNull.Value
                                rd("支給年月日2") = DBNull.Value
                                rd("支給基礎階級2") = DBNull.Value
                                rd("勤務年数2") = DBNull.Value
                                rd("勤務月数2") = DBNull.Value
                                rd("支給額2") = DBNull.Value
                                rd("号") = DBNull.Value
                                rd("続柄名1") = DBNull.Value
                                rd("続柄氏名1") = DBNull.Value
                                rd("続柄名2") = DBNull.Value
                                rd("続柄氏名2") = DBNull.Value
                                rd("メモ") = DBNull.Value
                                rd("メモ2") = DBNull.Value
                                rd("メモ3") = DBNull.Value
                                rd("メモ4") = DBNull.Value
                                rd("メモ5") = DBNull.Value
                                rd("メモ6") = DBNull.Value
                                rd("メモ7") = DBNull.Value
                                rd("メモ8") = DBNull.Value
                                rd("メモ9") = DBNull.Value
                                rd("メモ10") = DBNull.Value
                                rd("メモ11") = DBNull.Value
                                rd("メモ12") = DBNull.Value

                            End If

                            ' The print-date text, when the box was ticked, is written on every
                            ' page, unlike the first-page-only fields.
                            If str印刷日 = "" Then
                                rd("印刷日") = DBNull.Value
                            Else
                                rd("印刷日") = str印刷日
                            End If

                            '階級データセット
                            rd_階級 = View1階級.NewRow
                            ' The rank section fills up to eight slots per page, advancing
                            ' int階級ページ after each one. When this page starts with ranks already
                            ' used up, only the keys are written, in the Else below.
                            If int階級ページ <= rs階級.Rows.Count - 1 Then

                                rd_階級("内部番号") = VB6Format(CInt(StuffChangingLine(pfgrd_個人別名簿.Item("内部番号", int消防団員).Value)), "000000")
                                rd_階級("明細番号") = lng明細ページカウント
                                rd_階級("階級1") = rs階級.Rows(int階級ページ).Item("階級名")
                                rd_階級("再入団フラグ1") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                rd_階級("自勤務期間1") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                    rd_階級("至勤務期間1") = DBNull.Value
                                Else
                                    rd_階級("至勤務期間1") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                End If
                                ' When a period's rank differs from its base rank, the base rank
                                ' name is looked up and shown in full-width parentheses. Matching
                                ' codes leave the 基本階級 slot unset.
                                If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                    int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                    str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                    rs_階級 = MdbAcc.Query(str_SQL)
                                    ' If the base rank code has no row in the rank table, an empty
                                    ' row is added so that Rows(0) exists for the read below.
                                    If rs_階級.Rows.Count = 0 Then
                                        rs_階級.Rows.Add()
                                    End If
                                    rd_階級("基本階級1") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                    rs_階級.Dispose()
                                    rs_階級 = Nothing
                                End If

                                ' Advancing only after a slot is filled keeps the cursor on the
                                ' first unprinted rank. The next slot and the next page start from
                                ' there.
                                int階級ページ = int階級ページ + 1

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級2") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ2") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間2") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間2") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間2") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級2") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級3") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ3") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間3") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間3") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間3") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級3") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級4") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ4") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間4") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間4") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間4") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級4") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級5") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ5") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間5") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間5") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間5") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級5") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級6") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ6") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間6") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間6") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間6") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級6") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級7") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ7") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間7") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間7") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間7") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級7") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If

                                If int階級ページ <= rs階級.Rows.Count - 1 Then
                                    rd_階級("階級8") = rs階級.Rows(int階級ページ).Item("階級名")
                                    rd_階級("再入団フラグ8") = rs階級.Rows(int階級ページ).Item("再入団フラグ")
                                    rd_階級("自勤務期間8") = JpnFormat(rs階級.Rows(int階級ページ).Item("自勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    If IsDBNullEx(rs階級.Rows(int階級ページ).Item("至勤務期間")) Then
                                        rd_階級("至勤務期間8") = DBNull.Value
                                    Else
                                        rd_階級("至勤務期間8") = JpnFormat(rs階級.Rows(int階級ページ).Item("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
                                    End If
                                    If rs階級.Rows(int階級ページ).Item("階級コード") <> rs階級.Rows(int階級ページ).Item("基本階級コード") Then
                                        int階級 = rs階級.Rows(int階級ページ).Item("基本階級コード")
                                        str_SQL = "SELECT T_階級コード.階級名 FROM T_階級コード WHERE T_階級コード.階級コード = " & int階級
                                        rs_階級 = MdbAcc.Query(str_SQL)
                                        If rs_階級.Rows.Count = 0 Then
                                            rs_階級.Rows.Add()
                                        End If
                                        rd_階級("基本階級8") = "（" & rs_階級.Rows(0).Item("階級名") & "）"
                                        rs_階級.Dispose()
                                        rs_階級 = Nothing
                                    End If

                                    int階級ページ = int階級ページ + 1
                                End If
                            Else
                                ' A page made only for remaining awards still gets a rank row with
                                ' just its keys. Each of the three tables then has a row for every
                                ' page number.
                                rd_階級("内部番号") = VB6Format(CInt(StuffChangingLine(pfgrd_個人別名簿.Item("内部番号", int消防団員).Value)), "000000")
                                rd_階級("明細番号") = lng明細ページカウント
                            End If

                            '表彰データセット
                            rd_表彰 = View2.NewRow
                            ' The award section fills up to seven slots per page. The check inside
                            ' repeats the outer one for the first slot, and each filled slot
                            ' advances int表彰ページ.
                            If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                rd_表彰("内部番号") = VB6Format(CInt(StuffChangingLine(pfgrd_個人別名簿.Item("内部番号", int消防団員).Value)), "000000")
                                rd_表彰("明細番号") = lng明細ページカウント
                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名1") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日1") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名2") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日2") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名3") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日3") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名4") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日4") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名5") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日5") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名6") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日6") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If

                                If int表彰ページ <= rs_表彰.Rows.Count - 1 Then
                                    rd_表彰("表彰名7") = rs_表彰.Rows(int表彰ページ).Item("表彰名")
                                    rd_表彰("授与年月日7") = JpnFormat(rs_表彰.Rows(int表彰ページ).Item("授与年月日"), "yyyy/MM/dd", "ggge年M月d日")
                                    int表彰ページ = int表彰ページ + 1
                                End If
                            Else
                                ' Mirrors the rank Else: when awards are used up but ranks remain,
                                ' the award row carries only the keys.
                                rd_表彰("内部番号") = VB6Format(CInt(StuffChangingLine(pfgrd_個人別名簿.Item("内部番号", int消防団員).Value)), "000000")
                                rd_表彰("明細番号") = lng明細ページカウント
                            End If

                            ' The three rows are added together at the end of each pass, so every
                            ' page number exists in all three tables, even when a section is
                            ' empty.
                            View1団員.Rows.Add(rd)
                            View1階級.Rows.Add(rd_階級)
                            View2.Rows.Add(rd_表彰)
                            lng明細ページカウント = lng明細ページカウント + 1
                        Loop

                        ' Per-member tables are disposed and cleared after the page loop, so the
                        ' Finally only disposes what an exception left behind.
                        rs階級.Dispose()
                        rs階級 = Nothing
                        rs_表彰.Dispose()
                        rs_表彰 = Nothing
                        rs団員.Dispose()
                        rs団員 = Nothing
                    End If
                Next int消防団員

                Select Case index

                    Case 0

                        ' Hands the filled dataset to the report previewer. dsView1 is disposed in
                        ' the Finally right after this call, so Preview must be done with the data
                        ' when it returns.
                        rep.Preview(lbl_処理名.Text, "cmd_印刷_Click", 1, dsView1, False, gstr消防団名)

                    Case 1


                    Case Else

                End Select

                ' After a successful preview, the message label is returned to its normal empty
                ' state.
                Call gs_変更灰色(Me)
                Me.lbl_メッセージ.Text = ""

            Catch ex As Exception
                ' Rethrows so the outer Catch reports the error. The Finally still runs first to
                ' release tables and the connection.
                Throw ex
            Finally
                ' Disposes every table this handler may hold, whichever step failed, and
                ' disconnects the database. The Nothing checks cover tables never created or
                ' already released inside the loop.
                If Not dsView1 Is Nothing Then
                    dsView1.Dispose() : dsView1 = Nothing
                End If
                MdbAcc.DisConnect()

                If Not View1団員 Is Nothing Then
                    View1団員.Dispose() : View1団員 = Nothing
                End If

                If Not View1階級 Is Nothing Then
                    View1階級.Dispose() : View1階級 = Nothing
                End If

                If Not View2 Is Nothing Then
                    View2.Dispose() : View2 = Nothing
                End If

                If Not rs階級 Is Nothing Then
                    rs階級.Dispose() : rs階級 = Nothing
                End If
                If Not rs_階級 Is Nothing Then
                    rs_階級.Dispose() : rs_階級 = Nothing
                End If
                If Not rs_表彰 Is Nothing Then
                    rs_表彰.Dispose() : rs_表彰 = Nothing
                End If
                If Not rs退職 Is Nothing Then
                    rs退職.Dispose() : rs退職 = Nothing
                End If
                If Not rs団体 Is Nothing Then
                    rs団体.Dispose() : rs団体 = Nothing
                End If
                If Not rs団員 Is Nothing Then
                    rs団員.Dispose() : rs団員 = Nothing
                End If
                If Not rs勤務情報 Is Nothing Then
                    rs勤務情報.Dispose() : rs勤務情報 = Nothing
                End If
            End Try


        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        Finally
            ' Runs on every path after the early checks, including errors. The handler can never
            ' leave the form disabled with a wait cursor.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    '******************************************************************************
    '* プロシージャ名: cmd_検索_Click
    '* 処理概要: 印刷するデータを検索する
    '******************************************************************************
    Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

        ' Builds the search SQL in three steps: validate each ticked condition and append a clause
        ' ending in " AND " to strwhere; append the current/retired status subquery; then wrap it
        ' with the fixed FROM/WHERE parts. Any validation failure shows a red message, focuses the
        ' bad field and exits before the database is touched.
        Dim MdbAcc As New MdbAccess
        Dim rs団員 As System.Data.DataTable = Nothing

        Dim str_SQL As String
        Dim strwhere As String

        ' The nine parts of the final statement, joined in order by String.Concat.
        Dim strArray(8) As String
        Dim tmp除算状態 As String
        Dim strTabl除算 As String
        Dim strメモ As String
        Dim row検索結果 As System.Data.DataRow
        Dim rowCount As Integer

        '処理中のカーソルが動作中の場合があるので
        '無効にする
        Windows.Forms.Application.DoEvents()
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        Try

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
            Me.lbl_メッセージ.Refresh()
            ' strTabl除算 collects extra FROM tables and tmp除算状態 an extra join condition, both only
            ' for the unpaid and exclusion conditions.
            strwhere = ""
            strTabl除算 = ""
            tmp除算状態 = ""

            '検索前に表の項目を削除
            Me.pfgrd_個人別名簿.subClearItems()

            ' The member-number range needs a from-value. The grid has already been cleared, so a
            ' failed validation leaves the grid empty.
            If Me._chk_検索_0.CheckState = Windows.Forms.CheckState.Checked Then
                If Trim(Me._imtxt_団員番号_0.Text) = "" Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me._imtxt_団員番号_0.Focus()
                    Exit Sub
                End If
                If Trim(Me._imtxt_団員番号_1.Text) = "" Then
                    ' An empty to-field becomes a one-number range, equal to the from-value.
                    Me._imtxt_団員番号_1.Text = Me._imtxt_団員番号_0.Text
                End If
                ' Both ends are written back zero-padded, so "45" is shown as "000045". A
                ' non-numeric entry makes CInt raise, which the outer Catch reports.
                Me._imtxt_団員番号_0.Text = VB6Format(CInt(StuffChangingLine(Me._imtxt_団員番号_0.Text)), "000000")
                Me._imtxt_団員番号_1.Text = VB6Format(CInt(StuffChangingLine(Me._imtxt_団員番号_1.Text)), "000000")

                ' Because both ends are padded to six digits, string comparison gives numeric
                ' order: "000100" > "000045", matching 100 > 45.
                If Trim(Me._imtxt_団員番号_0.Text) > Trim(Me._imtxt_団員番号_1.Text) Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "至団員番号は、自団員番号以降の番号を入力して下さい。"
                    Me._imtxt_団員番号_0.Focus()
                    Exit Sub
                End If

                ' The padded numbers go into the SQL without quotes, so the database compares 団員番号
                ' against numeric literals.
                strwhere = strwhere & "T_団員.団員番号 >= " & Trim(Me._imtxt_団員番号_0.Text) & " AND "
                strwhere = strwhere & "T_団員.団員番号 <= " & Trim(Me._imtxt_団員番号_1.Text) & " AND "
            End If

            If Me._chk_検索_1.CheckState = Windows.Forms.CheckState.Checked Then
                ' SelectedIndex -1 means nothing chosen. The hash has a -1 entry, but it is never
                ' used to build the clause because of this check.
                If Me.cbo_所属.SelectedIndex = -1 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me.cbo_所属.Focus()
                    Exit Sub
                End If
                ' Looks up the unit code for the selected item, pads it to six digits and compares
                ' it as a quoted string.
                strwhere = strwhere & "T_団員.所属コード = '" & VB6Format(hash所属コード.Item(Me.cbo_所属.SelectedIndex), "000000") & "' AND "
            End If

            If Me._chk_検索_2.CheckState = Windows.Forms.CheckState.Checked Then
                If Trim(Me.imtxt_カナ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me.imtxt_カナ.Focus()
                    Exit Sub
                End If
                ' gs_検索カナ氏名 prepares gstr検索カナ氏名 from the typed text, and the next line reads that
                ' global, so the call must come first. The trimmed value is passed through
                ' Sanitize and matched as a substring.
                Call gs_検索カナ氏名(Me.imtxt_カナ.Text)
                strwhere = strwhere & "T_団員.検索カナ氏名 like '%" & MdbAcc.Sanitize(Trim(gstr検索カナ氏名)) & "%' AND "

            End If

            If Me._chk_検索_3.CheckState = Windows.Forms.CheckState.Checked Then

                ' Requires a payment row whose payment date is null. T_支給情報 is added to the FROM
                ' list through strTabl除算, and the join to T_団員 is written into the WHERE clause
                ' here.
                strwhere = strwhere & "T_団員.内部番号 = T_支給情報.内部番号 AND "
                strwhere = strwhere & "(T_支給情報.退職報償金支給年月日) is null AND "

                strTabl除算 = strTabl除算 & "T_支給情報,"

            End If

            If Me._chk_検索_4.CheckState = Windows.Forms.CheckState.Checked Then
                If Trim(Me.imtxt_メモ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me.imtxt_メモ.Focus()
                    Exit Sub
                End If
                ' The same sanitized text is matched as a substring against all twelve memo
                ' columns. The ORs are wrapped in parentheses so they do not bind with the
                ' surrounding ANDs.
                strwhere = strwhere & "( T_団員.メモ like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ2 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ3 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ4 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ5 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ6 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ7 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ8 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ9 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ10 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ11 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' OR "
                strwhere = strwhere & "T_団員.メモ12 like '%" & MdbAcc.Sanitize(Trim(Me.imtxt_メモ.Text())) & "%' ) AND "
            End If

            If Me._chk_検索_5.CheckState = Windows.Forms.CheckState.Checked Then
                ' A from-date is required. An empty to-date copies the from-date, giving a
                ' single-day range.
                If Me._imdte_退職年月日_0.Value Is Nothing Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    Me._imdte_退職年月日_0.Focus()
                    Exit Sub
                End If
                If Me._imdte_退職年月日_1.Value Is Nothing Then
                    Me._imdte_退職年月日_1.Number = Me._imdte_退職年月日_0.Number
                End If
                ' Compares the two dates through their Number values; a from-date after the
                ' to-date is rejected.
                If Me._imdte_退職年月日_0.Number > Me._imdte_退職年月日_1.Number Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
                    Me._imdte_退職年月日_0.Focus()
                    Exit Sub
                End If

                ' Keeps members with any retired duty period ending inside the range. Dates are
                ' written in M/d/yyyy between # marks, the date literal form this SQL dialect
                ' reads.
                strwhere = strwhere & "T_勤務情報.内部番号 IN "
                strwhere = strwhere & "(SELECT DISTINCT T_勤務情報2.内部番号 FROM T_勤務情報 AS T_勤務情報2 "
                strwhere = strwhere & "WHERE T_勤務情報2.退職フラグ = TRUE AND "
                strwhere = strwhere & "T_勤務情報2.至勤務期間 >= #" & VB6Format(Me._imdte_退職年月日_0.Value, "M/d/yyyy") & "# AND "
                strwhere = strwhere & "T_勤務情報2.至勤務期間 <= #" & VB6Format(Me._imdte_退職年月日_1.Value, "M/d/yyyy") & "# ) AND "
            End If

            If Me._chk_検索_6.CheckState = Windows.Forms.CheckState.Checked Then


                ' The exclusion condition cannot be combined with the retired-only status, so the
                ' search stops with a message instead of running.
                If Me._opt_状態_1.Checked = True Then


                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "退職者のみを対象として「除算期間中」で検索した時、検索件数は0件です。"
                    Me._chk_検索_6.Focus()
                    Exit Sub
                End If

                ' Keeps members with an exclusion period covering today: started on or before
                ' today and ending today or later, or with no end date. T_除算情報 is added to FROM
                ' and joined on 内部番号.
                strwhere = strwhere & "T_除算情報.内部番号 In "
                strwhere = strwhere & "(SELECT T_除算情報.内部番号 FROM T_除算情報 "
                strwhere = strwhere & "WHERE T_除算情報.自除算年月日 <= #" & VB6Format(Today, "M/d/yyyy") & "# "
                strwhere = strwhere & "AND (T_除算情報.至除算年月日 >= #" & VB6Format(Today, "M/d/yyyy") & "# "
                strwhere = strwhere & "OR    T_除算情報.至除算年月日 IS NULL)) AND "

                strTabl除算 = strTabl除算 & "T_除算情報,"

                tmp除算状態 = tmp除算状態 & "And T_団員.内部番号 = T_除算情報.内部番号 "


            End If

            ' This check runs before the status subquery is appended, so at least one condition
            ' checkbox must be ticked. Status alone is not a search.
            If strwhere = "" Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "検索条件を1つ以上入力して下さい。"
                Me._chk_検索_0.Focus()
                Exit Sub
            End If

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
            Me.lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
            Me.lbl_メッセージ.Refresh()
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' The form stays disabled during the query. The outer Finally re-enables it even after
            ' an early exit.
            Me.Enabled = False

            '処理中のカーソルが動作中の場合があるので
            '無効にする
            Windows.Forms.Application.DoEvents()
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' The status subquery finds each member's latest duty row by matching the
            ' concatenation of 内部番号 and 自勤務期間 against the same concatenation built from the
            ' per-member maximum start date. The chosen status then filters on that row's 退職フラグ.
            strwhere = strwhere & "T_勤務情報.内部番号 In "
            strwhere = strwhere & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
            strwhere = strwhere & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
            strwhere = strwhere & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
            strwhere = strwhere & "GROUP BY T_勤務情報4.内部番号 ) "
            ' Current members: latest period not retired. Retired: latest period retired. All: no
            ' flag test, only the closing parenthesis, so every member with a duty row passes.
            If _opt_状態_0.Checked Then
                strwhere = strwhere & "AND T_勤務情報3.退職フラグ = FALSE) "
            ElseIf _opt_状態_1.Checked Then
                strwhere = strwhere & "AND T_勤務情報3.退職フラグ = TRUE)  "
            Else
                strwhere = strwhere & ")  "
            End If

            Try

                If MdbAcc.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_検索_Click", 1, "")
                End If

                '処理中のカーソルが動作中の場合があるので
                '無効にする
                Windows.Forms.Application.DoEvents()
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

                ' The FROM list is T_団員, any extra tables (each ending in a comma), then T_所属コード
                ' and T_勤務情報. The WHERE clause joins them, adds the exclusion join if any, then
                ' appends strwhere, which now ends with the status subquery rather than a dangling
                ' AND.
                strArray(0) = "SELECT distinct T_団員.*,T_所属コード.所属名 FROM T_団員,"
                strArray(1) = strTabl除算
                strArray(2) = "T_所属コード,T_勤務情報 WHERE T_団員.消防団コード = "
                ' The corps code is inserted without quotes, as a literal.
                strArray(3) = gstr消防団コード
                strArray(4) = "And T_団員.所属コード = T_所属コード.所属コード And T_団員.内部番号 = T_勤務情報.内部番号 "
                strArray(5) = tmp除算状態
                strArray(6) = "And "
                strArray(7) = strwhere
                strArray(8) = "ORDER BY T_団員.団員番号"

                str_SQL = String.Concat(strArray)

                rs団員 = MdbAcc.Query(str_SQL)

                ' Results are capped at 32700 rows. Larger results show a red message and leave
                ' the grid empty and the form in search mode.
                If rs団員.Rows.Count > 32700 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
                    Exit Sub
                End If

                ' With zero results the grid stays empty and the mode does not change, because
                ' this exit skips fs_ENABLED(False).
                If rs団員.Rows.Count = 0 Then
                    Call gs_変更灰色(Me)
                    Me.lbl_メッセージ.Text = "検索件数 0件です。"
                    Exit Sub
                End If

                '検索前に表の項目を削除
                Me.pfgrd_個人別名簿.subClearItems()

                '処理中のカーソルが動作中の場合があるので
                '無効にする
                Windows.Forms.Application.DoEvents()
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

                ' One grid row per result. A null memo is shown as a single space.
                For Each row検索結果 In rs団員.Rows

                    'VB6時代は不要の処理
                    If IsDBNullEx(row検索結果.Item("メモ")) = True Then
                        strメモ = " "
                    Else
                        strメモ = row検索結果.Item("メモ")
                    End If

                    rowCount = Me.pfgrd_個人別名簿.Rows.Add()
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(row検索結果.Item("団員番号"))), "000000")
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("氏名").Value = row検索結果.Item("氏名")
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("カナ氏名").Value = row検索結果.Item("カナ氏名")
                    ' The six-character unit code is displayed in pairs followed by the unit name.
                    ' For example, code 010203 with name X is shown as "01-02-03:X".
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("所属").Value = Strings.Left(row検索結果("所属コード"), 2) & "-" & Mid(row検索結果("所属コード"), 3, 2) & "-" & Mid(row検索結果("所属コード"), 5, 2) & ":" & row検索結果("所属名")
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("メモ").Value = strメモ
                    ' The internal number stored here is what cmd_印刷_Click reads back, for each
                    ' ticked row, to query that member's data.
                    Me.pfgrd_個人別名簿.Rows(rowCount).Cells("内部番号").Value = row検索結果.Item("内部番号")

                Next

                '再描画
                pfgrd_個人別名簿.ReDraw(True)

                '選択状態をクリア
                Me.pfgrd_個人別名簿.subClearSelection()
                ' The count is formatted with thousands separators, so 1234 rows are reported as
                ' "1,234".
                Me.lbl_メッセージ.Text = "検索件数 " & VB6Format(rs団員.Rows.Count, "#,##0") & "件です。"

            Catch ex As Exception
                Throw ex
            Finally
                MdbAcc.DisConnect()
                If Not rs団員 Is Nothing Then
                    rs団員.Dispose()
                End If
                rs団員 = Nothing
            End Try

            ' Reached only when the search filled the grid. Validation failures and zero or
            ' excessive results exit earlier and leave the form in search mode.
            Call fs_ENABLED(False)

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")

        Finally
            ' Only the interim "searching" text is cleared. Validation, count and result messages
            ' set before leaving are kept.
            If Me.lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
                Call gs_変更灰色(Me)
                Me.lbl_メッセージ.Text = ""
            End If

            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Unticks every grid row and redraws. It is only enabled in selection mode, where the grid
    ''' holds search results.
    ''' </summary>
    Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click

        Try

            Me.pfgrd_個人別名簿.subClearSelection()
            pfgrd_個人別名簿.ReDraw(True)

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    ''' <summary>
    ''' Ticks every grid row and redraws, so the next print covers all results.
    ''' </summary>
    Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click

        Try

            Me.pfgrd_個人別名簿.subAllSelection()
            pfgrd_個人別名簿.ReDraw(True)

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿メニュー.Click
        Try

            ' Shows the roster menu form before closing this one, the same pattern as the
            ' main-menu button.
            frm3010名簿等メニュー.Show()
            Me.Close()

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")

        End Try

    End Sub

    ''' <summary>
    ''' Sets the form's starting state: status "all", every condition unticked with its inputs
    ''' hidden and empty, print date on, the unit combo filled from the database, and search mode.
    ''' </summary>
    Private Sub frm3011名簿在職_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim MdbAcc As New MdbAccess
        Dim rs団員 As DataTable = Nothing
        Dim strSQL As String

        Dim row As DataRow

        Try
            'フォームを中央に画面を表示する
            Call gs_センターフォーム(Me)

            'タイトルにアプリケーション名とバージョンを設定
            Call gs_画面ヘッダー作成(Me)

            Me.pfgrd_個人別名簿.StateColumnsIndex = 0

            '状態 0:在職者
            _opt_状態_0.Checked = False
            '状態 1:退職者
            _opt_状態_1.Checked = False
            '状態 2:すべて（退職者 + 在職者）
            _opt_状態_2.Checked = True

            ' Every condition input starts hidden and is shown only when its checkbox is ticked,
            ' through chk_検索_CheckStateChanged.
            Me._imtxt_団員番号_0.Visible = False       '団員番号0
            Me._imtxt_団員番号_1.Visible = False       '団員番号1
            Me.lbl_団員番号.Visible = False            '団員番号ラベル
            Me.cbo_所属.Visible = False                '所属コンボボックス
            Me.imtxt_カナ.Visible = False              'かな
            Me.imtxt_メモ.Visible = False              'メモ
            Me._imdte_退職年月日_0.Visible = False     '退職年月日0
            Me._imdte_退職年月日_1.Visible = False     '退職年月日1
            Me.lbl_退職年月日.Visible = False          '退職年月日

            '対象団員指定
            Me._chk_検索_0.CheckState = System.Windows.Forms.CheckState.Unchecked   '団員番号チェックボックス
            ' Unticking here matches the hidden inputs above. A checkbox that is already unchecked
            ' raises no change event, so the visibility set above stands.
            Me._chk_検索_1.CheckState = System.Windows.Forms.CheckState.Unchecked   '所属チェックボックス
            Me._chk_検索_2.CheckState = System.Windows.Forms.CheckState.Unchecked   'かなチェックボックス
            Me._chk_検索_3.CheckState = System.Windows.Forms.CheckState.Unchecked   '退職請求済・未支給チェックボックス
            Me._chk_検索_4.CheckState = System.Windows.Forms.CheckState.Unchecked   'メモチェックボックス
            Me._chk_検索_5.CheckState = System.Windows.Forms.CheckState.Unchecked   '退職年月日チェックボックス
            Me._chk_検索_6.CheckState = System.Windows.Forms.CheckState.Unchecked   '除算チェックボックス

            '印刷日を表示チェックボックス
            Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked

            '団員番号(0)
            Me._imtxt_団員番号_0.Text = ""
            '団員番号(1)
            Me._imtxt_団員番号_1.Text = ""
            '所属コンボボックス
            Me.cbo_所属.SelectedIndex = -1
            'カナ氏名
            Me.imtxt_カナ.Text = ""
            'メモ
            Me.imtxt_メモ.Text = ""
            '退職年月日(0)
            Me._imdte_退職年月日_0.Value = Nothing
            '退職年月日(1)
            Me._imdte_退職年月日_1.Value = Nothing

            Try

                If MdbAcc.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "frm3011名簿在職_Load", 1, "")
                End If

                ' Loads this corps' unit codes in code order. The rows fill the combo and the
                ' index-to-code map together.
                strSQL = "SELECT * FROM T_所属コード WHERE 消防団コード = " & gstr消防団コード & " order by 所属コード "
                rs団員 = MdbAcc.Query(strSQL)

                hash所属コード = New Hashtable
                ' Placeholder entry for SelectedIndex -1, added before the real units so that the
                ' keys 0 onwards line up with combo items.
                hash所属コード.Add(-1, 0)
                For Each row In rs団員.Rows
                    Me.cbo_所属.Items.Add(Strings.Left(row("所属コード"), 2) & "-" & Mid(row("所属コード"), 3, 2) & "-" & Mid(row("所属コード"), 5, 2) & ":" & row("所属名"))
                    ' The key is the index of the item just added, so hash key n always gives the
                    ' code of combo item n.
                    hash所属コード.Add(Me.cbo_所属.Items.Count - 1, row("所属コード"))
                Next

            Catch ex As Exception
                Throw ex
            Finally
                MdbAcc.DisConnect()
                If Not rs団員 Is Nothing Then
                    rs団員.Dispose()
                End If
                rs団員 = Nothing
            End Try

            ' Starts in search mode: conditions are usable, and print and selection buttons stay
            ' off until a search succeeds.
            Call fs_ENABLED(True)

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, 0, "")
        End Try

    End Sub

    '********************************************************
    '*　処理概要:変数のセット
    '*
    '*　戻り値　：なし
    '*
    '*　処理説明:作成日:2005.07.08
    '********************************************************
    Private Sub fs_配列セット(ByRef db As MdbAccess)

        ' Fills the shared duty arrays (slots 1–32, end marker 33) and exclusion arrays (slots
        ' 1–48, end marker 49) for the member in fstr内部番号, limited to data after that member's
        ' last paid retirement. The caller supplies an already connected database, and the arrays
        ' must allow indexes 33 and 49.
        Dim strSQL As String
        Dim i As Integer   'ループカウンタ
        Dim rs As DataTable = Nothing
        Dim dte直近支給年月日 As Date

        Try

            Try

                ' 最終退職処理日取得
                strSQL = "select max(T_勤務情報.至勤務期間) as 直近退職日 from T_勤務情報,T_支給情報 WHERE T_勤務情報.内部番号 = " & fstr内部番号 & " AND T_勤務情報.内部番号 = T_支給情報.内部番号  AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "

                ' The last paid retirement date is the latest end date among duty rows whose start
                ' date equals a payment row's start date for the same member. The aggregate always
                ' returns one row, whose value is null when nothing matches.
                rs = db.Query(strSQL)
                If IsDBNullEx(rs.Rows(0).Item("直近退職日")) = False Then
                    dte直近支給年月日 = rs.Rows(0).Item("直近退職日")
                Else
                    ' With no paid retirement, the cut-off falls back to 1900/01/01, so every duty
                    ' and exclusion row after that date is loaded.
                    dte直近支給年月日 = CDate("1900/01/01")
                End If

                rs.Dispose()
                rs = Nothing

                '勤務情報
                strSQL = "select T_勤務情報.*,T_階級コード.基本階級コード from T_勤務情報,T_階級コード,T_団員 WHERE T_勤務情報.内部番号 = " & fstr内部番号 & " AND T_勤務情報.内部番号 = T_団員.内部番号 AND T_団員.消防団コード = T_階級コード.消防団コード AND T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.自勤務期間 > #" & VB6Format(dte直近支給年月日, "M/d/yyyy") & "# ORDER BY 自勤務期間 "
                ' Only periods starting after the cut-off are loaded, in start order, with the
                ' base rank code rather than the period's own rank code. The rank table is matched
                ' on the member's corps code as well as the rank code.
                rs = db.Query(strSQL)
                fbln_退職 = True
                ' Slots past the number of loaded rows are padded with rank 999, date 1900/01/01
                ' and both flags False. Rows beyond 32 are ignored.
                For i = 1 To 32
                    If rs.Rows.Count < i Then
                        gint勤務階級コード(i) = 999
                        gdte勤務自勤務期間(i) = CDate("1900/01/01")
                        gdte勤務至勤務期間(i) = CDate("1900/01/01")
                        gbln勤務再入団フラグ(i) = False
                        gbln勤務退職フラグ(i) = False
                    Else
                        gint勤務階級コード(i) = rs.Rows(i - 1).Item("基本階級コード")
                        gdte勤務自勤務期間(i) = rs.Rows(i - 1).Item("自勤務期間")
                        If IsDBNullEx(rs.Rows(i - 1).Item("至勤務期間")) Then
                            ' An open period ends today, unless it starts in the future, in which
                            ' case it ends on its own start date. The yyyy/MM/dd strings compare
                            ' in date order because every part is zero-padded.
                            If VB6Format(rs.Rows(i - 1).Item("自勤務期間"), "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                                gdte勤務至勤務期間(i) = rs.Rows(i - 1).Item("自勤務期間")
                            Else
                                gdte勤務至勤務期間(i) = CDate(VB6Format(Today, "yyyy/MM/dd"))
                            End If
                            ' An open period means not yet retired: the module flag turns False
                            ' and its start date is kept in fdte_最終自勤務年月日.
                            fbln_退職 = False
                            fdte_最終自勤務年月日 = CDate(VB6Format(rs.Rows(i - 1).Item("自勤務期間"), "yyyy/MM/dd"))
                            gbln勤務退職フラグ(i) = False
                        Else
                            gdte勤務至勤務期間(i) = rs.Rows(i - 1).Item("至勤務期間")
                            gbln勤務退職フラグ(i) = rs.Rows(i - 1).Item("退職フラグ")
                        End If
                        gbln勤務再入団フラグ(i) = rs.Rows(i - 1).Item("再入団フラグ")
                    End If
                Next

                ' Slot 33 always holds the padding values, so code reading the arrays sees an end
                ' marker even when all 32 slots are used.
                gint勤務階級コード(33) = 999
                gdte勤務自勤務期間(33) = CDate("1900/01/01")
                gdte勤務至勤務期間(33) = CDate("1900/01/01")
                gbln勤務再入団フラグ(33) = False
                gbln勤務退職フラグ(33) = False

                rs.Dispose()
                rs = Nothing

                '除算情報
                strSQL = "select * from T_除算情報 WHERE T_除算情報.内部番号 = " & fstr内部番号 & " AND T_除算情報.自除算年月日 > #" & VB6Format(dte直近支給年月日, "M/d/yyyy") & "# ORDER BY 自除算年月日 "
                rs = db.Query(strSQL)
                ' Exclusion periods starting after the cut-off fill slots 1–48. An open one ends
                ' today, and empty slots get code 999 and 1900/01/01 dates.
                For i = 1 To 48
                    If rs.Rows.Count < i Then
                        gint除算除算コード(i) = 999
                        gdte除算自除算年月日(i) = CDate("1900/01/01")
                        gdte除算至除算年月日(i) = CDate("1900/01/01")
                    Else
                        gint除算除算コード(i) = rs.Rows(i - 1).Item("除算理由コード")
                        gdte除算自除算年月日(i) = rs.Rows(i - 1).Item("自除算年月日")
                        If IsDBNullEx(rs.Rows(i - 1).Item("至除算年月日")) Then
                            gdte除算至除算年月日(i) = CDate(VB6Format(Today, "yyyy/MM/dd"))
                        Else
                            gdte除算至除算年月日(i) = rs.Rows(i - 1).Item("至除算年月日")
                        End If
                    End If
                Next

                ' Slot 49 is the end marker for the exclusion arrays, as slot 33 is for the duty
                ' arrays.
                gint除算除算コード(49) = 999
                gdte除算自除算年月日(49) = CDate("1900/01/01")
                gdte除算至除算年月日(49) = CDate("1900/01/01")

                rs.Dispose()
                rs = Nothing

                ' Publishes the cut-off date globally, so it matches the data loaded into the
                ' arrays.
                gdte直近支給日 = dte直近支給年月日

            Catch ex As Exception
                Throw ex
            Finally
                ' Releases whichever table is still held if a query or read failed midway. The
                ' error is rethrown to the caller.
                If Not rs Is Nothing Then
                    rs.Dispose()
                End If
                rs = Nothing
            End Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    '********************************************************
    '*　処理概要:閉じるボタンを使用させない
    '*
    '*　戻り値　：なし
    '*
    '*　処理説明:作成日:2005.08.01
    '********************************************************
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        'Windows定数(WM_SYSCOMMAND = &H112, SC_CLOSE = &HF060)
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then

            ' Catches the system close command, which the title-bar close button and Alt+F4 send
            ' as WM_SYSCOMMAND. The low four bits of wParam are masked off before comparing. The
            ' message is swallowed and a notice shown, so the form can only be left through its
            ' menu buttons.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"

            Exit Sub

        End If

        ' Every other message must reach the base form, or painting, input and normal window
        ' behaviour would stop.
        MyBase.WndProc(m)

    End Sub

End Class
