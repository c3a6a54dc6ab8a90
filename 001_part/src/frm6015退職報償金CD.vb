' Maintains the retirement reward table T_退職報償金コード for the current fire brigade, holding one
' payment amount per calculation year, grade code and years of service. Load fills the grade combo
' and hash階級コード and preselects the latest year, and 表示 then fills the grid for that year. 選択 or a
' double-click copies a grid row into the inputs and 新規 clears them; 登録 inserts or updates and 削除
' deletes, each reloading the grid. The whole table can be exported to, or replaced from, a
' Shift_JIS CSV file. The shared flag gbln変更 marks unsaved edits: value-change handlers set it,
' and every handler that sets the inputs itself clears it afterwards.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Text

Friend Class frm6015退職報償金CD

    ''' <summary>
    ''' Years-of-service key of the row picked by 選択. Delete and update locate the row with it
    ''' because the years box is disabled while that row is edited.
    ''' </summary>
    Private fstr_勤務年数 As String
    ''' <summary>
    ''' Maps a combo index to its "code:name" text and is built in Load in the same order as the
    ''' combo items. Key -1 maps to an empty string for no selection. 選択 uses it to find the combo
    ''' entry that matches a grid row.
    ''' </summary>
    Private hash階級コード As System.Collections.Hashtable
    ''' <summary>
    ''' Six quoted column names. Besides being the first line of each export, splitting it on commas
    ''' gives the field count (6) that import requires of the header and of every data line.
    ''' </summary>
    Private cstCSVHeader As String = """退職年度"",""階級コード"",""階級名"",""勤務年数(以上)"",""勤務年数(未満)"",""支払額"""
    ''' <summary>
    ''' Inclusive bounds checked on each imported CSV line; a value outside them is logged as an
    ''' error and that line is not imported.
    ''' </summary>
    Private Const cstIntMin算定年度 As Integer = 1964
    Private Const cstIntMax算定年度 As Integer = 9999
    Private Const cstIntMin階級コード As Integer = 1
    Private Const cstIntMax階級コード As Integer = 7
    Private Const cstIntMin勤務年数 As Integer = 1
    Private Const cstIntMax勤務年数 As Integer = 99
    Private Const cstIntMin支払額 As Integer = 1
    Private Const cstIntMax支払額 As Integer = 9999

    ''' --------------------------------------------
    ''' 処理概要   : キーイベント
    ''' 決定ボタン : KeyPreviewプロパティをTrueにする
    '''            : KeyDownイベント
    ''' 引数：sender Object型
    ''' 　　：e KeyEventArgs型
    ''' --------------------------------------------
    Private Sub frm6015退職報償金CD_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            ' Every key press is passed to the shared hard-copy routine; the header comment notes
            ' that KeyPreview must be True for keys to reach the form.
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : グリッドセット
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub fs_グリッドセット()
        Dim strSQL As String
        Dim MdbData As MdbAccess = New MdbAccess
        Dim Row As DataRow
        Dim Table As DataTable = Nothing
        Dim i As Integer

        Try

            ' Rebuilds the grid for the year in imdte_算定年度. Exceptions are rethrown so the calling
            ' button handler reports them, while Finally always disconnects and disposes the
            ' table.
            With Me
                'グリッドのクリア
                Call .pfgrd_退職.subClearItems()

                Try
                    '消防団DBへの接続
                    If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                        Call gs_システムエラー処理(Me.lbl_処理名.Text, "fs_グリッドセット", True, "")
                    End If

                    ' Joins each reward row to its grade name for the current brigade. The year is
                    ' compared as quoted text built from the date's four-digit year, so a date in
                    ' 2020 matches 算定年度 '2020'.
                    strSQL = "SELECT DISTINCT T_退職報償金コード.*,T_階級コード.階級名" _
                          & " FROM T_退職報償金コード,T_階級コード" _
                          & " WHERE T_退職報償金コード.階級コード = T_階級コード.階級コード" _
                          & " AND T_階級コード.消防団コード = " & MdbData.Sanitize(gstr消防団コード) _
                          & " AND 算定年度 = '" & MdbData.Sanitize(VB6Format(Me.imdte_算定年度.Value, "yyyy")) & "'"
                    Table = MdbData.Query(strSQL)

                    'データセット前にグリッドに行を追加
                    '追加する行の数は，データテーブルのレコード数
                    If Table.Rows.Count <> 0 Then
                        For i = 0 To Table.Rows.Count - 1
                            Row = Table.Rows(i)

                            Call .pfgrd_退職.Rows.Add()
                            ' The grade cell holds "code:name", the same format as the combo items
                            ' and the hash階級コード values, which is what lets 選択 find the matching
                            ' combo entry.
                            .pfgrd_退職.Rows(i).Cells("階級").Value = Row("階級コード") & ":" & Row("階級名")
                            .pfgrd_退職.Rows(i).Cells("勤務年数").Value = Row("勤務年数")
                            ' Amounts are shown with grouping commas, so 5000 displays as 5,000;
                            ' 選択 converts this text back with CDec.
                            .pfgrd_退職.Rows(i).Cells("金額").Value = Format(CInt(Row("退職金額")), "#,##0")
                        Next
                        .pfgrd_退職.Enabled = True
                        .cmd_選択.Enabled = True
                    Else
                        ' With no rows for the year, the grid and 選択 are disabled so no row can be
                        ' picked.
                        .pfgrd_退職.Enabled = False
                        .cmd_選択.Enabled = False
                    End If

                    Call .pfgrd_退職.ReDraw(True)
                    Call .pfgrd_退職.subClearSelection()
                Catch ex As Exception
                    Throw ex
                Finally
                    Call MdbData.DisConnect()
                    If Not (Table Is Nothing) Then Table.Dispose() : Table = Nothing
                End Try
            End With

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 階級の選択が変更されたとき
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cbo_階級_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_階級.SelectedIndexChanged

        ' Any change of grade, including one made by code, marks the form as having unsaved edits;
        ' handlers that set the combo themselves reset gbln変更 afterwards.
        Try
            '値が変更
            gbln変更 = True

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : クリアボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
        Dim intMsgBox処理 As Integer

        Try
            With Me

                '変更後の内容で必須項目が記入されていな場合，表示色を戻す
                Call gs_変更灰色(Me)

                '警告メッセージラベルのクリア
                .lbl_メッセージ.Text = ""

                ' With unsaved edits, MsgBox returns 7 (No) when the user declines to discard
                ' them, and the clear is abandoned; No is the default button.
                If gbln変更 = True Then
                    intMsgBox処理 = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    If intMsgBox処理 = 7 Then
                        Exit Sub
                    Else
                        gbln変更 = False
                    End If
                End If

                'グリッドのクリア
                Call .pfgrd_退職.subClearItems()

                ' Returns the form to its state before 表示: the year is editable again and the
                ' grid, inputs and edit buttons are off.
                .imdte_算定年度.Enabled = True
                .imdte_算定年度.Value = Nothing
                .imdte_算定年度.Focus()
                .cmd_表示.Enabled = True
                .cbo_階級.Enabled = False
                .imNum_勤務年数.Enabled = False
                .imNum_金額.Enabled = False
                .cmd_選択.Enabled = False
                .cmd_新規.Enabled = False
                .cmd_登録.Enabled = False
                .cmd_削除.Enabled = False
                .pfgrd_退職.Enabled = False

                .cbo_階級.SelectedIndex = -1
                .imNum_勤務年数.Value = 0
                .imNum_金額.Value = 0

                ' Resetting the combo and numeric boxes above fires their change handlers, which
                ' set gbln変更, so it is cleared again last.
                gbln変更 = False
            End With
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : コードメニューボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
        Dim intMsgBox処理 As Integer

        Try
            ' On No the user is sent to 登録 instead of leaving; on Yes the edits are dropped and
            ' the settings menu form replaces this one, which is closed and disposed.
            If gbln変更 = True Then
                intMsgBox処理 = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If intMsgBox処理 = 7 Then
                    Me.cmd_登録.Focus()
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

            frm6010設定メニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : メインメニューボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Dim intMsgBox処理 As Integer

        Try
            ' Same discard check as the code-menu button, but continuing opens the main menu form.
            If gbln変更 = True Then
                intMsgBox処理 = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If intMsgBox処理 = 7 Then
                    Me.cmd_登録.Focus()
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 削除ボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
        Dim intMsgBox処理 As Integer
        Dim strSQL As String
        Dim MdbData As MdbAccess = New MdbAccess

        Try

            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            ' The amount box is enabled only after 選択 or 新規 has opened a row for editing, so a
            ' disabled box means no row is selected.
            If Me.imNum_金額.Enabled = False Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If

            ' DefaultButton2 makes No the default; a result of 7 (No) cancels before any database
            ' access.
            intMsgBox処理 = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
            If intMsgBox処理 = 7 Then
                Exit Sub
            End If

            ' Both buttons are switched off before the delete and stay off after the grid reload,
            ' so a new 選択 is needed to edit again.
            Me.cmd_削除.Enabled = False
            Me.cmd_登録.Enabled = False

            Try
                '消防団DBへの接続
                If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_削除_Click", True, "")
                End If

                MdbData.BeginTransaction()

                ' The row key comes from the year box and from the first character of the combo
                ' text. That character is the single-digit grade code, since Load only reads codes
                ' 1 to 7. The years key is fstr_勤務年数, saved by 選択.
                strSQL = "DELETE FROM T_退職報償金コード" _
                       & " WHERE 算定年度 = '" & MdbData.Sanitize(VB6Format(Me.imdte_算定年度.Value, "yyyy")) & "'" _
                       & " AND 階級コード = " & MdbData.Sanitize(Me.cbo_階級.Text.Substring(0, 1)) _
                       & " AND 勤務年数 = " & MdbData.Sanitize(fstr_勤務年数)

                Call MdbData.Execute(strSQL)
                MdbData.Commit()

            Catch oExcept As Exception
                ' A failed delete is rolled back and rethrown to the outer handler, which reports
                ' it; Finally still disconnects.
                MdbData.RollBack()
                Throw oExcept
            Finally
                Call MdbData.DisConnect()
            End Try

            ' The grid is reloaded only after disconnecting, since fs_グリッドセット opens its own
            ' connection.
            Call fs_グリッドセット()

            '選択前の状態と同じにする
            Me.imNum_勤務年数.Enabled = False
            Me.imNum_金額.Enabled = False
            Me.cbo_階級.Enabled = False

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "削除しました。"

            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 新規ボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click
        Dim intMsgBox処理 As Integer

        Try

            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            If gbln変更 = True Then
                intMsgBox処理 = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If intMsgBox処理 = 7 Then
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

            ' Opens a blank entry. Grade and years become editable, unlike after 選択, and 削除 is
            ' off. Because cbo_階級 is enabled, 登録 takes its insert path with the duplicate check.
            Me.cmd_登録.Enabled = True
            Me.cmd_削除.Enabled = False
            Me.cbo_階級.Enabled = True
            Me.imNum_勤務年数.Enabled = True
            Me.imNum_金額.Enabled = True

            Me.cbo_階級.SelectedIndex = -1
            Me.imNum_勤務年数.Value = 0
            Me.imNum_金額.Value = 0

            Me.cbo_階級.Focus()

            ' Clearing the inputs fires the change handlers, so the dirty flag is reset only after
            ' them.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 選択ボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
        Dim mbln見つかった As Boolean
        Dim intMsgBox処理 As Integer

        Try

            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            If gbln変更 = True Then
                intMsgBox処理 = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If intMsgBox処理 = 7 Then
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

            ' A selected grid row is required; the values below are read from CurrentRow.
            If Me.pfgrd_退職.SelectedRows.Count < 1 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If

            '入力前の状態と同じにする
            Me.cbo_階級.Enabled = False
            ' Only the amount can be edited for an existing row; with cbo_階級 disabled, 登録 takes
            ' its update path.
            Me.imNum_勤務年数.Enabled = False
            Me.imNum_金額.Enabled = True

            Me.cmd_登録.Enabled = True
            Me.cmd_削除.Enabled = True
            Me.imNum_金額.Focus()

            ' Years are copied both into the box and, as text, into fstr_勤務年数, which later forms
            ' the key for delete and update.
            Me.imNum_勤務年数.Value = CDec(Me.pfgrd_退職.Item("勤務年数", Me.pfgrd_退職.CurrentRow.Index).Value)
            fstr_勤務年数 = Me.pfgrd_退職.Item("勤務年数", Me.pfgrd_退職.CurrentRow.Index).Value
            ' The grid amount text carries grouping commas, such as "5,000", which CDec converts
            ' to 5000.
            Me.imNum_金額.Value = CDec(Me.pfgrd_退職.Item("金額", Me.pfgrd_退職.CurrentRow.Index).Value)
            Me.cbo_階級.SelectedIndex = 0
            mbln見つかった = False

            ' From index 0, compares hash階級コード at the current combo index with the grid's
            ' "code:name" cell and advances until they match. With codes 7 down to 1 loaded, grade
            ' 5 is found at index 2. Indices 0 to 5 are checked; if none matches, the increments
            ' leave the combo at index 6.
            Do Until Me.cbo_階級.SelectedIndex > 5 Or mbln見つかった = True

                If Me.hash階級コード(Me.cbo_階級.SelectedIndex) = Me.pfgrd_退職.Item("階級", Me.pfgrd_退職.CurrentRow.Index).Value.ToString Then
                    mbln見つかった = True
                Else
                    Me.cbo_階級.SelectedIndex += 1
                End If
            Loop

            ' Setting the combo and numeric boxes fired their change handlers; the flag is cleared
            ' so that merely selecting a row does not count as an unsaved edit.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 登録ボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
        Dim intMsgBox処理 As Integer
        Dim strSQL As String
        Dim MdbData As MdbAccess = New MdbAccess
        Dim reg As DataRow
        Dim dttReg As DataTable = Nothing
        reg = Nothing

        ' Grade, years and amount are each required, with zero counting as not entered; the first
        ' missing one gets focus and stops the save.
        Try
            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            '未入力チェック
            If Me.cbo_階級.SelectedIndex = -1 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.cbo_階級.Focus()
                Exit Sub
            End If

            '未入力チェック
            If Me.imNum_勤務年数.Value = 0 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.imNum_勤務年数.Focus()
                Exit Sub
            End If

            '未入力チェック
            If Me.imNum_金額.Value = 0 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.imNum_金額.Focus()
                Exit Sub
            End If

            If Me.cbo_階級.SelectedIndex = -1 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.cbo_階級.Focus()
                Exit Sub
            End If

            '重複チェック
            If cbo_階級.Enabled = True Then
                ' An enabled grade combo means the entry came from 新規, so this branch inserts a
                ' new row after checking that the year, grade and years key is unused. The Else
                ' branch updates the amount of the row chosen by 選択.
                Try
                    '消防団DBへの接続
                    If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                        Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    ' Counts rows already holding this key; the years value comes from the input
                    ' box because a new entry has no fstr_勤務年数.
                    strSQL = "SELECT COUNT(*) AS 件数 FROM T_退職報償金コード" _
                     & " WHERE 算定年度 = '" & MdbData.Sanitize(VB6Format(Me.imdte_算定年度.Value, "yyyy")) & "' " _
                     & " AND 階級コード = " & MdbData.Sanitize(Me.cbo_階級.Text.Substring(0, 1)) _
                     & " AND 勤務年数 = " & Me.imNum_勤務年数.Value

                    dttReg = MdbData.Query(strSQL)

                    'データ数が０なら新規入力へ
                    If dttReg.Rows(0).Item("件数") <> 0 Then
                        ' A nonzero count rejects the entry. Exit Sub inside the Try still runs
                        ' the inner Finally, which disconnects, and the outer Finally, which
                        ' restores the cursor and re-enables the form.
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "算定年度，階級，勤務年数が重複しています。修正して下さい。"
                        Me.cbo_階級.Focus()
                        gbln変更 = False
                        Exit Sub
                    End If

                    dttReg.Dispose()
                    dttReg = Nothing

                    ' Confirmation is asked with the connection open but before BeginTransaction,
                    ' so answering No only disconnects.
                    intMsgBox処理 = MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
                    If intMsgBox処理 = 7 Then
                        Exit Sub
                    End If

                    MdbData.BeginTransaction()
                    ' The form is disabled during the write; the outer Finally re-enables it and
                    ' restores the cursor on every exit.
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Me.Enabled = False

                    ' 99999 has five digits and cannot equal a four-digit year written by this
                    ' form, so the query returns an empty table that only supplies the column
                    ' layout for NewRow.
                    strSQL = "SELECT * FROM T_退職報償金コード" _
                             & " WHERE 算定年度" _
                             & " = '" & 99999 & "' "
                    dttReg = MdbData.Query(strSQL)

                    'レコード作成
                    reg = dttReg.NewRow

                    'データセット
                    reg.Item("算定年度") = VB6Format(Me.imdte_算定年度.Value, "yyyy")
                    reg.Item("階級コード") = Me.cbo_階級.Text.Substring(0, 1)
                    reg.Item("勤務年数") = Me.imNum_勤務年数.Value
                    reg.Item("退職金額") = Me.imNum_金額.Value
                    reg.Item("更新年月日") = Today
                    dttReg.Rows.Add(reg)

                    'レコード追加処理
                    Call MdbData.SetTable(dttReg, "T_退職報償金コード", 1, "")

                    dttReg.Dispose()
                    dttReg = Nothing

                    ' Commit runs only after SetTable succeeds; any exception above rolls back and
                    ' is rethrown to the outer handler.
                    MdbData.Commit()

                Catch oExcept As Exception
                    MdbData.RollBack()
                    Throw oExcept
                Finally
                    Call MdbData.DisConnect()
                    If Not (dttReg Is Nothing) Then dttReg.Dispose() : dttReg = Nothing
                End Try
                ' After a successful insert, 新規 is enabled so another entry can be started at
                ' once.
                Me.cmd_新規.Enabled = True
            Else
                ' Update path: grade and years are locked, so only the amount and the update date
                ' change.
                intMsgBox処理 = MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
                If intMsgBox処理 = 7 Then
                    Exit Sub
                End If
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Me.Enabled = False
                Try
                    '消防団DBへの接続
                    If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                        Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    MdbData.BeginTransaction()

                    strSQL = "SELECT * FROM T_退職報償金コード" _
                           & " WHERE 算定年度 = '" & MdbData.Sanitize(VB6Format(Me.imdte_算定年度.Value, "yyyy")) & "'" _
                           & " AND 階級コード = " & MdbData.Sanitize(Me.cbo_階級.Text.Substring(0, 1)) _
                           & " AND 勤務年数 = " & MdbData.Sanitize(fstr_勤務年数)

                    ' The key comes from the row chosen by 選択, so the query is expected to return
                    ' that row, and Rows(0) receives the new amount and today's date.
                    dttReg = MdbData.Query(strSQL)

                    'データセット
                    dttReg.Rows(0).Item("退職金額") = Me.imNum_金額.Value
                    dttReg.Rows(0).Item("更新年月日") = Today

                    'レコード更新処理
                    Call MdbData.SetTable(dttReg, "T_退職報償金コード", 2, "")

                    dttReg.Dispose()
                    dttReg = Nothing

                    MdbData.Commit()
                Catch oExcept As Exception
                    MdbData.RollBack()
                    Throw oExcept
                Finally
                    Call MdbData.DisConnect()
                    If Not (dttReg Is Nothing) Then dttReg.Dispose() : dttReg = Nothing
                End Try
            End If

            ' On either path the grid is reloaded and the inputs locked again, returning to the
            ' state before 選択 or 新規.
            Call fs_グリッドセット()
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "登録しました。"
            Me.imNum_勤務年数.Enabled = False
            Me.imNum_金額.Enabled = False
            Me.cbo_階級.Enabled = False
            Me.cmd_登録.Enabled = False
            Me.cmd_削除.Enabled = False
            gbln変更 = False


        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 表示ボタンクリック時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub cmd_表示_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_表示.Click

        ' The year is required. Once the grid is loaded, the year box is locked and 表示 disabled,
        ' so every later edit applies to this year until クリア.
        Try

            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            '未入力チェック
            If Me.imdte_算定年度.Value Is Nothing Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"

                Me.imdte_算定年度.Focus()
                Exit Sub
            End If

            'グリッドセット
            Call Me.fs_グリッドセット()

            Me.imdte_算定年度.Enabled = False
            Me.cmd_新規.Enabled = True
            Me.cmd_クリア.Enabled = True
            ' Focus goes to 選択 when the year has rows, otherwise to 新規 to start the first entry.
            If Me.pfgrd_退職.Rows.Count > 0 Then
                Me.cmd_選択.Focus()
            Else
                Me.cmd_新規.Focus()
            End If
            Me.cmd_表示.Enabled = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' --------------------------------------------
    ''' 処理概要   : フォーム表示時の処理
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub frm6015退職報償金CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strSQL階級 As String
        Dim strSQL As String
        Dim MdbData As MdbAccess = New MdbAccess
        '算定年度取得用
        Dim dttSdn As DataTable = Nothing
        Dim dttKaikyu As DataTable = Nothing
        Dim i As Integer

        Try

            Call gs_センターフォーム(Me)

            '画面ヘッダー部の設定
            Call gs_画面ヘッダー作成(Me)

            Try
                '消防団DBへの接続
                If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "frm6015退職報償金CD_Load", True, "")
                End If

                ' The highest stored 算定年度 preselects the year box: "2020" becomes the date
                ' 2020/04/01. An empty table gives no maximum and the box is left as it is.
                strSQL = "SELECT max(算定年度) as 最大値 FROM T_退職報償金コード "
                dttSdn = MdbData.Query(strSQL)

                If Not IsDBNullEx(dttSdn.Rows(0).Item("最大値")) Then
                    Me.imdte_算定年度.Value = CDate(dttSdn.Rows(0).Item("最大値").ToString & "/04/01")
                End If

                dttSdn.Dispose()
                dttSdn = Nothing


                ' Grades 1 to 7 of the current brigade, highest code first, so combo index 0 holds
                ' the top code.
                strSQL階級 = "SELECT distinct * FROM T_階級コード WHERE 階級コード >= 1 AND 階級コード <= 7 AND 消防団コード = " & MdbData.Sanitize(gstr消防団コード) _
                     & " order by 階級コード desc"
                dttKaikyu = MdbData.Query(strSQL階級)

                Me.cbo_階級.SelectedIndex = -1
                ' hash階級コード is rebuilt here. Key -1 maps to an empty string to match the
                ' unselected combo, and each later key equals the index of the combo item added in
                ' the same iteration.
                hash階級コード = New System.Collections.Hashtable
                Call hash階級コード.Add(CInt(-1), "")

                If dttKaikyu.Rows.Count <> 0 Then
                    For i = 0 To dttKaikyu.Rows.Count - 1
                        Me.cbo_階級.Items.Add(dttKaikyu.Rows(i).Item("階級コード") & ":" & dttKaikyu.Rows(i).Item("階級名"))
                        Call hash階級コード.Add(i, dttKaikyu.Rows(i).Item("階級コード") & ":" & dttKaikyu.Rows(i).Item("階級名"))
                    Next
                End If

            Catch ex As Exception
                Throw ex
            Finally
                Call MdbData.DisConnect()
                If Not (dttSdn Is Nothing) Then dttSdn.Dispose() : dttSdn = Nothing
                If Not (dttKaikyu Is Nothing) Then dttKaikyu.Dispose() : dttKaikyu = Nothing
            End Try

            '画面初期化
            'グリッドのクリア
            Call Me.pfgrd_退職.subClearItems()


            ' Initial state: among the inputs only the year box is usable until a year is
            ' displayed.
            Me.imdte_算定年度.Enabled = True
            Me.cmd_選択.Enabled = False
            Me.cbo_階級.Enabled = False
            Me.imNum_勤務年数.Enabled = False
            Me.imNum_金額.Enabled = False
            Me.cmd_新規.Enabled = False
            Me.cmd_登録.Enabled = False
            Me.cmd_削除.Enabled = False
            Me.cmd_クリア.Enabled = False
            Me.pfgrd_退職.Enabled = False

            Me.cbo_階級.SelectedIndex = -1
            Me.imNum_勤務年数.Value = 0
            Me.imNum_金額.Value = 0

            ' Assigning the input values above fires the change handlers, so the dirty flag is
            ' cleared last.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' --------------------------------------------
    ''' 処理概要   : 金額が変更されたとき
    ''' 戻り値 : なし
    ''' 備考   : 
    ''' --------------------------------------------
    Private Sub imNum_金額_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imNum_金額.ValueChanged

        ' Any amount change, including one made by code, flags unsaved edits, which クリア, 新規, 選択,
        ' the menu buttons and file import check for.
        Try
            '値が変更
            gbln変更 = True

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Exports every reward row of the current brigade to a timestamped CSV in the CSV folder under
    ''' the application directory. Each row's upper service-year bound is filled from the next row
    ''' of the same year and grade.
    ''' </summary>
    Private Sub cmd_ファイル出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ファイル出力.Click

        Dim strSQL As String
        Dim str処理名 As String = "CSV"
        Dim MdbData As MdbAccess = New MdbAccess
        Dim dt退職 As DataTable = Nothing
        Dim dr退職1 As DataRow = Nothing
        Dim dr退職2 As DataRow = Nothing
        Dim i As Integer

        Dim strFile名称 As String
        Dim str拡張子 As String = ".csv"
        Dim strFile格納場所 As String
        Dim strCSV出力ファイル As String

        strFile格納場所 = My.Application.Info.DirectoryPath

        Try
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The form is disabled before the confirmation; answering No exits through Finally,
            ' which re-enables it.
            Me.Enabled = False

            If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                Exit Sub
            End If

            'アプリケーションフォルダ内のフォルダ"CSV"を検索
            If System.IO.Directory.Exists(strFile格納場所 & "\" & str処理名 & "\") = False Then
                'フォルダが見つからない場合
                System.IO.Directory.CreateDirectory(strFile格納場所 & "\" & str処理名 & "\")
            End If

            ' The file name joins the brigade name with a timestamp to the second, so each export
            ' creates a new file.
            strFile名称 = gstr消防団名 & "_退職報償金" & VB6Format(Now, "yyyyMMddHHmmss") & str拡張子
            Try
                '消防団DBへの接続
                If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_ファイル出力_Click", True, "")
                End If


                ' 至勤務年数 starts as an empty string column and is filled below. Rows are sorted by
                ' year, grade and years, so the rows of each group are adjacent.
                strSQL = "SELECT 算定年度 AS 退職年度, T_退職報償金コード.階級コード AS 階級コード, 階級名, 勤務年数 AS 自勤務年数, """" AS 至勤務年数, 退職金額 AS 支払額" _
                       & " FROM T_退職報償金コード, T_階級コード WHERE T_退職報償金コード.階級コード = T_階級コード.階級コード " _
                       & " AND T_階級コード.消防団コード = " & MdbData.Sanitize(gstr消防団コード) _
                       & " ORDER BY 算定年度, T_退職報償金コード.階級コード, 勤務年数 "

                dt退職 = MdbData.Query(strSQL)

            Catch ex As Exception
                Throw ex
            Finally
                Call MdbData.DisConnect()
            End Try

            '自 = 自分の行の勤務年数　・　至 = 同じ年度・階級の次の行の勤務年数

            dr退職2 = Nothing
            ' Walking backwards, dr退職2 is the row after dr退職1; when both share year and grade, the
            ' current row's upper bound becomes the next row's lower bound. Rows with years 1, 5
            ' and 10 for one year and grade get bounds 5, 10 and empty. The last row of each group
            ' keeps the empty string.
            For i = dt退職.Rows.Count - 1 To 0 Step -1
                dr退職1 = dt退職.Rows(i)

                If dr退職2 Is Nothing _
                OrElse (dr退職1("退職年度") <> dr退職2("退職年度") _
                Or dr退職1("階級コード") <> dr退職2("階級コード")) Then
                Else
                    dr退職1("至勤務年数") = dr退職2("自勤務年数")
                End If
                dr退職2 = dt退職.Rows(i)
            Next

            strCSV出力ファイル = strFile格納場所 & "\" & str処理名 & "\" & strFile名称
            Call writeDataTableToCSV(dt退職, strCSV出力ファイル)

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "処理が終了しました。"
            MessageBox.Show("退職報償金一覧ﾃﾞｰﾀはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称・場所に作成されました。" & vbCr & vbCr _
                     & "退職報償金一覧ﾃﾞｰﾀ： " & strCSV出力ファイル, "退職報償金一覧", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            If Not (dt退職 Is Nothing) Then dt退職.Dispose() : dt退職 = Nothing
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Writes the header constant and then one comma-joined line per row in Shift_JIS, overwriting
    ''' any existing file. Only 階級名 passes through DQ; the other fields are written as they are.
    ''' </summary>
    Private Sub writeDataTableToCSV(ByVal dt As DataTable, ByVal strFilePath As String)

        Dim dr As DataRow
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim strCSV行 As String
        Dim swCSV As StreamWriter = Nothing

        Try

            swCSV = New StreamWriter(strFilePath, False, enc)
            strCSV行 = cstCSVHeader
            Call swCSV.WriteLine(strCSV行)

            For Each dr In dt.Rows
                strCSV行 = dr("退職年度") & ","
                strCSV行 = strCSV行 & dr("階級コード") & ","
                strCSV行 = strCSV行 & DQ(dr("階級名")) & ","
                strCSV行 = strCSV行 & dr("自勤務年数") & ","
                strCSV行 = strCSV行 & dr("至勤務年数") & ","
                strCSV行 = strCSV行 & dr("支払額")
                swCSV.WriteLine(strCSV行)
            Next

            Call swCSV.Close()
            swCSV = Nothing

        Catch ex As Exception
            ' Errors go back to the export handler. Finally disposes the given table and closes
            ' the writer if the normal Close was not reached.
            Throw ex
        Finally
            'DataTable破棄
            If Not (dt Is Nothing) Then dt.Dispose() : dt = Nothing
            'StreamWriter破棄
            If Not (swCSV Is Nothing) Then swCSV.Close() : swCSV = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the whole table with the contents of a chosen CSV file inside one transaction.
    ''' Existing rows are deleted, valid lines inserted and every problem written to an error log.
    ''' Any logged error rolls everything back, including the delete.
    ''' </summary>
    Private Sub cmd_ファイル取込_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ファイル取込.Click

        Dim blnError As Boolean
        Dim blnSetEnabled As Boolean
        Dim blnResetEnabled As Boolean
        Dim intPer As Integer
        Dim intProgress As Integer
        Dim int取込行数 As Integer
        Dim int勤務年数 As Integer
        Dim int退職金額 As Integer
        Dim intLine As Integer
        Dim int階級コード As Integer
        Dim tmp() As String
        Dim strDESUpdate As String
        Dim str算定年度 As String
        Dim MdbData As MdbAccess
        Dim dttReg As DataTable
        Dim enc As System.Text.Encoding
        'ファイル読み込み中はフォームを操作できなくする
        Dim H As Hashtable
        Dim OFD As New OpenFileDialog
        Dim reader As StreamReader
        Dim strFile格納場所 As String
        Dim strCSV行 As String
        Dim strErrMsg As String
        Dim strエラーLogFile名 As String
        Dim str処理名 As String = "CSV"
        MdbData = New MdbAccess
        reader = Nothing
        Dim swエラーログ As StreamWriter = Nothing
        int取込行数 = 0
        enc = System.Text.Encoding.GetEncoding("Shift_JIS")
        strErrMsg = ""
        strCSV行 = ""
        strFile格納場所 = My.Application.Info.DirectoryPath
        dttReg = Nothing
        H = New Hashtable
        blnResetEnabled = False
        blnSetEnabled = False

        Dim intWork算定年度 As Integer
        Dim dtmStart As Date
        Dim ctrl As Control

        Try

            '変更後の内容で必須項目が記入されていな場合，表示色を戻す
            Call gs_変更灰色(Me)

            '警告メッセージラベルのクリア
            Me.lbl_メッセージ.Text = ""

            ' If the user answers No to discarding unsaved edits, the import is abandoned.
            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    gbln変更 = False
                End If
            End If

            OFD.InitialDirectory = strFile格納場所 & "\" & str処理名 & "\"
            OFD.Filter = "CSVファイル(*.csv)|*.csv"
            OFD.Title = "報償金一覧ﾃﾞｰﾀﾌｧｲﾙを選択して下さい"
            OFD.RestoreDirectory = True

            ' Creates the CSV folder so the file dialog can open in it.
            If System.IO.Directory.Exists(strFile格納場所 & "\" & str処理名 & "\") = False Then
                'フォルダが見つからない場合
                System.IO.Directory.CreateDirectory(strFile格納場所 & "\" & str処理名 & "\")
            End If

            If OFD.ShowDialog <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' Next, each top-level control's Enabled state is saved under its name and the control
            ' disabled, and blnSetEnabled records that a restore is needed. The message label is
            ' re-enabled so the progress text stays readable.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            'その場にあるコントロールのEnabled状態を記録しDisable状態にする
            For Each ctrl In Me.Controls
                H.Add(ctrl.Name, ctrl.Enabled)
                ctrl.Enabled = False
            Next
            blnSetEnabled = True

            lbl_メッセージ.Enabled = True

            dtmStart = Now

            Try

                '消防団DBへの接続
                If Not MdbData.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_ファイル取込_Click", True, "")
                End If

                MdbData.BeginTransaction()

                reader = New StreamReader(OFD.FileName, enc)

                ' The first pass only counts lines, header included, for the progress percentage;
                ' the file is then reopened to read from the start.
                intProgress = 0

                Do Until reader.EndOfStream
                    intProgress = intProgress + 1
                    strCSV行 = reader.ReadLine() 'ファイルを1行ずつ読み込む
                Loop

                Call reader.Close()

                reader = New StreamReader(OFD.FileName, enc)
                ' The error log goes to the backup folder under the application directory with a
                ' timestamped name; it is deleted when the import succeeds.
                strエラーLogFile名 = strFile格納場所 & "\backup\退職報償金一覧CSV取り込みエラー" & VB6Format(Now, "yyyyMMddHHmmss") & ".txt"

                swエラーログ = New StreamWriter(strエラーLogFile名, False, enc)
                Call swエラーログ.WriteLine("対象ファイル名：" & OFD.FileName)
                intLine = 1

                'ヘッダーは飛ばす
                strCSV行 = reader.ReadLine() 'ファイルを1行ずつ読み込む
                ' A file with no lines returns Nothing here and goes to the rollback branch at the
                ' end without deleting anything.
                If Not strCSV行 Is Nothing Then
                    'CSV行を項目ごとにArrayに分解する
                    tmp = strCSV行.Split(","c)
                    'レコード数幅チェック
                    If tmp.Length <> cstCSVHeader.Split(","c).Length Then
                        int取込行数 = int取込行数 + 1
                        strErrMsg = "ヘッダの要素数は" & cstCSVHeader.Split(","c).Length & "である必要があります。"
                        Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                    End If

                    '既存データをクリア
                    strDESUpdate = " DELETE FROM T_退職報償金コード"
                    ' Every existing row is deleted before import. The delete is inside the
                    ' transaction, so a rollback on any error restores those rows.
                    Call MdbData.Execute(strDESUpdate)

                    ' int取込行数 counts logged errors, not imported lines; zero here means the header
                    ' passed.
                    If int取込行数 = 0 Then

                        If intProgress < 10 Then
                            intPer = 1
                        Else
                            intPer = CInt(intProgress / 10)
                        End If

                        Call gs_変更灰色(Me)
                        lbl_メッセージ.Text = "ファイル取込中です。しばらくお待ち下さい。･･･ 0%終了"
                        lbl_メッセージ.Refresh()

                        ' Reading stops at end of file or once more than 20 errors, that is 21,
                        ' have been logged.
                        Do Until reader.EndOfStream Or int取込行数 > 20

                            intLine = intLine + 1
                            strCSV行 = reader.ReadLine() 'ファイルを1行ずつ読み込む

                            ' This is a plain comma split, so a field containing a comma changes
                            ' the field count and fails the width check.
                            tmp = strCSV行.Split(","c)
                            'レコード数幅チェック
                            If tmp.Length <> cstCSVHeader.Split(","c).Length Then
                                int取込行数 = int取込行数 + 1
                                strErrMsg = "データの要素数は" & cstCSVHeader.Split(","c).Length & "である必要があります。"
                                Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                            Else
                                ' Each failed field is logged and counted separately, so one line
                                ' can add up to four errors. 階級名 and the upper years bound are
                                ' neither checked nor stored.
                                blnError = False
                                '入力チェック

                                str算定年度 = tmp(0).Trim
                                ' A year that fails TryParse or lies outside 1964–9999 rejects the
                                ' line. The trimmed text, not the parsed number, is stored: " 2020
                                ' " is stored as "2020".
                                If Not Integer.TryParse(str算定年度, intWork算定年度) OrElse intWork算定年度 < cstIntMin算定年度 OrElse intWork算定年度 > cstIntMax算定年度 Then
                                    blnError = True
                                    int取込行数 = int取込行数 + 1
                                    strErrMsg = "項目1: 退職年度は" & cstIntMin算定年度 & "～" & cstIntMax算定年度 & "の数字である必要があります。"
                                    Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                                End If

                                If Not Integer.TryParse(tmp(1).Trim, int階級コード) OrElse int階級コード < cstIntMin階級コード OrElse int階級コード > cstIntMax階級コード Then
                                    blnError = True
                                    int取込行数 = int取込行数 + 1
                                    strErrMsg = "項目2: 階級コードは" & cstIntMin階級コード & "～" & cstIntMax階級コード & "の数字である必要があります。"
                                    Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                                End If

                                ' 項目3: 階級名 はチェックしない

                                If Not Integer.TryParse(tmp(3).Trim, int勤務年数) OrElse int勤務年数 < cstIntMin勤務年数 OrElse int勤務年数 > cstIntMax勤務年数 Then
                                    blnError = True
                                    int取込行数 = int取込行数 + 1
                                    strErrMsg = "項目4: 勤務年数は" & cstIntMin勤務年数 & "～" & cstIntMax勤務年数 & "の数字である必要があります。"
                                    Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                                End If

                                ' 項目5: 勤務年数(未満) はチェックしない

                                If Not Integer.TryParse(tmp(5).Trim, int退職金額) OrElse int退職金額 < cstIntMin支払額 OrElse int退職金額 > cstIntMax支払額 Then
                                    blnError = True
                                    int取込行数 = int取込行数 + 1
                                    strErrMsg = "項目6: 支払額は" & cstIntMin支払額 & "～" & cstIntMax支払額 & "の数字である必要があります。"
                                    Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                                End If

                                ' A line with any invalid field is skipped; Continue Do also skips
                                ' the progress update.
                                If blnError Then
                                    Continue Do
                                End If

                                '取り込み処理
                                strDESUpdate = "SELECT * FROM T_退職報償金コード" _
                                             & " WHERE 算定年度 = '" & MdbData.Sanitize(str算定年度) & "'" _
                                             & " AND 階級コード = " & MdbData.Sanitize(int階級コード) _
                                             & " AND 勤務年数 = " & MdbData.Sanitize(int勤務年数)

                                ' Since the table was emptied at the start, a match can only be a
                                ' key inserted earlier from this same file.
                                dttReg = MdbData.Query(strDESUpdate)

                                Select Case dttReg.Rows.Count
                                    ' The empty result table gains one row, which is filled and
                                    ' written with SetTable mode 1, the same mode the manual
                                    ' insert uses.
                                    Case 0
                                        Call dttReg.Rows.Add()
                                        '算定年度に追加
                                        dttReg.Rows(0).Item("算定年度") = str算定年度
                                        dttReg.Rows(0).Item("階級コード") = int階級コード
                                        dttReg.Rows(0).Item("勤務年数") = int勤務年数
                                        dttReg.Rows(0).Item("退職金額") = int退職金額
                                        dttReg.Rows(0).Item("更新年月日") = Today
                                        Call MdbData.SetTable(dttReg, "T_退職報償金コード", 1, "")
                                    Case 1
                                        ' A repeated year, grade and years key is logged as an
                                        ' error, which later makes the whole import roll back.
                                        int取込行数 = int取込行数 + 1
                                        strErrMsg = "重複データが存在します。"
                                        Call writeErrorMessage(swエラーログ, intLine, strErrMsg, strCSV行)
                                End Select

                                If intLine Mod intPer = 0 Then
                                    lbl_メッセージ.Text = "ファイル取込中です。しばらくお待ち下さい。･･･ " & VB6Format(intLine * 100 / intProgress, "0") & "%終了"
                                    lbl_メッセージ.Refresh()
                                End If
                                ' DoEvents lets the label repaint during the loop, and the wait
                                ' cursor is set again after message processing.
                                Application.DoEvents()
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                            End If

                        Loop

                    End If

                    Call reader.Close() : reader = Nothing
                    Call swエラーログ.Close() : swエラーログ = Nothing

                    ' Any logged error rolls back the deletes and inserts, reports the log file
                    ' and opens it in Notepad. With no errors, the log is removed and the
                    ' transaction committed.
                    If int取込行数 > 0 Then
                        Call gs_変更灰色(Me)
                        Me.lbl_メッセージ.Text = ""
                        MdbData.RollBack()
                        MessageBox.Show("ファイルの取込に失敗しました。退職報償金一覧ファイルに誤りがあります。" & vbCrLf & _
                                        "詳細は以下のファイルを参照して下さい。" & vbCrLf & _
                                        "対象ファイル名：" & strエラーLogFile名, "退職報償金一覧")
                        System.Diagnostics.Process.Start("Notepad", """" & strエラーLogFile名 & """")
                    Else
                        If System.IO.File.Exists(strエラーLogFile名) Then
                            System.IO.File.Delete(strエラーLogFile名)
                        End If

                        Call gs_変更灰色(Me)
                        Me.lbl_メッセージ.Text = "ファイル取込を完了しました。"
                        MdbData.Commit()
                    End If
                Else
                    ' Empty file: nothing was changed, and the rollback only closes the
                    ' transaction.
                    MdbData.RollBack()
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "ファイルが読み込めません。確認して下さい。"
                End If

            Catch oExcept As Exception
                ' Unexpected exceptions roll back and are rethrown to the outer handler; Finally
                ' disconnects and closes the reader and the log.
                MdbData.RollBack()
                Throw oExcept
            Finally
                Call MdbData.DisConnect()
                If Not (dttReg Is Nothing) Then dttReg.Dispose() : dttReg = Nothing
                If Not (reader Is Nothing) Then reader.Close() : reader = Nothing
                If Not (swエラーログ Is Nothing) Then swエラーログ.Close() : swエラーログ = Nothing
            End Try

            ' Controls below get back the Enabled values saved before the import, and
            ' blnResetEnabled then keeps Finally from doing it a second time.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            'その場にあるコントロールのEnabled状態を記録したものに戻す
            For Each ctrl In Me.Controls
                If H.ContainsKey(ctrl.Name) Then
                    ctrl.Enabled = CType(H.Item(ctrl.Name), Boolean)
                End If
            Next

            blnResetEnabled = True

            ' cmd_表示 is disabled only while a year is displayed, so the grid is reloaded only in
            ' that case, to show the imported data.
            If Me.cmd_表示.Enabled = False Then
                Call fs_グリッドセット()
            End If
            Me.imNum_勤務年数.Enabled = False
            Me.imNum_金額.Enabled = False
            Me.cbo_階級.Enabled = False
            Me.cmd_登録.Enabled = False
            Me.cmd_削除.Enabled = False
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' If an exception skipped the normal restore, the saved Enabled states are put back
            ' here so the form is not left disabled.
            If blnSetEnabled AndAlso Not blnResetEnabled Then
                For Each ctrl In Me.Controls
                    If H.ContainsKey(ctrl.Name) Then
                        ctrl.Enabled = CType(H.Item(ctrl.Name), Boolean)
                    End If
                Next
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Each error takes two log lines: "行&lt;n&gt;:&lt;message&gt;", then the raw CSV line followed
    ''' by an extra blank line.
    ''' </summary>
    Private Sub writeErrorMessage(ByRef swエラーログ As System.IO.StreamWriter, ByVal intLineNo As Integer, ByVal strエラーメッセージ As String, ByVal strData As String)
        Call swエラーログ.WriteLine("行" & intLineNo & ":" & strエラーメッセージ)
        Call swエラーログ.WriteLine(strData & vbCrLf)
    End Sub

    Private Sub pfgrd_退職_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_退職.DoubleClick

        Try
            ' Double-clicking a grid row behaves exactly like pressing 選択.
            Call cmd_選択_Click(cmd_選択, New System.EventArgs())

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' -----------------------------------------------------
    '''   機能：閉じるボタン（Close button)を使用不可にする
    ''' -----------------------------------------------------
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'WM_SYSCOMMAND     = &H112
        'SC_CLOSE         = &HF060
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            ' A system close command, from the title-bar button, the system menu or Alt+F4, is not
            ' passed to the base WndProc, so the form stays open and a message is shown instead.
            ' The low four bits of WParam are masked off before the comparison. Leaving works only
            ' through the menu buttons, which check for unsaved edits.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            ' All other messages are handled normally.
            MyBase.WndProc(m)
        End If
    End Sub

    Private Sub imNum_勤務年数_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imNum_勤務年数.ValueChanged

        ' Years changes mark unsaved edits, as the amount and grade handlers do.
        Try
            '値が変更
            gbln変更 = True

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub
End Class
