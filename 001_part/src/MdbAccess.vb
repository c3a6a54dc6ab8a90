' Wraps one OLE DB connection to a password-protected Access database file, plus an optional
' transaction on it, and runs queries, row counts, non-query statements and adapter-based table
' updates through that connection. Connect opens the connection once and later calls reuse it.
' BeginTransaction attaches a transaction that each command-creating method then passes along, and
' Commit, RollBack or DisConnect clear it. CompactDB works on a file path instead of the open
' connection: it backs up the file, removes its password, compacts it through the DAO engine,
' copies the result back and restores the password.
Imports SqliteOleDb
Imports Microsoft.Office.Interop

Public NotInheritable Class MdbAccess

    ''' <summary>
    ''' Format template where {0} is the database file path and {1} the password; Connect and
    ''' CompactDB both fill it.
    ''' </summary>
    Private Const StrConnectString As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source={0};Jet OLEDB:Database Password={1};"


    Private Const StrBackupDir As String = "\backup"

    ''' <summary>
    ''' Appended to the assembly directory; the compacted copy is written there and deleted when
    ''' CompactDB finishes.
    ''' </summary>
    Private Const StrCompactFile As String = "\compact.accdb"

    Private Const StrPassword As String = "<DB_PASSWORD>"

    '新DBディレクトリ.
    Private Const StrDatabasePath As String = "\"

    ''' <summary>
    ''' Applied as CommandTimeout to every command this class creates.
    ''' </summary>
    Private Const IntTimeoutSecond As Integer = 60 ' default = 30 sec.

    ''' <summary>
    ''' Shared connection; Nothing means not connected, and Connect uses that to decide whether to
    ''' open a new one.
    ''' </summary>
    Private _cn As OleDbConnection
    ''' <summary>
    ''' Current transaction or Nothing; Query, GetTable, Execute and SetTable enlist each command in
    ''' it when it is set.
    ''' </summary>
    Private _trn As OleDbTransaction

    ' Public Constants.
    Public Const ModeInsert As Integer = 1
    ''' <summary>
    ''' These values match SetTable's intMode; 0 there, the default, enables all three generated
    ''' commands.
    ''' </summary>
    Public Const ModeUpdate As Integer = 2
    Public Const ModeDelete As Integer = 3

    Public ReadOnly Property DBPath() As String
        Get
            ' Ends with "\" so ConnectCurrentDB can append a bare file name, e.g. the assembly
            ' folder C:\app gives C:\app\ and then C:\app\x.accdb.
            Dim path As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location) & StrDatabasePath
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Returns False only when the file never appears; open failures are rethrown instead.
    ''' </summary>
    Public Function Connect(ByVal strMdbName As String) As Boolean
        Connect = True
        Dim ol As OutputLog = New OutputLog

        Dim i As Integer

        ' Polls up to 11 times: for i = 1 to 10 a missing file costs a 200 ms wait (about 2
        ' seconds in all), and a miss at i = 11 logs and returns False.
        For i = 1 To 10 + 1

            If Not System.IO.File.Exists(strMdbName) Then
                'ファイルが存在しない場合
                If i = 11 Then
                    ol.ErrorLog(Me.GetType.Name, "Connect", "ＤＢファイルが存在しません。")
                    Return False
                End If
                Threading.Thread.Sleep(200)
            Else
                Exit For
            End If

        Next

        ''接続
        Try

            '初期化直後
            If _cn Is Nothing Then
                _cn = New OleDbConnection
            Else
                '接続済み.
                Return True
            End If

            'コネクション作成
            _cn.ConnectionString = String.Format(StrConnectString, strMdbName, StrPassword)
            _cn.Open()
        Catch ex As Exception
            ' Clearing the half-built connection matters: a non-Nothing _cn would make the next
            ' Connect return True on its early path without opening anything.
            If _cn IsNot Nothing Then _cn.Dispose()
            _cn = Nothing
            Throw (ex)
        End Try

        Connect = True
    End Function

    Public Function ConnectCurrentDB(ByVal strMdbName As String) As Boolean
        ' Plain concatenation, so strMdbName must be a file name relative to DBPath with no
        ' leading separator.
        Return Connect(Me.DBPath + strMdbName)
    End Function

    'データベース切断
    Public Sub DisConnect()
        ' A pending transaction is rolled back first, so uncommitted changes are discarded on
        ' disconnect.
        Try
            'ロールバック
            Me.RollBack()
            If _cn IsNot Nothing Then
                _cn.Close()
                _cn.Dispose()
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            ' The field is cleared even if Close throws; the forced collections run finalizers of
            ' already unreachable objects before returning.
            _cn = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
        End Try
    End Sub

    'トランザクション開始
    Public Sub BeginTransaction()
        Try
            ' Does nothing when not connected or when a transaction is already open, so repeated
            ' calls share the first transaction.
            If (_cn IsNot Nothing) And (_trn Is Nothing) Then
                _trn = _cn.BeginTransaction()
            End If
        Catch ex As Exception
            Throw (ex)
        End Try
    End Sub

    'トランザクションロールバック
    Public Sub RollBack()
        Try
            ' A no-op with no open transaction; the Finally clears the field even if Rollback
            ' throws, so BeginTransaction can start a fresh one.
            If (_trn IsNot Nothing) Then
                _trn.Rollback()
                _trn.Dispose()
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            _trn = Nothing
        End Try
    End Sub
    'トランザクションコミット
    Public Sub Commit()
        Try
            ' Same pattern as RollBack: the field is always cleared, whether or not Commit
            ' succeeds.
            If (_trn IsNot Nothing) Then
                _trn.Commit()
                _trn.Dispose()
            End If
        Catch ex As Exception
            Throw (ex)
        Finally
            _trn = Nothing
        End Try
    End Sub

    Public Function Query(ByVal strSql As String) As DataTable
        Dim dt As New DataTable
        Dim cmd As OleDbCommand = Nothing
        Dim da As OleDbDataAdapter = Nothing

        Try
            ' While a transaction is open on the connection, ADO.NET rejects commands that do not
            ' carry it, so each method picks the constructor to match.
            If _trn Is Nothing Then
                cmd = New OleDbCommand(strSql, _cn)
            Else
                cmd = New OleDbCommand(strSql, _cn, _trn)
            End If
            cmd.CommandTimeout = IntTimeoutSecond

            da = New OleDbDataAdapter(cmd)
            da.Fill(dt)
        Catch ex As Exception
            Throw (ex)
        Finally

            If da IsNot Nothing Then
                da.Dispose()
                da = Nothing
            End If

            If cmd IsNot Nothing Then
                cmd.Dispose()
                cmd = Nothing
            End If

        End Try

        Return dt
    End Function

    Public Function RowCount(ByVal strSql As String) As Integer
        Dim dt As New DataTable
        Try
            ' Counts by loading every returned row into a table, e.g. 0 for an empty result.
            dt = Me.Query(strSql)

            Return dt.Rows.Count

        Catch ex As Exception
            Throw (ex)
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

    End Function


    'インジェクション対策.
    Public Function Sanitize(ByVal value As String) As String
        ' Doubles single quotes and removes every semicolon, e.g. O'Brien; becomes O''Brien, meant
        ' for values placed inside single-quoted SQL literals.
        Sanitize = value.Replace("'", "''").Replace(";", "")
    End Function

    Public Function GetTable(ByVal strTableName As String) As DataSet
        Dim ds As New DataSet
        Dim cmd As OleDbCommand = Nothing
        Dim da As OleDbDataAdapter = Nothing

        Try

            If _trn Is Nothing Then
                cmd = New OleDbCommand("select * from " & strTableName, _cn)
            Else
                cmd = New OleDbCommand("select * from " & strTableName, _cn, _trn)
            End If
            cmd.CommandTimeout = IntTimeoutSecond

            da = New OleDbDataAdapter(cmd)
            ' FillSchema runs first so the table named strTableName gets columns, types and
            ' primary key before the rows, which the command builder in SetTable needs for updates
            ' and deletes.
            da.FillSchema(ds, SchemaType.Source, strTableName)
            da.Fill(ds, strTableName)

        Catch ex As Exception
            Throw (ex)
        Finally

            If da IsNot Nothing Then
                da.Dispose()
                da = Nothing
            End If

            If cmd IsNot Nothing Then
                cmd.Dispose()
                cmd = Nothing
            End If

        End Try

        Return ds
    End Function
    'INSERT,UPDATE,DELETEを実行し結果を返す
    Public Function Execute(ByVal strSql As String) As Integer
        Dim ret As Integer = 0
        Dim cmd As OleDbCommand = Nothing
        Try
            If _trn Is Nothing Then
                cmd = New OleDbCommand(strSql, _cn)
            Else
                cmd = New OleDbCommand(strSql, _cn, _trn)
            End If
            cmd.CommandTimeout = IntTimeoutSecond

            ret = cmd.ExecuteNonQuery()

        Catch ex As Exception
            Throw (ex)
        Finally
            If cmd IsNot Nothing Then
                cmd.Dispose()
                cmd = Nothing
            End If
        End Try

        Return ret
    End Function
    'DataSetからテーブル更新。戻り値に変更行数（の模様）を返す。
    Public Function SetTable(ByVal ds As DataSet, ByVal strTableName As String, Optional ByVal intMode As Integer = 0, Optional ByVal strSelCols As String = "") As Integer
        ' Looks the table up by name, so ds must contain a table named strTableName, as GetTable
        ' produces.
        SetTable = Me.SetTable(ds.Tables(strTableName), strTableName, intMode, strSelCols)
    End Function
    'DataTableからテーブル更新。戻り値に変更行数（の模様）を返す。inModeは挿入（1）、更新（2）、削除（3）
    Public Function SetTable(ByVal dt As DataTable, ByVal strTableName As String, Optional ByVal intMode As Integer = 0, Optional ByVal strSelCols As String = "") As Integer
        Dim ret As Integer = 0
        Dim cmd As OleDbCommand = Nothing
        Dim da As OleDbDataAdapter = Nothing
        Dim strCols As String = "*"

        ' Modes outside 0 to 3 return 0 without touching the database.
        If intMode < 0 Or 3 < intMode Then
            Return 0
        End If

        Try

            If Not IsDBNullEx(strSelCols) Then
                strCols = strSelCols
            End If

            If _trn Is Nothing Then
                cmd = New OleDbCommand("select " & strCols & " from " & strTableName, _cn)
            Else
                cmd = New OleDbCommand("select " & strCols & " from " & strTableName, _cn, _trn)
            End If
            cmd.CommandTimeout = IntTimeoutSecond

            da = New OleDbDataAdapter(cmd)

            ' The builder derives its INSERT, UPDATE and DELETE statements from the select; update
            ' and delete generation needs a key or unique column among the selected columns.
            Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(da)

            ' Mode picks which generated commands are assigned explicitly: 0 assigns all three, 1
            ' insert only, 2 update only, 3 delete only.
            If intMode = 0 Or intMode = 1 Then
                da.InsertCommand = cb.GetInsertCommand()
            End If

            If intMode = 0 Or intMode = 2 Then
                da.UpdateCommand = cb.GetUpdateCommand()
            End If

            If intMode = 0 Or intMode = 3 Then
                da.DeleteCommand = cb.GetDeleteCommand()
            End If

            ' Applies each Added, Modified and Deleted row of dt and returns the number of rows
            ' affected.
            ret = da.Update(dt)
        Catch ex As Exception
            Throw (ex)
        Finally

            If da IsNot Nothing Then
                da.Dispose()
                da = Nothing
            End If

            If cmd IsNot Nothing Then
                cmd.Dispose()
                cmd = Nothing
            End If

        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Order matters: the password is removed before CompactDatabase, which gets no password, and
    ''' the Finally restores it on the original path even when compaction fails. The file must not
    ''' be held open, including by this class's connection, because the password steps open it
    ''' exclusively.
    ''' </summary>
    Public Sub CompactDB(ByRef dbe As Microsoft.Office.Interop.Access.Dao._DBEngine, ByVal strMdbFileName As String)
        Dim strCurrentDir As String
        Dim strBackupFileName As String
        Dim strCompactFileName As String
        Dim strTempPassword As String
        Dim strCompactConnect As String
        Dim strConnect As String

        strCurrentDir = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)

        If Not System.IO.File.Exists(strMdbFileName) Then Exit Sub

        ' Despite its name this holds the original file path; every later step reads and writes
        ' that path.
        strTempPassword = strMdbFileName

        ' For example D:\data\a.accdb is backed up as <assembly dir>\backup\a.accdb, overwriting
        ' the copy from the previous run.
        strBackupFileName = strCurrentDir & "\backup\" & System.IO.Path.GetFileName(strMdbFileName)
        strCompactFileName = strCurrentDir & StrCompactFile

        '①バックアップディレクトリ作成
        '---------バックアップディレクトリチェック
        If Not IsNothing(Dir(strCurrentDir & StrBackupDir)) And Dir(strCurrentDir & StrBackupDir) = "" Then
            System.IO.Directory.CreateDirectory(strCurrentDir & "\\backup")
        End If

        '②バックアップ(上書き保存)
        System.IO.File.Copy(strTempPassword, strBackupFileName, True)

        '③圧縮ファイル削除
        System.IO.File.Delete(strCompactFileName)

        '--------接続文字列
        ''ソースとコピー先共パスワードあり
        strConnect = String.Format(StrConnectString, strTempPassword, StrPassword)
        strCompactConnect = String.Format(StrConnectString, strCompactFileName, StrPassword)

        '④一旦パスワードを解除
        SetNoPassword(strTempPassword)

        Try

            '③圧縮してコピー
            If dbe Is Nothing Then
                ' dbe is ByRef, so an engine created here is handed back to the caller for reuse.
                dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
            End If
            dbe.CompactDatabase(strTempPassword, strCompactFileName, _
                ";LANGID=0x0411;CP=932;COUNTRY=0", Microsoft.Office.Interop.Access.Dao.DatabaseTypeEnum.dbVersion140)

            ' Overwrites the original with the compacted copy; the Finally then deletes the
            ' temporary file and puts the password back.
            System.IO.File.Copy(strCompactFileName, strTempPassword, True)

        Catch ex As Exception
            Throw (ex)
        Finally

            '④圧縮ファイル削除
            If System.IO.File.Exists(strCompactFileName) Then
                System.IO.File.Delete(strCompactFileName)
            End If

            '⑤パスワードもどす
            SetPassword(strTempPassword)

        End Try

    End Sub

    ''' <summary>
    ''' Changing an Access database password needs exclusive access, hence Share Exclusive. The
    ''' literal "NULL" stands for no password: as the old password it leaves the password out of the
    ''' connection string, and in the statement it becomes the NULL keyword.
    ''' </summary>
    Public Sub SetDBPassword(ByVal strDBName As String, ByVal strOldPassword As String, ByVal strNewPassword As String)

        Dim connectionStringBuilder As OleDbConnectionStringBuilder = New OleDbConnectionStringBuilder()
        connectionStringBuilder.Provider = "Microsoft.ACE.OLEDB.12.0"
        connectionStringBuilder.DataSource = strDBName
        connectionStringBuilder("Mode") = "Share Exclusive"

        'ボックスが空かNULLにしたい場合:値を入れない
        If strOldPassword <> "NULL" Then
            connectionStringBuilder("Jet OLEDB:Database Password") = strOldPassword
        End If

        Try

            Using connection As New OleDbConnection(connectionStringBuilder.ToString())
                connection.Open()

                Dim command As OleDbCommand = connection.CreateCommand()

                ' The new password comes first, e.g. SetNoPassword builds ALTER DATABASE PASSWORD
                ' NULL followed by the current password; values are inserted unquoted.
                command.CommandText = String.Format("ALTER DATABASE PASSWORD {0} {1}", strNewPassword, strOldPassword)
                command.ExecuteNonQuery()
                connection.Close()
                connection.Dispose()

            End Using
        Catch ex As Exception
            Throw (ex)
        End Try

    End Sub

    Public Sub SetNoPassword(ByVal strDBName As String)
        ' Switches from the class's fixed password to none; CompactDB calls it before compacting.
        SetDBPassword(strDBName, StrPassword, "NULL")
    End Sub

    Public Sub SetPassword(ByVal strDBName As String)
        ' The reverse of SetNoPassword, putting the fixed password back on a file that has none.
        SetDBPassword(strDBName, "NULL", StrPassword)
    End Sub

    Public Function GetTableList() As DataTable

        ' Returns Nothing instead of throwing when called before Connect.
        If _cn Is Nothing Then Return Nothing

        ' The fourth restriction filters the table type to "TABLE", so views and system tables are
        ' left out.
        Return _cn.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

    End Function

    Public ReadOnly Property GetPassword As String
        Get
            Return StrPassword
        End Get
    End Property

    ''' <summary>
    ''' DAO route for the same change: opens the file exclusively (True) and read-write (False) with
    ''' the old password, then NewPassword swaps it for the new one; dbe is ByRef as in CompactDB.
    ''' </summary>
    Public Sub SetDAODBPassword(ByRef dbe As Microsoft.Office.Interop.Access.Dao._DBEngine, ByVal strFileName As String, ByVal strOldPassword As String, ByVal strNewPassword As String)

        Dim db As Microsoft.Office.Interop.Access.Dao.Database = Nothing
        Try
            '②DBをオープン
            If dbe Is Nothing Then
                dbe = New Microsoft.Office.Interop.Access.Dao.DBEngine
            End If
            db = dbe.OpenDatabase(strFileName, True, False, ";PWD=" & strOldPassword)

            db.NewPassword(strOldPassword, strNewPassword)

        Catch ex As Exception
            Throw (ex)
        Finally
            'dbe の処理が終了している場合、db.Close()で例外になる可能性がある
            If db IsNot Nothing Then
                db.Close()
            End If
        End Try

    End Sub

End Class
