' Looks up the display name for a numeric rank or relationship code by querying a code table and
' taking the first row, returning an empty string when nothing matches. fs_ENABLED switches the
' form between two states. In the search state, only the search button and member-number inputs
' are active and entered values are wiped. In the entry state, the dates and the already-paid
' amount can be edited. The clear button empties the grid, restores the search state and then
' locks the grid and select button, which fs_ENABLED leaves alone.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frm4040請求差額
	Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------'
    ' 階級コードから階級名を取得
    '------------------------------------------------------------------------------'
    Private Function GetBaseRankName(ByVal db As MdbAccess, ByVal strCode As String) As String
        Dim strSQL As String
        Dim DB_Reader As System.Data.DataTable
        Dim RtnCode As String

        Dim strName As String = ""
        DB_Reader = Nothing
        Try
            strSQL = ""
            strSQL = strSQL & "SELECT DISTINCT T_階級コード.階級名 "
            strSQL = strSQL & "FROM T_階級コード "
            ' CLng normalises the code, so "012" queries 12; a non-numeric code throws before any
            ' query runs and the exception reaches the caller.
            strSQL = strSQL & "WHERE T_階級コード.階級コード = " & CLng(strCode).ToString()
            DB_Reader = db.Query(strSQL)
            ' With no matching row the function returns the empty string it started with.
            If DB_Reader.Rows.Count <> 0 Then
                strName = DB_Reader.Rows(0).Item("階級名")
            End If

            RtnCode = strName
            Return RtnCode
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the table is disposed either way.
            If DB_Reader IsNot Nothing Then
                DB_Reader.Dispose()
            End If
            DB_Reader = Nothing
        End Try
    End Function

    Private Function GetRelationName(ByVal db As MdbAccess, ByVal strCode As String) As String
        Dim strSQL As String
        Dim DB_Reader As System.Data.DataTable
        Dim RtnCode As String

        Dim strName As String = ""
        DB_Reader = Nothing
        Try
            strSQL = ""
            strSQL = strSQL & "SELECT 続柄名 "
            strSQL = strSQL & "FROM T_続柄コード "
            ' Same pattern as the rank lookup: numeric conversion, first row only, empty string
            ' when absent.
            strSQL = strSQL & "WHERE 続柄コード = " & CLng(strCode).ToString()
            DB_Reader = db.Query(strSQL)
            If DB_Reader.Rows.Count <> 0 Then
                strName = DB_Reader.Rows(0).Item("続柄名")
            End If

            RtnCode = strName
            Return RtnCode
        Catch ex As Exception
            Throw ex
        Finally
            If DB_Reader IsNot Nothing Then
                DB_Reader.Dispose()
            End If
            DB_Reader = Nothing
        End Try
    End Function

    Private Sub fs_ENABLED(ByRef cbln判定 As Boolean)
        Try
            ' True means the search state: entry controls are locked and their values reset to
            ' empty dates and zero amounts.
            If cbln判定 = True Then
                '必須
                cmd_検索.Enabled = True
                ' 入力
                _imtxt_団員番号_0.Enabled = True
                _imtxt_団員番号_1.Enabled = True
                '日付
                cmd_請求書.Enabled = False
                cmd_請求内訳書.Enabled = False
                imdte_請求年月日.Enabled = False
                imdte_証明年月日.Enabled = False
                imNum_既支給金額.Enabled = False
                'クリア
                imdte_請求年月日.Value = Nothing
                imdte_証明年月日.Value = Nothing
                imNum_既支給金額.Value = 0
                imNum_差額.Value = 0
            Else
                cmd_検索.Enabled = False
                _imtxt_団員番号_0.Enabled = False
                _imtxt_団員番号_1.Enabled = False
                '日付
                cmd_請求書.Enabled = True
                cmd_請求内訳書.Enabled = False
                ' The claim date unlocks only when the form's fbln請求日 flag is True; the
                ' certification date and paid amount always unlock.
                If fbln請求日 = True Then
                    imdte_請求年月日.Enabled = True
                End If
                imdte_証明年月日.Enabled = True
                imNum_既支給金額.Enabled = True
            End If
            ' The difference is never editable in either state.
            imNum_差額.Enabled = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
        Try
            pfgrd_差額.subClearItems()
            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""

            Call fs_ENABLED(True)
            ' fs_ENABLED does not touch the grid or the select button, so they are locked here
            ' explicitly.
            pfgrd_差額.Enabled = False
            cmd_選択.Enabled = False
        Catch ex As Exception
            ' Any error goes to the shared system-error handler with the screen name and the
            ' failing method's name instead of being rethrown.
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
End Class
