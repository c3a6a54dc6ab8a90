' Maintains the award-code table T_表彰コード for the current 消防団コード: a grid lists its rows and two
' text boxes edit one code and its name. Load fills the grid through fs_表彰グリッドセット and locks both
' editors; 新規 opens both boxes for a new code, while 選択 or a grid double-click copies the current
' row in with the code box locked. 登録 then inserts or updates depending on whether the code box is
' enabled, and 削除 refuses codes still referenced by T_表彰情報 for members of this 消防団, otherwise
' deleting inside a transaction. The shared flag gbln変更 is set by every text change and checked by
' the menu, 新規 and 選択 buttons before edits are discarded. The window's close button is suppressed,
' so the form is left through the two menu buttons.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frm6013表彰CD
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every key event is passed to gs_ハードコピー処理; any exception is reported through gs_システムエラー処理
    ''' with the failing method's name instead of propagating.
    ''' </summary>
    Private Sub frm6013表彰CD_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            'ハードコピー
            Call gs_ハードコピー処理(eventArgs)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from this 消防団's rows in T_表彰コード, ordered by code. Grid row i is filled
    ''' from data row i, so the grid must start empty. Exceptions are rethrown for the caller's
    ''' handler, and the connection is closed in Finally either way.
    ''' </summary>
    Private Sub fs_表彰グリッドセット()
        Dim rsTMP As DataTable = Nothing
        Dim Rec As DataRow
        Dim i As Integer
        Dim MyDB As New MdbAccess
        Dim strSQL As String

        Try

            ' Clearing first matters because the loop addresses rows by index; leftover rows would
            ' make Rows(i) point at old entries.
            pfgrd_表彰.subClearItems()

            'DBのオープン
            If MyDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                Call gs_システムエラー処理(Me.lbl_処理名.Text, "fs_表彰グリッドセット", _
                    True, "")
            End If

            strSQL = "SELECT * FROM T_表彰コード WHERE 消防団コード = " & gstr消防団コード & " order by 表彰コード"
            rsTMP = MyDB.Query(strSQL)

            'レコードセットオープン
            If rsTMP.Rows.Count = 0 Then
                ' With no rows the grid and the 選択 button are disabled so nothing can be picked;
                ' the Else branch re-enables both.
                pfgrd_表彰.Enabled = False
                cmd_選択.Enabled = False
            Else
                For i = 0 To rsTMP.Rows.Count - 1
                    Rec = rsTMP.Rows(i)
                    pfgrd_表彰.Rows.Add()
                    ' The stored code is trimmed, converted to Integer and formatted with "00", so
                    ' a stored 5 is shown with a leading zero; non-numeric data makes CInt throw.
                    pfgrd_表彰.Rows(i).Cells("コード").Value = VB6Format(CInt(Rec("表彰コード").ToString.Trim), "00")
                    pfgrd_表彰.Rows(i).Cells("表彰名").Value = Rec("表彰名")
                Next i
                pfgrd_表彰.Enabled = True
                cmd_選択.Enabled = True
            End If

            pfgrd_表彰.ReDraw(True)
            ' Selection is cleared after the redraw, so pressing 選択 without first clicking a row
            ' hits the "select a row" check in cmd_選択_Click.
            pfgrd_表彰.subClearSelection()

        Catch ex As Exception
            Throw ex
        Finally
            MyDB.DisConnect()
            If rsTMP IsNot Nothing Then
                rsTMP.Dispose()
                rsTMP = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns to frm6010設定メニュー. Pending edits need confirmation, and answering No keeps this form
    ''' open unchanged.
    ''' </summary>
    Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
        Try

            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' The flag is cleared so the next form does not inherit this form's unsaved state.
                gbln変更 = False
            End If

            frm6010設定メニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the code-menu button, but returns to frm1000メインメニュー.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try

            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If
                gbln変更 = False
            End If

            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Delete flow: usage check, confirmation, then a transactional DELETE. The inner Try rolls
    ''' back and rethrows on failure; the grid refresh sits after it, so it runs only when no
    ''' exception occurred. The outer Finally restores the cursor and re-enables the form on every
    ''' path, early exits included.
    ''' </summary>
    Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
        Dim rsTMP As DataTable = Nothing
        Dim strSQL As String
        Dim MyDB As New MdbAccess

        Try
            Try
                'DBOPEN
                If MyDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_削除_Click", True, "")
                End If
                '表彰が使用中かのチェック
                strSQL = "SELECT count(*) as 件数 FROM T_団員,T_表彰情報 WHERE T_団員.内部番号 = T_表彰情報.内部番号 AND T_表彰情報.表彰コード = " & CStr(CInt(Me.imtxt_コード.Text)) & " AND T_団員.消防団コード = " & gstr消防団コード
                rsTMP = MyDB.Query(strSQL)
                ' The count joins T_表彰情報 to T_団員 of this 消防団 on 内部番号. CStr(CInt(...)) turns a
                ' displayed "05" into "5" and throws on non-numeric text. A nonzero count blocks
                ' deletion and disables the delete button and name box, so the user must pick
                ' another row or press 新規; Exit Sub still runs the inner Finally, which
                ' disconnects.
                If rsTMP.Rows(0).Item("件数") <> 0 Then
                    Call gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "選択コードは現在使用中の為、削除できません。表彰情報を確認して下さい。"
                    Me.cmd_削除.Enabled = False
                    Me.imtxt_表彰名.Enabled = False
                    Exit Sub
                End If
                rsTMP.Dispose()
                rsTMP = Nothing

                '削除OK?
                If MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If
                ' Edits are abandoned once deletion is confirmed, so the flag is cleared here.
                gbln変更 = False

                ' The transaction starts before the UI is disabled; the form stays disabled until
                ' the outer Finally.
                MyDB.BeginTransaction()
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Me.Enabled = False

                ' SQL生成
                strSQL = "DELETE FROM T_表彰コード WHERE T_表彰コード.表彰コード = " & MyDB.Sanitize(Me.imtxt_コード.Text)
                ' The 消防団コード filter matches the one used by the grid and the usage check, so only
                ' this 消防団's row with that code is removed.
                strSQL = strSQL & " AND T_表彰コード.消防団コード = " & gstr消防団コード

                Call MyDB.Execute(strSQL)

                Call gs_変更灰色(Me)         '20060531
                Me.lbl_メッセージ.Text = "削除しました。"
                Me.cmd_登録.Enabled = False
                Me.cmd_削除.Enabled = False
                gbln変更 = False
                Me.imtxt_コード.Enabled = False
                Me.imtxt_表彰名.Enabled = False

                MyDB.Commit()

            Catch ex As Exception
                '異常終了時の処理
                MyDB.RollBack()
                Throw ex

            Finally
                MyDB.DisConnect()
                If rsTMP IsNot Nothing Then
                    rsTMP.Dispose()
                    rsTMP = Nothing
                End If

            End Try

            ' Reloads the grid so the deleted code disappears and the selection is cleared.
            Call fs_表彰グリッドセット()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Prepares empty editors for a new code. Leaving the code box enabled is what later makes 登録
    ''' take the insert branch.
    ''' </summary>
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click

        Try

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If
                gbln変更 = False
            End If

            Me.cmd_登録.Enabled = True
            Me.cmd_削除.Enabled = False

            Me.imtxt_コード.Enabled = True
            Me.imtxt_表彰名.Enabled = True

            Me.imtxt_コード.Text = ""
            Me.imtxt_表彰名.Text = ""

            Me.imtxt_コード.Focus()

            ' Clearing the two boxes above fires their TextChanged handlers, which set the flag,
            ' so it is reset after them.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the grid's current row into the editors for change or deletion. Disabling the code box
    ''' makes 登録 take the update branch.
    ''' </summary>
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click

        Try

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            If gbln変更 = True Then
                If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If
                gbln変更 = False
            End If

            ' Only the presence of a selection is checked; the values below are read from
            ' CurrentRow.
            If Me.pfgrd_表彰.SelectedRows.Count < 1 Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If

            Me.cmd_登録.Enabled = True
            Me.cmd_削除.Enabled = True

            Me.imtxt_コード.Text = CStr(Me.pfgrd_表彰.Item("コード", Me.pfgrd_表彰.CurrentRow.Index).Value)
            Me.imtxt_表彰名.Text = CStr(Me.pfgrd_表彰.Item("表彰名", Me.pfgrd_表彰.CurrentRow.Index).Value)

            Me.imtxt_コード.Enabled = False
            Me.imtxt_表彰名.Enabled = True

            ' The text assignments above fired TextChanged, so the flag is reset to mark the
            ' copied values as unchanged.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the edited code. Both boxes must be non-blank, the code is normalized, and the Enabled
    ''' state of the code box chooses insert (from 新規) or update (from 選択). Success refreshes the
    ''' grid and locks the editors; any failure is reported by the outer handler.
    ''' </summary>
    Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
        Dim rsTMP As DataTable = Nothing
        Dim strSQL As String
        Dim MyDB As New MdbAccess

        Try

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            '未入力のチェック
            If Trim(Me.imtxt_コード.Text) = "" Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.imtxt_コード.Focus()
                Exit Sub
            End If
            If Trim(Me.imtxt_表彰名.Text) = "" Then
                Call gs_変更赤色(Me)
                Me.lbl_メッセージ.Text = "未入力です。入力して下さい。"
                Me.imtxt_表彰名.Focus()
                Exit Sub
            End If

            '表彰コードのセット
            Me.imtxt_コード.Text = VB6Format(CInt(Me.imtxt_コード.Text.Trim), "00")
            ' The line above rewrites the code with "00", so typed "7" becomes "07" in both
            ' branches, and non-numeric text throws into the outer handler. Setting Text also
            ' fires TextChanged.
            If Me.imtxt_コード.Enabled = True Then

                'DBOPEN
                Try
                    If MyDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    '表彰コードの重複チェック
                    strSQL = "SELECT count(*) as 件数 FROM T_表彰コード WHERE 消防団コード = " & gstr消防団コード & " AND T_表彰コード.表彰コード = " & Me.imtxt_コード.Text
                    rsTMP = MyDB.Query(strSQL)
                    ' A nonzero count means this code already exists for this 消防団. The early exit
                    ' disposes the table itself, and the Finally then disconnects.
                    If rsTMP.Rows(0).Item("件数") <> 0 Then
                        Call gs_変更赤色(Me)
                        Me.lbl_メッセージ.Text = "コードが重複しています。他の番号にして下さい。"
                        Me.imtxt_コード.Focus()
                        If rsTMP IsNot Nothing Then
                            rsTMP.Dispose()
                            rsTMP = Nothing
                        End If
                        Exit Sub
                    End If
                    If rsTMP IsNot Nothing Then
                        rsTMP.Dispose()
                        rsTMP = Nothing
                    End If

                    ' Answering No leaves before any transaction starts; the Finally still
                    ' disconnects.
                    If MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    MyDB.BeginTransaction()
                    Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Me.Enabled = False

                    'DB更新
                    strSQL = "SELECT * FROM T_表彰コード WHERE 消防団コード = 999999"
                    ' Rows(0) is written right after Rows.Add, so this query must return no rows
                    ' and serve only as an empty table with T_表彰コード's columns.
                    rsTMP = MyDB.Query(strSQL)

                    'データセットへの追加
                    rsTMP.Rows.Add()
                    rsTMP.Rows(0).Item("消防団コード") = gstr消防団コード
                    ' The code is stored as the formatted text, for example "07".
                    rsTMP.Rows(0).Item("表彰コード") = Me.imtxt_コード.Text
                    rsTMP.Rows(0).Item("表彰名") = MyDB.Sanitize(Me.imtxt_表彰名.Text.Trim())
                    rsTMP.Rows(0).Item("更新年月日") = Today

                    ' SetTable receives 1 for this new row; the update branch passes 2 for an
                    ' edited row.
                    Call MyDB.SetTable(rsTMP, "T_表彰コード", 1, "")
                    rsTMP.Dispose()
                    rsTMP = Nothing

                    MyDB.Commit()

                Catch ex As Exception
                    '異常終了時の処理
                    MyDB.RollBack()
                    Throw ex

                Finally
                    MyDB.DisConnect()
                    If rsTMP IsNot Nothing Then
                        rsTMP.Dispose()
                        rsTMP = Nothing
                    End If

                End Try

            Else
                '修正モードの場合
                If MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' In the update branch confirmation comes before connecting, and the form is
                ' disabled before the transaction begins.
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Me.Enabled = False

                'DBオープン
                Try
                    If MyDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
                    End If

                    MyDB.BeginTransaction()

                    'DB更新
                    strSQL = "SELECT * FROM T_表彰コード WHERE 消防団コード = " & gstr消防団コード & " AND 表彰コード = " & Me.imtxt_コード.Text & " order by 表彰コード"
                    ' Fetches the existing row by 消防団 and code and edits Rows(0); only the name
                    ' and date change, so the key stays the same. If no row matches, Rows(0)
                    ' throws, the transaction is rolled back and the outer handler reports the
                    ' error.
                    rsTMP = MyDB.Query(strSQL)

                    'データセットの更新
                    rsTMP.Rows(0).Item("表彰名") = MyDB.Sanitize(Me.imtxt_表彰名.Text.Trim())
                    rsTMP.Rows(0).Item("更新年月日") = Today

                    Call MyDB.SetTable(rsTMP, "T_表彰コード", 2, "")
                    rsTMP.Dispose()
                    rsTMP = Nothing

                    MyDB.Commit()

                Catch ex As Exception
                    '異常終了時の処理
                    MyDB.RollBack()
                    Throw ex

                Finally
                    MyDB.DisConnect()
                    If rsTMP IsNot Nothing Then
                        rsTMP.Dispose()
                        rsTMP = Nothing
                    End If

                End Try
            End If

            ' Reached after either branch commits: show success, clear the flag, reload the grid,
            ' then lock the editors until 新規 or 選択 is used again.
            Call gs_変更灰色(Me)     '20060531
            Me.lbl_メッセージ.Text = "登録しました。"
            gbln変更 = False
            Call fs_表彰グリッドセット()

            Me.imtxt_コード.Enabled = False
            Me.imtxt_表彰名.Enabled = False
            Me.cmd_登録.Enabled = False
            Me.cmd_削除.Enabled = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Runs on every exit, including validation exits that never disabled the form.
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' Centers the form, builds the header, fills the grid and leaves both editors empty and
    ''' locked, with 登録 and 削除 disabled until 新規 or 選択 is used.
    ''' </summary>
    Private Sub frm6013表彰CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            Call gs_センターフォーム(Me)
            Call gs_画面ヘッダー作成(Me)

            Call fs_表彰グリッドセット()

            Me.cmd_登録.Enabled = False
            Me.cmd_削除.Enabled = False

            Me.imtxt_コード.Enabled = False
            Me.imtxt_表彰名.Enabled = False
            Me.imtxt_コード.Text = ""
            Me.imtxt_表彰名.Text = ""

            ' Clearing the text boxes fires TextChanged, so the flag is reset last.
            gbln変更 = False

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try

    End Sub

    ''' <summary>
    ''' Any change to the code box, including one made by code, marks the form as having unsaved
    ''' edits; callers that set text reset the flag afterwards.
    ''' </summary>
    Private Sub imtxt_コード_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_コード.TextChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same unsaved-edit marking for the name box.
    ''' </summary>
    Private Sub imtxt_表彰名_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_表彰名.TextChanged
        Try

            gbln変更 = True

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' When no edits are pending, the buttons are enabled and the code box locked in advance; the
    ''' work is then handed to cmd_選択_Click, which repeats the confirmation and copies the current
    ''' row.
    ''' </summary>
    Private Sub pfgrd_表彰_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_表彰.DoubleClick
        Try

            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = ""

            If gbln変更 = False Then
                Me.cmd_登録.Enabled = True
                Me.cmd_削除.Enabled = True

                Me.imtxt_コード.Enabled = False
            End If

            Me.cmd_選択_Click(Me.cmd_選択, e)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub


    ''' <summary>
    ''' WM_SYSCOMMAND with SC_CLOSE is swallowed by not passing it to the base handler, so the form
    ''' stays open and shows a message instead. The low four bits of WParam are masked off because
    ''' Windows uses them internally, so 0xF061 still compares equal to 0xF060. All other messages
    ''' go to MyBase.WndProc as usual.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        '閉じるボタン抹殺

        Const WM_SYSCOMMAND As Int32 = &H112
        Const SC_CLOSE As Int32 = &HF060

        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt64 And &HFFF0) = SC_CLOSE Then
            'ｸﾛｰｽﾞ命令かチェック
            'WM_SYSCOMMANDでSC_CLOSEなら終了操作
            Call gs_変更灰色(Me)
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            '他のメッセージは通常どおり処理
            Call MyBase.WndProc(m)
        End If

    End Sub

End Class
