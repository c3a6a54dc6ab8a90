' 2.2.3 支給情報: the payment-period dialog (one T_支給情報 row of the current member), opened modally by
' frm2020階級情報's payment buttons. Written for this build from its callers, in the style of frm2021/frm2022.
' New: gstr自勤務年月日 = "" (the retired period is chosen here). Select: gstr自勤務年月日 and gint明細番号 name the row.
Friend Class frm2023支給情報
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Keyed by combo index: the start (自勤務期間) and end (至勤務期間) of each retired service period,
	''' and the rank code of each 請求基礎階級 entry (key 0 is its blank entry; the 支給基礎階級 combo has no
	''' blank, so its index + 1 is the key).
	''' </summary>
	Private hash自勤務期間 As Hashtable
	Private hash至勤務期間 As Hashtable
	Private hash階級コード As Hashtable
	''' <summary>
	''' Set in Load to True when gstr自勤務年月日 is empty. It picks fs_新規設定 or fs_変更設定 on load, and
	''' fs_追加処理 or fs_変更処理 on save.
	''' </summary>
	Private fbln新規 As Boolean
	''' <summary>
	''' Together with fint明細番号 this names the row that ff_支給情報取得 looks for. fs_変更設定 sets both from
	''' the globals; fs_追加処理 sets them from the chosen period and the next free detail number.
	''' </summary>
	Private fdte自勤務年月日 As Date
	Private fint明細番号 As Integer


	Private Sub frm2023支給情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			'ハードコピー処理
			gs_ハードコピー処理(eventArgs)
		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub


	''' <summary>
	''' Both the add and the update path use this, so both store the same columns. Blank optional 請求
	''' fields and dates become DBNull, and dates are stored as yyyy/MM/dd text.
	''' </summary>
	Private Sub fs_画面値設定(ByVal row As DataRow)

		'処理事項:画面の値をテーブルの行に設定する

		row.Item("請求作業日") = If(_imdte_請求作業日.Value Is Nothing, CObj(System.DBNull.Value), VB6Format(_imdte_請求作業日.Value, "yyyy/MM/dd"))
		' Index 0 is the blank entry and -1 is no selection; both store DBNull. Otherwise the
		' hashtable key equals the combo index.
		row.Item("請求基礎階級コード") = If(cbo_請求基礎階級.SelectedIndex < 1, CObj(System.DBNull.Value), hash階級コード.Item(cbo_請求基礎階級.SelectedIndex))
		row.Item("請求年数") = If(imtxt_請求年数.Text = "", CObj(System.DBNull.Value), CInt(imtxt_請求年数.Text))
		row.Item("請求月数") = If(imtxt_請求月数.Text = "", CObj(System.DBNull.Value), CInt(imtxt_請求月数.Text))
		row.Item("請求金額") = If(imtxt_請求金額.Text = "", CObj(System.DBNull.Value), CLng(imtxt_請求金額.Text))
		row.Item("退職報償金支給年月日") = If(_imdte_支給年月日.Value Is Nothing, CObj(System.DBNull.Value), VB6Format(_imdte_支給年月日.Value, "yyyy/MM/dd"))
		' The 支給 combo has no blank entry, so its index is shifted by one: index 0 reads key 1,
		' the first rank code.
		row.Item("支給基礎階級コード") = hash階級コード.Item(cbo_支給基礎階級.SelectedIndex + 1)
		' CInt and CLng of a blank text would throw, so these lines rely on ff_エラーチェック having
		' rejected blanks first.
		row.Item("支給対象年数") = CInt(imtxt_支給年数.Text)
		row.Item("支給対象月数") = CInt(imtxt_支給月数.Text)
		row.Item("支給金額") = CLng(imtxt_支給金額.Text)
		row.Item("更新年月日") = Today
	End Sub


	''' <summary>
	''' Returns the rows of the member's payment records, and the index of the edited one in
	''' the out parameter (-1 when it is not found).
	''' </summary>
	Private Function ff_支給情報取得(ByVal db As MdbAccess, ByRef idx As Integer) As DataTable
		Dim DBDT As DataTable
		Dim i As Integer

		' DataTableSql is given the filter on the current member's 内部番号; the empty last argument
		' is passed as in the other calls.
		DBDT = db.Query("SELECT * FROM T_支給情報")
		Call DataTableSql(DBDT, "内部番号 = " & CLng(gstr内部番号), "")
		' fs_変更処理 indexes Rows with this value directly, so it needs a match; cmd_削除 deletes only
		' when idx is 0 or more.
		idx = -1
		For i = 0 To DBDT.Rows.Count - 1
			' Dates are compared by their Date part, so a stored time of day does not stop a
			' match. If several rows match, the last one wins.
			If CDate(DBDT.Rows(i).Item("自勤務年月日")).Date = fdte自勤務年月日 And CInt(DBDT.Rows(i).Item("明細番号")) = fint明細番号 Then
				idx = i
			End If
		Next
		ff_支給情報取得 = DBDT
	End Function


	Private Sub fs_追加処理(ByRef db As MdbAccess)

		'処理事項:追加処理（明細番号は同じ退職期間の最大＋１）

		Dim DBDT As DataTable = Nothing
		Dim row As DataRow
		Dim idx As Integer

		Try
			' Only the start of the chosen period becomes the row key; its end date is not stored.
			fdte自勤務年月日 = CDate(hash自勤務期間.Item(cbo_退職期間.SelectedIndex)).Date
			fint明細番号 = 0
			' The returned idx is not used here. The table is loaded to find the existing detail
			' numbers and to receive the new row.
			DBDT = ff_支給情報取得(db, idx)
			For Each row In DBDT.Rows
				If CDate(row.Item("自勤務年月日")).Date = fdte自勤務年月日 And CInt(row.Item("明細番号")) > fint明細番号 Then
					fint明細番号 = CInt(row.Item("明細番号"))
				End If
			Next
			' If the period already has details 1 and 3, the loop leaves 3 and the new row gets 4;
			' with no details it gets 1.
			fint明細番号 = fint明細番号 + 1

			row = DBDT.NewRow()
			row.Item("内部番号") = gstr内部番号
			' Stored as yyyy/MM/dd text, like the dates written by fs_画面値設定.
			row.Item("自勤務年月日") = VB6Format(fdte自勤務年月日, "yyyy/MM/dd")
			row.Item("明細番号") = fint明細番号
			row.Item("差額請求フラグ") = False
			Call fs_画面値設定(row)
			DBDT.Rows.Add(row)

			'更新実行（テーブルのInsert）
			db.SetTable(DBDT, "T_支給情報", 0, "")
		Finally
			If Not DBDT Is Nothing Then DBDT.Dispose()
		End Try
	End Sub


	''' <summary>
	''' Reloads the member's rows inside the caller's transaction and rewrites the row named by the
	''' key fields that fs_変更設定 set. SetTable then writes the table back.
	''' </summary>
	Private Sub fs_変更処理(ByRef db As MdbAccess)

		'処理事項:変更処理

		Dim DBDT As DataTable = Nothing
		Dim idx As Integer

		Try
			DBDT = ff_支給情報取得(db, idx)
			Call fs_画面値設定(DBDT.Rows(idx))

			'更新実行（テーブルのUpdate）
			db.SetTable(DBDT, "T_支給情報", 0, "")
		Finally
			If Not DBDT Is Nothing Then DBDT.Dispose()
		End Try
	End Sub


	''' <summary>
	''' Returns True or False. The first failing check sets the message and the focus, and stops.
	''' </summary>
	Private Function ff_エラーチェック() As Boolean
		Dim dte退職 As Date

		ff_エラーチェック = False

		'退職期間が選択されているか
		If cbo_退職期間.SelectedIndex = -1 Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "退職期間を選択して下さい。"
			cbo_退職期間.Focus()
			Exit Function
		End If
		' The end of the chosen period is the retirement date that both date checks below compare
		' against.
		dte退職 = CDate(hash至勤務期間.Item(cbo_退職期間.SelectedIndex)).Date

		'請求作業日は退職年月日以降
		If _imdte_請求作業日.Value IsNot Nothing Then
			If CDate(_imdte_請求作業日.Value).Date < dte退職 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "請求作業日は退職年月日以降の日付を入力して下さい。"
				_imdte_請求作業日.Focus()
				Exit Function
			End If
		End If

		'請求勤務年数と月数はセット
		If (imtxt_請求年数.Text = "") <> (imtxt_請求月数.Text = "") Then
			' Reached only when exactly one of years and months is filled, for example 3 years
			' with blank months. Both blank or both filled passes.
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "請求勤務年数と月数はセットで入力して下さい。"
			imtxt_請求年数.Focus()
			Exit Function
		End If
		' AndAlso skips CInt when months is blank. A blank month only gets here with a blank year,
		' because the pair check above has already run.
		If imtxt_請求月数.Text <> "" AndAlso CInt(imtxt_請求月数.Text) > 11 Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "月数には0～11の数字を入力して下さい。"
			imtxt_請求月数.Focus()
			Exit Function
		End If

		'支給年月日は退職年月日・請求作業日以降
		If _imdte_支給年月日.Value IsNot Nothing Then
			If CDate(_imdte_支給年月日.Value).Date < dte退職 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "支給年月日は退職年月日以降の日付を入力して下さい。"
				_imdte_支給年月日.Focus()
				Exit Function
			End If
			' A payment on the same day as the claim passes; only a strictly earlier date fails.
			If _imdte_請求作業日.Value IsNot Nothing AndAlso CDate(_imdte_支給年月日.Value).Date < CDate(_imdte_請求作業日.Value).Date Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "支給年月日は請求作業日以降の日付を入力して下さい。"
				_imdte_支給年月日.Focus()
				Exit Function
			End If
		End If

		'支給基礎階級・支給勤務年数・支給金額は必須
		If cbo_支給基礎階級.SelectedIndex = -1 Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "支給基礎階級を入力して下さい。"
			cbo_支給基礎階級.Focus()
			Exit Function
		End If
		' Focus goes to whichever field is blank, years first.
		If imtxt_支給年数.Text = "" Or imtxt_支給月数.Text = "" Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "支給勤務年数を入力して下さい。"
			If imtxt_支給年数.Text = "" Then imtxt_支給年数.Focus() Else imtxt_支給月数.Focus()
			Exit Function
		End If
		' The check above guarantees the text is not blank before CInt.
		If CInt(imtxt_支給月数.Text) > 11 Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "月数には0～11の数字を入力して下さい。"
			imtxt_支給月数.Focus()
			Exit Function
		End If
		If imtxt_支給金額.Text = "" Then
			Call gs_変更赤色(Me)
			lbl_メッセージ.Text = "支給金額を入力して下さい。"
			imtxt_支給金額.Focus()
			Exit Function
		End If

		' Reached only when every check passed; each failure has already left the message red and
		' the result False.
		ff_エラーチェック = True
	End Function


	Private Sub fs_新規設定()

		'処理事項:新規画面設定（直近の退職期間を選んでおく）

		cbo_退職期間.SelectedIndex = cbo_退職期間.Items.Count - 1
		_imdte_請求作業日.Value = Nothing
		_imdte_支給年月日.Value = Nothing
		' Index 0 is the blank 請求 rank. The 支給 rank starts unselected, so the user must choose
		' one.
		cbo_請求基礎階級.SelectedIndex = 0
		cbo_支給基礎階級.SelectedIndex = -1
	End Sub


	Private Sub fs_変更設定(ByVal db As MdbAccess)

		'処理事項:変更時の画面表示

		Dim DBDT As DataTable = Nothing
		Dim idx As Integer
		Dim i As Integer

		Try
			' gstr自勤務年月日 holds the period start in era form. It is turned back into a Western date
			' so that it matches the stored key.
			fdte自勤務年月日 = CDate(UnJpnFormat(gstr自勤務年月日, "gee/MM/dd", "yyyy/MM/dd")).Date
			fint明細番号 = gint明細番号
			DBDT = ff_支給情報取得(db, idx)

			'退職期間（変更不可）
			For i = 0 To cbo_退職期間.Items.Count - 1
				' The period is found by its start date. The combo is then disabled so that the
				' row key cannot change during editing.
				If CDate(hash自勤務期間.Item(i)).Date = fdte自勤務年月日 Then cbo_退職期間.SelectedIndex = i
			Next
			cbo_退職期間.Enabled = False

			' idx must point at a row here; fs_変更処理 later reloads the table and finds the same row
			' by the same key.
			With DBDT.Rows(idx)
				_imdte_請求作業日.Value = If(IsDBNullEx(.Item("請求作業日")), Nothing, CType(CDate(.Item("請求作業日")), Date?))
				cbo_請求基礎階級.SelectedIndex = 0
				' The loop starts at 1 to skip the blank entry; a DBNull code leaves the blank
				' entry selected.
				For i = 1 To cbo_請求基礎階級.Items.Count - 1
					If Not IsDBNullEx(.Item("請求基礎階級コード")) AndAlso hash階級コード.Item(i) = .Item("請求基礎階級コード") Then cbo_請求基礎階級.SelectedIndex = i
				Next
				imtxt_請求年数.Text = .Item("請求年数").ToString
				imtxt_請求月数.Text = .Item("請求月数").ToString
				imtxt_請求金額.Text = If(IsDBNullEx(.Item("請求金額")), "", CLng(.Item("請求金額")).ToString)
				_imdte_支給年月日.Value = If(IsDBNullEx(.Item("退職報償金支給年月日")), Nothing, CType(CDate(.Item("退職報償金支給年月日")), Date?))
				cbo_支給基礎階級.SelectedIndex = -1
				' Keys for this combo run from 1 to Count because of the shift by one, so a match
				' at key i selects index i - 1.
				For i = 1 To cbo_支給基礎階級.Items.Count
					If Not IsDBNullEx(.Item("支給基礎階級コード")) AndAlso hash階級コード.Item(i) = .Item("支給基礎階級コード") Then cbo_支給基礎階級.SelectedIndex = i - 1
				Next
				imtxt_支給年数.Text = .Item("支給対象年数").ToString
				imtxt_支給月数.Text = .Item("支給対象月数").ToString
				imtxt_支給金額.Text = If(IsDBNullEx(.Item("支給金額")), "", CLng(.Item("支給金額")).ToString)
			End With
		Finally
			If Not DBDT Is Nothing Then DBDT.Dispose()
		End Try
	End Sub


	Private Sub cmd_仮登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_仮登録.Click
		Dim db As New MdbAccess
		Dim i As Integer

		Try
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			'エラーチェック
			If ff_エラーチェック() = False Then Exit Sub

			i = MsgBox("仮登録してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム")
			If i = vbNo Then Exit Sub

			Try
				If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_仮登録_Click", True, "")
				End If

				'トランザクション開始
				db.BeginTransaction()
				' Add and update share one transaction. Any throw rolls back in the Catch below
				' and is rethrown to the outer handler.
				If fbln新規 Then
					Call fs_追加処理(db)
				Else
					Call fs_変更処理(db)
				End If

				' Editing is locked before Commit because the form closes right after.
				Me.Fra_退職.Enabled = False
				Me.Fra_請求.Enabled = False
				Me.Fra_支給.Enabled = False
				cmd_仮登録.Enabled = False
				cmd_削除.Enabled = False

				'仮登録フラグをON（frm2020の登録で確定、登録せずに離れると元に戻る）
				gbln仮登録 = True
				' Cleared so that 戻る no longer asks about discarding these edits.
				gbln変更 = False

				cmd_戻る.Focus()
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "仮登録しました。"

				'トランザクション完了
				db.Commit()
			Catch Ex As Exception
				db.RollBack()
				Throw Ex
			Finally
				db.DisConnect()
			End Try

			' Reached only after Commit and DisConnect. An error skips the close and leaves the
			' form open with the error report.
			Me.Close()
			Me.Dispose()

		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub


	Private Sub cmd_削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_削除.Click
		Dim db As New MdbAccess
		Dim DBDT As DataTable = Nothing
		Dim idx As Integer
		Dim i As Integer

		Try
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			' The default button is No, so pressing Enter does not delete.
			i = MsgBox("削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + vbDefaultButton2, "新退職報償金システム")
			If i = vbNo Then Exit Sub

			Try
				If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_削除_Click", True, "")
				End If

				'トランザクション開始
				db.BeginTransaction()
				' With no matching row nothing is deleted, but SetTable still runs inside the
				' transaction.
				DBDT = ff_支給情報取得(db, idx)
				If idx >= 0 Then DBDT.Rows(idx).Delete()
				db.SetTable(DBDT, "T_支給情報", 0, "")

				cmd_削除.Enabled = False
				cmd_仮登録.Enabled = False
				gbln変更 = False
				' A deletion is also reported to the caller as a provisional change, like 仮登録.
				gbln仮登録 = True

				cmd_戻る.Focus()
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "削除しました。"

				'トランザクション完了
				db.Commit()
			Catch Ex As Exception
				db.RollBack()
				Throw Ex
			Finally
				db.DisConnect()
				If Not DBDT Is Nothing Then DBDT.Dispose()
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
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			' Asks only when a field changed since load or save; No keeps the form open.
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


	Private Sub frm2023支給情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim db As New MdbAccess
		Dim strSQL As String
		Dim DBDT As DataTable = Nothing
		Dim row As DataRow

		Try
			'フォームの初期化
			Call gs_センターフォーム(Me)

			'ヘッダー部の設定
			gs_画面ヘッダー作成(Me)

			' An empty gstr自勤務年月日 means a new record.
			fbln新規 = (gstr自勤務年月日 = "")

			Try
				If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
					gs_システムエラー処理(Me.lbl_処理名.Text, "frm2023支給情報_Load", True, "")
				End If

				'退職期間（退職にチェックされた勤務情報）
				strSQL = "SELECT 内部番号,自勤務期間,至勤務期間 FROM T_勤務情報 WHERE 退職フラグ <> 0"
				' Only periods flagged as retired are offered. In both hashtables the key is the
				' combo index of the item just added.
				DBDT = db.Query(strSQL)
				Call DataTableSql(DBDT, "内部番号 = " & CLng(gstr内部番号), "至勤務期間")
				hash自勤務期間 = New Hashtable
				hash至勤務期間 = New Hashtable
				For Each row In DBDT.Rows
					cbo_退職期間.Items.Add(JpnFormat(row.Item("自勤務期間"), "yyyy/MM/dd", "gee/MM/dd") & "～" & JpnFormat(row.Item("至勤務期間"), "yyyy/MM/dd", "gee/MM/dd"))
					hash自勤務期間.Add(cbo_退職期間.Items.Count - 1, row.Item("自勤務期間"))
					hash至勤務期間.Add(cbo_退職期間.Items.Count - 1, row.Item("至勤務期間"))
				Next
				DBDT.Dispose()

				'階級コード（請求基礎階級は空欄を先頭に置く）
				strSQL = "SELECT * FROM T_階級コード"
				DBDT = db.Query(strSQL)
				Call DataTableSql(DBDT, "消防団コード = " & CLng(gstr消防団コード), "階級コード", "DESC")
				hash階級コード = New Hashtable
				' The blank 請求 item goes first with key 0 and DBNull. Each rank's key then equals
				' its 請求 index and its 支給 index plus one; for example, the first rank is 請求 index
				' 1, key 1, 支給 index 0.
				cbo_請求基礎階級.Items.Add("")
				hash階級コード.Add(0, System.DBNull.Value)
				For Each row In DBDT.Rows
					cbo_請求基礎階級.Items.Add(VB6Format(CInt(row.Item("階級コード")), "00") & ":" & row.Item("階級名"))
					cbo_支給基礎階級.Items.Add(VB6Format(CInt(row.Item("階級コード")), "00") & ":" & row.Item("階級名"))
					hash階級コード.Add(cbo_請求基礎階級.Items.Count - 1, row.Item("階級コード"))
				Next

				If fbln新規 Then
					Call fs_新規設定()
					'データがない場合は削除ボタン使用不可
					cmd_削除.Enabled = False
				Else
					Call fs_変更設定(db)
				End If
			Finally
				' Runs even when setup throws; fs_変更設定 used this same connection.
				db.DisConnect()
				If Not DBDT Is Nothing Then DBDT.Dispose()
			End Try

			' Setting the values during load raises the change handlers; an untouched form does
			' not ask to discard changes.
			gbln変更 = False

		Catch Ex As Exception
			gs_システムエラー処理(Me.lbl_処理名.Text, Ex.TargetSite.Name, False, "")
		End Try
	End Sub


	''' <summary>
	''' The disabled 退職期間 combo is listed too, because fs_変更設定 sets it during Load.
	''' </summary>
	Private Sub fs_変更あり(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_退職期間.SelectedIndexChanged, cbo_請求基礎階級.SelectedIndexChanged, cbo_支給基礎階級.SelectedIndexChanged, _imdte_請求作業日.ValueChanged, _imdte_支給年月日.ValueChanged, imtxt_請求年数.TextChanged, imtxt_請求月数.TextChanged, imtxt_請求金額.TextChanged, imtxt_支給年数.TextChanged, imtxt_支給月数.TextChanged, imtxt_支給金額.TextChanged
		'変更フラグを立てる
		gbln変更 = True
	End Sub


	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		' Blocks the system close command so the form can be left only through 戻る, which warns
		' about unsaved changes.
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
			' Windows uses the low four bits of wParam internally, so they are masked off before
			' the comparison with SC_CLOSE; a matching message is then dropped.
			Call gs_変更灰色(Me)
			Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			' Every other message, including other system commands, goes to the base window
			' procedure.
			MyBase.WndProc(m)
		End If
	End Sub
End Class
