Imports System.Diagnostics
Imports System.Reflection

''' <summary>
''' The start and the screen hard copy: the login form's startup check and the no-printer
''' error path, each run as the program itself in its own process, and Ctrl+P on the login form through
''' gs_ハードコピー処理 to the printer stand-in (CUPS, cups-pdf).
''' </summary>
Public Class StartTests
    Implements IDisposable

    Private Shared ReadOnly ExeDir As String = Path.GetDirectoryName(GetType(請求システム.MdbAccess).Assembly.Location)
    Private Const PdfDir As String = "/var/spool/cups-pdf/root"
    Private ReadOnly _boxes As New MessageBoxes With {.Answer = Function(f) DialogResult.OK}

    Public Sub New()
        Printer("")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _boxes.Dispose()
        Printer("")
        CloseAll()
    End Sub

    Private Shared Sub Printer(arg As String)
        Dim script = Path.GetFullPath(Path.Combine(ExeDir, "..", "..", "..", "..", "stubs", "printer", "setup-printer.sh"))
        Using p = Process.Start(New ProcessStartInfo("bash", """" & script & """ " & arg) With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
    End Sub

    Private Shared Function Xdotool(args As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim s = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function

    Private Shared Function Visible() As String
        Return Xdotool("search --onlyvisible --name .+ getwindowname %@")
    End Function

    ''' <summary>A copy of the exe's folder, with or without password\password.accdb.</summary>
    Private Shared Function ExeCopy(name As String, withPassword As Boolean) As String
        Dim dir = Path.Combine(Path.GetTempPath(), name)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        For Each f In Directory.GetFiles(ExeDir)
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        For Each db In If(withPassword, {"default", "password"}, {"default"})
            Directory.CreateDirectory(Path.Combine(dir, db))
            File.Copy(Path.Combine(ExeDir, db, db & ".accdb"), Path.Combine(dir, db, db & ".accdb"))
        Next
        Return dir
    End Function

    ''' <summary>Starts the program in that folder and waits until a window of that name shows.</summary>
    Private Shared Function StartProgram(dir As String, waitFor As String) As Process
        Dim p = Process.Start(New ProcessStartInfo("mono", "請求システム.exe") With {.WorkingDirectory = dir, .UseShellExecute = False, .RedirectStandardError = True})
        p.StandardError.ReadToEndAsync()
        For i = 1 To 100
            If Visible().Contains(waitFor) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Return p
    End Function

    Private Shared Function PdfCount() As Integer
        Return If(Directory.Exists(PdfDir), Directory.GetFiles(PdfDir, "*.pdf").Length, 0)
    End Function

    <Fact>
    Public Sub Login_without_password_db_shows_its_message_and_ends()
        Using p = StartProgram(ExeCopy("start_without_password", False), "OK")
            ' The message box shows (the login form itself never does); OK ends the program.
            Dim shown = Visible()
            Assert.Contains("新退職報償金システム", shown)
            Assert.DoesNotContain("ｷｬﾝｾﾙ", shown)
            Xdotool("key Return")
            Assert.True(p.WaitForExit(20000), "the program did not end")
        End Using
    End Sub

    <Fact>
    Public Sub CtrlP_on_the_login_prints_the_screen_and_other_keys_do_not()
        Dim frm As New 請求システム.frm9999パスワード
        frm.Show()
        Application.DoEvents()
        Dim before = PdfCount()
        Dim onKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        onKeyDown.Invoke(frm, {New KeyEventArgs(Keys.P Or Keys.Shift Or Keys.Control)})
        onKeyDown.Invoke(frm, {New KeyEventArgs(Keys.P)})
        onKeyDown.Invoke(frm, {New KeyEventArgs(Keys.P Or Keys.Control)})
        For i = 1 To 100
            If PdfCount() > before Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Threading.Thread.Sleep(2000)
        Assert.Equal(before + 1, PdfCount())
        Assert.Empty(_boxes)
        frm.Dispose()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub CtrlP_without_a_printer_shows_the_system_error_and_logs_it()
        ' A program of its own: the printing system keeps the printers it found in a process that has printed.
        Printer("stop")
        Dim dir = ExeCopy("start_without_printer", True)
        Using p = StartProgram(dir, "ｷｬﾝｾﾙ")
            Try
                Xdotool("search --onlyvisible --name ^パスワード$ mousemove --window %1 0 0 click 1")
                Xdotool("key ctrl+p")
                Dim shown = ""
                For i = 1 To 100
                    shown = Visible()
                    If shown.Contains("システムエラー発生") Then Exit For
                    Threading.Thread.Sleep(200)
                Next
                Assert.Contains("システムエラー発生", shown)
                Assert.Contains("パスワード", File.ReadAllText(Path.Combine(dir, "LOG", "ErrorLog.txt"), Text.Encoding.GetEncoding("Shift_JIS")))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub
End Class
