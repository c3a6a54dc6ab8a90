' Lets the user check a billing data file by showing its header fields on this form. The file is
' either the single .txt file on the selected drive or a seikyu*.txt file chosen in a file dialog.
' Both button handlers save the shared global gstrファイル名, find a file, pass its path to fs_ファイル表示
' and then put the global back. fs_ファイル表示 reads the first line and decrypts the file through
' cCrypt into a scratch folder when it does not start with "TAI". It then checks the record type
' and file length, fills the labels from fixed positions and removes the decrypted copy; errors
' rise to the handlers, which report them through gs_システムエラー処理.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO

Friend Class frm4050FD確認
    Inherits System.Windows.Forms.Form
    '-------------------------------------------------------------------------------
    '   プロパティ
    '-------------------------------------------------------------------------------
    Private WithEvents cCrypt As clsCryptFile

    ''' <summary>
    ''' Shows an open-file dialog and leaves the chosen path in gstrファイル名. The global is cleared
    ''' first, so a cancelled dialog or a blank name leaves it empty, and callers test for empty to
    ''' detect a cancel.
    ''' </summary>
    Private Sub fs_ファイル参照(ByVal vstr初期ディレクトリ As String, ByVal vfrm画面名称 As System.Windows.Forms.Form, ByRef vstrフィルター As String)
        '------------------------------------------------------------
        '   機能      ：ファイル参照
        '   ブロック  ：
        '   引数      ：vstr初期ディレクトリ - In - 初期ディレクトリ
        '             ：vfrm画面名称        - In - 呼び出した画面Form
        '             ：vstrフィルター      - In - フィルターファイル名
        '   返り値    ：無し
        '------------------------------------------------------------
        Dim dlgOpen As New OpenFileDialog()

        Try
            '前回のファイル選択がある場合、初期化する
            gstrファイル名 = ""

            With dlgOpen
                ' The caller's filter text ends in "|" and is placed in front of the fixed
                ' entries, so FilterIndex 1 selects the caller's filter by default.
                .Filter = vstrフィルター & "すべてのファイル(*.*)|*.*|csv(*.csv)|*.csv|ﾃｷｽﾄ(*.txt)|*.txt"
                .FilterIndex = 1
                .Title = "ファイルの指定"
                .InitialDirectory = vstr初期ディレクトリ

                '戻り値 (OK)
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                'ファイル名を退避
                If Trim(.FileName) <> "" Then
                    gstrファイル名 = .FileName
                Else
                    gstrファイル名 = ""
                End If

            End With

        Catch ex As Exception
            'エラー内容を返す
            Throw ex

        End Try

    End Sub


    ''' <summary>
    ''' Reads the file at vstrファイルパス in two passes: first one line to decide whether decryption is
    ''' needed, then the first two lines of the plain or decrypted file to fill the labels.
    ''' vint処理フラグ only chooses the wording of the rejection messages: 0 for the drive button and 1
    ''' for the dialog button. Exceptions are rethrown to the calling handler.
    ''' </summary>
    Private Sub fs_ファイル表示(vstrファイルパス As String, ByVal vint処理フラグ As Integer)
        '　引数：vstrファイルパス - IN - ファイル名
        '　　　：vint処理フラグ - IN - 処理名 0:ＦＤ確認処理 1:請求ファイル確認
        '処理背景
        '請求データをＦＤに書き込んだ後、　その事を確認するために、ＦＤ内のデータ内容を表示する。（メニュー　"分類コード：0407"）
        '　　「４．６　ＦＤ内容　確認」ボタンクリック処理
        '　　　処理／ＦＤの内容を読み込み、画面（請求データ内容）上に表示
        '★　請求システムデータ(seikyu*.txt)のみ読込可能
        Dim fp As Integer
        Dim strFD名 As String
        Dim strフイルター As String
        Dim strReadレコード As String
        Dim dblファイルサイズ As Double
        Dim intファイルサイズ As Integer
        Dim strYear As String
        Dim strMonth As String
        Dim strDay As String

        '一時的にドロップする復号専用のディレクトリ
        Dim DecryptDirectory As String = ""
        Dim DecryptFile As String = ""

        Dim DecryptFileObj As Scripting.File
        Dim DecryptFileCol As Scripting.Files
        Dim DecryptFolderObj As Scripting.Folder
        Dim DecryptFSO As New Scripting.FileSystemObject

        Dim DecryptMsg As String = ""


        Try
            '暗号化されているのか否か
            Dim cryptFlag As Boolean

            ' This first open only looks at the opening line; the Finally closes the handle so the
            ' file can be decrypted or opened again below.
            Try
                'ファイルオープン
                fp = FreeFile()

                FileOpen(fp, vstrファイルパス, OpenMode.Input)

                'ファイル読込み
                strReadレコード = LineInput(fp)

            Catch ex As Exception
                Throw ex
            Finally
                FileClose(fp)
            End Try

            ' A first line of three positions or fewer cannot hold the "TAI" marker, so the file
            ' is rejected with a red message before any decryption is tried.
            cryptFlag = False


            '---　先頭３バイトで請求データの確認
            If LenB(strReadレコード) > 3 Then
                'データ種別の取得　"TAI"　復号化の必要なし
                strFD名 = MidB(strReadレコード, 1, 3)
            Else
                '赤色　変更
                Call gs_変更赤色(Me)
                If vint処理フラグ = 0 Then
                    lbl_メッセージ.Text = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
                Else
                    lbl_メッセージ.Text = "請求データではありません。選択しなおして下さい。"
                End If
                Exit Sub
            End If

            '復号化する場合
            If strFD名 <> "TAI" Then


                ' A file whose first three positions are not "TAI" is treated as encrypted and
                ' decrypted to SEIKYU.txt in a decrypt folder under the application folder;
                ' cryptFlag then points the second read at that copy.
                Dim fileCnt As Integer = 0

                '復号化されたファイルをディレクトリにドロップ

                DecryptDirectory = My.Application.Info.DirectoryPath & "\" & "decrypt"

                If Not System.IO.Directory.Exists(DecryptDirectory) Then
                    System.IO.Directory.CreateDirectory(DecryptDirectory)
                End If

                '候補となるディレクトリに同名のファイルが残ってしまうと
                'ファイル名が「SEIKYU.DAI*.txt」というファイル名となるため
                'この後の処理が中断するため、ファイル名を取得し判定する
                DecryptFolderObj = DecryptFSO.GetFolder(DecryptDirectory)
                DecryptFileCol = DecryptFolderObj.Files

                Dim NoReadOnly As Boolean = True
                ' The first read-only or hidden file found in the scratch folder stops the whole
                ' check with a message box naming that file and its attributes, instead of
                ' attempting the Kill below.
                For Each DecryptFileObj In DecryptFileCol
                    fileCnt += 1


                    'ReadOnlyかHiddenがたっている場合
                    If (DecryptFileObj.Attributes And Scripting.FileAttribute.ReadOnly) Or (DecryptFileObj.Attributes And Scripting.FileAttribute.Hidden) Then
                        DecryptMsg = "【" + DecryptDirectory & "\" + DecryptFileObj.Name & "】" & vbCr
                        DecryptMsg = DecryptMsg & "のファイル属性が、" & vbCr & vbCr
                        If DecryptFileObj.Attributes And Scripting.FileAttribute.ReadOnly Then
                            DecryptMsg = DecryptMsg & "＜読取専用＞" & vbCr
                        End If
                        If DecryptFileObj.Attributes And Scripting.FileAttribute.Hidden Then
                            DecryptMsg = DecryptMsg & "＜隠しファイル＞" & vbCr
                        End If
                        DecryptMsg = DecryptMsg & vbCr & "に設定されているため実行できません。"
                        DecryptMsg = DecryptMsg & vbCr & "FD確認処理を中断します。"
                        NoReadOnly = False
                        Exit For
                    End If

                Next

                If NoReadOnly = False Then
                    MsgBox(DecryptMsg, MsgBoxStyle.Exclamation, "新退職報償金システム")
                    Exit Sub
                End If

                ' Clearing the folder before decrypting leaves only SEIKYU.txt there for this run;
                ' fileCnt skips the Kill when the folder is already empty.
                If fileCnt > 0 Then
                    Kill(DecryptDirectory & "\*.*")
                End If

                DecryptFile = DecryptDirectory & "\" & "SEIKYU.txt"

                'ファイルを復号化する
                With cCrypt
                    .InFile = vstrファイルパス
                    .OutFile = (DecryptFile)
                    .Password = "<ENCRYPTION_PASSWORD>"
                    ' A failed decryption ends the check with a message box, before anything has
                    ' been written to the result labels.
                    If .Decrypt() = False Then
                        'メッセージを表示しあらためて手動処理とする
                        MsgBox("暗号化の復号に失敗しました。", MsgBoxStyle.Exclamation, "新退職報償金システム")
                        Exit Sub
                    End If
                End With

                cryptFlag = True

            End If

            Try
                'ファイル読込み
                If cryptFlag Then
                    fp = FreeFile()
                    FileOpen(fp, DecryptFile, OpenMode.Input)
                Else
                    fp = FreeFile()
                    FileOpen(fp, vstrファイルパス, OpenMode.Input)
                End If

                strReadレコード = LineInput(fp)

                ' The second read needs more than ten positions so the ten-position record type
                ' can be taken; shorter lines get the same rejection as the first check.
                If LenB(strReadレコード) > 10 Then
                    'データ種別の取得
                    strフイルター = MidB(strReadレコード, 1, 10)
                Else
                    '赤色　変更
                    Call gs_変更赤色(Me)
                    If vint処理フラグ = 0 Then
                        lbl_メッセージ.Text = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
                    Else
                        lbl_メッセージ.Text = "請求データではありません。選択しなおして下さい。"
                    End If
                    Exit Sub
                End If

                ' Only these seven record types are accepted; the empty first branch lets them
                ' through, and any other value ends the check with a red message.
                Select Case strフイルター
                    Case "TAISYOKUFD", "TAIDATAS20", "TAIDATAK20", "TAIDATAE20", "TAIDATAS30", "TAIDATAK30", "TAIDATAE30"
                    Case Else
                        '赤色　変更
                        Call gs_変更赤色(Me)
                        If vint処理フラグ = 0 Then
                            lbl_メッセージ.Text = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
                        Else
                            lbl_メッセージ.Text = "請求データではありません。選択しなおして下さい。"
                        End If
                        Exit Sub
                End Select

                'このメソッドを呼ぶと砂時計が表示される
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Me.Enabled = False

                ' The three branches derive the count from the file length, with one divisor per
                ' group of record types; exactly one branch matches, because the Select above
                ' admits only these values.
                If strフイルター = "TAISYOKUFD" Then
                    'レコード数
                    intファイルサイズ = FileLen(vstrファイルパス) / 752
                    'ファイルサイズ
                    dblファイルサイズ = FileLen(vstrファイルパス) / 752
                End If
                If strフイルター = "TAIDATAS20" Or _
                   strフイルター = "TAIDATAK20" Or _
                   strフイルター = "TAIDATAE20" Then
                    'レコード数
                    intファイルサイズ = FileLen(vstrファイルパス) / 760
                    'ファイルサイズ
                    dblファイルサイズ = FileLen(vstrファイルパス) / 760
                End If
                If strフイルター = "TAIDATAS30" Or _
                   strフイルター = "TAIDATAK30" Or _
                   strフイルター = "TAIDATAE30" Then
                    'レコード数
                    intファイルサイズ = FileLen(vstrファイルパス) / 1067
                    'ファイルサイズ
                    dblファイルサイズ = FileLen(vstrファイルパス) / 1067
                End If
                ' The Integer copy of the division is rounded but the Double is not, so the two
                ' are equal only when the length is an exact multiple. For example, with divisor
                ' 752 a 2256-byte file gives 3 and 3.0 and passes. A 1600-byte file gives 2 and
                ' about 2.13 and fails, and 752 bytes gives 1 and fails the minimum of two.
                If intファイルサイズ >= 2 And intファイルサイズ = dblファイルサイズ Then
                Else
                    '赤色　変更
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
                    Me.Enabled = True
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

                'ヘッダーレコード
                strYear = MidB(strReadレコード, 17, 4)
                ' The header fields come from fixed positions on the first line: creation date at
                ' 17-24, billing date at 25-32, certification date at 33-40, amount at 41-46 and
                ' head count at 47-50; each date is rebuilt as yyyy/MM/dd before JpnFormat.
                strMonth = MidB(strReadレコード, 21, 2)
                strDay = MidB(strReadレコード, 23, 2)

                ' Positions 9-10 are the last two characters of the record type, so _Label1_0 is
                ' shown only for the TAIDATAS30, TAIDATAK30 and TAIDATAE30 types.
                If MidB(strReadレコード, 9, 2) = "30" Then
                    _Label1_0.Visible = True
                Else
                    _Label1_0.Visible = False
                End If

                lbl_作成日.Text = JpnFormat(strYear & "/" & strMonth & "/" & strDay, "yyyy/MM/dd", "gee/MM/dd")

                ' A blank billing date field leaves that label empty instead of formatting blanks
                ' as a date.
                If Trim(MidB(strReadレコード, 25, 8)) <> "" Then
                    strYear = MidB(strReadレコード, 25, 4)
                    strMonth = MidB(strReadレコード, 29, 2)
                    strDay = MidB(strReadレコード, 31, 2)
                    lbl_請求年月日.Text = JpnFormat(strYear & "/" & strMonth & "/" & strDay, "yyyy/MM/dd", "gee/MM/dd")
                Else
                    lbl_請求年月日.Text = ""
                End If

                strYear = MidB(strReadレコード, 33, 4)
                strMonth = MidB(strReadレコード, 37, 2)
                strDay = MidB(strReadレコード, 39, 2)
                lbl_証明年月日.Text = JpnFormat(strYear & "/" & strMonth & "/" & strDay, "yyyy/MM/dd", "gee/MM/dd")
                ' CInt throws on non-numeric text here; the exception passes through both Catch
                ' blocks to the calling handler's error routine.
                lbl_請求金額.Text = VB6Format(CInt(MidB(strReadレコード, 41, 6)), "###,##0")
                lbl_請求人数.Text = VB6Format(CInt(MidB(strReadレコード, 47, 4)), "###,##0")
                'ヘッダーレコード　２行目
                strReadレコード = LineInput(fp)
                ' The second line is read through the same handle before the Finally closes it;
                ' the group name is taken from positions 15-64.
                lbl_団体名.Text = MidB(strReadレコード, 15, 50)

            Catch ex As Exception
                Throw ex
            Finally
                FileClose(fp)
            End Try

            'FD名 作成日・請求年月日・証明年月日・請求金額　人数　非表示なら表示する
            Fra_内容.Visible = True


            '復号したファイルを削除
            If cryptFlag Then

                ' The decrypted copy is removed only after the labels are filled; after an earlier
                ' exit it stays until the next decryption clears the folder.
                DecryptFolderObj = DecryptFSO.GetFolder(DecryptDirectory)
                DecryptFileCol = DecryptFolderObj.Files
                If DecryptFileCol.Count > 0 Then
                    Kill(DecryptDirectory & "\" & "*.*")
                End If

            End If

            '灰色　変更
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "処理が終了しました。"

        Catch ex As Exception
            Throw ex
        Finally
            'このメソッドを呼ぶと砂時計が消える
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' The Finally restores the cursor and re-enables the form on every path, including the
            ' early Exit Sub returns and rethrown exceptions.
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick a seikyu*.txt file starting in the application folder. The global file
    ''' name is saved first and restored in the Finally, so after this handler gstrファイル名 holds the
    ''' same value it had before.
    ''' </summary>
    Private Sub cmd_FD以外表示_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_FD以外表示.Click
        '------------------------------------------------------------
        '   機能      ：FD以外ボタンイベント
        '   ブロック  ：
        '   引数      ：無し
        '   返り値    ：無し
        '------------------------------------------------------------
        Dim strFD名 As String = ""

        Try
            '2002/02/23 本処理の前にファイル名を保存
            strFD名 = gstrファイル名

            gstrファイル名 = ""
            Me._Label1_1.Visible = False

            '灰色　変更
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            Call fs_ファイル参照(GetAppPath() & "\", Me, "請求システムデータ(seikyu*.txt) | seikyu*.txt|")

            'キャンセル
            If gstrファイル名 = "" Then Exit Sub

            ' The dialog's all-files entry lets any extension through, so any name not ending in
            ' .txt, compared case-insensitively, is rejected here.
            If LCase(Microsoft.VisualBasic.Right(gstrファイル名, 4)) <> ".txt" Then
                '赤色　変更
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "請求データではありません。選択しなおして下さい。"
                Exit Sub
            End If

            Call fs_ファイル表示(gstrファイル名, 1)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            gstrファイル名 = strFD名
        End Try
    End Sub

    ''' <summary>
    ''' Checks the selected drive: it must be ready and hold exactly one file, and that file must
    ''' end in .txt. The file is copied into the application folder and shown from there, and the
    ''' inner Finally deletes the copy whatever the outcome.
    ''' </summary>
    Private Sub cmd_FD表示_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_FD表示.Click
        '------------------------------------------------------------
        '   機能      ：FD表示ボタンイベント
        '   ブロック  ：IN - OUT –
        '   引数      ：無し
        '   返り値    ：無し
        '------------------------------------------------------------
        Dim strFDファイル名 As String = ""
        Dim myFSO As Scripting.FileSystemObject
        Dim myFILES As Scripting.Files
        Dim myFILE As Scripting.File
        Dim myFOLDER As Scripting.Folder
        Dim myCnt As Integer
        myFSO = New Scripting.FileSystemObjectClass

        ' ハードにコピーした後かわせざるをえない　BY　請求
        Dim dAttr As System.IO.FileAttributes
        Dim destfileName As String = ""

        Try
            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""
            Me._Label1_1.Visible = True

            'ファイル名を退避 2002/02/23 本処理の前にファイル名を保存
            strFDファイル名 = gstrファイル名

            gstrファイル名 = ""

            ''ＦＤを読み込み可能か
            'ドライブの準備ができていない場合
            If usr_ドライブ.pblnドライブ準備 = False Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "ﾄﾞﾗｲﾌﾞの準備ができていないかﾌｫｰﾏｯﾄされていません。確認して下さい。"
                Exit Sub
            End If

            'ファイル数
            myCnt = 0
            ' pstr選択ドライブ is the bare drive ("E:"), so the copy below puts "\" between it and the
            ' file name.
            myFOLDER = myFSO.GetFolder(usr_ドライブ.pstr選択ドライブ)
            myFILES = myFOLDER.Files
            ' The first non-.txt file stops the check at once; otherwise gstrファイル名 ends up holding
            ' the last file name seen.
            For Each myFILE In myFILES
                myCnt = myCnt + 1

                'フロッピードライブでファイル名を取得する。
                'ファイル名が"*.txt"でない場合、メッセージを表示する。
                With myFILE
                    If (LCase(Microsoft.VisualBasic.Right(.Name, 4)) = ".txt") Then
                        gstrファイル名 = .Name
                    Else
                        '赤色　変更
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
                        Exit Sub
                    End If
                End With
            Next

            ' An empty drive also ends up here, because a count of zero differs from one, so it
            ' gets the multiple-files message.
            If (myCnt <> 1) Then
                '赤色　変更
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "フロッピー内に複数のファイルが存在します。請求データのみにして下さい。"
                Exit Sub
            End If

            Try
                'ハードにコピーした後くるメソッドだー
                destfileName = GetAppPath() & "\" & gstrファイル名
                ' Overwrite is True, so a copy with the same name left from an earlier run is
                ' replaced instead of raising an error.
                Call IO.File.Copy(usr_ドライブ.pstr選択ドライブ & "\" & gstrファイル名, destfileName, True)

                Call fs_ファイル表示(destfileName, 0)

            Catch ex As Exception
                Throw ex
            Finally
                'ファイル名を戻す 2002/02/23 本処理の応答前に戻す
                gstrファイル名 = strFDファイル名
                'Delete the file if it exists.
                If (System.IO.File.Exists(destfileName)) Then
                    'File.Exists関数を使って存在をチェック可能
                    dAttr = System.IO.File.GetAttributes(destfileName)
                    ' File.Delete fails on a read-only file, so the read-only bit, which the
                    ' copied file may carry, is cleared before deleting.
                    If ((dAttr And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly) Then
                        '読み取り専用状態を解除する
                        System.IO.File.SetAttributes(destfileName, dAttr And Not System.IO.FileAttributes.ReadOnly)
                    End If
                    System.IO.File.Delete(destfileName)
                End If
            End Try


        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the main menu and closes this form; because WndProc blocks the close box, this button
    ''' is how the user leaves the screen.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        '------------------------------------------------------------
        '   機能      ： メインメニューボタンイベント
        '   ブロック  ： IN － OUT －
        '   引数      ： 無し
        '   返り値    ： 無し
        '------------------------------------------------------------
        Try
            'メインメニュー表示
            frm1000メインメニュー.Show()
            Me.Close()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Centres the form, builds its header, blanks the result labels and creates cCrypt, which
    ''' fs_ファイル表示 needs before it can decrypt any file.
    ''' </summary>
    Private Sub frm4050FD確認_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ''処理日付：2002/01/21
        ''処理背景：ＦＤ内容確認処理時、確認処理用メッセージ表示
        '処理背景：請求フロッピー内容確認処理時、確認処理用メッセージ表示
        ''処理背景：請求フロッピー内容確認処理時、確認処理用メッセージ表示
        '   2003/02/06
        '   請求フロッピーではありません。請求フロッピーを挿入して下さい。
        '処理日付：8/28
        '処理背景：起動時の画面位置設定
        Dim frm As Form
        Try
            'タイトル画面位置設定
            'ｽﾀｰﾄｱｯﾌﾟPがない場合に使用
            'フォームのＳｔａｒｔＰｏｓｉｔｉｏｎ＝ｃｅｎｔｅｒｉｎｇｓｃｒｅｅｎにしていると画面位置指定しても効かない
            '--- 画面位置設定 ---
            frm = Me
            Call gs_センターフォーム(frm)

            'ヘッダー作成
            Call gs_画面ヘッダー作成(Me)

            'FD情報を消去する
            lbl_作成日.Text = ""
            lbl_請求年月日.Text = ""
            lbl_証明年月日.Text = ""
            lbl_請求金額.Text = ""
            lbl_請求人数.Text = ""
            lbl_団体名.Text = ""
            ' The frame stays hidden until fs_ファイル表示 gets through every check and makes it
            ' visible.
            Fra_内容.Visible = False

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""


            cCrypt = New clsCryptFile()


        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Every key press on the form is passed to gs_ハードコピー処理, and failures are reported the same way
    ''' as in the other handlers.
    ''' </summary>
    Private Sub frm4050FD確認_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'ハードコピー処理
            Call gs_ハードコピー処理(eventArgs)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' The low four bits of the system command's wParam are masked off before comparing with
    ''' SC_CLOSE, because Windows uses them internally. Returning without calling the base class
    ''' discards the close request and only shows a grey message.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'Xボタン(Close)を無効
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
            '灰色　変更
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
            Return
        End If
        MyBase.WndProc(m)
    End Sub
End Class
