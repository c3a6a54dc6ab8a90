' Maintains the award records in T_表彰情報 for one member, whose key is the global gstr内部番号, through
' a picker of award codes, a grid of that member's awards, and New, Select, Register and Delete
' buttons. Load fills the picker, and when a key is already set it calls fs_画面遷移 to show the
' member and the grid; the search dialog and the move buttons reload the screen the same way.
' Select copies the current grid row into the picker and the date editor. Register and Delete each
' run inside a transaction on a connection opened on first use, then rebuild the grid. The edit
' handlers set the global gbln変更, and fs_未登録 checks it before any action that would drop unsaved
' edits; steps that change controls from code reset the flag afterwards.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors
Imports VB = Microsoft.VisualBasic

Friend Class frm2030表彰情報

    '----- フィールド -----

    Private fstrSQL As String

    ''' <summary>
    ''' True after New: Register then inserts a row only. False after a successful Register:
    ''' Register first deletes the record shown in the current grid row, then inserts.
    ''' </summary>
    Private fbln新規 As Boolean
    ''' <summary>
    ''' Holds the last MsgBox answer, which is compared with MsgBoxResult.No.
    ''' </summary>
    Private fintRTN As Integer
    ''' <summary>
    ''' Picker index of the award found by Select. The picker's change handler ignores a change to
    ''' this index, so Select's own search loop does not mark the screen as edited.
    ''' </summary>
    Private fintリストインデックス As Integer

    ''' <summary>
    ''' Created by whichever handler first needs it, kept for the life of the form and disconnected
    ''' in FormClosed. All helpers receive it as a parameter.
    ''' </summary>
    Private db As MdbAccess = Nothing                     'DBアクセス用

    '----- プロシージャ -----

    '   Name    frm2030表彰情報_KeyDown
    Private Sub frm2030表彰情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Event handlers catch their own errors and report the label text and the failing method
        ' name to gs_システムエラー処理. The private helpers rethrow, so their errors reach the handler
        ' that called them.
        Try

            gs_ハードコピー処理(eventArgs)

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cbo_表彰名_SelectedIndexChanged
    Private Sub cbo_表彰名_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_表彰名.SelectedIndexChanged

        Try

            ' Example: Select sets fintリストインデックス to 0 and then SelectedIndex to 0, so this returns
            ' early. If the user then picks index 3, the flag is set, and it stays set even if the
            ' user picks 0 again.
            If cbo_表彰名.SelectedIndex = fintリストインデックス Then
                Exit Sub
            End If

            ' gbln変更 is declared outside this class. fs_未登録 and the Register and Delete handlers
            ' read it.
            gbln変更 = True

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_メインメニュー_Click
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try

            ' When the user declines to discard edits, fs_未登録 leaves the flag True and the
            ' navigation stops here.
            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            ' Clearing the key means that the next Load of this form skips fs_画面遷移 and shows no
            ' member.
            gstr内部番号 = ""

            frm1000メインメニュー.Show()
            ' Close raises FormClosed, which closes the search form and disconnects db before
            ' Dispose runs.
            Me.Close()
            Me.Dispose()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_移動_Click
    Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_0.Click, _cmd_移動_1.Click
        Dim intIDX As Integer
        Dim str団員番号 As String
        Dim dat日付 As Date?
        Dim tbl As DataTable = Nothing

        Try

            ' The two move buttons share this handler. The control name picks the index 0 or 1
            ' that is passed to gs_移動.
            Select Case DirectCast(eventSender, System.Windows.Forms.Control).Name
                Case _cmd_移動_0.Name : intIDX = 0      '対象オブジェクトが[cmd_移動]
                Case _cmd_移動_1.Name : intIDX = 1      '対象オブジェクトが[cmd_移動]
            End Select

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            cbo_表彰名.SelectedIndex = -1
            ' dat日付 is a Nullable Date that is never assigned, so this clears the date editor.
            imdte_授与年月日.Value = dat日付

            str団員番号 = imtxt_団員番号.Text
            ' The reload below reads gstr内部番号 after gs_移動 returns.
            Call gs_移動(str団員番号, Me, intIDX)

            Try

                If db Is Nothing Then
                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_移動_Click", True, "")
                    End If
                End If

                '表彰情報検索処理
                Call fs_表彰情報表示(db)

                'グリッドビュー表示
                Call fs_グリッド表示(db)

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

            _cmd_移動_0.Enabled = True
            _cmd_移動_1.Enabled = True
            cmd_登録.Enabled = False
            cmd_削除.Enabled = False
            cbo_表彰名.Enabled = False
            imdte_授与年月日.Enabled = False
            ' Clearing the picker and the date above fires their change handlers, so the flag is
            ' reset only after those steps.
            gbln変更 = False

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_階級情報_Click
    Private Sub cmd_階級情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_階級情報.Click

        Try

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            frm2020階級情報.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_検索_Click
    Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

        Dim tbl As DataTable = Nothing

        Try

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            '検索画面表示
            gstrFormName = Me.Name
            frm2040検索.ShowDialog()

            If gstr内部番号 = "" Then
                Exit Sub
            End If

            Try

                If db Is Nothing Then
                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
                    End If
                End If

                Call fs_画面遷移(db)

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally

            '前面へ
            Me.TopMost = True
            ' Setting TopMost on and then off raises this form above other windows after the modal
            ' dialog closes, without leaving it pinned on top.
            Me.TopMost = False

        End Try
    End Sub

    '   Name    cmd_個人情報_Click
    Private Sub cmd_個人情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_個人情報.Click

        Try

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            frm2010個人情報.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_削除_Click
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
        Dim row更対象行 As DataRow
        Dim tbl As DataTable = Nothing

        Try

            ' Delete removes the record that Select loaded. Any edit since then blocks it, because
            ' the date editor may no longer match the stored row.
            If gbln変更 = True Then                            '変更がある場合
                lbl_メッセージ.Text = "項目を変更すると削除できません。もう一度選択からやり直して下さい。"
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter cancels.
            fintRTN = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")

            If fintRTN = MsgBoxResult.No Then
                Exit Sub
            End If

            Try

                If db Is Nothing Then
                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_削除_Click", True, "")
                    End If
                End If

                'トランザクション開始
                db.BeginTransaction()

                fstrSQL = "SELECT * FROM T_表彰情報 WHERE T_表彰情報.内部番号 = " & gstr内部番号 & " "
                ' Grid cells read "code:name" with the code padded to two digits. For "05:name",
                ' Left gives "05" and CInt gives 5 for the SQL.
                fstrSQL &= "AND   T_表彰情報.表彰コード = " & CInt(Strings.Left(pfgrd_表彰("表彰名", pfgrd_表彰.CurrentRow.Index).Value.ToString, 2)) & " "
                ' The date is written month first between # signs. For example, 1 April 2020
                ' becomes #4/1/2020#. The date comes from the editor, which Select filled from the
                ' grid row.
                fstrSQL &= "AND T_表彰情報.授与年月日 = #" & VB6Format(CDate(imdte_授与年月日.Value), "M/d/yyyy") & "#"

                tbl = db.Query(fstrSQL)

                For Each row更対象行 In tbl.Rows                '削除する
                    row更対象行.Delete()
                Next

                ' Rows marked deleted in tbl are written back to T_表彰情報 by SetTable inside the
                ' open transaction.
                Call db.SetTable(tbl, "T_表彰情報", 0, "")      'データ更新

                Call fs_グリッド表示(db)                        'グリッドビュー表示

                Call gs_変更灰色(Me)

                lbl_メッセージ.Text = "削除しました。"
                cmd_削除.Enabled = False
                cmd_登録.Enabled = False
                imdte_授与年月日.Enabled = False
                cbo_表彰名.Enabled = False

                ' The flag is cleared after gs_変更灰色 and the control resets, so no later prompt
                ' asks about discarding edits.
                gbln変更 = False

                'トランザクション確定
                db.Commit()

            Catch ex As Exception

                ' Any error after BeginTransaction rolls back the deletion, then rethrows to the
                ' outer handler for reporting.
                db.RollBack()

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try


        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_新規_Click
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click
        Dim dat日付 As Date?

        Try

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""
            ' Clears the date through the unassigned Nullable Date. The change handler this fires
            ' is undone by the flag reset below.
            imdte_授与年月日.Value = dat日付

            cmd_削除.Enabled = False
            cmd_登録.Enabled = True
            imdte_授与年月日.Enabled = True
            cbo_表彰名.Enabled = True

            ' Preselects the first award when the picker has items. An empty picker is left at -1,
            ' which Register rejects.
            If cbo_表彰名.Items.Count > 0 Then
                cbo_表彰名.SelectedIndex = 0
            Else
                cbo_表彰名.SelectedIndex = -1
            End If

            fbln新規 = True

            ' Clearing the flag after the preselection means Register still requires the user to
            ' change something: with the default picker index, at least the date must be entered.
            gbln変更 = False

            cbo_表彰名.Focus()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_選択_Click
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
        Dim i As Integer

        Try

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            Call fs_未登録()
            If gbln変更 = True Then
                Exit Sub
            End If

            ' The grid can have a current row with no selected row; Select requires a selected
            ' row.
            If pfgrd_表彰.SelectedRows.Count < 1 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If

            imdte_授与年月日.Enabled = True
            cbo_表彰名.Enabled = True
            cmd_登録.Enabled = True

            ' Scans the picker for the item whose two-digit prefix equals the prefix of the grid's
            ' award cell, keeping fintリストインデックス in step with SelectedIndex. If no item matches,
            ' the picker ends on its last item and the index equals the item count.
            fintリストインデックス = 0

            '表彰名があるだけ比較
            For i = 0 To cbo_表彰名.Items.Count - 1

                cbo_表彰名.SelectedIndex = fintリストインデックス

                'nullチェックはしない
                If Strings.Left(pfgrd_表彰("表彰名", pfgrd_表彰.CurrentRow.Index).Value.ToString, 2) = Strings.Left(cbo_表彰名.Text, 2) Then
                    Exit For
                End If

                fintリストインデックス += 1
            Next

            ' The grid shows dates in the "gee/MM/dd" era pattern; the date is converted back to a
            ' Date before it goes into the editor.
            imdte_授与年月日.Value = CDate(VB6Format(pfgrd_表彰("授与年月日", pfgrd_表彰.CurrentRow.Index).Value.ToString(), "gee/MM/dd"))
            cmd_削除.Enabled = True

            ' Filling the date editor fired its change handler, so the flag is cleared for a clean
            ' starting state.
            gbln変更 = False

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    cmd_登録_Click
    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
        Dim row更新対象行 As DataRow
        Dim tbl As DataTable = Nothing
        Dim intMaxIDX As Integer

        Try

            '初期表彰情報が選択されていない場合
            If cbo_表彰名.SelectedIndex = -1 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                cbo_表彰名.Focus()
                Exit Sub
            End If

            '初期授与年月日が選択されていない場合
            If imdte_授与年月日.Value Is Nothing Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
                imdte_授与年月日.Focus()
                Exit Sub
            End If

            ' After New or Select the flag is False, so Register does nothing until the picker or
            ' the date changes.
            If gbln変更 = False Then                    '変更ない場合
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "登録する場合は、いずれかの項目を変更して下さい。"
                Exit Sub
            End If

            Try

                If db Is Nothing Then
                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If
                End If

                fstrSQL = "SELECT * FROM T_団員 WHERE T_団員.内部番号 = " & gstr内部番号 & " "

                tbl = db.Query(fstrSQL)

                ' The last row read is used. The date check below rejects only a date strictly
                ' earlier than the join date. Example: join date 2010/04/01 with award date
                ' 2010/03/31 is refused; 2010/04/01 is accepted.
                intMaxIDX = tbl.Rows.Count - 1

                '授与年月日が入団年月日より新しいかのチェック
                '登録の授与年月日 < 団員の入団年月日を確認しているのは、団員の入団年月日が最古のデータであることを 
                'システムの前提としているからである。
                If tbl.Rows(intMaxIDX)("入団年月日") > CDate(imdte_授与年月日.Value).Date Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "授与年月日は入団年月日以降の日付を入力して下さい。"
                    imdte_授与年月日.Focus()
                    Exit Sub
                End If


                '重複チェック
                If ff_重複チェック(db) = True Then
                    imdte_授与年月日.Focus()
                    Exit Sub
                End If

                fintRTN = MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "新退職報償金システム")

                If fintRTN = MsgBoxResult.No Then
                    Exit Sub
                End If

                'トランザクション開始
                db.BeginTransaction()

                '新規ではなく、既存から編集の場合は一旦削除を実施しておく
                If fbln新規 = False Then

                    ' Edit mode deletes the record by the grid row's original code and date, not
                    ' by the edited values. UnJpnFormat turns the era-format cell back into
                    ' yyyy/MM/dd for the literal.
                    fstrSQL = "SELECT * FROM T_表彰情報 WHERE T_表彰情報.内部番号 = " & gstr内部番号 & " "
                    fstrSQL &= "AND   T_表彰情報.表彰コード = " & CInt(Strings.Left(pfgrd_表彰("表彰名", pfgrd_表彰.CurrentRow.Index).Value.ToString, 2)) & " "
                    fstrSQL &= "AND T_表彰情報.授与年月日 = #" & UnJpnFormat(pfgrd_表彰("授与年月日", pfgrd_表彰.CurrentRow.Index).Value.ToString(), "gee/MM/dd", "yyyy/MM/dd") & "#"

                    tbl = db.Query(fstrSQL)

                    For Each row更新対象行 In tbl.Rows              '削除する
                        row更新対象行.Delete()
                    Next

                    ' The delete and the insert below share one transaction, so if the insert
                    ' fails the rollback also restores the deleted record.
                    Call db.SetTable(tbl, "T_表彰情報", 0, "")      'データ更新

                End If


                '新規あるいは変更の場合の処理
                fstrSQL = "SELECT * FROM T_表彰情報 ORDER BY 内部番号,表彰コード "
                ' The whole table is loaded so that a new row can be appended and written back by
                ' SetTable.
                tbl = db.Query(fstrSQL)

                ' Rows.Add with no values appends a row with default values; the last index then
                ' points at it.
                tbl.Rows.Add()                                  '行の追加
                intMaxIDX = tbl.Rows.Count - 1

                tbl.Rows(intMaxIDX)("内部番号") = gstr内部番号           '内部番号設定
                ' Stores the two-character prefix text, for example "05", as the award code.
                tbl.Rows(intMaxIDX)("表彰コード") = Strings.Left(cbo_表彰名.Text, 2)      '表彰コード
                tbl.Rows(intMaxIDX)("授与年月日") = CDate(imdte_授与年月日.Value).Date                  '授与年月日
                tbl.Rows(intMaxIDX)("更新年月日") = Today                         '更新年月日

                Call db.SetTable(tbl, "T_表彰情報", 0, "")      'データ更新

                'グリッドビュー表示
                Call fs_グリッド表示(db)

                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = "登録しました。"
                ' Clearing fbln新規 makes a later Select-then-Register an edit that deletes first.
                fbln新規 = False
                gbln変更 = False
                cmd_登録.Enabled = False
                cmd_削除.Enabled = False
                cbo_表彰名.Enabled = False
                imdte_授与年月日.Enabled = False

                'トランザクション確定
                db.Commit()

            Catch ex As Exception

                db.RollBack()

                Throw ex

            Finally
                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing
            End Try

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    frm2030表彰情報_Load
    Private Sub frm2030表彰情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tbl As DataTable = Nothing

        Try

            ' Remaining handlers enable controls step by step: the move buttons and New once a
            ' member is shown, Select and the grid once the grid has rows, and the inputs after
            ' New or Select.
            Call gs_画面ヘッダー作成(Me)        '画面ヘッダー作成
            Call gs_センターフォーム(Me)

            Try

                If db Is Nothing Then
                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "frm2030表彰情報_Load", True, "")
                    End If
                End If

                'コンボ表示処理
                Call fs_コンボ表示(db)

                '初期設定
                cmd_新規.Enabled = False
                cmd_選択.Enabled = False
                cmd_登録.Enabled = False
                cmd_削除.Enabled = False
                _cmd_移動_0.Enabled = False
                _cmd_移動_1.Enabled = False
                imdte_授与年月日.Enabled = False
                cbo_表彰名.Enabled = False
                pfgrd_表彰.Enabled = False

                gbln変更 = False

                ' gstr内部番号 may already be set when this form opens; if it is, the member is shown
                ' at once. Otherwise the user must use the search.
                If gstr内部番号 <> "" Then                          '内部番号が取得できている場合
                    Call fs_画面遷移(db)
                End If

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    frm2030表彰情報_FormClosed
    Private Sub frm2030表彰情報_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try

            '検索表示判定をTrueに戻す
            frm2040検索.検索表示判定 = True
            frm2040検索.Close()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally

            If db IsNot Nothing Then
                db.DisConnect()
            End If

        End Try
    End Sub

    '   Name    fs_表彰情報表示
    Private Sub fs_表彰情報表示(ByRef db As MdbAccess)
        Dim tbl As DataTable = Nothing

        Try

            Try

                '団員の個人情報検索処理
                fstrSQL = "SELECT T_団員.内部番号,T_団員.団員番号,T_団員.氏名 " _
                    & "FROM T_団員 " _
                    & "WHERE T_団員.内部番号 = " & gstr内部番号

                tbl = db.Query(fstrSQL)
                ' The last matching row is used. With no match the index is -1 and the lookup
                ' throws into the calling handler.
                Dim MaxLineIndex As Integer = tbl.Rows.Count - 1

                '取得した値に改行記号がふくまれる可能性が高いので空白文字に置換
                imtxt_団員番号.Text = VB6Format(CInt(StuffChangingLine(tbl.Rows(MaxLineIndex)("団員番号"))), "000000")

                imtxt_氏名.Text = tbl.Rows(MaxLineIndex)("氏名")

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '   Name    imdte_授与年月日_Change
    Private Sub imdte_授与年月日_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imdte_授与年月日.ValueChanged

        Try

            gbln変更 = True

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    '   Name    fs_グリッド表示
    Private Sub fs_グリッド表示(ByRef db As MdbAccess)
        Dim row As DataRow
        Dim tbl As DataTable = Nothing
        Dim rowidx As Integer

        Try

            Try

                ' Rebuilds the grid from the database each time. Only codes defined for gstr消防団コード
                ' appear, and rows are ordered by date and then by code.
                pfgrd_表彰.subClearItems()

                '団員の表彰検索処理
                fstrSQL = "SELECT T_表彰情報.表彰コード, T_表彰コード.表彰名,T_表彰情報.授与年月日 "
                fstrSQL &= "FROM T_表彰情報 INNER JOIN T_表彰コード ON T_表彰情報.表彰コード = T_表彰コード.表彰コード "
                fstrSQL &= "WHERE T_表彰情報.内部番号 = " & gstr内部番号 & " "
                fstrSQL &= "AND T_表彰コード.消防団コード = " & gstr消防団コード & " "
                fstrSQL &= "ORDER BY T_表彰情報.授与年月日, T_表彰情報.表彰コード"

                tbl = db.Query(fstrSQL)

                For Each row In tbl.Rows

                    rowidx = pfgrd_表彰.Rows.Add()

                    '表彰コードの整形コード&":"+表彰名の並び
                    pfgrd_表彰.Rows(rowidx).Cells("表彰名").Value = VB6Format(CInt(Trim(StuffChangingLine(row("表彰コード")))), "00") & ":" & Trim(row("表彰名"))

                    '授与年月日
                    pfgrd_表彰.Rows(rowidx).Cells("授与年月日").Value = JpnFormat(Trim(row("授与年月日")), "yyyy/MM/dd", "gee/MM/dd")
                Next

                pfgrd_表彰.subClearSelection()

                '行数が0の場合は選択以降の設定を行わない
                Dim RowCount As Integer = pfgrd_表彰.RowCount
                Const ZeroLine As Integer = 0

                ' An empty grid disables Select and the inputs, since Select, Delete and edit mode
                ' all read the grid's current row.
                If RowCount = ZeroLine Then
                    cmd_選択.Enabled = False
                    pfgrd_表彰.Enabled = False
                    cbo_表彰名.Enabled = False
                    imdte_授与年月日.Enabled = False
                Else
                    cmd_選択.Enabled = True
                    pfgrd_表彰.Enabled = True
                End If

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '   Name    fs_コンボ表示
    Private Sub fs_コンボ表示(ByRef db As MdbAccess)
        Dim row As DataRow
        Dim tbl As DataTable = Nothing

        Try

            Try

                '表彰コード検索処理
                fstrSQL = "SELECT 表彰コード,表彰名 FROM T_表彰コード WHERE T_表彰コード.消防団コード = " & gstr消防団コード & " "
                fstrSQL &= "ORDER BY 表彰コード"

                tbl = db.Query(fstrSQL)

                For Each row In tbl.Rows
                    ' Items are ordered by code. The two-digit prefix is what Register, the
                    ' duplicate check and Select read back.
                    cbo_表彰名.Items.Add(VB6Format(CInt(Trim(StuffChangingLine(row("表彰コード")))), "00") & ":" & row("表彰名"))
                Next
                ' Leaves nothing chosen. Register rejects index -1 until the user picks an item.
                cbo_表彰名.SelectedIndex = -1

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '   Name    fs_画面遷移
    Private Sub fs_画面遷移(ByRef db As MdbAccess)

        Try

            '初期設定
            cmd_新規.Enabled = True
            ' Shows the member, then rebuilds the grid. Both read gstr内部番号, which must already be
            ' set.
            _cmd_移動_0.Enabled = True
            _cmd_移動_1.Enabled = True
            cmd_登録.Enabled = False
            cmd_削除.Enabled = False

            '表彰情報検索処理
            Call fs_表彰情報表示(db)

            'グリッドビュー表示
            Call fs_グリッド表示(db)

            ' Clearing the picker and the date fires their change handlers, which is why the flag
            ' is reset at the end.
            cbo_表彰名.SelectedIndex = -1
            cbo_表彰名.Enabled = False

            imdte_授与年月日.Value = Nothing
            imdte_授与年月日.Enabled = False

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            gbln変更 = False


        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '   Name    ff_重複チェック
    Private Function ff_重複チェック(ByRef db As MdbAccess) As Object
        ' The result is a Boolean returned as Object: True when the member already has this award
        ' code on this date, and that message is shown.
        Dim tbl As DataTable = Nothing

        Try

            ff_重複チェック = False

            Try

                fstrSQL = "SELECT COUNT(*) AS 件数 "
                fstrSQL &= "FROM T_表彰情報 "
                fstrSQL &= "WHERE T_表彰情報.内部番号 = " & gstr内部番号 & " "
                fstrSQL &= "AND T_表彰情報.表彰コード = " & CInt(Strings.Left(cbo_表彰名.Text, 2)) & " "
                fstrSQL &= "AND T_表彰情報.授与年月日 = #" & VB6Format(CDate(imdte_授与年月日.Value), "M/d/yyyy") & "#"

                tbl = db.Query(fstrSQL)

                ' Compares with the value of the single COUNT row. Any count above zero blocks
                ' Register; in edit mode this count includes the record being edited.
                If tbl.Rows(0)("件数") <> 0 Then                                        '重複あり
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "授与年月日には同一表彰の明細と重複していない日付を入力して下さい。"
                    ff_重複チェック = True
                    Exit Function
                End If

            Catch ex As Exception

                Throw ex

            Finally

                If Not tbl Is Nothing Then tbl.Dispose()
                tbl = Nothing

            End Try

        Catch ex As Exception

            Throw ex

        End Try
    End Function

    '   Name    fs_未登録
    Private Sub fs_未登録()

        Try

            ' Nothing is asked when there are no edits. On Yes the flag is cleared, so the caller
            ' continues and the edits are dropped; on No it stays True, and the caller must check
            ' it and stop.
            If gbln変更 = True Then
                '未登録があれば確認
                fintRTN = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If fintRTN = MsgBoxResult.No Then
                    gbln変更 = True
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

        Catch ex As Exception

            Throw ex

        End Try
    End Sub

    '   Name    WndProc
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Swallowing WM_SYSCOMMAND with SC_CLOSE disables the
        ' title-bar close box and Alt+F4, so the form can only be left through the navigation
        ' buttons, which all ask about unsaved edits first.
        If m.Msg = WM_SYSCOMMAND AndAlso ((m.WParam.ToInt32 And &HFFF0) = SC_CLOSE) Then

            ' The low four bits of wParam are used by the system, so the mask is applied before
            ' the value is compared with SC_CLOSE.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else

            MyBase.WndProc(m)

        End If
    End Sub

    '   Name    pfgrd_表彰_DoubleClick
    Private Sub pfgrd_表彰_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pfgrd_表彰.DoubleClick

        Try

            ' A double-click on a grid row does the same as the Select button.
            Call cmd_選択_Click(cmd_選択, New System.EventArgs())

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

End Class
