' Stand-in for the Visual Basic run-time's sequential file members (FileOpen, FreeFile, PrintLine,
' LineInput, FileClose) for the program's text files. Mono's run-time reads and writes sequential
' files as UTF-8, where the .NET Framework uses the ANSI code page (932, Shift_JIS, in a Japanese
' culture): the claim file's fixed-width records (760 / 1067 bytes) and the CSV files would not come
' out as the code builds them. This module lies in the global namespace, so the program's unqualified
' calls find it before the imported Microsoft.VisualBasic ones. Only the modes the program opens
' (Output, Append, Input) and single-string lines are handled.
Namespace Global

    Public Module AnsiFileSystem

        Private ReadOnly OpenFiles As New Dictionary(Of Integer, Object)

        Private Function AnsiEncoding() As Text.Encoding
            Return Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage)
        End Function

        Public Function FreeFile() As Integer
            SyncLock OpenFiles
                For n As Integer = 1 To 255
                    If Not OpenFiles.ContainsKey(n) Then Return n
                Next
            End SyncLock
            Throw New IOException("Too many files")
        End Function

        Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode, Optional ByVal Access As OpenAccess = OpenAccess.Default, Optional ByVal Share As OpenShare = OpenShare.Default, Optional ByVal RecordLength As Integer = -1)
            If Path.DirectorySeparatorChar = "/"c Then FileName = FileName.Replace("\"c, "/"c)
            SyncLock OpenFiles
                If OpenFiles.ContainsKey(FileNumber) Then Throw New IOException("File already open")
                Select Case Mode
                    Case OpenMode.Input
                        OpenFiles(FileNumber) = New StreamReader(FileName, AnsiEncoding(), False)
                    Case OpenMode.Output, OpenMode.Append
                        OpenFiles(FileNumber) = New StreamWriter(FileName, Mode = OpenMode.Append, AnsiEncoding())
                    Case Else
                        Throw New NotSupportedException("FileOpen mode " & Mode.ToString())
                End Select
            End SyncLock
        End Sub

        Private Function OpenFile(Of T As Class)(ByVal FileNumber As Integer) As T
            Dim f As Object = Nothing
            SyncLock OpenFiles
                OpenFiles.TryGetValue(FileNumber, f)
            End SyncLock
            If TryCast(f, T) Is Nothing Then Throw New IOException("Bad file name or number")
            Return DirectCast(f, T)
        End Function

        ' Each item as its text, then CRLF.
        Public Sub PrintLine(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
            Dim w As StreamWriter = OpenFile(Of StreamWriter)(FileNumber)
            For Each item As Object In Output
                w.Write(CStr(item))
            Next
            w.Write(vbCrLf)
        End Sub

        ' One line without its end (CRLF, CR or LF).
        Public Function LineInput(ByVal FileNumber As Integer) As String
            Dim line As String = OpenFile(Of StreamReader)(FileNumber).ReadLine()
            If line Is Nothing Then Throw New EndOfStreamException("Input past end of file")
            Return line
        End Function

        ' Closes the given files, or all of them.
        Public Sub FileClose(ByVal ParamArray FileNumbers() As Integer)
            SyncLock OpenFiles
                Dim numbers As IEnumerable(Of Integer) = If(FileNumbers.Length = 0, OpenFiles.Keys.ToList(), FileNumbers)
                For Each n As Integer In numbers
                    Dim f As Object = Nothing
                    If OpenFiles.TryGetValue(n, f) Then
                        DirectCast(f, IDisposable).Dispose()
                        OpenFiles.Remove(n)
                    End If
                Next
            End SyncLock
        End Sub

    End Module

End Namespace
