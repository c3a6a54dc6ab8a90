' Runs the search side of the billing-creation form. The user reorders a five-item sort list, then
' the search builds an ORDER BY from that order and queries claim targets joined to their reward
' amounts. Before filling the grid, it checks each target that the join dropped and stops if that
' target has no reward code for its year and rank. fs_ENABLED switches the form between search
' mode (True) and result mode (False), and clearing returns it to search mode. Option Strict Off
' lets Object cell values be compared with numbers directly.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports GrapeCity.Win.Editors
Partial Friend Class frm4010請求作成
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

#End Region

	''' <summary>
	''' Counts T_勤務情報 rows for the internal number whose retirement reason code is 5 or 6, and
	''' returns True when the count is above zero.
	''' </summary>
	Private Function ffbln_死亡退職判定(ByVal db As MdbAccess, ByVal vlng内部番号 As Integer) As Boolean

		Dim strRirekiSQL As String
		Dim rsRireki As DataTable = Nothing

		Try
			' The result starts as False, so an empty result or a zero count returns False.
			ffbln_死亡退職判定 = False

			strRirekiSQL = "Select Count(*) As 死亡退職"
			strRirekiSQL = strRirekiSQL & " From T_勤務情報"

			strRirekiSQL = strRirekiSQL & " Where 内部番号 = " & vlng内部番号
			strRirekiSQL = strRirekiSQL & "  And  退職事由コード In (5, 6)"

			rsRireki = db.Query(strRirekiSQL)

			If rsRireki.Rows.Count <> 0 Then
				If rsRireki.Rows(0).Item("死亡退職") > 0 Then
					ffbln_死亡退職判定 = True
				End If
			End If

			Exit Function

		Catch ex As Exception
			'データアクセスエラーの場合
			Throw ex
		Finally
			' Runs on the rethrow path too, so the table is disposed whether the query succeeds or
			' fails.
			If Not rsRireki Is Nothing Then rsRireki.Dispose()
			rsRireki = Nothing
		End Try
	End Function

	''' <summary>
	''' True sets search mode: search and sort controls are enabled, selection and creation buttons
	''' are disabled, totals and grid are reset, and the default sort order is restored. False sets
	''' result mode, enabling the grid and selection buttons and locking the search controls.
	''' </summary>
	Private Sub fs_ENABLED(ByRef cbln判定 As Boolean)

		Try
			If cbln判定 = True Then

				cmd_検索.Enabled = True
				lst_ソート.Enabled = True
				_cmd_移動_0.Enabled = True
				_cmd_移動_1.Enabled = True
				cmd_全選択.Enabled = False
				cmd_全解除.Enabled = False
				cmd_請求データ作成.Enabled = False
				cmd_請求内訳書.Enabled = False

				imNum_金額.Value = 0
				imNum_件数.Value = 0
				pfgrd_請求.subClearItems()
				pfgrd_請求.Enabled = False

				' Rebuilding the list discards any reordering. cmd_検索_Click reads items 0 to 4 by
				' these exact names, so the list must keep all five.
				lst_ソート.Items.Clear()
				lst_ソート.Items.Add("退職年度")
				lst_ソート.Items.Add("所属部門")
				lst_ソート.Items.Add("請求基礎階級")
				lst_ソート.Items.Add("請求基礎勤務年数")
				lst_ソート.Items.Add("団員番号")
				lst_ソート.SelectedIndex = 0

				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""

			Else
				pfgrd_請求.Enabled = True
				cmd_全選択.Enabled = True
				cmd_全解除.Enabled = True
				cmd_請求データ作成.Enabled = True
				cmd_検索.Enabled = False
				lst_ソート.Enabled = False
				_cmd_移動_0.Enabled = False
				_cmd_移動_1.Enabled = False

			End If
			' The output checkboxes stay enabled in both modes.
			chk_印刷日.Enabled = True
			chk_個人別調書.Enabled = True
			chk_退職所得受給申告書.Enabled = True
			chk_源泉徴収票.Enabled = True

		Catch ex As Exception
			'データアクセスエラーの場合
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' Deselects all rows through the deselect-all handler before the grid is emptied, then returns
	''' to search mode.
	''' </summary>
	Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click

		Try
			cmd_全解除_Click(cmd_全解除, New System.EventArgs())

			pfgrd_請求.subClearItems()

			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			Call fs_ENABLED(True)

		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	''' <summary>
	''' Swaps the selected sort key with its neighbour, upward for button 0 and downward for button
	''' 1, and keeps the selection on the moved item. For example, with index 2 selected, up swaps
	''' items 1 and 2 and selects 1. Up at index 0 and down at the last index do nothing.
	''' </summary>
	Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_1.Click, _cmd_移動_0.Click

		Dim lngUINDEX1 As Integer
		Dim lngUINDEX2 As Integer
		Dim lngVINDEX As Integer
		Dim strSMEMO As String

		Try
			' Both buttons share this handler, so the sender's control name picks the direction.
			Select Case DirectCast(eventSender, System.Windows.Forms.Control).Name
				Case _cmd_移動_0.Name
					lngVINDEX = 0
				Case _cmd_移動_1.Name
					lngVINDEX = 1
			End Select
			lngUINDEX1 = lst_ソート.SelectedIndex

			If lngUINDEX1 <> -1 Then
				Select Case lngVINDEX
					Case 0 '上に移動
						If lngUINDEX1 > 0 Then
							lngUINDEX2 = lngUINDEX1 - 1
							strSMEMO = CStr(lst_ソート.Items.Item(lngUINDEX2))
							lst_ソート.Items(lngUINDEX2) = lst_ソート.Items(lngUINDEX1)
							lst_ソート.Items(lngUINDEX1) = strSMEMO
							lst_ソート.SelectedIndex = lngUINDEX2
						End If
					Case 1 '下に移動
						If lngUINDEX1 < lst_ソート.Items.Count - 1 Then
							lngUINDEX2 = lngUINDEX1 + 1
							strSMEMO = CStr(lst_ソート.Items.Item(lngUINDEX2))
							lst_ソート.Items(lngUINDEX2) = lst_ソート.Items(lngUINDEX1)
							lst_ソート.Items(lngUINDEX1) = strSMEMO
							lst_ソート.SelectedIndex = lngUINDEX2
						End If
				End Select
			End If

		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

		Try
			' Releases the report dataset before returning to the main menu and closing this form.
			If Not dsRpt Is Nothing Then dsRpt.Dispose()

			frm1000メインメニュー.Show()
			Me.Close()
			Me.Dispose()

		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click

		Dim intVLOOP As Integer
		Dim strSQL As String
		Dim strSORT As String
		Dim db As MdbAccess = New MdbAccess()
		Dim rsPrint As DataTable = Nothing
		Dim rsPrint2 As DataTable = Nothing
		Dim rsPrint_kaikyu As DataTable = Nothing
		Dim lngCut As Integer
		Dim lngZ As Integer
		Dim rowWork As DataRow = Nothing

		Try
			If Not db.ConnectCurrentDB(gstr消防団DB名称) Then
				Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
			End If

			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
			lbl_メッセージ.Refresh()

			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			' The form stays locked during the search; the outer Finally unlocks it on every exit,
			' including the early Exit Sub paths.
			Me.Enabled = False

			strSORT = ""
			' Appends one ORDER BY fragment per list item in its current order. Base years of
			' service sort descending by year, then month. A name that matches no case adds
			' nothing.
			For lngz = 0 To 4

				Select Case lst_ソート.Items.Item(lngz)
					Case "退職年度"
						strSORT = strSORT & "T_請求対象者.退職年度,"
					Case "所属部門"
						strSORT = strSORT & "T_団員.所属コード,"
					Case "請求基礎階級"
						strSORT = strSORT & "T_請求対象者.請求基礎階級コード,"
					Case "請求基礎勤務年数"
						strSORT = strSORT & "T_請求対象者.請求基礎勤務年 desc,T_請求対象者.請求基礎勤務月 desc,"
					Case "団員番号"
						strSORT = strSORT & "T_請求対象者.団員番号,"
				End Select
			Next
			' Drops the trailing comma left by the last fragment.
			strSORT = VB.Left(Trim(strSORT), Len(Trim(strSORT)) - 1)

			Try

				' Picks, for each target, the reward row matching its retirement year and base
				' rank with the largest 勤務年数 not above its base years. For example, with reward
				' rows at 5, 10 and 15 and base years 12, the row at 10 is used. A target with no
				' such row drops out of the result.
				strSQL = "SELECT T_請求対象者.内部番号,T_団員.団員番号,T_団員.氏名,T_請求対象者.請求基礎階級コード,T_階級コード.階級名,T_退職報償金コード.退職金額,T_請求対象者.退職年度 " & "FROM   T_請求対象者,T_退職報償金コード,T_団員,T_階級コード " & "WHERE T_請求対象者.請求基礎階級コード = T_退職報償金コード.階級コード " & "AND   T_団員.消防団コード = T_階級コード.消防団コード " & "AND   T_請求対象者.請求基礎階級コード = T_階級コード.階級コード " & "AND   T_団員.内部番号 = T_請求対象者.内部番号 " & "and T_退職報償金コード.算定年度 = cstr(T_請求対象者.退職年度) " & "AND   T_退職報償金コード.勤務年数 in (select max(T_退職報償金コード2.勤務年数) as 勤務年数 " & "FROM T_退職報償金コード as T_退職報償金コード2,T_請求対象者 " & "WHERE T_退職報償金コード2.勤務年数 <= T_請求対象者.請求基礎勤務年 " & "AND   T_団員.内部番号 = T_請求対象者.内部番号 " & "AND T_退職報償金コード2.算定年度 = cstr(T_請求対象者.退職年度) " & "AND T_請求対象者.請求基礎階級コード = T_退職報償金コード2.階級コード ) " & "ORDER BY " & strSORT

				' 請求対象者を取得
				rsPrint = db.Query(strSQL)
				lngz = 0

				Try

					Application.DoEvents()
					Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

					strSQL = "SELECT T_請求対象者.内部番号,T_請求対象者.団員番号,T_請求対象者.請求基礎階級コード,T_請求対象者.退職年度 " & "FROM   T_請求対象者 "
					' Loads every target, so the ones missing from the joined result can be found.
					rsPrint2 = db.Query(strSQL)

					lngCut = 0
					If rsPrint.Rows.Count <> 0 Then
						Application.DoEvents()
						Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

						' For each target, scans rsPrint linearly for the same 内部番号; lngz reaching
						' Rows.Count means the target was dropped by the join.
						Do Until rsPrint2.Rows.Count <= lngCut
							lngz = 0
							Do Until rsPrint2.Rows(lngCut).Item("内部番号") = rsPrint.Rows(lngz).Item("内部番号")
								lngz = lngz + 1
								If rsPrint.Rows.Count = lngz Then
									Exit Do
								End If
							Loop
							' For a dropped target, confirms that a reward code exists for its
							' year and rank. If none exists, the member is named in red and the
							' search stops. If one exists, the target is left out of the grid with
							' no message.
							If rsPrint.Rows.Count = lngz Then

								rowWork = rsPrint2.Rows(lngCut)
								Try
									' 単純取得では危ないためチェックする
									strSQL = "SELECT count(*) as 件数 FROM T_退職報償金コード "
									' The year is compared as text, so it is quoted with any
									' single quote doubled.
									strSQL = strSQL & "WHERE T_退職報償金コード.算定年度 = '" & Replace(CStr(rowWork.Item("退職年度")), "'", "''") & "' "
									strSQL = strSQL & "AND T_退職報償金コード.階級コード = " & rowWork.Item("請求基礎階級コード")
									rsPrint_kaikyu = db.Query(strSQL)
									If rsPrint_kaikyu.Rows(0).Item("件数") = 0 Then
										Call gs_変更赤色(Me)
										lbl_メッセージ.Text = "団員番号:" & VB6Format(rowWork.Item("団員番号"), "000000") & " の退職報償金コードが存在しません。確認して下さい。"
										Exit Sub
									End If
								Catch ex As Exception
									Throw ex
								Finally
									If Not rsPrint_kaikyu Is Nothing Then rsPrint_kaikyu.Dispose()
									rsPrint_kaikyu = Nothing
								End Try
							End If
							lngCut = lngCut + 1
						Loop
					End If

				Catch ex As Exception
					Throw ex
				Finally
					If Not rsPrint2 Is Nothing Then rsPrint2.Dispose()
					rsPrint2 = Nothing
				End Try

				' More than 32700 rows is refused, and the user is asked to narrow the range.
				If rsPrint.Rows.Count > 32700 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
					Exit Sub
				Else
					If rsPrint.Rows.Count = 0 Then
						Call gs_変更灰色(Me)
						lbl_メッセージ.Text = "検索件数 0件です。"
						Exit Sub
					Else
						' 挿入
						pfgrd_請求.subClearItems()
						lngz = 0
						Application.DoEvents()
						Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
						Do Until rsPrint.Rows.Count = lngz
							rowWork = rsPrint.Rows(lngz)
							intVLOOP = pfgrd_請求.Rows.Add
							With pfgrd_請求.Rows(intVLOOP)
								' Pads member numbers to six digits, e.g. 42 becomes 000042. The
								' retirement year is shown as a Japanese-era fiscal year via April
								' 1 of that year.
								.Cells("団員番号").Value = VB6Format(rowWork.Item("団員番号"), "000000")
								.Cells("氏名").Value = rowWork.Item("氏名")
								.Cells("階級").Value = rowWork.Item("請求基礎階級コード") & ":" & rowWork.Item("階級名")
								.Cells("請求金額").Value = rowWork.Item("退職金額")
								.Cells("退職年度").Value = JpnFormat(rowWork.Item("退職年度") & "/4/1", "yyyy/MM/dd", "ggge") & "年度"
								.Cells("内部番号").Value = rowWork.Item("内部番号")
							End With
							lngz = lngz + 1
						Loop

						pfgrd_請求.ReDraw(True)
						Cursor.Current = System.Windows.Forms.Cursors.Default
						Me.Enabled = True
						Call gs_変更灰色(Me)
						lbl_メッセージ.Text = "検索件数 " & VB6Format(rsPrint.Rows.Count, "###,##0") & "件です。"
						' Switches the form into result mode only after the grid is filled.
						Call fs_ENABLED(False)
					End If
				End If

			Catch ex As Exception
				Throw ex
			Finally
				If Not rsPrint Is Nothing Then rsPrint.Dispose()
				rsPrint = Nothing
			End Try

		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			Call db.DisConnect()
			' Clears the message only when it is still the searching notice, so error and count
			' messages set earlier remain.
			If lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If

			Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try
	End Sub

	''' <summary>
	''' Returns "" for a non-numeric code or when no row matches. Otherwise it returns the first
	''' rank name for that code across all fire-corps codes, since no 消防団コード filter is applied.
	''' Parsing to Long also keeps the SQL value numeric.
	''' </summary>
	Private Function GetBaseRankName(ByVal db As MdbAccess, ByVal strCode As String) As String
		Dim strSQL As String
		Dim rs As DataTable = Nothing
		Dim lngCode As Long
		GetBaseRankName = ""

		If Not Long.TryParse(strCode, lngCode) Then Exit Function

		Try
			strSQL = ""
			strSQL = strSQL & "SELECT DISTINCT T_階級コード.階級名 "
			strSQL = strSQL & "FROM T_階級コード "
			strSQL = strSQL & "WHERE T_階級コード.階級コード = " & lngCode

			rs = db.Query(strSQL)

			If rs.Rows.Count <> 0 Then
				GetBaseRankName = rs.Rows(0).Item("階級名")
			End If

			Exit Function

		Catch ex As Exception
			'データアクセスエラーの場合
			Throw ex
		Finally
			If Not rs Is Nothing Then rs.Dispose()
			rs = Nothing
		End Try
	End Function

End Class
