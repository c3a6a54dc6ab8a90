' Shows a standard system-error dialog with process, location, error number, reason and version,
' writes a log entry, and can end the application.
Option Strict Off
Option Explicit On

Friend Module basシステムエラー
    ' ログ出力用ディレクトリは実行ディレクトリ配下
    Const cstrLogDir As String = "\LOG"

    Const cstrLogFile As String = "ErrorLog.txt"


    '機能      :システムエラー処理を行う
    '返り値    :なし
    '機能説明  :システムエラーの際のメッセージの表示とログ書き込みを行う
    '          :
    '引数      :vstr処理名   =エラーとなった処理の名前
    '          :vstr発生場所 =エラーとなった処理内でエラー発生個所の名前
    '          :vblnAppExit  =アプリケーションを落とす場合（初期値＝FALSE）
    '          :
    '********************************************************************************
    Public Sub gs_システムエラー処理(ByVal vstr処理名 As String, ByVal vstr発生場所 As String, Optional ByVal vblnAppExit As Boolean = False, Optional ByVal vstrエラー理由 As String = "")
        Dim strShortMessage As String
        Dim log As OutputLog

        log = New OutputLog


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Beep()

        strShortMessage = "システム管理者に連絡して下さい。" & vbCr
        strShortMessage = strShortMessage & "［処　理　名］：　" & vstr処理名 & vbCr
        strShortMessage = strShortMessage & "［発生場所］　：　" & vstr発生場所 & vbCr
        strShortMessage = strShortMessage & "［エラー番号］：　" & Err.Number & vbCr

        ' Reason priority: the caller's vstrエラー理由 first, else ErrorToString() for the current Err
        ' state, else the fixed text システムエラー.
        If vstrエラー理由 = "" Then
            If ErrorToString.Trim = "" Then
                strShortMessage = strShortMessage & "［エラー理由］：　システムエラー" & vbCr
            Else
                strShortMessage = strShortMessage & "［エラー理由］：　" & ErrorToString() & vbCr
            End If
        Else
            strShortMessage = strShortMessage & "［エラー理由］：　" & vstrエラー理由 & vbCr
        End If
        ' Version appears as Major.Minor.Revision, e.g. 2.1.5; the Build part is left out.
        strShortMessage = strShortMessage + "［バージョン］：　" & My.Application.Info.Version.Major & "." &
        My.Application.Info.Version.Minor & "." &
        My.Application.Info.Version.Revision

        ' Only the process name and location are logged; the reason appears in the dialog only.
        log.ErrorLog(vstr処理名, vstr発生場所, "")
        MsgBox(strShortMessage, MsgBoxStyle.Critical, "システムエラー発生")

        ' With vblnAppExit set, the process ends via End once the dialog is closed.
        If vblnAppExit Then
            End
        End If
    End Sub

End Module
