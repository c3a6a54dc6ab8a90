' Maintains the rank-code table T_階級コード for the current brigade code gstr消防団コード. Load fills the
' base-rank combo with codes 1 to 7, builds an index-to-code hashtable and then calls fs_グリッドセット
' to list every rank except code 9. Selecting a row copies it into the editors, and whether
' imtxt_コード is left enabled decides later whether Register inserts or updates. Delete, Register
' and the menu buttons all read the shared gbln変更 flag, which the editors' change handlers set and
' each completed action clears. Register also reports, through text files and message boxes, any
' members whose data needs reprocessing after a change.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frm6012階級CD
    Inherits System.Windows.Forms.Form
    '------------------------------------------------------------------------------------------------
    '   機能：    階級コードテーブル更新用モジュール
    '
    '   名称：    frm6012階級CD
    '
    '   機能説明：メインメニュー、コードメニュー、削除、新規、登録、選択
    '             階級名、コード、基本階級、使用区分フラグを表示
    '
    '------------------------------------------------------------------------------------------------

    '参照コード名称格納HAST宣言(キーによる検索を可能にする)
    Private hash階級コード As Collections.Hashtable
    ''' <summary>
    ''' Parallel to the usage combo: key -1 holds an empty string for "no selection", and keys 0 and
    ''' 1 hold "有" and "無", matching the order in which Load adds the combo items.
    ''' </summary>
    Private hash使用区分コード As Collections.Hashtable

    '呼出し元-combo基本階級コード index_change

    Private Sub cbo_基本階級_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_基本階級.SelectedIndexChanged

        Dim i As Integer
        ' Copies the usage setting of the chosen base rank into cbo_使用区分. The combo index is
        ' mapped to a rank code through hash階級コード. The grid is then scanned for the first row
        ' whose two-digit code equals that code. For example, index 0 maps to the highest code
        ' Load read, say 7, and matches the grid row "07". If no grid row matches, cbo_使用区分 is
        ' left unchanged.
        Try

            '更新ボタンの制御
            gbln変更 = True
            '使用区分の明示
            For i = 0 To pfgrd_階級.RowCount - 1
                ' Substring(0, 2) relies on fs_グリッドセット always formatting codes as two digits, so
                ' "03" becomes 3 and compares numerically with the hashtable value.
                If CInt(pfgrd_階級.Item("コード", i).Value.ToString.Substring(0, 2)) = CInt(hash階級コード.Item(cbo_基本階級.SelectedIndex)) Then
                    If pfgrd_階級.Item("使用区分", i).Value = "有" Then
                        cbo_使用区分.Text = "有"
                    Else
                        cbo_使用区分.Text = "無"
                    End If
                    ' Stops at the first match, so at most one row is copied even if the grid held
                    ' duplicates.
                    Exit For
                End If

            Next i
            Exit Sub

        Catch ex As Exception
            ' Errors go to the shared handler with False; the same call pattern appears in every
            ' event handler in this form.
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub


    ''' <summary>
    ''' Marks the form as changed. This also fires when code sets SelectedIndex or Text, which is
    ''' why cmd_新規 and cmd_選択 clear gbln変更 at their end.
    ''' </summary>
    Private Sub cbo_使用区分_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_使用区分.SelectedIndexChanged

        Try

            '更新ボタンの制御
            gbln変更 = True

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Reloads the grid from the database. Each grid row shows a two-digit code, the rank name,
    ''' "base code:base name" and "有"/"無" for the usage flag. When there are no rows, the grid and
    ''' the select button are disabled. Exceptions are rethrown to the caller, whose own catch
    ''' reports them. The connection and the table are released in all cases.
    ''' </summary>
    Private Sub fs_グリッドセット()
