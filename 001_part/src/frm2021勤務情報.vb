' Edits one service-period record in T_勤務情報 for the member in gstr内部番号, together with any T_支給情報
' rows keyed by the same start date. On load, the form fills its combo boxes from lookup tables
' and records each item's code in a hashtable keyed by item index. It then either sets defaults
' for a new record or restores the stored record located by the old start date in gstr自勤務年月日.
' Saving runs ff_エラーチェック, asks for confirmation and calls fs_追加処理 or fs_変更処理 inside one
' transaction; deleting removes the 支給 rows before the 勤務 row. Shared globals such as gbln新規,
' gbln変更 and gbln仮登録 carry state between this form and its caller.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Friend Class frm2021勤務情報

	''' <summary>
	''' Every key event on the form goes to gs_ハードコピー処理. Any exception is reported instead of being
	''' raised to the caller.
	''' </summary>
	Private Sub frm2021勤務情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			gs_ハードコピー処理(eventArgs)
		Catch ex As Exception
			' ex.TargetSite.Name passes the name of the method in which the exception arose, and
			' the False argument is passed on to the shared error handler.
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub


	Dim fbln支給 As Boolean
	''' <summary>
	''' Each of these four tables maps a combo item index to the code stored in the database, so a
	''' selected index can be turned into a code and a stored code can be found again.
	''' </summary>
	Private hash階級コード As Hashtable
	Private hash退職事由コード As Hashtable
	Private hash続柄コード As Hashtable
	Private hash号 As Hashtable


    '----- コード ----------------------------------------------------------------------------

    '追加・変更処理
    Private Sub fs_追加処理(ByRef db As MdbAccess)

        ' Builds a new T_勤務情報 row from the form controls and writes it through db, using the
        ' transaction the caller has already opened.
        Dim strSQL As String
        Dim tbl As DataTable = Nothing

        Try

            '**** T_勤務情報への追加 ****
            strSQL = "SELECT * FROM T_勤務情報 WHERE T_勤務情報.内部番号 = 999999"       'データ更新をするための見せ掛けSQL
            tbl = db.Query(strSQL)
            '見せかけSQL実行
            tbl.Rows.Add()
            With tbl

                ' The appended row is the last one, so Count - 1 points at it when the query
                ' returned no rows.
                Dim idx As Integer = .Rows.Count - 1
                .Rows(idx)("内部番号") = gstr内部番号
                ' The rank combo text has the form "NN:name", so the first two characters give the
                ' code, e.g. "07:…" gives CInt("07") = 7.
                .Rows(idx)("階級コード") = CInt(VB.Left(cbo_階級.Text, 2))
                ' The CheckState enum is stored as its integer value, Unchecked 0 or Checked 1,
                ' and fs_変更設定 reads it back by comparing with 0.
                .Rows(idx)("再入団フラグ") = _chk_状態_0.CheckState
                .Rows(idx)("自勤務期間") = VB6Format(_imdte_勤務期間_0.Value, "yyyy/MM/dd")
                ' An empty end date is stored as DBNull. A date is stored as yyyy/MM/dd text.
                If _imdte_勤務期間_1.Value IsNot Nothing Then
                    .Rows(idx)("至勤務期間") = VB6Format(_imdte_勤務期間_1.Value, "yyyy/MM/dd")
                Else
                    .Rows(idx)("至勤務期間") = DBNull.Value
                End If
                .Rows(idx)("退職フラグ") = _chk_状態_1.CheckState
                ' Index 0 is the blank item added at load, so it means no reason. For other items
                ' the second character of "NN:name" is stored, e.g. "05:…" gives "5".
                If cbo_退職事由.SelectedIndex = 0 Then
                    .Rows(idx)("退職事由コード") = DBNull.Value
                Else
                    .Rows(idx)("退職事由コード") = Mid(cbo_退職事由.Text, 2, 1)
                End If
                '死亡時の号の入力チェック追加
                If Fra_死亡.Visible = False Then
                    .Rows(idx)("号") = DBNull.Value
                    .Rows(idx)("続柄コード1") = DBNull.Value
                    .Rows(idx)("氏名1") = DBNull.Value
                    .Rows(idx)("続柄コード2") = DBNull.Value
                    .Rows(idx)("氏名2") = DBNull.Value
                Else

                    If Me.cbo_号.SelectedIndex = 0 Then
                        .Rows(idx)("号") = DBNull.Value
                    Else
                        ' 号 items are the plain strings "1" to "3", so the first character is the
                        ' value itself.
                        .Rows(idx)("号") = VB.Left(cbo_号.Text, 1)
                    End If

                    If Me.cbo_続柄1.SelectedIndex = 0 Then
                        .Rows(idx)("続柄コード1") = DBNull.Value
                    Else
                        .Rows(idx)("続柄コード1") = Mid(cbo_続柄1.Text, 2, 1)
                    End If
                    If Trim(imtxt_名前1.Text) = "" Then
                        .Rows(idx)("氏名1") = DBNull.Value
                    Else
                        .Rows(idx)("氏名1") = imtxt_名前1.Text
                    End If

                    ' A blank second name clears both 続柄コード2 and 氏名2 together, so a relation code
                    ' is never stored without a name.
                    If Trim(imtxt_名前2.Text) = "" Then
                        .Rows(idx)("続柄コード2") = DBNull.Value
                        .Rows(idx)("氏名2") = DBNull.Value
                    Else
                        .Rows(idx)("続柄コード2") = Mid(cbo_続柄1.Text, 2, 1)
                        .Rows(idx)("氏名2") = imtxt_名前2.Text
                    End If

                End If
                ' Today carries no time part, so only the date of the update is kept.
                .Rows(idx)("更新年月日") = Today
                db.SetTable(tbl, "T_勤務情報", 0, "")
            End With

        Catch ex As Exception
            Throw ex
        Finally
            If Not (tbl Is Nothing) Then
                tbl.Dispose()
            End If
            tbl = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Updates the existing T_勤務情報 row that is identified by the start date the form was opened
    ''' with (gstr自勤務年月日), and first adjusts the matching T_支給情報 rows. The caller owns the
    ''' transaction, and an exception here is rethrown so that the caller can roll back.
    ''' </summary>
    Private Sub fs_変更処理(ByRef db As MdbAccess)

        Dim strSQL As String
        Dim tbl As DataTable = Nothing

        Try

            ' 支給 rows need attention only when the record is no longer marked as retired or when
            ' its start date has been edited. Because this is Or rather than OrElse, both
            ' comparisons are always evaluated.
            If _chk_状態_1.CheckState = CheckState.Unchecked Or _
            UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "yyyy/MM/dd") <> VB6Format(_imdte_勤務期間_0.Value, "yyyy/MM/dd") Then
                strSQL = "SELECT * FROM T_支給情報 WHERE T_支給情報.内部番号 = " & gstr内部番号 & " AND T_支給情報.自勤務年月日 = #" & JpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
                tbl = db.Query(strSQL)
                ' If the retired box is cleared, the 支給 rows are deleted even when the date also
                ' changed. Otherwise their 自勤務年月日 is moved to the new start date so they stay
                ' linked to this record.
                If tbl.Rows.Count <> 0 Then
                    If _chk_状態_1.CheckState = CheckState.Unchecked Then       '退職に外したので削除する
                        For Each row As DataRow In tbl.Rows
                            row.Delete()
                        Next
                        db.SetTable(tbl, "T_支給情報", 0, "")
                    Else
                        '自勤務年月日変更
                        For Each row As DataRow In tbl.Rows
                            row("自勤務年月日") = VB6Format(_imdte_勤務期間_0.Value, "yyyy/MM/dd")
                        Next
                        db.SetTable(tbl, "T_支給情報", 0, "")
                    End If
                End If
            End If

            ' The old start date is converted to M/d/yyyy so it fits the #…# date literal. This
            ' lookup must use the old date because the row may be about to get a new one.
            strSQL = "SELECT * FROM T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.自勤務期間 = #" & UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
            tbl = db.Query(strSQL)
            With tbl

                ' cmd_仮登録 rejects a start date already used by another record of the same member,
                ' so one row is expected. With no row, Count - 1 is -1 and the indexer throws, and
                ' the caller then rolls back.
                Dim row As Integer = .Rows.Count - 1
                .Rows(row)("階級コード") = CInt(VB.Left(cbo_階級.Text, 2))
                .Rows(row)("再入団フラグ") = _chk_状態_0.CheckState
                .Rows(row)("自勤務期間") = VB6Format(_imdte_勤務期間_0.Value, "yyyy/MM/dd")
                If _imdte_勤務期間_1.Value IsNot Nothing Then
                    .Rows(row)("至勤務期間") = VB6Format(_imdte_勤務期間_1.Value, "yyyy/MM/dd")
                Else
                    .Rows(row)("至勤務期間") = DBNull.Value
                End If
                .Rows(row)("退職フラグ") = _chk_状態_1.CheckState
                If cbo_退職事由.SelectedIndex = 0 Then
                    .Rows(row)("退職事由コード") = DBNull.Value
                Else
                    .Rows(row)("退職事由コード") = Mid(cbo_退職事由.Text, 2, 1)
                End If

                '死亡時の号の入力チェック追加
                If Fra_死亡.Visible = False Then
                    .Rows(row)("号") = DBNull.Value
                    .Rows(row)("続柄コード1") = DBNull.Value
                    .Rows(row)("氏名1") = DBNull.Value
                    .Rows(row)("続柄コード2") = DBNull.Value
                    .Rows(row)("氏名2") = DBNull.Value
                Else

                    If Me.cbo_号.SelectedIndex = 0 Then
                        .Rows(row)("号") = DBNull.Value
                    Else
                        .Rows(row)("号") = VB.Left(cbo_号.Text, 1)
                    End If

                    If Me.cbo_続柄1.SelectedIndex = 0 Then
                        .Rows(row)("続柄コード1") = DBNull.Value
                    Else
                        .Rows(row)("続柄コード1") = Mid(cbo_続柄1.Text, 2, 1)
                    End If
                    If Trim(imtxt_名前1.Text) = "" Then
                        .Rows(row)("氏名1") = DBNull.Value
                    Else
                        .Rows(row)("氏名1") = imtxt_名前1.Text
                    End If

                    If Trim(imtxt_名前2.Text) = "" Then
                        .Rows(row)("続柄コード2") = DBNull.Value
                        .Rows(row)("氏名2") = DBNull.Value
                    Else
                        .Rows(row)("続柄コード2") = Mid(cbo_続柄1.Text, 2, 1)
                        .Rows(row)("氏名2") = imtxt_名前2.Text
                    End If

                End If

                .Rows(row)("更新年月日") = Today

                db.SetTable(tbl, "T_勤務情報", 0, "")

            End With

        Catch ex As Exception
            Throw ex
        Finally
            If Not (tbl Is Nothing) Then
                tbl.Dispose()
            End If
            tbl = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' Sets the controls for a new record. The rank with code 7 is preselected, and the start date
    ''' comes from gstr自勤務年月日 when one was passed in.
    ''' </summary>
    Private Sub fs_新規設定()

        Try
            If gstr自勤務年月日 = "" Then
                _imdte_勤務期間_0.Value = Nothing
            Else
                _imdte_勤務期間_0.Value = CDate(JpnFormat(gstr自勤務年月日, "gee/MM/dd", "gee/MM/dd"))
            End If
            cbo_階級.SelectedIndex = -1
            Dim i As Integer
            For i = 0 To cbo_階級.Items.Count - 1
                ' hash階級コード holds the codes in combo order, so the loop compares each item's code
                ' with 7.
                If hash階級コード(i) = 7 Then
                    cbo_階級.SelectedIndex = i
                    Exit For
                End If
            Next i
            ' After Exit For, i is still the index that matched. If no item matches, the loop ends
            ' with i equal to Items.Count.
            cbo_階級.SelectedIndex = i


            _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            chk_死亡.CheckState = System.Windows.Forms.CheckState.Unchecked

            ' gbln退職 decides whether the record starts as a re-entry. When it is False, the start
            ' date is locked to the value passed in.
            If gbln退職 = False Then    'SBTR03
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _imdte_勤務期間_0.Enabled = False
            Else
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Checked
                _imdte_勤務期間_0.Enabled = True
            End If

            ' With no start date supplied, the picker must stay editable, otherwise ff_エラーチェック
            ' could never pass its first check.
            If gstr自勤務年月日 = "" Then                'SSBH25
                _imdte_勤務期間_0.Enabled = True
            End If

            _imdte_勤務期間_1.Value = Nothing
            cbo_退職事由.SelectedIndex = 0
            cbo_号.SelectedIndex = 0
            cbo_続柄1.SelectedIndex = 0
            imtxt_名前1.Text = ""
            imtxt_名前2.Text = ""


        Catch ex As Exception
            Throw ex
        End Try

    End Sub


    ''' <summary>
    ''' Fills the controls from the stored row whose start date equals gstr自勤務年月日. The join with
    ''' T_階級コード supplies the rank name.
    ''' </summary>
    Private Sub fs_変更設定(ByRef db As MdbAccess)

        Dim strSQL As String
        Dim tbl As DataTable = Nothing

        Try
            strSQL = "SELECT T_勤務情報.*,T_階級コード.階級名 FROM T_勤務情報,T_階級コード WHERE T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.自勤務期間 = #" & UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
            tbl = db.Query(strSQL)
            ' The text is rebuilt in the same "NN:name" form used when the combo was filled, e.g.
            ' code 7 becomes "07:name", so it matches an existing item.
            cbo_階級.Text = VB6Format(CInt(tbl.Rows(0)("階級コード")), "00") & ":" & tbl.Rows(0)("階級名")
            If tbl.Rows(0)("再入団フラグ") = 0 Then
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If tbl.Rows(0)("退職フラグ") = 0 Then
                _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else
                _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Checked
            End If

            If IsDBNullEx(tbl.Rows(0)("退職事由コード")) = False Then
                ' Reason codes "5" and "6" are the ones that ff_エラーチェック requires together with the
                ' death box, so a stored death reason reopens with the box checked.
                If tbl.Rows(0)("退職事由コード").ToString = "5" OrElse tbl.Rows(0)("退職事由コード").ToString = "6" Then
                    chk_死亡.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    chk_死亡.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            Else
                chk_死亡.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' This runs after the stored 再入団フラグ has been applied, so gbln退職 overrides the database
            ' value for that checkbox.
            If gbln退職 = False Then    'SBTR03
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _imdte_勤務期間_0.Enabled = False
            Else
                _chk_状態_0.CheckState = System.Windows.Forms.CheckState.Checked
                _imdte_勤務期間_0.Enabled = True
            End If

            ' The start date shown is the one passed in through gstr自勤務年月日, not the column value.
            ' The two agree because the row was selected by that date.
            _imdte_勤務期間_0.Value = CDate(JpnFormat(gstr自勤務年月日, "gee/MM/dd", "gee/MM/dd"))
            If IsDBNullEx(tbl.Rows(0)("至勤務期間")) Then
                _imdte_勤務期間_1.Value = Nothing
            Else
                _imdte_勤務期間_1.Value = tbl.Rows(0)("至勤務期間")
            End If
            If IsDBNullEx(tbl.Rows(0)("退職事由コード")) Then
                cbo_退職事由.SelectedIndex = 0
            Else
                Dim idx As Integer = 0
                Dim ok As Boolean = False
                ' A linear search compares each item's code with the stored code as strings. The
                ' first match is selected and ends the loop.
                Do While idx <= (cbo_退職事由.Items.Count) And ok = False
                    If hash退職事由コード(idx).ToString = tbl.Rows(0)("退職事由コード").ToString Then
                        cbo_退職事由.SelectedIndex = idx
                        ok = True
                    End If
                    idx = idx + 1
                Loop
            End If

            If IsDBNullEx(tbl.Rows(0)("号")) Then
                cbo_号.SelectedIndex = 0
            Else
                Dim idx As Integer = 0
                Dim ok As Boolean = False
                Do While idx <= (cbo_号.Items.Count) And ok = False
                    If hash号(idx).ToString = tbl.Rows(0)("号").ToString Then
                        cbo_号.SelectedIndex = idx
                        ok = True
                    End If
                    idx = idx + 1
                Loop
            End If

            If IsDBNullEx(tbl.Rows(0)("続柄コード1")) Then
                cbo_続柄1.SelectedIndex = 0
            Else
                Dim idx As Integer = 0
                Dim ok As Boolean = False
                Do While idx <= (cbo_続柄1.Items.Count) And ok = False
                    If hash続柄コード(idx).ToString = tbl.Rows(0)("続柄コード1").ToString Then
                        cbo_続柄1.SelectedIndex = idx
                        ok = True
                    End If
                    idx = idx + 1
                Loop
            End If
            If IsDBNullEx(tbl.Rows(0)("氏名1")) Then
                imtxt_名前1.Text = ""
            Else
                imtxt_名前1.Text = CStr(tbl.Rows(0)("氏名1"))
            End If
            If IsDBNullEx(tbl.Rows(0)("氏名2")) Then
                imtxt_名前2.Text = ""
            Else
                imtxt_名前2.Text = CStr(tbl.Rows(0)("氏名2"))
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If Not (tbl Is Nothing) Then
                tbl.Dispose()
            End If
            tbl = Nothing
        End Try

    End Sub


    '----- イベント --------------------------------------------------------------------------

    Private Sub cbo_階級_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_階級.SelectedIndexChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cbo_号_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_号.SelectedIndexChanged

        Try
            ' Picking 号 presets the relation combo to the value ff_エラーチェック expects: index 1 for
            ' "1", whose second name is then cleared, and index 2 for "2" or "3". Clearing 号
            ' clears the relation and both names.
            Dim 号 As String = Trim(cbo_号.Text)
            If 号 = "" Then
                cbo_続柄1.SelectedIndex = 0
                imtxt_名前1.Text = ""
                imtxt_名前2.Text = ""
            ElseIf 号 = "1" Then
                cbo_続柄1.SelectedIndex = 1
                imtxt_名前2.Text = ""
            ElseIf 号 = "2" OrElse 号 = "3" Then
                cbo_続柄1.SelectedIndex = 2
            End If
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cbo_続柄1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_続柄1.SelectedIndexChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    Private Sub cbo_退職事由_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_退職事由.SelectedIndexChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' The frame's visibility follows the box. fs_追加処理 and fs_変更処理 use that visibility to decide
    ''' whether the death columns are saved.
    ''' </summary>
    Private Sub chk_死亡_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk_死亡.CheckStateChanged

        Try
            If chk_死亡.CheckState = System.Windows.Forms.CheckState.Checked Then
                Fra_死亡.Visible = True
            Else
                Fra_死亡.Visible = False
            End If
            gbln変更 = True

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Both status checkboxes share this handler, and the sender's control name tells which one
    ''' fired.
    ''' </summary>
    Private Sub chk_状態_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chk_状態_0.CheckStateChanged, _chk_状態_1.CheckStateChanged


        Dim Index As Integer
        Dim strName As String = CType(eventSender, System.Windows.Forms.Control).Name
        If strName = _chk_状態_0.Name Then
            Index = 0
        ElseIf strName = _chk_状態_1.Name Then
            Index = 1
        End If

        Try
            ' Only the retired box changes other controls. Unchecking it clears and disables the
            ' reason and unticks and disables the death box.
            If Index = 1 Then
                If _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                    cbo_退職事由.Enabled = True
                    chk_死亡.Enabled = True
                Else
                    cbo_退職事由.SelectedIndex = 0
                    cbo_退職事由.Enabled = False
                    chk_死亡.CheckState = System.Windows.Forms.CheckState.Unchecked
                    chk_死亡.Enabled = False
                    '退職していないので、権限請求は行われないため、死亡等の情報は表示させる必要がない。
                    chk_死亡_CheckStateChanged(chk_死亡, New System.EventArgs())
                End If
            End If
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Validates the form, checks that the start date is not already used, confirms with the user,
    ''' then inserts or updates inside one transaction. When the commit succeeds the form closes,
    ''' and the globals tell the caller that data changed.
    ''' </summary>
    Private Sub cmd_仮登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_仮登録.Click

        Dim intAns As Integer
        Dim strSQL As String
        Dim db As New MdbAccess
        Dim tbl As DataTable = Nothing

        Try
            gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            ' On failure, ff_エラーチェック has already set the message and focus.
            If ff_エラーチェック() = False Then Exit Sub

            Try

                'データベースに接続
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    gs_システムエラー処理(lbl_処理名.Text, "cmd_仮登録_Click", True, "")
                End If

                ' A duplicate check is needed only when the start date will be new for this
                ' member, either in a new record or in an edited date. Without it, later lookups
                ' by member and start date could match two rows.
                If gbln新規 = True Or UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "yyyy/MM/dd") <> VB6Format(_imdte_勤務期間_0.Value, "yyyy/MM/dd") Then
                    '自勤務期間チェック
                    strSQL = "SELECT 自勤務期間 FROM T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.自勤務期間 = #" & VB6Format(_imdte_勤務期間_0.Value, "M/d/yyyy") & "#"
                    tbl = db.Query(strSQL)
                    If tbl.Rows.Count <> 0 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "自勤務期間には他の明細と重複していない日付を入力して下さい。"
                        _imdte_勤務期間_0.Focus()
                        Exit Sub
                    End If
                End If

                ' This matches the condition under which fs_変更処理 deletes 支給 rows, so the stronger
                ' warning, with No as the default, appears exactly when those rows exist.
                If _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Unchecked And gstr自勤務年月日 <> "" Then
                    strSQL = "SELECT 自勤務年月日 FROM T_支給情報 WHERE T_支給情報.内部番号 = " & gstr内部番号 & " AND T_支給情報.自勤務年月日 = #" & UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
                    tbl = db.Query(strSQL)
                    If tbl.Rows.Count <> 0 Then
                        intAns = MsgBox("仮登録すると支給情報が削除されますが処理を続けますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                        If intAns = vbNo Then Exit Sub
                    Else
                        '警告なし
                        intAns = MsgBox("仮登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
                        If intAns = vbNo Then Exit Sub
                    End If
                Else
                    '警告なし
                    intAns = MsgBox("仮登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
                    If intAns = vbNo Then Exit Sub
                End If

                'データベースへコミットの開始
                db.BeginTransaction()

                If gbln新規 = True Then '新規登録時
                    fs_追加処理(db)
                Else
                    fs_変更処理(db)
                End If

                ' The form is locked and the globals are set before Commit. If Commit throws, the
                ' catch below rolls back and reports the error, leaving the form open and locked.
                Fra_基本.Enabled = False
                Fra_死亡.Enabled = False
                cmd_仮登録.Enabled = False
                cmd_削除.Enabled = False
                gbln仮登録 = True
                ' gbln仮登録 and gbln勤務除算変更 are set for the caller after this form closes, and
                ' clearing gbln変更 stops 戻る from asking about unsaved changes.
                gbln勤務除算変更 = True
                gbln変更 = False
                cmd_戻る.Focus()
                gs_変更灰色(Me)
                lbl_メッセージ.Text = "仮登録しました。"
                'コミット
                db.Commit()
                Me.Close()
                Me.Dispose()

            Catch ex As Exception
                db.RollBack()
                Throw ex
            Finally
                db.DisConnect()
                If Not (tbl Is Nothing) Then
                    tbl.Dispose()
                End If
                tbl = Nothing
            End Try

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Deletes the record located by gstr自勤務年月日 along with its 支給 rows, after confirmation, inside
    ''' one transaction.
    ''' </summary>
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click

        Dim intAns As Integer
        Dim strSQL As String
        Dim db As New MdbAccess
        Dim tbl As DataTable = Nothing

        Try
            gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            ' The rows are found by the date the form was opened with. Refusing an edited start
            ' date keeps the shown record and the deleted record the same.
            If JpnFormat(gstr自勤務年月日, "gee/MM/dd", "gee/MM/dd") <> JpnFormat(_imdte_勤務期間_0.Value, "yyyy/MM/dd", "gee/MM/dd") Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "削除する場合、自勤務年月日を変更しないで下さい。"
                _imdte_勤務期間_0.Focus()
                Exit Sub
            End If

            Try

                'データベースに接続
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    gs_システムエラー処理(lbl_処理名.Text, "cmd_削除_Click", True, "")
                End If

                'データベースへコミットの開始
                db.BeginTransaction()

                '支給がある場合
                strSQL = "SELECT * FROM T_支給情報 WHERE T_支給情報.内部番号 = " & gstr内部番号 & " AND T_支給情報.自勤務年月日 = #" & UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
                tbl = db.Query(strSQL)
                If tbl.Rows.Count <> 0 Then
                    intAns = MsgBox("削除すると支給情報も削除されますが処理を続けますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    If intAns = vbNo Then
                        db.RollBack()
                        Exit Sub
                    End If
                    ' The 支給 rows that share the start date are removed before the 勤務 row itself.
                    For Each row As DataRow In tbl.Rows
                        row.Delete()
                    Next
                    db.SetTable(tbl, "T_支給情報", 0, "")
                Else        '削除してもいいか聞く
                    intAns = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    If intAns = vbNo Then
                        db.RollBack()
                        Exit Sub
                    End If
                End If
                strSQL = "SELECT * FROM T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.自勤務期間 = #" & UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "M/d/yyyy") & "#"
                tbl = db.Query(strSQL)

                For Each row As DataRow In tbl.Rows
                    row.Delete()
                Next
                db.SetTable(tbl, "T_勤務情報", 0, "")

                cmd_仮登録.Enabled = False
                cmd_削除.Enabled = False
                Fra_基本.Enabled = False
                Fra_死亡.Enabled = False
                gbln仮登録 = True
                gbln勤務除算変更 = True
                gbln変更 = False
                cmd_戻る.Focus()
                gs_変更灰色(Me)
                lbl_メッセージ.Text = "削除しました。"

                'コミット
                db.Commit()
                Me.Close()
                Me.Dispose()

            Catch ex As Exception
                db.RollBack()
                Throw ex
            Finally
                db.DisConnect()
                If Not (tbl Is Nothing) Then
                    tbl.Dispose()
                End If
                tbl = Nothing
            End Try

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Closes the form, first asking for confirmation when gbln変更 shows there are unsaved edits. No
    ''' is the default, which keeps the form open.
    ''' </summary>
    Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click

        Try
            gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            If gbln変更 = True Then
                Dim ans As MsgBoxResult = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question, "新退職報償金システム")
                If ans = VB.MsgBoxResult.No Then Exit Sub
                gbln変更 = False
            End If

            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' The steps are ordered: lookup data is loaded first so that fs_新規設定 and fs_変更設定 can select
    ''' items by code. The connection is closed before the handlers run.
    ''' </summary>
    Private Sub frm2021勤務情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String
        Dim db As New MdbAccess
        Dim tbl As DataTable = Nothing

        Try

            gs_センターフォーム(Me)
            gs_画面ヘッダー作成(Me)

            Try

                'データベースに接続
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    gs_システムエラー処理(lbl_処理名.Text, "frm2021勤務情報_Load", True, "")
                End If

                '階級名読み込み
                strSQL = "SELECT * FROM T_階級コード WHERE 消防団コード = " & gstr消防団コード & " order by 階級コード desc"
                tbl = db.Query(strSQL)
                hash階級コード = New Hashtable

                For Each row As DataRow In tbl.Rows
                    cbo_階級.Items.Add(VB6Format(CInt(row("階級コード")), "00") & ":" & row("階級名"))
                    ' The key is the index of the item just added, which keeps each hashtable in
                    ' step with its combo.
                    hash階級コード.Add(cbo_階級.Items.Count - 1, row("階級コード"))
                Next

                strSQL = "SELECT * FROM T_退職事由コード order by 退職事由コード "
                tbl = db.Query(strSQL)
                hash退職事由コード = New Hashtable
                cbo_退職事由.Items.Add("")
                ' Index 0 is a blank item whose code is -1, so a stored code never matches it and
                ' it stands only for no reason.
                hash退職事由コード.Add(cbo_退職事由.Items.Count - 1, -1)
                For Each row As DataRow In tbl.Rows
                    cbo_退職事由.Items.Add(VB6Format(CInt(row("退職事由コード")), "00") & ":" & row("退職事由名"))
                    hash退職事由コード.Add(cbo_退職事由.Items.Count - 1, row("退職事由コード"))
                Next

                strSQL = "SELECT * FROM T_続柄コード order by 続柄コード "
                tbl = db.Query(strSQL)
                hash続柄コード = New Hashtable
                cbo_続柄1.Items.Add("")
                hash続柄コード.Add(cbo_続柄1.Items.Count - 1, "")
                For Each row As DataRow In tbl.Rows
                    cbo_続柄1.Items.Add(VB6Format(CInt(row("続柄コード")), "00") & ":" & row("続柄名"))
                    hash続柄コード.Add(cbo_続柄1.Items.Count - 1, row("続柄コード"))
                Next

                '号についてはここで使用
                cbo_号.Items.Add("")
                cbo_号.Items.Add(CStr(1))
                cbo_号.Items.Add(CStr(2))
                cbo_号.Items.Add(CStr(3))
                hash号 = New Hashtable
                hash号.Add(0, "")
                hash号.Add(1, CStr(1))
                hash号.Add(2, CStr(2))
                hash号.Add(3, CStr(3))

                cbo_号.SelectedIndex = 0


                ' Setting these indexes fires the change handlers, which set gbln変更. It is cleared
                ' again at the end of Load.
                cbo_階級.SelectedIndex = 0
                cbo_退職事由.SelectedIndex = 0
                cbo_続柄1.SelectedIndex = 0

                If gbln新規 = True Then '新規登録時
                    fs_新規設定()
                    cmd_削除.Enabled = False
                Else
                    fs_変更設定(db)
                End If

            Catch ex As Exception
                Throw ex
            Finally
                db.DisConnect()
                If Not (tbl Is Nothing) Then
                    tbl.Dispose()
                End If
                tbl = Nothing
            End Try

            ' Running the handlers directly makes the enabled states and the death frame match the
            ' values just loaded, even where no event fired.
            chk_状態_CheckStateChanged(_chk_状態_0, New System.EventArgs())
            chk_状態_CheckStateChanged(_chk_状態_1, New System.EventArgs())
            chk_死亡_CheckStateChanged(chk_死亡, New System.EventArgs())
            ' Clearing the flag last discards every change flagged while the controls were being
            ' filled.
            gbln変更 = False

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Returns True, or False at the first failed rule, after colouring the form through gs_変更赤色,
    ''' showing a message and focusing the control at fault. An exception is reported and also
    ''' returns False.
    ''' </summary>
    Private Function ff_エラーチェック() As Object


        Dim intAns As Integer
        ff_エラーチェック = True

        Try

            '***** 自勤務期間エラーチェック *****
            If _imdte_勤務期間_0.Value Is Nothing Then
                gs_変更赤色(Me)
                lbl_メッセージ.Text = "自勤務期間を入力して下さい。"
                ff_エラーチェック = False
                _imdte_勤務期間_0.Focus()
                Exit Function
            End If
            If Not (_imdte_勤務期間_1.Value Is Nothing) Then
                ' Only the date parts are compared, so an equal start and end date passes.
                If CDate(_imdte_勤務期間_0.Value).Date > CDate(_imdte_勤務期間_1.Value).Date Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "勤務期間の範囲指定を正しく入力して下さい。"
                    ff_エラーチェック = False
                    _imdte_勤務期間_1.Focus()
                    Exit Function
                End If
            End If

            '***** 退職時エラーチェック *****
            If _chk_状態_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                If _imdte_勤務期間_1.Value Is Nothing Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "至勤務期間を入力して下さい。"
                    ff_エラーチェック = False
                    _imdte_勤務期間_1.Focus()
                    Exit Function
                End If

                ' Index -1 (nothing) or 0 (the blank item) means no reason. Indexes 5 and 6
                ' require the death box; the check here uses position, while the check below uses
                ' the "05"/"06" text prefix.
                Select Case cbo_退職事由.SelectedIndex
                    Case -1, 0
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "退職事由を入力して下さい。"
                        ff_エラーチェック = False
                        cbo_退職事由.Focus()
                        Exit Function
                    Case 1, 2, 3, 4
                    Case 5, 6
                        If chk_死亡.CheckState = CheckState.Unchecked Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "死亡退職にチェックを入力して下さい。"
                            ff_エラーチェック = False
                            chk_死亡.Focus()
                            Exit Function
                        End If
                End Select


            End If

            ' The death box is validated even when the retired box is unchecked, and it requires
            ' reason text starting with "05" or "06".
            If chk_死亡.CheckState = CheckState.Checked Then
                If VB.Left(cbo_退職事由.Text, 2) = "05" Or VB.Left(cbo_退職事由.Text, 2) = "06" Then
                    'OK
                Else
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "退職事由に'05:死亡(公務)'または'06:死亡(その他)'を入力して下さい。"
                    ff_エラーチェック = False
                    cbo_退職事由.Focus()
                    Exit Function
                End If

                Dim goushi As String = Trim(cbo_号.Text)


                ' Without a 号, the relation and both names must be empty, and the user must
                ' confirm that the record then stays outside the claim.
                If goushi = "" Then

                    If cbo_続柄1.SelectedIndex <> 0 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "号を入力するか続柄をクリアして下さい。"
                        ff_エラーチェック = False
                        cbo_続柄1.Focus()
                        Exit Function

                    End If

                    If Trim(imtxt_名前1.Text) <> "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "号と続柄を入力して下さい。"
                        ff_エラーチェック = False
                        imtxt_名前1.Focus()
                        Exit Function

                    End If

                    If Trim(imtxt_名前2.Text) <> "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "号と続柄を入力して下さい。"
                        ff_エラーチェック = False
                        imtxt_名前2.Focus()
                        Exit Function

                    End If

                    intAns = MsgBox("号が選択されていませんので、退職報償金の請求対象者となりませんがよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    If intAns = vbNo Then
                        ff_エラーチェック = False
                        cbo_号.Focus()
                        Exit Function
                    End If

                ElseIf goushi = "1" Then

                    ' The relation rules use combo positions, so they depend on T_続柄コード order. For
                    ' "1" the relation must be index 1 and only name 1 may be filled, for "2" the
                    ' index must be 2 or more, and for "3" it must be 2 to 4.
                    If cbo_続柄1.SelectedIndex <> 1 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "1号の時は'1:配偶者'を選択して下さい。"
                        ff_エラーチェック = False
                        cbo_続柄1.Focus()
                        Exit Function
                    End If

                    If Trim(imtxt_名前1.Text) = "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "名前1を入力して下さい。"
                        ff_エラーチェック = False
                        imtxt_名前1.Focus()
                        Exit Function
                    End If

                    If Trim(imtxt_名前2.Text) <> "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "1号の時は名前2を入力しないで下さい。"
                        ff_エラーチェック = False
                        imtxt_名前2.Focus()
                        Exit Function
                    End If



                ElseIf goushi = "2" Then

                    If cbo_続柄1.SelectedIndex < 2 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "2号の時は続柄を'2:子～7:兄弟姉妹'の中から選択して下さい。"
                        ff_エラーチェック = False
                        cbo_続柄1.Focus()
                        Exit Function
                    End If

                    If Trim(imtxt_名前1.Text) = "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "名前1を入力して下さい。"
                        ff_エラーチェック = False
                        imtxt_名前1.Focus()
                        Exit Function
                    End If

                ElseIf goushi = "3" Then
                    If cbo_続柄1.SelectedIndex < 2 Or cbo_続柄1.SelectedIndex > 4 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "3号の時は続柄を'2:子～4:実父母'の中から選択して下さい。"
                        ff_エラーチェック = False
                        cbo_続柄1.Focus()
                        Exit Function
                    End If

                    If Trim(imtxt_名前1.Text) = "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "名前1を入力して下さい。"
                        ff_エラーチェック = False
                        imtxt_名前1.Focus()
                        Exit Function
                    End If

                End If

            End If


        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            ff_エラーチェック = False
        End Try

    End Function


    ''' <summary>
    ''' Both period pickers share this handler. Any value change marks the form as edited.
    ''' </summary>
    Private Sub imdte_勤務期間_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _imdte_勤務期間_0.ValueChanged, _imdte_勤務期間_1.ValueChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    Private Sub imtxt_名前1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_名前1.TextChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    Private Sub imtxt_名前2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_名前2.TextChanged

        Try
            gbln変更 = True
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub


    ''' <summary>
    ''' Closing from the title bar is blocked, so the form closes only through 戻る, 仮登録 or 削除. Those
    ''' paths handle unsaved changes and the caller's globals.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Windows.Forms.Message)

        'Xボタンの使用禁止

        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060

        ' The low four bits of WParam are used by the system, so they are masked off before
        ' comparing with SC_CLOSE. A close request is swallowed by not passing it to
        ' MyBase.WndProc.
        If (m.Msg = WM_SYSCOMMAND AndAlso _
            (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then

            gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else
            MyBase.WndProc(m)

        End If

    End Sub

End Class
