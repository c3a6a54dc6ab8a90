' Implements a form that lists members as award candidates, picking them by service status on a
' base date, by rank, and by a range of completed service years, and then writes selected rows to
' a CSV file. Load fills the rank combo and resets the conditions through fs_クリア. The search
' validates the input and builds Access SQL for the member query. Inside one transaction it
' rebuilds the work table T_frm3016WK, computes service years and months per member through shared
' global arrays, then filters, sorts and shows the result in the grid and locks the conditions.
' File output reads the grid text and T_frm3016WK, so it can only run after a search has
' committed; cmd_クリア unlocks the conditions again.
Imports System.Data
Imports System.Data.OleDb
Friend Class frm3016表彰候補者

	' 団体名
	Dim cstr団体名 As String

	''' <summary>
	''' Hands every key event to gs_ハードコピー処理, which decides which keys it reacts to. As in the other
	''' handlers, an error is reported through gs_システムエラー処理 instead of being raised.
	''' </summary>
	Private Sub frm3016表彰候補者_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try

			'********************************************************************************
			'処理概要：キー押下処理                                                         *
			'引  数　：eventArgs = キーイベント                                             *
			'戻り値　：なし                                                                 *
			'機能説明：ハードコピー処理を呼び出す                                           *
			'********************************************************************************
			'２．　ハードコビー
			Call gs_ハードコピー処理(eventArgs)

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Puts every condition back to its default: controls enabled, dates and years emptied, rank
	''' unselected, first status and rank options checked, sort list in its default order. The
	''' output buttons stay disabled until a search succeeds. Errors are rethrown so that Load's
	''' handler reports them.
	''' </summary>
	Private Sub fs_クリア()

		Try

			' 出力対象（状態）
			_opt_状態_0.Enabled = True
			_opt_状態_1.Enabled = True
			_opt_状態_2.Enabled = True
			' 基準日
			imdte_基準日.Enabled = True
			'勤続年数
			_imtxt_勤続年数_0.Enabled = True
			_imtxt_勤続年数_1.Enabled = True
			'階級
			cbo_団員.Enabled = True
			_opt_階級_0.Enabled = True
			_opt_階級_1.Enabled = True

			'ソート(整理)順
			_cmd_移動_0.Enabled = True
			_cmd_移動_1.Enabled = True
			lst_ソート順.Enabled = True

			'検索ボタン
			cmd_検索.Enabled = True

			' 基準日
			imdte_基準日.Value = Nothing
			'勤続年数
			_imtxt_勤続年数_0.Text = ""
			_imtxt_勤続年数_1.Text = ""
			'階級
			cbo_団員.SelectedIndex = -1

			'ソート(整理)順
			With lst_ソート順
				' The list is cleared before it is refilled, so calling this again does not
				' duplicate items. These six texts must match the Case labels in the sort switch
				' of cmd_検索_Click exactly.
				.Items.Clear()
				.Items.Add("勤務年数")
				.Items.Add("所属部門")
				.Items.Add("階級")
				.Items.Add("生年月日")
				.Items.Add("団員番号")
				.Items.Add("カナ氏名")
				.SelectedIndex = 0
			End With

			' 状態
			_opt_状態_0.Checked = True
			' 階級
			_opt_階級_0.Checked = True

			' 全選択ボタン
			cmd_全選択.Enabled = False
			'全解除ボタン
			cmd_全解除.Enabled = False
			' ファイル出力
			cmd_ファイル出力.Enabled = False

			' ヘッダグリッド
			pfgrd_表彰候補者.subClearItems()

		Catch ex As Exception
			Throw ex
		End Try
	End Sub

	''' <summary>
	''' Unlocks the condition controls that a successful search disabled and empties the grid.
	''' Unlike fs_クリア, it keeps the entered values and the current sort order, so the user can
	''' adjust them and search again.
	''' </summary>
	Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
		Try

			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			' 出力対象（状態）
			_opt_状態_0.Enabled = True
			_opt_状態_1.Enabled = True
			_opt_状態_2.Enabled = True
			' 基準日
			imdte_基準日.Enabled = True
			'勤続年数
			_imtxt_勤続年数_0.Enabled = True
			_imtxt_勤続年数_1.Enabled = True
			'階級
			cbo_団員.Enabled = True
			_opt_階級_0.Enabled = True
			_opt_階級_1.Enabled = True

			'ソート(整理)順
			_cmd_移動_0.Enabled = True
			_cmd_移動_1.Enabled = True
			lst_ソート順.Enabled = True

			'検索ボタン
			cmd_検索.Enabled = True

			' 全選択ボタン
			cmd_全選択.Enabled = False
			'全解除ボタン
			cmd_全解除.Enabled = False
			' ファイル出力
			cmd_ファイル出力.Enabled = False
			pfgrd_表彰候補者.subClearItems()

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Closing through Me.Close is not blocked, because WndProc only intercepts the SC_CLOSE system
	''' command.
	''' </summary>
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		Try

			frm1000メインメニュー.Show()
			Me.Close()

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Both move buttons share this handler: button 0 swaps the selected sort key with the one
	''' above it, and button 1 swaps it with the one below. Example: with 所属部門 selected at index 1,
	''' button 0 moves it to index 0, moves 勤務年数 to index 1, and the selection follows to index 0.
	''' Nothing happens with no selection or at either end of the list.
	''' </summary>
	Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_0.Click, _cmd_移動_1.Click
		Try

			Dim i As Integer
			Dim Index As Integer
			Select Case CType(eventSender, System.Windows.Forms.Control).Name
				Case _cmd_移動_0.Name
					Index = 0
				Case _cmd_移動_1.Name
					Index = 1
			End Select

			i = lst_ソート順.SelectedIndex
			Dim szWork As String
			If i = -1 Then Exit Sub
			Select Case Index
				Case 0
					If i > 0 Then
						Dim Ret As Integer = i - 1
						szWork = lst_ソート順.Items.Item(Ret)
						lst_ソート順.Items.Item(Ret) = lst_ソート順.Items.Item(i)
						lst_ソート順.Items.Item(i) = szWork
						lst_ソート順.SelectedIndex = i - 1
					End If

				Case 1
					If i < lst_ソート順.Items.Count - 1 Then
						Dim Ret As Integer = i + 1
						szWork = lst_ソート順.Items.Item(Ret)
						lst_ソート順.Items.Item(Ret) = lst_ソート順.Items.Item(i)
						lst_ソート順.Items.Item(i) = szWork
						lst_ソート順.SelectedIndex = i + 1
					End If

			End Select

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Validates the conditions, then builds the member query. Inside a transaction it refills
	''' T_frm3016WK with one row per member and their age. Then it computes each member's service
	''' years and months, writes them back, and reads the rows again filtered by the years range and
	''' ordered by the sort list. It fills the grid and commits. Any failure rolls the work table
	''' back and is reported by the outer handler.
	''' </summary>
	Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click
		Dim strWhere As String = ""
		Dim strGOrder As String
		Dim strHPWhere As String = ""
		Dim strFROM As String
		Dim DB As MdbAccess = New MdbAccess()
		'***************************
		'データセット設定
		'***************************
		Dim m_DSet As DataSet = New DataSet()
		Dim m_DTbl_H As DataTable = Nothing
		Dim DtWork As DataTable = Nothing
		Dim m_Row As DataRow
		Dim fRet As Integer
		Dim cZero As Integer
		Dim strTani As String
		'周期処理変数
		Dim i As Integer
		Dim j As Integer
		Dim int勤続年数 As Integer
		Dim int勤続月数 As Integer
		Try

			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			Call Me.lbl_メッセージ.Refresh()
			'入力チェック
			If imdte_基準日.Value Is Nothing Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "検索条件を入力して下さい。"
				imdte_基準日.Focus()
				Exit Sub

			End If

			' The from-years value is required. An empty to-years value becomes 99, and from must
			' be strictly less than to, because the final filter is 勤務年 >= from AND 勤務年 < to.
			' Example: from 10 with an empty to gives 10 to 98 completed years.
			If _imtxt_勤続年数_0.Text = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "検索条件を入力して下さい。"
				_imtxt_勤続年数_0.Focus()
				Exit Sub

			Else
				If _imtxt_勤続年数_1.Text = "" Then
					_imtxt_勤続年数_1.Text = "99"
				End If
				' If either text is not numeric, CInt throws and the outer Catch reports it.
				If CInt(Trim(_imtxt_勤続年数_0.Text)) >= CInt(Trim(_imtxt_勤続年数_1.Text)) Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "至年数は、自年数より大きい値を入力して下さい。"
					_imtxt_勤続年数_0.Focus()
					Exit Sub
				End If

			End If
			'2.1.3団員検索の検索データが未選択の場合の処理
			If cbo_団員.SelectedIndex = -1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "階級を選択して下さい。"
				cbo_団員.Focus()
				Exit Sub

			End If
			' DoEvents lets the waiting message paint before the long work starts. Disabling the
			' form stops a second click during the search. The outer Finally re-enables it and
			' restores the cursor on every exit path.
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
			lbl_メッセージ.Refresh()
			System.Windows.Forms.Application.DoEvents()
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False
			'********************************************************************************
			'　状態（出力対象）
			'********************************************************************************
			If (_opt_状態_0.Checked = True) Then
				' Serving members: those with a service record that started on or before the base
				' date and ends on or after it or is still open. Dates are written as #M/d/yyyy#
				' literals, the US-ordered form that Access SQL expects.
				strWhere = strWhere & "T_勤務情報.内部番号 In "
				strWhere = strWhere & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
				strWhere = strWhere & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "AND (T_勤務情報3.至勤務期間 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "OR    T_勤務情報3.至勤務期間 IS NULL)) "
			ElseIf (_opt_状態_1.Checked = True) Then
				' Retired members: those with no record covering the base date and at least one
				' record that ended before it with 退職フラグ set.
				strWhere = strWhere & "T_勤務情報.内部番号 NOT In "
				strWhere = strWhere & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
				strWhere = strWhere & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "AND (T_勤務情報3.至勤務期間 >= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "OR    T_勤務情報3.至勤務期間 IS NULL)) "
				strWhere = strWhere & "AND T_勤務情報.内部番号 in "
				strWhere = strWhere & "(SELECT DISTINCT T_勤務情報4.内部番号 FROM T_勤務情報 AS T_勤務情報4 "
				strWhere = strWhere & "WHERE T_勤務情報4.至勤務期間 < #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "AND T_勤務情報4.退職フラグ = true) "
				'状態がすべての場合
				'属性情報のみでＯＫ
			Else
				' All members: anyone with a record that started on or before the base date. Every
				' branch leaves strWhere without a leading AND, so the rank conditions that follow
				' begin with AND.
				strWhere = strWhere & "T_勤務情報.内部番号 in "
				strWhere = strWhere & "(SELECT DISTINCT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
				strWhere = strWhere & "WHERE T_勤務情報3.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#) "
			End If
			'********************************************************************************
			' 階級
			'********************************************************************************
			If (_opt_階級_0.Checked = True) Then
				'現職または最終
				'必要なデータは発令（階級）情報
				'最新の発令（階級）がデフォルト
				strWhere = strWhere & "AND T_勤務情報.内部番号 & T_勤務情報.自勤務期間 In "
				' Current or last rank mode joins only each member's latest record starting by the
				' base date. It does this by matching the text key 内部番号 & 自勤務期間 against 内部番号 &
				' max(自勤務期間) per member.
				strWhere = strWhere & "(SELECT T_勤務情報5.内部番号 & max(T_勤務情報5.自勤務期間) FROM T_勤務情報 AS T_勤務情報5 "
				strWhere = strWhere & "WHERE T_勤務情報5.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
				strWhere = strWhere & "GROUP BY T_勤務情報5.内部番号)"

				' Combo items are "code:name" strings built in Load, so the first character is the
				' rank code digit. The item "0:すべて" yields 0, which skips the rank filter.
				If Strings.Left(cbo_団員.Text, 1) <> 0 Then
					' Appends the chosen digit to the member/start key and requires a match among
					' the latest start dates per member and 基本階級コード. It therefore passes only when
					' the member's latest record started on the latest date they held the chosen
					' base rank.
					strWhere = strWhere & " AND T_勤務情報.内部番号 & T_勤務情報.自勤務期間 & " & Strings.Left(Me.cbo_団員.Text, 1) & " in "
					strWhere = strWhere & " (SELECT  DISTINCT T_勤務情報8.内部番号 & max(T_勤務情報8.自勤務期間) & T_階級コード5.基本階級コード"
					strWhere = strWhere & " FROM  T_勤務情報 AS T_勤務情報8,T_階級コード AS T_階級コード5 "
					strWhere = strWhere & " Where T_勤務情報8.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
					strWhere = strWhere & " AND T_勤務情報8.階級コード = T_階級コード5.階級コード"
					strWhere = strWhere & " GROUP BY T_勤務情報8.内部番号, T_階級コード5.基本階級コード)"
				End If

				' The main member query joins members, service records and rank codes for
				' gstr消防団コード. The status and rank conditions in strWhere are appended at its end.
				strHPWhere = "SELECT DISTINCT T_団員.内部番号,T_団員.団員番号,T_団員.氏名,T_団員.カナ氏名,T_団員.検索カナ氏名,T_団員.生年月日,"
				strHPWhere = strHPWhere & "T_団員.所属コード,T_団員.メモ,T_階級コード.基本階級コード "

				strHPWhere = strHPWhere & "FROM T_団員,T_勤務情報,T_階級コード "
				strHPWhere = strHPWhere & "WHERE T_団員.内部番号 = T_勤務情報.内部番号 "

				strHPWhere = strHPWhere & "AND T_勤務情報.階級コード = T_階級コード.階級コード AND T_団員.消防団コード = " & gstr消防団コード & " AND " & strWhere

			ElseIf (_opt_階級_1.Checked = True) Then
				'始めの１桁
				If Strings.Left(cbo_団員.Text, 1) <> 0 Then
					' Experienced rank mode: the member passes if any record starting by the base
					' date maps to the chosen 基本階級コード, matched through the text key 内部番号 & digit.
					strWhere = strWhere & "AND T_勤務情報.内部番号 In "
					strWhere = strWhere & "(SELECT distinct T_勤務情報6.内部番号 FROM T_勤務情報 AS T_勤務情報6 "
					strWhere = strWhere & "WHERE T_勤務情報6.内部番号 & " & Strings.Left(cbo_団員.Text, 1) & " In "
					strWhere = strWhere & "(SELECT distinct T_勤務情報5.内部番号 & T_階級コード5.基本階級コード "
					strWhere = strWhere & "FROM T_勤務情報 AS T_勤務情報5,T_階級コード AS T_階級コード5 "
					strWhere = strWhere & "WHERE T_勤務情報5.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
					strWhere = strWhere & "AND T_勤務情報5.階級コード = T_階級コード5.階級コード "
					strWhere = strWhere & "GROUP BY T_勤務情報5.内部番号,T_階級コード5.基本階級コード))"
				End If

				strHPWhere = "SELECT DISTINCT T_団員.内部番号,T_団員.団員番号,T_団員.氏名,T_団員.カナ氏名,T_団員.検索カナ氏名,T_団員.生年月日,"
				strHPWhere = strHPWhere & "T_団員.所属コード,T_団員.メモ,T_階級コード.基本階級コード "

				strHPWhere = strHPWhere & "FROM T_団員,T_勤務情報,T_階級コード "
				strHPWhere = strHPWhere & "WHERE T_団員.内部番号 = T_勤務情報.内部番号 AND T_団員.消防団コード = " & gstr消防団コード & " "
				strHPWhere = strHPWhere & "AND T_勤務情報.階級コード = T_階級コード.階級コード"

				' In this mode the latest-record restriction is added here rather than to
				' strWhere. The shown 基本階級コード is still the current or last rank, while strWhere
				' only checks experience.
				strHPWhere = strHPWhere & " and t_勤務情報.内部番号 & T_勤務情報.自勤務期間 in (select T_勤務情報7.内部番号 & max(t_勤務情報7.自勤務期間) "
				strHPWhere = strHPWhere & "from T_勤務情報 as T_勤務情報7 "
				strHPWhere = strHPWhere & "Where t_勤務情報7.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# group by t_勤務情報7.内部番号)"
				strHPWhere = strHPWhere & " AND " & strWhere

			End If

			' The inner handler rolls back and rethrows any error, so the outer Catch reports it.
			' Its Finally always disconnects and disposes the tables and the dataset.
			Try
				Dim m_asm As System.Reflection.Assembly
				Dim m_Stream As System.IO.Stream

				' A failed connection is reported with the third argument True, unlike the other
				' gs_システムエラー処理 calls in this form.
				If Not DB.ConnectCurrentDB(gstr消防団DB名称) Then
					Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_検索_Click", True, "")
				End If
				m_asm = System.Reflection.Assembly.GetExecutingAssembly

				'データセット作成
				m_Stream = m_asm.GetManifestResourceStream("請求システム.WorkDataSet.xsd")
				' Loads only the schema of an embedded dataset definition. The empty dataset is
				' later handed to gs_階級算出作成 and gs_請求基礎階級取得. Using disposes the stream.
				Using m_Stream
					m_DSet.ReadXml(m_Stream, System.Data.XmlReadMode.ReadSchema)
				End Using

				'トランザクションを開始
				DB.BeginTransaction()
				' Every write to T_frm3016WK from here on (the delete and both SetTable calls)
				' sits inside this transaction. The later RollBack calls therefore restore the
				' table's previous contents.
				System.Windows.Forms.Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				'データの取得を行う SQL文の実行 
				m_DTbl_H = DB.Query(strHPWhere)

				'2.1.1.3..2 チェックリスト選択処理
				strHPWhere = "DELETE T_frm3016WK.内部番号 From T_frm3016WK "
				' Empties the work table before it is refilled for this search.
				DB.Execute(strHPWhere)

				'データの取得
				strHPWhere = "SELECT T_frm3016WK.* FROM T_frm3016WK"
				' Reading the now-empty table yields a DataTable with the work table's columns, to
				' which new rows are added.
				DtWork = DB.Query(strHPWhere)

				System.Windows.Forms.Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				For Each m_Row In m_DTbl_H.Rows
					'年齢算出
					If VB6Format(imdte_基準日.Value, "MMdd") < VB6Format(m_Row("生年月日"), "MMdd") Then
						' DateDiff by year counts calendar-year boundaries, so 1 is subtracted
						' when the birthday, compared as MMdd text, has not yet come by the base
						' date. Example: base "0401", birthday "1005", year difference 44 gives
						' age 43.
						cZero = DateDiff(Microsoft.VisualBasic.DateInterval.Year, CType(m_Row("生年月日"), Date), CType(VB6Format(imdte_基準日.Value, "yyyy/MM/dd"), Date)) - 1
					Else
						cZero = DateDiff(Microsoft.VisualBasic.DateInterval.Year, CType(m_Row("生年月日"), Date), CType(VB6Format(imdte_基準日.Value, "yyyy/MM/dd"), Date))
					End If
					DtWork.Rows.Add()
					j = DtWork.Rows.Count - 1
					DtWork.Rows(j).Item("団員番号") = m_Row("団員番号")
					DtWork.Rows(j).Item("氏名") = m_Row("氏名")
					DtWork.Rows(j).Item("カナ氏名") = m_Row("カナ氏名")
					DtWork.Rows(j).Item("検索カナ氏名") = m_Row("検索カナ氏名")
					DtWork.Rows(j).Item("所属コード") = m_Row("所属コード")
					DtWork.Rows(j).Item("階級コード") = m_Row("基本階級コード")
					DtWork.Rows(j).Item("メモ") = m_Row("メモ")
					DtWork.Rows(j).Item("内部番号") = m_Row("内部番号")
					DtWork.Rows(j).Item("消防団コード") = gstr消防団コード
					DtWork.Rows(j).Item("基礎階級コード") = System.DBNull.Value
					DtWork.Rows(j).Item("年齢") = cZero
					DtWork.Rows(j).Item("生年月日") = m_Row("生年月日")
					' Service years and months stay null here and are filled in the second pass
					' below.
					DtWork.Rows(j).Item("勤務年") = System.DBNull.Value
					DtWork.Rows(j).Item("勤務月") = System.DBNull.Value
				Next
				'データセットへのデータ書き込み
				DB.SetTable(DtWork, "T_frm3016WK", 0, "")
				If Not DtWork Is Nothing Then
					DtWork.Dispose()
				End If
				DtWork = Nothing

				' These checks run after the rows were already written, which is why RollBack is
				' needed to discard them.
				If m_DTbl_H.Rows.Count > 32700 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
					'保留中のデータの書き込みを取り消し
					DB.RollBack()

					Exit Sub

				End If
				If m_DTbl_H.Rows.Count = 0 Then
					Call gs_変更灰色(Me)
					lbl_メッセージ.Text = "検索件数 0" & "件です。"
					'保留中のデータの書き込みを取り消し
					DB.RollBack()
					Exit Sub

				End If

				If m_DTbl_H Is Nothing = False Then
					m_DTbl_H.Dispose()
				End If
				m_DTbl_H = Nothing

				'データの取得
				strHPWhere = "SELECT T_frm3016WK.* FROM T_frm3016WK"
				' Reads the rows back so each member's service result can be set on them and
				' written again.
				DtWork = DB.Query(strHPWhere)

				For Each m_Row In DtWork.Rows
					System.Windows.Forms.Application.DoEvents()
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
					'勤務基礎情報と除算情報、直近支給日をグローバル変数に設定する
					j = m_Row("内部番号")

					'勤務情報から
					strHPWhere = "SELECT T_勤務情報.*,T_階級コード.基本階級コード FROM T_勤務情報,T_階級コード WHERE T_勤務情報.内部番号 = " & j & " AND T_階級コード.消防団コード = " & gstr消防団コード & " AND T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.自勤務期間 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# ORDER BY 自勤務期間 "

					' Loads the member's records up to the base date, ordered by start date, into
					' global slots 1 to 32, and ignores any beyond 32. j now holds 内部番号, not a row
					' index. Unused slots get code 999 and 1900/01/01.
					m_DTbl_H = DB.Query(strHPWhere)
					For i = 1 To 32

						If m_DTbl_H.Rows.Count < i Then 'レコード数より多い分は999と１９００年でクリア
							gint勤務階級コード(i) = 999
							gdte勤務自勤務期間(i) = CDate("1900/01/01")
							gdte勤務至勤務期間(i) = CDate("1900/01/01")
							gbln勤務再入団フラグ(i) = False
							gbln勤務退職フラグ(i) = False
						Else
							gint勤務階級コード(i) = m_DTbl_H.Rows(i - 1).Item("基本階級コード")
							gdte勤務自勤務期間(i) = m_DTbl_H.Rows(i - 1).Item("自勤務期間")
							gbln勤務再入団フラグ(i) = m_DTbl_H.Rows(i - 1).Item("再入団フラグ")
							gbln勤務退職フラグ(i) = m_DTbl_H.Rows(i - 1).Item("退職フラグ")
							' An open-ended record is treated as ending on the base date and is
							' flagged as retired.
							If IsDBNullEx(m_DTbl_H.Rows(i - 1).Item("至勤務期間")) Then
								gdte勤務至勤務期間(i) = CDate(imdte_基準日.Value).Date
								gbln勤務退職フラグ(i) = True
							Else
								' Zero-padded yyyy/MM/dd strings compare in date order, so an end
								' date after the base date is clipped to it. Example: "2025/01/05"
								' > "2024/12/31".
								If VB6Format(m_DTbl_H.Rows(i - 1).Item("至勤務期間"), "yyyy/MM/dd") > VB6Format(imdte_基準日.Value, "yyyy/MM/dd") Then
									gdte勤務至勤務期間(i) = CDate(imdte_基準日.Value).Date
								Else
									gdte勤務至勤務期間(i) = m_DTbl_H.Rows(i - 1).Item("至勤務期間")
								End If

							End If
						End If
					Next i
					'勤務情報を１枚目としてとるため、最後の枚数+1のデータをクリアする
					gint勤務階級コード(33) = 999
					gdte勤務自勤務期間(33) = CDate("1900/01/01")
					gdte勤務至勤務期間(33) = CDate("1900/01/01")
					gbln勤務再入団フラグ(33) = False
					gbln勤務退職フラグ(33) = False
					If m_DTbl_H Is Nothing = False Then
						m_DTbl_H.Dispose()
					End If
					m_DTbl_H = Nothing

					' Exclusion periods up to the base date fill 48 global slots with the same
					' sentinel and clipping rules. Open-ended periods end at the base date.
					strFROM = "SELECT * FROM T_除算情報 WHERE T_除算情報.内部番号 = "
					strFROM = strFROM & j
					strFROM = strFROM & " AND T_除算情報.自除算年月日 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "# "
					strFROM = strFROM & "ORDER BY 自除算年月日 "

					m_DTbl_H = DB.Query(strFROM)
					For i = 1 To 48

						If m_DTbl_H.Rows.Count < i Then 'レコード数より多い分は999と１９００年でクリア
							gint除算除算コード(i) = 999
							gdte除算自除算年月日(i) = CDate("1900/01/01")
							gdte除算至除算年月日(i) = CDate("1900/01/01")
						Else
							gint除算除算コード(i) = m_DTbl_H.Rows(i - 1).Item("除算理由コード")
							gdte除算自除算年月日(i) = m_DTbl_H.Rows(i - 1).Item("自除算年月日")

							If IsDBNullEx(m_DTbl_H.Rows(i - 1).Item("至除算年月日")) Then
								gdte除算至除算年月日(i) = CDate(imdte_基準日.Value).Date
							Else
								If VB6Format(m_DTbl_H.Rows(i - 1).Item("至除算年月日"), "yyyy/MM/dd") > VB6Format(imdte_基準日.Value, "yyyy/MM/dd") Then
									gdte除算至除算年月日(i) = CDate(imdte_基準日.Value).Date
								Else
									gdte除算至除算年月日(i) = m_DTbl_H.Rows(i - 1).Item("至除算年月日")
								End If

							End If

						End If
					Next
					'除算情報を４９枚目としてとるため、１＋４８枚目のデータをクリアする
					gint除算除算コード(49) = 999
					gdte除算自除算年月日(49) = CDate("1900/01/01")
					gdte除算至除算年月日(49) = CDate("1900/01/01")
					' Reset to the sentinel before each member's calculation.
					gdte直近支給日 = CDate("1900/01/01")

					If m_DTbl_H Is Nothing = False Then
						m_DTbl_H.Dispose()
					End If
					m_DTbl_H = Nothing

					'勤務情報がある場合
					If gint勤務階級コード(1) <> 999 Then
						'勤続月数の取得
						Call gs_階級算出作成(m_DSet)
						If gint退職月数 <> 0 Then
							Call gs_請求基礎階級取得(DB, m_DSet)
						Else
							gint退職階級 = 0
						End If
						'勤続月数を年月数に算出
						int勤続年数 = CInt(Int(gint勤続月数 / 12))
						' Example: 137 months gives Int(137 / 12) = 11 years and 137 Mod 12 = 5
						' months.
						int勤続月数 = gint勤続月数 Mod 12

						'データセットの各レコード項目の設定
						m_Row("基礎階級コード") = gint退職階級
						m_Row("勤務年") = int勤続年数
						m_Row("勤務月") = int勤続月数

					End If
					System.Windows.Forms.Application.DoEvents()
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				Next
				'データセットへのデータ書き込み
				DB.SetTable(DtWork, "T_frm3016WK", 0, "")
				If Not DtWork Is Nothing Then
					DtWork.Dispose()
				End If
				DtWork = Nothing

				'ソート順
				strGOrder = ""
				' Walks the six list items in their current order. 勤務年数 adds year and then month
				' descending, and the other keys sort ascending. 団員番号 and 内部番号 are always appended
				' as final tiebreakers. Example: with カナ氏名 moved to the top, the order begins
				' 検索カナ氏名, 勤務年 DESC, 勤務月 DESC. The bound of 5 relies on exactly six items.
				For i = 0 To 5
					Select Case lst_ソート順.Items(i)
						Case "勤務年数"
							strGOrder = strGOrder & "T_frm3016WK.勤務年 DESC,"
							strGOrder = strGOrder & "T_frm3016WK.勤務月 DESC,"
						Case "所属部門"
							strGOrder = strGOrder & "T_frm3016WK.所属コード,"
						Case "階級"
							strGOrder = strGOrder & "T_frm3016WK.階級コード,"
						Case "生年月日"
							strGOrder = strGOrder & "T_frm3016WK.生年月日,"
						Case "団員番号"
							strGOrder = strGOrder & "T_frm3016WK.団員番号,"
						Case "カナ氏名"
							strGOrder = strGOrder & "T_frm3016WK.検索カナ氏名,"
					End Select
				Next
				strGOrder = strGOrder & "T_frm3016WK.団員番号,T_frm3016WK.内部番号"

				' Joins department and rank names by 消防団コード and code. A row with no matching code
				' drops out. The years range includes the from value and excludes the to value.
				strFROM = "SELECT T_frm3016WK.団員番号,T_frm3016WK.氏名,T_frm3016WK.カナ氏名,"
				strFROM = strFROM & "T_frm3016WK.所属コード,T_所属コード.所属名,T_frm3016WK.階級コード,T_階級コード.階級名,T_frm3016WK.メモ,"
				strFROM = strFROM & "T_frm3016WK.内部番号,T_frm3016WK.勤務年,T_frm3016WK.勤務月,T_frm3016WK.年齢 "
				strFROM = strFROM & "FROM T_frm3016WK,T_所属コード,T_階級コード "
				strFROM = strFROM & "WHERE T_frm3016WK.消防団コード = T_所属コード.消防団コード "
				strFROM = strFROM & "AND T_frm3016WK.消防団コード = T_階級コード.消防団コード "
				strFROM = strFROM & "AND T_frm3016WK.所属コード = T_所属コード.所属コード "
				strFROM = strFROM & "AND T_frm3016WK.階級コード = T_階級コード.階級コード "
				strFROM = strFROM & "AND T_frm3016WK.勤務年 >= " & _imtxt_勤続年数_0.Text & " "
				strFROM = strFROM & "AND T_frm3016WK.勤務年 < " & _imtxt_勤続年数_1.Text
				strFROM = strFROM & " ORDER BY " & strGOrder

				System.Windows.Forms.Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				DtWork = DB.Query(strFROM)
				' A result that is empty after filtering rolls back, so T_frm3016WK keeps what the
				' last committed search left.
				If DtWork.Rows.Count = 0 Then
					'該当するデータがなかった場合
					'該当するデータがないことをメッセージに表示
					Call gs_変更灰色(Me)
					lbl_メッセージ.Text = "検索件数 0" & "件です。"
					'保留中のデータの書き込みを取り消し
					DB.RollBack()
					Exit Sub
				End If
				System.Windows.Forms.Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				For Each m_Row In DtWork.Rows

					' A null memo is shown as a single space.
					If IsDBNullEx(m_Row("メモ")) Then
						strTani = " "
					Else

						strTani = m_Row("メモ")
					End If
					fRet = pfgrd_表彰候補者.Rows.Add()
					' Example: a member number of 123 becomes "000123".
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(m_Row("団員番号"))), "000000")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("氏名").Value = m_Row("氏名")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("カナ氏名").Value = m_Row("カナ氏名")
					' Example: "010203" becomes "01-02-03:" followed by the department name. File
					' output depends on this layout, taking characters 1 to 8 as the code and
					' everything from character 10 as the name.
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("所属").Value = Strings.Left(CStr(m_Row("所属コード")), 2) & "-" & Mid(CStr(m_Row("所属コード")), 3, 2) & "-" & Mid(CStr(m_Row("所属コード")), 5, 2) & ":" & m_Row("所属名")
					' One-character rank code, then ":" and the name. File output splits it back
					' at characters 1 and 3.
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("階級").Value = Strings.Left(CStr(m_Row("階級コード")), 1) & ":" & m_Row("階級名")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("メモ").Value = strTani
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("内部番号").Value = m_Row("内部番号")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("勤務年").Value = m_Row("勤務年")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("勤務月").Value = m_Row("勤務月")
					pfgrd_表彰候補者.Rows.Item(fRet).Cells("年齢").Value = m_Row("年齢")

				Next

				pfgrd_表彰候補者.ReDraw(True)
				pfgrd_表彰候補者.subClearSelection()
				cstr団体名 = GetOrganizationName(DB)
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "検索件数 " & VB6Format(DtWork.Rows.Count, "#,##0") & "件です。"
				If DtWork Is Nothing = False Then
					DtWork.Dispose()
				End If
				DtWork = Nothing

				' Locks the conditions so the CSV header and the award query, which read these
				' controls, stay consistent with the grid. cmd_クリア unlocks them.
				_opt_状態_0.Enabled = False
				_opt_状態_1.Enabled = False
				_opt_状態_2.Enabled = False
				'基準日
				imdte_基準日.Enabled = False
				'勤続年数
				_imtxt_勤続年数_0.Enabled = False
				_imtxt_勤続年数_1.Enabled = False
				cbo_団員.Enabled = False
				_opt_階級_0.Enabled = False
				_opt_階級_1.Enabled = False

				lst_ソート順.Enabled = False
				_cmd_移動_0.Enabled = False
				_cmd_移動_1.Enabled = False

				cmd_検索.Enabled = False
				' 全選択ボタン
				cmd_全選択.Enabled = True
				' 全解除ボタン
				cmd_全解除.Enabled = True
				' ファイル出力
				cmd_ファイル出力.Enabled = True

				' The commit comes last, so any failure during the grid fill still rolls the work
				' table back.
				Me.ActiveControl = pfgrd_表彰候補者

				'トランザクションを終了
				DB.Commit()

			Catch ex As Exception
				'ロールバック
				DB.RollBack()
				Throw (ex)
			Finally
				DB.DisConnect()
				If m_DTbl_H Is Nothing = False Then
					m_DTbl_H.Dispose()
					m_DTbl_H = Nothing
				End If
				If DtWork Is Nothing = False Then
					DtWork.Dispose()
					DtWork = Nothing
				End If
				If m_DSet Is Nothing = False Then
					m_DSet.Dispose()
					m_DSet = Nothing
				End If
			End Try
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			' The message is cleared only while it still reads the waiting text, so result and
			' error messages stay visible.
			If lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try

	End Sub

	Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click
		Try

			pfgrd_表彰候補者.subClearSelection()
			'再描画
			pfgrd_表彰候補者.ReDraw(True)

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Enabled only after a search has filled the grid.
	''' </summary>
	Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click
		Try

			pfgrd_表彰候補者.subAllSelection()
			'再描画
			pfgrd_表彰候補者.ReDraw(True)

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿メニュー.Click
		Try

			frm3010名簿等メニュー.Show()
			Me.Close()

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub


	''' <summary>
	''' Centers the form, builds the header and resets the conditions. It then fills the rank combo
	''' with codes 1 to 7 in descending order as "code:name" and adds "0:すべて" last. The search reads
	''' only the first character, which relies on single-digit codes.
	''' </summary>
	Private Sub frm3016表彰候補者_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim DB As MdbAccess = New MdbAccess()
		Dim DtWork As DataTable = Nothing
		Dim strWork As String
		Dim DtRow As DataRow
		Try

			'画面の中央表示
			Call gs_センターフォーム(Me)

			' 画面ヘッダー作成
			Call gs_画面ヘッダー作成(Me)
			'変更ボタン、確定ボタンは使わない
			pfgrd_表彰候補者.StateColumnsIndex = 0
			'クリア
			Call fs_クリア()

			'階級（団員）の取得
			Try

				If Not DB.ConnectCurrentDB(gstr消防団DB名称) Then
					Call gs_システムエラー処理(Me.lbl_処理名.Text, "frm3016表彰候補者_Load", True, "")
				End If

				strWork = "SELECT distinct * FROM T_階級コード WHERE 階級コード >= 1 AND 階級コード <= 7 AND 消防団コード = " & gstr消防団コード & " " & "order by 階級コード desc "

				DtWork = DB.Query(strWork)

				' No initial selection, so the search forces the user to choose a rank.
				cbo_団員.SelectedIndex = -1
				If Not DtWork.Rows.Count = 0 Then

					For Each DtRow In DtWork.Rows
						cbo_団員.Items.Add(DtRow("階級コード") & ":" & DtRow("階級名"))

					Next
				End If
				cbo_団員.Items.Add("0:すべて")
			Catch ex As Exception
				Throw (ex)
			Finally
				Call DB.DisConnect()

				If DtWork Is Nothing = False Then
					Call DtWork.Dispose()
				End If
				DtWork = Nothing

			End Try

		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try

	End Sub

	''' <summary>
	''' Requires at least one checked row and a confirmation. It then writes a CSV under the
	''' application folder's CSV subfolder: a condition header line, a condition values line, a
	''' blank line, and column headers. Each checked member gets one line per award granted by the
	''' base date, or a single line with an empty award name.
	''' </summary>
	Private Sub cmd_ファイル出力_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ファイル出力.Click
		Dim DB As MdbAccess = New MdbAccess()
		Dim strSQL As String
		Dim Dt As String
		Dim strFName As String
		Dim FileNo As Integer
		Dim strPrint As String
		Dim strWork() As String
		Dim Rec As DataRow = Nothing
		Dim DtWork As DataTable = Nothing
		Dim bRowSelect As Boolean
		Dim k As Integer
		Dim i As Integer
		Try

			System.Windows.Forms.Application.DoEvents()
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False

			bRowSelect = False
			For i = 0 To Me.pfgrd_表彰候補者.RowCount - 1
				If pfgrd_表彰候補者.Item("選択", i).Value = True Then
					bRowSelect = True
					Exit For
				End If
			Next

			If bRowSelect = False Then
				Call gs_変更赤色(Me)
				Me.lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			Else
				'メッセージの初期化
				Call gs_変更灰色(Me)
				Me.lbl_メッセージ.Text = ""
				Me.lbl_メッセージ.Refresh()
			End If

			'CSV出力を行うかの問い合わせ
			If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then
				' Declining exits here. The Finally re-enables the form.
				Exit Sub
			Else
				'画面下部の処理中メッセージの表示
				Call gs_変更灰色(Me)
				Me.lbl_メッセージ.Text = "処理中です。お待ち下さい。"
				Me.lbl_メッセージ.Refresh()
			End If

			Try

				If DB.ConnectCurrentDB(gstr消防団DB名称) = False Then
					Call gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_ファイル出力_Click", True, "")
				End If

				' The timestamp in the file name gives each run a new file.
				Dt = VB6Format(Now, "yyyyMMddHHmmss")

				' 一旦、カレントフォルダに作成する(通常はサーバー上運用のため)
				If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\CSV") Then
					Call System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\CSV")
				End If
				strFName = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_表彰別候補者一覧" & Dt & ".csv"
				FileNo = FreeFile()
				FileOpen(FileNo, strFName, OpenMode.Output)

				strPrint = ""
				strPrint = strPrint & "出力対象,基準日,勤続年数（自）以上,勤続年数（至）未満,"
				strPrint = strPrint & "現職または最終階級,経験階級"

				' Splitting and joining lets DQ be applied to each header item.
				strWork = strPrint.Split(",")

				For k = 0 To strWork.Length - 1
					strWork(k) = DQ(strWork(k))
				Next
				PrintLine(FileNo, String.Join(",", strWork))

				ReDim strWork(5)
				If Me._opt_状態_0.Checked = True Then
					strWork(0) = DQ("在職者")
				ElseIf Me._opt_状態_1.Checked = True Then
					strWork(0) = DQ("退職者")
				Else
					strWork(0) = DQ("全て出力")
				End If
				strWork(1) = JpnFormat(Me.imdte_基準日.Value, "yyyy/MM/dd", "ggge年M月d日")
				strWork(2) = _imtxt_勤続年数_0.Text
				strWork(3) = _imtxt_勤続年数_1.Text
				' Puts the rank text after the "code:" prefix in the column of the rank mode that
				' was used and leaves the other empty.
				strWork(4) = DQ(IIf(Me._opt_階級_0.Checked, Mid(Me.cbo_団員.Text, 3).Trim, ""))
				strWork(5) = DQ(IIf(Me._opt_階級_1.Checked, Mid(Me.cbo_団員.Text, 3).Trim, ""))
				PrintLine(FileNo, String.Join(",", strWork))

				' 空行
				PrintLine(FileNo, "")

				strPrint = ""
				strPrint = strPrint & "所属部門コード,所属部門名,階級コード,階級名,"
				strPrint = strPrint & "団員番号,氏名,勤続年数,年齢,表彰歴名"

				strWork = strPrint.Split(",")

				For k = 0 To strWork.Length - 1
					strWork(k) = DQ(strWork(k))
				Next
				PrintLine(FileNo, String.Join(",", strWork))

				'2.1.3表彰データCSVファイル作成#行追加

				For i = 0 To pfgrd_表彰候補者.RowCount - 1
					If pfgrd_表彰候補者.Item("選択", i).Value = True Then
						'2.1.3表彰データCSVファイル作成

						System.Windows.Forms.Application.DoEvents()
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

						'2.1.3表彰データCSVファイル作成#キーによるT_表彰歴情報表の検索

						'レコードから取得した内部番号で表彰歴情報の表彰コード、授与区分コード、授与年月日を取得
						'（複数の表彰歴が取得出来る為、取得出来なくなるまでループさせる。）

						strSQL = "SELECT distinct T_所属コード.所属名,T_階級コード.階級名,T_表彰情報.表彰コード,T_表彰コード.表彰名,T_表彰情報.授与年月日 " & _
						 "FROM T_frm3016WK,T_表彰情報,T_表彰コード,T_所属コード,T_階級コード " & _
						 "WHERE T_frm3016WK.内部番号 = " & pfgrd_表彰候補者.Item("内部番号", i).Value & _
						 " AND T_frm3016WK.内部番号 = T_表彰情報.内部番号 " & _
						 "AND T_表彰情報.表彰コード = T_表彰コード.表彰コード " & _
						 "AND T_所属コード.所属コード = T_frm3016WK.所属コード " & _
						 "AND T_階級コード.階級コード = T_frm3016WK.階級コード " & _
						 "AND T_表彰情報.授与年月日 <= #" & VB6Format(imdte_基準日.Value, "M/d/yyyy") & "#" & _
						 " ORDER BY T_表彰情報.授与年月日"

						' The query joins T_frm3016WK, so it relies on the rows that the last
						' committed search left there. Department and rank names come from that
						' join, while the written values come from the grid text.
						DtWork = DB.Query(strSQL)

						If DtWork.Rows.Count > 0 Then
							For Each Rec In DtWork.Rows
								'2.1.3表彰データCSVファイル作成#CSVファイル出力処理

								'表彰データが存在している団員の場合

								ReDim strWork(8)
								' Parses the grid text built in the search: characters 1 to 8 are
								' the department code, and from 10 on is its name.
								strWork(0) = DQ(Mid(pfgrd_表彰候補者.Item("所属", i).Value.ToString, 1, 8))
								strWork(1) = DQ(Mid(pfgrd_表彰候補者.Item("所属", i).Value.ToString, 10))
								strWork(2) = Mid(pfgrd_表彰候補者.Item("階級", i).Value.ToString, 1, 1)
								strWork(3) = DQ(Mid(pfgrd_表彰候補者.Item("階級", i).Value.ToString, 3))
								strWork(4) = DQ(pfgrd_表彰候補者.Item("団員番号", i).Value.ToString)
								strWork(5) = DQ(pfgrd_表彰候補者.Item("氏名", i).Value.ToString)

								strWork(6) = DQ(pfgrd_表彰候補者.Item("勤務年", i).Value.ToString & "年" & pfgrd_表彰候補者.Item("勤務月", i).Value.ToString & "月")
								strWork(7) = pfgrd_表彰候補者.Item("年齢", i).Value.ToString
								strWork(8) = DQ(Rec.Item("表彰名"))

								PrintLine(FileNo, String.Join(",", strWork))

							Next
						Else

							'表彰データが存在しない場合、空で出力
							'2.1.3表彰データCSVファイル作成#CSVファイル出力処理

							ReDim strWork(8)
							strWork(0) = DQ(Mid(pfgrd_表彰候補者.Item("所属", i).Value.ToString, 1, 8))
							strWork(1) = DQ(Mid(pfgrd_表彰候補者.Item("所属", i).Value.ToString, 10))
							strWork(2) = Mid(pfgrd_表彰候補者.Item("階級", i).Value.ToString, 1, 1)
							strWork(3) = DQ(Mid(pfgrd_表彰候補者.Item("階級", i).Value.ToString, 3))
							strWork(4) = DQ(pfgrd_表彰候補者.Item("団員番号", i).Value.ToString)
							strWork(5) = DQ(pfgrd_表彰候補者.Item("氏名", i).Value.ToString)

							strWork(6) = DQ(pfgrd_表彰候補者.Item("勤務年", i).Value.ToString & "年" & pfgrd_表彰候補者.Item("勤務月", i).Value.ToString & "月")
							strWork(7) = pfgrd_表彰候補者.Item("年齢", i).Value.ToString
							strWork(8) = DQ("")

							PrintLine(FileNo, String.Join(",", strWork))

						End If

					End If
				Next

			Catch ex As Exception
				Throw ex
			Finally
				DB.DisConnect()
				If Not DtWork Is Nothing Then
					DtWork.Dispose()
					DtWork = Nothing
				End If
				FileClose(FileNo)
			End Try

			Call gs_変更灰色(Me)
			Me.lbl_メッセージ.Text = "処理が終了しました。"


			'----------------------------------------
			'異常終了の場合の処理
			'----------------------------------------
		Catch ex As Exception
			Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")


		Finally
			If lbl_メッセージ.Text = "処理中です。お待ち下さい。" Then
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try

	End Sub

	''' <summary>
	''' Swallows the system close command, which the title bar button and Alt+F4 send, and shows a
	''' message instead. The form can then only be left through the menu buttons. wParam is masked
	''' with &amp;HFFF0 because its low four bits are used by the system.
	''' </summary>
	Protected Overrides Sub WndProc(ByRef m As Message)
		Const WM_SYSCOMMAND As Integer = &H112
		Const SC_CLOSE As Integer = &HF060

		'閉じるボタンを押したときの処理をキャンセル
		If m.Msg = WM_SYSCOMMAND AndAlso _
		   (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then

			Call gs_変更灰色(Me)
			Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"

			Exit Sub
		End If


		MyBase.WndProc(m)
	End Sub

End Class
