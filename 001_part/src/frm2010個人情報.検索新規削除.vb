' Drives the rank-info, search, delete and new buttons of the personal information form, all keyed
' by the shared gstr内部番号 and guarded by the unsaved-changes flag gbln変更. Each handler that leaves
' or replaces the current record first asks for confirmation when gbln変更 is True, and clears the
' flag on Yes. Search opens frm2040検索 modally, then enables or disables the editing controls
' depending on whether a record was chosen, and may chain into the new-record handler when
' gbln個人新規 is set. Delete and new share the lazily opened db connection, and delete runs its table
' deletions in one transaction.
Imports GrapeCity.Win.Editors

Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form

    '団員番号変更フラグ

    '------------------------
    'クラス
    '------------------------

    '階級情報ボタン押下
    Private Sub cmd_階級情報_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_階級情報.Click
        Try

            '内容が変更されている場合
            If gbln変更 = True Then
                ' Answering No keeps the user on this form with edits intact; Yes discards them
                ' and moves to the rank information form.
                Select Case MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
                gbln変更 = False
            End If
            ' The next form is shown before this one is closed and disposed, so control passes to
            ' frm2020階級情報.
            frm2020階級情報.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    '検索ボタン押下
    Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

        Try

            '内容が変更されている場合
            If gbln変更 = True Then
                ' Same confirmation as the other handlers; clearing gbln変更 on Yes keeps the check
                ' below from treating the old edits as pending.
                Select Case MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    Case MsgBoxResult.No
                        Exit Sub
                End Select
                gbln変更 = False
            End If

            ' gstrFormName tells the search form which form opened it; ShowDialog blocks until the
            ' search form closes.
            gstrFormName = Me.Name
            frm2040検索.ShowDialog(Me)

            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""

            ' An empty gstr内部番号 after the dialog means no record is loaded, so record actions are
            ' disabled; otherwise they are enabled along with the rank and commendation buttons.
            If gstr内部番号 = "" Or gbln変更 Then
                cmd_登録.Enabled = False
                cmd_削除.Enabled = False
                cmd_印刷.Enabled = False
                _cmd_移動_0.Enabled = False
                _cmd_移動_1.Enabled = False
                cmd_メモ詳細.Enabled = False
                imtxt_団員番号.Enabled = False
                cmd_口座情報.Enabled = False
                fs_使用不可()
            Else
                cmd_登録.Enabled = True
                cmd_削除.Enabled = True
                cmd_印刷.Enabled = True
                _cmd_移動_0.Enabled = True
                _cmd_移動_1.Enabled = True
                cmd_メモ詳細.Enabled = True
                imtxt_団員番号.Enabled = True
                cmd_口座情報.Enabled = True
                fs_使用可能()
                cmd_階級情報.Enabled = True
                cmd_表彰情報.Enabled = True
            End If

            ' Fields are filled only when a record is selected.
            If gstr内部番号 <> "" Then
                'フィールドへ表示
                Call fs_個人情報()
            End If

            ' Loading the record resets both change flags so the freshly displayed data is not
            ' treated as user edits.
            gbln変更 = False
            fbln団員番号変更 = False
            ' When gbln個人新規 is set, the form goes straight into new-record entry, clearing the
            ' fields and proposing the next member number.
            If gbln個人新規 = True Then
                Call cmd_新規_Click(cmd_新規, New System.EventArgs())
            End If

        Catch ex As Exception
            '### 20200126 ADD START ###
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            '### 20200126 ADD E N D ###
        Finally
            ' 前面表示
            Me.TopMost = True
            ' Toggling TopMost brings the form back to the front after the modal dialog without
            ' keeping it always on top.
            Me.TopMost = False
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current member, found by gstr内部番号, from six tables, and refuses while the member
    ''' has a row in T_個人別調書団員.
    ''' </summary>
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click

        Dim varAns As Integer
        Dim strSQL As String
        Dim prs団員 As DataTable = Nothing

        Try

            Try

                ' The connection is opened on first use and kept in db for later handlers; a
                ' failed connect is reported through gs_システムエラー処理.
                If db Is Nothing Then
                    db = New MdbAccess
                    If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_削除_Click", True, "")
                    End If
                End If

                strSQL = "Select 内部番号 From T_個人別調書団員 WHERE T_個人別調書団員.内部番号 = " & gstr内部番号
                prs団員 = db.Query(strSQL)

                ' Any row in T_個人別調書団員 blocks deletion; the message is shown, and Exit Sub still
                ' runs both Finally blocks, restoring the cursor and the form.
                If prs団員.Rows.Count <> 0 Then
                    lbl_メッセージ.Text = "請求処理中の団員です。請求取消または次回請求後に削除して下さい。"
                    Call gs_変更赤色(Me)
                    Exit Sub
                End If

                varAns = MsgBox("選択団員番号の情報を全て削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")

                If varAns = MsgBoxResult.No Then Exit Sub

                gbln変更 = False

                Cursor.Current = Cursors.WaitCursor
                Me.Enabled = False

                ' All six deletes run in one transaction, so a failure in any of them rolls back
                ' the rest and leaves the member intact.
                db.BeginTransaction()
                'レコード削除
                strSQL = "DELETE FROM T_団員 WHERE T_団員.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "delete FROM T_除算情報 where T_除算情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "delete FROM T_支給情報 where T_支給情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "delete FROM T_勤務情報 where T_勤務情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "delete FROM T_表彰情報 where T_表彰情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "delete FROM T_請求対象者 where T_請求対象者.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                db.Commit()

            Catch ex As Exception
                ' After rollback the exception is rethrown, so the outer handler reports it and
                ' the post-delete UI reset is skipped.
                db.RollBack()
                Throw ex
            Finally
                If Not prs団員 Is Nothing Then
                    prs団員.Dispose()
                End If
                prs団員 = Nothing
            End Try

            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = "削除しました。"

            cmd_削除.Enabled = False
            _cmd_移動_0.Enabled = False
            _cmd_移動_1.Enabled = False
            imtxt_団員番号.Enabled = False
            fs_使用不可()
            cmd_登録.Enabled = False
            cmd_印刷.Enabled = False
            cmd_削除.Enabled = False
            cmd_メモ詳細.Enabled = False
            cmd_口座情報.Enabled = False

            ' Clearing gstr内部番号 marks that no record is loaded, matching the disabled buttons.
            gstr内部番号 = ""

        Catch ex As Exception
            '### 20200126 ADD START ###
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            '### 20200126 ADD E N D ###
        Finally
            ' Runs on every exit path, including refusals and errors, so the form never stays
            ' disabled.
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    '新規ボタン押下
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click

        ' Clears every input field and proposes the next member number for the current 消防団コード; it
        ' is also called from the search handler.
        Dim varAns As Integer
        Dim strSQL As String
        Dim vntNOT As System.Nullable(Of DateTime)
        Dim prs最大番号 As DataTable = Nothing

        Try

            Call gs_変更灰色(Me)

            lbl_メッセージ.Text = ""

            '内容が変更されている場合
            If gbln変更 = True Then
                varAns = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                If varAns = MsgBoxResult.No Then Exit Sub
                gbln変更 = False
            End If

            imtxt_氏名.Text = ""
            imtxt_カナ.Text = ""
            _opt_性別_0.Checked = True
            ' vntNOT is never assigned, so it holds Nothing and this empties the date field.
            imdte_生年月日.Value = vntNOT
            imnum_年齢.Value = 0
            imtxt_メモ.Text = ""
            immsk_郵便番号.Text = Nothing
            _imtxt_住所_0.Text = ""
            _imtxt_住所_1.Text = ""
            imtxt_電話自宅.Text = Nothing
            imtxt_勤務先名.Text = ""
            imtxt_電話勤務.Text = Nothing
            _opt_勤務地_0.Checked = True
            cbo_所属.SelectedIndex = -1
            cbo_職業.SelectedIndex = -1
            cbo_就業形態.SelectedIndex = -1
            imtxt_メモ2.Text = ""
            imtxt_メモ3.Text = ""
            imtxt_メモ4.Text = ""
            imtxt_メモ5.Text = ""
            imtxt_メモ6.Text = ""
            imtxt_メモ7.Text = ""
            imtxt_メモ8.Text = ""
            imtxt_メモ9.Text = ""
            imtxt_メモ10.Text = ""
            imtxt_メモ11.Text = ""
            imtxt_メモ12.Text = ""
            imtxt_金融機関コード.Text = ""
            imtxt_金融機関名称.Text = ""
            imtxt_支店コード.Text = ""
            imtxt_支店名称.Text = ""
            cbo_預金種目.SelectedIndex = -1
            imtxt_口座番号.Text = ""
            imtxt_口座名義人.Text = ""

            imtxt_団員遺族代表者名.Text = ""
            immsk_団員遺族郵便番号.Value = ""
            imtxt_団員遺族住所1.Text = ""
            imtxt_団員遺族住所2.Text = ""

            Try

                If db Is Nothing Then
                    db = New MdbAccess
                    If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新規_Click", True, "")
                    End If
                End If

                ' max returns a single row even when the 消防団コード has no members, holding null in
                ' that case.
                strSQL = "SELECT max(団員番号) as 最大番号 FROM T_団員 WHERE 消防団コード = " & gstr消防団コード & ""
                prs最大番号 = db.Query(strSQL)

                ' A null maximum starts numbering at 000001; otherwise the maximum, passed through
                ' StuffChangingLine and CInt, plus one is padded to six digits, e.g. 000041 gives
                ' 42 and is shown as 000042.
                If IsDBNullEx(prs最大番号.Rows(0)("最大番号")) Then
                    imtxt_団員番号.Text = "000001"
                Else
                    imtxt_団員番号.Text = VB6Format(CInt(StuffChangingLine(prs最大番号.Rows(0)("最大番号"))) + 1, "000000")
                End If

            Catch ex As Exception
                ' Rethrown so the outer handler reports it; the Finally still disposes the table.
                Throw ex
            Finally
                If Not prs最大番号 Is Nothing Then
                    prs最大番号.Dispose()
                End If
                prs最大番号 = Nothing
            End Try

            ' A new member can be entered and registered, but delete, print, move, rank and
            ' commendation buttons stay off until the record exists.
            cmd_登録.Enabled = True
            cmd_メモ詳細.Enabled = True
            cmd_口座情報.Enabled = True
            imtxt_団員番号.Enabled = True
            fs_使用可能()
            cmd_削除.Enabled = False
            cmd_印刷.Enabled = False
            _cmd_移動_0.Enabled = False
            _cmd_移動_1.Enabled = False
            cmd_階級情報.Enabled = False
            cmd_表彰情報.Enabled = False

            ' An empty gstr内部番号 with gbln個人新規 True marks the form as holding an unsaved new
            ' member.
            gstr内部番号 = ""
            gbln変更 = False
            gbln個人新規 = True
            fbln団員番号変更 = False

            imtxt_氏名.Focus()

        Catch ex As Exception
            '### 20200126 ADD START ###
            basシステムエラー.gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
            '### 20200126 ADD E N D ###
        End Try

    End Sub
End Class
