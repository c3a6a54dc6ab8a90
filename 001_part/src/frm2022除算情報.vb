''' <summary>
''' Edits one deduction-period record in T_除算情報. The record is identified by the shared 内部番号 and the
''' original start date held in gstr自除算年月日, and the form inserts, updates or deletes it. Load fills
''' the reason combo from T_除算理由コード and keeps hash除算理由 mapping each combo position to its code. The
''' screen then starts blank when gbln新規 is set, or is filled from the stored row otherwise. The 仮登録
''' and 削除 buttons validate, confirm, write inside a transaction on a fresh connection, set the
''' shared flags and close the form. Any edit of the dates or reason sets gbln変更, which 戻る checks
''' before closing, while the window's own close command is refused.
''' </summary>
Friend Class frm2022除算情報
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Maps each combo position to its reason code, with key -1 mapped to an empty string; it is
	''' built in Load in the same order the items are added, so fs_変更設定 can turn a stored code back
	''' into a SelectedIndex.
	''' </summary>
	Private hash除算理由 As Hashtable
	
	
	''' <summary>
	''' Every key event the form receives is handed to the shared hard-copy routine; errors are
	''' reported under the screen name in lbl_処理名 together with the failing method name.
	''' </summary>
	Private Sub frm2022除算情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			
			'機能：キープレビューキーイベント
			'   ：ハードコピーファンクションを起動する
			
			'ハードコピー処理
			gs_ハードコピー処理(eventArgs)
			
		Catch Ex As Exception
			
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	''' <summary>
	''' Builds a new T_除算情報 row from the screen and writes it through SetTable; the caller opens the
	''' transaction and commits or rolls back, so errors are only rethrown here and the DataTable is
	''' disposed in Finally whatever the outcome.
	''' </summary>
	Private Sub fs_追加処理(ByRef db As MdbAccess)
		
		'処理事項:追加処理
		
		'使用例  :Call fs_追加処理(db)
		
		'パラメタ説明
		'db     : データベースアクセスのクラス(MdbAccess)
		
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		Dim X As Integer
		
		Try
			Try
				
				'除算情報テーブルのスキーマを取得
				strSQL = "SELECT * FROM T_除算情報 WHERE T_除算情報.内部番号 = " & 999999
				' The 内部番号 = 999999 filter only serves to get a table with the T_除算情報 columns;
				' whatever rows come back, the appended row is the last one, which X points at.
				DBDT = db.Query(strSQL)
				
				With DBDT
					.Rows.Add()
					'テーブル更新値を設定する
					X = .Rows.Count - 1
					.Rows(X).Item("内部番号") = gstr内部番号
					' Combo text is built in Load as a two-digit code, then ':' and the name, so
					' for '03:...' Left gives '03' and CInt stores 3.
					.Rows(X).Item("除算理由コード") = CInt(Microsoft.VisualBasic.Left(cbo_除算理由.Text, 2))
					.Rows(X).Item("自除算年月日") = VB6Format(_imdte_除算期間_0.Value, "yyyy/MM/dd")
					' An empty end date is stored as DBNull, so the row has no end date.
					If _imdte_除算期間_1.Value IsNot Nothing Then
						.Rows(X).Item("至除算年月日") = VB6Format(_imdte_除算期間_1.Value, "yyyy/MM/dd")
					Else
						.Rows(X).Item("至除算年月日") = System.DBNull.Value
					End If
					.Rows(X).Item("更新年月日") = Today
				End With
				
				'更新実行（テーブルのInsert）
				db.SetTable(DBDT, "T_除算情報", 0, "")
				
			Catch Ex As Exception
				Throw Ex
			Finally
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
		Catch Ex As Exception
			Throw Ex
		End Try
	End Sub
	
	
	
	''' <summary>
	''' Rewrites the row found by the original key (内部番号 plus the start date in gstr自除算年月日, not the
	''' one on screen), so an edited start date replaces the old value in that same row; it relies
	''' on the caller's transaction and rethrows errors.
	''' </summary>
	Private Sub fs_変更処理(ByRef db As MdbAccess)
		
		'処理事項:変更処理
		
		'使用例  :Call fs_変更処理(db)
		
		'パラメタ説明
		'db     : データベースアクセスのクラス(MdbAccess)
		
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		Dim X As Integer
		
		Try
			Try
				
				' gstr自除算年月日 is kept in Japanese era form 'gee/MM/dd' and is converted to M/d/yyyy
				' for the #...# date literal.
				strSQL = "SELECT * FROM T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号 & " AND T_除算情報.自除算年月日 = #" & UnJpnFormat(gstr自除算年月日, "gee/MM/dd", "M/d/yyyy") & "#"
				DBDT = db.Query(strSQL)
				
				' The last matching row is edited; if nothing matches, X is -1 and the row access
				' throws, which reaches the caller's rollback.
				X = DBDT.Rows.Count - 1
				
				'テーブル更新値を設定する
				With DBDT.Rows(X)
					.Item("自除算年月日") = VB6Format(_imdte_除算期間_0.Value, "yyyy/MM/dd")
					If _imdte_除算期間_1.Value IsNot Nothing Then
						.Item("至除算年月日") = VB6Format(_imdte_除算期間_1.Value, "yyyy/MM/dd")
					Else
						.Item("至除算年月日") = System.DBNull.Value
					End If
					.Item("除算理由コード") = Microsoft.VisualBasic.Left(cbo_除算理由.Text, 2)
					.Item("更新年月日") = Today
				End With
				
				'更新実行（テーブルのUpdate）
				db.SetTable(DBDT, "T_除算情報", 0, "")
				
			Catch Ex As Exception
				Throw Ex
			Finally
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
		Catch Ex As Exception
			Throw Ex
		End Try
	End Sub
	
	
	''' <summary>
	''' Returns True only when every check passes. The checks run in order, and the first failure
	''' paints the form red, shows its message, moves focus to the offending control and returns
	''' False. Any exception is reported and also yields False.
	''' </summary>
	Private Function ff_エラーチェック() As Object
		
		'処理事項:エラーチェック
		
		'使用例  :ff_エラーチェック()
		
		Try
			
			ff_エラーチェック = True
			
			'＊＊＊＊＊＊＊＊＊＊＊＊＊＊
			'   自除算年月日が正しいか
			'＊＊＊＊＊＊＊＊＊
			If _imdte_除算期間_0.Value Is Nothing Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "自除算期間を入力して下さい。"
				ff_エラーチェック = False
				Me._imdte_除算期間_0.Focus()
				Exit Function
			End If
			
			'＊＊＊＊＊＊＊＊＊＊＊＊＊＊
			'   自除算年月日・至除算年月日の妥当性
			'＊＊＊＊＊＊＊＊＊
			If _imdte_除算期間_1.Value IsNot Nothing Then
				' Only the date parts are compared, so equal start and end dates pass.
				If CDate(_imdte_除算期間_0.Value).Date > CDate(_imdte_除算期間_1.Value).Date Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "除算期間の範囲指定を正しく入力して下さい。"
					ff_エラーチェック = False
					Me._imdte_除算期間_0.Focus()
					Exit Function
				End If
			End If
			
			'＊＊＊＊＊＊＊＊＊＊＊＊＊＊
			' 除算理由が選択されているか
			'＊＊＊＊＊＊＊＊＊
			If cbo_除算理由.SelectedIndex = -1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "除算理由を入力して下さい。"
				ff_エラーチェック = False
				Me.cbo_除算理由.Focus()
				Exit Function
			End If
			
			'除算理由が'8'の時、除算期間が一年未満になっているか 【勤続年数変更対応】
			If _imdte_除算期間_1.Value IsNot Nothing Then
				' Reason 08 requires a period shorter than one year. With a start of 2020/04/01
				' the limit is one year later minus a day, 2021/03/31, so an end of 2021/03/31 or
				' later is rejected and 2021/03/30 passes. Without an end date the check is
				' skipped.
				If Microsoft.VisualBasic.Left(cbo_除算理由.Text, 2) = "08" And CDate(_imdte_除算期間_1.Value).Date >= DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Year, 1, CDate(_imdte_除算期間_0.Value))).Date Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "除算期間が一年以上の時は'8:再入団後一年未満'を選択しないで下さい。"
					ff_エラーチェック = False
					Me.cbo_除算理由.Focus()
					Exit Function
				End If
			End If
			
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
			ff_エラーチェック = False
		End Try
	End Function
	
	
	''' <summary>
	''' Prepares an empty screen for a new record: no dates and the first reason in the list.
	''' </summary>
	Private Sub fs_新規設定()
		
		'処理事項:新規画面設定
		
		'使用例  :Call fs_新規設定()
		
		Try
			
			_imdte_除算期間_0.Value = Nothing
			_imdte_除算期間_1.Value = Nothing
			cbo_除算理由.SelectedIndex = 0               '除算理由
			
		Catch Ex As Exception
			Throw Ex
		End Try
	End Sub
	
	
	''' <summary>
	''' Fills the screen from the stored record: the start date comes from gstr自除算年月日, and the end
	''' date and reason come from the first row of the joined query.
	''' </summary>
	Private Sub fs_変更設定(ByVal db As MdbAccess)
		
		'処理事項:変更時の画面表示
		
		'使用例  :Call fs_変更設定(db)
		
		Dim i As Integer
		Dim flg As Boolean
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		
		Try
			Try
				
				strSQL = "SELECT T_除算情報.*,T_除算理由コード.除算理由名 FROM T_除算情報,T_除算理由コード " & _
					"WHERE T_除算情報.除算理由コード = T_除算理由コード.除算理由コード " & _
					"AND T_除算情報.内部番号 = " & gstr内部番号 & " AND T_除算情報.自除算年月日 = #" & UnJpnFormat(gstr自除算年月日, "gee/MM/dd", "M/d/yyyy") & "#"
				
				'レコードセット取得
				DBDT = db.Query(strSQL)
				
				'自除算
				_imdte_除算期間_0.Value = CDate(JpnFormat(gstr自除算年月日, "gee/MM/dd", "gee/MM/dd"))
				
				'至除算
				If IsDBNullEx(DBDT.Rows(0).Item("至除算年月日")) Then
					_imdte_除算期間_1.Value = Nothing
				Else
					_imdte_除算期間_1.Value = CDate(JpnFormat(DBDT.Rows(0).Item("至除算年月日").ToString, "yyyy/MM/dd", "gee/MM/dd"))
				End If
				
				'除算理由
				i = 0
				flg = False
				' Walks combo positions from 0 and stops at the first whose code in hash除算理由
				' equals the stored code; if none matches, the selection made in Load stays.
				Do Until (i > cbo_除算理由.Items.Count Or flg)
					If hash除算理由.Item(i) = DBDT.Rows(0).Item("除算理由コード") Then
						cbo_除算理由.SelectedIndex = i
						flg = True
					End If
					i = i + 1
				Loop
				
			Catch Ex As Exception
				Throw Ex
			Finally
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
		Catch Ex As Exception
			Throw Ex
		End Try
	End Sub
	
	
	
	Private Sub cbo_除算理由_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_除算理由.SelectedIndexChanged
		Try
			
			'変更フラグを立てる
			gbln変更 = True
			
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	
	
	''' <summary>
	''' Saves the screen: it clears earlier red marks and messages, validates, checks that the start
	''' date is unique for this 内部番号, confirms, then inserts or updates inside a transaction. On
	''' success the form closes; a validation stop or a No answer leaves it open.
	''' </summary>
	Private Sub cmd_仮登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_仮登録.Click
		Dim db As New MdbAccess
		Dim i As Integer
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		
		Try
			'変更した項目を戻す
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'エラーチェック
			If ff_エラーチェック() = False Then Exit Sub
			
			Try
				
				If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_仮登録_Click", True, "")
				End If
				
				'自除算が変わっている場合 or 新規の場合
				If gbln新規 Or UnJpnFormat(gstr自除算年月日, "gee/MM/dd", "yyyy/MM/dd") <> VB6Format(_imdte_除算期間_0.Value, "yyyy/MM/dd") Then
					'他に同じ自除算が無いかチェック
					strSQL = "SELECT 自除算年月日 FROM T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号 & " AND T_除算情報.自除算年月日 = #" & VB6Format(_imdte_除算期間_0.Value, "M/d/yyyy") & "#"
					' Runs only for a new record or when the start date was edited, since an
					' unchanged start date would find the record itself; editing the 2020/04/01
					' record to start on 2020/05/01 looks for another 2020/05/01 row for the same
					' 内部番号.
					DBDT = db.Query(strSQL)
					' A nonzero row count converts to True, so any existing row blocks the save.
					If DBDT.Rows.Count Then
						Call gs_変更赤色(Me)
						lbl_メッセージ.Text = "自除算期間が他の明細と重複しています。修正して下さい。"
						_imdte_除算期間_0.Focus()
						Exit Sub
					End If
				End If
				
				i = MsgBox("仮登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
				' The transaction is opened only after the user agrees, so a No answer leaves
				' nothing to roll back.
				If i = vbNo Then Exit Sub
				'トランザクション開始
				db.BeginTransaction()
				
				If gbln新規 Then
					'追加処理
					Call fs_追加処理(db)
				Else
					'変更処理
					Call fs_変更処理(db)
				End If
				
				Me.Fra_除算.Enabled = False
				cmd_仮登録.Enabled = False
				cmd_削除.Enabled = False
				
				'仮登録フラグをON
				gbln仮登録 = True
				gbln勤務除算変更 = True
				
				'変更フラグをOFF
				gbln変更 = False
				
				cmd_戻る.Focus()
				'入力された項目を変更不可にする
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "仮登録しました。"
				
				'トランザクション完了
				db.Commit()
				
			Catch Ex As Exception
				' A failed write is rolled back and rethrown to the outer handler, which reports
				' it, and Close below is skipped.
				db.RollBack()
				Throw Ex
			Finally
				' Runs on every path out of the inner block, including the early exits after the
				' duplicate check or a No answer.
				db.DisConnect()
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
			
			Me.Close()
			Me.Dispose()
			
		Catch Ex As Exception
			
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	''' <summary>
	''' Deletes the record found by the original key; the start date on screen must still equal
	''' gstr自除算年月日, otherwise the user is told not to change it before deleting.
	''' </summary>
	Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
		Dim db As New MdbAccess
		Dim i As Integer
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		Dim row As DataRow
		
		Try
			'!! 追加 !! 2007/09/04
			'入力された項目を変更不可にする
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			'更新前レコードの請求年月日が表示日付と異なっている場合、
			'現在表示しているデータは削除済みなので注意を促す
			If JpnFormat(gstr自除算年月日, "gee/MM/dd", "gee/MM/dd") <> JpnFormat(_imdte_除算期間_0.Value, "yyyy/MM/dd", "gee/MM/dd") Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "削除する場合、自除算年月日を変更しないで下さい。"
				_imdte_除算期間_0.Focus()
				Exit Sub
			End If
			
			' vbDefaultButton2 makes No the default answer.
			i = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + vbDefaultButton2, "新退職報償金システム")
			If i = vbNo Then Exit Sub
			
			Try
				
				If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_削除_Click", True, "")
				End If
				
				'トランザクション開始
				db.BeginTransaction()
				
				strSQL = "SELECT * FROM T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号 & " AND T_除算情報.自除算年月日 = #" & UnJpnFormat(gstr自除算年月日, "gee/MM/dd", "M/d/yyyy") & "#"
				'レコードセット取得
				DBDT = db.Query(strSQL)
				
				'レコードを削除する
				For Each row In DBDT.Rows
					' Delete on a fetched row only marks it Deleted without removing it from Rows,
					' so the For Each keeps enumerating.
					row.Delete()
				Next
				
				'更新実行（テーブルのUpdate）
				db.SetTable(DBDT, "T_除算情報", 0, "")
				
				cmd_削除.Enabled = False
				cmd_仮登録.Enabled = False
				
				'仮登録を行ったフラグをON
				gbln変更 = False
				gbln仮登録 = True
				gbln勤務除算変更 = True
				
				cmd_戻る.Focus()
				'入力された項目を変更不可にする
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "削除しました。"
				
				'トランザクション完了
				db.Commit()
				
			Catch Ex As Exception
				db.RollBack()
				Throw Ex
			Finally
				db.DisConnect()
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
			
			Me.Close()
			Me.Dispose()
			
		Catch Ex As Exception
			
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	
	Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click
		Dim i As Integer
		
		Try
			'!! 追加 !! 2007/09/04
			'入力された項目を変更不可にする
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			' Unsaved edits raise a confirmation with No as the default; answering No keeps the
			' form open.
			If gbln変更 Then
				i = MsgBox("現在の変更内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + vbDefaultButton2, "新退職報償金システム")
				If i = vbNo Then Exit Sub
				gbln変更 = False
			End If
			
			'フォームを閉じる
			Me.Close()
			Me.Dispose()
			
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	Private Sub frm2022除算情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim db As New MdbAccess
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		Dim row As DataRow
		
		Try
			'フォームの初期化
			Call gs_センターフォーム(Me)
			
			'ヘッダー部の設定
			gs_画面ヘッダー作成(Me)
			
			Try
				
				If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "frm2022除算情報_Load", True, "")
				End If
				
				'除算理由コードテーブルからデータ取得
				'   1.消防団コード
				'   2.除算理由コード <> 9:死亡
				strSQL = "SELECT * FROM T_除算理由コード " & _
					"WHERE 消防団コード = " & gstr消防団コード & " and 除算理由コード <> 9 " & _
					"order by 除算理由コード "
				
				'レコードセット取得
				DBDT = db.Query(strSQL)
				
				'除算理由を設定する
				'(hashテーブルに設定するものを突っ込む)
				hash除算理由 = New Hashtable
				hash除算理由.Add(-1, "")
				For Each row In DBDT.Rows
					' VB6Format pads the code to two digits (3 becomes '03'), which the save
					' methods read back with Left(..., 2).
					cbo_除算理由.Items.Add(VB6Format(CInt(row.Item("除算理由コード")), "00") & ":" & row.Item("除算理由名"))
					'除算理由を設定するときに一緒にhashに入れる
					hash除算理由.Add(cbo_除算理由.Items.Count - 1, row.Item("除算理由コード"))
				Next
				
				' Preselects the first reason; for an existing record fs_変更設定 then moves the
				' selection to the stored code.
				cbo_除算理由.SelectedIndex = 0
				
				If gbln新規 Then
					Call fs_新規設定()
					'データがない場合は削除ボタン使用不可
					cmd_削除.Enabled = False
				Else
					Call fs_変更設定(db)
				End If
				
			Catch Ex As Exception
				Throw Ex
			Finally
				db.DisConnect()
				If Not DBDT Is Nothing Then
					DBDT.Dispose()
				End If
				DBDT = Nothing
			End Try
			
			' Setting the dates and reason above fires the change handlers, which set gbln変更;
			' clearing it here lets an untouched screen close from 戻る without a prompt.
			gbln変更 = False
			
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	''' <summary>
	''' Handles both date fields, so changing either the start or the end date marks the screen as
	''' edited.
	''' </summary>
	Private Sub imdte_除算期間_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _imdte_除算期間_0.ValueChanged, _imdte_除算期間_1.ValueChanged
		Try
			
			'変更フラグを立てる
			gbln変更 = True
			
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	''' <summary>
	''' Refuses the window's close command from the title bar, system menu or Alt+F4. The low four
	''' bits of WParam are masked off before the comparison with SC_CLOSE, and instead of closing, a
	''' message is shown, so the form can only be left through its buttons. Every other message goes
	''' to the base handler.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
			Call gs_変更灰色(Me)
			Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			MyBase.WndProc(m)
		End If
	End Sub
End Class
