' Stand-in for DAO (Microsoft.Office.Interop.Access.Dao, a COM library on Windows): compaction and
' password changes on the SQLite files of the OLE DB stand-in (SqliteOleDb).
Imports System.IO
Imports SqliteOleDb

Namespace Microsoft.Office.Interop.Access.Dao

    Public Enum DatabaseTypeEnum
        dbVersion140 = 256
    End Enum

    Public Interface _DBEngine
        Sub CompactDatabase(SrcName As String, DstName As String, Optional DstLocale As Object = Nothing, Optional Options As Object = Nothing, Optional SrcLocale As Object = Nothing)
        Function OpenDatabase(Name As String, Optional Options As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional Connect As Object = Nothing) As Database
    End Interface

    Public Class DBEngine
        Implements _DBEngine

        ''' <summary>";PWD=x" (any case) out of a connect or locale string; "" when there is none.</summary>
        Friend Shared Function PasswordOf(connect As Object) As String
            If connect Is Nothing Then Return ""
            For Each part As String In connect.ToString().Split(";"c)
                If part.StartsWith("PWD=", StringComparison.OrdinalIgnoreCase) Then Return part.Substring(4)
            Next
            Return ""
        End Function

        Friend Shared Function Open(path As String, password As String) As OleDbConnection
            Dim b As New OleDbConnectionStringBuilder()
            b.DataSource = path
            b("Jet OLEDB:Database Password") = password
            Dim cn As New OleDbConnection(b.ToString())
            cn.Open()
            Return cn
        End Function

        ''' <summary>Writes a compacted copy (SQLite VACUUM INTO); the source password comes from SrcLocale, a new one from DstLocale.</summary>
        Public Sub CompactDatabase(SrcName As String, DstName As String, Optional DstLocale As Object = Nothing, Optional Options As Object = Nothing, Optional SrcLocale As Object = Nothing) Implements _DBEngine.CompactDatabase
            ' Options is ignored in this stub, while DAO uses it to choose the version or
            ' encryption of the compacted file.
            Dim dst As String = OleDbConnection.LocalPath(DstName)
            If File.Exists(dst) Then Throw New IOException("データベースは既に存在します。")
            Using cn = Open(SrcName, PasswordOf(SrcLocale))
                Using cmd As New OleDbCommand("", cn)
                    cmd.CommandText = "VACUUM INTO '" & dst.Replace("'", "''") & "'"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Dim pwd As String = PasswordOf(DstLocale)
            If pwd <> "" Then
                Using cn = Open(DstName, "")
                    Using cmd As New OleDbCommand("ALTER DATABASE PASSWORD [" & pwd & "] NULL", cn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
        End Sub

        ''' <summary>
        ''' Options and ReadOnly are ignored in this stub, while DAO uses them to open the file
        ''' exclusively or read-only.
        ''' </summary>
        Public Function OpenDatabase(Name As String, Optional Options As Object = Nothing, Optional [ReadOnly] As Object = Nothing, Optional Connect As Object = Nothing) As Database Implements _DBEngine.OpenDatabase
            Return New Database(Open(Name, PasswordOf(Connect)))
        End Function
    End Class

    Public Class Database
        Private _cn As OleDbConnection

        Friend Sub New(cn As OleDbConnection)
            _cn = cn
        End Sub

        ''' <summary>Changes the file's password; the old one must match.</summary>
        Public Sub NewPassword(bstrOld As String, bstrNew As String)
            Using cmd As New OleDbCommand("ALTER DATABASE PASSWORD [" & If(bstrNew = "", "NULL", bstrNew) & "] [" & If(bstrOld = "", "NULL", bstrOld) & "]", _cn)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If _cn IsNot Nothing Then _cn.Dispose()
            _cn = Nothing
        End Sub
    End Class

End Namespace