#Enable Warning IDE1006 ' 命名スタイル

        Dim dbmsAdo As MdbAccess = New MdbAccess()
        Dim col As DataRow
        Dim sql As String
        Dim rsTable As DataTable = Nothing

        Try
            Dim r As Integer
            Dim lngIdx As Integer

            'データグリッドのデータをクリア
            pfgrd_階級.subClearItems()

            '階級コードを取得
            sql = "SELECT DISTINCT T_階級コード.*,T_階級コード2.階級名 AS 階級名2 FROM T_階級コード,T_階級コード as T_階級コード2 "
            ' The table is joined to itself under the alias T_階級コード2 to fetch the base rank's
            ' name. Because the join is in the WHERE clause, a rank whose base code matches no
            ' rank row does not appear. The brigade filter applies only to the first alias.
            sql = sql & "WHERE T_階級コード.消防団コード = " & gstr消防団コード & " AND "
            sql = sql & "T_階級コード.基本階級コード = T_階級コード2.階級コード order by T_階級コード.階級コード"

            If Not dbmsAdo.ConnectCurrentDB(gstr消防団DB名称) Then
                gs_システムエラー処理(lbl_処理名.Text, "fs_グリッドセット", True, "")
            End If

            rsTable = dbmsAdo.Query(sql)

            If rsTable.Rows.Count <> 0 Then
                'データグリッドに編集データをロード
                For r = 0 To rsTable.Rows.Count - 1
                    col = rsTable.Rows(r)
                    ' Rows whose code compares equal to 9 are never shown. Register also refuses
                    ' "09", so that code cannot be reached from this form.
                    If col.Item("階級コード") <> "9" Then           'コード９以外は全部表示
                        With pfgrd_階級
                            lngIdx = .Rows.Add()
                            With .Rows(lngIdx)
                                ' Trims and converts to an integer before formatting, so a stored
                                ' "3" is shown as "03". Later Select Case checks depend on this
                                ' shape.
                                .Cells("コード").Value = VB6Format(CInt(col.Item("階級コード").ToString.Trim), "00")
                                .Cells("条例階級").Value = col.Item("階級名")
                                ' Builds the same "code:name" text that Load puts into cbo_基本階級.
                                ' cmd_選択 relies on this when it matches the combo text against
                                ' this cell.
                                .Cells("基準階級").Value = col.Item("基本階級コード") & ":" & col.Item("階級名2")
                                ' Under Option Strict Off the flag is compared late-bound.
                                ' Anything other than True is shown as "無".
                                If col.Item("使用区分フラグ") = True Then
                                    .Cells("使用区分").Value = "有"
                                Else
                                    .Cells("使用区分").Value = "無"
                                End If
                            End With
                        End With
                    End If
                Next
                ' The grid is enabled whenever the query returned rows, even if every row was the
                ' skipped code 9.
                pfgrd_階級.Enabled = True
                cmd_選択.Enabled = True
            Else
                pfgrd_階級.Enabled = False
                cmd_選択.Enabled = False
            End If

            'データグリッドの更新
            pfgrd_階級.ReDraw(True)
            ' Leaves no row selected. This makes cmd_選択 report "行を選択して下さい。" until the user picks a
            ' row.
            pfgrd_階級.subClearSelection()

            Exit Sub

        Catch ex As Exception
            ' Rethrows so the caller's catch reports the error; the Finally block still
            ' disconnects first.
            Throw ex
        Finally
            ' Runs on success and on failure, so a failed query never leaves the connection open.
            dbmsAdo.DisConnect()
            If rsTable IsNot Nothing Then
                rsTable.Dispose()
                rsTable = Nothing
            End If

        End Try

    End Sub


    ''' <summary>
    ''' Returns to the settings menu. If there are unsaved edits, the user must confirm discarding
    ''' them. DefaultButton2 makes "No" the default, so pressing Enter keeps the edits and moves
    ''' focus to the register button.
    ''' </summary>
    Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click

        Dim i As Integer

        Try

            '変更があった場合
            If gbln変更 = True Then

                'メッセージ表示
                i = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                ' On "No" the form stays open with the edits intact. On "Yes" the flag is cleared
                ' before the next form is shown.
                If i = MsgBoxResult.No Then
                    cmd_登録.Focus()
                    Exit Sub
                Else
                    '更新ボタンの制御
                    gbln変更 = False
                End If
            End If

            'フォームの表示
            frm6010設定メニュー.Show()
            ' Close and Dispose follow Show, so this form is released only after the menu form is
            ' open.
            Me.Close()
            Me.Dispose()
            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Same discard check as the code menu button, but it opens the main menu instead.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Dim i As Integer

        Try

            '変更があった場合
            If gbln変更 = True Then

                'メッセージ表示
                i = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If i = MsgBoxResult.No Then
                    cmd_登録.Focus()
                    Exit Sub
                Else
                    '更新ボタンの制御
                    gbln変更 = False
                End If
            End If

            'フォームの表示
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()
            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the rank code shown in imtxt_コード. Codes 01 to 07 are refused. A row must have been
    ''' opened with an editable name field, and no T_勤務情報 row may use the code. After confirmation
    ''' the DELETE runs in a transaction. On success the editors are locked, the flag is cleared and
    ''' the grid is reloaded.
    ''' </summary>
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click

        Dim intret As Integer
        Dim hStr As String
        Dim dbMDB As MdbAccess = New MdbAccess()
        Dim rsTable As DataTable = Nothing


        '表示色を元に戻す
        gs_変更灰色(Me)

        'メッセージクリア
        lbl_メッセージ.Text = ""

        '選択されたコードの指定
        Select Case VB6Format(CInt(pfgrd_階級.Item("コード", pfgrd_階級.CurrentRow.Index).Value.ToString), "00")
            ' The guard reads the grid's current row and normalises it, so "7" and "07" both
            ' become "07". It therefore assumes the current row is still the one loaded into the
            ' editors by cmd_選択.
            Case Is = "01", "02", _
                      "03", "04", _
                      "05", "06", _
                      "07"
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "コード1～7は削除できません。"
                Exit Sub
            Case Else
        End Select

        ' After cmd_選択 the name field is disabled for codes 02 to 06, and every action that
        ' finishes disables it. So an enabled name field means a deletable row was selected, or
        ' cmd_新規 was used.
        If imtxt_階級名.Enabled = False Then
            gs_変更赤色(Me)
            lbl_メッセージ.Text = "行を選択して下さい。"
            Exit Sub
        End If

        ' The early exits above run before this Try. The cursor and form restore in its Finally
        ' apply only from here on.
        Try

            'メッセージ－削除してもよろしいですか？－
            '■勤務情報で当該コードを含んでいる場合は削除できない。
            hStr = "SELECT count(*) as 件数 FROM T_勤務情報 WHERE T_勤務情報.階級コード = " & imtxt_コード.Text
            ' The usage check counts T_勤務情報 rows by rank code alone. Any count other than zero
            ' blocks the delete before the user is asked to confirm.
            Try

                'テーブルのオープン
                If Not dbMDB.ConnectCurrentDB(gstr消防団DB名称) Then
                    gs_システムエラー処理(lbl_処理名.Text, "cmd_削除_Click", True, "")
                End If

                rsTable = dbMDB.Query(hStr)

                ' Exit Sub here still runs both Finally blocks, so the connection is closed and
                ' the form is re-enabled.
                If rsTable.Rows(0).Item("件数") <> 0 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "選択コードは現在使用中の為、削除できません。階級情報を確認して下さい。"
                    Exit Sub
                End If

                ' "No" is the default button, so pressing Enter cancels the delete.
                intret = MsgBox("削除してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If intret = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' The transaction starts only after the user confirms. Any failure in the DELETE
                ' or Commit is rolled back and rethrown to the outer catch, which reports it and
                ' skips the success message.
                dbMDB.BeginTransaction()
                'マウスポインタを砂時計にする
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                'フォームを使用禁止にする
                Me.Enabled = False

                ' The code value is passed through dbMDB.Sanitize before it is put into the DELETE
                ' statement.
                hStr = "DELETE FROM T_階級コード WHERE T_階級コード.消防団コード = " & gstr消防団コード & " AND T_階級コード.階級コード = " & dbMDB.Sanitize(imtxt_コード.Text)
                dbMDB.Execute(hStr)
                dbMDB.Commit()

            Catch ex As Exception
                dbMDB.RollBack()
                Throw ex
            Finally
                'データベースを閉じる
                dbMDB.DisConnect()
                If rsTable IsNot Nothing Then
                    rsTable.Dispose()
                    rsTable = Nothing
                End If
            End Try

            '処理終了メッセージ
            gs_変更灰色(Me)
            ' Reached only after a successful Commit; any exception jumps to the outer catch
            ' instead.
            lbl_メッセージ.Text = "削除しました。"

            'データテキスト使用不可
            imtxt_コード.Enabled = False
            imtxt_階級名.Enabled = False
            cbo_基本階級.Enabled = False
            cbo_使用区分.Enabled = False

            '削除ボタン使用不可
            cmd_削除.Enabled = False

            '登録ボタン使用不可
            cmd_登録.Enabled = False

            '更新ボタンの制御
            gbln変更 = False

            'データグリッドの更新
            fs_グリッドセット()

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            '通常のポインタに戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Always restores the cursor and re-enables the form, because the transaction block
            ' disabled it while it ran.
            Me.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' Prepares the editors for a new rank code. A warning is always shown first, then the discard
    ''' check runs. Enabling imtxt_コード is what makes cmd_登録 take its insert path. The usage combo is
    ''' preset to its first item, "有", and locked, so new codes start in use.
    ''' </summary>
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click

        Dim i As Integer

        Try

            '表示色を元に戻す
            gs_変更灰色(Me)

            'メッセージクリア
            lbl_メッセージ.Text = ""

            MsgBox("基準外階級コードの新規登録を行います。" & vbCr _
             & "職名、通称などは絶対に設定しないで下さい。", MsgBoxStyle.Exclamation, _
             "新退職報償金システム")

            '変更があった時
            If gbln変更 = True Then

                'メッセージ表示
                i = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                ' Declining keeps the current edits and leaves every control as it was.
                If i = MsgBoxResult.No Then
                    cmd_登録.Focus()
                    Exit Sub
                End If

            End If

            '登録可能にする
            cmd_登録.Enabled = True

            '削除ボタン使用不可
            cmd_削除.Enabled = False

            'テキストボックス入力許可
            imtxt_コード.Enabled = True
            imtxt_階級名.Enabled = True
            ' Setting cbo_基本階級 to index 0 fires its handler, which may copy a grid row's usage
            ' value into cbo_使用区分. The next assignment of index 0 then resets it to "有".
            cbo_基本階級.Enabled = True
            cbo_使用区分.Enabled = False

            'テキストボックスクリア
            imtxt_コード.Text = ""
            imtxt_階級名.Text = ""
            cbo_基本階級.SelectedIndex = 0
            cbo_使用区分.SelectedIndex = 0

            'コードテキストにフォーカスをセット
            imtxt_コード.Focus()

            '更新ボタンの制御
            gbln変更 = False

            ' The flag is cleared after the text and index assignments above, because each of them
            ' fired a change handler that set it.
            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Loads the selected grid row into the editors for editing. Codes 01 and 07 are refused. For
    ''' codes 02 to 06 only the usage combo is editable. For any other code the name and base rank
    ''' are editable and usage is locked. Both register and delete become available. The grid's
    ''' double-click calls this handler too.
    ''' </summary>
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click

        Dim bln一致 As Boolean
        Dim i As Integer

        Try

            '表示色を元に戻す
            gs_変更灰色(Me)

            lbl_メッセージ.Text = ""

            '更新中の時
            If gbln変更 = True Then

                'メッセージ表示
                i = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If i = MsgBoxResult.No Then
                    cmd_登録.Focus()
                    Exit Sub
                End If

            End If

            '選択コード設定
            If pfgrd_階級.SelectedRows.Count < 1 Then
                ' SelectedRows is checked, but the row actually read below is CurrentRow.
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            Else
                '選択されたコードの指定
                Select Case VB6Format(CInt(pfgrd_階級.Item("コード", pfgrd_階級.CurrentRow.Index).Value.ToString), "00")
                    ' The code is normalised to two digits before comparing, as in the delete
                    ' handler.
                    Case Is = "01", "07"
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "コード1,7は選択できません。"
                        Exit Sub
                    Case Else
                End Select
            End If

            '登録可否の制御
            cmd_登録.Enabled = True

            '削除可否の制御
            cmd_削除.Enabled = True

            '各コントロールの表示
            imtxt_コード.Text = pfgrd_階級.Item("コード", pfgrd_階級.CurrentRow.Index).Value
            ' Each assignment fires TextChanged, which sets gbln変更; it is cleared at the end of
            ' this handler.
            imtxt_階級名.Text = pfgrd_階級.Item("条例階級", pfgrd_階級.CurrentRow.Index).Value


            '基本階級の表示
            cbo_基本階級.SelectedIndex = 0
            bln一致 = False
            ' Steps through the combo from index 0 until its text equals the grid's "code:name"
            ' cell. The bound of 6 covers the seven entries Load can add for codes 1 to 7.
            Do While (cbo_基本階級.SelectedIndex <= 6 And bln一致 = False)
                If cbo_基本階級.Text = pfgrd_階級.Item("基準階級", pfgrd_階級.CurrentRow.Index).Value Then
                    cbo_基本階級.Text = pfgrd_階級.Item("基準階級", pfgrd_階級.CurrentRow.Index).Value
                    bln一致 = True
                Else
                    cbo_基本階級.SelectedIndex = cbo_基本階級.SelectedIndex + 1
                End If
            Loop

            '使用区分の表示
            cbo_使用区分.Text = pfgrd_階級.Item("使用区分", pfgrd_階級.CurrentRow.Index).Value

            'コード項目使用不可
            'テキストボックス入力許可
            Select Case VB6Format(CInt(pfgrd_階級.Item("コード", pfgrd_階級.CurrentRow.Index).Value.ToString), "00")
                ' Codes 02 to 06 allow only a usage change. cmd_登録 cascades that change to every
                ' rank whose base code is the edited code.
                Case Is = "02", "03", "04", "05", "06"
                    imtxt_コード.Enabled = False
                    imtxt_階級名.Enabled = False
                    cbo_基本階級.Enabled = False
                    cbo_使用区分.Enabled = True

                    cbo_使用区分.Focus()
                Case Else
                    imtxt_コード.Enabled = False
                    imtxt_階級名.Enabled = True
                    cbo_基本階級.Enabled = True
                    cbo_使用区分.Enabled = False

                    ' For other codes the usage combo stays locked, so Register writes back the
                    ' usage value taken from the grid row.
                    imtxt_階級名.Focus()
            End Select

            '更新ボタンの制御
            gbln変更 = False
            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    '使用区分の更新
    ' 上位条例でいずれか使用不可になった場合、その下位階級も全ていずれか使用不可になる

    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
        '------------------------------------------------------------------------------------------------
        '   機能：階級コードテーブルに対しデータの更新を行う
        '
        '   引数：なし
        '
        '------------------------------------------------------------------------------------------------

        Dim intAns As Integer, i As Integer
        Dim strSQL As String
        Dim strSndDir As String
        Dim dbmsAdo As MdbAccess = New MdbAccess()
        Dim rsTable As DataTable = Nothing
        Dim rsTaisyou As DataTable = Nothing
        Dim rsKoj As DataTable = Nothing
        Dim lngFileNum As Integer           ' --- FileOpen No
        Dim strMenoPath As String           ' --- PGディレクトリーパス

        ' Slots 1 to 20 hold up to twenty member numbers for the message boxes; slot 0 is not
        ' used. The slots are cleared before each report so one report's numbers never appear in
        ' the next.
        Dim strACS_NO(20) As String         ' --- 配列
        Dim lngIdx As Integer
        Dim strUSE As String
        Dim lngDMY_IDX As Integer           ' --- Index

        ' Used only to find the Windows folder, so Notepad can be started to show a written report
        ' file.
        Dim oFSO As Scripting.FileSystemObject

        '該当メモファイルの読み込み用PATH
        strMenoPath = My.Application.Info.DirectoryPath

        ' Validates the four editors, then inserts when imtxt_コード is editable and updates
        ' otherwise. An update of code 2 to 6 cascades the usage flag and reports affected
        ' members. An update of any other code reports the members using that code. Either way the
        ' grid is reloaded and the editors are locked.
        Try

            '表示色を元に戻す
            gs_変更灰色(Me)

            'メッセージクリア
            lbl_メッセージ.Text = ""

            '登録するものを確認する
            '階級Noが入力されていない時
            If Trim(imtxt_コード.Text) = "" Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imtxt_コード.Focus()
                Exit Sub
            End If

            '階級名Noが入力されていない時
            If Trim(imtxt_階級名.Text) = "" Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imtxt_階級名.Focus()
                Exit Sub
            End If

            '基本階級が入力されていない時
            If cbo_基本階級.Text = "" Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                cbo_基本階級.Focus()
                Exit Sub
            End If

            '使用区分が入力されていない時
            If cbo_使用区分.Text = "" Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                cbo_使用区分.Focus()
                Exit Sub
            End If

            '階級コードテキストが入力可の時＝新規登録の実行
            If imtxt_コード.Enabled = True Then

                ' Only cmd_新規 leaves imtxt_コード enabled, so this is the insert path. The code must
                ' be exactly two characters after trimming, and "09" is refused next.
                If Len(Trim(imtxt_コード.Text)) <> 2 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "コードは2桁で入力して下さい。"
                    imtxt_コード.Focus()
                    Exit Sub
                End If

                '階級コード９
                If imtxt_コード.Text = "09" Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "コード9は登録出来ません。他の番号にして下さい。"
                    imtxt_コード.Focus()
                    Exit Sub
                End If

                'コードの重複確認
                strSQL = "SELECT COUNT(*) AS 件数 FROM T_階級コード WHERE 消防団コード = " & gstr消防団コード & " AND T_階級コード.階級コード = " & imtxt_コード.Text
                ' The duplicate check counts rows with this brigade and code. A match clears
                ' gbln変更, so leaving the form afterwards does not prompt about the rejected entry.
                Try

                    'テーブルのオープン
                    If Not dbmsAdo.ConnectCurrentDB(gstr消防団DB名称) Then
                        gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    rsTable = dbmsAdo.Query(strSQL)

                    ' When there is no duplicate, the count table is released at once so rsTable
                    ' can be reused for the insert.
                    If rsTable.Rows(0).Item("件数") <> 0 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "コードが重複しています。他の番号にして下さい。"
                        imtxt_コード.Focus()
                        gbln変更 = False
                        Exit Sub
                    Else
                        rsTable.Dispose()
                        rsTable = Nothing
                    End If

                    'メッセージ－登録してもよろしいですか？－
                    '「登録する」を選択した時
                    intAns = MsgBox("登録してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム")
                    '「中止」を選択した時
                    If intAns = MsgBoxResult.No Then
                        ' Exit Sub here runs the inner Finally, so the connection opened for the
                        ' duplicate check is closed.
                        Exit Sub
                    End If

                    ' The insert transaction opens only after confirmation. The cursor change and
                    ' the form disable follow it.
                    dbmsAdo.BeginTransaction()
                    'マウスポインタを砂時計にする
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                    'フォームを使用禁止にする
                    Me.Enabled = False

                    '編集データベースを開く
                    strSQL = "SELECT * FROM T_階級コード WHERE 消防団コード = 999999 "

                    'テーブルのオープン
                    rsTable = dbmsAdo.Query(strSQL)

                    'テンポラリーテーブル[T_階級コード]にデータを追加
                    rsTable.Rows.Add()

                    ' strUSE is declared as String, so True and False are stored as their text
                    ' forms. They are converted back when assigned to 使用区分フラグ.
                    If cbo_使用区分.Text = "有" Then
                        strUSE = True
                    Else
                        strUSE = False
                    End If

                    ' The SELECT above is used to obtain a table with T_階級コード's columns. Values go
                    ' into Rows(0), which is the row just added when that filter matches nothing.
                    rsTable.Rows(0).Item("消防団コード") = gstr消防団コード
                    rsTable.Rows(0).Item("階級コード") = imtxt_コード.Text.Trim
                    rsTable.Rows(0).Item("階級名") = imtxt_階級名.Text.Trim
                    ' Takes only the first character of the combo text, e.g. "6:name" gives "6".
                    ' This works because the combo holds the single-digit codes 1 to 7.
                    rsTable.Rows(0).Item("基本階級コード") = cbo_基本階級.Text.Substring(0, 1)
                    rsTable.Rows(0).Item("使用区分フラグ") = strUSE
                    rsTable.Rows(0).Item("更新年月日") = Today

                    ' The insert path passes 1 to SetTable and the update path passes 2, with the
                    ' same table and name.
                    dbmsAdo.SetTable(rsTable, "T_階級コード", 1, "")

                    dbmsAdo.Commit()

                Catch ex As Exception
                    dbmsAdo.RollBack()
                    Throw ex
                Finally
                    'データベースを閉じる

                    dbmsAdo.DisConnect()
                    If rsTable IsNot Nothing Then
                        rsTable.Dispose()
                        rsTable = Nothing
                    End If
                End Try
            Else

                'メッセージ－登録してもよろしいですか？－
                '「登録する」を選択した時
                intAns = MsgBox("登録してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム")
                '「中止」を選択した時
                If intAns = MsgBoxResult.No Then
                    ' On the update path nothing has been opened yet, so cancelling needs no
                    ' cleanup.
                    Exit Sub
                End If

                'マウスポインタを砂時計にする
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                'フォームを使用禁止にする
                Me.Enabled = False

                '編集データベースを開く
                strSQL = "SELECT * FROM T_階級コード WHERE T_階級コード.消防団コード = " & gstr消防団コード & " AND T_階級コード.階級コード = " & imtxt_コード.Text
                ' Every update below, and the report queries, run inside one transaction. It is
                ' committed only after all report message boxes have been dismissed.
                Try

                    If Not dbmsAdo.ConnectCurrentDB(gstr消防団DB名称) Then
                        gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    ' Unlike the insert path, the transaction starts after connecting and before
                    ' the row is read.
                    dbmsAdo.BeginTransaction()

                    'テーブルのオープン
                    rsTable = dbmsAdo.Query(strSQL)

                    '選択されているコードの階級は更新
                    If cbo_使用区分.Text = "有" Then
                        strUSE = True
                    Else
                        strUSE = False
                    End If

                    ' Rows(0) is the row for this brigade and code; the key columns are not
                    ' rewritten on update.
                    rsTable.Rows(0).Item("階級名") = imtxt_階級名.Text.Trim
                    rsTable.Rows(0).Item("基本階級コード") = cbo_基本階級.Text.Substring(0, 1)
                    rsTable.Rows(0).Item("使用区分フラグ") = strUSE
                    rsTable.Rows(0).Item("更新年月日") = Today

                    dbmsAdo.SetTable(rsTable, "T_階級コード", 2, "")
                    rsTable.Dispose()
                    rsTable = Nothing


                    '基礎階級の場合、それ以下の階級にも使用区分を反映
                    If CInt(imtxt_コード.Text) >= 2 And CInt(imtxt_コード.Text) <= 6 Then

                        ' Cascade for codes 2 to 6, where CInt("03") is 3. Every rank of this
                        ' brigade whose base code equals the edited code gets the same usage flag
                        ' and today's date. For example, setting code 03 to "無" turns off every
                        ' rank whose base is 3.
                        strSQL = "SELECT * FROM T_階級コード WHERE T_階級コード.消防団コード = " & gstr消防団コード & " AND T_階級コード.基本階級コード = " & imtxt_コード.Text
                        rsTable = dbmsAdo.Query(strSQL)

                        If cbo_使用区分.Text = "有" Then
                            strUSE = True
                        Else
                            strUSE = False

                        End If
                        ' An empty result leaves the loop unexecuted; SetTable is still called
                        ' with the unchanged table.
                        For i = 0 To rsTable.Rows.Count - 1
                            rsTable.Rows(i).Item("使用区分フラグ") = strUSE
                            rsTable.Rows(i).Item("更新年月日") = Today

                        Next

                        dbmsAdo.SetTable(rsTable, "T_階級コード", 2, "")

                        rsTable.Dispose()
                        rsTable = Nothing

                        'MDBのオープン
                        strSQL = "SELECT DISTINCT T_請求対象者.団員番号 FROM T_請求対象者 WHERE T_請求対象者.請求基礎階級コード >= " & imtxt_コード.Text & " ORDER BY T_請求対象者.団員番号 "

                        ' Finds claim targets whose base rank code is numerically at or above the
                        ' edited code, without a brigade filter. If there are none, no file or
                        ' message is produced.
                        rsTaisyou = dbmsAdo.Query(strSQL)

                        '更新の後反映されない団員がいる場合
                        If rsTaisyou.Rows.Count = 0 Then
                            '反映されない団員がいない
                        Else
                            ' Writes the report to backup under the program folder. A timestamp to
                            ' the second makes the file name unique, and the file always lists
                            ' every member number. FileClose in Finally releases the file number
                            ' even when writing fails. The exception still rolls back the whole
                            ' transaction.
                            Try
                                ' FreeFile returns a file number not in use, which FileOpen,
                                ' PrintLine and FileClose then share.
                                lngFileNum = FreeFile()
                                'メモファイルへ書き込み
                                strSndDir = strMenoPath & "\backup\基準階級_請求対象者" & VB6Format(Now, "yyyyMMddHHmmss") & ".txt"

                                FileOpen(lngFileNum, strSndDir, OpenMode.Output)

                                PrintLine(lngFileNum, "≪メモ又はハードコピーをとって下さい。≫")
                                PrintLine(lngFileNum, "使用区分を変更したことにより、")
                                PrintLine(lngFileNum, "この階級コードを含む下位の階級が")
                                PrintLine(lngFileNum, "基礎階級となっている団員については")
                                PrintLine(lngFileNum, "下記の事後処理が必要となります。")
                                PrintLine(lngFileNum, "（このままではデータの整合性が取れません。）")

                                PrintLine(lngFileNum, "（処理）2.1階級情報画面にて、登録ボタンを")
                                PrintLine(lngFileNum, "クリックして下さい（該当団員すべて）。")
                                PrintLine(lngFileNum, "この時、勤務明細等の内容変更は不要です。")

                                PrintLine(lngFileNum, "【該当団員番号】")
                                For i = 0 To rsTaisyou.Rows.Count - 1
                                    PrintLine(lngFileNum, rsTaisyou.Rows(i).Item("団員番号"))
                                Next i

                                ' Clears all twenty slots so a shorter list never shows numbers
                                ' left over from an earlier report.
                                For lngDMY_IDX = 1 To 20
                                    strACS_NO(lngDMY_IDX) = ""
                                Next lngDMY_IDX

                                '団員番号の４段化
                                For lngIdx = 0 To rsTaisyou.Rows.Count - 1
                                    ' Only the first twenty members go into the message box; for
                                    ' example, 23 members fill slots 1 to 20, and the other 3
                                    ' appear only in the file.
                                    If lngIdx >= 20 Then Exit For

                                    strACS_NO(lngIdx + 1) = rsTaisyou.Rows(lngIdx).Item("団員番号")
                                Next lngIdx

                            Catch ex As Exception
                                Throw ex
                            Finally
                                'メモファイルをクローズ
                                FileClose(lngFileNum)
                            End Try

                            ' Lays the slots out as four lines of five numbers separated by
                            ' full-width spaces. With 7 members, the first line shows 1 to 5, the
                            ' second shows 6 and 7, and the last two lines stay blank.
                            MsgBox("≪メモ又はハードコピーをとって下さい。≫" & vbCr & _
                                   "使用区分を変更したことにより、" & vbCr & _
                                   "この階級コードを含む下位の階級が" & vbCr & _
                                   "基礎階級となっている団員については" & vbCr & _
                                   "下記の事後処理が必要となります。" & vbCr & _
                                   "（このままではデータの整合性が取れません。）" & vbCr & _
                                   "（処理）2.1階級情報画面にて、登録ボタンを" & vbCr & _
                                   "クリックして下さい（該当団員すべて）。" & vbCr & _
                                   "この時、勤務明細等の内容変更は不要です。" & vbCr & vbCr & _
                                   "尚、この内容は下記のファイルにも作成されます。" & vbCr & _
                                   "ファイル名：" & strSndDir & vbCr & vbCr & _
                                   "【該当団員番号】" & vbCr & _
                                    strACS_NO(1) & "　" & _
                                    strACS_NO(2) & "　" & _
                                    strACS_NO(3) & "　" & _
                                    strACS_NO(4) & "　" & _
                                    strACS_NO(5) & vbCr & _
                                    strACS_NO(6) & "　" & _
                                    strACS_NO(7) & "　" & _
                                    strACS_NO(8) & "　" & _
                                    strACS_NO(9) & "　" & _
                                    strACS_NO(10) & vbCr & _
                                    strACS_NO(11) & "　" & _
                                    strACS_NO(12) & "　" & _
                                    strACS_NO(13) & "　" & _
                                    strACS_NO(14) & "　" & _
                                    strACS_NO(15) & vbCr & _
                                    strACS_NO(16) & "　" & _
                                    strACS_NO(17) & "　" & _
                                    strACS_NO(18) & "　" & _
                                    strACS_NO(19) & "　" & _
                                    strACS_NO(20), MsgBoxStyle.OkOnly, "新退職報償金システム")

                            ' Starts Notepad on the report without waiting (Wait = False), with
                            ' the path quoted so spaces are kept. Processing continues while the
                            ' file is open.
                            oFSO = New Scripting.FileSystemObject
                            Call Shell(oFSO.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE" & " " & """" & strSndDir & """", AppWinStyle.NormalFocus, False)
                            oFSO = Nothing
                        End If

                        ' Releasing rsTaisyou here lets the same variable take the second report
                        ' query.
                        rsTaisyou.Dispose()
                        rsTaisyou = Nothing

                        strSQL = "SELECT DISTINCT T_団員.団員番号 FROM T_個人別調書団員 , T_団員 WHERE T_個人別調書団員.請求基礎階級コード >= " & imtxt_コード.Text & "  AND T_個人別調書団員.内部番号 = T_団員.内部番号  ORDER BY T_団員.団員番号 "

                        ' Second report for the same code range, taken from the personal-record
                        ' table and joined to T_団員 to get member numbers.
                        rsTaisyou = dbmsAdo.Query(strSQL)

                        '更新の後反映されない団員がいる場合
                        If rsTaisyou.Rows.Count = 0 Then
                            '反映されない団員がいない
                        Else
                            Try
                                lngFileNum = FreeFile()
                                'メモファイルへ書き込み
                                strSndDir = (strMenoPath & "\backup\基準階級_個人別調書" & VB6Format(Now, "yyyyMMddHHmmss") & ".txt")

                                FileOpen(lngFileNum, strSndDir, OpenMode.Output)

                                PrintLine(lngFileNum, "≪メモ又はハードコピーをとって下さい。≫")
                                PrintLine(lngFileNum, "直近の請求者の中に、この階級コードを含む下位の階級が")
                                PrintLine(lngFileNum, "基礎階級となっている団員が存在しますが、")
                                PrintLine(lngFileNum, "このままでは変更内容が請求FD･CDや個人別調書に反映されません。")
                                PrintLine(lngFileNum, "反映させたい場合は、下記の事後処理が必要となります。")
                                PrintLine(lngFileNum, "尚、直近の請求者について今後請求取消を行わない場合は処理不要です。")

                                PrintLine(lngFileNum, "（処理）①～③の順に行って下さい。")
                                PrintLine(lngFileNum, "①4.3請求取消画面にて請求取消処理をして下さい。")
                                PrintLine(lngFileNum, "②2.1階級情報画面にて再度登録ボタンをｸﾘｯｸして下さい。（該当団員すべて）")
                                PrintLine(lngFileNum, "　この時、勤務明細等の内容変更は不要です。")
                                PrintLine(lngFileNum, "③4.1請求データ作成画面にて、再度請求データを作成して下さい。")

                                PrintLine(lngFileNum, "【該当団員番号】")
                                For i = 0 To rsTaisyou.Rows.Count - 1
                                    PrintLine(lngFileNum, rsTaisyou.Rows(i).Item("団員番号"))
                                Next i

                                For lngDMY_IDX = 1 To 20
                                    strACS_NO(lngDMY_IDX) = ""
                                Next lngDMY_IDX

                                '団員番号の４段化
                                For lngIdx = 0 To rsTaisyou.Rows.Count - 1
                                    If lngIdx >= 20 Then Exit For

                                    strACS_NO(lngIdx + 1) = rsTaisyou.Rows(lngIdx).Item("団員番号")
                                Next lngIdx
                            Catch ex As Exception
                                Throw ex
                            Finally
                                'メモファイルをクローズ
                                FileClose(lngFileNum)
                            End Try

                            MsgBox("≪メモ又はハードコピーをとって下さい。≫" & vbCr & _
                                   "直近の請求者の中に、この階級コードを含む下位の階級が" & vbCr & _
                                   "基礎階級となっている団員が存在しますが、" & vbCr & _
                                   "このままでは変更内容が請求FD･CDや個人別調書に反映されません。" & vbCr & _
                                   "反映させたい場合は、下記の事後処理が必要となります。" & vbCr & _
                                   "尚、直近の請求者について今後請求取消を行わない場合は処理不要です。" & vbCr & _
                                   "（処理）①～③の順に行って下さい。" & vbCr & _
                                   "①4.3請求取消画面にて請求取消処理をして下さい。" & vbCr & _
                                   "②2.1階級情報画面にて再度登録ボタンをｸﾘｯｸして下さい。（該当団員すべて）" & vbCr & _
                                   "　この時、勤務明細等の内容変更は不要です。" & vbCr & _
                                   "③4.1請求データ作成画面にて、再度請求データを作成して下さい。" & vbCr & vbCr & _
                                   "尚、この内容は下記のファイルにも作成されます。" & vbCr & _
                                   "ファイル名：" & strSndDir & vbCr & vbCr & _
                                   "【該当団員番号】" & vbCr & _
                                    strACS_NO(1) & "　" & _
                                    strACS_NO(2) & "　" & _
                                    strACS_NO(3) & "　" & _
                                    strACS_NO(4) & "　" & _
                                    strACS_NO(5) & vbCr & _
                                    strACS_NO(6) & "　" & _
                                    strACS_NO(7) & "　" & _
                                    strACS_NO(8) & "　" & _
                                    strACS_NO(9) & "　" & _
                                    strACS_NO(10) & vbCr & _
                                    strACS_NO(11) & "　" & _
                                    strACS_NO(12) & "　" & _
                                    strACS_NO(13) & "　" & _
                                    strACS_NO(14) & "　" & _
                                    strACS_NO(15) & vbCr & _
                                    strACS_NO(16) & "　" & _
                                    strACS_NO(17) & "　" & _
                                    strACS_NO(18) & "　" & _
                                    strACS_NO(19) & "　" & _
                                    strACS_NO(20), MsgBoxStyle.OkOnly, "新退職報償金システム")
                            ' Opens the second report file the same way as the first, after its
                            ' message box is closed.
                            oFSO = New Scripting.FileSystemObject
                            Call Shell(oFSO.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE" & " " & """" & strSndDir & """", AppWinStyle.NormalFocus, False)
                            oFSO = Nothing

                        End If
                        rsTaisyou.Dispose()
                        rsTaisyou = Nothing
                    Else

                        'MDBのオープン
                        strSQL = "SELECT DISTINCT T_請求対象者.団員番号 FROM T_請求対象者,T_勤務情報 WHERE T_請求対象者.内部番号 = T_勤務情報.内部番号 AND T_勤務情報.階級コード = " & imtxt_コード.Text & " ORDER BY T_請求対象者.団員番号 "

                        ' For codes outside 2 to 6, affected members are those with a T_勤務情報 row
                        ' of exactly this code, taken from the claim-target table.
                        rsKoj = dbmsAdo.Query(strSQL)

                        '更新の後反映されない団員がいる場合
                        If rsKoj.Rows.Count = 0 Then
                            '反映されない団員がいない
                        Else
                            Try
                                lngFileNum = FreeFile()
                                'メモファイルへ書き込み
                                strSndDir = (strMenoPath & "\backup\基準外階級_請求対象者" & VB6Format(Now, "yyyyMMddHHmmss") & ".txt")

                                FileOpen(lngFileNum, strSndDir, OpenMode.Output)

                                PrintLine(lngFileNum, "≪メモ又はハードコピーをとって下さい。≫")
                                PrintLine(lngFileNum, "基準外階級コードの内容を変更したことにより、")
                                PrintLine(lngFileNum, "この階級コードを使用している団員については")
                                PrintLine(lngFileNum, "下記の事後処理が必要となります。")
                                PrintLine(lngFileNum, "（このままではデータの整合性が取れません。）")

                                PrintLine(lngFileNum, "（処理）2.1階級情報画面にて、登録ボタンを")
                                PrintLine(lngFileNum, "クリックして下さい（該当団員すべて）。")
                                PrintLine(lngFileNum, "この時、勤務明細等の内容変更は不要です。")

                                PrintLine(lngFileNum, "【該当団員番号】")
                                For i = 0 To rsKoj.Rows.Count - 1
                                    PrintLine(lngFileNum, rsKoj.Rows(i).Item("団員番号"))
                                Next i

                                For lngDMY_IDX = 1 To 20
                                    strACS_NO(lngDMY_IDX) = ""
                                Next lngDMY_IDX

                                '団員番号の４段化
                                For lngIdx = 0 To rsKoj.Rows.Count - 1
                                    If lngIdx >= 20 Then Exit For

                                    strACS_NO(lngIdx + 1) = rsKoj.Rows(lngIdx).Item("団員番号")
                                Next lngIdx

                            Catch ex As Exception
                                Throw ex
                            Finally
                                'メモファイルをクローズ
                                FileClose(lngFileNum)
                            End Try

                            MsgBox("≪メモ又はハードコピーをとって下さい。≫" & vbCr & _
                                   "基準外階級コードの内容を変更したことにより、" & vbCr & _
                                   "この階級コードを使用している団員については" & vbCr & _
                                   "下記の事後処理が必要となります。" & vbCr & _
                                   "（このままではデータの整合性が取れません。）" & vbCr & _
                                   "（処理）2.1階級情報画面にて、登録ボタンを" & vbCr & _
                                   "クリックして下さい（該当団員すべて）。" & vbCr & _
                                   "この時、勤務明細等の内容変更は不要です。" & vbCr & vbCr & _
                                   "尚、この内容は下記のファイルにも作成されます。" & vbCr & _
                                   "ファイル名：" & strSndDir & vbCr & vbCr & _
                                   "【該当団員番号】" & vbCr & _
                                    strACS_NO(1) & "　" & _
                                    strACS_NO(2) & "　" & _
                                    strACS_NO(3) & "　" & _
                                    strACS_NO(4) & "　" & _
                                    strACS_NO(5) & vbCr & _
                                    strACS_NO(6) & "　" & _
                                    strACS_NO(7) & "　" & _
                                    strACS_NO(8) & "　" & _
                                    strACS_NO(9) & "　" & _
                                    strACS_NO(10) & vbCr & _
                                    strACS_NO(11) & "　" & _
                                    strACS_NO(12) & "　" & _
                                    strACS_NO(13) & "　" & _
                                    strACS_NO(14) & "　" & _
                                    strACS_NO(15) & vbCr & _
                                    strACS_NO(16) & "　" & _
                                    strACS_NO(17) & "　" & _
                                    strACS_NO(18) & "　" & _
                                    strACS_NO(19) & "　" & _
                                    strACS_NO(20), MsgBoxStyle.OkOnly, "新退職報償金システム")
                            oFSO = New Scripting.FileSystemObject
                            Call Shell(oFSO.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE" & " " & """" & strSndDir & """", AppWinStyle.NormalFocus, False)
                            oFSO = Nothing
                        End If
                        rsKoj.Dispose()
                        rsKoj = Nothing

                        strSQL = "SELECT DISTINCT T_団員.団員番号 FROM T_個人別調書団員,T_勤務情報,T_団員 WHERE T_個人別調書団員.内部番号 = T_勤務情報.内部番号 AND T_個人別調書団員.内部番号 = T_団員.内部番号 AND T_勤務情報.階級コード = " & imtxt_コード.Text & " ORDER BY T_団員.団員番号 "

                        ' Same selection through T_個人別調書団員; the result goes to the fourth report
                        ' file.
                        rsKoj = dbmsAdo.Query(strSQL)

                        '更新の後反映されない団員がいる場合
                        If rsKoj.Rows.Count = 0 Then
                            '反映されない団員がいない
                        Else
                            Try
                                lngFileNum = FreeFile()
                                'メモファイルへ書き込み
                                strSndDir = (strMenoPath & "\backup\基準外階級_個人別調書" & VB6Format(Now, "yyyyMMddHHmmss") & ".txt")

                                FileOpen(lngFileNum, strSndDir, OpenMode.Output)

                                PrintLine(lngFileNum, "≪メモ又はハードコピーをとって下さい。≫")
                                PrintLine(lngFileNum, "直近の請求者の中に、この基準外階級コードを使用している団員が存在しますが、")
                                PrintLine(lngFileNum, "このままでは変更内容が請求FD･CDや個人別調書に反映されません。")
                                PrintLine(lngFileNum, "反映させたい場合は、下記の事後処理が必要となります。")
                                PrintLine(lngFileNum, "尚、直近の請求者について今後請求取消を行わない場合は処理不要です。")

                                PrintLine(lngFileNum, "（処理）①～③の順に行って下さい。")
                                PrintLine(lngFileNum, "①4.3請求取消画面にて請求取消処理をして下さい。")
                                PrintLine(lngFileNum, "②2.1階級情報画面にて再度登録ボタンをｸﾘｯｸして下さい。（該当団員すべて）")
                                PrintLine(lngFileNum, "　この時、勤務明細等の内容変更は不要です。")
                                PrintLine(lngFileNum, "③4.1請求データ作成画面にて、再度請求データを作成して下さい。")

                                PrintLine(lngFileNum, "【該当団員番号】")
                                For i = 0 To rsKoj.Rows.Count - 1
                                    PrintLine(lngFileNum, rsKoj.Rows(i).Item("団員番号"))
                                Next i

                                For lngDMY_IDX = 1 To 20
                                    strACS_NO(lngDMY_IDX) = ""
                                Next lngDMY_IDX

                                '団員番号の４段化
                                For lngIdx = 0 To rsKoj.Rows.Count - 1
                                    If lngIdx >= 20 Then Exit For

                                    strACS_NO(lngIdx + 1) = rsKoj.Rows(lngIdx).Item("団員番号")
                                Next lngIdx

                            Catch ex As Exception
                                Throw ex
                            Finally
                                'メモファイルをクローズ
                                FileClose(lngFileNum)
                            End Try

                            MsgBox("≪メモ又はハードコピーをとって下さい。≫" & vbCr & _
                                   "直近の請求者の中に、この基準外階級コードを使用している団員が存在しますが、" & vbCr & _
                                   "このままでは変更内容が請求FD･CDや個人別調書に反映されません。" & vbCr & _
                                   "反映させたい場合は、下記の事後処理が必要となります。" & vbCr & _
                                   "尚、直近の請求者について今後請求取消を行わない場合は処理不要です。" & vbCr & _
                                   "（処理）①～③の順に行って下さい。" & vbCr & _
                                   "①4.3請求取消画面にて請求取消処理をして下さい。" & vbCr & _
                                   "②2.1階級情報画面にて再度登録ボタンをｸﾘｯｸして下さい。（該当団員すべて）" & vbCr & _
                                   "　この時、勤務明細等の内容変更は不要です。" & vbCr & _
                                   "③4.1請求データ作成画面にて、再度請求データを作成して下さい。" & vbCr & vbCr & _
                                   "尚、この内容は下記のファイルにも作成されます。" & vbCr & _
                                   "ファイル名：" & strSndDir & vbCr & vbCr & _
                                   "【該当団員番号】" & vbCr & _
                                    strACS_NO(1) & "　" & _
                                    strACS_NO(2) & "　" & _
                                    strACS_NO(3) & "　" & _
                                    strACS_NO(4) & "　" & _
                                    strACS_NO(5) & vbCr & _
                                    strACS_NO(6) & "　" & _
                                    strACS_NO(7) & "　" & _
                                    strACS_NO(8) & "　" & _
                                    strACS_NO(9) & "　" & _
                                    strACS_NO(10) & vbCr & _
                                    strACS_NO(11) & "　" & _
                                    strACS_NO(12) & "　" & _
                                    strACS_NO(13) & "　" & _
                                    strACS_NO(14) & "　" & _
                                    strACS_NO(15) & vbCr & _
                                    strACS_NO(16) & "　" & _
                                    strACS_NO(17) & "　" & _
                                    strACS_NO(18) & "　" & _
                                    strACS_NO(19) & "　" & _
                                    strACS_NO(20), MsgBoxStyle.OkOnly, "新退職報償金システム")
                            oFSO = New Scripting.FileSystemObject
                            Call Shell(oFSO.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE" & " " & """" & strSndDir & """", AppWinStyle.NormalFocus, False)
                            oFSO = Nothing
                        End If
                        rsKoj.Dispose()
                        rsKoj = Nothing
                    End If
                    ' Commit happens only after the updates and every report have completed,
                    ' including the user closing each message box.
                    dbmsAdo.Commit()

                Catch ex As Exception
                    ' Any failure in the update, the queries or the file writing rolls back all
                    ' updates of this registration and is rethrown to the outer catch.
                    dbmsAdo.RollBack()
                    Throw ex
                Finally
                    'データベースを閉じる
                    dbmsAdo.DisConnect()
                    ' Any table still held after an exception is released here; the normal path
                    ' has already released them and set them to Nothing.
                    If rsTable IsNot Nothing Then
                        rsTable.Dispose()
                        rsTable = Nothing
                    End If
                    If rsTaisyou IsNot Nothing Then
                        rsTaisyou.Dispose()
                        rsTaisyou = Nothing
                    End If
                    If rsKoj IsNot Nothing Then
                        rsKoj.Dispose()
                        rsKoj = Nothing
                    End If
                End Try
            End If

            'データグリッドの更新
            fs_グリッドセット()

            '表示色を戻す
            gs_変更灰色(Me)

            '処理終了メッセージ
            lbl_メッセージ.Text = "登録しました。"

            'データテキスト使用不可
            imtxt_コード.Enabled = False
            ' Reached only after a successful insert or update; it returns the editors to the
            ' locked browse state.
            imtxt_階級名.Enabled = False
            cbo_基本階級.Enabled = False
            cbo_使用区分.Enabled = False

            '登録ボタン使用不可
            cmd_登録.Enabled = False

            '削除ボタン使用不可
            cmd_削除.Enabled = False

            '更新ボタンの制御
            gbln変更 = False

            ' The Finally still runs after this exit and re-enables the form disabled during the
            ' transaction.
            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            '通常のポインタに戻す
            System.Windows.Forms.Cursor.Current = Cursors.Default
            ' Also runs after validation exits, where the form was never disabled; setting Enabled
            ' again is harmless there.
            Me.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' Every KeyDown on the form is passed on to gs_ハードコピー処理 unchanged.
    ''' </summary>
    Private Sub frm6012階級CD_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try


            Call gs_ハードコピー処理(eventArgs)

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub


    ''' <summary>
    ''' Builds the base-rank combo and hash階級コード from codes 1 to 7, fills the usage combo and its
    ''' table, and loads the grid. It then clears and locks every editor. The combos must be filled
    ''' before the grid and the editors are set, because their change handlers read hash階級コード.
    ''' </summary>
    Private Sub frm6012階級CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------------------------
        '   機能：階級コードテーブルを開き各コントロールの表示をＭＩＮで行う
        '
        '   引数：なし
        '
        '------------------------------------------------------------------------------------------------

        Dim sql As String
        Dim dbMDB As MdbAccess = New MdbAccess()
        Dim rsTable As DataTable = Nothing
        Dim col As DataRow

        Try

            '画面の真ん中表示
            Call gs_センターフォーム(Me)
            'ヘッダー作成
            Call gs_画面ヘッダー作成(Me)

            '階級コードを取得

            sql = "SELECT DISTINCT T_階級コード.階級コード,T_階級コード.階級名 " _
                & "FROM T_階級コード " _
                & "WHERE  消防団コード = " & gstr消防団コード _
                & " AND 階級コード >= 1  AND 階級コード <= 7 " _
                & " order by 階級コード desc"

            Try

                If Not dbMDB.ConnectCurrentDB(gstr消防団DB名称) Then
                    gs_システムエラー処理(lbl_処理名.Text, "frm6012階級CD_Load", True, "")
                End If

                rsTable = dbMDB.Query(sql)

                hash階級コード = New Collections.Hashtable()
                ' Key -1 matches a combo SelectedIndex of -1 (no selection), so a lookup for
                ' "nothing chosen" finds an entry instead of Nothing.
                hash階級コード.Add(-1, "")

                If rsTable.Rows.Count <> 0 Then
                    For r As Integer = 0 To rsTable.Rows.Count - 1
                        col = rsTable.Rows(r)
                        ' Items are added in descending code order, so index 0 is the highest
                        ' code. With codes 1 to 7 present, index 0 is code 7 and index 6 is code
                        ' 1.
                        cbo_基本階級.Items.Add(col.Item("階級コード") & ":" & col.Item("階級名"))
                        ' The key is the loop index, which equals the combo item index because
                        ' both are filled in the same loop.
                        hash階級コード.Add(r, col.Item("階級コード"))

                    Next
                End If

            Catch ex As Exception
                Throw ex
            Finally
                dbMDB.DisConnect()
                If rsTable IsNot Nothing Then
                    rsTable.Dispose()
                    rsTable = Nothing
                End If
            End Try

            '参照コード名称格納HAST宣言(キーによる検索を可能にする)
            hash使用区分コード = New Collections.Hashtable()
            ' Items are added "有" then "無", so index 0 is "有". cmd_新規 relies on this when it
            ' presets usage.
            hash使用区分コード.Add(-1, "")
            cbo_使用区分.Items.Add("有")
            cbo_使用区分.Items.Add("無")

            hash使用区分コード.Add(0, "有")
            hash使用区分コード.Add(1, "無")

            'データグリッドセット
            Call fs_グリッドセット()

            '初期表示設定
            imtxt_コード.Text = ""

            imtxt_階級名.Text = ""

            ' Resetting the combos and text boxes can fire the change handlers, so gbln変更 is
            ' cleared afterwards.
            cbo_基本階級.SelectedIndex = -1

            cbo_使用区分.SelectedIndex = -1

            'コントロール使用不可
            imtxt_コード.Enabled = False
            imtxt_階級名.Enabled = False
            cbo_基本階級.Enabled = False
            cbo_使用区分.Enabled = False

            '登録ボタン使用不可
            cmd_登録.Enabled = False

            '削除ボタン使用不可
            cmd_削除.Enabled = False

            ' The form opens with no unsaved changes, so the menu buttons do not prompt until the
            ' user edits something.
            gbln変更 = False

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the grid runs the same logic as the select button, with cmd_選択 passed as the
    ''' sender.
    ''' </summary>
    Private Sub pfgrd_階級_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_階級.DoubleClick
        Try

            Call cmd_選択_Click(cmd_選択, e)

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Blocks the window's system close command, such as the title-bar close button. This forces
    ''' the user to leave through the menu buttons, which run the unsaved-changes prompt.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Dim msgId As Integer = m.Msg
        Dim wpr As Long = m.WParam.ToInt64
        Dim SC_CLOSE As Integer = &HF060
        Dim WM_SYSCOMMAND As Integer = &H112

        ' The low four bits of wParam are reserved by Windows for system commands, so they are
        ' masked off before the value is compared with SC_CLOSE. Any other message goes to the
        ' base class.
        If msgId = WM_SYSCOMMAND AndAlso (wpr And &HFFF0) = SC_CLOSE Then
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' Sets the flag on every text change, including assignments made in code. Handlers that fill
    ''' the editors clear it again afterwards.
    ''' </summary>
    Private Sub imtxt_コード_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imtxt_コード.TextChanged
        Try

            '更新ボタンの制御
            gbln変更 = True

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")


        End Try
    End Sub

    ''' <summary>
    ''' Same rule as the code field; a name edit makes the menu buttons, select and new ask before
    ''' discarding it.
    ''' </summary>
    Private Sub imtxt_階級名_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imtxt_階級名.TextChanged
        Try

            '更新ボタンの制御
            gbln変更 = True

            Exit Sub

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub
End Class
