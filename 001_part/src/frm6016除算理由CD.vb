''' <summary>
''' Lists, adds, edits and deletes rows of T_除算理由コード for the current gstr消防団コード, using a grid filled
''' by fs_グリッド表示 and two text boxes for the code and its name. Picking a row through cmd_選択_Click or
''' a double-click fills the boxes for editing. cmd_新規_Click opens empty boxes for a new entry.
''' cmd_登録_Click or cmd_削除_Click writes the change inside a transaction and then reloads the grid.
''' The shared gbln変更 flag is raised by any text change and lowered after each programmatic fill or
''' successful write, and fs_登録未処理 checks it before any action that would discard input.
''' </summary>
Friend Class frm6016除算理由CD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared SQL text buffer; each database method overwrites it just before its own query, so no
    ''' value carries over between methods.
    ''' </summary>
    Dim fstrSQL As String    'SQL分
    ''' <summary>
    ''' True only from cmd_新規_Click until the next select, register, delete or load; it switches
    ''' cmd_登録_Click between the duplicate check plus insert and the single-row update.
    ''' </summary>
    Dim fbln新規 As Boolean
    '
    Private Sub frm6016除算理由CD_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every key press on the form goes to gs_ハードコピー処理 with its event arguments; any exception
        ' is reported rather than raised.
        Try
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
        Try
            ' fs_登録未処理 leaves gbln変更 True only when the user chooses to keep unsaved edits, so in
            ' that case the form stays open; otherwise the next form is shown before this one
            ' closes.
            Call fs_登録未処理()
            If gbln変更 = True Then
                Exit Sub
            End If

            frm6010設定メニュー.Show()
            Me.Close()
            Me.Dispose()
        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try
            ' Uses the same unsaved-edit check as the code-menu button, but leads to
            ' frm1000メインメニュー.
            Call fs_登録未処理()
            If gbln変更 = True Then
                Exit Sub
            End If

            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()
        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
        Dim db As New MdbAccess  'データベースアクセスクラスのインスタンス作成
        Dim tbl As DataTable = Nothing

        ' The inner Try owns the connection, the transaction and tbl, so an Exit Sub inside it
        ' still runs its Finally to disconnect and dispose. The outer Finally then restores the
        ' cursor and re-enables the form.
        Try
            Try
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_削除_Click", True, "")
                End If

                ' 除算情報に使用中の除算理由がないかチェック
                fstrSQL = "SELECT count(*) as 件数 FROM T_団員,T_除算情報 " _
                        & "WHERE T_団員.内部番号 = T_除算情報.内部番号 " _
                        & "AND T_除算情報.除算理由コード = " & CInt(imtxt_コード.Text) _
                        & " AND T_団員.消防団コード = " & gstr消防団コード & ""
                ' The count joins T_団員 to T_除算情報 on 内部番号 and keeps only members whose 消防団コード is
                ' the current one, so only references from this group block the delete.
                tbl = db.Query(fstrSQL)

                ' Any non-zero count, for example 3 referencing rows, stops here before the
                ' confirmation prompt and before any transaction starts.
                If tbl.Rows(0)("件数") <> 0 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "選択コードは現在使用中の為、削除できません。除算情報を確認して下さい。"
                    Exit Sub
                End If

                '使用されていないことが確認できたので tbl の後処理
                tbl.Dispose()
                tbl = Nothing

                '削除した方がいい(できる)か？
                If (MsgBox("削除してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No) Then
                    ' No is the default button, so pressing Enter at the prompt ends here with
                    ' nothing deleted.
                    Exit Sub
                End If

                '****** トランザクションの開始
                db.BeginTransaction()

                Cursor.Current = Cursors.WaitCursor
                Me.Enabled = False

                ' The delete matches both 消防団コード and the code, so only this group's row with that
                ' code is removed.
                fstrSQL = "DELETE * FROM T_除算理由コード" _
                        & " WHERE T_除算理由コード.消防団コード = " & db.Sanitize(gstr消防団コード) & " "
                fstrSQL = fstrSQL _
                        & "AND   T_除算理由コード.除算理由コード = " & db.Sanitize(imtxt_コード.Text)
                db.Execute(fstrSQL)

                '正常終了時はコミット
                db.Commit()

            Catch ex As System.Exception
                ' A failed delete is rolled back and rethrown, so the outer Catch reports it and
                ' the success steps below are skipped.
                db.RollBack()      '取消
                Throw ex
            Finally
                db.DisConnect()

                If tbl IsNot Nothing Then
                    tbl.Dispose()
                    tbl = Nothing
                End If
            End Try

            ' Reached only after a commit. The grid is reloaded, and the boxes and buttons stay
            ' locked until another select or new.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "削除しました。"
            gbln変更 = False

            'グリッド更新・項目のクリア
            Call fs_グリッド表示()
            imtxt_コード.Enabled = False : fbln新規 = False
            imtxt_除算理由.Enabled = False
            cmd_登録.Enabled = False
            cmd_削除.Enabled = False

        Catch ex As System.Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click
        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""


            Call fs_登録未処理()
            If gbln変更 = True Then
                Exit Sub
            End If

            ' Clearing the boxes fires their TextChanged handlers and raises gbln変更, which is why
            ' the flag is lowered again at the end.
            imtxt_コード.Text = ""
            imtxt_除算理由.Text = ""

            imtxt_コード.Enabled = True
            fbln新規 = True
            imtxt_除算理由.Enabled = True
            cmd_登録.Enabled = True
            cmd_削除.Enabled = False

            imtxt_コード.Focus()

            gbln変更 = False

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
        Try
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""


            Call fs_登録未処理()
            If gbln変更 = True Then
                Exit Sub
            End If

            ' A row must be selected, because the grid's current row is then read for both cells.
            If Me.pfgrd_除算理由.SelectedRows.Count < 1 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If

            ' Grid codes are held as two digits, so a stored 8 appears as "08" and matches this
            ' list. Codes 01, 02, 08 and 09 can be seen in the grid but never opened here for
            ' editing or deletion.
            Select Case VB6Format(CInt(Me.pfgrd_除算理由.Item("コード", Me.pfgrd_除算理由.CurrentRow.Index).Value.ToString), "00")
                Case "01", "02", "08", "09"
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "コード1,2,8,9は選択できません。"
                    Exit Sub
            End Select

            cmd_登録.Enabled = True
            cmd_削除.Enabled = True
            imtxt_除算理由.Enabled = True
            imtxt_コード.Enabled = False : fbln新規 = False

            imtxt_コード.Text = Me.pfgrd_除算理由.Item("コード", Me.pfgrd_除算理由.CurrentRow.Index).Value
            imtxt_除算理由.Text = Me.pfgrd_除算理由.Item("除算理由", Me.pfgrd_除算理由.CurrentRow.Index).Value

            ' Filling the boxes above raised gbln変更 through TextChanged; lowering it marks the
            ' loaded values as unchanged.
            gbln変更 = False

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click

        Dim db As New MdbAccess  'データベースアクセスクラスのインスタンス作成
        Dim RowMaxCnt As Integer
        Dim dtbl As DataTable = Nothing
        Dim dRow As DataRow = Nothing, intRowCnt As Integer

        Try
            ' Both boxes must be non-blank after trimming, and the first empty one receives focus.
            If Trim(imtxt_コード.Text) = "" Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imtxt_コード.Focus() : Exit Sub
            End If

            If Trim(imtxt_除算理由.Text) = "" Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imtxt_除算理由.Focus() : Exit Sub
            End If

            ' Normalises the code to two digits, for example " 7" becomes "07", so it compares
            ' equal to the formatted grid cells. Non-numeric text makes CInt throw, which the
            ' outer Catch reports.
            imtxt_コード.Text = VB6Format(CInt(imtxt_コード.Text.Trim), "00")

            RowMaxCnt = Me.pfgrd_除算理由.Rows.Count : intRowCnt = 0

            ' The duplicate scan runs only for new entries. In edit mode the code box is locked to
            ' a code already in the grid.
            If fbln新規 = True Then
                Do While intRowCnt <> RowMaxCnt
                    If Me.pfgrd_除算理由.Item("コード", intRowCnt).Value = imtxt_コード.Text Then
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "コードが重複しています。他の番号にして下さい。"
                        imtxt_コード.Focus() : Exit Sub
                    End If
                    intRowCnt = intRowCnt + 1
                Loop
            End If

            '登録した方がいいか確認
            If (MsgBox("登録してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No) Then
                ' Answering No leaves the boxes and gbln変更 as they are, so the entry can still be
                ' registered later.
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            Me.Enabled = False
            Try

                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
                End If

                '****** トランザクションの開始

                db.BeginTransaction()

                If fbln新規 = True Then
                    ' For an insert, the whole table is read only to obtain a DataTable with its
                    ' columns; the new row is appended and passed to SetTable with 0.
                    fstrSQL = "SELECT * FROM T_除算理由コード ORDER BY 除算理由コード "
                    dtbl = db.Query(fstrSQL)

                    dRow = dtbl.NewRow
                    dRow.Item("消防団コード") = gstr消防団コード
                    dRow.Item("除算理由コード") = imtxt_コード.Text
                    dRow.Item("除算理由名") = db.Sanitize(imtxt_除算理由.Text.Trim)
                    dRow.Item("更新年月日") = Today
                    dtbl.Rows.Add(dRow)

                    db.SetTable(dtbl, "T_除算理由コード", 0, "")
                Else
                    ' For an update, only this group's row with the code is read. If none matches,
                    ' Rows(0) throws, the transaction is rolled back and the outer Catch reports
                    ' it; SetTable receives 2 on this path.
                    fstrSQL = "SELECT * FROM T_除算理由コード" _
                            & " WHERE T_除算理由コード.消防団コード = " & gstr消防団コード & " "
                    fstrSQL = fstrSQL _
                            & "AND   T_除算理由コード.除算理由コード = " & imtxt_コード.Text _
                            & " ORDER BY 除算理由コード "
                    dtbl = db.Query(fstrSQL)
                    dtbl.Rows(0).Item("除算理由名") = db.Sanitize(imtxt_除算理由.Text.Trim)
                    dtbl.Rows(0).Item("更新年月日") = Today

                    db.SetTable(dtbl, "T_除算理由コード", 2, "")
                End If

                dtbl.Dispose() : dtbl = Nothing

                '正常終了時はコミット
                db.Commit()

            Catch ex As System.Exception
                db.RollBack()      '取消
                Throw ex
            Finally
                db.DisConnect()

                If dtbl IsNot Nothing Then
                    dtbl.Dispose()
                    dtbl = Nothing
                End If
            End Try

            ' Runs only after a commit, so the grid shows the new or renamed row in code order
            ' before the controls are locked again.
            Call fs_グリッド表示()
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "登録しました。"
            '
            imtxt_コード.Enabled = False : fbln新規 = False
            imtxt_除算理由.Enabled = False
            cmd_登録.Enabled = False
            cmd_削除.Enabled = False
            gbln変更 = False

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub
    Private Sub frm6016除算理由CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Call gs_センターフォーム(Me)
            Call gs_画面ヘッダー作成(Me)

            ' Setting the boxes here fires TextChanged, so gbln変更 is lowered only after the grid
            ' has loaded.
            imtxt_コード.Text = "" : imtxt_除算理由.Text = ""

            imtxt_コード.Enabled = False : fbln新規 = False
            imtxt_除算理由.Enabled = False
            cmd_登録.Enabled = False
            cmd_削除.Enabled = False

            Call fs_グリッド表示()

            gbln変更 = False   '画面初期化

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub imtxt_コード_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_コード.TextChanged
        Try

            ' Any change raises the shared flag, including fills done by code; each method that
            ' fills the boxes lowers the flag itself afterwards.
            gbln変更 = True

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub imtxt_除算理由_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_除算理由.TextChanged
        Try

            gbln変更 = True

        Catch ex As System.Exception
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    Private Sub fs_グリッド表示()

        Dim db As New MdbAccess
        Dim dRow As DataRow = Nothing, dTbl As DataTable = Nothing
        Dim intRowCnt2 As Integer

        Try
            ' The grid is emptied first because each newly added row is then addressed by the loop
            ' counter.
            Me.pfgrd_除算理由.subClearItems()

            Try
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "fs_グリッド表示", True, "")
                End If

                fstrSQL = "SELECT * FROM T_除算理由コード" _
                        & " WHERE T_除算理由コード.消防団コード = " & gstr消防団コード _
                        & " ORDER BY 除算理由コード "
                dTbl = db.Query(fstrSQL)

                ' With no rows, the grid and the select button are disabled; with rows, both are
                ' enabled again.
                If dTbl.Rows.Count <> 0 Then
                    For intRowCnt2 = 0 To dTbl.Rows.Count - 1
                        dRow = dTbl.Rows(intRowCnt2)
                        Me.pfgrd_除算理由.Rows().Add()
                        ' Stored codes are trimmed and formatted to two digits, for example 3
                        ' shows as "03". The register duplicate check and the select code filter
                        ' compare against this text.
                        Me.pfgrd_除算理由.Rows(intRowCnt2).Cells("コード").Value = VB6Format(CInt(dRow.Item("除算理由コード").ToString.Trim), "00")
                        Me.pfgrd_除算理由.Rows(intRowCnt2).Cells("除算理由").Value = dRow.Item("除算理由名")
                    Next intRowCnt2

                    Me.pfgrd_除算理由.Enabled = True
                    cmd_選択.Enabled = True
                Else
                    Me.pfgrd_除算理由.Enabled = False
                    cmd_選択.Enabled = False
                End If

                Me.pfgrd_除算理由.ReDraw(True)
                Me.pfgrd_除算理由.subClearSelection()


            Catch ex As System.Exception
                Throw ex
            Finally
                db.DisConnect()

                If dTbl IsNot Nothing Then
                    dTbl.Dispose()
                    dTbl = Nothing
                End If
            End Try

        Catch ex As System.Exception
            Throw ex
        End Try

    End Sub
    Private Sub fs_登録未処理()

        Dim ans As MsgBoxResult
        Try
            '
            If gbln変更 = True Then
                ' No is the default button. Answering No keeps gbln変更 True so the caller stops;
                ' Yes discards the edits by lowering the flag.
                ans = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", _
                            MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, _
                            "新退職報償金システム")
                If ans = MsgBoxResult.No Then
                    Exit Sub
                End If
                gbln変更 = False

            End If

        Catch ex As System.Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Swallowing WM_SYSCOMMAND with SC_CLOSE disables the
    ''' title-bar close, so users must leave through the menu buttons, which run the unsaved-edit
    ''' check.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' The low four bits of wParam are used by the system, so they are masked off before
        ' comparing with SC_CLOSE. Every other message goes to the base handler.
        If m.Msg = WM_SYSCOMMAND _
            AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            '閉じるボタンのメッセージ 
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If

    End Sub

    Private Sub pfgrd_除算理由_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_除算理由.DoubleClick
        Try
            ' Double-clicking a row runs the same checks and fill as the select button.
            Call cmd_選択_Click(cmd_選択, e)
        Catch ex As System.Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

End Class
