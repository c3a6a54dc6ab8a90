''' <summary>
''' Lets a user replace the occupation and employment-form code masters and remap the matching codes
''' on member records in one run. On load, each conversion button is enabled only while its master
''' still holds at least the row count of the old code set (18 and 7). A button click asks for
''' confirmation and copies the database file to a timestamped backup. Then, inside one transaction,
''' it rewrites the master rows through MasterSwitch and remaps the T_団員 column through CodeConvert.
''' On failure it rolls back, disconnects, copies the backup over the live file and reports the
''' error. WndProc blocks the window's close button, so the user leaves only through the menu
''' buttons.
''' </summary>
Friend Class frm6018職業就業形態一括変換
    ' ******************************************************************************************************************
    ' フォーム名：職業・就業形態一括変換Form
    ' 機能　　　：職業コード・就業形態コードの一括変換を行う。
    ' 備考　　　：
    ' *******************************************************************************************************************

    Private Const fcstバックアップフォルダ名 As String = "backup\"

    '---------------------------------------------------------------------------
    '   ウィンドウメッセージ定義
    '---------------------------------------------------------------------------

    Private Const WM_SYSCOMMAND As Integer = &H112
    ''' <summary>
    ''' WndProc masks WParam with &amp;HFFF0 before comparing it to this value, because the system
    ''' uses the low four bits of a system command's WParam.
    ''' </summary>
    Private Const SC_CLOSE As Integer = &HF060

    '=========================================================================================
    'メソッド名　：WndProc
    '機能　　　　：プロシージャをオーバーライドし、OSに渡す前に指定されたMessageを処理する
    '引数　　　　：m         In      プロシージャと関連付けられたWindowsMessage
    '戻り値　　　：なし
    '備考　　　　：閉じるボタンを無効化する。コーディングにより、無効化する。
    '=========================================================================================
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' システムコマンドかどうか調べる
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            ' 閉じるボタンがクリックされた場合は何もしない
            Call gs_変更灰色(Me)
            ' MyBase.WndProc is not called here, so the close command is swallowed and the form
            ' stays open; the label tells the user why.
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            ' Every other message, including other system commands such as minimize, gets default
            ' handling.
            MyBase.WndProc(m)
        End If

    End Sub

    '==============================================================================================
    'プロシージャ名　：cmd_コードメニュー_Click
    '機能　　　　　　：コードメニューを表示する
    '戻り値　　　　　：なし
    '備考　　　　　　：なし
    '==============================================================================================
    Private Sub cmd_コードメニュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_コードメニュー.Click
        Try

            ' The target menu is shown before this form is closed and disposed; any exception is
            ' reported with the failing method's name instead of being propagated.
            frm6010設定メニュー.Show()

            Me.Close()

            Me.Dispose()

        Catch ex As Exception

            gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        End Try

    End Sub

    '==============================================================================================
    'プロシージャ名　：cmd_メインメニュー_Click
    '機能　　　　　　：メインメニューを表示する
    '戻り値　　　　　：なし
    '備考　　　　　　：なし
    '==============================================================================================
    Private Sub cmd_メインメニュー_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_メインメニュー.Click

        Try

            ' Same navigation pattern as the code-menu button, returning to the main menu instead.
            frm1000メインメニュー.Show()

            Me.Close()

            Me.Dispose()

        Catch ex As Exception

            gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        End Try

    End Sub

    '==============================================================================================
    'プロシージャ名　：frm6018職業就業形態一括変換_KeyDown
    '機能　　　　　　：F8キー押下時に、ハードコピー処理を行う
    '戻り値　　　　　：なし
    '備考　　　　　　：なし
    '==============================================================================================
    Private Sub frm6018職業就業形態一括変換_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Every key event is handed to gs_ハードコピー処理; an exception there is reported rather than
        ' propagated out of the event.
        Try

            '-----------------------------------------------------------------------------------------------
            'F8キー押下時の処理
            '-----------------------------------------------------------------------------------------------
            gs_ハードコピー処理(eventArgs)

        Catch ex As Exception

            gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        End Try

    End Sub

    '==============================================================================================
    'セッション名　：フォームロードセッション
    'モジュール名　：frm6018_LOAD
    '処理　　　　　：フォームがロードされた時の処理
    '戻り値　　　　：なし
    '*********************************************************************
    Private Sub frm6018職業就業形態一括変換_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        Dim db As New MdbAccess
        Dim ds As DataTable = Nothing
        Dim strSQL As String

        gs_センターフォーム(Me)

        Call gs_画面ヘッダー作成(Me)

        Try

            ' The failure is reported with True as the third argument; the queries below sit in
            ' the same Try, so an error from them lands in the Catch.
            If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(Lbl_処理名.Text, "frm6018職業就業形態一括変換_Load", True)
            End If

            strSQL = "SELECT * FROM T_職業コード"

            ds = db.Query(strSQL)
            ' Enabled only when the master has 18 or more rows, the old set that
            ' OccupationCodeConvert maps from. After a conversion, MasterSwitch leaves 5 rows, so
            ' on the next load the button stays off and already remapped data is not converted
            ' again.
            cmd_職業コード一括変換.Enabled = (ds.Rows.Count >= 18)

            strSQL = "SELECT * FROM T_就業形態コード"

            ds = db.Query(strSQL)
            ' Same guard for the employment-form master: 7 or more rows are required, and a
            ' converted master holds only codes 1 to 5.
            cmd_就業形態コード一括変換.Enabled = (ds.Rows.Count >= 7)

        Catch ex As Exception

            gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        Finally
            ' Runs on success or error, so the connection is closed either way; by then ds holds
            ' only the second query's table.
            db.DisConnect()

            If ds IsNot Nothing Then
                ds.Dispose()
                ds = Nothing
            End If

        End Try
    End Sub

    '=========================================================================================
    '機能      :accdbファイルをバックアップする
    '引数      :strFileNamePart       変換の種別を表す文字列
    '返り値    :バックアップしたファイル名
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Function DBBackup(ByVal strFileNamePart As String) As String
        Dim db As New MdbAccess
        ' The name is built from the DB folder, "backup\", a yyyyMMddHHmmss timestamp, the
        ' conversion label, "_" and the DB file name. The backup folder must already exist,
        ' because File.Copy does not create directories.
        Dim strNewFileName As String = db.DBPath & fcstバックアップフォルダ名 & VB6Format(Now(), "yyyyMMddHHmmss") & strFileNamePart & "_" & gstr消防団DB名称

        Try
            ' Overwrite is True, so a rerun within the same second replaces that backup. An
            ' exception propagates to the caller's outer Catch while strBackupFileName is still
            ' empty, so DBRestore then does nothing.
            System.IO.File.Copy(db.DBPath & gstr消防団DB名称, strNewFileName, True)
            Return strNewFileName
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    '=========================================================================================
    '機能      :accdbファイルを基に戻す。
    '引数      :strBackupFile       バックアップしたファイル名
    '返り値    :なし
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Sub DBRestore(ByVal strBackupFile As String)
        Dim db As New MdbAccess

        ' An empty name means no backup was made, so the live file is left untouched.
        If String.IsNullOrEmpty(strBackupFile) Then
            Return
        End If

        Try
            ' Copies the backup over the live file. The callers invoke this from their outer
            ' Catch, after the inner Finally has already disconnected.
            System.IO.File.Copy(strBackupFile, db.DBPath & gstr消防団DB名称, True)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '=========================================================================================
    '機能      :職業コードを一括変換する
    '引数      :db           使用するコネクション
    '返り値    :なし
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Sub OccupationCodeConvert(ByVal db As MdbAccess)
        ' The two lists are parallel: position k of the source maps to position k of the target.
        ' So 1–4 and 6–12 become 5, 13→1, 14→2, 15→3, 16→4, and 17 and 18 become 5; old code 5 is
        ' not listed and stays 5. The updates run in list order, and sources 1–4 are processed
        ' before anything is turned into 1–4, so no record is remapped twice.
        Dim alOrgCode As ArrayList = New ArrayList(New Integer() {1, 2, 3, 4, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18})
        Dim alNewCode As ArrayList = New ArrayList(New Integer() {5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 5, 1, 2, 3, 4, 5, 5})

        Try
            Call CodeConvert(db, "職業コード", alOrgCode, alNewCode)

        Catch ex As Exception
            Throw ex
        End Try


    End Sub

    '=========================================================================================
    '機能      :就業形態コードを一括変換する
    '引数      :db           使用するコネクション
    '返り値    :なし
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Sub WorkformCodeConvert(ByVal db As MdbAccess)
        ' Maps 3→2, 4→3, 6→5 and 7→5, leaving 1, 2 and 5 as they are. The order matters: rows
        ' holding 3 move to 2 before rows holding 4 become 3. With the order reversed, old 4 would
        ' end up as 2.
        Dim alOrgCode As ArrayList = New ArrayList(New Integer() {3, 4, 6, 7})
        Dim alNewCode As ArrayList = New ArrayList(New Integer() {2, 3, 5, 5})

        Try
            Call CodeConvert(db, "就業形態コード", alOrgCode, alNewCode)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '=========================================================================================
    '機能      :dbのcodeName列の番号を一括変換する
    '引数      :db           使用するコネクション
    '          :codeName     列名
    '          :alSrcCode    変換元一覧のコード番号
    '          :alDstCode    変換先一覧のコード番号
    '返り値    :なし
    '機能説明  :なし
    '備能      :alこっちの番号の方が多いと死にます。
    '=========================================================================================
    Private Sub CodeConvert(ByVal db As MdbAccess, ByVal strCodeName As String, ByVal alSrcCode As ArrayList, ByVal alDstCode As ArrayList)
        Dim i As Integer = 0

        If (db Is Nothing) Then
            Return
        End If

        Try

            ' The loop ignores iCode and indexes both lists with its own counter i. The target
            ' list must therefore have at least as many items as the source list, or Item(i)
            ' throws.
            For Each iCode As Integer In alSrcCode

                ' Issues one update per pair, for example "update T_団員 set 職業コード = 1 where 職業コード =
                ' 13 ".
                db.Execute(String.Format("update T_団員 set {0} = {2} where {0} = {1} ", strCodeName, alSrcCode.Item(i), alDstCode.Item(i)))
                i = i + 1
            Next

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '=========================================================================================
    '機能      :職業コードマスタ変更
    '引数      :db           使用するコネクション
    '返り値    :なし
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Sub OccupationMasterSwitch(ByVal db As MdbAccess)

        Dim alCode As ArrayList = New ArrayList(New Integer() {1, 2, 3, 4, 5})
        Dim alName As ArrayList = New ArrayList(New String() {"公務（国家公務員）", "日本郵政グループ職員", "公務（地方公務員）", "公務（特殊法人等公務員に準ずる職員）", "その他"})

        Try
            Call MasterSwitch(db, "T_職業コード", alCode, alName)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '=========================================================================================
    '機能      :就業形態コードマスタ変更
    '引数      :db           使用するコネクション
    '返り値    :なし
    '機能説明  :なし
    '備能      :なし
    '=========================================================================================
    Private Sub WorkformMasterSwitch(ByVal db As MdbAccess)

        Dim alCode As ArrayList = New ArrayList(New Integer() {1, 2, 3, 4, 5})
        Dim alName As ArrayList = New ArrayList(New String() {"被用者", "自営業者", "家族従業者", "学生", "その他"})

        Try
            Call MasterSwitch(db, "T_就業形態コード", alCode, alName)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '=========================================================================================
    '機能      :マスタの変更
    '引数      :db           使用するコネクション
    '          :strTableName テーブル名
    '          :alCode       変更するコード
    '          :alName       変更する名称
    '返り値    :なし
    '機能説明  :なし
    '備能      :alこっちの番号の方が多いと死にます。
    '=========================================================================================
    Private Sub MasterSwitch(ByVal db As MdbAccess, ByVal strTableName As String, ByVal alCode As ArrayList, ByVal alName As ArrayList)
        Dim tbl As DataTable
        Dim i As Integer = 0

        If (db Is Nothing) Then
            Return
        End If

        ' Deletes every row, then queries the now-empty table to get a DataTable with its column
        ' layout. It appends one row per code and writes them back with SetTable. Column 0 is
        ' taken as the code and column 1 as the name.
        Try
            '前レコードの削除
            db.Execute("delete from " & strTableName)

            tbl = db.Query("select * from " & strTableName)

            Dim row As DataRow
            ' Like CodeConvert, this indexes the name list with the counter i, so alName needs at
            ' least as many items as alCode.
            For Each iCode As Integer In alCode
                row = tbl.NewRow
                row.Item(0) = alCode.Item(i)
                row.Item(1) = alName.Item(i)
                tbl.Rows.Add(row)
                i = i + 1
            Next

            db.SetTable(tbl, strTableName)

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    '==============================================================================================
    'プロシージャ名　：cmd_職業コード一括変換_Click
    '機能　　　　　　：職業コードの一括変換を行う。
    '戻り値　　　　　：なし
    '備考　　　　　　：なし
    '==============================================================================================
    Private Sub cmd_職業コード一括変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_職業コード一括変換.Click
        Dim db As New MdbAccess
        Dim strBackupFileName As String = ""

        ' Answering No ends the handler before any connection or backup is made; Yes is the
        ' default button.
        If (MessageBox.Show("職業コードの一括変換を行います。よろしいですか？", _
                            "新退職報償金システム", _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, _
                            MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No) Then
            Call MessageBox.Show("処理を中断しました。", _
                                   "新退職報償金システム", _
                                   MessageBoxButtons.OK, _
                                   MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try
            Try
                ' Reported with True; the backup and transaction below follow inside the same
                ' inner Try.
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Lbl_処理名.Text, "cmd_職業コード一括変換_Click", True)
                End If

                'accdbファイルのバックアップ
                strBackupFileName = DBBackup("職業コード変換前")

                ' The backup is taken before the transaction starts, so it captures the file as it
                ' stood before this run changed anything.
                db.BeginTransaction()


                'マスタ編集
                Call OccupationMasterSwitch(db)

                'コードの変換
                OccupationCodeConvert(db)

                ' The master replacement and the code remap commit together, so a failure in
                ' either one rolls back both.
                db.Commit()

                Dim strMsg As String = "処理が終了しました。" & vbCr & _
                            vbCr & "尚、accdbのバックアップファイルは処理中、下記の名称・場所に自動作成します。" & vbCr & _
                             vbCr & vbCr & _
                             "バックアップファイル：" & strBackupFileName


                MsgBox(strMsg, MsgBoxStyle.Information, "新退職報償金システム")

                gs_変更灰色(Me)
                ' Disabled for the rest of this session; on later loads, the row-count check in
                ' Load keeps it off.
                cmd_職業コード一括変換.Enabled = False
                lbl_メッセージ.Text = "処理が終了しました。"

            Catch ex As Exception

                ' Rolls back and rethrows so the outer Catch can restore the file; the Finally
                ' disconnects before that restore runs.
                db.RollBack()

                Throw ex

            Finally

                db.DisConnect()

            End Try

        Catch ex As Exception

            ' Any exception from the inner block, including one raised after Commit while showing
            ' the message, arrives here, and the live file is copied back from the backup when one
            ' exists.
            DBRestore(strBackupFileName)

            Call gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        End Try

    End Sub

    '==============================================================================================
    'プロシージャ名　：cmd_就業形態コード一括変換_Click
    '機能　　　　　　：就業形態コードの一括変換を行う
    '戻り値　　　　　：なし
    '備考　　　　　　：なし
    '==============================================================================================
    Private Sub cmd_就業形態コード一括変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_就業形態コード一括変換.Click
        Dim db As New MdbAccess
        Dim strBackupFileName As String = ""

        If (MessageBox.Show("就業形態コードの一括変換を行います。よろしいですか？", _
                            "新退職報償金システム", _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question, _
                            MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No) Then
            Call MessageBox.Show("処理を中断しました。", _
                                   "新退職報償金システム", _
                                   MessageBoxButtons.OK, _
                                   MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Mirrors the occupation handler step for step, using the employment-form master, its
        ' remap lists and its own backup label.
        Try
            Try
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Lbl_処理名.Text, "cmd_就業形態コード一括変換_Click", True)
                End If

                'accdbファイルのバックアップ
                strBackupFileName = DBBackup("就業形態コード変換前")

                ' As in the occupation handler, the backup already exists when the transaction
                ' opens, so a restore returns the file to its state before this click.
                db.BeginTransaction()


                'マスタ編集
                Call WorkformMasterSwitch(db)

                'コードの変換
                WorkformCodeConvert(db)

                db.Commit()

                Dim strMsg As String = "処理が終了しました。" & vbCr & _
                            vbCr & "尚、accdbのバックアップファイルは処理中、下記の名称・場所に自動作成します。" & vbCr & _
                             vbCr & vbCr & _
                             "バックアップファイル：" & strBackupFileName


                MsgBox(strMsg, MsgBoxStyle.Information, "新退職報償金システム")

                gs_変更灰色(Me)
                ' Disabled for this session; after a reload, the 7-row check in Load keeps it
                ' disabled because the master now holds 5 rows.
                cmd_就業形態コード一括変換.Enabled = False
                lbl_メッセージ.Text = "処理が終了しました。"

            Catch ex As Exception

                db.RollBack()

                Throw ex

            Finally

                db.DisConnect()

            End Try

        Catch ex As Exception

            ' Restores from the backup only when DBBackup returned a name; an empty name means the
            ' failure came before the copy.
            DBRestore(strBackupFileName)

            Call gs_システムエラー処理(Lbl_処理名.Text, ex.TargetSite.Name)

        End Try

    End Sub

End Class
