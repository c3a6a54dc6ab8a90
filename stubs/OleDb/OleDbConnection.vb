' Stand-in for the ACE OLE DB provider (System.Data.OleDb on Windows): the .accdb/.mdb files are
' SQLite files, opened through Mono.Data.Sqlite. Each file keeps its database password in the
' table MSysPassword (a system table, hidden from GetOleDbSchemaTable); a connection that gives a
' wrong password is refused, as the engine does.
Imports System.IO

Namespace SqliteOleDb

    ''' <summary>Error raised by the stand-in provider.</summary>
    Public Class OleDbException
        Inherits DbException
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>Schema row sets GetOleDbSchemaTable can list.</summary>
    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Private Sub New()
        End Sub
    End Class

    ''' <summary>Connection string with the keys the program sets (Provider, Data Source, Mode, password).</summary>
    Public Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder
        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub
        Public Property Provider As String
            Get
                Return Item2("Provider")
            End Get
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property
        Public Property DataSource As String
            Get
                Return Item2("Data Source")
            End Get
            Set(value As String)
                Me("Data Source") = value
            End Set
        End Property
        Friend Function Item2(key As String) As String
            Dim v As Object = Nothing
            If TryGetValue(key, v) AndAlso v IsNot Nothing Then Return v.ToString()
            Return ""
        End Function
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _cs As String = ""
        Private _inner As SqliteConnection
        Private _path As String = ""
        Friend Const PasswordTable As String = "MSysPassword"

        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            _cs = connectionString
        End Sub

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        Public Overrides Property ConnectionString As String
            Get
                Return _cs
            End Get
            Set(value As String)
                _cs = value
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _path
            End Get
        End Property
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed string that can be read even while the connection is closed,
                ' unlike System.Data.OleDb, where ServerVersion comes from the provider and throws
                ' InvalidOperationException on a closed connection.
                Return "SQLite"
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>A Windows path as the program builds it, for the native library.</summary>
        Friend Shared Function LocalPath(p As String) As String
            If Path.DirectorySeparatorChar = "/"c Then p = p.Replace("\"c, "/"c)
            Return p
        End Function

        ''' <summary>
        ''' Calling Open while already open replaces the inner connection without closing it, where
        ''' System.Data.OleDb throws InvalidOperationException.
        ''' </summary>
        Public Overrides Sub Open()
            ' Nothing here reads Provider or Mode, so a string with no Provider key still opens,
            ' unlike System.Data.OleDb, which throws ArgumentException when Provider is missing.
            Dim b As New OleDbConnectionStringBuilder(_cs)
            _path = LocalPath(b.DataSource)
            Dim given As String = b.Item2("Jet OLEDB:Database Password")
            If Not File.Exists(_path) Then
                Throw New OleDbException("ファイル '" & b.DataSource & "' が見つかりません。")
            End If
            Dim cn As New SqliteConnection("Data Source=" & _path & ";Version=3;Default Timeout=5")
            cn.Open()
            Dim stored As String
            Try
                stored = ReadPassword(cn)
            Catch ex As Exception
                cn.Dispose()
                Throw New OleDbException("認識できないデータベース形式 '" & b.DataSource & "' です。", ex)
            End Try
            If stored <> "" AndAlso stored <> given Then
                cn.Dispose()
                Throw New OleDbException("パスワードが無効です。")
            End If
            _inner = cn
        End Sub

        Private Shared Function ReadPassword(cn As SqliteConnection) As String
            Using cmd As New SqliteCommand("select count(*) from sqlite_master where type='table' and name='" & PasswordTable & "'", cn)
                If CLng(cmd.ExecuteScalar()) = 0 Then Return ""
            End Using
            Using cmd As New SqliteCommand("select Pwd from " & PasswordTable, cn)
                Dim v As Object = cmd.ExecuteScalar()
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                Return v.ToString()
            End Using
        End Function

        ''' <summary>ALTER DATABASE PASSWORD new old: the old one must be the file's own ("NULL" = none).</summary>
        Friend Sub ChangePassword(newPassword As String, oldPassword As String)
            If newPassword = "NULL" Then newPassword = ""
            If oldPassword = "NULL" Then oldPassword = ""
            If ReadPassword(_inner) <> oldPassword Then Throw New OleDbException("パスワードが無効です。")
            Using cmd As New SqliteCommand("create table if not exists " & PasswordTable & " (Pwd TEXT); delete from " & PasswordTable, _inner)
                cmd.ExecuteNonQuery()
            End Using
            If newPassword <> "" Then
                Using cmd As New SqliteCommand("insert into " & PasswordTable & " (Pwd) values (@p)", _inner)
                    cmd.Parameters.AddWithValue("@p", newPassword)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Overrides Sub Close()
            If _inner IsNot Nothing Then
                _inner.Close()
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored and ReadCommitted is always used, unlike
        ''' System.Data.OleDb, which passes the level to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me)
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        ''' <summary>Tables: TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, TABLE_TYPE (user tables "TABLE", MSys* "SYSTEM TABLE").</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            ' Only the Tables rowset is served, and its table has four columns, unlike
            ' System.Data.OleDb, which serves many schema GUIDs and also returns columns such as
            ' TABLE_GUID, DESCRIPTION and DATE_CREATED.
            If schema <> OleDbSchemaGuid.Tables Then Throw New NotSupportedException()
            Dim dt As New DataTable("Tables")
            For Each c As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                dt.Columns.Add(c, GetType(String))
            Next
            Using cmd As New SqliteCommand("select name from sqlite_master where type='table' and name not like 'sqlite\_%' escape '\' order by name", _inner)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim name As String = r.GetString(0)
                        Dim kind As String = If(name.StartsWith("MSys", StringComparison.OrdinalIgnoreCase), "SYSTEM TABLE", "TABLE")
                        Dim row As Object() = {Nothing, Nothing, name, kind}
                        Dim ok As Boolean = True
                        If restrictions IsNot Nothing Then
                            For i As Integer = 0 To Math.Min(restrictions.Length, 4) - 1
                                If restrictions(i) IsNot Nothing AndAlso Not String.Equals(CStr(restrictions(i)), CStr(row(i)), StringComparison.OrdinalIgnoreCase) Then ok = False
                            Next
                        End If
                        If ok Then dt.Rows.Add(row)
                    End While
                End Using
            End Using
            Return dt
        End Function
    End Class

    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private _cn As OleDbConnection
        Friend Inner As SqliteTransaction

        Friend Sub New(cn As OleDbConnection)
            _cn = cn
            ' A deferred transaction: other connections to the same file can still read.
            Inner = cn.Inner.BeginTransaction(IsolationLevel.ReadCommitted)
        End Sub

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return IsolationLevel.ReadCommitted
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _cn
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Inner IsNot Nothing Then Inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
