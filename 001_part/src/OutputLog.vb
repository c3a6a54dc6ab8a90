' Appends one diagnostic line per call to ErrorLog.txt in a LOG folder beside the executing
' assembly. ErrorLog builds that line from the caller's labels, the VB Err state, the application
' version and machine details. It uses GetAppPath for the base folder, GetPlatForm for bitness and
' CnvSize for memory figures, and opens the file in append mode.
Imports System.IO
Imports System.Reflection

Public Class OutputLog

    ''' <summary>
    ''' Starts with a backslash because Path.GetDirectoryName returns the folder without a trailing
    ''' separator.
    ''' </summary>
    Private Const cstrLogDir As String = "\LOG"
    Private Const cstrLogFile As String = "ErrorLog.txt"

    Public Enum UnitMode
        B
        KB
        MB
        GB
        TB
    End Enum

    ''' <summary>
    ''' Divides the byte count by 1024 once per step of intMode and rounds to a whole number, e.g.
    ''' 8589934592 bytes with mode 2 becomes 8192, giving "8192MB". An intMode outside 0 to 4 makes
    ''' the unit lookup throw, which is swallowed, so the result is an empty string.
    ''' </summary>
    Private Function CnvSize(ByVal lngSize As ULong, ByVal intMode As Integer) As String

        Dim u() As String = {"B", "KB", "MB", "GB", "TB"}
        Dim s As String = ""
        Try
            Dim t As Double = lngSize
            For i As Integer = 1 To intMode
                t /= 1024
            Next
            s = t.ToString("###0") + u(intMode)
        Catch ex As System.Exception
        End Try
        Return s

    End Function

    ''' <summary>
    ''' Returns "32" for non-NT platforms or when the machine-level PROCESSOR_ARCHITECTURE is
    ''' missing or "x86", "64" for any other value, and an empty string if reading it throws.
    ''' </summary>
    Private Function GetPlatForm() As String

        Dim strPlatform As String = ""
        Try
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                Dim strInfo As String
                strInfo = Environment.GetEnvironmentVariable( _
                        "PROCESSOR_ARCHITECTURE", EnvironmentVariableTarget.Machine)
                If strInfo Is Nothing OrElse strInfo = "x86" Then
                    strPlatform = "32"
                Else
                    strPlatform = "64"
                End If
            Else
                strPlatform = "32"
            End If
        Catch ex As Exception
        End Try
        Return strPlatform

    End Function

    Private Function GetAppPath() As String

        Return Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

    End Function

    Public Sub ErrorLog(ByVal vstr処理名 As String, _
                        ByVal vstr発生場所 As String, _
                        Optional ByVal vstrエラー理由 As String = "")

        Dim LogMessage As String = ""
        Dim FileNo As Integer

        Try
            Dim strDir As String = GetAppPath() & cstrLogDir
            If Directory.Exists(strDir) = False Then Directory.CreateDirectory(strDir)

            LogMessage &= Now.ToString & ", "
            LogMessage &= "［処理名］" & vstr処理名 & ", "
            LogMessage &= "［発生場所］" & vstr発生場所 & ", "

            LogMessage &= "［エラー番号］" & Err.Number & ", "
            ' Without an explicit reason the text comes from the current Err number; line breaks
            ' are stripped so each entry stays on one line.
            If vstrエラー理由 = "" Then
                LogMessage &= "［エラー理由］" & ErrorToString().Replace(vbCrLf, "") & ", "
            Else
                LogMessage &= "［エラー理由］" & vstrエラー理由 & ", "
            End If

            With My.Application.Info.Version
                LogMessage &= "［バージョン］" & .Major & "." & .Minor & "." & .Revision & ", "
            End With

            With My.Computer.Info
                LogMessage &= "［OS］" & .OSFullName & ", "
                LogMessage &= "［Platform］" & GetPlatForm() & ", "
                LogMessage &= "［OSVersion］" & .OSVersion & ", "
                LogMessage &= "［ServicePack］" & Environment.OSVersion.ServicePack & ", "
                LogMessage &= "［物理メモリ(可能/合計)］" & CnvSize(.AvailablePhysicalMemory, CInt(UnitMode.MB)) & "/" & CnvSize(.TotalPhysicalMemory, CInt(UnitMode.MB)) & ", "
                LogMessage &= "［仮想メモリ(可能/合計)］" & CnvSize(.AvailableVirtualMemory, CInt(UnitMode.MB)) & "/" & CnvSize(.TotalVirtualMemory, CInt(UnitMode.MB))
            End With

            FileNo = FreeFile()
            FileOpen(FileNo, strDir & "\" & cstrLogFile, OpenMode.Append)
            PrintLine(FileNo, LogMessage)

        Catch ex As System.Exception
            Throw ex
        Finally
            FileClose(FileNo)
        End Try

    End Sub

End Class
