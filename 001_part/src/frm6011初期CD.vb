' Edits the organisation record held in T_団体 and the current brigade's row in T_消防団. It reads both
' when the form loads and writes both in one transaction when 登録 is pressed. Load picks one of two
' layouts from the row count of T_消防団: with no brigades it hides the brigade fields and menu
' buttons and offers only cmd_次画面, otherwise it fills every control from the database. Every
' change handler sets the shared flag gbln変更, which the two menu buttons check before discarding
' edits and which Load and a successful save reset. The shared values gstr消防団DB名称 and gstr消防団コード
' select the database and brigade row, a save refreshes gstr消防団名, and WndProc refuses the window's
' close command, so the screen is left only through its buttons.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frm6011初期CD
	Inherits System.Windows.Forms.Form

	'*****チェックボックスのステータスが変更
	Private Sub chk_直接支給_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk_直接支給.CheckStateChanged
		' Only marks the form as changed; the checkbox state itself is read when cmd_登録_Click
		' builds the 直接支給フラグ value.
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			' Every handler on this form uses the same pattern: the exception is not rethrown but
			' handed to gs_システムエラー処理 together with the screen name from lbl_処理名 and the name of
			' the failing method.
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub


	'******************************************************************************
	' 処理概要     : 請求団体所在地へ ボタン
	' 　　　　       請求団体所在地を押下した場合に、請求団体所在地入力欄を表示します
	' 　　　　       タブストップも制御します
	' 　　　　       
	'******************************************************************************
	Private Sub cmd_請求団体所在地_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求団体所在地.Click
		' Opens the billing address panel; cmd_戻る_Click undoes each step here, so any field added
		' to the tab-stop list below must also be restored there.
		Try
			
			'請求団体所在地を表示する
			fra_請求団体所在地.Visible = True
			' Takes the six main address and representative fields out of the tab order while the
			' panel is open, so Tab does not jump to them from inside the panel.
			immsk_郵便番号.TabStop = False
			_imtxt_所在地_0.TabStop = False
			_imtxt_所在地_1.TabStop = False
			imtxt_名称.TabStop = False
            imtxt_責任者役職.TabStop = False
            imtxt_責任者氏名.TabStop = False

            immsk_請求団体郵便番号.HighlightText = 2

            '請求団体所在地にフォーカスを当てる
            immsk_請求団体郵便番号.Focus()
			' The button is disabled only after focus has moved into the panel, and it stays
			' disabled until cmd_戻る_Click re-enables it, so the panel cannot be opened twice.
			cmd_請求団体所在地.Enabled = False
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
    End Sub

	Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click
		' Re-enabling cmd_請求団体所在地 comes before focusing it because a disabled control cannot take
		' focus; the six tab stops are restored last.
		Try
			
			'請求団体所在地を非表示にする
			fra_請求団体所在地.Visible = False
			
			'請求団体所在地ボタンを使用可にする
			cmd_請求団体所在地.Enabled = True
			
			'請求団体所在地ボタンにフォーカスを当てる
			cmd_請求団体所在地.Focus()
			
			'タブストップを元に戻す
			immsk_郵便番号.TabStop = True
			_imtxt_所在地_0.TabStop = True
			_imtxt_所在地_1.TabStop = True
			imtxt_名称.TabStop = True
            imtxt_責任者役職.TabStop = True
            imtxt_責任者氏名.TabStop = True
        Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'***********************************************
	' 対象キー : F6
	' 処理概要 : ハードコピー処理
	'***********************************************
	Private Sub frm6011初期CD_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		' Each KeyDown the form receives is passed on unchanged to gs_ハードコピー処理; no key test is
		' made in this handler.
		Try
			
			'F6　ハードコピー
			Call gs_ハードコピー処理(eventArgs)
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'設定メニュー画面へ
	Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
		' With unsaved edits the user is asked first, and DefaultButton2 makes No the default, so
		' pressing Enter keeps the form open. Yes clears gbln変更 before leaving. The next screen is
		' shown before this form is closed and disposed.
		Try
			
			'データが変更されている場合
			If gbln変更 Then
				
				'更新していないデータがあるメッセージを表示
				Select Case MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
					Case MsgBoxResult.No
						Exit Sub
					Case MsgBoxResult.Yes
						gbln変更 = False
				End Select
			End If
			
			'設定メニュー画面へ
			frm6010設定メニュー.Show()
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub


	'*****メインメニュー画面へ
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		' Same confirmation flow as cmd_コードメニュー_Click but leading to the main menu; a change to
		' the prompt has to be made in both handlers.
		Try
			
			'データが変更されている場合
			If gbln変更 Then
				
				'更新していないデータがあるメッセージを表示
				Select Case MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
					Case MsgBoxResult.No
						Exit Sub
					Case MsgBoxResult.Yes
						gbln変更 = False
				End Select
			End If
			
			frm1000メインメニュー.Show()
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub


	'*****消防団名（マスター）が何も登録されていない状態の時は上司画面は表示しない
	Private Sub cmd_次画面_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_次画面.Click
		' Unlike the two menu buttons, this navigation does not check gbln変更. Load enables the
		' button only when T_消防団 is empty and hides it in every other case.
		Try
			
			'次画面の消防団追加画面へ
			frm6020消防団追加.Show()
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub


	'******************************************************************************
	' 処理名       : 登録ボタン
	' 　　　　       変更があれば該当カラムを更新します（データを保存します）
	' 　　　　       
	' 　　　　       
	'******************************************************************************
	Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
		Dim strSQL As String
        Dim MDB As MdbAccess = New MdbAccess()

        ' Both tables are declared before the outer Try so the inner Finally can dispose whichever
        ' one was created, even when a query failed part way.
        Dim rsT_団体 As DataTable = Nothing
        Dim rsT_消防団 As DataTable = Nothing

		Try
            Dim strパスワード As String
            ' Validation stops at the first empty required field: gs_変更赤色 is called, the message
            ' is set, that field gets focus and the method returns, so later fields are checked
            ' only on the next press.
            Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'請求団体コード未入力チェック
			If Trim(imtxt_請求団体.Text) = "" Then
                Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_請求団体.Focus()
				Exit Sub
			End If
			
			'調書証明団体コード未入力チェック
			If Trim(imtxt_調書証明団体.Text) = "" Then
                Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_調書証明団体.Focus()
				Exit Sub
			End If
			
			'団体名未入力チェック
			If Trim(imtxt_団体名.Text) = "" Then
                Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_団体名.Focus()
				Exit Sub
			End If
			
			'消防団名未入力チェック
			If Trim(imtxt_消防団名.Text) = "" Then
                Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_消防団名.Focus()
				Exit Sub
			End If
			
			'条例定員数未入力チェック
            If imnum_条例定員数.Value = 0 Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "未入力です。入力して下さい。"
                imnum_条例定員数.Focus()
                Exit Sub
            End If
			
			'データ登録するかどうか確認メッセージ表示
			If MsgBox("登録してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then Exit Sub
			
            ' The wait cursor and the disabled form cover only the database work; the outer
            ' Finally restores both on every path, including errors.
            Cursor.Current = Cursors.WaitCursor
            Me.Enabled = False

            Try
                If Not MDB.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
                End If

                ' Everything from here to Commit runs in one transaction, so a failure at any step
                ' keeps the old T_団体 row, which matters because the row is deleted before its
                ' replacement is written.
                MDB.BeginTransaction()

                strSQL = "SELECT * FROM T_団体 "
                rsT_団体 = MDB.Query(strSQL)

                ' The stored password is not shown on this screen, so it is read before the DELETE
                ' and written back into the new row. T_団体 must already contain a row, otherwise
                ' Rows(0) throws and the transaction rolls back.
                strパスワード = rsT_団体.Rows(0)("パスワード")

                strSQL = "DELETE FROM T_団体 "
                MDB.Execute(strSQL)

                strSQL = "SELECT * FROM T_団体 "
                rsT_団体 = MDB.Query(strSQL)

                ' Worked case: one existing row with password P is read, then deleted, the
                ' re-query returns 0 rows, a blank row is added here, and the assignments below
                ' put P back along with the screen values.
                If rsT_団体.Rows.Count = 0 Then rsT_団体.Rows.Add()

                ' Only the first returned row is updated, so the brigade row for gstr消防団コード must
                ' exist; the code value is joined into the SQL without quotes.
                strSQL = "SELECT * FROM T_消防団 WHERE 消防団コード = " & gstr消防団コード & " order by 消防団コード"
                rsT_消防団 = MDB.Query(strSQL)

                '変更のあったカラムを更新
                rsT_団体.Rows(0)("パスワード") = strパスワード
                rsT_団体.Rows(0)("請求団体コード") = Trim(imtxt_請求団体.Text)
                rsT_団体.Rows(0)("調書証明団体コード") = Trim(imtxt_調書証明団体.Text)
                rsT_団体.Rows(0)("団体名") = Trim(imtxt_団体名.Text)

                ' Optional text columns follow one rule: a blank or whitespace-only entry is
                ' stored as DBNull rather than an empty string, and Load turns DBNull back into an
                ' empty field through IsDBNullEx.
                If Trim(imtxt_役職名.Text) = "" Then
                    rsT_団体.Rows(0)("役職名") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("役職名") = Trim(imtxt_役職名.Text)
                End If

                If Trim(imtxt_氏名.Text) = "" Then
                    rsT_団体.Rows(0)("氏名") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("氏名") = Trim(imtxt_氏名.Text)
                End If

                ' Emptiness of the masked postal code is judged on Value, while the stored string
                ' is the trimmed Text; the billing postal code below follows the same rule.
                If immsk_郵便番号.Value <> "" Then
                    rsT_団体.Rows(0)("郵便番号") = Trim(immsk_郵便番号.Text)
                Else
                    rsT_団体.Rows(0)("郵便番号") = DBNull.Value
                End If

                If Trim(_imtxt_所在地_0.Text) = "" Then
                    rsT_団体.Rows(0)("所在地1") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("所在地1") = Trim(_imtxt_所在地_0.Text)
                End If

                If Trim(_imtxt_所在地_1.Text) = "" Then
                    rsT_団体.Rows(0)("所在地2") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("所在地2") = Trim(_imtxt_所在地_1.Text)
                End If

                If Trim(imtxt_名称.Text) = "" Then
                    rsT_団体.Rows(0)("名称") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("名称") = Trim(imtxt_名称.Text)
                End If

                If Trim(imtxt_責任者役職.Text) = "" Then
                    rsT_団体.Rows(0)("責任者役職") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("責任者役職") = Trim(imtxt_責任者役職.Text)
                End If

                If Trim(imtxt_責任者氏名.Text) = "" Then
                    rsT_団体.Rows(0)("責任者氏名") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("責任者氏名") = Trim(imtxt_責任者氏名.Text)
                End If

                If immsk_請求団体郵便番号.Value <> "" Then
                    rsT_団体.Rows(0)("請求郵便番号") = Trim(immsk_請求団体郵便番号.Text)
                Else
                    rsT_団体.Rows(0)("請求郵便番号") = DBNull.Value
                End If

                If Trim(imtxt_請求団体住所1.Text) = "" Then
                    rsT_団体.Rows(0)("請求所在地1") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("請求所在地1") = Trim(imtxt_請求団体住所1.Text)
                End If

                If Trim(imtxt_請求団体住所2.Text) = "" Then
                    rsT_団体.Rows(0)("請求所在地2") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("請求所在地2") = Trim(imtxt_請求団体住所2.Text)
                End If

                If Trim(imtxt_請求団体名称.Text) = "" Then
                    rsT_団体.Rows(0)("請求団体名称") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("請求団体名称") = Trim(imtxt_請求団体名称.Text)
                End If

                If Trim(imtxt_請求団体電話番号.Text) = "" Then
                    rsT_団体.Rows(0)("電話番号") = DBNull.Value
                Else
                    rsT_団体.Rows(0)("電話番号") = Trim(imtxt_請求団体電話番号.Text)
                End If

                ' Only Checked counts as True; Unchecked and Indeterminate both store False.
                If chk_直接支給.CheckState = System.Windows.Forms.CheckState.Checked Then
                    rsT_団体.Rows(0)("直接支給フラグ") = True
                Else
                    rsT_団体.Rows(0)("直接支給フラグ") = False
                End If

                ' Today carries no time of day, so two saves on the same date store the same
                ' value.
                rsT_団体.Rows(0)("更新年月日") = VB.DateAndTime.Today

                ' The row being written was added after the DELETE, and SetTable is what persists
                ' it; T_消防団 below goes through the same call with a different third argument.
                MDB.SetTable(rsT_団体, "T_団体", 1, "")

                rsT_消防団.Rows(0)("消防団名") = Trim(imtxt_消防団名.Text)

                ' The control's Value is stored as it is; zero was already rejected during
                ' validation.
                rsT_消防団.Rows(0)("条例定員数") = imnum_条例定員数.Value

                If Trim(imtxt_整理番号.Text) = "" Then
                    rsT_消防団.Rows(0)("整理番号") = DBNull.Value
                Else
                    rsT_消防団.Rows(0)("整理番号") = Trim(imtxt_整理番号.Text)
                End If

                rsT_消防団.Rows(0)("更新年月日") = VB.DateAndTime.Today

                MDB.SetTable(rsT_消防団, "T_消防団", 0, "")

                '消防団名変数に最新を格納
                gstr消防団名 = Trim(imtxt_消防団名.Text)

                ' Commit comes only after both tables are written and gstr消防団名 is updated; the
                ' Finally then disconnects and disposes the tables whether or not it succeeded.
                MDB.Commit()

            Catch ex As Exception
                ' Rolling back undoes the DELETE as well, then the exception is rethrown so the
                ' outer Catch reports it and the success steps below are skipped.
                MDB.RollBack()
                Throw ex
            Finally
                MDB.DisConnect()
                If Not rsT_団体 Is Nothing Then
                    rsT_団体.Dispose()
                    rsT_団体 = Nothing
                End If
                If Not rsT_消防団 Is Nothing Then
                    rsT_消防団.Dispose()
                    rsT_消防団 = Nothing
                End If
            End Try

            '消防団名変数に最新を格納
            gstr消防団名 = Trim(imtxt_消防団名.Text)

            ' Reached only after a commit: the form shows the success message, disables 登録 and the
            ' three input frames, and clears gbln変更 so the menu buttons leave without a prompt.
            Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "登録しました。"
			cmd_登録.Enabled = False
			
			'データが変更されている場合
			gbln変更 = False
			
			'入力不可にする
			fra_団体情報.Enabled = False
			fra_請求書印字.Enabled = False
			GrpBx1.Enabled = False
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try
	End Sub

	'********************************************************************************
	' 処理概要     : フォームロード
	' 　　　　       団体情報が登録されている場合は最新の情報を画面表示します
	'　　　　　　　  団体情報が登録されていない場合は初期画面を表示します     
	'********************************************************************************
	Private Sub frm6011初期CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String
        Dim mdb As MdbAccess = New MdbAccess()

        Dim rsT_団体 As DataTable = Nothing
        Dim rsT_消防団 As DataTable = Nothing

		Try
			
			'フォームを初期化
            Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'請求団体所在地を非表示にする
			fra_請求団体所在地.Visible = False
			
			'フォームを中央に表示
            Call gs_センターフォーム(Me)
            Try
                ' Same connection pattern as the save, but without a transaction, since Load only
                ' reads.
                If Not mdb.ConnectCurrentDB(gstr消防団DB名称) Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "frm6011初期CD_Load", True, "")
                End If

                ' The count alone chooses the layout; zero brigades means the first-run setup
                ' layout.
                strSQL = "SELECT count(*) as 件数 FROM T_消防団"
                rsT_消防団 = mdb.Query(strSQL)

                strSQL = "SELECT * FROM T_団体"

                ' T_団体 is read in both layouts and must hold a row, because its first row is
                ' indexed in each.
                rsT_団体 = mdb.Query(strSQL)

                '初めて登録をするとき
                If rsT_消防団.Rows(0)("件数") = 0 Then
                    '消防団情報の項目は初期化のため全て非表示とする
                    imtxt_消防団名.Visible = False
                    lbl_消防団.Visible = False
                    imnum_条例定員数.Visible = False
                    lbl_条例定員数.Visible = False
                    imtxt_整理番号.Visible = False
                    lbl_整理番号.Visible = False

                    ' In the first-run layout the six brigade controls are hidden and cmd_次画面 is
                    ' enabled; with both menu buttons hidden it is the only navigation button, and
                    ' WndProc blocks the close button.
                    cmd_次画面.Enabled = True

                    'ボタン押下不可
                    cmd_コードメニュー.Visible = False
                    cmd_メインメニュー.Visible = False

                    'モジュール内の変数に格納
                    lbl_消防団名.Text = ""

                    '請求団体コードがデフォルトのままのとき
                    Call gs_変更灰色(Me)
                    lbl_メッセージ.Text = ""
                    ' Only the stored code 999999 clears the fields for entry; any other code
                    ' leaves the controls with their current contents, because this layout never
                    ' copies T_団体 values into them.
                    If rsT_団体.Rows(0)("請求団体コード") = 999999 Then
                        imtxt_請求団体.Text = ""
                        imtxt_調書証明団体.Text = ""
                        imtxt_団体名.Text = ""
                        imtxt_役職名.Text = ""
                        imtxt_氏名.Text = ""
                        immsk_郵便番号.Value = ""
                        _imtxt_所在地_0.Text = ""
                        _imtxt_所在地_1.Text = ""
                        imtxt_名称.Text = ""
                        imtxt_責任者役職.Text = ""
                        imtxt_責任者氏名.Text = ""
                        immsk_請求団体郵便番号.Value = ""
                        imtxt_請求団体住所1.Text = ""
                        imtxt_請求団体住所2.Text = ""
                        imtxt_請求団体名称.Text = ""
                        imtxt_請求団体電話番号.Text = ""
                        chk_直接支給.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If

                Else
                    '画面左上のシステム名・処理名・消防団名を表示
                    Call gs_画面ヘッダー作成(Me)

                    '消防団名（マスター）が登録されている場合は次画面 は常に表示不可
                    cmd_次画面.Visible = False

                    ' Clearing and then filling the controls raises their TextChanged handlers,
                    ' which set gbln変更; the flag is reset to False only after this loading block
                    ' finishes without an error.
                    imtxt_請求団体.Text = ""
                    imtxt_調書証明団体.Text = ""
                    imtxt_団体名.Text = ""
                    imtxt_消防団名.Text = ""
                    imnum_条例定員数.Value = 0
                    imtxt_整理番号.Text = ""
                    imtxt_役職名.Text = ""
                    imtxt_氏名.Text = ""
                    immsk_郵便番号.Value = ""
                    _imtxt_所在地_0.Text = ""
                    _imtxt_所在地_1.Text = ""
                    imtxt_名称.Text = ""
                    imtxt_責任者役職.Text = ""
                    imtxt_責任者氏名.Text = ""
                    immsk_請求団体郵便番号.Value = ""
                    imtxt_請求団体住所1.Text = ""
                    imtxt_請求団体住所2.Text = ""
                    imtxt_請求団体名称.Text = ""
                    imtxt_請求団体電話番号.Text = ""

                    '団体情報を表示
                    imtxt_請求団体.Text = rsT_団体.Rows(0)("請求団体コード")
                    imtxt_調書証明団体.Text = rsT_団体.Rows(0)("調書証明団体コード")
                    imtxt_団体名.Text = rsT_団体.Rows(0)("団体名")

                    If IsDBNullEx(rsT_団体.Rows(0)("役職名")) Then
                        imtxt_役職名.Text = ""
                    Else
                        imtxt_役職名.Text = rsT_団体.Rows(0)("役職名")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("氏名")) Then
                        imtxt_氏名.Text = ""
                    Else
                        imtxt_氏名.Text = rsT_団体.Rows(0)("氏名")
                    End If

                    ' Postal codes are written through Text when present and cleared through
                    ' Value, the same split cmd_登録_Click uses when it reads them back.
                    If Not IsDBNullEx(rsT_団体.Rows(0)("郵便番号")) Then
                        immsk_郵便番号.Text = rsT_団体.Rows(0)("郵便番号")
                    Else
                        immsk_郵便番号.Value = ""
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("所在地1")) Then
                        _imtxt_所在地_0.Text = ""
                    Else
                        _imtxt_所在地_0.Text = rsT_団体.Rows(0)("所在地1")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("所在地2")) Then
                        _imtxt_所在地_1.Text = ""
                    Else
                        _imtxt_所在地_1.Text = rsT_団体.Rows(0)("所在地2")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("名称")) Then
                        imtxt_名称.Text = ""
                    Else
                        imtxt_名称.Text = rsT_団体.Rows(0)("名称")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("責任者役職")) Then
                        imtxt_責任者役職.Text = ""
                    Else
                        imtxt_責任者役職.Text = rsT_団体.Rows(0)("責任者役職")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("責任者氏名")) Then
                        imtxt_責任者氏名.Text = ""
                    Else
                        imtxt_責任者氏名.Text = rsT_団体.Rows(0)("責任者氏名")
                    End If

                    If Not IsDBNullEx(rsT_団体.Rows(0)("請求郵便番号")) Then
                        immsk_請求団体郵便番号.Text = rsT_団体.Rows(0)("請求郵便番号")
                    Else
                        immsk_請求団体郵便番号.Value = ""
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("請求所在地1")) Then
                        imtxt_請求団体住所1.Text = ""
                    Else
                        imtxt_請求団体住所1.Text = rsT_団体.Rows(0)("請求所在地1")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("請求所在地2")) Then
                        imtxt_請求団体住所2.Text = ""
                    Else
                        imtxt_請求団体住所2.Text = rsT_団体.Rows(0)("請求所在地2")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("請求団体名称")) Then
                        imtxt_請求団体名称.Text = ""
                    Else
                        imtxt_請求団体名称.Text = rsT_団体.Rows(0)("請求団体名称")
                    End If

                    If IsDBNullEx(rsT_団体.Rows(0)("電話番号")) Then
                        imtxt_請求団体電話番号.Text = ""
                    Else
                        imtxt_請求団体電話番号.Text = rsT_団体.Rows(0)("電話番号")
                    End If

                    ' CBool needs a non-null flag; cmd_登録_Click always writes True or False, so
                    ' rows saved by this form meet that.
                    If CBool(rsT_団体.Rows(0)("直接支給フラグ")) = True Then
                        chk_直接支給.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        chk_直接支給.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If

                    ' The count result is replaced by the current brigade's row, and only its
                    ' first row is used.
                    strSQL = "SELECT * FROM T_消防団" _
                            & " WHERE T_消防団.消防団コード = " & gstr消防団コード

                    rsT_消防団 = mdb.Query(strSQL)

                    '消防団情報を表示
                    imtxt_消防団名.Text = rsT_消防団.Rows(0)("消防団名")
                    ' CDec converts the stored count into the type the numeric control's Value
                    ' takes.
                    imnum_条例定員数.Value = CDec(rsT_消防団.Rows(0)("条例定員数"))
                    ' IIf evaluates both branches, which causes no error here because reading the
                    ' column does not throw; a DBNull ends up as an empty string.
                    imtxt_整理番号.Text = IIf(IsDBNullEx(rsT_消防団.Rows(0)("整理番号")), "", rsT_消防団.Rows(0)("整理番号"))


                End If

            Catch ex As Exception
                ' Rethrowing lets the outer Catch report the error after the Finally has
                ' disconnected and disposed both tables; in that case gbln変更 is not reset.
                Throw ex
            Finally
                mdb.DisConnect()
                If Not rsT_団体 Is Nothing Then
                    rsT_団体.Dispose()
                    rsT_団体 = Nothing
                End If
                If Not rsT_消防団 Is Nothing Then
                    rsT_消防団.Dispose()
                    rsT_消防団 = Nothing
                End If
            End Try

            '画面に変更が加えられていないことを示す変数にFalseを格納
            gbln変更 = False
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub immsk_請求団体郵便番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles immsk_請求団体郵便番号.TextChanged
		' Like the other change handlers, this one also fires for programmatic writes, such as
		' Load clearing the mask.
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub immsk_郵便番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles immsk_郵便番号.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imnum_条例定員数_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imnum_条例定員数.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_氏名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_氏名.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_所在地_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _imtxt_所在地_1.TextChanged, _imtxt_所在地_0.TextChanged
		' One handler serves both address lines through its Handles clause.
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_消防団名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_消防団名.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_整理番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_整理番号.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_請求団体_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_請求団体.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_請求団体住所1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_請求団体住所1.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_請求団体住所2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_請求団体住所2.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_請求団体名称_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_請求団体名称.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_責任者氏名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_責任者氏名.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_責任者役職_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_責任者役職.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_団体名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_団体名.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_調書証明団体_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_調書証明団体.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_名称_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_名称.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_役職名_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_役職名.TextChanged
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****テキストボックスのテキストが変更されたら
	Private Sub imtxt_請求団体電話番号_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_請求団体電話番号.TextChanged
		' Any new input field needs a handler like these, or edits to it will not trigger the
		' unsaved-change prompt in the menu buttons.
		Try
			
			
			'データが変更されたら、変更フラグをTrueにする
			gbln変更 = True
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	'*****閉じるボタン（右上×ボタン）を無効にする
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		' Windows uses the low four bits of WM_SYSCOMMAND's wParam internally, so they are masked
		' off before comparing with SC_CLOSE. A matching message is not passed to MyBase.WndProc,
		' so the title bar button, the system menu and Alt+F4 leave the form open; Me.Close in the
		' navigation handlers sends WM_CLOSE instead and is not affected.
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
			
			'無効
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			
			'通常どおり
			MyBase.WndProc(m)
		End If
	End Sub
End Class
