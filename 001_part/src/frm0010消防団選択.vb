' Lists the .accdb files found in MdbAccess.DBPath, lets the user pick one, and opens the main
' menu once that file passes a series of checks. The selection path runs in this order: file
' attribute checks, a test connection, a version check, compaction, then reading T_消防団 into global
' variables. The import button checks that a chosen .mdb or .accdb file can be opened, hands it to
' MdbConvert.ConvDB, and on success rebuilds the list by clearing it and re-running the Load
' handler. Closing the form from the system menu is intercepted and only shows a message.
Imports System.IO
Imports Scripting


Friend Class frm0010消防団選択
	Inherits System.Windows.Forms.Form

    Private Const StrPassword As String = "<PASSWORD>"

    ''' <summary>
    ''' Every early Exit Sub below still runs the outer Finally, which restores the cursor and
    ''' re-enables all controls.
    ''' </summary>
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
        Dim MdbAccess As MdbAccess = New MdbAccess
        Dim dt As DataTable = Nothing
        Dim fs As Scripting.FileSystemObject
        Dim f As Scripting.File
        Dim FileName As String
        Dim blnflg As Boolean
        Dim blncheck As Boolean

        fs = New Scripting.FileSystemObject
        blnflg = True

        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            ' With nothing selected the handler stops before any file is touched.
            If lst_消防団.SelectedIndex = -1 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "消防団を選択して下さい。"
                lst_消防団.Focus()
                Exit Sub
            End If

            ' 読取り専用属性チェック
            f = fs.GetFile(MdbAccess.DBPath & lst_消防団.Text & ".accdb")
            ' 読取専用属性チェック
            If f.Attributes And FileAttribute.ReadOnly Then
                ' Both attribute tests use a bitwise And, so any nonzero result counts as True.
                ' They abort before any connection or compaction is tried.
                FileName = "【" & MdbAccess.DBPath & lst_消防団.Text & ".accdb】" & vbCr
                FileName = FileName & "は読取専用属性に設定されています。" & vbCr & vbCr
                FileName = FileName & "読取専用属性を解除してください。"
                MsgBox(FileName, MsgBoxStyle.Exclamation, "新退職報償金システム")
                Exit Sub
            End If
            ' 隠しファイル属性チェック
            If f.Attributes And FileAttribute.Hidden Then
                FileName = "【" & MdbAccess.DBPath & lst_消防団.Text & ".accdb】" & vbCr
                FileName = FileName & "は隠しファイル属性に設定されています。" & vbCr & vbCr
                FileName = FileName & "隠しファイル属性を解除してください。"
                MsgBox(FileName, MsgBoxStyle.Exclamation, "新退職報償金システム")
                Exit Sub
            End If
            ' Releases the COM file and FileSystemObject references once the attribute checks are
            ' done.
            f = Nothing
            fs = Nothing

            ' マウスポインタを砂時計にする
            Cursor.Current = Cursors.WaitCursor

            ' Disables every control while the work runs, then turns the message label back on so
            ' progress text stays readable.
            For Each ctl As Control In Me.Controls
                ctl.Enabled = False
            Next
            lbl_メッセージ.Enabled = True

            ' パスワードチェック
            If パスワードチェック(lst_消防団.Text & ".accdb") = False Then
                ' The cursor is reset here because the message box appears before the Finally
                ' block runs.
                Cursor.Current = Cursors.Default
                Call MsgBox("これは新システムのaccdbデータではありません", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "新退職報償金システム")
                Exit Sub
            End If

            'DBバージョンチェック
            blncheck = bas共通処理.gs_DBVersionCheck(lst_消防団.Text & ".accdb", blnflg)
            ' blnflg is set to True before the call, and its value afterwards decides whether the
            ' convert-from-old-version notice is shown. When it is False, the handler exits
            ' without a message.
            If blncheck = False Then
                If blnflg = True Then
                    FileName = "≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫" & vbCr & vbCr & vbCr & _
                        "このデータは現行バージョンでは使用できません。" & vbCr & _
                        "「旧バージョンデータの取込」からコンバートを実施してください。" & vbCr
                    Call MsgBox(FileName, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "新退職報償金システム")
                End If

                Exit Sub
            End If

            lbl_メッセージ.Text = "最適化中"
            ' DoEvents lets the label repaint before the blocking compaction starts. The wait
            ' cursor is set again afterwards because processing messages can reset it.
            System.Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor

            ' Compaction happens before the connection below is opened.
            MdbAccess.CompactDB(Dao共通, MdbAccess.DBPath & lst_消防団.Text & ".accdb")

            lbl_メッセージ.Text = ""
            Try
                MdbAccess.ConnectCurrentDB(lst_消防団.Text & ".accdb")

                ' 消防団情報テーブル読込み
                dt = MdbAccess.Query("SELECT * FROM T_消防団")
                ' Only the first row is read. If T_消防団 is empty, the global values keep whatever
                ' they held before, yet the main menu still opens.
                If dt.Rows.Count <> 0 Then
                    gstr消防団名 = dt.Rows(0)("消防団名")
                    gstr消防団コード = dt.Rows(0)("消防団コード")
                    gstrファイル名 = lst_消防団.Text & ".accdb"
                    gstr消防団DB名称 = lst_消防団.Text & ".accdb"
                End If

            Catch ex As Exception
                ' The inner Finally disconnects first. The rethrown exception then reaches the
                ' outer Catch and gs_システムエラー処理.
                Throw ex
            Finally
                MdbAccess.DisConnect()
                If dt IsNot Nothing Then dt.Dispose()
                dt = Nothing
            End Try

            gint画面名 = 1
            Dim UnitNames() As String
            ' Counts every .accdb file in the top folder. For example, three files give glng消防団数 =
            ' 3, whatever file was selected.
            UnitNames = Directory.GetFiles(MdbAccess.DBPath, "*.accdb", SearchOption.TopDirectoryOnly) 'サブディレクトリ含まず
            glng消防団数 = UnitNames.Length


            frm1000メインメニュー.Show()

            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            ' The name of the method that threw is passed along with the screen's process name.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally
            '画面項目使用可能
            Cursor.Current = Cursors.Default

            For Each ctl As Control In Me.Controls
                ctl.Enabled = True
            Next
        End Try

    End Sub

    Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click

        Try
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Every key press on the form goes to gs_ハードコピー処理 with its event arguments.
    ''' </summary>
    Private Sub frm0010消防団選択_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the list with file base names and preselects the entry matching gstr消防団DB名称, or index
    ''' 0 when there is no match.
    ''' </summary>
    Private Sub frm0010消防団選択_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim fols As Scripting.Files
        Dim lngSabun As Integer
        Dim fol As Scripting.File
        Dim fs As Scripting.FileSystemObject = New Scripting.FileSystemObject
        Dim fo As Scripting.Folder
        Dim MdbAccess As MdbAccess = New MdbAccess
        Dim lngLOOP As Integer

        Try
            lngSabun = 0

            'DBPATH上をloop
            fo = fs.GetFolder(MdbAccess.DBPath)

            fols = fo.Files
            For Each fol In fols

                ' The extension is upper-cased first, so a file ending in .AccDB is listed as
                ' well.
                Select Case UCase(fs.GetExtensionName(fol.Name))
                    Case "ACCDB"
                        lst_消防団.Items.Add(fs.GetBaseName(fol.Name))
                    Case Else
                End Select
            Next fol


            If IsNothing(gstr消防団DB名称) = False Then
                For lngLOOP = 0 To lst_消防団.Items.Count - 1
                    ' The comparison ignores case and adds the extension back. For example,
                    ' gstr消防団DB名称 = "abc.accdb" matches the item "ABC", because "ABC" & ".ACCDB"
                    ' equals UCase("abc.accdb").
                    If UCase(gstr消防団DB名称) = UCase(lst_消防団.Items(lngLOOP).ToString) & ".ACCDB" Then
                        lngSabun = lngLOOP
                        Exit For
                    End If
                Next
            End If


            ' フォームの初期化

            Call gs_センターフォーム(Me)

            'メッセージの初期化     
            lbl_メッセージ.Text = ""

            ' 選択できるデータが無い場合は、選択ボタンを灰色にする
            If lst_消防団.Items.Count <> 0 Then
                ' Selecting an index here is only done when the list has items, since
                ' SelectedIndex 0 on an empty list would throw.
                lst_消防団.SelectedIndex = lngSabun
                cmd_選択.Enabled = True
            Else
                cmd_選択.Enabled = False

            End If

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub lst_消防団_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lst_消防団.DoubleClick
        Try
            ' A double-click runs the same path as pressing the select button.
            cmd_選択_Click(cmd_選択, New System.EventArgs())

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_インポート_Click(sender As Object, e As EventArgs) Handles cmd_インポート.Click
        Dim OpenDialog As OpenFileDialog = New OpenFileDialog
        Dim FileName As String

        Dim MdbAccess As MdbAccess = New MdbAccess
        Dim MdbConvert As MdbConvert = New MdbConvert
        Dim Logoutput As OutputLog = New OutputLog

        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            OpenDialog.Filter = "消防団データ(*.mdb;*.accdb) | *.mdb;*.accdb"
            OpenDialog.FilterIndex = 0
            OpenDialog.Title = "ファイルの指定"
            OpenDialog.InitialDirectory = MdbAccess.DBPath
            OpenDialog.RestoreDirectory = True

            ' Cancelling the dialog exits through Finally, which still re-enables the form.
            If OpenDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then
                FileName = ""
                Exit Sub
            End If

            ' A blank file name skips the open check and passes an empty string to ConvDB.
            If Trim(OpenDialog.FileName) <> "" Then
                FileName = OpenDialog.FileName
                If パスワードチェックMDB(FileName) = False Then
                    MsgBox("取込対象外のファイルです。", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "新退職報償金システム")
                    Exit Sub
                End If

            Else
                FileName = ""
            End If

            ' インポート実行
            If MdbConvert.ConvDB(Me, FileName, Me.lbl_処理名.Text, 0, Me.lbl_メッセージ.Text) Then
                lst_消防団.Items.Clear()
                frm0010消防団選択_Load(sender, e)
            End If

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            ' Re-enables the form on every exit path.
            Me.Enabled = True
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' ﾒｯｾｰｼﾞがｼｽﾃﾑコマンド(プロパティ)で閉じろの場合は、
        ' 通常と動作を変える
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else
            ' ﾒｯｾｰｼﾞがｼｽﾃﾑコマンド(プロパティ以外)の場合は、
            ' 通常と動作を変えない
            MyBase.WndProc(m)
        End If
    End Sub

    ''' <summary>
    ''' Returns True unless ConnectCurrentDB returns False or throws. It receives a bare file name,
    ''' which is how the select handler calls it, and it always disconnects afterwards.
    ''' </summary>
    Public Function パスワードチェック(ByVal strFileName As String) As Boolean

        Dim MdbAccess As MdbAccess = New MdbAccess
        パスワードチェック = True
        Try

            If MdbAccess.ConnectCurrentDB(strFileName) = False Then
                パスワードチェック = False
            End If

        Catch ex As Exception
            パスワードチェック = False

        Finally
            MdbAccess.DisConnect()
        End Try

        Return パスワードチェック
    End Function

    ''' <summary>
    ''' Uses Connect with the full path taken from the dialog. The result is returned through the
    ''' value assigned to the function name, since there is no Return statement.
    ''' </summary>
    Public Function パスワードチェックMDB(ByVal strFileName As String) As Boolean

        Dim MdbAccess As MdbAccess = New MdbAccess
        パスワードチェックMDB = True
        Try

            If MdbAccess.Connect(strFileName) = False Then
                パスワードチェックMDB = False
            End If

        Catch ex As Exception
            パスワードチェックMDB = False

        Finally
            MdbAccess.DisConnect()
        End Try

    End Function

End Class
