''' <summary>
''' Appends one comma-separated line of error and environment details to ErrorLog.txt in a LOG
''' folder beside the executing assembly. ErrorLog builds the line from the caller's arguments, the
''' VB Err object, the application version, OS details, memory sizes formatted by CnvSize and the
''' architecture from GetPlatForm. It then opens the file for append and closes it in Finally.
''' Because the error number and default reason come from Err, they describe whatever error is
''' current when ErrorLog runs.
''' </summary>
Public Class OutputLog

    ''' <summary>
    ''' Concatenated straight onto the application path, so the leading backslash is the separator.
    ''' </summary>
    Private Const cstrLogDir As String = "\LOG"
    Private Const cstrLogFile As String = "ErrorLog.txt"

    ''' <summary>
    ''' サイズ単位の定数
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum UnitMode
        ''' <summary>
        ''' The values 0 to 4 double as the number of divisions by 1024 and the index into the
        ''' suffix array in CnvSize.
        ''' </summary>
        B
        KB
        MB
        GB
        TB
    End Enum


    ''' <summary>
    ''' サイズ単位換算用
    ''' </summary>
    ''' <param name="lngSize">サイズ</param>
    ''' <param name="intMode">単位（0=B, 1=KB, 2=MB, 3=GB, 4=TB, 1024バイト単位）</param>
    ''' <returns>単位換算値</returns>
    ''' <remarks></remarks>
    Private Function CnvSize(ByVal lngSize As ULong, ByVal intMode As Integer) As String

        Dim i As Integer
        Dim cnvLngSize As Double
        Dim resStr As String
        Dim strWk() As String = {"B", "KB", "MB", "GB", "TB"}

        CnvSize = ""

        Try
            cnvLngSize = CDbl(lngSize)
            ' For intMode 0 the loop does not run. Example: 3221225472 bytes with MB (2) is
            ' divided twice to 3072 and gives "3072MB". An intMode outside 0 to 4 fails on the
            ' suffix index, is swallowed, and returns "".
            For i = 1 To intMode
                cnvLngSize = cnvLngSize / 1024
            Next

            ' "###0" rounds to a whole number without group separators and always prints at least
            ' one digit.
            resStr = cnvLngSize.ToString("###0") & strWk(intMode)
            CnvSize = resStr

        Catch ex As Exception
            'NOP
        End Try

    End Function

    ''' <summary>
    ''' OS (64/32Bit)
    ''' </summary>
    ''' <returns>文字列"32" or "64"</returns>
    ''' <remarks></remarks>
    Private Function GetPlatForm() As String
        GetPlatForm = ""
        Try
            ' Non-NT platforms are reported as 32, and any exception leaves "".
            If System.Environment.OSVersion.Platform = PlatformID.Win32NT Then
                ' Reads the machine-level variable; a missing value or "x86" counts as 32-bit, and
                ' any other value counts as 64-bit.
                Dim strArch As String = System.Environment.GetEnvironmentVariable("PROCESSOR_ARCHITECTURE", System.EnvironmentVariableTarget.Machine)
                If strArch Is Nothing OrElse strArch = "x86" Then
                    GetPlatForm = "32"
                Else
                    GetPlatForm = "64"
                End If
            Else
                GetPlatForm = "32"
            End If
        Catch ex As Exception
            'NOP
        End Try
    End Function

    ''' <summary>
    ''' アプリケーションパスを取得する
    ''' </summary>
    ''' <returns>アプリケーションパス</returns>
    ''' <remarks></remarks>
    Private Function GetAppPath() As String
        Return IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
    End Function

    ''' <summary>
    ''' 実行環境ログ出力処理
    ''' </summary>
    ''' <param name="vstr処理名">エラーログ出力元</param>
    ''' <param name="vstr発生場所">発生場所</param>
    ''' <param name="vstrエラー理由">エラー理由（省略時は Err の内容）</param>
    ''' <remarks></remarks>
    Public Sub ErrorLog(ByVal vstr処理名 As String, ByVal vstr発生場所 As String, Optional ByVal vstrエラー理由 As String = "")
        Dim hFile As Integer
        Dim logStr As String = ""

        Try
            Dim dirName As String = GetAppPath() & cstrLogDir
            If IO.Directory.Exists(dirName) = False Then
                IO.Directory.CreateDirectory(dirName)
            End If

            logStr = logStr & Now.ToString & ", "
            '処理名
            logStr = logStr & "［処理名］" & vstr処理名 & ", "
            ' 発生場所
            logStr = logStr & "［発生場所］" & vstr発生場所 & ", "
            ' Errno
            logStr = logStr & "［エラー番号］" & Err.Number & ", "
            ' Error理由
            logStr = logStr & "［エラー理由］" & If(vstrエラー理由 = "", ErrorToString.Replace(vbCrLf, ""), vstrエラー理由) & ", "
            ' App Version
            With My.Application.Info.Version
                ' The Build part is left out, so the version reads Major.Minor.Revision.
                logStr = logStr & "［バージョン］" & .Major & "." & .Minor & "." & .Revision & ", "
            End With

            With My.Computer.Info
                ' OsName
                logStr = logStr & "［OS］" & .OSFullName & ", "
                ' Platform
                logStr = logStr & "［Platform］" & GetPlatForm() & ", "
                ' OS Version
                logStr = logStr & "［OSVersion］" & .OSVersion & ", "
                ' SP version
                logStr = logStr & "［ServicePack］" & System.Environment.OSVersion.ServicePack & ", "

                ' MemoryInfo 可能/合計
                logStr = logStr & "［物理メモリ(可能/合計)］" & CnvSize(.AvailablePhysicalMemory, UnitMode.MB) & "/" & CnvSize(.TotalPhysicalMemory, UnitMode.MB) & ", "
                ' The last field has no trailing comma.
                logStr = logStr & "［仮想メモリ(可能/合計)］" & CnvSize(.AvailableVirtualMemory, UnitMode.MB) & "/" & CnvSize(.TotalVirtualMemory, UnitMode.MB)
            End With

            hFile = FreeFile()
            ' Append mode adds to the end of the file and creates the file if it does not exist.
            FileOpen(hFile, dirName & "\" & cstrLogFile, OpenMode.Append)
            PrintLine(hFile, logStr)

        Catch ex As Exception
            ' Failures reach the caller only after Finally has closed the file.
            Throw ex
        Finally
            FileClose(hFile)
        End Try
    End Sub

End Class
