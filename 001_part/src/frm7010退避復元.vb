' Makes a password-protected backup copy of the current Access database. The select button runs
' CheckFilePath and enables the start button only when the chosen path passes. The start button
' runs CheckPassWord, asks for confirmation, then calls DBCopyFunc to copy the database and give
' the copy the new password. Status and errors go to lbl_メッセージ, coloured by the gs_変更 helpers. The
' form can only be left through the main menu button.
Option Strict Off
Option Explicit On
Imports GrapeCity.Win.Editors
Friend Class frm7010退避復元
#Region "定数"
    '定数
    Private Const StrBackupDir As String = "\backup"
#End Region

#Region "メインルーチン"
    ''' <summary>
    ''' Returns True only when the path ends in .accdb and its folder is not the running database's
    ''' folder. Each rejection shows a message and leaves the result at its default False. A path
    ''' with no dot makes Substring throw, which goes to the outer handler and also yields False.
    ''' </summary>
    Private Function CheckFilePath(ByVal strFilePath As String) As Boolean
        Dim Dao消防団 As New MdbAccess
        Try
            'ファイル拡張子チェック
            Dim ExtensionName As String = strFilePath.Substring(strFilePath.LastIndexOf("."))
            If String.Compare(ExtensionName, ".accdb", True) <> 0 Then
                Call gs_変更灰色(Me)
                lbl_メッセージ.Text = "accdbファイルを指定して下さい。"
                Exit Function
            End If

            '指定ファイルパスが現行データベースの場所と重なっていないかチェック
            Try
                ' The connection is opened only to read DBPath; Finally disconnects it whether the
                ' check passes or not.
                If Dao消防団.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "CheckFilePath", True, "")
                End If
                ' Keeps the folder part with its trailing separator, so "D:\bk\db.accdb" gives
                ' "D:\bk\". Both sides are compared with "/" read as "\". Only that exact folder is
                ' blocked, not its subfolders.
                ExtensionName = strFilePath.Substring(0, strFilePath.LastIndexOfAny({"\"c, "/"c}) + 1)
                If String.Compare(ExtensionName.Replace("/", "\"), Dao消防団.DBPath.Replace("/", "\"), True) = 0 Then
                    Call gs_変更灰色(Me)
                    lbl_メッセージ.Text = "実行ディレクトリへの保存は出来ません。別ディレクトリを指定して下さい。"
                    Exit Function
                End If
            Catch ex As Exception
                Throw ex
            Finally
                Dao消防団.DisConnect()
            End Try
            CheckFilePath = True

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Function
    ''' <summary>
    ''' Checks run in this order: both boxes filled, both exactly six characters, then both equal.
    ''' The first failure focuses the offending box and returns False. Only length is checked, not
    ''' character kind, so "abc123" passes.
    ''' </summary>
    Private Function CheckPassWord() As Boolean
        Try
            If imtxt_パスワード.Text = "" Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードを入力して下さい。"
                imtxt_パスワード.Focus()
                Exit Function
            End If

            If imtxt_パスワード確認.Text = "" Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードを入力して下さい。"
                imtxt_パスワード確認.Focus()
                Exit Function
            End If

            If Len(imtxt_パスワード.Text) <> 6 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードは半角6桁で入力して下さい。"
                imtxt_パスワード.Focus()
                Exit Function
            End If
            If Len(imtxt_パスワード確認.Text) <> 6 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "パスワードは半角6桁で入力して下さい。"
                imtxt_パスワード確認.Focus()
                Exit Function
            End If
            If imtxt_パスワード.Text <> imtxt_パスワード確認.Text Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "新パスワード確認が違います。新パスワードと同じ値を入力して下さい。"
                imtxt_パスワード確認.Focus()
                Exit Function
            End If
            CheckPassWord = True
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Function
    ''' <summary>
    ''' Deletes any file already at the chosen path, copies the live database file there, then
    ''' changes the copy's password from the current one to the typed value. Any failure deletes the
    ''' copy so no half-made file stays, and returns False.
    ''' </summary>
    Private Function DBCopyFunc() As Boolean
        Dim strNewPass As String = ""
        Dim strPath As String = ""
        Dim Dao消防団 As New MdbAccess
        Try
            'DBを新パスワードで複製する
            strNewPass = imtxt_パスワード.Text
            strPath = GcCopyPath.Text
            '既存ファイルチェック
            If System.IO.File.Exists(strPath) = True Then
                ' File.Copy without the overwrite flag throws when the target exists, so the old
                ' file must go first.
                System.IO.File.Delete(strPath)
            End If

            'データベースファイルの複製 現行データベースより
            Dim strFilePassName As String = Dao消防団.DBPath & gstr消防団DB名称
            System.IO.File.Copy(strFilePassName, strPath)

            'パスワード再設定
            Try
                ' Only the copy at strPath gets the new password; the running database is not
                ' passed here.
                Dao消防団.SetDAODBPassword(Dao共通, strPath, Dao消防団.GetPassword, strNewPass)
            Catch ex As Exception
                Throw ex
            End Try
            DBCopyFunc = True

        Catch ex As Exception
            'エラー時は作成したファイルを消す
            If System.IO.File.Exists(strPath) = True Then
                System.IO.File.Delete(strPath)
            End If
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Function
#End Region

    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try
            ' gbln変更 is a shared unsaved-changes flag; answering No, the default button, keeps the
            ' user on this form.
            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.Yes Then
                    gbln変更 = False
                Else
                    imtxt_パスワード.Focus()
                    Exit Sub
                End If
            End If
            frm1000メインメニュー.Show()
            Me.Close()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
	End Sub

    Private Sub cmd_選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_選択.Click

        Dim SaveFileDlg As New SaveFileDialog()
        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            With SaveFileDlg
                ' The default name is a 14-digit yyyyMMddHHmmss stamp followed by the database
                ' file name, so backups made in different seconds get different names.
                .FileName = Format(Now, "yyyyMMddHHmmss") & gstr消防団DB名称
                .InitialDirectory = GetAppPath() & StrBackupDir
                .Filter = "Microsoft Access データベース(*.accdb)|*.accdb"
                .FilterIndex = 1
                .Title = "コピーファイル名を指定してください"
                .RestoreDirectory = True
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' A rejected path clears the box and disables start again, so start is enabled
                    ' only for a path that passed CheckFilePath.
                    If CheckFilePath(.FileName) = True Then
                        GcCopyPath.Text = .FileName
                        cmd_処理開始.Enabled = True
                    Else
                        GcCopyPath.Text = ""
                        cmd_処理開始.Enabled = False
                    End If
                End If
            End With
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub cmd_処理開始_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_処理開始.Click
        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()

            ' Validation runs before the confirmation dialog, and the form is disabled only after
            ' the user agrees.
            If CheckPassWord() = False Then Exit Sub
            If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            ' Exit Sub inside this Try still runs Finally, so the cursor and the form are restored
            ' on every way out, including a failed copy.
            Me.Enabled = False

            If DBCopyFunc() = False Then
                Exit Sub
            End If

            Call gs_変更灰色(Me)
            Call gs_変更灰色(Me)
            ' The message shows the backup path and the new password so the user can note them
            ' before the fields are cleared below.
            Dim Str As String = "≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫" & vbCr & vbCr & "退避ﾌｧｲﾙはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称･場所に作成されました。" & vbCr & _
             "CD-ROM等外部ﾒﾃﾞｨｱへの書き込みは別途行ってください。" & vbCr & vbCr & "退避ファイル： " & GcCopyPath.Text & vbCr & vbCr & _
             "パスワード　 ： " & imtxt_パスワード.Text
            MsgBox(Str, MsgBoxStyle.Information, "新退職報償金システム")
            GcCopyPath.Text = ""
            imtxt_パスワード.Text = ""
            imtxt_パスワード確認.Text = ""
            gbln変更 = False
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try
	End Sub
    Private Sub frm7010退避復元_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Call gs_センターフォーム(Me)
            Call gs_画面ヘッダー作成(Me)

            ' Creates the backup folder beneath the application folder on first open, so the save
            ' dialog has somewhere to start.
            If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & StrBackupDir) = False Then
                System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & StrBackupDir)
            End If

            cmd_処理開始.Enabled = False

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub frm7010退避復元_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Each key pressed on the form is handed to the shared hard-copy helper.
            Call gs_ハードコピー処理(eventArgs)
		Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	''' <summary>
	''' The system uses the low four bits of WParam, so they are masked off before comparing with
	''' SC_CLOSE.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		' WM_SYSCOMMAND with SC_CLOSE is swallowed, so the title-bar close button and Alt+F4
		' do not close the form. It can only be left through the main menu button.
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
			'閉じるボタン禁止
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			MyBase.WndProc(m)
		End If
	End Sub
End Class
