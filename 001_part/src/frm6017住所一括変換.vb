''' <summary>
''' Replaces an address substring or a postal code across the brigade member table, for all,
''' in-service or retired members, after first copying the database file to a timestamped backup.
''' cmd_処理開始 validates the inputs, asks for confirmation and calls fs_変換 with a target number and a
''' mode number. fs_変換 queries the matching members, rewrites each full T_団員 row inside one
''' transaction, and records address rows it refuses to change in a form-level list. fs_警告メッセージ作成表示
''' writes that list to a text file and opens it. On failure, fs_エラー終了処理 copies the backup back over
''' the live file.
''' </summary>
Friend Class frm6017住所一括変換
	
	''' <summary>
	''' Values match the int住所 argument of fs_変換: 0 edits 住所1/住所2 by substring replacement, 1
	''' overwrites 郵便番号.
	''' </summary>
	Private Enum fnum住所
		住所 = 0
		郵便番号 = 1
	End Enum
	
	''' <summary>
	''' Values mirror the int対象 numbers cmd_処理開始 passes; fs_変換 compares int対象 against the literals 1
	''' and 2, and 0 adds no employment filter.
	''' </summary>
	Private Enum fnum対象
		すべて = 0
		在職者 = 1
		退職者 = 2
	End Enum
	
	''' <summary>
	''' One entry per member whose replaced address would exceed 20 characters; it keeps the address
	''' as stored before replacement so the warning file shows what still needs manual editing.
	''' </summary>
	Private Structure ftyp警告団員リスト
		Dim str団員番号 As String
		Dim strカナ氏名 As String
		Dim str住所1 As String
		Dim str住所2 As String
	End Structure
	
	''' <summary>
	''' Number of skipped members, which is also the highest used index of f一括変換団員, because entries
	''' start at index 1.
	''' </summary>
	Private flngチェック件数 As Integer
	''' <summary>
	''' Index 0 is never filled; fs_警告メッセージ作成表示 reads indexes 1 through flngチェック件数.
	''' </summary>
	Private f一括変換団員() As ftyp警告団員リスト
	
	Private Const fcstバックアップフォルダ名 As String = "\backup"
	Private fstr実行タイムスタンプ As String
	''' <summary>
	''' Set by fs_変換 before anything else runs; the completion message in cmd_処理開始 and the restore
	''' in fs_エラー終了処理 both read it, so neither is meaningful before the first run.
	''' </summary>
	Private fstrバックアップファイル名 As String
	
	Private Sub frm6017住所一括変換_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			
			gs_センターフォーム(Me)
			gs_画面ヘッダー作成(Me)
			
			' Setting the radios in turn and ending on the _0 buttons leaves "all members" and
			' "address" as the selected defaults.
			_opt対象者_0.Checked = True
			_opt対象者_1.Checked = True
			_opt対象者_2.Checked = True
			
			_opt住所_0.Checked = True
			_opt住所_1.Checked = True
			
			_opt対象者_0.Checked = True
			_opt住所_0.Checked = True
			
			_imtxt_住所_0.Text = ""
			_imtxt_住所_1.Text = ""
			_imtxt_郵便番号上_0.Text = ""
			_imtxt_郵便番号下_0.Text = ""
			_imtxt_郵便番号上_1.Text = ""
			_imtxt_郵便番号下_1.Text = ""
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name)
		End Try
	End Sub
	
	
	Private Sub cmd_コードメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_コードメニュー.Click
		Try
			
			' Opens the settings menu and then closes and disposes this form; the main menu button
			' follows the same pattern.
			frm6010設定メニュー.Show()
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name)
		End Try
	End Sub
	
	Private Sub frm6017住所一括変換_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Try
			gs_ハードコピー処理(eventArgs)
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name)
		End Try
	End Sub
	
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		Try
			
			frm1000メインメニュー.Show()
			Me.Close()
			Me.Dispose()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name)
		End Try
	End Sub
	
	''' <summary>
	''' Checks the input for the selected mode, asks for confirmation, runs fs_変換 and then reports
	''' the backup path. Exceptions from fs_変換 end up in this method's Catch, after the database has
	''' been restored.
	''' </summary>
	Private Sub cmd_処理開始_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_処理開始.Click
		Try
			Dim strMsg背景 As String
			
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			' In address mode both the search text and the replacement must contain non-blank
			' text. The replacement itself may still produce an empty address, which is stored as
			' DBNull.
			If _opt住所_0.Checked = True Then
				If _imtxt_住所_0.Text.Trim.Length = 0 Then
					gs_変更赤色(Me)
					lbl_メッセージ.Text = "変換前住所を入力してください｡"
					_imtxt_住所_0.Focus()
					Exit Sub
				Else
					If _imtxt_住所_1.Text.Trim.Length = 0 Then
						gs_変更赤色(Me)
						lbl_メッセージ.Text = "変換後住所を入力してください｡"
						_imtxt_住所_1.Focus()
						Exit Sub
					End If
				End If
			Else
				' The two halves are trimmed and joined, so "123" plus "4567" passes as 7
				' characters, and so does any other 3/4 or 2/5 split.
				If (_imtxt_郵便番号上_0.Text.Trim & _imtxt_郵便番号下_0.Text.Trim).Length <> 7 Then
					gs_変更赤色(Me)
					lbl_メッセージ.Text = "変換前郵便番号を７桁にて入力してください｡"
					_imtxt_郵便番号上_0.Focus()
					Exit Sub
				ElseIf (_imtxt_郵便番号上_1.Text.Trim & _imtxt_郵便番号下_1.Text.Trim).Length <> 7 Then 
					gs_変更赤色(Me)
					lbl_メッセージ.Text = "変換後郵便番号を７桁にて入力してください｡"
					_imtxt_郵便番号上_1.Focus()
					Exit Sub
				End If
			End If
			
			' The confirmation repeats the inputs in the same "upper-lower" form that fs_変換 uses
			' when it queries and writes postal codes.
			strMsg背景 = "各団員に登録されている"
			
			strMsg背景 = strMsg背景 & "住所情報について「"
			If _opt住所_0.Checked = True Then
				strMsg背景 = strMsg背景 & _imtxt_住所_0.Text
			Else
				strMsg背景 = strMsg背景 & _
				_imtxt_郵便番号上_0.Text.Trim & "-" & _imtxt_郵便番号下_0.Text.Trim
			End If
			
			strMsg背景 = strMsg背景 & "」を全て「"
			If _opt住所_0.Checked = True Then
				strMsg背景 = strMsg背景 & _imtxt_住所_1.Text
			Else
				strMsg背景 = strMsg背景 & _
				_imtxt_郵便番号上_1.Text.Trim & "-" & _imtxt_郵便番号下_1.Text.Trim
			End If
			strMsg背景 = strMsg背景 & "」に置換えます。" & vbNewLine
			
			strMsg背景 = strMsg背景 & "よろしいですか？" & vbNewLine
			
			' Answering No stops before any backup or database work is done.
			If MsgBox(strMsg背景, vbQuestion + vbYesNo, "新退職報償金システム") = vbNo Then
				MsgBox("処理を中断しました。", MsgBoxStyle.Exclamation, "新退職報償金システム")
				Exit Sub
			End If
			
			'計算分岐
			If _opt対象者_0.Checked = True Then
				
				' The six branches only vary the (target, mode) pair, so fs_変換(1, 0), for example,
				' changes addresses of in-service members only.
				If _opt住所_0.Checked = True Then
					
					Call fs_変換(0, 0)
					
				Else
					
					Call fs_変換(0, 1)
					
				End If
				
			ElseIf _opt対象者_1.Checked = True Then
				
				If _opt住所_0.Checked = True Then
					
					Call fs_変換(1, 0)
					
				Else
					
					Call fs_変換(1, 1)
					
				End If
				
			Else
				
				If _opt住所_0.Checked = True Then
					
					Call fs_変換(2, 0)
					
				Else
					
					Call fs_変換(2, 1)
					
				End If
				
			End If
			
			' This box appears whenever fs_変換 returns normally, including when it found no rows,
			' and it shows the backup path that was just created.
			strMsg背景 = "処理が終了しました。"
			strMsg背景 = strMsg背景 & vbCr & vbCr
			strMsg背景 = strMsg背景 & "尚、accdbのバックアップファイルは処理中、下記の名称・場所に自動作成します。"
			strMsg背景 = strMsg背景 & vbCr & vbCr
			
			strMsg背景 = strMsg背景 & vbCr
			strMsg背景 = strMsg背景 & "バックアップファイル：" & My.Application.Info.DirectoryPath & fcstバックアップフォルダ名 _
			           & "\" & fstrバックアップファイル名
			
			MsgBox(strMsg背景, MsgBoxStyle.Information, "新退職報償金システム")
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name)
		End Try
	End Sub
	
	''' <summary>
	''' Backs up the database file and then edits the matching T_団員 rows inside one transaction. An
	''' inner Catch rolls back, an outer Catch restores the file, and the Finally blocks always
	''' reconnect the UI and release the connection.
	''' </summary>
	Private Sub fs_変換(ByRef int対象 As Integer, ByRef int住所 As Integer)
		
		Dim WkFSO As New Scripting.FileSystemObject
		
		Dim MyMDB As New MdbAccess
		Dim strSQL住所1Noカナ, strSQL住所, strSQLW As String
		
		Dim MyTable As DataTable = Nothing
		Dim MyTable団員 As DataTable = Nothing
		
		Dim mydate As Date
		
		Dim intCounter As Integer
		Dim intRow As Integer
		Dim intRECCnt As Integer
		Dim strFind As String
		Dim strReplace As String
		Dim buf As String
		Dim bufNew As String
		Dim buf2 As String
		Dim buf2New As String
		Dim blnFlag As Boolean
		Dim blnFlagWarning As Boolean
		
		Try
			
			' One date is taken for the whole run, so every updated row gets the same 更新年月日.
			mydate = Today
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False
			
			' The 14-digit second-resolution prefix gives each run its own backup name; the final
			' True in CopyFile overwrites a file made in the same second.
			fstr実行タイムスタンプ = VB6Format(Now, "yyyyMMddHHmmss")
			fstrバックアップファイル名 = fstr実行タイムスタンプ & "住所変換前" & gstr消防団DB名称
			
			'変換前のバックアップ取得
			WkFSO.CopyFile((MyMDB.DBPath & gstr消防団DB名称), _
			My.Application.Info.DirectoryPath & fcstバックアップフォルダ名 & "\" & fstrバックアップファイル名, _
			True)
			
			WkFSO = Nothing
			
			intCounter = 0
			flngチェック件数 = 0
			
			' Allocates indexes 0 and 1, so the first skipped member fits without a ReDim.
			ReDim f一括変換団員(1)
			
			blnFlagWarning = False
			
			strFind = _imtxt_住所_0.Text
			strReplace = _imtxt_住所_1.Text
			
			' Address mode fetches every member whose 住所1 or 住所2 contains the search text; the
			' replacement is then applied in code, not in SQL.
			If int住所 = fnum住所.住所 Then
				
				'住所１と２に置換え対象データがあったらデータを取得する
				strSQL住所1Noカナ = "SELECT T_団員.団員番号,T_団員.内部番号,T_団員.団員番号,T_団員.カナ氏名,T_団員.住所1,T_団員.住所2 From T_団員,T_勤務情報"
				
				' The search text is passed through MyMDB.Sanitize before being embedded between
				' the LIKE wildcards.
				strSQL住所 = " Where ((住所1 like '%" & MyMDB.Sanitize(strFind) & "%')"
				strSQL住所 = strSQL住所 & " OR (住所2 like '%" & MyMDB.Sanitize(strFind) & "%'))"
				
				If int対象 = 1 Then
					'在職者の団員
					strSQL住所 = strSQL住所 & " AND T_勤務情報.内部番号 In "
					' Keeps only members whose latest service record, found as the row whose 内部番号
					' concatenated with 自勤務期間 equals the 内部番号 concatenated with that member's
					' MAX(自勤務期間), has 退職フラグ = FALSE; the retired branch below differs only in
					' TRUE.
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
					strSQL住所 = strSQL住所 & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
					strSQL住所 = strSQL住所 & "GROUP BY T_勤務情報4.内部番号 ) "
					strSQL住所 = strSQL住所 & "AND T_勤務情報3.退職フラグ = FALSE) "
					strSQL住所 = strSQL住所 & "And T_団員.内部番号 = T_勤務情報.内部番号 "
				ElseIf int対象 = 2 Then
					'退職者の団員
					strSQL住所 = strSQL住所 & " AND T_勤務情報.内部番号 In "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
					strSQL住所 = strSQL住所 & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
					strSQL住所 = strSQL住所 & "GROUP BY T_勤務情報4.内部番号 ) "
					strSQL住所 = strSQL住所 & "AND T_勤務情報3.退職フラグ = TRUE)  "
					strSQL住所 = strSQL住所 & "And T_団員.内部番号 = T_勤務情報.内部番号 "
				End If
				' Grouping on every selected column collapses the repeated rows that the two-table
				' FROM produces, so each member is processed once.
				strSQL住所 = strSQL住所 & "GROUP BY T_団員.団員番号,T_団員.内部番号,T_団員.団員番号,T_団員.カナ氏名,T_団員.住所1,T_団員.住所2"
				strSQL住所 = strSQL住所 & " ORDER BY T_団員.団員番号"
				
				Try
					
					If MyMDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
						gs_システムエラー処理(lbl_処理名.Text, "fs_変換", True)
					End If
					
					MyTable = MyMDB.Query(strSQL住所1Noカナ & strSQL住所)
					
					' With no matches the method returns early; the Finally blocks still
					' disconnect and restore the cursor, and no transaction has been started at
					' this point.
					If MyTable.Rows.Count = 0 Then
						
						MyMDB.RollBack()
						gs_変更灰色(Me)
						lbl_メッセージ.Text = "対象件数は0件です。"
						Exit Sub
						
					Else
						
						intRECCnt = MyTable.Rows.Count
						
					End If
					
					' All row updates share this single transaction, so any failure within the
					' loop leaves none of them applied.
					MyMDB.BeginTransaction()
					
					For intRow = 0 To MyTable.Rows.Count - 1
						
						' A DBNull address becomes an empty string, so Replace leaves it empty and
						' it is written back as DBNull.
						If Not IsDBNullEx(MyTable.Rows(intRow).Item("住所1")) Then
							buf = CStr(MyTable.Rows(intRow).Item("住所1"))
						Else
							buf = ""
						End If
						
						'置換え文字列
						bufNew = buf.Replace(strFind, strReplace)
						
						If Not IsDBNullEx(MyTable.Rows(intRow).Item("住所2")) Then
							buf2 = CStr(MyTable.Rows(intRow).Item("住所2"))
						Else
							buf2 = ""
						End If
						
						'置換え文字列
						buf2New = buf2.Replace(strFind, strReplace)
						
						' Any row that fails the length check keeps its stored addresses
						' untouched.
						blnFlag = True
						
						'住所１・住所２ 20文字チェック
						If Len(bufNew) > 20 _
						    Or Len(buf2New) > 20 Then
							
							' Example: an 18-character 住所1 whose 2-character match is replaced by
							' 5 characters becomes 21 characters, so the row is skipped and listed
							' in the warning file.
							blnFlag = False
							blnFlagWarning = True
							flngチェック件数 = flngチェック件数 + 1
							
							' From the second skipped member onward the array is grown by one and
							' the existing entries are kept.
							If flngチェック件数 > 1 Then
								ReDim Preserve f一括変換団員(flngチェック件数)
							End If
							
							With f一括変換団員(flngチェック件数)
								If IsDBNullEx(MyTable.Rows(intRow).Item("団員番号")) Then
									.str団員番号 = ""
								Else
									' The number is parsed as an integer and padded to six digits,
									' so 42 becomes "000042".
									.str団員番号 = VB6Format(CInt(MyTable.Rows(intRow).Item("団員番号").ToString), "000000")
								End If
								
								If IsDBNullEx(MyTable.Rows(intRow).Item("カナ氏名")) Then
									.strカナ氏名 = ""
								Else
									.strカナ氏名 = CStr(MyTable.Rows(intRow).Item("カナ氏名"))
								End If
								
								If IsDBNullEx(MyTable.Rows(intRow).Item("住所1")) Then
									.str住所1 = ""
								Else
									.str住所1 = CStr(MyTable.Rows(intRow).Item("住所1"))
								End If
								
								If IsDBNullEx(MyTable.Rows(intRow).Item("住所2")) Then
									.str住所2 = ""
								Else
									.str住所2 = CStr(MyTable.Rows(intRow).Item("住所2"))
								End If
								
							End With
							
						End If
						
						If blnFlag = True Then
							' The full row is reloaded by 内部番号 so that SetTable receives every
							' T_団員 column, not just the columns selected above.
							strSQLW = "SELECT * FROM T_団員 WHERE 内部番号 =" & MyTable.Rows(intRow).Item("内部番号")
							MyTable団員 = MyMDB.Query(strSQLW)
							
							' An empty result is stored as DBNull rather than as an empty string.
							If bufNew <> "" Then
								MyTable団員.Rows(0).Item("住所1") = bufNew
							Else
								MyTable団員.Rows(0).Item("住所1") = System.DBNull.Value
							End If
							If buf2New <> "" Then
								MyTable団員.Rows(0).Item("住所2") = buf2New
							Else
								MyTable団員.Rows(0).Item("住所2") = System.DBNull.Value
							End If
							
							MyTable団員.Rows(0).Item("更新年月日") = mydate
							
							MyMDB.SetTable(MyTable団員, "T_団員", 2, "")
							
							MyTable団員.Dispose()
							MyTable団員 = Nothing
							
						End If
						
						intCounter = intCounter + 1
						' Example: after 1 of 3 rows, 1/3*100 rounds to 33, so "33%終了" is shown;
						' Refresh repaints the label while the loop keeps the UI thread busy.
						lbl_メッセージ.Text = "処理中です。お待ち下さい。･･･ " & CStr(Math.Round((intCounter / intRECCnt) * 100)) & "%終了"
						lbl_メッセージ.Refresh()
						
					Next intRow
					
					MyMDB.Commit()
					
					
				Catch ex As Exception
					
					' Rolls back and rethrows, so the outer Catch can still restore the file from
					' the backup.
					MyMDB.RollBack()
					Throw ex
					
				Finally
					
					' Disconnecting here happens before the outer Catch runs, so the database file
					' is released before fs_エラー終了処理 deletes and replaces it.
					MyMDB.DisConnect()
					
					If Not (MyTable Is Nothing) Then
						MyTable.Dispose()
						MyTable = Nothing
					End If
					
					If Not (MyTable団員 Is Nothing) Then
						MyTable団員.Dispose()
						MyTable団員 = Nothing
					End If
					
					
				End Try
				
			Else
				
				'郵便番号に合致する団員を取得する
				strSQL住所1Noカナ = "SELECT T_団員.内部番号 From T_団員,T_勤務情報"
				' Postal mode matches the stored code exactly in "upper-lower" form and rewrites
				' it with the new code, so no length check or warning list applies here.
				strSQL住所 = " Where 郵便番号 = '" & MyMDB.Sanitize(_imtxt_郵便番号上_0.Text.Trim) _
				           & "-" & MyMDB.Sanitize(_imtxt_郵便番号下_0.Text.Trim) & "'"
				
				If int対象 = 1 Then
					'在職者の団員
					strSQL住所 = strSQL住所 & " AND T_勤務情報.内部番号 In "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
					strSQL住所 = strSQL住所 & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
					strSQL住所 = strSQL住所 & "GROUP BY T_勤務情報4.内部番号 ) "
					strSQL住所 = strSQL住所 & "AND T_勤務情報3.退職フラグ = FALSE) "
					strSQL住所 = strSQL住所 & "And T_団員.内部番号 = T_勤務情報.内部番号 "
				ElseIf int対象 = 2 Then 
					'退職者の団員
					strSQL住所 = strSQL住所 & " AND T_勤務情報.内部番号 In "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
					strSQL住所 = strSQL住所 & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
					strSQL住所 = strSQL住所 & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
					strSQL住所 = strSQL住所 & "GROUP BY T_勤務情報4.内部番号 ) "
					strSQL住所 = strSQL住所 & "AND T_勤務情報3.退職フラグ = TRUE)  "
					strSQL住所 = strSQL住所 & "And T_団員.内部番号 = T_勤務情報.内部番号 "
				End If
				' Only 内部番号 is needed, because each row is reloaded in full before it is updated.
				strSQL住所 = strSQL住所 & "GROUP BY T_団員.内部番号"
				
				Try
					
					If MyMDB.ConnectCurrentDB(gstr消防団DB名称) = False Then
						gs_システムエラー処理(lbl_処理名.Text, "fs_変換", True)
					End If
					
					MyTable = MyMDB.Query(strSQL住所1Noカナ & strSQL住所)
					
					If MyTable.Rows.Count = 0 Then
						
						MyMDB.RollBack()
						gs_変更灰色(Me)
						lbl_メッセージ.Text = "対象件数は0件です。"
						Exit Sub
						
					Else
						
						intRECCnt = MyTable.Rows.Count
						
					End If
					
					MyMDB.BeginTransaction()
					
					For intRow = 0 To MyTable.Rows.Count - 1
						
						strSQLW = "SELECT * FROM T_団員 WHERE 内部番号 =" & MyTable.Rows(intRow).Item("内部番号")
						MyTable団員 = MyMDB.Query(strSQLW)
						
						' The new code is written in the same hyphenated format the WHERE clause
						' matched, so a second run with the same inputs finds nothing.
						MyTable団員.Rows(0).Item("郵便番号") = _
						   _imtxt_郵便番号上_1.Text.Trim & "-" & _imtxt_郵便番号下_1.Text.Trim
						
						
						MyTable団員.Rows(0).Item("更新年月日") = mydate
						
						MyMDB.SetTable(MyTable団員, "T_団員", 2, "")
						
						MyTable団員.Dispose()
						MyTable団員 = Nothing
						
						intCounter = intCounter + 1
						lbl_メッセージ.Text = "処理中です。お待ち下さい。･･･ " & CStr(Math.Round((intCounter / intRECCnt) * 100)) & "%終了"
						lbl_メッセージ.Refresh()
						
					Next intRow
					
					MyMDB.Commit()
					
				Catch ex As Exception
					
					MyMDB.RollBack()
					Throw ex
					
				Finally
					
					MyMDB.DisConnect()
					
					If Not (MyTable Is Nothing) Then
						MyTable.Dispose()
						MyTable = Nothing
					End If
					
					If Not (MyTable団員 Is Nothing) Then
						MyTable団員.Dispose()
						MyTable団員 = Nothing
					End If
					
					
				End Try
				
			End If
			
			' Only address mode can set this flag; the warning file appears after the commit,
			' listing rows that were left unchanged.
			If blnFlagWarning = True Then
				Call fs_警告メッセージ作成表示()
			End If
			
			
			gs_変更灰色(Me)
			lbl_メッセージ.Text = "処理が終了しました。"
			
			
		Catch ex As Exception
			
			' Restores the database file from the backup, then rethrows to cmd_処理開始, which reports
			' the error.
			fs_エラー終了処理()
			Throw ex
			
		Finally
			
			' Runs on every exit path, including the zero-row early return, so the form is never
			' left disabled.
			Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Puts the pre-run backup copy back in place of the live database file.
	''' </summary>
	Private Sub fs_エラー終了処理()
		Dim WkFSO As New Scripting.FileSystemObject
		Dim MyMDB As New MdbAccess
		
		Try
			' Without the backup copy (the copy itself failed) the brigade file stays as it is.
			If Not WkFSO.FileExists(My.Application.Info.DirectoryPath & fcstバックアップフォルダ名 & "\" & fstrバックアップファイル名) Then Exit Sub
			
			' The live file is removed first and then the backup is copied over it with overwrite
			' set to True.
			If WkFSO.FileExists(MyMDB.DBPath & gstr消防団DB名称) = True Then
				WkFSO.DeleteFile(MyMDB.DBPath & gstr消防団DB名称, False)
			End If
			
			'バックアップされていたものをコピーする
			WkFSO.CopyFile(My.Application.Info.DirectoryPath & fcstバックアップフォルダ名 & "\" & fstrバックアップファイル名, _
			               MyMDB.DBPath & gstr消防団DB名称, _
			               True)
			
			WkFSO = Nothing
			
		Catch ex As Exception
			Throw ex
		End Try
		
	End Sub
	
	''' <summary>
	''' Writes the skipped members to a text file in the backup folder and opens that file in
	''' Notepad.
	''' </summary>
	Private Sub fs_警告メッセージ作成表示()
		
		Dim fn As Integer
		
		Try
			
			Dim WkFile As String
			Dim intCounter As Integer
			Dim FileSystemObject As New Scripting.FileSystemObject
			
			Dim strMSG As String
			
			' A fixed name is used, so OpenMode.Output replaces the previous run's warning file.
			WkFile = My.Application.Info.DirectoryPath & "\backup\住所一括変換警告メッセージ.txt"
			
			' This notice is shown before the file is written; Notepad opens only after the user
			' closes the box.
			strMSG = "ご注意！別途表示されるテキストファイルを参照してください。"
			MsgBox(strMSG, MsgBoxStyle.Exclamation, "新退職報償金システム")
			
			
			Try
				
				fn = FreeFile()
				' FileClose in the Finally releases the handle even if a write fails.
				FileOpen(fn, WkFile, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
				
				'見出し
				PrintLine(fn)
				PrintLine(fn, "ご注意！")
				PrintLine(fn)
				
				If flngチェック件数 > 0 Then
					PrintLine(fn, "１行あたりの変換後文字数が２０文字を超えたために変換できないものがありました。")
					PrintLine(fn, "テキストファイルを参照し、個人情報画面にて個別に変更して下さい。")
					
					PrintLine(fn)
					PrintLine(fn, " 変換前文字列：" & _imtxt_住所_0.Text)
					PrintLine(fn, " 変換後文字列：" & _imtxt_住所_1.Text)
					
					PrintLine(fn)
					
					PrintLine(fn, "団員番号／ｶﾅ氏名／住所")
					
					For intCounter = 1 To flngチェック件数
						
						' The kana name is padded with spaces and cut to 25 characters, so the
						' address column lines up; the 35-space prefix on the next line puts 住所2
						' below 住所1.
						PrintLine(fn, f一括変換団員(intCounter).str団員番号 & "／" & Strings.Left(f一括変換団員(intCounter).strカナ氏名 & "                         ", 25) & "／" & f一括変換団員(intCounter).str住所1)
						PrintLine(fn, "                                   " & f一括変換団員(intCounter).str住所2)
						
					Next intCounter
					
					PrintLine(fn)
					
					PrintLine(fn)
				End If
				
				
			Catch ex As Exception
				Throw ex
			Finally
				FileClose(fn)
				
			End Try
			
			' Starts Notepad from the Windows folder with the quoted file path and does not wait
			' for it to close.
			Shell((FileSystemObject.GetSpecialFolder(Scripting.SpecialFolderConst.WindowsFolder).Path & "\NOTEPAD.EXE" & " " & "" & """" & WkFile & """"), AppWinStyle.NormalFocus, False)
			
			FileSystemObject = Nothing
			
		Catch ex As Exception
			Throw ex
		End Try
	End Sub
	
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		'閉じるボタン(X)の制御
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
			' Swallowing SC_CLOSE, with the low four bits masked off, keeps the window open and
			' shows a message instead, so the user has to leave through the menu buttons.
			gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
			Return
		End If
		
		' Every other message gets the normal form handling.
		MyBase.WndProc(m)
	End Sub
	
End Class
