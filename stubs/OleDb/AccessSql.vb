' Stand-in for the ACE OLE DB provider: turns the Access SQL the program sends into SQLite SQL.
' #date# literals become the stored text form 'yyyy-MM-dd HH:mm:ss'; & becomes ||; "text" becomes
' 'text'; Left/IsNull/CStr become substr/IS NULL/CAST; DELETE * / DELETE t.* / DELETE t.col FROM
' become DELETE FROM; a number glued to a keyword (12AND) is split; full-width digits in names
' become half-width.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace SqliteOleDb

    Public NotInheritable Class AccessSql

        Private Shared ReadOnly Cache As New Dictionary(Of String, String)
        Private Shared ReadOnly ReDelete As New Regex("^(\s*)delete\s+\S+?\s*(?=from\b)", RegexOptions.IgnoreCase)
        Private Shared ReadOnly DateForms As String() = {"M/d/yyyy", "yyyy/M/d", "M/d/yyyy H:m:s", "yyyy/M/d H:m:s", "yyyy-M-d", "yyyy-M-d H:m:s", "yyyy年M月d日"}

        Private Sub New()
        End Sub

        ''' <summary>The text form dates are stored and compared in.</summary>
        Public Shared Function DateText(d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ''' <summary>A stored date back as Date; text that is no date reads as Null.</summary>
        Public Shared Function ParseStored(s As String) As Object
            Dim d As DateTime
            If DateTime.TryParseExact(s, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParseExact(s.Trim(), DateForms, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return DBNull.Value
        End Function

        ''' <summary>Column type for a declared SQLite type name, Nothing for a computed column.</summary>
        Public Shared Function TypeOfDeclared(decl As String) As Type
            Dim t As String = If(decl, "").ToUpperInvariant()
            If t = "" Then Return Nothing
            If t.Contains("BIGINT") Then Return GetType(Long)
            If t.Contains("BOOL") OrElse t = "BIT" OrElse t.Contains("YESNO") Then Return GetType(Boolean)
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return GetType(DateTime)
            If t.Contains("INT") OrElse t.Contains("LONG") OrElse t.Contains("COUNTER") Then Return GetType(Integer)
            If t.Contains("CURRENCY") OrElse t.Contains("MONEY") OrElse t.Contains("DEC") OrElse t.Contains("NUMERIC") Then Return GetType(Decimal)
            If t.Contains("REAL") OrElse t.Contains("FLOA") OrElse t.Contains("DOUB") Then Return GetType(Double)
            If t.Contains("BLOB") Then Return GetType(Byte())
            Return GetType(String)
        End Function

        Public Shared Function Translate(sql As String) As String
            SyncLock Cache
                Dim done As String = Nothing
                If Cache.TryGetValue(sql, done) Then Return done
            End SyncLock
            Dim s As String = ReDelete.Replace(sql, "$1DELETE ")
            Dim result As String = Tokens(s)
            SyncLock Cache
                Cache(sql) = result
            End SyncLock
            Return result
        End Function

        Private Shared Function IsNameChar(c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse AscW(c) > 127
        End Function

        Private Shared Function HalfDigits(s As String) As String
            Dim b As New StringBuilder(s.Length)
            For Each c As Char In s
                If c >= "０"c AndAlso c <= "９"c Then b.Append(ChrW(AscW(c) - AscW("０"c) + AscW("0"c))) Else b.Append(c)
            Next
            Return b.ToString()
        End Function

        ''' <summary>Index just past the quoted part starting at i (quote char q, doubled to escape).</summary>
        Private Shared Function EndOfQuoted(s As String, i As Integer, q As Char) As Integer
            Dim j As Integer = i + 1
            While j < s.Length
                If s(j) = q Then
                    If q <> "#"c AndAlso q <> "]"c AndAlso j + 1 < s.Length AndAlso s(j + 1) = q Then
                        j += 2
                        Continue While
                    End If
                    Return j + 1
                End If
                j += 1
            End While
            Return s.Length
        End Function

        Private Shared Function Tokens(s As String) As String
            Dim b As New StringBuilder(s.Length + 16)
            Dim i As Integer = 0
            While i < s.Length
                Dim c As Char = s(i)
                If c = "'"c Then
                    Dim j = EndOfQuoted(s, i, "'"c)
                    b.Append(s, i, j - i)
                    i = j
                ElseIf c = """"c Then
                    Dim j = EndOfQuoted(s, i, """"c)
                    Dim inner As String = s.Substring(i + 1, Math.Max(0, j - i - 2)).Replace("""""", """")
                    b.Append("'").Append(inner.Replace("'", "''")).Append("'")
                    i = j
                ElseIf c = "#"c Then
                    Dim j = EndOfQuoted(s, i, "#"c)
                    b.Append(DateLiteral(s.Substring(i + 1, Math.Max(0, j - i - 2))))
                    i = j
                ElseIf c = "["c Then
                    Dim j = EndOfQuoted(s, i, "]"c)
                    b.Append(HalfDigits(s.Substring(i, j - i)))
                    i = j
                ElseIf c = "&"c Then
                    ' & becomes ||, which acts differently from Access: there a Null operand
                    ' counts as an empty string, while in SQLite a NULL operand makes the whole
                    ' result NULL.
                    b.Append("||")
                    i += 1
                ElseIf Char.IsDigit(c) AndAlso AscW(c) < 128 Then
                    Dim j = i
                    While j < s.Length AndAlso ((Char.IsDigit(s(j)) AndAlso AscW(s(j)) < 128) OrElse s(j) = "."c)
                        j += 1
                    End While
                    b.Append(s, i, j - i)
                    If j < s.Length AndAlso IsNameChar(s(j)) Then b.Append(" ")
                    i = j
                ElseIf IsNameChar(c) Then
                    Dim j = i
                    While j < s.Length AndAlso IsNameChar(s(j))
                        j += 1
                    End While
                    Dim name As String = HalfDigits(s.Substring(i, j - i))
                    i = j
                    Dim k = j
                    While k < s.Length AndAlso Char.IsWhiteSpace(s(k))
                        k += 1
                    End While
                    Dim fn As String = name.ToLowerInvariant()
                    If k < s.Length AndAlso s(k) = "("c AndAlso (fn = "left" OrElse fn = "isnull" OrElse fn = "cstr") Then
                        Dim close As Integer = MatchingParen(s, k)
                        Dim args = SplitArgs(s.Substring(k + 1, close - k - 1))
                        Select Case fn
                            Case "left" : b.Append("substr(").Append(Tokens(args(0))).Append(", 1, ").Append(Tokens(args(1))).Append(")")
                            ' IS NULL yields 1 or 0 in SQLite, while Access's IsNull gives -1 for
                            ' True and 0 for False.
                            Case "isnull" : b.Append("(").Append(Tokens(args(0))).Append(" IS NULL)")
                            Case "cstr" : b.Append("CAST(").Append(Tokens(args(0))).Append(" AS TEXT)")
                        End Select
                        i = close + 1
                    Else
                        b.Append(name)
                    End If
                Else
                    b.Append(c)
                    i += 1
                End If
            End While
            Return b.ToString()
        End Function

        Private Shared Function MatchingParen(s As String, open As Integer) As Integer
            Dim depth As Integer = 0
            Dim i As Integer = open
            While i < s.Length
                Select Case s(i)
                    Case "'"c, """"c, "#"c
                        i = EndOfQuoted(s, i, s(i))
                        Continue While
                    Case "["c
                        i = EndOfQuoted(s, i, "]"c)
                        Continue While
                    Case "("c
                        depth += 1
                    Case ")"c
                        depth -= 1
                        If depth = 0 Then Return i
                End Select
                i += 1
            End While
            Throw New OleDbException("式の括弧が閉じていません: " & s)
        End Function

        Private Shared Function SplitArgs(s As String) As List(Of String)
            Dim args As New List(Of String)
            Dim depth As Integer = 0, start As Integer = 0, i As Integer = 0
            While i < s.Length
                Select Case s(i)
                    Case "'"c, """"c, "#"c
                        i = EndOfQuoted(s, i, s(i))
                        Continue While
                    Case "["c
                        i = EndOfQuoted(s, i, "]"c)
                        Continue While
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then
                            args.Add(s.Substring(start, i - start))
                            start = i + 1
                        End If
                End Select
                i += 1
            End While
            args.Add(s.Substring(start))
            Return args
        End Function

        Private Shared Function DateLiteral(text As String) As String
            Dim d As DateTime
            If Not DateTime.TryParseExact(text.Trim(), DateForms, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                If Not DateTime.TryParse(text, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                    Throw New OleDbException("日付の構文エラー: #" & text & "#")
                End If
            End If
            Return "'" & DateText(d) & "'"
        End Function
    End Class

End Namespace
