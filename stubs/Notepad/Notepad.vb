Imports System.Windows.Forms

' Stand-in for Windows Notepad (NOTEPAD.EXE), which the program starts to show a text file it wrote
' (warning lists, error logs, backup lists). It shows the file's text, read as Shift_JIS like the
' program writes it, in a read-only window.
Module Notepad
    Sub Main(args As String())
        Dim path As String = String.Join(" ", args).Trim(""""c)
        Dim body As String = ""
        If path <> "" AndAlso IO.File.Exists(path) Then
            body = IO.File.ReadAllText(path, System.Text.Encoding.GetEncoding("Shift_JIS"))
        End If
        Dim frm As New Form With {.Text = IO.Path.GetFileName(path) & " - メモ帳", .Width = 800, .Height = 600}
        Dim txt As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Fill, .Text = body}
        frm.Controls.Add(txt)
        Application.Run(frm)
    End Sub
End Module
