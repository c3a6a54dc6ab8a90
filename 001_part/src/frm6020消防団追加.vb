' Registers a new fire brigade by copying a template Access database under a user-chosen file name
' and writing one organisation row and one brigade row into the copy. The register handler
' validates the required fields and rejects a file name that already exists. It then disables the
' top-level controls, fills T_団体 and T_消防団 inside a transaction, and deletes the copy if the
' commit was never reached. Two buttons show and hide the billing-address frame and swap the tab
' stops of the main address fields. ffbln_入力有無 reports unsaved input so the main-menu button can
' ask before closing, and WndProc ignores the system close command.
Partial Class frm6020消防団追加
	'---------------------------------------------------------------------------------------
	' Module    : frm6020消防団追加
	' Created   : 2010/05/19
	' Function  : 消防団追加
	'         1 : [cmd_請求団体所在地_Click] 請求所在地データ入力コントロール
	'         2 : [cmd_戻る_Click]           戻るボタン
	'         3 : [frm6020消防団追加_KeyDown]   キーを押した時の処理
	'       ・10: [cmd_メインメニュー_Click]    メインメニュー（ツールバー）
	'        10 : [cmd_登録_Click]            団体の登録
	'          :
	'         6 : [frm6020消防団追加_Load]
	'         4 : [imtxt_消防団名_Leave]     ファイル名の規定値を自動編集
	'
	'         11: [ffbln_入力有無]          入力有無チェック
	'---------------------------------------------------------------------------------------
	
	Private Enum fnum入力有無
		有 = True
		無 = False
	End Enum
	
	Private Sub cmd_請求団体所在地_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求団体所在地.Click
		'**************************************************************************************
		'機能      : 請求所在地データ入力コントロール表示
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			'請求所在地使用可
			fra_請求団体所在地.Visible = True
			
			'請求所在地以外使用不可
			immsk_郵便番号.TabStop = False
			' Taking the main address and responsible-person fields out of the tab order keeps Tab
			' inside the frame while it is shown; cmd_戻る_Click puts each one back.
			_imtxt_所在地_0.TabStop = False
			_imtxt_所在地_1.TabStop = False
			imtxt_名称.TabStop = False
			imtxt_責任者役職.TabStop = False
			imtxt_責任者氏名.TabStop = False
			'デフォルトフォーカス
			immsk_請求団体郵便番号.HighlightText = GrapeCity.Win.Editors.HighlightText.All
			immsk_請求団体郵便番号.Focus()

			'cmd_請求団体所在地使用不可
			cmd_請求団体所在地.Enabled = False
		Catch ex As Exception
			' ex.TargetSite.Name passes the name of the method that actually threw, which may be
			' inside a called routine rather than this handler.
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	''' <summary>
	''' Reverses every step of cmd_請求団体所在地_Click so the two handlers stay symmetric.
	''' </summary>
	Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click
		'**************************************************************************************
		'機能      : 請求所在地データ入力コントロール非表示
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			'請求所在地使用不可
			fra_請求団体所在地.Visible = False
			
			'cmd_請求団体所在地クリックにフォーカス移動
			cmd_請求団体所在地.Enabled = True
			' The button must be re-enabled before Focus, because a disabled control cannot
			' receive focus.
			cmd_請求団体所在地.Focus()
			'請求所在地以外使用可
			immsk_郵便番号.TabStop = True
			_imtxt_所在地_0.TabStop = True
			_imtxt_所在地_1.TabStop = True
			imtxt_名称.TabStop = True
			imtxt_責任者役職.TabStop = True
			imtxt_責任者氏名.TabStop = True
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	Private Sub frm6020消防団追加_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		'**************************************************************************************
		'機能      : キー押下処理、ハードコピー
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			' Every key press on the form is handed over with its KeyEventArgs; which keys trigger
			' a copy is decided inside gs_ハードコピー処理.
			Call gs_ハードコピー処理(eventArgs)
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		'**************************************************************************************
		'機能      : 表示中の画面を閉じ、メインメニューを表示する
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			If ffbln_入力有無() Then
				' DefaultButton2 makes No the default, so pressing Enter keeps the form open and
				' the entered data survives.
				If MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム") = MsgBoxResult.No Then
					Exit Sub
				End If
			End If
			
			' Me.Close() goes through the normal close path rather than WM_SYSCOMMAND, so WndProc
			' does not block it.
			frm1000メインメニュー.Show()
			Me.Close()
			
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
		'**************************************************************************************
		'機能      : 新消防団を追加する
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Dim sp As New MdbAccess
		Dim dtb団体 As DataTable = Nothing
		Dim dtb消防団 As DataTable = Nothing
		Dim hashEnableList As New Hashtable
		' Set only at the very end of the success path; the outer Finally uses it together with
		' boolFormDisabled to decide whether enabled states still need restoring.
		Dim boolTransactionFlag As Boolean = False
		Dim boolFormDisabled As Boolean = False 'True: フォーム内コントロール無効化完了
		Dim boolCommitFlag As Boolean = False 'True: コピーしたデータベースへの登録完了
		Dim str消防団コード As String
		Dim objCtl As System.Windows.Forms.Control
        Dim log As New OutputLog
		
		Try
			Call gs_変更灰色(Me)
			
			'必須入力チェック
			lbl_メッセージ.Text = ""
			' Both codes must be exactly six characters after trimming; for example "12345 " trims
			' to length 5 and is rejected. The trimmed text is written back so the user sees what
			' was measured.
			If Len(Trim(Me.imtxt_請求団体.Text)) <> 6 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				Me.imtxt_請求団体.Text = Trim(Me.imtxt_請求団体.Text)
				Me.imtxt_請求団体.Focus()
				Exit Sub
			End If
			If Len(Trim(Me.imtxt_調書証明団体.Text)) <> 6 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				Me.imtxt_調書証明団体.Text = Trim(Me.imtxt_調書証明団体.Text)
				Me.imtxt_調書証明団体.Focus()
				Exit Sub
			End If
			
			If Trim(imtxt_団体名.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_団体名.Text = Trim(imtxt_団体名.Text)
				imtxt_団体名.Focus()
				Exit Sub
			End If
			If Trim(Me.imtxt_消防団名.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				Me.imtxt_消防団名.Text = Trim(Me.imtxt_消防団名.Text)
				Me.imtxt_消防団名.Focus()
				Exit Sub
			End If
			' A count of zero is treated as not entered, so a brigade cannot be registered with 0.
			If Me.imnum_条例定員数.Value = 0 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				Me.imnum_条例定員数.Focus()
				Exit Sub
			End If
			' The file name becomes DBPath & name & ".accdb", so "abc" maps to DBPath &
			' "abc.accdb". An existing file is refused so FileCopy never overwrites another
			' brigade's database.
			If Trim(imtxt_ファイル名.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				Me.imtxt_ファイル名.Text = Trim(Me.imtxt_ファイル名.Text)
				Me.imtxt_ファイル名.Focus()
				Exit Sub
			Else
				'ファイル名の重複チェック
				If System.IO.File.Exists(sp.DBPath & Trim(imtxt_ファイル名.Text) & ".accdb") Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "同一ファイル名が既に存在します。"
					Me.imtxt_ファイル名.Text = Trim(Me.imtxt_ファイル名.Text)
					Me.imtxt_ファイル名.Focus()
					Exit Sub
				End If
			End If
			
			' Answering No leaves everything untouched; nothing has been disabled or copied yet.
			If MsgBox("入力された消防団を追加します。よろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
				Exit Sub
				
				'参照先データベースの存在を確認
			ElseIf Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\default\default.accdb") Then 
				' A missing template stops the whole application via End, not just this form.
				MsgBox("コピー元のデータベース(..\default\default.accdb)が存在しません。", MsgBoxStyle.Critical, "新退職報償金システム")
                log.ErrorLog(Me.lbl_処理名.Text, "cmd_登録_Click", "コピー元のデータベース(..\default\default.accdb)が存在しません。")
				End
			End If
			
			Cursor.Current = Cursors.WaitCursor
			
			' Only top-level controls in Me.Controls are saved and disabled, keyed by Name, so
			' restoring returns each one to its earlier state instead of enabling everything.
			For Each objCtl In Me.Controls
				hashEnableList.Add(objCtl.Name, objCtl.Enabled)
				objCtl.Enabled = False
			Next 
			boolFormDisabled = True
			' Re-enabled so the status text stays readable while the rest of the form is locked.
			lbl_メッセージ.Enabled = True
			
			'default.mdbのコピー
			'拡張子accdb追加
			FileCopy(My.Application.Info.DirectoryPath & "\default\default.accdb", sp.DBPath & Trim(imtxt_ファイル名.Text) & ".accdb")
			
			
			' This inner Try's Finally always disconnects and removes the copied file when the
			' commit was not reached, and any error is rethrown to the outer Catch.
			Try
			'トランザクション開始
				If sp.ConnectCurrentDB(Trim(imtxt_ファイル名.Text) & ".accdb") = False Then
					Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_登録_Click", True, "")
				End If
				
				' Both tables are read from the fresh copy before the transaction starts; if the
				' template already holds a row, row 0 is overwritten rather than a second row
				' added.
				dtb団体 = sp.Query("SELECT * FROM T_団体")
				
				dtb消防団 = sp.Query("SELECT * FROM T_消防団")
				
				sp.BeginTransaction()
				
				'団体テーブルにデータを追加
				If dtb団体.Rows.Count = 0 Then
					' Only a newly added row receives the six-space パスワード; an existing template
					' row keeps its value.
					dtb団体.Rows.Add()
					dtb団体.Rows(0).Item("パスワード") = Space(6)    '請求システムから使う。調書証明では使わない
				End If
				
				dtb団体.Rows(0).Item("請求団体コード") = imtxt_請求団体.Text
				dtb団体.Rows(0).Item("調書証明団体コード") = imtxt_調書証明団体.Text
				dtb団体.Rows(0).Item("団体名") = Trim(imtxt_団体名.Text)
				' Each optional field follows the same rule: blank after trimming is stored as
				' DBNull, otherwise the trimmed text.
				dtb団体.Rows(0).Item("役職名") = IIf(Trim(imtxt_役職名.Text) = "", System.DBNull.Value, Trim(imtxt_役職名.Text))
				dtb団体.Rows(0).Item("氏名") = IIf(Trim(imtxt_氏名.Text) = "", System.DBNull.Value, Trim(imtxt_氏名.Text))
				dtb団体.Rows(0).Item("所在地1") = IIf(Trim(_imtxt_所在地_0.Text) = "", System.DBNull.Value, Trim(_imtxt_所在地_0.Text))
				dtb団体.Rows(0).Item("所在地2") = IIf(Trim(_imtxt_所在地_1.Text) = "", System.DBNull.Value, Trim(_imtxt_所在地_1.Text))
				dtb団体.Rows(0).Item("名称") = IIf(Trim(imtxt_名称.Text) = "", System.DBNull.Value, Trim(imtxt_名称.Text))
				dtb団体.Rows(0).Item("責任者役職") = IIf(Trim(imtxt_責任者役職.Text) = "", System.DBNull.Value, Trim(imtxt_責任者役職.Text))
				dtb団体.Rows(0).Item("責任者氏名") = IIf(Trim(imtxt_責任者氏名.Text) = "", System.DBNull.Value, Trim(imtxt_責任者氏名.Text))
				' The masked controls are tested on Value but their trimmed Text is what gets
				' stored.
				dtb団体.Rows(0).Item("郵便番号") = IIf(immsk_郵便番号.Value = "", System.DBNull.Value, Trim(immsk_郵便番号.Text))
				dtb団体.Rows(0).Item("請求郵便番号") = IIf(immsk_請求団体郵便番号.Value = "", System.DBNull.Value, Trim(immsk_請求団体郵便番号.Text))
				dtb団体.Rows(0).Item("請求所在地1") = IIf(Trim(imtxt_請求団体住所1.Text) = "", System.DBNull.Value, Trim(imtxt_請求団体住所1.Text))
				dtb団体.Rows(0).Item("請求所在地2") = IIf(Trim(imtxt_請求団体住所2.Text) = "", System.DBNull.Value, Trim(imtxt_請求団体住所2.Text))
				dtb団体.Rows(0).Item("請求団体名称") = IIf(Trim(imtxt_請求団体名称.Text) = "", System.DBNull.Value, Trim(imtxt_請求団体名称.Text))
				dtb団体.Rows(0).Item("電話番号") = IIf(Trim(imtxt_請求団体電話番号.Text) = "", System.DBNull.Value, Trim(imtxt_請求団体電話番号.Text))
				If chk_直接支給.CheckState = System.Windows.Forms.CheckState.Checked Then
					dtb団体.Rows(0).Item("直接支給フラグ") = True
				Else
					dtb団体.Rows(0).Item("直接支給フラグ") = False
				End If
				
				dtb団体.Rows(0).Item("更新年月日") = Today
				
				sp.SetTable(dtb団体, "T_団体", 1, "")
				
				'消防団テーブルにデータを追加
				If dtb消防団.Rows.Count = 0 Then
					dtb消防団.Rows.Add()
				End If
				
				dtb消防団.Rows(0).Item("消防団名") = Trim(Me.imtxt_消防団名.Text)
				dtb消防団.Rows(0).Item("条例定員数") = Me.imnum_条例定員数.Value
				dtb消防団.Rows(0).Item("整理番号") = IIf(Trim(Me.imtxt_整理番号.Text) = "", System.DBNull.Value, Trim(Me.imtxt_整理番号.Text))
				dtb消防団.Rows(0).Item("更新年月日") = Today
				
				sp.SetTable(dtb消防団, "T_消防団", 0, "")
				' Read from row 0 after SetTable and before Commit; it is used below only when
				' this becomes the first brigade.
				str消防団コード = dtb消防団.Rows(0).Item("消防団コード")
				
				sp.Commit()
				' Set only after Commit returns; the inner Finally keys the file deletion on this
				' flag.
				boolCommitFlag = True
				
			Catch ex As Exception
				' After rollback the exception is rethrown, so the counter increment and success
				' handling below are skipped.
				sp.RollBack()
				
				Throw ex
			Finally
				sp.DisConnect()
				sp = Nothing
				If dtb団体 IsNot Nothing Then
					dtb団体.Dispose()
					dtb団体 = Nothing
				End If

				If dtb消防団 IsNot Nothing Then
					dtb消防団.Dispose()
					dtb消防団 = Nothing
				End If

				' Collecting twice around WaitForPendingFinalizers lets objects still holding the
				' database file be finalised before the file is checked and deleted.
				System.GC.Collect()
				System.GC.WaitForPendingFinalizers()
				System.GC.Collect()

				' A fresh instance is needed only to read DBPath; the outer Finally disconnects
				' it.
				sp = New MdbAccess
				'登録できなかった場合はコピーしたデータベースを削除
				If Not boolCommitFlag AndAlso System.IO.File.Exists(sp.DBPath & Trim(imtxt_ファイル名.Text) & ".accdb") Then
					System.IO.File.Delete(sp.DBPath & Trim(imtxt_ファイル名.Text) & ".accdb")
				End If
			End Try
			
			' Reached only after a successful commit.
			glng消防団数 = glng消防団数 + 1
			
			'また最適化を実行
			If Not gstrファイル名 = "" Then
				' When a database is already current, it is compacted; DoEvents repaints the label
				' before the blocking compaction starts.
				lbl_メッセージ.Text = "最適化中"
				System.Windows.Forms.Application.DoEvents()
				Cursor.Current = Cursors.WaitCursor
				sp.CompactDB(Dao共通, sp.DBPath & gstrファイル名)
				lbl_メッセージ.Text = ""
				
				'///////////////////////////////////////////////////////
				'   請求システムのみの処理
				'
			ElseIf glng消防団数 = 1 Then 
				
				' With no current file and this being the first brigade, the new database becomes
				' the current one.
				gstr消防団名 = Trim(Me.imtxt_消防団名.Text)
				gstr消防団コード = str消防団コード
				gstrファイル名 = Trim(Me.imtxt_ファイル名.Text) & ".accdb"
				gstr消防団DB名称 = Trim(Me.imtxt_ファイル名.Text) & ".accdb"
			End If
			
			'入力不可に設定したコントロールを元に戻す
			For Each objCtl In Me.Controls
				If hashEnableList.ContainsKey(objCtl.Name) Then
					objCtl.Enabled = hashEnableList(objCtl.Name)
				End If
			Next 
			
			' Marking success stops the outer Finally from restoring a second time; the frames and
			' register button are then disabled so the same entry cannot be registered twice.
			boolTransactionFlag = True
			Call gs_変更灰色(Me)
			
			lbl_メッセージ.Text = "消防団を追加しました。"
			fra_団体情報.Enabled = False
			fra_請求書印字項目.Enabled = False
			fra_請求団体所在地.Enabled = False
			imtxt_ファイル名.Enabled = False
			cmd_登録.Enabled = False
			_Label1_4.Enabled = False
			_Label1_5.Enabled = False
			
		Catch ex As Exception
			' Validation exits and rethrown registration errors both end up in the Finally below.
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			'オブジェクト sp をガベージ コレクションが回収できるよう、空参照を設定します。
			If Not sp Is Nothing Then
				sp.DisConnect()
				sp = Nothing
			End If
			Cursor.Current = Cursors.Default
			
			'Form上すべてのコントロールを後処理
			If boolFormDisabled = True AndAlso boolTransactionFlag = False Then
				' Restores the saved states only when controls were disabled and the success path
				' never ran, for example after a failed copy or commit.
				For Each objCtl In Me.Controls
					If hashEnableList.ContainsKey(objCtl.Name) Then
						objCtl.Enabled = hashEnableList(objCtl.Name)
					End If
				Next 
				
			End If
		End Try
	End Sub
	
	''' <summary>
	''' Checks the same template as registration on load, so a missing file ends the application
	''' before any input is possible.
	''' </summary>
	Private Sub frm6020消防団追加_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'**************************************************************************************
		'機能      : フォームロード
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
        Dim sp As New MdbAccess
        Dim log As New OutputLog
		Try
			
			'参照先データベースの存在を確認
			If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\default\default.accdb") Then 
				MsgBox("コピー元のデータベース(..\default\default.accdb)が存在しません。", MsgBoxStyle.Critical, "新退職報償金システム")
                log.ErrorLog(Me.lbl_処理名.Text, "frm6020消防団追加_Load", "コピー元のデータベース(..\default\default.accdb)が存在しません。")
				End
			End If
			
			Call gs_センターフォーム(Me)
			
			
			'請求所在地入力コントロール非表示
			fra_請求団体所在地.Visible = False
			
			' The direct-payment box always starts unchecked, which ffbln_入力有無 treats as no input.
			chk_直接支給.CheckState = System.Windows.Forms.CheckState.Unchecked

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	Private Sub imtxt_消防団名_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_消防団名.Leave
		'**************************************************************************************
		'機能      : ファイル名未入力時に、消防団名をセットする
		'
		'返り値    :
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			'ファイル名が未入力なら
			If Trim(imtxt_ファイル名.Text) = "" Then
				' Defaults the file name from the brigade name only when the name field is empty;
				' " 中央 " becomes "中央", later stored as "中央.accdb".
				imtxt_ファイル名.Text = Trim(imtxt_消防団名.Text)
			End If
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	''' <summary>
	''' Returns True at the first field found with input and False when nothing was entered; the
	''' enum maps 有 and 無 to True and False.
	''' </summary>
	Public Function ffbln_入力有無() As Boolean
		'**************************************************************************************
		'機能      : 画面項目の入力有無
		'
		'返り値    : ffbln_入力有無OK : 入力有りor無し
		'
		'機能説明  :
		'
		'備考      :
		'**************************************************************************************
		Try
			'初期値
			ffbln_入力有無 = fnum入力有無.無
			
			' A disabled register button means registration already succeeded, so nothing is
			' unsaved and the menu closes without asking.
			If Me.cmd_登録.Enabled = False Then
				ffbln_入力有無 = fnum入力有無.無
				Exit Function
			Else
				ffbln_入力有無 = fnum入力有無.有
			End If
			
			'団体情報エリア
			If Me.imtxt_請求団体.Text <> "" Then Exit Function
			If Me.imtxt_調書証明団体.Text <> "" Then Exit Function
			If Me.imtxt_団体名.Text <> "" Then Exit Function
			If Me.imtxt_消防団名.Text <> "" Then Exit Function
			' Zero counts as empty, matching the required-field check in cmd_登録_Click.
			If Me.imnum_条例定員数.Value <> 0 Then Exit Function
			If Me.imtxt_整理番号.Text <> "" Then Exit Function
			
			
			'請求書印字項目エリア
			If Me.imtxt_役職名.Text <> "" Then Exit Function
			If Me.imtxt_氏名.Text <> "" Then Exit Function
			If Me.immsk_郵便番号.Value <> "" Then Exit Function
			If Me._imtxt_所在地_0.Text <> "" Then Exit Function
			If Me._imtxt_所在地_1.Text <> "" Then Exit Function
			If Me.imtxt_名称.Text <> "" Then Exit Function
			If Me.imtxt_役職名.Text <> "" Then Exit Function
			If Me.imtxt_責任者役職.Text <> "" Then Exit Function
			If Me.imtxt_責任者氏名.Text <> "" Then Exit Function
			
			'請求エリア
			If Me.imtxt_ファイル名.Text <> "" Then Exit Function
			If Me.immsk_請求団体郵便番号.Value <> "" Then Exit Function
			If Me.imtxt_請求団体住所1.Text <> "" Then Exit Function
			If Me.imtxt_請求団体住所2.Text <> "" Then Exit Function
			If Me.imtxt_請求団体名称.Text <> "" Then Exit Function
			If Me.imtxt_請求団体電話番号.Text <> "" Then Exit Function
		
			
			If chk_直接支給.CheckState = System.Windows.Forms.CheckState.Checked Then
				Exit Function
			End If
			' Reached only when every checked field is empty and the box is unchecked.
			ffbln_入力有無 = fnum入力有無.無
		Catch ex As Exception
			' On an exception the function returns whatever value had been assigned before the
			' failure.
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Function
	
	''' <summary>
	''' Swallowing WM_SYSCOMMAND with SC_CLOSE blocks the title-bar
	''' close button and Alt+F4. Me.Close() in code does not go through this message, so the menu
	''' button still closes the form.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		''-------------------------------------------------------------------------------
		'   機能 : 閉じる操作無効化
		'   説明 :
		'   特殊 :
		''-------------------------------------------------------------------------------
		If (m.Msg = WM_SYSCOMMAND) AndAlso ((m.WParam.ToInt32 And &HFFF0) = SC_CLOSE) Then
			' The mask &HFFF0 clears the low four bits of WParam, which Windows uses internally,
			' so the SC_CLOSE comparison matches; a message is shown instead of closing.
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			' Every other message must reach the base procedure, or the form would stop painting
			' and responding.
			MyBase.WndProc(m)
		End If
	End Sub
End Class
