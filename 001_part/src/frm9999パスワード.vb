' Password login form that gates start-up of the application. Load checks that the password
' database file exists, centres and resets the form, and launches a screen-copy helper. The OK
' handler counts matching rows in the password table, verifies the default database, and then
' looks for data files in the data folder. When exactly one is found, it is test-opened and
' version-checked, then compacted as is or converted first, and GetDBInfo copies the first T_消防団
' row into shared globals. The main menu opens afterwards and this form closes; the title-bar
' close is blocked, so the form leaves only through Cancel or code.
Imports GrapeCity.Win.Editors
Imports System.IO
Public Class frm9999パスワード
    Private Sub frm9999パスワード_KeyDown(eventSender As System.Object, eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理("パスワード", ex.TargetSite.Name, False, "")
        End Try
    End Sub

    'パスワードをチェックします。
    Private Sub cmd_ok_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmd_OK.Click

        ' The same instance serves the password lookup and, after it is disconnected, supplies
        ' DBPath for listing the data files.
        Dim db As New MdbAccess
        Dim conv As New MdbConvert
        Dim strミス理由 As String
        Dim lngカウント As Int32

        ' 新システムではエンターキー確定時のポップアップ警告を回避するため、OKボタンにフォーカスを移す
        Me.ActiveControl = Me.cmd_OK

        '画面クリア
        Call gs_変更灰色(Me)
        lbl_メッセージ.Text = ""
        lbl_メッセージ.Refresh()

        'パスワードが入力されているか？
        If imtxt_パスワード.Text = "" Then
            ' An empty entry stops here, before any database is opened.
            Call gs_変更赤色(Me)
            lbl_メッセージ.Text = "パスワードを入力して下さい。"
            imtxt_パスワード.Focus()
            Exit Sub
        End If

        'パスワードが正しいかをチェックする
        Try
            ' A failed connection is reported to the shared error handler with True as its third
            ' argument.
            If db.ConnectCurrentDB("password\password.accdb") = False Then
                Call gs_システムエラー処理("パスワード", "cmd_ok_Click", True, "")
            End If
            'パスワードの確認
            lngカウント = (db.RowCount("select パスワード from t_パスワード where パスワード = '" & db.Sanitize(imtxt_パスワード.Text) & "'"))
            ' Zero matching rows means the password is wrong. The entered text goes through
            ' db.Sanitize before it is placed inside the quoted SQL literal.
            If lngカウント <= 0 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードが違います。"
                Me.imtxt_パスワード.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Call gs_システムエラー処理("パスワード", ex.TargetSite.Name, False, "")
            Exit Sub
        Finally
            ' This runs on every path, including the early Exit Sub for a wrong password, so the
            ' password database is released before the data checks.
            db.DisConnect()
        End Try

        '=========================
        Dim blnOut As Boolean = True
        'default.accdbの存在チェック
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\default\default.accdb") AndAlso gs_DBVersionCheck("default\default.accdb", blnOut) Then
            '存在する
        Else
            'default.accdbが存在しない
            strミス理由 = "≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫" & vbCr & vbCr & vbCr & _
                    "新退職報償金システムのインストール処理が不完全です。" & vbCr & vbCr & _
                    "二重インストール等の原因により、..\default\default.accdbがver" & My.Application.Info.Version.Major & "版ではありません。" & vbCr & vbCr & _
                    "新退職報償金システムをすべてアンインストールし、Ver" & My.Application.Info.Version.Major & "版を再インストールして下さい。" & vbCr & vbCr & vbCr
            ' blnOut is passed to gs_DBVersionCheck above and decides only whether this message is
            ' shown. In both cases End then terminates the application.
            If blnOut Then
                MsgBox(strミス理由, vbCritical, "新退職報償金システム")
            End If
            End
        End If
        Try
            'ここにmdbの存在チェック〜バージョンチェックなどを行う・・・
            Dim files() As String
            ' Only the top level of the data folder is searched. The file count is stored in
            ' glng消防団数, so zero or several files skip every check below, and the main menu opens
            ' with that count.
            files = Directory.GetFiles(db.DBPath, "*.accdb", SearchOption.TopDirectoryOnly)
            glng消防団数 = files.Length
            If files.Length = 1 Then
                ' A file that cannot be connected to is rejected, and the form closes without
                ' opening the menu.
                If パスワードチェック(Path.GetFileName(files(0))) = False Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    MsgBox("これは新システムのaccdbデータではありません", MsgBoxStyle.Exclamation, "新退職報償金システム")
                    Me.Close()
                    Me.Dispose()
                    Exit Sub
                End If
                ' As the case comments state, 0 is the current layout, 1 is an older layout that
                ' needs conversion, and 2 is a layout this version cannot use. Any other value
                ' skips to opening the menu.
                Select Case gs_DBVersionCheckAutoConv(Path.GetFileName(files(0)))
                    Case 0 '決められた仕様通りDBが作成されている場合
                        Call GetDBInfo(Path.GetFileName(files(0)))
                        'UPGRADE_WARNING: Control アイコンの既定プロパティ Control.Enabled の変更には根拠がある可能性があります。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                        For Each Obj As Control In Me.Controls
                            ' All controls are disabled while compaction runs, and only the
                            ' message label is switched back on to show progress. The Finally
                            ' block re-enables all of them.
                            Obj.Enabled = False
                        Next Obj
                        lbl_メッセージ.Enabled = True
                        lbl_メッセージ.Text = "最適化中"
                        ' DoEvents lets the label repaint before the blocking compaction starts.
                        Application.DoEvents()
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        db.CompactDB(Dao共通, files(0))
                        lbl_メッセージ.Text = ""
                    Case 1 '旧DBの場合は新DBに変換
                        Dim strResult As String = ""
                        ' GetDBInfo runs only if ConvDB returns True, but compaction below runs in
                        ' both cases.
                        If (conv.ConvDB(Me, CType(files(0), String), "ログイン", 1, lbl_メッセージ.Text)) Then
                            Call GetDBInfo(Path.GetFileName(files(0)))
                        End If
                        lbl_メッセージ.Text = "最適化中"
                        Application.DoEvents()
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        db.CompactDB(Dao共通, files(0))
                        lbl_メッセージ.Text = ""
                    Case 2 'Ver1.0以降で作成されたDBの場合（Ver2で使用不可）
                        strミス理由 = "≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫" & vbCr & vbCr & vbCr & _
                                      "当消防団のaccdbはVer" & My.Application.Info.Version.Major & "の請求システムでは使用できません。" & vbCr & vbCr & _
                                      "使用したい場合は消防基金までご相談ください。" & vbCr
                        MsgBox(strミス理由, vbCritical, "新退職報償金システム")
                        ' The count is reset to 0 for the unusable file, yet the main menu still
                        ' opens below.
                        glng消防団数 = 0
                End Select
            End If
            ' This line is reached after every case above and also when the folder did not hold
            ' exactly one file.
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Call gs_システムエラー処理("パスワード", ex.TargetSite.Name, True, "")
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            'UPGRADE_WARNING: Control アイコンの既定プロパティ Control.Enabled の変更には根拠がある可能性があります。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            For Each Obj As Control In Me.Controls
                ' This also restores the controls when an exception stopped the steps above while
                ' they were disabled.
                Obj.Enabled = True
            Next Obj
        End Try
        Exit Sub
        '=========================
    End Sub

    Private Sub cmd_キャンセル_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles cmd_キャンセル.Click
        Try
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Call gs_システムエラー処理("パスワード", ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub frm9999パスワード_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        Dim dummy As Object
        Try
            'パスワード情報の有無を確認する
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\password\password.accdb") = False Then
                ' If the password file is missing, the application ends at once, before the form
                ' is shown.
                MsgBox("パスワード情報(password.accdb)が見つかりません。起動を中止します。", MsgBoxStyle.Critical, "新退職報償金システム")
                End
            End If
            '画面（メニュー）の表示位置 
            Call gs_センターフォーム(Me)
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "パスワードを入力して下さい。"
            ' Starts hcopy.exe minimized without waiting for it to finish; the returned process id
            ' is not used.
            dummy = Shell(My.Application.Info.DirectoryPath & "\hcopy.exe", vbMinimizedFocus, False)
        Catch ex As Exception
            Call gs_システムエラー処理("パスワード", ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first row of T_消防団 from the given file into the shared name and code globals, and
    ''' records the file name in two globals. It returns True only when the table has at least one
    ''' row.
    ''' </summary>
    Private Function GetDBInfo(ByVal strDBName As String) As Boolean
        Dim db As New MdbAccess
        Dim dt消防団情報 As DataTable = New DataTable

        GetDBInfo = False
        Try
            If db.ConnectCurrentDB(strDBName) = False Then
                Call gs_システムエラー処理("パスワード", "GetDBInfo", True, "")
            End If
            dt消防団情報 = (db.Query("select * from T_消防団"))
            If dt消防団情報.Rows.Count > 0 Then
                gstr消防団名 = dt消防団情報.Rows(0)("消防団名").ToString
                gstr消防団コード = dt消防団情報.Rows(0)("消防団コード").ToString
                gstrファイル名 = strDBName
                gstr消防団DB名称 = strDBName
                GetDBInfo = True
            End If
        Catch ex As Exception
            ' The error is passed on to the caller, whose own Try block in cmd_ok_Click reports
            ' it.
            Throw ex
        Finally
            db.DisConnect()
            If dt消防団情報 IsNot Nothing Then
                dt消防団情報.Dispose()
            End If
            dt消防団情報 = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The &amp;HFFF0 mask clears the low four bits of the system-command value, so SC_CLOSE is
    ''' matched whatever those bits hold.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_SYSCOMMAND with SC_CLOSE is caught, so the title-bar close button and Alt+F4 are
        ' swallowed here and only a message is shown. The form can still be closed through Cancel
        ' or the code.
        If (m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE) Then '右上の閉じるボタンを殺す処理
            ' The message is not passed to the base class, so the form stays open and only shows
            ' this notice.
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    '    パスワードの変更がある場合に備えパスワードチェックをプログラム化する
    Public Function パスワードチェック(ByVal strFileName As String) As Boolean
        ' Returns True when the file can be connected to, and False when ConnectCurrentDB returns
        ' False or throws. The connection is released in both cases.
        Dim db As New MdbAccess
        パスワードチェック = True
        Try
            If db.ConnectCurrentDB(strFileName) = False Then
                パスワードチェック = False
            End If
        Catch ex As Exception
            パスワードチェック = False
        Finally
            db.DisConnect()
        End Try
    End Function

End Class
