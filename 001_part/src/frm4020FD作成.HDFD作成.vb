' Drives the screen that writes the claim data either to a folder on the hard disk or to a floppy
' drive, then prints the claim. On load it reads the first row of T_請求書 and T_団体 to fill the
' labels and dates and to decide which controls are enabled. It stores in fbln_チェック whether the
' claim date may be edited, so the two write handlers can restore that state afterwards. Both
' write handlers refuse to run while a read-only or hidden file sits in a folder they clear, then
' empty those folders, disable the inputs, call ffstr_請求データ書込, clear the encrypt folder, print and
' run the warning check. The window's close command is blocked, so the form is left through the
' main-menu button.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices
Partial Friend Class frm4020FD作成
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fixed-width record whose Char array fields follow declaration order; the widths add up to
    ''' 1317, of which the two trailing blank fields take 1103. Text turns the whole record into one
    ''' string.
    ''' </summary>
    Private Structure 請求書_DATA
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 識別コード() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 請求書番号() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 作成年月日() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 請求年月日() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 証明年月日() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 請求金額合計() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 請求人数合計() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 差額請求フラグ() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 請求団体コード() As Char
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 役職名() As Char
        <VBFixedString(13), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=13)> Public 氏名() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 調書証明団体コード() As Char
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 所在地1() As Char
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 所在地2() As Char
        <VBFixedString(25), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=25)> Public 名称() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 責任者役職() As Char
        <VBFixedString(13), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=13)> Public 責任者氏名() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 使用区分フラグ副団長() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 使用区分フラグ分団長() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 使用区分フラグ副分団長() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 使用区分フラグ部長() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 使用区分フラグ班長() As Char
        <VBFixedString(398), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=398)> Public 空白() As Char
        <VBFixedString(705), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=705)> Public 空白2() As Char
        ''' <summary>
        ''' Builds the record as one string: Marshal.SizeOf gives the unmanaged size of the
        ''' structure, a string of that many spaces serves as the buffer, and RtlMoveMemory copies
        ''' that many bytes of the marshaled record over it. The destination is passed as VBByRefStr
        ''' with the Ansi charset, so the copied bytes come back as the returned String.
        ''' </summary>
        Public ReadOnly Property Text() As String
            Get
                Dim I As Integer = Marshal.SizeOf(Me)
                Dim s As String = Space(I)
                RtlMoveMemory(s, Me, I)
                Return s
            End Get
        End Property
        ''' <summary>
        ''' Kernel32 memory copy declared with a ByRef String destination and a ByRef record source,
        ''' so both reach it as buffers. Length must not exceed either buffer, and Text keeps to
        ''' this by using the same SizeOf value for both.
        ''' </summary>
        <DllImport("kernel32", EntryPoint:="RtlMoveMemory", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> Private Shared Sub RtlMoveMemory(<MarshalAs(System.Runtime.InteropServices.UnmanagedType.VBByRefStr)> ByRef Destination As String, ByRef Source As 請求書_DATA, ByVal Length As Integer)
        End Sub
    End Structure

    ''' <summary>
    ''' Writes the claim data into the data folder under the application directory. The confirmation
    ''' comes first, then both the data and the encrypt folders are checked and emptied, and only
    ''' then are the inputs disabled, so each early exit leaves the form usable. After the write
    ''' returns its path, the encrypt folder is cleared again, the claim is printed, the warning
    ''' check runs and the path is shown to the user.
    ''' </summary>
    Private Sub cmd_HD作成_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_HD作成.Click

        'ADD START 2011/02/18
        Dim fso As New Scripting.FileSystemObject
        Dim fsfs As Scripting.Files
        Dim fsff As Scripting.File
        Dim fsfd As Scripting.Folder
        Dim data_path As String
        Dim enc_path As String
        Dim file_count As Integer
        Dim fileEnableFlg As Boolean
        'ADD  END  2011/02/18
        Dim msg位置 As String
        Dim temp_path As String

        Try

            '処理開始の確認
            If ffbln_請求データ作成チェック() = False Then
                Exit Sub
            End If

            data_path = My.Application.Info.DirectoryPath & "\data"

            'ADD START 2011/02/18
            '処理開始の確認
            msg位置 = "請求データは（" & data_path & "）に作成されます。" & vbCr
            msg位置 = msg位置 & "処理を開始してもよろしいですか？"
            If MsgBox(msg位置, vbQuestion + vbYesNo, "新退職報償金システム") = vbNo Then
                Exit Sub
            End If
            ' Creating the folder when it is absent keeps GetFolder below from being handed a
            ' missing path.
            If System.IO.Directory.Exists(data_path) = False Then
                System.IO.Directory.CreateDirectory(data_path)
            End If

            fsfd = fso.GetFolder(data_path)
            fsfs = fsfd.Files

            fileEnableFlg = True

            '[File Combart]
            For Each fsff In fsfs
                ' Files are counted only until the first blocked one, so file_count serves just as
                ' a "folder not empty" signal for the Kill below.
                file_count = file_count + 1
                ' And binds tighter than Or, so this reads (Attributes And ReadOnly) Or
                ' (Attributes And Hidden) and is true when either bit is set. With ReadOnly=1,
                ' Hidden=2, Archive=32: attributes 33 give 1 Or 0 = 1, so the scan stops;
                ' attributes 32 give 0, so the file counts as deletable.
                If fsff.Attributes And Scripting.FileAttribute.ReadOnly Or fsff.Attributes And Scripting.FileAttribute.Hidden Then
                    msg位置 = "【" & data_path & "\" & fsff.Name & "】" & vbCr
                    msg位置 = msg位置 & "のファイル属性が、" & vbCr & vbCr
                    ' The two checks are independent, so a file that is both read-only and hidden
                    ' lists both reasons.
                    If fsff.Attributes And Scripting.FileAttribute.ReadOnly Then
                        msg位置 = msg位置 & "＜読取専用＞" & vbCr
                    End If
                    If fsff.Attributes And Scripting.FileAttribute.Hidden Then
                        msg位置 = msg位置 & "＜隠しファイル＞" & vbCr
                    End If
                    msg位置 = msg位置 & vbCr & "に設定されているため実行できません。"
                    msg位置 = msg位置 & vbCr & "請求データ作成処理を中断します。"
                    fileEnableFlg = False

                    ' Only the first blocked file is reported; later files are not examined.
                    Exit For
                End If
            Next

            If fileEnableFlg = False Then
                MsgBox(msg位置, vbExclamation, "新退職報償金システム")
                Exit Sub
            End If

            ' Kill with a wildcard raises an error when nothing matches, so it is called only
            ' after at least one file was seen.
            If file_count > 0 Then
                Call Kill(data_path & "\*.*")
            End If

            enc_path = My.Application.Info.DirectoryPath & "\encrypt"
            ' Reset so the encrypt folder's count does not include files already counted in the
            ' data folder.
            file_count = 0

            If System.IO.Directory.Exists(enc_path) = False Then
                System.IO.Directory.CreateDirectory(enc_path)
            End If

            fsfd = fso.GetFolder(enc_path)
            fsfs = fsfd.Files

            fileEnableFlg = True

            '[File Combart]
            For Each fsff In fsfs
                ' Same scan as for the data folder; a blocked file here ends the run after the
                ' data folder has already been emptied.
                file_count = file_count + 1
                If fsff.Attributes And Scripting.FileAttribute.ReadOnly Or fsff.Attributes And Scripting.FileAttribute.Hidden Then
                    msg位置 = "【" & enc_path & "\" & fsff.Name & "】" & vbCr
                    msg位置 = msg位置 & "のファイル属性が、" & vbCr & vbCr
                    If fsff.Attributes And Scripting.FileAttribute.ReadOnly Then
                        msg位置 = msg位置 & "＜読取専用＞" & vbCr
                    End If
                    If fsff.Attributes And Scripting.FileAttribute.Hidden Then
                        msg位置 = msg位置 & "＜隠しファイル＞" & vbCr
                    End If
                    msg位置 = msg位置 & vbCr & "に設定されているため実行できません。"
                    msg位置 = msg位置 & vbCr & "請求データ作成処理を中断します。"
                    fileEnableFlg = False

                    Exit For
                End If
            Next

            If fileEnableFlg = False Then
                MsgBox(msg位置, vbExclamation, "新退職報償金システム")
                Exit Sub
            End If

            If file_count > 0 Then
                Call Kill(enc_path & "\*.*")
            End If

            'ADD  END  2011/02/18

            '請求年月日、証明年月日-コントロール使用不可
            imdte_請求年月日.Enabled = False
            imdte_証明年月日.Enabled = False
            'FD、CD作成ボタン-コントロール使用不可
            Me.cmd_HD作成.Enabled = False
            ' The inputs are disabled only from here on, so the failure branch below and the
            ' normal end each restore them.
            Me.cmd_FD作成.Enabled = False

            ''請求データ書込（引数：temp_path くり返し発生時は数字追加）
            temp_path = ffstr_請求データ書込(data_path)
            ' An empty return from ffstr_請求データ書込 means the write failed. The controls disabled
            ' above are enabled again on this path.
            If Trim(temp_path) = "" Then
                ' fbln_チェック, set during load, decides whether the claim date becomes editable
                ' again; the other controls come back unconditionally.
                imdte_請求年月日.Enabled = fbln_チェック
                imdte_証明年月日.Enabled = True
                Me.cmd_FD作成.Enabled = True
                Me.cmd_HD作成.Enabled = True
                ' The method name is passed as text here because no exception exists on this path.
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_HD作成_Click", False, "")
                Exit Sub
            End If

            'ADD START 2011/02/18
            Call Kill(enc_path & "\*.*")
            'ADD  END  2011/02/18

            '請求書印刷
            Call fs_請求書印刷()

            'ADD START 2014/03/28
            Call fs_請求データ警告チェック()
            'ADD  END  2014/03/28

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "処理が終了しました。"
            ' The path shown is the one returned by the write, not data_path itself.
            MsgBox("≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫" & vbCr & vbCr & "請求ﾃﾞｰﾀはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称･場所に作成されました。" & vbCr & "CD-ROMへの書き込みは別途行って下さい。" & vbCr & vbCr & "請求データ： " & temp_path, vbExclamation, "新退職報償金システム")

            '請求年月日、証明年月日－コントロール可
            imdte_請求年月日.Enabled = fbln_チェック
            imdte_証明年月日.Enabled = True
            'FD･CD作成ボタン使用可
            Me.cmd_FD作成.Enabled = True
            Me.cmd_HD作成.Enabled = True
        Catch ex As Exception
            ' ex.TargetSite.Name reports the method in which the exception was raised, which may
            ' be a called routine rather than this handler.
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the claim data to the drive chosen in usr_ドライブ. Unlike the hard-disk path, only the
    ''' encrypt folder is checked and cleared. A failed write restores the controls without calling
    ''' the error routine.
    ''' </summary>
    Private Sub cmd_FD作成_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_FD作成.Click

        'ADD START 2011/02/18
        Dim fso As New Scripting.FileSystemObject
        Dim fsfs As Scripting.Files
        Dim fsff As Scripting.File
        Dim fsfd As Scripting.Folder
        Dim enc_path As String
        Dim file_count As Integer
        Dim fileEnableFlg As Boolean
        'ADD  END  2011/02/18
        Dim msg位置 As String = ""
        Dim lngドライブ容量 As Long
        Dim lng空き容量 As Long

        Try
            '処理開始の確認
            If ffbln_請求データ作成チェック() = False Then
                Exit Sub
            End If

            'ドライブの準備OKか？
            If usr_ドライブ.pblnドライブ準備 = False Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "ﾄﾞﾗｲﾌﾞの準備ができていないかﾌｫｰﾏｯﾄされていません。確認して下さい。"
                Exit Sub
            End If
            ' フロッピーか？
            lngドライブ容量 = usr_ドライブ.plngドライブ容量
            ' Only a drive whose reported total is exactly 1457664 passes; any other size, larger
            ' or smaller, is refused.
            If lngドライブ容量 <> 1457664 Then '1.44M
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "1.44MBのフロッピーディスクを使用して下さい。"
                Exit Sub
            End If
            'フォーマット済みか？

            lng空き容量 = usr_ドライブ.plng空き容量
            ' Free space must equal total capacity, so nothing may already be on the disk; a disk
            ' holding even one file fails here.
            If lngドライブ容量 <> lng空き容量 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "フォーマット済のフロッピーディスクを使用して下さい。"
                Exit Sub
            End If

            '書込み禁止になっていないか？
            If usr_ドライブ.pbln書き込み可能 = False Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "ﾌﾛｯﾋﾟｰﾃﾞｨｽｸが書き込み禁止になっています。ﾌﾛｯﾋﾟｰﾃﾞｨｽｸを確認して下さい。"
                Exit Sub
            End If

            'ADD START 2011/02/18
            enc_path = My.Application.Info.DirectoryPath & "\encrypt"

            file_count = 0

            If System.IO.Directory.Exists(enc_path) = False Then
                System.IO.Directory.CreateDirectory(enc_path)
            End If

            fsfd = fso.GetFolder(enc_path)
            fsfs = fsfd.Files

            fileEnableFlg = True

            '[File Combart]
            For Each fsff In fsfs
                file_count = file_count + 1
                ' Same attribute test as in the hard-disk handler: either the read-only or the
                ' hidden bit stops the run.
                If fsff.Attributes And Scripting.FileAttribute.ReadOnly Or fsff.Attributes And Scripting.FileAttribute.Hidden Then
                    msg位置 = "【" & enc_path & "\" & fsff.Name & "】" & vbCr
                    msg位置 = msg位置 & "のファイル属性が、" & vbCr & vbCr
                    If fsff.Attributes And Scripting.FileAttribute.ReadOnly Then
                        msg位置 = msg位置 & "＜読取専用＞" & vbCr
                    End If
                    If fsff.Attributes And Scripting.FileAttribute.Hidden Then
                        msg位置 = msg位置 & "＜隠しファイル＞" & vbCr
                    End If
                    msg位置 = msg位置 & vbCr & "に設定されているため実行できません。"
                    msg位置 = msg位置 & vbCr & "請求データ作成処理を中断します。"
                    fileEnableFlg = False

                    Exit For
                End If
            Next

            If fileEnableFlg = False Then
                MsgBox(msg位置, vbExclamation, "新退職報償金システム")
                Exit Sub
            End If

            ' Kill runs only when a file was seen, since a wildcard that matches nothing raises an
            ' error.
            If file_count > 0 Then
                Call Kill(enc_path & "\*.*")
            End If

            'ADD  END  2011/02/18

            '処理開始の確認
            If MsgBox("処理を開始してもよろしいですか？", vbQuestion + vbYesNo, "新退職報償金システム") = vbNo Then
                Exit Sub
            End If

            'ドライブの準備OKか？
            If usr_ドライブ.pblnドライブ準備 = False Then
                ' The four drive checks repeat after the dialog, so usr_ドライブ is read again and a
                ' disk changed while the dialog was open is inspected before writing.
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "ﾄﾞﾗｲﾌﾞの準備ができていないかﾌｫｰﾏｯﾄされていません。確認して下さい。"
                Exit Sub
            End If
            ' フロッピーか？
            lngドライブ容量 = usr_ドライブ.plngドライブ容量
            If lngドライブ容量 <> 1457664 Then '1.44M
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "1.44MBのフロッピーディスクを使用して下さい。"
                Exit Sub
            End If
            'フォーマット済みか？

            lng空き容量 = usr_ドライブ.plng空き容量
            If lngドライブ容量 <> lng空き容量 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "フォーマット済のフロッピーディスクを使用して下さい。"
                Exit Sub
            End If

            '書込み禁止になっていないか？
            If usr_ドライブ.pbln書き込み可能 = False Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "ﾌﾛｯﾋﾟｰﾃﾞｨｽｸが書き込み禁止になっています。ﾌﾛｯﾋﾟｰﾃﾞｨｽｸを確認して下さい。"
                Exit Sub
            End If

            Call gs_変更灰色(Me)
            'メモリの初期化
            Me.lbl_メッセージ.Text = ""
            ' Refresh repaints the cleared label at once, before the write below keeps the UI
            ' thread busy.
            Me.lbl_メッセージ.Refresh()

            '請求年月日、証明年月日-コントロール使用不可
            imdte_請求年月日.Enabled = False
            imdte_証明年月日.Enabled = False
            'FD、CD作成ボタン-コントロール使用不可
            Me.cmd_FD作成.Enabled = False
            Me.cmd_HD作成.Enabled = False

            ''請求データ書込（引数：選択ドライブ）
            If Trim(ffstr_請求データ書込(Me.usr_ドライブ.pstr選択ドライブ)) = "" Then
                ' This failure path calls no error routine, unlike the hard-disk path; it only
                ' restores the controls.
                imdte_請求年月日.Enabled = fbln_チェック
                imdte_証明年月日.Enabled = True
                Me.cmd_HD作成.Enabled = True
                Me.cmd_FD作成.Enabled = True
                Exit Sub
            End If

            'ADD START 2011/02/18
            Call Kill(enc_path & "\*.*")
            'ADD  END  2011/02/18

            '請求書印刷
            Call fs_請求書印刷()

            'ADD START 2014/03/28
            Call fs_請求データ警告チェック()
            'ADD  END  2014/03/28

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "処理が終了しました。"

            '請求年月日、証明年月日－コントロール可
            imdte_請求年月日.Enabled = fbln_チェック
            imdte_証明年月日.Enabled = True
            'FD･CD作成ボタン使用可
            Me.cmd_HD作成.Enabled = True
            Me.cmd_FD作成.Enabled = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    'メインメニューへ処理
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try
            ' The main menu is shown before this form closes. Close sends WM_CLOSE rather than the
            ' SC_CLOSE system command, so WndProc below does not block it.
            frm1000メインメニュー.Show()
            Me.Close()
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the screen from the first row of T_請求書 and sets which controls are usable, then uses
    ''' the first row of T_団体 to decide whether chk_追加情報 is shown. Each query's table is disposed in
    ''' its own Finally, and the connection is closed in the outer Finally on every exit, including
    ''' the Exit Sub for a difference claim.
    ''' </summary>
    Private Sub frm4020FD作成_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim mdb As New MdbAccess
        Dim sql_select As String
        Dim rs影響先 As DataTable = Nothing
        Dim rs団体 As DataTable = Nothing
        ' dte初期値 stays Nothing throughout; assigning it is how the date controls are cleared.
        Dim dte初期値 As Date? = Nothing
        Dim thisform As System.Windows.Forms.Form
        Try

            If Not (mdb.ConnectCurrentDB(gstr消防団DB名称)) Then
                Call gs_システムエラー処理(lbl_処理名.Text, "frm4020FD作成_Load", True, "")
            End If

            'フォーム位置の設定
            thisform = Me
            Call gs_センターフォーム(thisform)

            'ヘッダー部分の表示
            Call gs_画面ヘッダー作成(Me)

            Try
                sql_select = "SELECT T_請求書.* FROM T_請求書"
                rs影響先 = mdb.Query(sql_select)

                '請求年月日、証明年月日-初期表示
                imdte_請求年月日.Value = dte初期値
                imdte_証明年月日.Value = dte初期値
                '請求書が作成されていなかったら
                If rs影響先.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                    Me.chk_追加情報.Visible = False
                    With Me
                        Me.lbl_作成年月日.Text = ""
                        '請求年月日、証明年月日-初期表示
                        Me.imdte_請求年月日.Value = dte初期値
                        Me.imdte_証明年月日.Value = dte初期値
                        Me.lbl_請求金額.Text = ""
                        Me.lbl_請求人数.Text = ""
                        '請求年月日、証明年月日-コントロール使用不可
                        Me.imdte_請求年月日.Enabled = False
                        Me.imdte_証明年月日.Enabled = False
                        'FD、CD作成ボタン-コントロール使用不可
                        Me.cmd_FD作成.Enabled = False
                        Me.cmd_HD作成.Enabled = False
                    End With
                Else
                    '請求書作成処理にチェック
                    If rs影響先.Rows(0).Item("口座情報フラグ") = True Then
                        ' Only row 0 is read, as the single claim record. This state may later be
                        ' replaced by 直接支給フラグ.
                        Me.chk_追加情報.CheckState = CheckState.Checked
                    Else
                        Me.chk_追加情報.CheckState = CheckState.Unchecked
                    End If

                    '実行しちゃいけないのは、差額請求(ただし、請求書データは作っても良いことになった 2010/1/6)
                    If rs影響先.Rows(0).Item("差額請求フラグ") = True Then
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "差額請求の場合、FD･CDを作成しません。"
                        With Me
                            Me.lbl_作成年月日.Text = ""
                            '請求年月日、証明年月日-初期表示
                            Me.imdte_請求年月日.Value = dte初期値
                            Me.imdte_証明年月日.Value = dte初期値
                            Me.lbl_請求金額.Text = ""
                            Me.lbl_請求人数.Text = ""
                            '請求年月日、証明年月日-コントロール使用不可
                            Me.imdte_請求年月日.Enabled = False
                            Me.imdte_証明年月日.Enabled = False
                            'FD、CD作成ボタン-コントロール使用不可
                            Me.cmd_FD作成.Enabled = False
                            Me.cmd_HD作成.Enabled = False
                        End With
                        ' Leaving here skips the rest of the load, including the T_団体 block, so
                        ' chk_追加情報 is not touched further; the Finally blocks still dispose the
                        ' table and disconnect.
                        Exit Sub
                    End If

                    Me.lbl_作成年月日.Text = JpnFormat(rs影響先.Rows(0).Item("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")

                    ' IsDBNullEx guards each date, so a NULL column leaves the control blank
                    ' instead of being assigned.
                    If IsDBNullEx(rs影響先.Rows(0).Item("請求年月日")) Then
                        'データが無い場合未表示にする
                        Me.imdte_請求年月日.Value = dte初期値
                    Else
                        Me.imdte_請求年月日.Value = rs影響先.Rows(0).Item("請求年月日")
                    End If

                    If IsDBNullEx(rs影響先.Rows(0).Item("証明年月日")) Then
                        'データが無い場合未表示にする
                        Me.imdte_証明年月日.Value = dte初期値
                    Else
                        Me.imdte_証明年月日.Value = rs影響先.Rows(0).Item("証明年月日")
                    End If

                    ' The "###,##0" pattern adds thousands separators and keeps at least one
                    ' digit: 1234567 becomes "1,234,567" and 0 becomes "0".
                    Me.lbl_請求金額.Text = VB6Format(rs影響先.Rows(0).Item("請求金額合計"), "###,##0")
                    Me.lbl_請求人数.Text = VB6Format(rs影響先.Rows(0).Item("請求人数合計"), "###,##0")
                    '請求団体コードと証明団体コードが異なる場合、請求年月日を入力する
                    If Trim(rs影響先.Rows(0).Item("請求団体コード")) = Trim(rs影響先.Rows(0).Item("調書証明団体コード")) Then
                        '請求年月日-コントロール使用可
                        Me.imdte_請求年月日.Enabled = True
                        ' fbln_チェック records this choice for the write handlers, which restore the
                        ' claim date's Enabled from it. The date is editable only when the two
                        ' trimmed codes match, e.g. "123 " and "123".
                        fbln_チェック = True
                    Else
                        Me.imdte_請求年月日.Enabled = False
                        fbln_チェック = False
                    End If
                    '証明年月日-コントロール使用可
                    Me.imdte_証明年月日.Enabled = True

                    'FD、CD作成ボタン-コントロール使用可
                    Me.cmd_FD作成.Enabled = True
                    Me.cmd_HD作成.Enabled = True

                End If
            Catch ex As Exception
                ' Throw ex hands the error to the outer Catch after the Finally below has disposed
                ' the table.
                Throw ex
            Finally
                If rs影響先 IsNot Nothing Then rs影響先.Dispose()
                rs影響先 = Nothing
            End Try

            Try
                sql_select = "SELECT T_団体.* FROM   T_団体"
                rs団体 = mdb.Query(sql_select)
                ' Rows(0) expects T_団体 to have a row; on an empty table it throws, and the outer
                ' Catch reports it. When the two codes match, the box is hidden.
                If Trim(rs団体.Rows(0).Item("請求団体コード")) <> Trim(rs団体.Rows(0).Item("調書証明団体コード")) Then
                    ' This compares against the exact message set when no claim record exists. If
                    ' that wording changed in one place but not the other, the box would be shown
                    ' for a missing claim.
                    If lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。" Then
                        Me.chk_追加情報.Visible = False
                    Else
                        Me.chk_追加情報.Visible = True
                        ' 直接支給フラグ replaces the state set earlier from 口座情報フラグ whenever the box is
                        ' shown.
                        If rs団体.Rows(0).Item("直接支給フラグ") Then
                            Me.chk_追加情報.CheckState = CheckState.Checked
                        Else
                            Me.chk_追加情報.CheckState = CheckState.Unchecked
                        End If
                    End If
                Else
                    Me.chk_追加情報.Visible = False
                End If
            Catch ex As Exception
                Throw ex
            Finally
                If rs団体 IsNot Nothing Then rs団体.Dispose()
                rs団体 = Nothing
            End Try
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")  'ADD 2013/07/03
        Finally
            ' Runs on every exit, including the early Exit Sub for a difference claim.
            mdb.DisConnect()
        End Try
    End Sub

    Private Sub frm4020FD作成_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key press reaching this form is handed to gs_ハードコピー処理.
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Swallows the close command from the title-bar button and the system menu. With WParam
    ''' &amp;HF062, masking gives &amp;HF060, which equals SC_CLOSE, so the base handler never sees
    ''' it and the form stays open with a message instead.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message) ' 閉じるボタンの禁止
        Const WM_SYSCOMMAND As Integer = &H112 'CHANGED 2012/11/20
        Const SC_CLOSE As Integer = &HF060

        ' Only a system command's parameter is read, with its low four bits masked. Any other system
        ' command, or any other message, goes to the base handler unchanged.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then ' 閉じるボタン
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If
    End Sub
End Class
