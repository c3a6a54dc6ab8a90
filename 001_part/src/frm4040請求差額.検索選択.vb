' Runs a member-payment difference screen: a range of member numbers is searched, summed payments
' per work period are listed in the grid, and the chosen row's amount fills the already-paid
' field. The search, select and double-click handlers run in that order, and the buttons are
' switched on and off to enforce it. Printing stamps an optional print date onto the last row of
' T_請求書 in the shared dataset dsRpt and previews the report. fs_配列セット reads the form fields
' flng内部番号 and fdte退職年月日 and fills the global work-period and exclusion arrays, with 1900/01/01
' and 999 marking unused slots. dsRpt is released only when returning to the main menu.
Imports GrapeCity.Win.Editors
Partial Friend Class frm4040請求差額
	Inherits System.Windows.Forms.Form

	'==================================================================================================================================
	'機能：画面の終了
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		Try
			'-------------------------------------------------------
			'データセットの解放
			'-------------------------------------------------------
			If Not dsRpt Is Nothing Then dsRpt.Dispose()
			dsRpt = Nothing

			' The main menu is shown before this form closes, so a window stays open throughout.
			frm1000メインメニュー.Show()
			Me.Close()

		Catch ex As Exception
			' Any failure goes to the shared error routine, which is given the name of the method
			' where the exception arose, taken from TargetSite.
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		End Try

	End Sub

	'==================================================================================================================================
	'機能：請求内訳書印刷
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub cmd_請求内訳書_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求内訳書.Click

		Dim rptCtrl As New ReportController
		Dim dtb請求書 As DataTable = Nothing
		Dim dtr請求書 As DataRow = Nothing

		' Identifier passed to ReportController.Preview together with the form caption, the number
		' 6 and dsRpt.
		Const C_PRT As String = "cmd_請求書_Click"

		Dim strPrint出力日付 As String

		Try

			Call gs_変更灰色(Me)

			Cursor.Current = Cursors.WaitCursor
			Me.Enabled = False

			' When checked, the current time goes through JpnFormat from the yyyy/MM/dd HH:mm:ss
			' layout into an era-style year, month, day, hour and minute pattern. When unchecked,
			' the empty string leads to DBNull below.
			If chk_印刷日.CheckState = CheckState.Checked Then
				strPrint出力日付 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
			Else
				strPrint出力日付 = ""
			End If

			Try
				dtb請求書 = dsRpt.Tables("T_請求書")
				' Only the last row of T_請求書 receives the print date. An empty table makes
				' Rows(-1) throw, and the outer handler reports it.
				dtr請求書 = dtb請求書.Rows(dtb請求書.Rows.Count - 1)

				If strPrint出力日付 = "" Then
					' A blank print date is stored as DBNull, not as an empty string.
					dtr請求書("印刷日") = DBNull.Value
				Else
					dtr請求書("印刷日") = strPrint出力日付
				End If

			Catch ex As Exception
				Throw ex
			Finally
				If Not dtb請求書 Is Nothing Then dtb請求書.Dispose()
				dtb請求書 = Nothing
			End Try

			'----------------------
			'帳票出力処理
			'----------------------
			rptCtrl.Preview(lbl_処理名.Text, C_PRT, 6, dsRpt, , gstr消防団名)

			Cursor.Current = Cursors.Default
			Me.Enabled = True

			Call gs_変更灰色(Me)

			lbl_メッセージ.Text = ""
			' Printing is disabled after one preview, and nothing in this handler turns it back
			' on.
			cmd_請求内訳書.Enabled = False

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		Finally
			' The cursor and form are restored here even when Preview throws.
			Cursor.Current = Cursors.Default
			Me.Enabled = True
		End Try

	End Sub

	'==================================================================================================================================
	'機能：支給情報から、検索結果一覧に該当者を表示
	'
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

		Dim db As New MdbAccess
		Dim sSQL As String
		Dim dtb検索結果 As DataTable = Nothing
		Dim dtr検索結果 As DataRow = Nothing

		Dim indexRowID As Integer								'行index番号記憶
		Dim iwRow As Integer
		Dim iRow As DataGridViewRow

		Try

			'------------------------------------------------------------------------------------------------------------------
			'DBオープン
			'------------------------------------------------------------------------------------------------------------------
			If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
				' A failed connection is reported, but this method does not exit here.
				Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True)
			End If

			'------------------------------------------------------------------------------------------------------------------
			'一覧初期化
			'------------------------------------------------------------------------------------------------------------------
			pfgrd_差額.subClearItems()

			'------------------------------------------------------------------------------------------------------------------
			'エラーチェック
			'------------------------------------------------------------------------------------------------------------------
			If Trim(_imtxt_団員番号_0.Text) = "" Then
				' The grid was already cleared above, so a rejected search leaves an empty list.
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "未入力です。入力して下さい。"
				_imtxt_団員番号_0.Focus()
				Exit Sub
			End If

			If Trim(_imtxt_団員番号_1.Text) = "" Then
				' A blank upper bound copies the lower one, which searches a single member number.
				_imtxt_団員番号_1.Text = _imtxt_団員番号_0.Text
			End If

			'団番は6桁としている
			_imtxt_団員番号_0.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_0.Text)), "000000")
			' Both bounds go through CInt and are zero-padded to six digits, so "42" becomes
			' "000042". Non-numeric input makes CInt throw into the outer handler. The padding
			' makes the string comparison below follow numeric order: "000042" > "000100" is
			' False, as 42 > 100 is.
			_imtxt_団員番号_1.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_1.Text)), "000000")

			If Trim(_imtxt_団員番号_0.Text) > Trim(_imtxt_団員番号_1.Text) Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "検索範囲が正しくありません。"
				_imtxt_団員番号_0.Focus()
				Exit Sub
			End If

			Call gs_変更灰色(Me)

			' The message is refreshed before the form is disabled, because the query blocks the
			' UI thread until it returns.
			lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
			lbl_メッセージ.Refresh()
			Cursor.Current = Cursors.WaitCursor
			Me.Enabled = False

			'------------------------------------------------------------------------------------------------------------------
			'SQL文作成
			'------------------------------------------------------------------------------------------------------------------
			'団員と支給情報を結合し該当データ検索
			sSQL = "SELECT T_団員.団員番号,T_団員.氏名,T_勤務情報.至勤務期間,T_支給情報.内部番号,SUM(T_支給情報.支給金額) as 支給金額 "
			sSQL += "FROM T_団員,T_支給情報,T_勤務情報 "
			sSQL += "WHERE T_団員.団員番号 >= " & _imtxt_団員番号_0.Text & " AND "
			sSQL += "T_団員.団員番号 <= " & _imtxt_団員番号_1.Text & " AND "
			sSQL += "T_団員.内部番号 = T_支給情報.内部番号 AND "
			sSQL += "T_支給情報.内部番号 = T_勤務情報.内部番号 AND "
			sSQL += "T_支給情報.自勤務年月日 = T_勤務情報.自勤務期間 "

			' Grouping also by 自勤務年月日, which is not selected, gives one row per member and work
			' period. A member with two paid periods appears twice.
			sSQL += "GROUP BY T_団員.団員番号,T_団員.氏名,T_勤務情報.至勤務期間,T_支給情報.内部番号,T_支給情報.自勤務年月日 "

			' Rows are listed per member in order of period end, which is shown as 退職年月日.
			sSQL += "ORDER BY T_団員.団員番号,T_勤務情報.至勤務期間"

			Try

				'------------------------------------------------------------------------------------------------------------------
				'データ取得
				'------------------------------------------------------------------------------------------------------------------
				dtb検索結果 = db.Query(sSQL)

				'----------------------------
				'レコード数チェック
				'----------------------------
				If dtb検索結果.Rows.Count > 32700 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
					' Exit Sub inside Try still runs both Finally blocks, so the table is
					' disposed, the database disconnected and the form re-enabled.
					Exit Sub
				ElseIf dtb検索結果.Rows.Count = 0 Then					'該当無し
					Call gs_変更灰色(Me)
					lbl_メッセージ.Text = "検索件数 " & "0" & "件です。"
					' With no hits, the grid and select button stay disabled, so no row can be
					' taken over.
					pfgrd_差額.Enabled = False
					cmd_選択.Enabled = False
					Exit Sub
				Else
					cmd_選択.Enabled = True
					'-----------------------
					'データの表示
					'-----------------------
					iwRow = 0
					' Copies each result row into a new grid row, with the member number padded
					' again and the period end converted to era format.
					Do Until dtb検索結果.Rows.Count = iwRow
						dtr検索結果 = dtb検索結果.Rows(iwRow)
						indexRowID = pfgrd_差額.Rows.Add
						iRow = pfgrd_差額.Rows(indexRowID)
						iRow.Cells("団員番号").Value = VB6Format(dtr検索結果("団員番号"), "000000")
						iRow.Cells("氏名").Value = dtr検索結果("氏名")
						iRow.Cells("退職年月日").Value = JpnFormat(dtr検索結果("至勤務期間"), "yyyy/MM/dd", "ggge年M月d日")
						iRow.Cells("内部番号").Value = dtr検索結果("内部番号")
						iRow.Cells("支給金額").Value = dtr検索結果("支給金額")
						iRow = Nothing
						iwRow = iwRow + 1
					Loop

					pfgrd_差額.ReDraw(True)

					lbl_メッセージ.Text = "検索件数 " & dtb検索結果.Rows.Count & "件です。"

				End If

			Catch ex As Exception
				Throw ex
			Finally
				If Not dtb検索結果 Is Nothing Then dtb検索結果.Dispose()
				dtb検索結果 = Nothing
			End Try

			Cursor.Current = Cursors.Default
			Me.Enabled = True
			Call fs_ENABLED(True)

			' Selection is cleared, so the user must pick a row before cmd_選択 takes one.
			pfgrd_差額.subClearSelection()
			pfgrd_差額.Enabled = True

			cmd_選択.Enabled = True
			' Search stays disabled after a successful result, and this handler never re-enables
			' it.
			cmd_検索.Enabled = False

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		Finally
			' The connection is closed on every path, including validation exits.
			db.DisConnect()
			Cursor.Current = Cursors.Default
			Me.Enabled = True
		End Try

	End Sub

	'==================================================================================================================================
	'機能：行選択
	'
	'
	'備考：
	'==================================================================================================================================
	Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click

		Dim num As Decimal

		Try

			'選択行がない場合？
			If pfgrd_差額.SelectedRows.Count < 1 Then
				' Without a selected row, nothing is copied and the grid stays active for another
				' try.
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If

			'既支給金額へデータセット
			num = VB6Format(pfgrd_差額("支給金額", pfgrd_差額.CurrentRow.Index).Value, "###,##0")
			' The amount comes from the current row, not from SelectedRows. It is formatted with
			' thousands separators and converted back to Decimal by implicit conversion, so 123456
			' becomes "123,456" and then 123456.
			imNum_既支給金額.Value = num

			'メニューのEnabldedをセット
			Call fs_ENABLED(False)

			'ボタンの使用不可
			cmd_選択.Enabled = False

			' Locking the grid fixes the chosen amount until the screen is reinitialised
			' elsewhere.
			pfgrd_差額.Enabled = False

			Call gs_変更灰色(Me)

			lbl_メッセージ.Text = ""

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		Finally

		End Try

	End Sub

	'==================================================================================================================================
	'機能：行ダブルクリックで選択
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub pfgrd_差額_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pfgrd_差額.DoubleClick

		Try

			' Reuses the select handler so double-clicking gets the same no-selection check. That
			' handler catches its own errors.
			Call cmd_選択_Click(cmd_選択, New System.EventArgs())

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		Finally

		End Try

	End Sub

	'===============================================================================
	'関数名 fs_配列セット
	'
	'機能　配列セットする
	'
	'返り値  なし
	'
	'機能解説
	'
	'備考
	'===============================================================================
	Private Sub fs_配列セット(ByVal db As MdbAccess)

		Dim dtb届出情報 As DataTable = Nothing
		Dim sSql As String
		Dim dtr届出情報 As DataTable = Nothing

		Dim dtb除算情報 As DataTable = Nothing

		Dim row As Integer
		Dim i As Integer
		Dim iwRow As Integer

		Try

			' T_勤務情報
			'---------------------------------------------------------
			'該当団員の直近退職日を取得
			'---------------------------------------------------------
			sSql = "select max(T_勤務情報.至勤務期間) as 直近退職日 "
			sSql = sSql & "from T_勤務情報,T_支給情報 "
			' Finds the previous paid retirement: the latest period end strictly before fdte退職年月日
			' among periods with a matching payment. The # signs delimit Access date literals.
			sSql = sSql & "WHERE T_勤務情報.内部番号 = " & flng内部番号
			sSql = sSql & " AND T_勤務情報.内部番号 = T_支給情報.内部番号 "
			sSql = sSql & " AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "
			sSql = sSql & " AND T_勤務情報.至勤務期間 < #" & VB6Format(fdte退職年月日, "yyyy/MM/dd") & "# "

			'---------------------------------------------------------
			'データ取得
			'---------------------------------------------------------
			Try
				dtb届出情報 = db.Query(sSql)

				' MAX without GROUP BY returns one row even when nothing matches, so Rows(0)
				' exists. Its null value becomes the 1900/01/01 sentinel, meaning no earlier
				' retirement.
				If IsDBNullEx(dtb届出情報.Rows(0)("直近退職日")) = False Then
					fdte直近退職日 = dtb届出情報.Rows(0)("直近退職日")
				Else
					fdte直近退職日 = "1900/01/01"
				End If

			Catch ex As Exception
				Throw ex
			Finally
				If Not dtb届出情報 Is Nothing Then dtb届出情報.Dispose()
				dtb届出情報 = Nothing
			End Try

			'---------------------------------------------------------
			'該当団員の勤務階級を取得
			'---------------------------------------------------------
			sSql = "select T_勤務情報.*,T_階級コード.基本階級コード from T_勤務情報,T_階級コード,T_団員 "	'#1535 2014/02/14　勤務情報の階級コードではなく、比較するための階級コード
			' Selects the periods after the previous retirement up to fdte退職年月日. 基本階級コード is joined
			' through the member's 消防団コード, so the array holds the comparison rank, not the
			' period's own code.
			sSql = sSql & "WHERE T_勤務情報.内部番号 = " & flng内部番号
			sSql = sSql & " AND T_勤務情報.内部番号 = T_団員.内部番号"	'#1535 2014/02/14　勤務情報の階級コードではなく、比較するための階級コード
			sSql = sSql & " AND T_団員.消防団コード = T_階級コード.消防団コード"	'#1535 2014/02/14　勤務情報の階級コードではなく、比較するための階級コード
			sSql = sSql & " AND T_勤務情報.階級コード = T_階級コード.階級コード"	'#1535 2014/02/14　勤務情報の階級コードではなく、比較するための階級コード
			sSql = sSql & " AND T_勤務情報.自勤務期間 > #" & VB6Format(fdte直近退職日, "M/d/yyyy") & "#"	'#1535 2014/02/14　オプション機能で退職履歴を作った場合、至勤務期間時点の情報
			sSql = sSql & " AND T_勤務情報.至勤務期間 <= #" & VB6Format(fdte退職年月日, "M/d/yyyy") & "# "
			sSql = sSql & " ORDER BY 自勤務期間 "

			'---------------------------------------------------------
			'データ取得
			'---------------------------------------------------------
			Try

				dtb届出情報 = db.Query(sSql)
				iwRow = 0							'レコードカウント用
				' The member is assumed retired unless an open-ended period is found below.
				fbln_退職 = True					'退職済フラグ

				'勤務情報配列に設定
				row = 1
				' Slots 1 to 33 are written, and index 0 is never touched. Slot 33 is always a
				' sentinel, so at most 32 periods load. With 3 records, slots 1–3 hold data and
				' 4–33 get 999 and 1900/01/01.
				Do

					If row = 33 Or dtb届出情報.Rows.Count = iwRow Then			'配列は 33 件まで

						gint勤務階級コード(row) = 999							'これ以降データがない
						gdte勤務自勤務期間(row) = "1900/01/01"
						gdte勤務至勤務期間(row) = "1900/01/01"
						gbln勤務再入団フラグ(row) = False
						gbln勤務退職フラグ(row) = False

					Else
						gint勤務階級コード(row) = dtb届出情報.Rows(iwRow)("基本階級コード")							'#1535 2014/02/14　階級コードテーブルより取得

						gdte勤務自勤務期間(row) = dtb届出情報.Rows(iwRow)("自勤務期間")

						If IsDBNullEx(dtb届出情報.Rows(iwRow)("至勤務期間")) = True Then

							'至勤務期間が本日より先ならそこまで、後ならば本日と自勤務期間が一致 2011/2/21　不具合修正
							If VB6Format(dtb届出情報.Rows(iwRow)("自勤務期間"), "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
								gdte勤務至勤務期間(row) = dtb届出情報.Rows(iwRow)("自勤務期間")
							Else
								gdte勤務至勤務期間(row) = VB6Format(Today, "yyyy/MM/dd")
							End If

							'至勤務期間が null ならば現在の状態を取得
							fbln_退職 = False
							' The start of the open period is kept as the member's current period
							' start.
							fdte_最終自勤務年月日 = VB6Format(dtb届出情報.Rows(iwRow)("自勤務期間"), "yyyy/MM/dd")
							gbln勤務退職フラグ(row) = False
						Else
							gdte勤務至勤務期間(row) = dtb届出情報.Rows(iwRow)("至勤務期間")
							gbln勤務退職フラグ(row) = dtb届出情報.Rows(iwRow)("退職フラグ")
						End If

						gbln勤務再入団フラグ(row) = dtb届出情報.Rows(iwRow)("再入団フラグ")

						iwRow = iwRow + 1
					End If

					row = row + 1
				Loop Until row > 33

			Catch ex As Exception
				Throw ex

			Finally
				If Not dtb届出情報 Is Nothing Then dtb届出情報.Dispose()
				dtb届出情報 = Nothing
			End Try

			' T_除算情報
			sSql = "select * from T_除算情報 "
			sSql = sSql & "WHERE T_除算情報.内部番号 = " & flng内部番号
			' Exclusion periods are limited to those starting after the previous retirement and
			' ending by fdte退職年月日, matching the window used for work periods.
			sSql = sSql & " AND T_除算情報.自除算年月日 > #" & VB6Format(fdte直近退職日, "M/d/yyyy") & "#" '#1535 2014/02/14　オプションの退職世代履歴を考慮すると最終自勤務年月日ではなく、直近退職日以降

			sSql = sSql & " AND T_除算情報.至除算年月日 <= #" & VB6Format(fdte退職年月日, "M/d/yyyy") & "#"
			sSql = sSql & " ORDER BY 自除算年月日 "

			'データ取得
			Try
				dtb除算情報 = db.Query(sSql)
				iwRow = 0								'レコードカウント用

				'除算情報配列に設定
				i = 1
				' Same layout as the work arrays, with 49 slots: slot 49 is always a sentinel, so
				' at most 48 exclusion periods load.
				Do

					If i = 49 Or dtb除算情報.Rows.Count = iwRow Then			'配列は49件まで

						gint除算除算コード(i) = 999								'これ以降データがない
						gdte除算自除算年月日(i) = "1900/01/01"
						gdte除算至除算年月日(i) = "1900/01/01"

					Else
						gint除算除算コード(i) = dtb除算情報.Rows(iwRow)("除算理由コード")
						gdte除算自除算年月日(i) = dtb除算情報.Rows(iwRow)("自除算年月日")

						If IsDBNullEx(dtb除算情報.Rows(iwRow)("至除算年月日")) = True Then
							gdte除算至除算年月日(i) = VB6Format(Today, "yyyy/MM/dd")
						Else
							gdte除算至除算年月日(i) = dtb除算情報.Rows(iwRow)("至除算年月日")
						End If

						iwRow = iwRow + 1
					End If

					i = i + 1
				Loop Until i > 49

			Catch ex As Exception
				Throw ex
			Finally
				If Not dtb除算情報 Is Nothing Then dtb除算情報.Dispose()
				dtb除算情報 = Nothing
			End Try

			'直近支給日に直近退職日を設定
			gdte直近支給日 = fdte直近退職日

		Catch ex As Exception
			' Errors propagate to the caller, which must report them and close the connection it
			' passed in.
			Throw ex
		End Try

	End Sub

	'==================================================================================================================================
	'機能：画面の初期化
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub frm4040請求差額_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Dim sSQL As String
		Dim db As New MdbAccess
		Dim dtb As DataTable = Nothing

		Try

			If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
				Call gs_システムエラー処理(lbl_処理名.Text, "frm4040請求差額_Load", True)
			End If

			Call gs_センターフォーム(Me)	'フォームの中央表示

			Call gs_画面ヘッダー作成(Me)

			'-----------------------------------------------------------------------
			'請求団体と調書・証明団体が同じ場合日付の入力は禁止
			'-----------------------------------------------------------------------
			Try

				sSQL = "SELECT * FROM T_団体 "
				dtb = db.Query(sSQL)

				' Only the first row of T_団体 is consulted. An empty table makes Rows(0) throw into
				' the outer handler.
				If dtb.Rows(0).Item("請求団体コード") <> dtb.Rows(0).Item("調書証明団体コード") Then
					fbln請求日 = False
					' When the bodies differ, any preset billing date is cleared as well as
					' flagged.
					imdte_請求年月日.Value = Nothing
				Else
					fbln請求日 = True
				End If

				_imtxt_団員番号_0.Text = ""
				_imtxt_団員番号_1.Text = ""
				Call fs_ENABLED(True)

				' The grid and select button stay disabled until a search returns rows.
				pfgrd_差額.Enabled = False

				cmd_選択.Enabled = False

			Catch ex As Exception
				Throw ex
			Finally
				If dtb IsNot Nothing Then dtb.Dispose()
				dtb = Nothing
			End Try

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		Finally
			' The connection opened for loading is closed even when loading fails.
			db.DisConnect()
		End Try

	End Sub

	'==================================================================================================================================
	'機能：ハードコピー処理
	'
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Sub frm4040請求差額_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

		Try

			' Every key press goes to the shared routine, which decides which key triggers a hard
			' copy.
			Call gs_ハードコピー処理(eventArgs)

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False)
		End Try

	End Sub

	'閉じるボタンを無効にする
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_SYSCOMMAND As Integer = &H112
		Const SC_CLOSE As Integer = &HF060

		' Only a system command's parameter is read, with its low four bits masked.
		If m.Msg = WM_SYSCOMMAND AndAlso _
				(m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then

			'閉じるボタンが押された時の処理
			'何もしない
			Call gs_変更灰色(Me)
			' The title-bar close button, the system menu's Close and Alt+F4 all arrive as
			' SC_CLOSE and are swallowed here. That leaves cmd_メインメニュー, which also releases dsRpt,
			' as the way out.
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			' All other messages must reach the base class, or the form would not paint or
			' respond.
			MyBase.WndProc(m)
		End If
	End Sub

	'==================================================================================================================================
	'機能：＜＊検索結果一覧のキーテーブル＊＞
	'
	'返り：なし
	'
	'機能：
	'
	'備考：
	'==================================================================================================================================
	Private Enum fnum列 As Integer
		団員番号 = 0
		氏名
		退職年月日
		内部番号
		支給金額
	End Enum

End Class
