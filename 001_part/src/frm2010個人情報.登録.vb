' Validates the member personal-information screen and saves it when the register button is
' pressed, either inserting a new T_団員 row or updating the row identified by gstr内部番号. The checks
' run in a fixed order and stop at the first failure, showing a message in lbl_メッセージ and moving
' focus to the control at fault. The database is touched only after the user answers Yes to the
' confirmation prompt. The shared flag gbln個人新規 selects the insert or update path, and both paths
' write through the shared db connection inside a transaction that is rolled back on any
' exception. An insert stores the new record's number in gstr内部番号 and clears gbln個人新規, so the next
' save on this form takes the update path for that row.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frm2010個人情報
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Each rejected check calls gs_変更赤色 and exits before the confirmation prompt. The exception is
	''' the comparison with the stored 入団年月日 in the update path, which needs the saved row and so
	''' runs after confirmation.
	''' </summary>
	Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
		
		Dim intボタン確認 As Integer
		Dim strSQL As String
		Dim datRec As DataTable = Nothing
		
		
		Dim stt_全銀入力チェック As String
		Dim Result_全銀入力チェック As Boolean
		
		' The output argument starts empty, and its final value replaces the holder-name text when
		' the check passes.
		stt_全銀入力チェック = ""
		
		Try
			
			Call gs_変更灰色(Me)
			
			lbl_メッセージ.Text = ""
			
			' A True result means the holder name failed the check, which is the inverse of an "is
			' valid" flag. On False, the converted name is read from stt_全銀入力チェック.
			Result_全銀入力チェック = ffbln_全銀入力チェック(imtxt_口座名義人.Text, stt_全銀入力チェック)
			
			'全銀入力チェック
			If Result_全銀入力チェック Then
				lbl_メッセージ.Text = "名義人名に不正な文字が存在します。修正して下さい。"
				' As an OLE colour, &HFF is in BGR order and so gives pure red. This path sets the
				' colour directly instead of calling gs_変更赤色.
				lbl_メッセージ.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF)
				' Switches the screen to the account frame so that the focused field is visible.
				fra_口座情報.Visible = True
				fra_住所.Visible = False
				fra_勤務先.Visible = False
				fra_選択.Visible = False
				fra_ボタン.Visible = False
				imtxt_口座名義人.Focus()
				
				Exit Sub
			Else
				' The trimmed result is written back before the remaining checks run, so the field
				' stays changed even if a later check fails or the user answers No.
				imtxt_口座名義人.Text = Trim(stt_全銀入力チェック)
				
			End If
			
			If Trim(imtxt_団員番号.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				imtxt_団員番号.Focus()
				Exit Sub
			End If
			
			' The normalised number is written back to the control, so the duplicate query, the
			' 999999 test and the saved value all use this form of it.
			imtxt_団員番号.Text = StuffChangingLine(imtxt_団員番号.Text)
			
			If Trim(imtxt_氏名.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				imtxt_氏名.Focus()
				Exit Sub
			End If
			
			If Trim(imtxt_カナ.Text) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				imtxt_カナ.Focus()
				Exit Sub
			End If
			
			' The result is read from the global gstr検索カナ氏名, and an empty result there rejects the
			' kana entry.
			Call gs_検索カナ氏名(Trim(imtxt_カナ.Text))
			If Trim(gstr検索カナ氏名) = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "カナ氏名が不正です。正しく入力して下さい。"
				imtxt_カナ.Focus()
				Exit Sub
			End If
			
			If imdte_生年月日.Value Is Nothing Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				imdte_生年月日.Focus()
				Exit Sub
			Else
				' Both dates are formatted as zero-padded yyyy/MM/dd, so plain string comparison
				' orders them by date; for example, "2030/01/05" > "2024/12/31". A birth date of
				' today is accepted.
				If VB6Format(imdte_生年月日.Value, "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "生年月日には未来日付を入力しないで下さい。"
					imdte_生年月日.Focus()
					Exit Sub
				End If
			End If
			
			
			If cbo_所属.SelectedIndex = -1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				cbo_所属.Focus()
				Exit Sub
			End If
			
			If cbo_職業.SelectedIndex = -1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				cbo_職業.Focus()
				Exit Sub
			End If
			
			If cbo_就業形態.SelectedIndex = -1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				cbo_就業形態.Focus()
				Exit Sub
			End If
			
			' The duplicate lookup runs only when fbln団員番号変更 is True.
			If fbln団員番号変更 = True Then
				
				Try
					
					' db is created on first use and then kept for later calls. A failed connect
					' is reported through gs_システムエラー処理.
					If db Is Nothing Then
						db = New MdbAccess
						If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
							gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
						End If
					End If
					
					'団員番号重複
					strSQL = "SELECT count(*) as 件数 FROM T_団員 WHERE 消防団コード = " & gstr消防団コード & " AND " & "T_団員.団員番号 = " & CLng(imtxt_団員番号.Text)
					
					' CLng in the SQL throws on non-numeric text. That exception is rethrown to
					' the outer Catch and goes to system-error handling rather than to a field
					' message.
					datRec = db.Query(strSQL)
					
					' Any nonzero count of rows with this 消防団コード and number rejects the entry. The
					' Finally below still disposes the table on this Exit Sub.
					If datRec.Rows(0).Item("件数") <> 0 Then
						Call gs_変更赤色(Me)
						lbl_メッセージ.Text = "団員番号が重複しています。変更して下さい。"
						imtxt_団員番号.Focus()
						Exit Sub
					End If
					
				Catch ex As Exception
					Throw ex
					
				Finally
					If datRec IsNot Nothing Then
						datRec.Dispose()
					End If
					datRec = Nothing
				End Try
				
			End If
			
			' Only the exact text 999999 is refused by this test.
			If imtxt_団員番号.Text = "999999" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "団員番号には999999未満の数字を入力して下さい。"
				imtxt_団員番号.Focus()
				Exit Sub
			End If
			
			'登録確認
			intボタン確認 = MsgBox("登録してもよろしいですか？", VB.MsgBoxStyle.Question + VB.MsgBoxStyle.YesNo, "新退職報償金システム")
			
			' Nothing has been written yet, so answering No leaves the database unchanged.
			If intボタン確認 = VB.MsgBoxResult.No Then
				Exit Sub
			Else
				
				' The form stays disabled during the save. The outer Finally restores the cursor
				' and re-enables the form on every exit, including each Exit Sub inside the nested
				' Try.
				Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				Me.Enabled = False
				
				Try
					
					If db Is Nothing Then
						db = New MdbAccess
						If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
							gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
						End If
					End If
					
					' True appends a new member row; False edits the existing row whose 内部番号 is
					' gstr内部番号.
					If gbln個人新規 = True Then
						
						' Filtering on 内部番号 = 999999 yields a DataTable with the columns of T_団員,
						' and the new row is appended to it.
						strSQL = "SELECT *FROM T_団員 WHERE 内部番号 = 999999"
						datRec = db.Query(strSQL)
						
						' Rows.Add() with no values appends a blank row, so Count - 1 is its
						' index: 0 when the filter matched nothing, and 1 if it matched one row.
						datRec.Rows.Add()
						Dim i As Integer = datRec.Rows.Count - 1
						
						datRec.Rows(i).Item("消防団コード") = gstr消防団コード
						datRec.Rows(i).Item("団員番号") = imtxt_団員番号.Text
						datRec.Rows(i).Item("氏名") = Trim(imtxt_氏名.Text)
						datRec.Rows(i).Item("カナ氏名") = Trim(imtxt_カナ.Text)
						
						' Recomputes the search kana into gstr検索カナ氏名; this is the same value the
						' validation checked.
						Call gs_検索カナ氏名(Trim(imtxt_カナ.Text))
						datRec.Rows(i).Item("検索カナ氏名") = gstr検索カナ氏名
						' 性別 is True only when the first option is checked, so an unchecked pair
						' saves False.
						If _opt_性別_0.Checked Then
							datRec.Rows(i).Item("性別") = True
						Else
							datRec.Rows(i).Item("性別") = False
						End If
						
						If imdte_生年月日.Value IsNot Nothing Then
							' The birth date is stored as a yyyy/MM/dd string rather than as a
							' Date value.
							datRec.Rows(i).Item("生年月日") = VB6Format(imdte_生年月日.Value, "yyyy/MM/dd")
						Else
							datRec.Rows(i).Item("生年月日") = System.DBNull.Value
						End If
						
						' Emptiness is tested on the mask control's Value, but the trimmed Text is
						' what gets saved. Blank optional fields here and below are stored as
						' DBNull, not as empty strings.
						If immsk_郵便番号.Value <> "" Then
							datRec.Rows(i).Item("郵便番号") = Trim(immsk_郵便番号.Text)
						Else
							datRec.Rows(i).Item("郵便番号") = System.DBNull.Value
						End If
						
						If Trim(_imtxt_住所_0.Text) <> "" Then
							datRec.Rows(i).Item("住所1") = Trim(_imtxt_住所_0.Text)
						Else
							datRec.Rows(i).Item("住所1") = System.DBNull.Value
						End If
						
						If Trim(_imtxt_住所_1.Text) <> "" Then
							datRec.Rows(i).Item("住所2") = Trim(_imtxt_住所_1.Text)
						Else
							datRec.Rows(i).Item("住所2") = System.DBNull.Value
						End If
						
						If Trim(imtxt_電話自宅.Text) <> "" Then
							datRec.Rows(i).Item("電話自宅") = Trim(imtxt_電話自宅.Text)
						Else
							datRec.Rows(i).Item("電話自宅") = System.DBNull.Value
						End If
						
						If Trim(imtxt_勤務先名.Text) <> "" Then
							datRec.Rows(i).Item("勤務先名") = Trim(imtxt_勤務先名.Text)
						Else
							datRec.Rows(i).Item("勤務先名") = System.DBNull.Value
						End If
						
						If _opt_勤務地_0.Checked Then
							datRec.Rows(i).Item("勤務地区分フラグ") = True
						Else
							datRec.Rows(i).Item("勤務地区分フラグ") = False
						End If
						
						If Trim(imtxt_電話勤務.Text) <> "" Then
							datRec.Rows(i).Item("電話勤務先") = Trim(imtxt_電話勤務.Text)
						Else
							datRec.Rows(i).Item("電話勤務先") = System.DBNull.Value
						End If
						
						' Takes characters 1-2, 4-5 and 7-8 of the combo text and skips positions
						' 3 and 6; for example, "01-02-03 …" gives "010203". Shorter text yields a
						' shorter code.
						datRec.Rows(i).Item("所属コード") = VB.Left(cbo_所属.Text, 2) & Mid(cbo_所属.Text, 4, 2) & Mid(cbo_所属.Text, 7, 2)
						' 職業コード is the first two characters of the combo text and 就業形態コード is the
						' first character, so each combo item must begin with its code.
						datRec.Rows(i).Item("職業コード") = VB.Left(cbo_職業.Text, 2)
						datRec.Rows(i).Item("就業形態コード") = VB.Left(cbo_就業形態.Text, 1)
						' 入団年月日 is set to today only on insert. The update path keeps the stored
						' date and checks the birth date against it.
						datRec.Rows(i).Item("入団年月日") = Today
						
						
						If Trim(imtxt_メモ.Text) <> "" Then
							datRec.Rows(i).Item("メモ") = Trim(imtxt_メモ.Text)
						Else
							datRec.Rows(i).Item("メモ") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ2.Text) <> "" Then
							datRec.Rows(i).Item("メモ2") = Trim(imtxt_メモ2.Text)
						Else
							datRec.Rows(i).Item("メモ2") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ3.Text) <> "" Then
							datRec.Rows(i).Item("メモ3") = Trim(imtxt_メモ3.Text)
						Else
							datRec.Rows(i).Item("メモ3") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ4.Text) <> "" Then
							datRec.Rows(i).Item("メモ4") = Trim(imtxt_メモ4.Text)
						Else
							datRec.Rows(i).Item("メモ4") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ5.Text) <> "" Then
							datRec.Rows(i).Item("メモ5") = Trim(imtxt_メモ5.Text)
						Else
							datRec.Rows(i).Item("メモ5") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ6.Text) <> "" Then
							datRec.Rows(i).Item("メモ6") = Trim(imtxt_メモ6.Text)
						Else
							datRec.Rows(i).Item("メモ6") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ7.Text) <> "" Then
							datRec.Rows(i).Item("メモ7") = Trim(imtxt_メモ7.Text)
						Else
							datRec.Rows(i).Item("メモ7") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ8.Text) <> "" Then
							datRec.Rows(i).Item("メモ8") = Trim(imtxt_メモ8.Text)
						Else
							datRec.Rows(i).Item("メモ8") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ9.Text) <> "" Then
							datRec.Rows(i).Item("メモ9") = Trim(imtxt_メモ9.Text)
						Else
							datRec.Rows(i).Item("メモ9") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ10.Text) <> "" Then
							datRec.Rows(i).Item("メモ10") = Trim(imtxt_メモ10.Text)
						Else
							datRec.Rows(i).Item("メモ10") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ11.Text) <> "" Then
							datRec.Rows(i).Item("メモ11") = Trim(imtxt_メモ11.Text)
						Else
							datRec.Rows(i).Item("メモ11") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ12.Text) <> "" Then
							datRec.Rows(i).Item("メモ12") = Trim(imtxt_メモ12.Text)
						Else
							datRec.Rows(i).Item("メモ12") = System.DBNull.Value
						End If
						
						If Trim(imtxt_金融機関コード.Text) <> "" Then
							' The bank code is normalised, converted with CInt and zero-padded to
							' four digits, so "12" becomes "0012"; the padded text is written back
							' to the control as well. Non-numeric input makes CInt throw into the
							' Catch below.
							imtxt_金融機関コード.Text = VB6Format(CInt(StuffChangingLine(imtxt_金融機関コード.Text)), "0000")
							datRec.Rows(i).Item("金融機関コード") = Trim(imtxt_金融機関コード.Text)
						Else
							datRec.Rows(i).Item("金融機関コード") = System.DBNull.Value
						End If
						
						If Trim(imtxt_金融機関名称.Text) <> "" Then
							datRec.Rows(i).Item("金融機関名称") = Trim(imtxt_金融機関名称.Text)
							
						Else
							datRec.Rows(i).Item("金融機関名称") = System.DBNull.Value
						End If
						
						If Trim(imtxt_支店コード.Text) <> "" Then
							' Branch codes are padded to three digits the same way, so "5" becomes
							' "005".
							imtxt_支店コード.Text = VB6Format(CInt(StuffChangingLine(imtxt_支店コード.Text)), "000")
							datRec.Rows(i).Item("支店コード") = Trim(imtxt_支店コード.Text)
						Else
							datRec.Rows(i).Item("支店コード") = System.DBNull.Value
						End If
						
						If Trim(imtxt_支店名称.Text) <> "" Then
							datRec.Rows(i).Item("支店名称") = Trim(imtxt_支店名称.Text)
						Else
							datRec.Rows(i).Item("支店名称") = System.DBNull.Value
						End If
						
						If cbo_預金種目.SelectedIndex <> -1 Then
							' The stored 預金種目 is looked up in hash預金種目 by the selected index, not
							' taken from the displayed text.
							datRec.Rows(i).Item("預金種目") = hash預金種目.Item(cbo_預金種目.SelectedIndex)
						Else
							datRec.Rows(i).Item("預金種目") = System.DBNull.Value
						End If
						
						If Trim(imtxt_口座番号.Text) <> "" Then
							' Account numbers are padded to seven digits, so "1234" becomes
							' "0001234".
							imtxt_口座番号.Text = VB6Format(CInt(StuffChangingLine(imtxt_口座番号.Text)), "0000000")
							datRec.Rows(i).Item("口座番号") = Trim(imtxt_口座番号.Text)
						Else
							datRec.Rows(i).Item("口座番号") = System.DBNull.Value
						End If
						
						If Trim(imtxt_口座名義人.Text) <> "" Then
							datRec.Rows(i).Item("口座名義人名") = Trim(imtxt_口座名義人.Text)
						Else
							datRec.Rows(i).Item("口座名義人名") = System.DBNull.Value
						End If
						
						
						If Trim(imtxt_団員遺族代表者名.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族代表者名") = Trim(imtxt_団員遺族代表者名.Text)
						Else
							datRec.Rows(i).Item("団員遺族代表者名") = System.DBNull.Value
						End If
						
						If Trim(immsk_団員遺族郵便番号.Value) <> "" Then
							datRec.Rows(i).Item("団員遺族郵便番号") = Trim(immsk_団員遺族郵便番号.Text)
						Else
							datRec.Rows(i).Item("団員遺族郵便番号") = System.DBNull.Value
						End If
						
						If Trim(imtxt_団員遺族住所1.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族住所1") = Trim(imtxt_団員遺族住所1.Text)
						Else
							datRec.Rows(i).Item("団員遺族住所1") = System.DBNull.Value
						End If
						
						If Trim(imtxt_団員遺族住所2.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族住所2") = Trim(imtxt_団員遺族住所2.Text)
						Else
							datRec.Rows(i).Item("団員遺族住所2") = System.DBNull.Value
						End If
						
						'ここは変わる
						datRec.Rows(i).Item("銀杯支給区分コード") = 0 '現在のところ0
						' 銀杯支給区分コード, set just above, is assigned only on insert, so an update
						' leaves the stored value unchanged.
						datRec.Rows(i).Item("更新年月日") = Today
						
						' Only the single new row is written through SetTable inside the
						' transaction.
						db.BeginTransaction()
						
						db.SetTable(datRec, "T_団員", 0, "")
						
						db.Commit()
						
						' Reads back the new record's number as the highest 内部番号 in all of T_団員,
						' not filtered by 消防団コード. This relies on the new row receiving the largest
						' number.
						strSQL = "SELECT max(内部番号) as 番号 FROM T_団員 "
						datRec = db.Query(strSQL)
						
						' The global gstr内部番号 is what the update branch uses to find this record
						' on later saves.
						gstr内部番号 = datRec.Rows(0).Item("番号")
						
						Call gs_変更灰色(Me)
						lbl_メッセージ.Text = "登録しました。"
						gbln変更 = False
						' Clearing gbln個人新規 makes the next press of this button take the update
						' branch for the row just created.
						gbln個人新規 = False
						
						MsgBox("階級情報も登録して下さい。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "新退職報償金システム")
						
						' Invokes the cmd_階級情報 click handler directly, as the message just shown
						' asks the user to do.
						Call cmd_階級情報_Click(cmd_階級情報, New System.EventArgs())
						
					Else
						
						' gstr内部番号 is concatenated into the SQL as it is. If no row comes back,
						' Count - 1 is -1, and the row access below throws into the Catch.
						strSQL = "SELECT *FROM T_団員 WHERE T_団員.内部番号 = " + gstr内部番号
						datRec = db.Query(strSQL)
						
						Dim j As Integer = datRec.Rows.Count - 1
						
						' A birth date later than the stored 入団年月日 is refused, using the same
						' string comparison as above. This runs before BeginTransaction, so
						' nothing has been written.
						If VB6Format(imdte_生年月日.Value, "yyyy/MM/dd") > VB6Format(datRec.Rows(j).Item("入団年月日"), "yyyy/MM/dd") Then
							
							Call gs_変更赤色(Me)
							lbl_メッセージ.Text = "生年月日には入団年月日よりも前の日付を入力して下さい。"
							imdte_生年月日.Focus()
							Exit Sub
							
						End If
						
						' The same row is queried again into a fresh table that receives the
						' edits.
						strSQL = "SELECT *FROM T_団員 WHERE T_団員.内部番号 = " + gstr内部番号
						datRec = db.Query(strSQL)
						
						Dim i As Integer = datRec.Rows.Count - 1
						datRec.Rows(i).Item("消防団コード") = gstr消防団コード
						datRec.Rows(i).Item("団員番号") = imtxt_団員番号.Text
						datRec.Rows(i).Item("氏名") = Trim(imtxt_氏名.Text)
						datRec.Rows(i).Item("カナ氏名") = Trim(imtxt_カナ.Text)
						
						Call gs_検索カナ氏名(Trim(imtxt_カナ.Text))
						datRec.Rows(i).Item("検索カナ氏名") = gstr検索カナ氏名
						If _opt_性別_0.Checked Then
							datRec.Rows(i).Item("性別") = True
						Else
							datRec.Rows(i).Item("性別") = False
						End If
						
						
						If imdte_生年月日.Value IsNot Nothing Then
							datRec.Rows(i).Item("生年月日") = VB6Format(imdte_生年月日.Value, "yyyy/MM/dd")
						Else
							datRec.Rows(i).Item("生年月日") = System.DBNull.Value
						End If
						
						' Unlike the insert branch, the masked postal text is stored here without
						' Trim.
						If immsk_郵便番号.Value <> "" Then
							datRec.Rows(i).Item("郵便番号") = immsk_郵便番号.Text
						Else
							datRec.Rows(i).Item("郵便番号") = System.DBNull.Value
						End If
						
						If Trim(_imtxt_住所_0.Text) <> "" Then
							datRec.Rows(i).Item("住所1") = Trim(_imtxt_住所_0.Text)
						Else
							datRec.Rows(i).Item("住所1") = System.DBNull.Value
						End If
						
						If Trim(_imtxt_住所_1.Text) <> "" Then
							datRec.Rows(i).Item("住所2") = Trim(_imtxt_住所_1.Text)
						Else
							datRec.Rows(i).Item("住所2") = System.DBNull.Value
						End If
						
						If Trim(imtxt_電話自宅.Text) <> "" Then
							datRec.Rows(i).Item("電話自宅") = Trim(imtxt_電話自宅.Text)
						Else
							datRec.Rows(i).Item("電話自宅") = System.DBNull.Value
						End If
						
						If Trim(imtxt_勤務先名.Text) <> "" Then
							datRec.Rows(i).Item("勤務先名") = Trim(imtxt_勤務先名.Text)
						Else
							datRec.Rows(i).Item("勤務先名") = System.DBNull.Value
						End If
						
						If _opt_勤務地_0.Checked Then
							datRec.Rows(i).Item("勤務地区分フラグ") = True
						Else
							datRec.Rows(i).Item("勤務地区分フラグ") = False
						End If
						
						If Trim(imtxt_電話勤務.Text) <> "" Then
							datRec.Rows(i).Item("電話勤務先") = Trim(imtxt_電話勤務.Text)
						Else
							datRec.Rows(i).Item("電話勤務先") = System.DBNull.Value
						End If
						
						datRec.Rows(i).Item("所属コード") = VB.Left(cbo_所属.Text, 2) & Mid(cbo_所属.Text, 4, 2) & Mid(cbo_所属.Text, 7, 2)
						datRec.Rows(i).Item("職業コード") = VB.Left(cbo_職業.Text, 2)
						' This branch does not assign 入団年月日 or 銀杯支給区分コード, so their stored values
						' are kept.
						datRec.Rows(i).Item("就業形態コード") = VB.Left(cbo_就業形態.Text, 1)
						
						If Trim(imtxt_メモ.Text) <> "" Then
							datRec.Rows(i).Item("メモ") = Trim(imtxt_メモ.Text)
						Else
							datRec.Rows(i).Item("メモ") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ2.Text) <> "" Then
							datRec.Rows(i).Item("メモ2") = Trim(imtxt_メモ2.Text)
						Else
							datRec.Rows(i).Item("メモ2") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ3.Text) <> "" Then
							datRec.Rows(i).Item("メモ3") = Trim(imtxt_メモ3.Text)
						Else
							datRec.Rows(i).Item("メモ3") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ4.Text) <> "" Then
							datRec.Rows(i).Item("メモ4") = Trim(imtxt_メモ4.Text)
						Else
							datRec.Rows(i).Item("メモ4") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ5.Text) <> "" Then
							datRec.Rows(i).Item("メモ5") = Trim(imtxt_メモ5.Text)
						Else
							datRec.Rows(i).Item("メモ5") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ6.Text) <> "" Then
							datRec.Rows(i).Item("メモ6") = Trim(imtxt_メモ6.Text)
						Else
							datRec.Rows(i).Item("メモ6") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ7.Text) <> "" Then
							datRec.Rows(i).Item("メモ7") = Trim(imtxt_メモ7.Text)
						Else
							datRec.Rows(i).Item("メモ7") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ8.Text) <> "" Then
							datRec.Rows(i).Item("メモ8") = Trim(imtxt_メモ8.Text)
						Else
							datRec.Rows(i).Item("メモ8") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ9.Text) <> "" Then
							datRec.Rows(i).Item("メモ9") = Trim(imtxt_メモ9.Text)
						Else
							datRec.Rows(i).Item("メモ9") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ10.Text) <> "" Then
							datRec.Rows(i).Item("メモ10") = Trim(imtxt_メモ10.Text)
						Else
							datRec.Rows(i).Item("メモ10") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ11.Text) <> "" Then
							datRec.Rows(i).Item("メモ11") = Trim(imtxt_メモ11.Text)
						Else
							datRec.Rows(i).Item("メモ11") = System.DBNull.Value
						End If
						
						If Trim(imtxt_メモ12.Text) <> "" Then
							datRec.Rows(i).Item("メモ12") = Trim(imtxt_メモ12.Text)
						Else
							datRec.Rows(i).Item("メモ12") = System.DBNull.Value
						End If
						
						' Uses the same four-, three- and seven-digit padding as the insert
						' branch, and also writes the padded values back to the controls.
						If Trim(imtxt_金融機関コード.Text) <> "" Then
							imtxt_金融機関コード.Text = VB6Format(CInt(StuffChangingLine(imtxt_金融機関コード.Text)), "0000")
							datRec.Rows(i).Item("金融機関コード") = Trim(imtxt_金融機関コード.Text)
						Else
							datRec.Rows(i).Item("金融機関コード") = System.DBNull.Value
						End If
						
						If Trim(imtxt_金融機関名称.Text) <> "" Then
							datRec.Rows(i).Item("金融機関名称") = Trim(imtxt_金融機関名称.Text)
							
						Else
							datRec.Rows(i).Item("金融機関名称") = System.DBNull.Value
						End If
						
						If Trim(imtxt_支店コード.Text) <> "" Then
							imtxt_支店コード.Text = VB6Format(CInt(StuffChangingLine(imtxt_支店コード.Text)), "000")
							datRec.Rows(i).Item("支店コード") = Trim(imtxt_支店コード.Text)
						Else
							datRec.Rows(i).Item("支店コード") = System.DBNull.Value
						End If
						
						If Trim(imtxt_支店名称.Text) <> "" Then
							datRec.Rows(i).Item("支店名称") = Trim(imtxt_支店名称.Text)
						Else
							datRec.Rows(i).Item("支店名称") = System.DBNull.Value
						End If
						
						If cbo_預金種目.SelectedIndex <> -1 Then
							datRec.Rows(i).Item("預金種目") = hash預金種目.Item(cbo_預金種目.SelectedIndex)
						Else
							datRec.Rows(i).Item("預金種目") = System.DBNull.Value
						End If
						
						If Trim(imtxt_口座番号.Text) <> "" Then
							imtxt_口座番号.Text = VB6Format(CInt(StuffChangingLine(imtxt_口座番号.Text)), "0000000")
							datRec.Rows(i).Item("口座番号") = Trim(imtxt_口座番号.Text)
						Else
							datRec.Rows(i).Item("口座番号") = System.DBNull.Value
						End If
						
						If Trim(imtxt_口座名義人.Text) <> "" Then
							datRec.Rows(i).Item("口座名義人名") = Trim(imtxt_口座名義人.Text)
						Else
							datRec.Rows(i).Item("口座名義人名") = System.DBNull.Value
						End If
						
						
						If Trim(imtxt_団員遺族代表者名.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族代表者名") = Trim(imtxt_団員遺族代表者名.Text)
						Else
							datRec.Rows(i).Item("団員遺族代表者名") = System.DBNull.Value
						End If
						
						If Trim(immsk_団員遺族郵便番号.Value) <> "" Then
							datRec.Rows(i).Item("団員遺族郵便番号") = Trim(immsk_団員遺族郵便番号.Text)
						Else
							datRec.Rows(i).Item("団員遺族郵便番号") = System.DBNull.Value
						End If
						
						If Trim(imtxt_団員遺族住所1.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族住所1") = Trim(imtxt_団員遺族住所1.Text)
						Else
							datRec.Rows(i).Item("団員遺族住所1") = System.DBNull.Value
						End If
						
						If Trim(imtxt_団員遺族住所2.Text) <> "" Then
							datRec.Rows(i).Item("団員遺族住所2") = Trim(imtxt_団員遺族住所2.Text)
						Else
							datRec.Rows(i).Item("団員遺族住所2") = System.DBNull.Value
						End If
						
						datRec.Rows(i).Item("更新年月日") = Today
						
						
						' The T_団員 update and the T_請求対象者 change below share one transaction, so a
						' failure in either rolls both back.
						db.BeginTransaction()
						
						db.SetTable(datRec, "T_団員", 0, "")
						
						' Copies the possibly changed 団員番号 into T_請求対象者. Only the last returned
						' row is updated, and when no row is returned nothing is written.
						strSQL = "SELECT *FROM T_請求対象者 WHERE T_請求対象者.内部番号 = " + gstr内部番号
						datRec = db.Query(strSQL)
						
						If datRec.Rows.Count <> 0 Then
							
							i = datRec.Rows.Count - 1
							datRec.Rows(i).Item("団員番号") = imtxt_団員番号.Text
							db.SetTable(datRec, "T_請求対象者", 0, "")
							
						End If
						
						db.Commit()
						
						Call gs_変更灰色(Me)
						lbl_メッセージ.Text = "登録しました。"
						gbln変更 = False
						
						' After an update the screen is locked. The number field and the inputs
						' handled by fs_使用不可 are disabled, and of these buttons only cmd_新規 stays
						' enabled.
						imtxt_団員番号.Enabled = False
						
						Call fs_使用不可()
						
						cmd_登録.Enabled = False
						cmd_削除.Enabled = False
						cmd_メモ詳細.Enabled = False
						gbln個人新規 = False
						cmd_新規.Enabled = True
						cmd_口座情報.Enabled = False
						
						
					End If
					
				Catch ex As Exception
					' Any failure in either branch calls RollBack and rethrows, so the outer Catch
					' reports it. The Finally disposes whatever table datRec last held.
					db.RollBack()
					Throw ex
				Finally
					If datRec IsNot Nothing Then
						datRec.Dispose()
					End If
					datRec = Nothing
				End Try
				
			End If
		Catch ex As Exception
			' Validation failures exit before reaching this point. Exceptions from conversions
			' such as CInt and CLng, or from database calls, are reported here with the method
			' name taken from ex.TargetSite.
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try
		
	End Sub
	
End Class
