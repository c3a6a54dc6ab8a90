''' <summary>
''' Maintains the affiliation (所属) codes of the current fire brigade in T_所属コード: it fills a grid,
''' lets the user pick a row or start a new one, and inserts, renames or deletes codes. A code is
''' three two-digit boxes joined into a six-character key such as "010203", which the grid shows as
''' "01-02-03". Which boxes are enabled acts as the mode: a disabled name box means nothing is
''' chosen, enabled code boxes mean a new entry, and disabled code boxes with an enabled name box
''' mean editing an existing entry. The shared flag gbln変更 is set by every text change and cleared
''' after load, select, new, save and delete; the menu, new and select buttons ask before discarding
''' when it is set. Each database action opens its own MdbAccess connection and closes it in a
''' Finally block.
''' </summary>
Friend Class frm6014所属部門CD
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Every key-down goes to gs_ハードコピー処理; any exception it raises is reported through gs_システムエラー処理
	''' instead of escaping the event.
	''' </summary>
	Private Sub frm6014所属部門CD_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			
			'ハードコピー
			Call gs_ハードコピー処理(eventArgs)
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'グリッドセット処理
	Private Sub fs_グリッドセット()
		
		' Rebuilds the grid from the brigade's rows ordered by code; called at load and after each
		' successful save or delete. Unlike the event handlers it rethrows errors, so the calling
		' handler reports them.
		Dim MdbAccess As New MdbAccess
		Dim rsコード As DataRow
		Dim rsコード_所属 As DataTable = Nothing
		Dim strSQL As String
		Dim i As Integer
		
		
		Try
			
			'1.グリッドクリア
			Call pfgrd_所属.subClearItems()
			
			'2.コードテーブルオープン
			
			'MDBオープン
			If MdbAccess.ConnectCurrentDB(gstr消防団DB名称) = False Then
				Call gs_システムエラー処理(lbl_処理名.Text, "fs_グリッドセット", True, "")
			End If
			
			strSQL = "SELECT * FROM T_所属コード" & " WHERE" & " 消防団コード = " & gstr消防団コード
			strSQL = strSQL & " order by 所属コード"
			
			rsコード_所属 = MdbAccess.Query(strSQL)
			
			'3.DBにデータが存在する場合はグリッドに表示
			If rsコード_所属.Rows.Count <> 0 Then
				
				' Grid row i matches data row i only because the grid was cleared in step 1 before
				' rows are added.
				For i = 0 To rsコード_所属.Rows.Count - 1
					rsコード = rsコード_所属.Rows(i)
					
					pfgrd_所属.Rows.Add()
					' The stored key must have at least six characters; "010203" becomes
					' "01-02-03". A shorter key makes Substring throw, and the error reaches the
					' caller.
					pfgrd_所属.Rows(i).Cells("コード").Value = rsコード("所属コード").ToString.Substring(0, 2) & "-" & rsコード("所属コード").ToString.Substring(2, 2) & "-" & rsコード("所属コード").ToString.Substring(4, 2)
					pfgrd_所属.Rows(i).Cells("所属部門名").Value = rsコード("所属名")
				Next 
				
				pfgrd_所属.Enabled = True
				cmd_選択.Enabled = True
				
			Else
				' With no rows, the grid and select button are disabled so cmd_選択 cannot run
				' against an empty grid.
				pfgrd_所属.Enabled = False
				cmd_選択.Enabled = False
			End If
			
			'4.ReDrawして終了
			Call pfgrd_所属.ReDraw(True)
			
			'5.一括選択解除
			Call pfgrd_所属.subClearSelection()
			
		Catch ex As Exception
			
			Throw ex
			
		Finally
			
			'テーブルクローズ
			Call MdbAccess.DisConnect()
			
			' The Finally runs on the rethrow path too, so the connection is closed and the table
			' disposed whether or not loading succeeded.
			If Not rsコード_所属 Is Nothing Then
				rsコード_所属.Dispose()
				rsコード_所属 = Nothing
			End If
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Returns to the settings menu. With unsaved edits it asks first, with No as the default; No
	''' leaves this form open and the flag untouched.
	''' </summary>
	Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
		Dim intBtn As Short
		
		Try
			
			'クリア処理
			If gbln変更 = True Then
				intBtn = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
				' Cleared before leaving so the next form does not start with a stale change flag.
				gbln変更 = False
			End If
			
			'コードメニュー画面表示
			frm6010設定メニュー.Show()
			
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Same flow as the settings-menu button, but opens the main menu.
	''' </summary>
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		Dim intBtn As Short
		
		Try
			
			'クリア処理
			If gbln変更 = True Then
				intBtn = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
				gbln変更 = False
			End If
			
			'メインメニュー画面表示
			frm1000メインメニュー.Show()
			
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Refuses when nothing is chosen or when any member row in T_団員 for this brigade still uses
	''' the code. Otherwise it confirms, deletes inside a transaction and reloads the grid.
	''' </summary>
	Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
		Dim intBtn As Short
		Dim strSQL As String
		Dim MdbAccess As New MdbAccess
		Dim RecordCount As Integer
		Dim rsデータ As DataTable = Nothing
		Try
			
			'背景色クリア
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'1.グリッドが未選択の場合処理を抜ける
			If imtxt_所属部門名.Enabled = False Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If
			
			Try
				
				'第２金庫[団員]テーブルオープン
				If MdbAccess.ConnectCurrentDB(gstr消防団DB名称) = False Then
					Call gs_システムエラー処理(lbl_処理名.Text, "cmd_削除_Click", True, "")
				End If
				
				'DBに選択されたコードが使用されていれば削除できない
				'団員レコードが存在する場合
				strSQL = "SELECT count(*) as 件数" & " FROM" & " T_団員" & " WHERE" & " T_団員.消防団コード" & " = " & gstr消防団コード
				' The key is the three boxes joined, e.g. "01" "02" "03" → '010203', the same text
				' format the grid splits apart.
				strSQL = strSQL & " AND" & " T_団員.所属コード" & " = " & "'" & MdbAccess.Sanitize(imtxt_コード1.Text) & MdbAccess.Sanitize(imtxt_コード2.Text) & MdbAccess.Sanitize(imtxt_コード3.Text) & "'"
				
				
				rsデータ = MdbAccess.Query(strSQL)
				
				If rsデータ.Rows(0)("件数") <> 0 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "選択コードは現在使用中の為、削除できません。個人情報を確認して下さい。"
					' Exit Sub inside the inner Try still runs its Finally, so the connection
					' closes and rsデータ is disposed before returning.
					Exit Sub
				End If
				
				rsデータ.Dispose()
				rsデータ = Nothing
				
				'該当レコードが無ければ削除メッセージを表示する
				intBtn = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
				
				'テーブルロック
				Call MdbAccess.BeginTransaction()
				
				Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				Me.Enabled = False
				
				'SQL作成
				strSQL = "DELETE FROM T_所属コード" & " WHERE" & " T_所属コード.消防団コード" & " = " & gstr消防団コード
				strSQL = strSQL & " AND" & " T_所属コード.所属コード" & " = " & "'" & MdbAccess.Sanitize(imtxt_コード1.Text) & MdbAccess.Sanitize(imtxt_コード2.Text) & MdbAccess.Sanitize(imtxt_コード3.Text) & "'"
				
				
				'該当レコードが有る場合削除処理
				RecordCount = MdbAccess.Execute(strSQL)
				
				Call MdbAccess.Commit()
				
			Catch ex As Exception
				' A failure rolls back and rethrows to the outer Catch. The grid is then not
				' reloaded and the boxes keep their contents.
				Call MdbAccess.RollBack()
				Throw ex
			Finally
				Call MdbAccess.DisConnect()
				If Not rsデータ Is Nothing Then
					rsデータ.Dispose()
					rsデータ = Nothing
				End If
			End Try
			
			' Reached only after a commit; the reload removes the deleted row, then the form
			' returns to the nothing-chosen state.
			Call fs_グリッドセット()
			
			Call gs_変更灰色(Me)
			
			'処理終了メッセージ表示
			lbl_メッセージ.Text = "削除しました。"
			
			'各テキストボックス使用不可に
			imtxt_コード1.Enabled = False
			imtxt_コード2.Enabled = False
			imtxt_コード3.Enabled = False
			imtxt_所属部門名.Enabled = False
			
			'ボタンを使用不可に(削除)
			cmd_削除.Enabled = False
			cmd_登録.Enabled = False
			
			gbln変更 = False
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		Finally
			
			' Runs on every exit, including the early Exit Sub paths that never changed the cursor
			' or disabled the form.
			Cursor.Current = System.Windows.Forms.Cursors.Default
			
			Me.Enabled = True
			
		End Try
	End Sub
	
	''' <summary>
	''' Starts a new entry: after confirmation it clears and enables all boxes. Delete stays
	''' disabled because nothing is stored yet, and the enabled code boxes tell cmd_登録 to insert.
	''' </summary>
	Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新規.Click
		Dim intBtn As Short
		
		Try
			
			'背景色クリア
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'クリア処理
			If gbln変更 = True Then
				intBtn = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
			End If
			
			'各ボタンを使用可に
			cmd_登録.Enabled = True
			cmd_削除.Enabled = False
			
			'各テキストボックスを使用可に
			imtxt_コード1.Enabled = True
			imtxt_コード2.Enabled = True
			imtxt_コード3.Enabled = True
			imtxt_所属部門名.Enabled = True
			
			'テキストボックスをクリア
			imtxt_コード1.Text = ""
			imtxt_コード2.Text = ""
			imtxt_コード3.Text = ""
			imtxt_所属部門名.Text = ""
			
			imtxt_コード1.Focus()
			
			' Clearing the boxes fired their TextChanged handlers and set the flag, so it is reset
			' last.
			gbln変更 = False
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Copies the current grid row into the boxes and locks the code boxes, which puts cmd_登録 into
	''' update mode and enables delete.
	''' </summary>
	Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
		Dim intBtn As Short
		
		Try
			
			'背景色クリア
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'クリア処理
			If gbln変更 = True Then
				intBtn = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
			End If
			
			'1.まず選択行が１つであるか確認
			If pfgrd_所属.SelectedRows.Count < 1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If
			
			'2.各ボタンを使用可に
			cmd_登録.Enabled = True
			cmd_削除.Enabled = True
			
			'3.選択行のコードテキストを各テキストに
			imtxt_コード1.Text = pfgrd_所属.Item("コード", pfgrd_所属.CurrentRow.Index).Value.ToString.Substring(0, 2)
			imtxt_コード2.Text = pfgrd_所属.Item("コード", pfgrd_所属.CurrentRow.Index).Value.ToString.Substring(3, 2)
			imtxt_コード3.Text = pfgrd_所属.Item("コード", pfgrd_所属.CurrentRow.Index).Value.ToString.Substring(6, 2)
			imtxt_所属部門名.Text = CStr(pfgrd_所属.Item("所属部門名", pfgrd_所属.CurrentRow.Index).Value)
			
			'4.コードの所は使用不可に
			imtxt_コード1.Enabled = False
			imtxt_コード2.Enabled = False
			imtxt_コード3.Enabled = False
			imtxt_所属部門名.Enabled = True
			imtxt_所属部門名.Focus()
			' Filling the boxes set the flag through TextChanged, so it is reset after they are
			' filled.
			gbln変更 = False
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Validates input, then either inserts (code boxes enabled) or updates the name of a selected
	''' code (code boxes disabled). Either path commits in a transaction, reloads the grid and
	''' returns the form to the nothing-chosen state.
	''' </summary>
	Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
		Dim intBtn As Short
		Dim strSQL As String
		Dim MdbAccess As New MdbAccess
		Dim rsデータ As DataTable = Nothing
		Try
			
			'各種チェック
			'背景色クリア
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'1.情報が未入力の場合は入力を求める
			'グリッドが未選択の場合処理を抜ける
			If imtxt_所属部門名.Enabled = False Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If
			
			If Trim(imtxt_コード1.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_コード1.Focus()
				Exit Sub
			Else
				' Each part is normalised to two digits: " 3" → 3 → "03". Text that is not numeric
				' makes CInt throw, and the outer Catch reports it.
				imtxt_コード1.Text = VB6Format(CInt(imtxt_コード1.Text.Trim), "00")
			End If
			
			If Trim(imtxt_コード2.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_コード2.Focus()
				Exit Sub
			Else
				imtxt_コード2.Text = VB6Format(CInt(imtxt_コード2.Text.Trim), "00")
			End If
			
			If Trim(imtxt_コード3.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_コード3.Focus()
				Exit Sub
			Else
				imtxt_コード3.Text = VB6Format(CInt(imtxt_コード3.Text.Trim), "00")
			End If
			
			If Trim(imtxt_所属部門名.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				imtxt_所属部門名.Focus()
				Exit Sub
			End If
			
			'2.コードが未入力なら2桁になってるかチェック
			If imtxt_コード1.Enabled = True Then
				If Len(Trim(imtxt_コード1.Text)) <> 2 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "コードは2桁で入力して下さい。"
					imtxt_コード1.Focus()
					Exit Sub
				End If
				
				If Len(Trim(imtxt_コード2.Text)) <> 2 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "コードは2桁で入力して下さい。"
					imtxt_コード2.Focus()
					Exit Sub
				End If
				
				If Len(Trim(imtxt_コード3.Text)) <> 2 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "コードは2桁で入力して下さい。"
					imtxt_コード3.Focus()
					Exit Sub
				End If
				
				'３.コードの重複チェック
				Try
					' Counts rows with the same brigade and six-character key; any nonzero count
					' means the code already exists.
					strSQL = "SELECT COUNT(*) AS 件数 FROM T_所属コード" & " WHERE" & " 消防団コード = " & gstr消防団コード & " AND T_所属コード.所属コード = " & "'" & MdbAccess.Sanitize(imtxt_コード1.Text) & MdbAccess.Sanitize(imtxt_コード2.Text) & MdbAccess.Sanitize(imtxt_コード3.Text) & "'"
					
					'所属部門テーブルオープン
					If MdbAccess.ConnectCurrentDB(gstr消防団DB名称) = False Then
						Call gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
					End If
					
					rsデータ = MdbAccess.Query(strSQL)
					
					'存在する所属部門コードの場合同じコードは登録できない
					If rsデータ.Rows(0)("件数") <> 0 Then
						Call gs_変更赤色(Me)
						lbl_メッセージ.Text = "コードが重複しています。他の番号にして下さい。"
						imtxt_コード1.Focus()
						rsデータ.Dispose()
						rsデータ = Nothing
						' The flag is cleared although the typed values remain, so leaving
						' afterward does not prompt.
						gbln変更 = False
						Exit Sub
					End If
					
					rsデータ.Dispose()
					rsデータ = Nothing
					
					'４.登録メッセージ表示
					intBtn = MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "新退職報償金システム")
					If intBtn = MsgBoxResult.No Then
						Exit Sub
					End If
					
					'テーブルロック
					Call MdbAccess.BeginTransaction()
					
					Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
					Me.Enabled = False
					
					'データ登録処理
					'所属部門テーブルオープン
					strSQL = "SELECT * FROM T_所属コード" & " WHERE 消防団コード = 999999"
					rsデータ = MdbAccess.Query(strSQL)
					
					rsデータ.Rows.Add()
					rsデータ.Rows(0).Item("消防団コード") = gstr消防団コード
					' Stored as the joined key, e.g. "010203", the format fs_グリッドセット expects.
					rsデータ.Rows(0).Item("所属コード") = imtxt_コード1.Text & imtxt_コード2.Text & imtxt_コード3.Text
					rsデータ.Rows(0).Item("所属名") = MdbAccess.Sanitize(imtxt_所属部門名.Text.Trim)
					rsデータ.Rows(0).Item("更新年月日") = Today
					
					' The insert path calls SetTable with 1; the update path below calls it with
					' 2.
					Call MdbAccess.SetTable(rsデータ, "T_所属コード", 1, "")
					
					rsデータ.Dispose()
					rsデータ = Nothing
					
					Call MdbAccess.Commit()
					
				Catch ex As Exception
					Call MdbAccess.RollBack()
					Throw ex
				Finally
					Call MdbAccess.DisConnect()
					If Not rsデータ Is Nothing Then
						rsデータ.Dispose()
						rsデータ = Nothing
					End If
				End Try
				
			Else
				'登録・選択時の登録処理（追加のSQL文)
				'既存データの選択状態では、各テキストの書き換えは不可能なのでSQL処理は不要。
				'４.登録メッセージ表示
				intBtn = MsgBox("登録してもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "新退職報償金システム")
				If intBtn = MsgBoxResult.No Then
					Exit Sub
				End If
				
				Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				Me.Enabled = False
				
				'データ登録処理
				'所属部門テーブルオープン
				
				Try
					'MDBオープン
					If MdbAccess.ConnectCurrentDB(gstr消防団DB名称) = False Then
						Call gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
					End If
					
					strSQL = "SELECT * FROM T_所属コード" & " WHERE" & " 消防団コード = " & gstr消防団コード & " AND 所属コード = " & "'" & MdbAccess.Sanitize(imtxt_コード1.Text) & MdbAccess.Sanitize(imtxt_コード2.Text) & MdbAccess.Sanitize(imtxt_コード3.Text) & "'"
					
					'テーブルロック
					Call MdbAccess.BeginTransaction()
					
					rsデータ = MdbAccess.Query(strSQL)
					
					' Rows(0) is the existing record found by brigade and key. Only the name and
					' date change, and the key stays as stored.
					rsデータ.Rows(0).Item("所属名") = MdbAccess.Sanitize(imtxt_所属部門名.Text.Trim)
					rsデータ.Rows(0).Item("更新年月日") = Today
					
					Call MdbAccess.SetTable(rsデータ, "T_所属コード", 2, "")
					
					Call MdbAccess.Commit()
					
				Catch ex As Exception
					Call MdbAccess.RollBack()
					Throw ex
				Finally
					Call MdbAccess.DisConnect()
					If Not rsデータ Is Nothing Then
						rsデータ.Dispose()
						rsデータ = Nothing
					End If
				End Try
			End If
			
			' Reloads the grid after either path so a new or renamed row appears.
			Call fs_グリッドセット()
			'新規登録時にグリッドを更新（追加のSQLの内容をグリッドに反映）
			
			Call gs_変更灰色(Me)
			
			'処理終了メッセージ表示
			lbl_メッセージ.Text = "登録しました。"
			
			'各テキストを使用不可に
			imtxt_コード1.Enabled = False
			imtxt_コード2.Enabled = False
			imtxt_コード3.Enabled = False
			imtxt_所属部門名.Enabled = False
			
			'各ボタンを使用不可に
			cmd_登録.Enabled = False
			cmd_削除.Enabled = False
			
			gbln変更 = False
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		Finally
			
			' Restores the cursor and re-enables the form on every exit path, including validation
			' failures that never disabled it.
			Cursor.Current = System.Windows.Forms.Cursors.Default
			
			Me.Enabled = True
			
		End Try
	End Sub
	
	''' <summary>
	''' Centres the form, builds the header and fills the grid. It then leaves every box and the
	''' save and delete buttons disabled until the user runs select or new.
	''' </summary>
	Private Sub frm6014所属部門CD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Try
			
			'フォームの初期化
			Call gs_センターフォーム(Me)
			
			'画面のヘッダー部の作成
			Call gs_画面ヘッダー作成(Me)
			
			'グリッドセット処理
			Call fs_グリッドセット()
			
			
			'テキストボックスをクリア
			imtxt_コード1.Text = ""
			imtxt_コード2.Text = ""
			imtxt_コード3.Text = ""
			imtxt_所属部門名.Text = ""
			
			'テキストボックス、ボタン等使用不可に
			imtxt_コード1.Enabled = False
			imtxt_コード2.Enabled = False
			imtxt_コード3.Enabled = False
			imtxt_所属部門名.Enabled = False
			
			cmd_登録.Enabled = False
			cmd_削除.Enabled = False
			
			' Clearing the boxes fired TextChanged, so the flag is reset afterward.
			gbln変更 = False
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Fires on typing and on text set by code. That is why handlers that fill or clear the boxes
	''' reset gbln変更 afterward.
	''' </summary>
	Private Sub imtxt_コード1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_コード1.TextChanged
		Try
			gbln変更 = True
		Catch ex As Exception
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	Private Sub imtxt_コード2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_コード2.TextChanged
		Try
			gbln変更 = True
		Catch ex As Exception
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	Private Sub imtxt_コード3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_コード3.TextChanged
		Try
			gbln変更 = True
		Catch ex As Exception
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	''' <summary>
	''' Name edits mark unsaved changes just as code edits do.
	''' </summary>
	Private Sub imtxt_所属部門名_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imtxt_所属部門名.TextChanged
		Try
			gbln変更 = True
		Catch ex As Exception
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' A double-click on the grid does the same as pressing the select button.
	''' </summary>
	Private Sub pfgrd_所属_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_所属.DoubleClick
		Try
			cmd_選択_Click(cmd_選択, e)
			
		Catch ex As Exception
			
			'エラー処理
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Blocks the system close command (title-bar close, system menu, Alt+F4) and shows a message
	''' instead. This leaves the menu buttons as the way out, and they check for unsaved edits.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const SC_CLOSE As Integer = &HF060
		' sent by Close menu option or Alt+F4
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
			Return
		End If
		MyBase.WndProc(m)
	End Sub
	
End Class
