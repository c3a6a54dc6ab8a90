' Stand-in for the ACE OLE DB provider: the command runs the Access SQL the program sends on SQLite,
' after AccessSql has translated it; SELECT INTO, ALTER COLUMN and ALTER DATABASE PASSWORD are done
' here. Dates go to the file as text "yyyy-MM-dd HH:mm:ss" (the form the #date# literals become),
' booleans as 1/0.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Namespace SqliteOleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _inner As New SqliteCommand()
        Private _cn As OleDbConnection
        Private _trn As OleDbTransaction
        Private _text As String = ""
        Private _timeout As Integer = 30

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String)
            _text = cmdText
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection)
            _text = cmdText
            _cn = connection
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection, transaction As OleDbTransaction)
            _text = cmdText
            _cn = connection
            _trn = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
            End Set
        End Property
        Public Overrides Property CommandTimeout As Integer
            Get
                Return _timeout
            End Get
            Set(value As Integer)
                _timeout = value
            End Set
        End Property
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _cn
            End Get
            Set(value As OleDbConnection)
                _cn = value
            End Set
        End Property
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _cn
            End Get
            Set(value As DbConnection)
                _cn = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _trn
            End Get
            Set(value As OleDbTransaction)
                _trn = value
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _trn
            End Get
            Set(value As DbTransaction)
                _trn = DirectCast(value, OleDbTransaction)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _inner.Parameters
            End Get
        End Property
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return _inner.CreateParameter()
        End Function

        ''' <summary>
        ''' Does nothing in this stub, unlike System.Data.OleDb, where Cancel asks the provider to
        ''' stop a command that is running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
        ''' <summary>
        ''' Does nothing here, unlike System.Data.OleDb, which prepares the command on the provider
        ''' and throws InvalidOperationException when the connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>Binds the inner command to the open file, with translated text and stored-form values.</summary>
        Private Function Ready(sql As String) As SqliteCommand
            If _cn Is Nothing OrElse _cn.Inner Is Nothing Then Throw New InvalidOperationException("接続が開いていません。")
            _inner.Connection = _cn.Inner
            _inner.Transaction = If(_trn Is Nothing OrElse _trn.Connection Is Nothing, Nothing, _trn.Inner)
            _inner.CommandTimeout = _timeout
            _inner.CommandText = AccessSql.Translate(sql)
            For Each p As SqliteParameter In _inner.Parameters
                Dim v As Object = p.Value
                If TypeOf v Is DateTime Then
                    p.DbType = DbType.String
                    p.Value = AccessSql.DateText(CDate(v))
                ElseIf TypeOf v Is Boolean Then
                    p.DbType = DbType.Int32
                    p.Value = If(CBool(v), 1, 0)
                ElseIf TypeOf v Is Decimal Then
                    Dim d As Decimal = CDec(v)
                    If d = Decimal.Truncate(d) Then
                        p.DbType = DbType.Int64
                        p.Value = CLng(d)
                    Else
                        p.DbType = DbType.Double
                        p.Value = CDbl(d)
                    End If
                ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
                    p.DbType = DbType.String
                ElseIf TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                    p.DbType = DbType.Int64
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                    p.DbType = DbType.Double
                ElseIf TypeOf v Is Byte() Then
                    p.DbType = DbType.Binary
                End If
            Next
            Return _inner
        End Function

        Private Shared ReadOnly ReSelectInto As New Regex("^\s*select\s+(?<cols>.+?)\s+into\s+(?<t>[^\s(]+)\s+from\s+(?<src>[^\s;]+)(?<rest>.*?);?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly ReAlterColumn As New Regex("^\s*alter\s+table\s+(?<t>\S+)\s+alter\s+column\s+(?<c>\S+)\s+(?<type>[^;]+?)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly ReDbPassword As New Regex("^\s*alter\s+database\s+password\s+(?<new>\S+)\s+(?<old>\S+)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

        Public Overrides Function ExecuteNonQuery() As Integer
            Dim m As Match = ReDbPassword.Match(_text)
            If m.Success Then
                _cn.ChangePassword(Unbracket(m.Groups("new").Value), Unbracket(m.Groups("old").Value))
                Return 0
            End If
            m = ReSelectInto.Match(_text)
            If m.Success Then Return SelectInto(m)
            m = ReAlterColumn.Match(_text)
            If m.Success Then
                AlterColumn(Unbracket(m.Groups("t").Value), Unbracket(m.Groups("c").Value), m.Groups("type").Value)
                Return 0
            End If
            Return Ready(_text).ExecuteNonQuery()
        End Function

        Private Shared Function Unbracket(s As String) As String
            If s.Length >= 2 AndAlso ((s.StartsWith("[") AndAlso s.EndsWith("]")) OrElse (s.StartsWith("`") AndAlso s.EndsWith("`"))) Then Return s.Substring(1, s.Length - 2)
            Return s
        End Function

        ''' <summary>Columns of a table: name, declared type.</summary>
        Private Function TableColumns(table As String) As List(Of String())
            Dim cols As New List(Of String())
            Using c As New SqliteCommand("pragma table_info(" & Quote(table) & ")", _cn.Inner)
                Using r = c.ExecuteReader()
                    While r.Read()
                        cols.Add({r.GetString(1), If(r.IsDBNull(2), "", r.GetString(2))})
                    End While
                End Using
            End Using
            If cols.Count = 0 Then Throw New OleDbException("テーブル '" & table & "' が見つかりません。")
            Return cols
        End Function

        Private Shared Function Quote(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Private Function Run(sql As String) As Integer
            Using c As New SqliteCommand(sql, _cn.Inner)
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>SELECT … INTO new FROM old: a new table with the source's declared types (no keys), then the rows.</summary>
        Private Function SelectInto(m As Match) As Integer
            Dim target As String = Unbracket(m.Groups("t").Value)
            Dim src As String = Unbracket(m.Groups("src").Value)
            Dim selectSql As String = "select " & m.Groups("cols").Value & " from " & m.Groups("src").Value & m.Groups("rest").Value
            If m.Groups("cols").Value.Trim() = "*" Then
                Dim defs As New List(Of String)
                For Each col In TableColumns(src)
                    defs.Add(Quote(col(0)) & " " & col(1))
                Next
                Run("create table " & Quote(target) & " (" & String.Join(", ", defs) & ")")
                Return Run("insert into " & Quote(target) & " " & AccessSql.Translate(selectSql))
            End If
            Run("create table " & Quote(target) & " as " & AccessSql.Translate(selectSql))
            Return Run("select changes()")
        End Function

        ''' <summary>ALTER TABLE t ALTER COLUMN c type: the table is rebuilt with that column's new type.</summary>
        Private Sub AlterColumn(table As String, column As String, type As String)
            Dim t As String = type.Trim()
            Select Case t.ToLowerInvariant()
                Case "long", "integer", "int" : t = "INT"
                Case "counter", "autoincrement" : t = "INTEGER"
                Case "yesno", "bit", "logical" : t = "BOOLEAN"
                Case "text", "memo", "char", "varchar" : t = "TEXT"
            End Select
            Dim defs As New List(Of String), names As New List(Of String)
            For Each col In TableColumns(table)
                defs.Add(Quote(col(0)) & " " & If(String.Equals(col(0), column, StringComparison.OrdinalIgnoreCase), t, col(1)))
                names.Add(Quote(col(0)))
            Next
            Dim tmp As String = table & "_alter"
            Run("create table " & Quote(tmp) & " (" & String.Join(", ", defs) & ")")
            Run("insert into " & Quote(tmp) & " select " & String.Join(", ", names) & " from " & Quote(table))
            Run("drop table " & Quote(table))
            Run("alter table " & Quote(tmp) & " rename to " & Quote(table))
        End Sub

        Public Overrides Function ExecuteScalar() As Object
            Using r = ExecuteDbDataReader(CommandBehavior.Default)
                If r.Read() AndAlso r.FieldCount > 0 Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Dim c As SqliteCommand = Ready(_text)
            ' CloseConnection is removed and every row is read before this returns, so closing the
            ' reader never closes the connection, unlike System.Data.OleDb, which streams rows and
            ' closes the connection along with the reader when that flag is given.
            Dim r As SqliteDataReader = c.ExecuteReader(behavior And Not CommandBehavior.CloseConnection)
            Try
                Return New OleDbDataReader(r, behavior)
            Finally
                r.Close()
            End Try
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' The result of a query, read in full when the command runs. Column types come from the declared
    ''' types (INT… Int32, BOOLEAN Boolean, DATETIME Date, CURRENCY Decimal, TEXT String); a computed
    ''' column (MAX of a date, a count) takes the type its values have, dates included.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _names As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _rows As New List(Of Object())
        Private ReadOnly _schema As DataTable
        Private ReadOnly _visible As Integer
        Private ReadOnly _affected As Integer
        Private _pos As Integer = -1
        Private _closed As Boolean

        Private Shared ReadOnly ReStoredDate As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$")

        Friend Sub New(r As SqliteDataReader, behavior As CommandBehavior)
            Dim n As Integer = r.FieldCount
            _visible = r.VisibleFieldCount
            _names = New String(n - 1) {}
            _types = New Type(n - 1) {}
            Dim inner As DataTable = Nothing
            If (behavior And (CommandBehavior.KeyInfo Or CommandBehavior.SchemaOnly)) <> 0 Then inner = r.GetSchemaTable()
            For i As Integer = 0 To n - 1
                _names(i) = r.GetName(i)
                If i < _visible Then _types(i) = AccessSql.TypeOfDeclared(r.GetDataTypeName(i))
            Next
            If (behavior And CommandBehavior.SchemaOnly) = 0 Then
                While r.Read()
                    Dim vals(n - 1) As Object
                    For i As Integer = 0 To n - 1
                        vals(i) = ReadValue(r, i)
                    Next
                    _rows.Add(vals)
                End While
            End If
            _affected = r.RecordsAffected
            For i As Integer = 0 To n - 1
                If _types(i) Is Nothing Then _types(i) = InferType(i)
            Next
            If inner IsNot Nothing Then
                _schema = inner
                If _schema.Columns.Contains("DataType") Then
                    For Each row As DataRow In _schema.Rows
                        Dim ord As Integer = CInt(row("ColumnOrdinal"))
                        If ord < n Then row("DataType") = _types(ord)
                    Next
                End If
            End If
        End Sub

        Private Function ReadValue(r As SqliteDataReader, i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            If _types(i) Is GetType(DateTime) Then
                Try
                    Return AccessSql.ParseStored(r.GetString(i))
                Catch ex As InvalidCastException
                    Return DateTime.FromOADate(r.GetDouble(i))
                End Try
            End If
            Try
                Return r.GetValue(i)
            Catch ex As FormatException
                Return r.GetString(i)
            End Try
        End Function

        ''' <summary>A computed column: dates in the stored form become Date, whole numbers Int32 where they fit.</summary>
        Private Function InferType(i As Integer) As Type
            Dim kinds As New HashSet(Of Type)
            Dim allDates As Boolean = True, fits As Boolean = True
            For Each row In _rows
                Dim v = row(i)
                If v Is DBNull.Value Then Continue For
                kinds.Add(v.GetType())
                If TypeOf v IsNot String OrElse Not ReStoredDate.IsMatch(CStr(v)) Then allDates = False
                If TypeOf v Is Long AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then fits = False
            Next
            Dim t As Type
            If kinds.Count = 0 Then
                t = GetType(String)
            ElseIf kinds.Count = 1 AndAlso kinds.Contains(GetType(String)) AndAlso allDates Then
                t = GetType(DateTime)
            ElseIf kinds.Count = 1 AndAlso kinds.Contains(GetType(Long)) Then
                t = If(fits, GetType(Integer), GetType(Long))
            ElseIf kinds.All(Function(k) k Is GetType(Long) OrElse k Is GetType(Double)) Then
                t = GetType(Double)
            ElseIf kinds.Count = 1 Then
                t = kinds.First()
            Else
                t = GetType(String)
            End If
            For Each row In _rows
                If row(i) IsNot DBNull.Value AndAlso row(i).GetType() IsNot t Then
                    row(i) = If(t Is GetType(DateTime), AccessSql.ParseStored(CStr(row(i))), Convert.ChangeType(row(i), t, CultureInfo.InvariantCulture))
                End If
            Next
            Return t
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property
        Public Overrides ReadOnly Property VisibleFieldCount As Integer
            Get
                Return _visible
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _affected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        ''' <summary>
        ''' Only sets the flag, so Read and the getters keep working afterwards, unlike
        ''' System.Data.OleDb, which throws InvalidOperationException once the reader is closed.
        ''' </summary>
        Public Overrides Sub Close()
            _closed = True
        End Sub
        Public Overrides Function GetSchemaTable() As DataTable
            If _schema IsNot Nothing Then Return _schema
            ' Without KeyInfo or SchemaOnly, the table built here has only ColumnName,
            ' ColumnOrdinal and DataType, unlike System.Data.OleDb, whose schema table also
            ' carries size, precision, nullability and key columns.
            Dim dt As New DataTable("SchemaTable")
            dt.Columns.Add("ColumnName", GetType(String))
            dt.Columns.Add("ColumnOrdinal", GetType(Integer))
            dt.Columns.Add("DataType", GetType(Type))
            For i As Integer = 0 To _visible - 1
                dt.Rows.Add(_names(i), i, _types(i))
            Next
            Return dt
        End Function
        Public Overrides Function NextResult() As Boolean
            _pos = _rows.Count
            Return False
        End Function
        Public Overrides Function Read() As Boolean
            If _pos < _rows.Count Then _pos += 1
            Return _pos < _rows.Count
        End Function
        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            For i As Integer = 0 To _names.Length - 1
                If String.Equals(_names(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' Gives the .NET type name, such as Int32, unlike System.Data.OleDb, which gives the
            ' OLE DB type name, such as DBTYPE_I4.
            Return _types(ordinal).Name
        End Function
        Public Overrides Function GetValue(ordinal As Integer) As Object
            ' Before the first Read the position is -1, so this throws
            ' ArgumentOutOfRangeException, where System.Data.OleDb throws
            ' InvalidOperationException.
            Return _rows(_pos)(ordinal)
        End Function
        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, _names.Length)
            Array.Copy(_rows(_pos), values, n)
            Return n
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            ' The typed getters here go through Convert, so a Long read by GetBoolean or a numeric
            ' string read by GetInt32 succeeds, unlike System.Data.OleDb, which throws
            ' InvalidCastException when the stored type differs from the one asked for.
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b As Byte() = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim s As String = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return New Guid(GetString(ordinal))
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function
        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal))
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

End Namespace
