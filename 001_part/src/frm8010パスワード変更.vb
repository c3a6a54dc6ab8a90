Option Compare Text
''' <summary>
''' A password-change screen that works in two steps. First it compares the entered current
''' password, ignoring case, with the first row of T_パスワード in password\password.accdb, and only then
''' shows the target frame and enables 登録. Registration checks that the new password is 6 characters
''' long and matches the confirmation, asks the user to confirm, and writes it with an UPDATE inside
''' a transaction. The shared flag gbln変更 is set by any edit to either new-password box, cleared by
''' initialization and by a successful registration, and read by the main-menu button to warn before
''' leaving. The window's own close command is swallowed in WndProc.
''' </summary>
Friend Class frm8010パスワード変更

    '************************************************************************************************
    'フォーム：8010パスワード変更
    '処 理 名：パスワード変更画面
    '
    '************************************************************************************************
    '
    '**************************************************
    'コントロール初期化
    '**************************************************
    '
    Private Sub fs_初期化()
        Try
            '
            imtxt_権限確認.Text = ""
            ' Clearing these boxes raises TextChanged, which sets gbln変更 to True, so the flag
            ' reset below must stay after these lines.
            _imtxt_変更後_0.Text = ""
            _imtxt_変更後_1.Text = ""
            '
            '変更フラグを初期化します。
            gbln変更 = False
            '
            fra_対象者.Visible = False
            ' 登録 stays disabled until cmd_確認_Click accepts the current password and enables it
            ' again.
            cmd_登録.Enabled = False
            '
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    '
    '**************************************************
    'メインメニューボタンが押されたとき
    '**************************************************
    '
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try
            '----------------------------------------------------------
            '変更があったときはメッセージを表示します。
            If gbln変更 = True Then
                ' DefaultButton2 makes No the default, so pressing Enter keeps the user here. Only
                ' Yes discards the edits and clears the flag.
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.Yes Then
                    gbln変更 = False
                Else
                    _imtxt_変更後_0.Focus()
                    Exit Sub
                End If
            End If
            'メインメニュー画面に移行
            frm1000メインメニュー.Show()
            Me.Close()
            '----------------------------------------------------------
        Catch ex As Exception
            ' TargetSite.Name passes the name of the method that threw, which can be a deeper
            ' method rather than this handler.
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    '
    '**************************************************
    '確認ボタンが押されたとき
    '**************************************************
    '
    Private Sub cmd_確認_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_確認.Click
        Dim objcn As New MdbAccess
        Dim strSQL As String
        Dim objrs As DataTable = Nothing
        Try
            '----------------------------------------------------------
            If objcn.ConnectCurrentDB("password\password.accdb") = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_確認_Click", True, "")
            End If
            '
            Try
                '
                strSQL = "SELECT * FROM T_パスワード"
                '
                objrs = objcn.Query(strSQL)
                '
                If imtxt_権限確認.Text = "" Then
                    '初期化
                    Call fs_初期化()
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "パスワードを入力して下さい。"
                    imtxt_権限確認.Focus()
                    ' Exit Sub still runs the inner Finally, which disposes objrs, and the outer
                    ' Finally, which disconnects.
                    Exit Sub
                ElseIf StrConv(imtxt_権限確認.Text, VbStrConv.Uppercase) <> StrConv(objrs.Rows(0)("パスワード"), VbStrConv.Uppercase) Then
                    '初期化
                    Call fs_初期化()
                    ' Reached when the entry differs from row 0's パスワード after both are uppercased,
                    ' so "abc123" matches a stored "ABC123". fs_初期化 also hides the frame and
                    ' disables 登録 again.
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "正しいパスワードを入力して下さい。"
                    imtxt_権限確認.Focus()
                    Exit Sub
                End If
                '
            Catch ex As Exception
                Throw ex
            Finally
                If objrs IsNot Nothing Then
                    objrs.Dispose()
                End If
                objrs = Nothing
            End Try
            '
            '対象者情報表示
            fra_対象者.Visible = True
            '登録ボタン使用可能
            cmd_登録.Enabled = True
            '
            _imtxt_変更後_0.Focus()
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            '
            imtxt_権限確認.Enabled = False
            ' With the current-password box and 確認 disabled, the check cannot run again, and the
            ' screen stays in change mode.
            cmd_確認.Enabled = False
            '
            '----------------------------------------------------------
            Exit Sub
            '
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
            '
        Finally
            objcn.DisConnect()
        End Try
    End Sub
    '
    '**************************************************
    '登録ボタンが押されたとき
    '**************************************************
    '
    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
        Dim objcn As New MdbAccess
        Dim strSQL As String
        Dim objrs As DataTable = Nothing
        Try
            '----------------------------------------------------------
            If objcn.ConnectCurrentDB("password\password.accdb") = False Then
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
            End If
            '
            If Len(_imtxt_変更後_0.Text) <> 6 Then
                ' Len counts characters, so length is the only rule checked here. The confirmation
                ' below is compared ignoring case, and the value stored is box 0 exactly as typed.
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードは半角6桁で入力して下さい。"
                _imtxt_変更後_0.Focus()
                Exit Sub
            ElseIf StrConv(_imtxt_変更後_0.Text, VbStrConv.Uppercase) <> StrConv(_imtxt_変更後_1.Text, VbStrConv.Uppercase) Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "新パスワード確認が違います。新パスワードと同じ値を入力して下さい。"
                _imtxt_変更後_1.Focus()
                Exit Sub
            End If
            '
            If MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                ' Answering No leaves both entries and gbln変更 unchanged, so the user can edit and
                ' register again.
                _imtxt_変更後_0.Focus()
                Exit Sub
            End If
            '
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The Finally block restores the cursor and Enabled on every exit, including the early
            ' Exit Sub paths above.
            Me.Enabled = False
            '
            objcn.BeginTransaction()
            Try
                '
                strSQL = "UPDATE T_パスワード SET"
                ' Single quotes are doubled so that a quote cannot end the SQL literal, for
                ' example ab'cde becomes ab''cde. With no WHERE clause, every row of T_パスワード
                ' receives the new value.
                strSQL = strSQL & " パスワード = '" & Replace(_imtxt_変更後_0.Text, "'", "''") & "',"
                ' Today is turned into text by the current culture's date format before it goes
                ' into the SQL.
                strSQL = strSQL & " 更新年月日 = '" & Today & "'"
                objcn.Execute(strSQL)
                '
            Catch ex As Exception
                Throw ex
            Finally
                If objrs IsNot Nothing Then
                    objrs.Dispose()
                End If
                objrs = Nothing
            End Try
            '
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "登録しました。"
            '
            _imtxt_変更後_0.Enabled = False
            ' Once both boxes are disabled, the user cannot edit them again, so gbln変更 stays False
            ' and the main menu opens without a warning.
            _imtxt_変更後_1.Enabled = False
            '
            cmd_登録.Enabled = False
            '
            cmd_メインメニュー.Focus()
            '
            gbln変更 = False
            '
            objcn.Commit()
            '
            '----------------------------------------------------------
            Exit Sub
            '
        Catch ex As Exception
            ' A failure in the UPDATE or in Commit lands here, and RollBack discards the
            ' uncommitted update before the error is reported.
            objcn.RollBack()
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
            '
        Finally
            ' DisConnect runs on every exit, including the validation returns that never began a
            ' transaction.
            objcn.DisConnect()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub
    '
    '************************************************************************************************
    'imtxt_変更後_TextChangeイベント
    '
    '機能    ：入力された項目の変更をチェックする
    '備考    ：
    '************************************************************************************************
    '
    Private Sub imtxt_変更後_TextChanged(sender As Object, e As System.EventArgs) Handles _imtxt_変更後_0.TextChanged, _imtxt_変更後_1.TextChanged
        ' Both new-password boxes share this handler, so any change, including the programmatic
        ' clears in fs_初期化, marks the form as changed.
        Try
            '
            gbln変更 = True
            '
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    '
    '**************************************************
    'Form_Loadイベント
    '**************************************************
    '
    Private Sub frm8010パスワード変更_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            '-----------------------------------------------------
            '
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Me.Enabled = False
            ' The form is shown while still disabled, so the centering and header steps work on a
            ' visible window. The Finally block enables it again even if a step fails.
            Me.Show()
            '
            Call gs_センターフォーム(Me)
            '
            Call gs_画面ヘッダー作成(Me)
            '
            '初期化
            Call fs_初期化()
            '
            '権限フォーム使用可能
            imtxt_権限確認.Focus()
            '
            '-----------------------------------------------------
            Exit Sub
            '
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            Exit Sub
            '
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub
    '
    '************************************************************************************************
    'フォームキーダウンイベント
    '機能:ハードコピー
    '引数:
    '戻値:
    '機能説明:
    '備考:ファンクションキーF9でハードコピーする
    '************************************************************************************************
    Private Sub frm8010パスワード変更_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            '----------------------------------------------------------
            gs_ハードコピー処理(eventArgs)
            '----------------------------------------------------------
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    '
    '**********************************************************************************
    '機能      : [×]ボタン無効処理
    '
    '機能説明  : [×]ボタンクリック時にメッセージを表示
    '
    '備考      :
    '**********************************************************************************
    '
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The system uses the low four bits of wParam, so they are masked off before the
        ' comparison with SC_CLOSE. Because the message is not passed to the base class, both the
        ' close box and Alt+F4 leave the form open and only set the label.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If
    End Sub
End Class
