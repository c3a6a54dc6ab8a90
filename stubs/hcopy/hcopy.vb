' Stand-in for hcopy.exe, the outside screen-copy program that the login (frm9999パスワード) starts
' minimised from the exe's folder. The program's own Ctrl+P hard copy (gs_ハードコピー処理) does the
' printing; this stand-in only lets the login's Shell call start a program, and ends at once.
Module hcopy
    Sub Main()
    End Sub
End Module
