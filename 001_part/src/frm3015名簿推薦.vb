' Implements a screen that lists retired members whose last service period ended inside a range of
' April-to-March years, ranks them by a user-chosen sort order, and writes the selected rows to a
' CSV file. cmd_検索_Click reads candidates from the database and rebuilds each one's service and
' deduction history in the shared gint/gdte/gbln arrays. It derives service length with gs_階級算出作成
' and stores each result in the work table T_frm3015WK. It then reads that table back, filtered
' and ordered, into the grid pfgrd_退職報償者. cmd_ファイル出力_Click reads only the grid and cstr団体名, so a
' search must complete before output; the button stays disabled until then.
Option Strict Off
Option Explicit On

Friend Class frm3015名簿推薦
#Region " 変数の定義"
	''' <summary>
	''' Set only at the end of a successful search from GetOrganizationName, and read by the CSV
	''' export for the third field of the second guidance line.
	''' </summary>
	Private cstr団体名 As String	'団体名称
	''' <summary>
	''' Used both to join CSV fields and to split the literal header strings back into arrays, so no
	''' header text may contain a comma.
	''' </summary>
	Private Const D As Char = ","c	'CSVの区切り文字
#End Region
	
	'=========================================================================
	' 機能：キー入力・制御
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.Windows.Forms.KeyEventArgs:キーの状態
	'
	' 機能：キー入力に応じた処理を行う。
	'
	' 備考：
	'=========================================================================
	Private Sub frm3015名簿推薦_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		
		Try
			
			' Every key press on the form is passed straight to the shared hard-copy routine; any
			' failure is reported through the common error handler rather than thrown to the
			' caller.
			Call gs_ハードコピー処理(eventArgs)
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：画面クリア
	'
	' 引数：なし
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub fs_クリア()
		
		Try
			'初期起動時処理
			_imdte_退職年度_0.Enabled = True
			_imdte_退職年度_1.Enabled = True
			Fra_ソート.Enabled = True
			lst_ソート.Enabled = True
			_cmd_移動_0.Enabled = True
			_cmd_移動_1.Enabled = True
			cmd_検索.Enabled = True
			_imdte_退職年度_0.Value = Nothing
			_imdte_退職年度_1.Value = Nothing
			pfgrd_退職報償者.subClearItems()
			cmd_全選択.Enabled = False
			cmd_全解除.Enabled = False
			cmd_ファイル出力.Enabled = False
			' Rebuilds the sort list with exactly seven entries in the default priority;
			' cmd_検索_Click loops over indexes 0 to 6, so it depends on this count and on the exact
			' text of each item.
			With lst_ソート
				.Items.Clear()
				.Items.Add("勤務年数")
				.Items.Add("所属部門")
				.Items.Add("退職時の階級")
				.Items.Add("退職年月日")
				.Items.Add("生年月日")
				.Items.Add("団員番号")
				.Items.Add("カナ氏名")
				.SelectedIndex = 0
			End With
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
		Catch ex As Exception
			
			Throw ex
		End Try
	End Sub
	
	'=========================================================================
	' 機能：メインメニュボタン処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		
		Try
			
			'メインメニューを表示
			frm1000メインメニュー.Show()
			
			'処理画面を閉じる
			Me.Close()
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：順序変更ボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_0.Click, _cmd_移動_1.Click
		' Shared by both move buttons; the sender's control name picks the direction, 0 for up and
		' 1 for down.
		Dim MoveTo As Integer
		Dim Ind As Integer
		Dim hld As String
		
		Try
			
			Select Case CType(eventSender, System.Windows.Forms.Control).Name
				Case _cmd_移動_0.Name
					MoveTo = 0
				Case _cmd_移動_1.Name
					MoveTo = 1
			End Select
			
			Ind = lst_ソート.SelectedIndex
			
			' Nothing selected in the list, so there is nothing to move.
			If Ind = -1 Then Exit Sub
			
			Select Case MoveTo
				
				Case 0 'Up
					' Swaps the selected entry with the one above and moves the selection with it.
					' For example, selecting index 2 and pressing up exchanges items 1 and 2 and
					' leaves index 1 selected. At index 0 nothing happens.
					If Ind > 0 Then
						'値を保存
						hld = lst_ソート.Items(Ind - 1)
						lst_ソート.Items(Ind - 1) = lst_ソート.Items(Ind)
						lst_ソート.Items(Ind) = hld
						lst_ソート.SelectedIndex = Ind - 1
					End If
					
				Case 1 'Down
					' Mirror of the up case; on the last item the press is ignored.
					If Ind < lst_ソート.Items.Count - 1 Then
						'値を保存
						hld = lst_ソート.Items(Ind + 1)
						lst_ソート.Items(Ind + 1) = lst_ソート.Items(Ind)
						lst_ソート.Items(Ind) = hld
						lst_ソート.SelectedIndex = Ind + 1
					End If
			End Select
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：検索ボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click
		Dim dtApStart As Date '西暦変換用
		Dim dtApEnd As Date '西暦変換用
		Dim dtst最終勤務日 As Date
		Dim objMdb As MdbAccess = Nothing
		Dim dtsetTWk As DataSet
		Dim dttbl前段具象検索表 As DataTable = Nothing
		Dim dttbl後段具象検索表 As DataTable = Nothing
		Dim dttbl帳票WK As DataTable = Nothing
		Dim intTuki As Integer
		Dim intNen As Integer
		Dim intTaisyokugo As Integer
		Dim idateNen As Integer
		Dim idateTuki As Integer
		Dim IWk As System.Reflection.Assembly
		Dim dtrow生団員 As DataRow
		Dim intInsert_index As Integer
		Dim dtrow団員 As DataRow
		Dim iIndex As Integer
		Dim Before_select As String
		Dim str入団日 As String
		Dim str帳票WK削除 As String
		Dim strSQL As String
		Dim str総合順 As String
		
		' The connection object and the work DataSet are created before the outer Try, so the
		' inner Finally can always disconnect and dispose them.
		objMdb = New MdbAccess
		dttbl後段具象検索表 = Nothing
		dttbl帳票WK = Nothing
		dtsetTWk = New DataSet
		
		Try
			
			'項目クリア
			'----------------------------------------------------------------
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			lbl_メッセージ.Refresh()
			
			'入力チェック(名称マスタ)
			'----------------------------------------------------------------
			If _imdte_退職年度_0.Value Is Nothing Then
				'退職年度(自)の入力がない場合
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "検索条件を1つ以上入力して下さい。"
				_imdte_退職年度_0.Focus()
				Exit Sub
			End If
			
			' Rejects a range whose end year is earlier than its start year, but only when an end
			' year was actually entered; an empty end control is handled next.
			If _imdte_退職年度_0.Number > _imdte_退職年度_1.Number Then
				If _imdte_退職年度_1.Value Is Nothing = False Then
					'至年度が入力されていて、自年度より至年度の方が小さい場合
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "至年度は、自年度以降の年度を入力して下さい。"
					_imdte_退職年度_0.Focus()
					Exit Sub
				End If
			End If
			
			If _imdte_退職年度_1.Value Is Nothing Then
				'至年度が入力されていない場合は、13000番台の団員を検索するため
				'至年度に自年度を設定する。
				_imdte_退職年度_1.Number = _imdte_退職年度_0.Number
			End If
			
			'開始メッセージ
			'----------------------------------------------------------------
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
			lbl_メッセージ.Refresh()
			' Locks the inputs and the whole form while the search runs; the outer Finally
			' re-enables the form, and each early exit re-enables the year and sort inputs itself.
			_imdte_退職年度_0.Enabled = False
			_imdte_退職年度_1.Enabled = False
			Fra_ソート.Enabled = False
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False
			
			' Converts the year range into April 1 of the start year through March 31 of the year
			' after the end year. For example, start 2020 and end 2021 gives 2020/04/01 to
			' 2022/03/31. With the end defaulted to the start year, the range is a single
			' April-to-March span.
			dtApStart = CDate(VB6Format(_imdte_退職年度_0.Value, "yyyy") & "/04/01")
			dtApEnd = DateAdd(Microsoft.VisualBasic.DateInterval.Year, 1, CDate(VB6Format(_imdte_退職年度_1.Value, "yyyy") & "/03/31"))
			
			Try
				
				'データベース接続
				'-------------------------------------------------------------
				If objMdb.ConnectCurrentDB(gstr消防団DB名称) = False Then
					Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
				End If
				
				'内部用データセットにデータを読み込む
				'-------------------------------------------------------------
				IWk = System.Reflection.Assembly.GetExecutingAssembly
				' Loads the schema embedded in the assembly under this resource name into
				' dtsetTWk; the filled DataSet is later passed to gs_階級算出作成 for every member.
				dtsetTWk.ReadXml(IWk.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)
				
				'一覧表の生団員を読み込む
				'-------------------------------------------------------------
				
				objMdb.BeginTransaction()
				
				' Selects one row per member: the subquery keeps each member's latest retirement
				' end date inside the range, and the outer match on the concatenated key picks the
				' service row with that date. The query is further limited to members whose
				' 銀杯支給区分コード is 9. Dates are embedded as M/d/yyyy between # signs.
				strSQL = "SELECT T_団員.団員番号,T_団員.氏名,T_団員.カナ氏名,T_団員.検索カナ氏名,T_団員.所属コード,T_団員.メモ,T_団員.内部番号,T_団員.消防団コード,T_団員.生年月日,T_勤務情報.至勤務期間 " & "FROM   T_団員,T_勤務情報 " & "WHERE  T_団員.内部番号 = T_勤務情報.内部番号 " & "AND    T_勤務情報.内部番号 & T_勤務情報.至勤務期間 IN ( SELECT T_勤務情報2.内部番号 & max(T_勤務情報2.至勤務期間) AS 至勤務期間2 " & "FROM   T_勤務情報 AS T_勤務情報2 " & "WHERE  #" & VB6Format(dtApStart, "M/d/yyyy") & "# <= T_勤務情報2.至勤務期間 " & "AND    #" & VB6Format(dtApEnd, "M/d/yyyy") & "# >= T_勤務情報2.至勤務期間 " & "AND    T_勤務情報2.退職フラグ = true " & "GROUP BY T_勤務情報2.内部番号 ) " & "AND    T_団員.銀杯支給区分コード = 9 " 
				
				Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				
				dttbl前段具象検索表 = objMdb.Query(strSQL)
				
				'検索結果チェック
				'最大32700(エクセル関連ファイルサイズの縮小の為)
				'-------------------------------------------------------------
				If dttbl前段具象検索表.Rows.Count > 32700 Then
					
					' More than 32700 candidates stops the search before any work-table change.
					' Both early exits roll back the open transaction and leave through the inner
					' Finally, which disconnects and disposes the tables.
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
					_imdte_退職年度_0.Enabled = True
					_imdte_退職年度_1.Enabled = True
					Fra_ソート.Enabled = True
					objMdb.RollBack()
					Exit Sub
					
				ElseIf dttbl前段具象検索表.Rows.Count = 0 Then
					
					Call gs_変更灰色(Me)
					lbl_メッセージ.Text = "検索件数 0件です。"
					_imdte_退職年度_0.Enabled = True
					_imdte_退職年度_1.Enabled = True
					Fra_ソート.Enabled = True
					objMdb.RollBack()
					Exit Sub
					
				End If
				
				'帳票退職者WKテーブル内容をクリア
				'-------------------------------------------------------------
				str帳票WK削除 = "DELETE T_frm3015WK.内部番号 " & "From T_frm3015WK "
				' Empties T_frm3015WK, then reads it back empty to get a table with its columns;
				' rows added below in memory fill that table.
				objMdb.Execute(str帳票WK削除)
				
				'帳票退職者WKテーブルを読み込む
				'-------------------------------------------------------------
				strSQL = "SELECT T_frm3015WK.* FROM T_frm3015WK"
				dttbl帳票WK = objMdb.Query(strSQL)
				
				'前段具象検索表内の項目を、後段具象検索表へ転記
				For	Each dtrow生団員 In dttbl前段具象検索表.Rows
					
					' Keeps the UI responsive during the per-member loop, which issues two queries
					' for each candidate.
					Application.DoEvents()
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
					
					'年齢を算出
					'退職日の月日がカード基準日の月日より小さければ
					'年齢は１歳引き
					If VB6Format(dtrow生団員.Item("至勤務期間"), "MMdd") < VB6Format(dtrow生団員.Item("生年月日"), "MMdd") Then
						idateNen = DateDiff(Microsoft.VisualBasic.DateInterval.Year, CDate(dtrow生団員.Item("生年月日")), CDate(dtrow生団員.Item("至勤務期間")), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) - 1
					Else
						idateNen = DateDiff(Microsoft.VisualBasic.DateInterval.Year, CDate(dtrow生団員.Item("生年月日")), CDate(dtrow生団員.Item("至勤務期間")), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
					End If
					'后段具象検索表内に、後段用変数を用意
					iIndex = CInt(dtrow生団員.Item("内部番号"))
					dtst最終勤務日 = CDate(dtrow生団員.Item("至勤務期間"))
					
					' 最高階級、基礎階級及び最終所属の算出。（勤務情報）
					'----------------------------------------------------
					strSQL = "SELECT T_勤務情報.*,T_階級コード.基本階級コード " & "FROM T_勤務情報,T_階級コード,T_団員 " & "WHERE T_勤務情報.内部番号 = " & CStr(iIndex) & " " & "AND T_勤務情報.内部番号 = T_団員.内部番号 " & "AND T_団員.消防団コード = T_階級コード.消防団コード  " & "AND T_勤務情報.階級コード = T_階級コード.階級コード " & "AND T_勤務情報.自勤務期間 <= #" & VB6Format(dtst最終勤務日, "M/d/yyyy") & "# " & "ORDER BY 自勤務期間 "
					
					dttbl後段具象検索表 = objMdb.Query(strSQL)
					
					' Fills slots 1 to 32 of the shared service arrays with the member's service
					' rows in start-date order. Slots past the last row get code 999 and the date
					' 1900/01/01, so nothing from the previous member remains. Rows beyond the
					' 32nd are not loaded.
					intTuki = 1
					Do 
						
						If dttbl後段具象検索表.Rows.Count < intTuki Then
							gint勤務階級コード(intTuki) = 999
							gdte勤務自勤務期間(intTuki) = CDate("1900/01/01")
							gdte勤務至勤務期間(intTuki) = CDate("1900/01/01")
							gbln勤務再入団フラグ(intTuki) = False
							gbln勤務退職フラグ(intTuki) = False
						Else
							' Slot n takes row n-1 because the arrays are used from index 1 while
							' DataTable rows start at 0.
							gint勤務階級コード(intTuki) = CShort(dttbl後段具象検索表.Rows(intTuki - 1).Item("基本階級コード"))
							gdte勤務自勤務期間(intTuki) = CDate(dttbl後段具象検索表.Rows(intTuki - 1).Item("自勤務期間"))
							gdte勤務至勤務期間(intTuki) = CDate(dttbl後段具象検索表.Rows(intTuki - 1).Item("至勤務期間"))
							gbln勤務再入団フラグ(intTuki) = CBool(dttbl後段具象検索表.Rows(intTuki - 1).Item("再入団フラグ"))
							gbln勤務退職フラグ(intTuki) = CBool(dttbl後段具象検索表.Rows(intTuki - 1).Item("退職フラグ"))
						End If
						
						intTuki = intTuki + 1
					Loop While intTuki <= 32
					
					'番兵
					gint勤務階級コード(33) = 999
					' Slot 33 is always the empty marker, so the service list in the shared arrays
					' ends with a 999 entry after at most 32 real slots.
					gdte勤務自勤務期間(33) = CDate("1900/01/01")
					gdte勤務至勤務期間(33) = CDate("1900/01/01")
					gbln勤務再入団フラグ(33) = False
					gbln勤務退職フラグ(33) = False
					
					'--------------------------------------------------
					'  除算関連情報の読込み。（除算情報）
					'--------------------------------------------------
					
					'後段具象検索表増減テーブルの、TWK読込前にクリア
					If dttbl後段具象検索表 Is Nothing = False Then
						' The service table is released before the same variable is reused for the
						' deduction query.
						dttbl後段具象検索表.Dispose()
					End If
					dttbl後段具象検索表 = Nothing
					'後段具象検索表増減テーブルを生成
					strSQL = "SELECT * FROM T_除算情報 " & "WHERE T_除算情報.内部番号 = " & CStr(iIndex) & " " & "AND T_除算情報.自除算年月日 <= #" & VB6Format(dtst最終勤務日, "M/d/yyyy") & "# " & "ORDER BY 自除算年月日 "
					
					dttbl後段具象検索表 = objMdb.Query(strSQL)
					
					' Same pattern for deduction periods: slots 1 to 48 come from the member's
					' deduction rows up to the last service date, unused slots get 999 and
					' 1900/01/01, and slot 49 is the final marker.
					intTuki = 1
					Do 
						
						If dttbl後段具象検索表.Rows.Count < intTuki Then
							gint除算除算コード(intTuki) = 999
							gdte除算自除算年月日(intTuki) = CDate("1900/01/01")
							gdte除算至除算年月日(intTuki) = CDate("1900/01/01")
						Else
							gint除算除算コード(intTuki) = CShort(dttbl後段具象検索表.Rows(intTuki - 1).Item("除算理由コード"))
							gdte除算自除算年月日(intTuki) = CDate(dttbl後段具象検索表.Rows(intTuki - 1).Item("自除算年月日"))
							' An open-ended deduction period (null end date) is treated as running
							' until the member's last service date.
							If IsDBNullEx(dttbl後段具象検索表.Rows(intTuki - 1).Item("至除算年月日")) = True Then
								gdte除算至除算年月日(intTuki) = CDate(VB6Format(dtst最終勤務日, "yyyy/MM/dd"))
							Else
								gdte除算至除算年月日(intTuki) = CDate(dttbl後段具象検索表.Rows(intTuki - 1).Item("至除算年月日"))
							End If
						End If
						
						intTuki = intTuki + 1
					Loop While intTuki <= 48
					
					'番兵
					gint除算除算コード(49) = 999
					gdte除算自除算年月日(49) = CDate("1900/01/01")
					gdte除算至除算年月日(49) = CDate("1900/01/01")
					
					' Reset for every member before gs_階級算出作成, along with the arrays filled above.
					gdte直近支給日 = CDate("1900/01/01")
					
					'UPGRADE_NOTE: オブジェクト 後段具象検索表増減テーブル をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
					If dttbl後段具象検索表 Is Nothing = False Then
						dttbl後段具象検索表.Dispose()
					End If
					dttbl後段具象検索表 = Nothing
					
					' Slot 1 still holding 999 means the member had no service rows up to the last
					' date. Such members get no work-table row and are skipped.
					If gint勤務階級コード(1) <> 999 Then
						
						'階級判定
						'----------------------------------------------------------------
						Call gs_階級算出作成(dtsetTWk)
						
						'----------------------------------------------------------------------
						'年数、月数、退職階級の算出
						'----------------------------------------------------------------------
						'総年数、月数算出
						gint退職階級 = 0
						' Splits total service months into years and months; intTuki is reused
						' here after serving as the loop counter. Example: 245 months gives intNen
						' 20 and intTuki 5.
						intNen = CInt(Int(gint退職月数 / 12))
						intTuki = CInt(gint退職月数 Mod 12)
						
						'テーブル値更新
						'----------------------------------------------------------------------
						dttbl帳票WK.Rows.Add()
						' Rows.Add() appends an empty row, so the new row's index is the last one.
						intInsert_index = dttbl帳票WK.Rows.Count - 1
						'団員テーブル
						dttbl帳票WK.Rows(intInsert_index).Item("団員番号") = dtrow生団員.Item("団員番号")
						dttbl帳票WK.Rows(intInsert_index).Item("氏名") = dtrow生団員.Item("氏名")
						dttbl帳票WK.Rows(intInsert_index).Item("カナ氏名") = dtrow生団員.Item("カナ氏名")
						dttbl帳票WK.Rows(intInsert_index).Item("検索カナ氏名") = dtrow生団員.Item("検索カナ氏名")
						dttbl帳票WK.Rows(intInsert_index).Item("所属コード") = dtrow生団員.Item("所属コード")
						dttbl帳票WK.Rows(intInsert_index).Item("メモ") = dtrow生団員.Item("メモ")
						dttbl帳票WK.Rows(intInsert_index).Item("内部番号") = dtrow生団員.Item("内部番号")
						dttbl帳票WK.Rows(intInsert_index).Item("消防団コード") = dtrow生団員.Item("消防団コード")
						dttbl帳票WK.Rows(intInsert_index).Item("至勤務期間") = dtrow生団員.Item("至勤務期間")
						'勤務、除算情報テーブル（退職時）
						dttbl帳票WK.Rows(intInsert_index).Item("最高階級コード") = gint帳票階級コード
						' 基礎階級コード receives 0, because gint退職階級 was set to 0 just above, after
						' gs_階級算出作成 ran.
						dttbl帳票WK.Rows(intInsert_index).Item("基礎階級コード") = gint退職階級
						dttbl帳票WK.Rows(intInsert_index).Item("年齢") = idateNen '年齢
						dttbl帳票WK.Rows(intInsert_index).Item("生年月日") = dtrow生団員.Item("生年月日")
						dttbl帳票WK.Rows(intInsert_index).Item("勤務年") = intNen '勤務年
						dttbl帳票WK.Rows(intInsert_index).Item("勤務月") = intTuki '勤務月
					End If
				Next 
				
				'出力順に並び替え
				'--------------------------------------------------------------------
				objMdb.SetTable(dttbl帳票WK, "T_frm3015WK", 0, "")
				
				'UPGRADE_NOTE: オブジェクト dttbl帳票WK をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dttbl帳票WK Is Nothing = False Then
					' By this point the in-memory work rows have been handed to SetTable with the
					' work table's name; the ordered query below reads T_frm3015WK from the
					' database, not this DataTable.
					dttbl帳票WK.Dispose()
				End If
				dttbl帳票WK = Nothing
				
				'総合順の項目の作成
				str総合順 = ""
				' Builds the ORDER BY from the current order of the seven list entries, each
				' mapped to one or two columns. Service length sorts descending and the rest
				' ascending. 団員番号 and 内部番号 are always appended as final tie-breakers, so with the
				' default order 団員番号 appears twice.
				For iIndex = 0 To 6
					Select Case lst_ソート.Items(iIndex)
						Case "勤務年数"
							str総合順 = str総合順 & "T_frm3015WK.勤務年 DESC,T_frm3015WK.勤務月 DESC,"
						Case "所属部門"
							str総合順 = str総合順 & "T_frm3015WK.所属コード,"
						Case "退職時の階級"
							str総合順 = str総合順 & "T_frm3015WK.最高階級コード,"
						Case "退職年月日"
							str総合順 = str総合順 & "T_frm3015WK.至勤務期間,"
						Case "生年月日"
							str総合順 = str総合順 & "T_frm3015WK.生年月日,"
						Case "団員番号"
							str総合順 = str総合順 & "T_frm3015WK.団員番号,"
						Case "カナ氏名"
							str総合順 = str総合順 & "T_frm3015WK.検索カナ氏名,"
					End Select
				Next 
				str総合順 = str総合順 & "T_frm3015WK.団員番号,T_frm3015WK.内部番号"
				
				' Joins the work rows to the affiliation, fire corps, organisation and rank
				' tables. Only members with 15 or more full service years are kept, so the result
				' can be empty even when the first query was not.
				Before_select = "SELECT T_frm3015WK.団員番号,T_frm3015WK.氏名,T_frm3015WK.カナ氏名,T_frm3015WK.所属コード,T_所属コード.所属名,T_frm3015WK.メモ,T_frm3015WK.内部番号," & "T_団体.団体名,T_消防団.消防団名,T_階級コード.階級名," & "T_frm3015WK.年齢,T_frm3015WK.至勤務期間,T_frm3015WK.勤務年,T_frm3015WK.勤務月,T_frm3015WK.最高階級コード " & "FROM   T_frm3015WK,T_所属コード,T_消防団,T_団体,T_階級コード " & "WHERE  T_frm3015WK.消防団コード = T_所属コード.消防団コード " & "AND    T_frm3015WK.所属コード = T_所属コード.所属コード " & "AND    T_frm3015WK.消防団コード = T_消防団.消防団コード " & "AND    T_frm3015WK.消防団コード = T_階級コード.消防団コード " & "AND    T_frm3015WK.最高階級コード = T_階級コード.階級コード " & "AND    T_frm3015WK.勤務年 >= 15 " & "ORDER BY "
				
				strSQL = Before_select & str総合順
				
				Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				
				dttbl前段具象検索表 = objMdb.Query(strSQL)
				
				If dttbl前段具象検索表.Rows.Count = 0 Then
					
					Call gs_変更灰色(Me)
					lbl_メッセージ.Text = "検索件数 0件です。"
					_imdte_退職年度_0.Enabled = True
					_imdte_退職年度_1.Enabled = True
					Fra_ソート.Enabled = True
					objMdb.RollBack()
					Exit Sub
					
				End If
				
				
				' Fills the grid from the ordered result. Members with 25 or more service years
				' get type 1 and all others type 2; the CSV export later counts these two values.
				Application.DoEvents()
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				
				'前段具象検索表内の項目を、後段具象検索表へ転記
				For	Each dtrow団員 In dttbl前段具象検索表.Rows
					
					'北女タイプ区分　設定
					If dtrow団員.Item("勤務年") >= 25 Then
						intTaisyokugo = 1
					Else
						intTaisyokugo = 2
					End If
					' A null memo is shown as a single space.
					If IsDBNullEx(dtrow団員.Item("メモ")) = True Then
						str入団日 = " "
					Else
						str入団日 = CStr(dtrow団員.Item("メモ"))
					End If
					
					idateTuki = pfgrd_退職報償者.Rows.Add()
					' The member number is converted to an integer and zero-padded to six digits,
					' so 123 becomes 000123.
					pfgrd_退職報償者.Rows(idateTuki).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(dtrow団員.Item("団員番号"))), "000000") '団員番号
					pfgrd_退職報償者.Rows(idateTuki).Cells("氏名").Value = dtrow団員.Item("氏名") '氏名
					pfgrd_退職報償者.Rows(idateTuki).Cells("カナ氏名").Value = dtrow団員.Item("カナ氏名") 'カナ氏名
					' Splits the affiliation code into two-character groups before the name. For
					' example, code 123456 and name X become 12-34-56:X.
					pfgrd_退職報償者.Rows(idateTuki).Cells("所属").Value = Strings.Left(CStr(dtrow団員.Item("所属コード")), 2) & "-" & Mid(CStr(dtrow団員.Item("所属コード")), 3, 2) & "-" & Mid(CStr(dtrow団員.Item("所属コード")), 5, 2) & ":" & dtrow団員.Item("所属名") '所属
					pfgrd_退職報償者.Rows(idateTuki).Cells("メモ").Value = str入団日
					pfgrd_退職報償者.Rows(idateTuki).Cells("内部番号").Value = dtrow団員.Item("内部番号") '内部番号
					pfgrd_退職報償者.Rows(idateTuki).Cells("団体名").Value = dtrow団員.Item("団体名") '団体名
					pfgrd_退職報償者.Rows(idateTuki).Cells("消防団名").Value = dtrow団員.Item("消防団名") '消防団名
					' The rank cell is the first character of the top rank code, a colon, then the
					' rank name. The CSV export splits this cell at those fixed positions.
					pfgrd_退職報償者.Rows(idateTuki).Cells("階級").Value = Strings.Left(CStr(dtrow団員.Item("最高階級コード")), 1) & ":" & dtrow団員.Item("階級名") '階級
					pfgrd_退職報償者.Rows(idateTuki).Cells("区分").Value = intTaisyokugo 'タイプ
					pfgrd_退職報償者.Rows(idateTuki).Cells("年齢").Value = dtrow団員.Item("年齢") '年齢
					pfgrd_退職報償者.Rows(idateTuki).Cells("退職年月").Value = JpnFormat(dtrow団員.Item("至勤務期間"), "yyyy/MM/dd", "ggge・M") '退職年月
					pfgrd_退職報償者.Rows(idateTuki).Cells("勤務年").Value = dtrow団員.Item("勤務年") '勤務年
					pfgrd_退職報償者.Rows(idateTuki).Cells("勤務月").Value = dtrow団員.Item("勤務月") '勤務月
					
				Next 
				
				' Any earlier selection is cleared so the user starts from no rows chosen.
				pfgrd_退職報償者.ReDraw(True)
				pfgrd_退職報償者.subClearSelection()
				
				'団体名取得
				cstr団体名 = GetOrganizationName(objMdb)
				
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "検索件数 " & VB6Format(dttbl前段具象検索表.Rows.Count, "#,##0") & "件です。"
				
				'UPGRADE_NOTE: オブジェクト dttbl前段具象検索表 をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dttbl前段具象検索表 Is Nothing = False Then
					dttbl前段具象検索表.Dispose()
				End If
				dttbl前段具象検索表 = Nothing
				' After a successful search, selection and output are enabled. Sort order, move
				' buttons and search stay disabled until the clear button is pressed, so the grid
				' always matches the order it was built with.
				cmd_全選択.Enabled = True
				cmd_全解除.Enabled = True
				cmd_ファイル出力.Enabled = True
				Fra_ソート.Enabled = True
				lst_ソート.Enabled = False
				_cmd_移動_0.Enabled = False
				_cmd_移動_1.Enabled = False
				cmd_検索.Enabled = False
				Me.ActiveControl = pfgrd_退職報償者
				' Commit happens only after the grid has been filled. Any exception in the block
				' rolls back and is rethrown to the outer handler, which reports it.
				objMdb.Commit()
			Catch excpt As Exception
				objMdb.RollBack()
				Throw excpt
			Finally
				'データベース切断
				objMdb.DisConnect()
				'UPGRADE_NOTE: オブジェクト dttbl前段具象検索表 をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dttbl前段具象検索表 Is Nothing = False Then
					dttbl前段具象検索表.Dispose()
					dttbl前段具象検索表 = Nothing
				End If
				'UPGRADE_NOTE: オブジェクト 後段具象検索表増減テーブル をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dttbl後段具象検索表 Is Nothing = False Then
					dttbl後段具象検索表.Dispose()
					dttbl後段具象検索表 = Nothing
				End If
				'UPGRADE_NOTE: オブジェクト dttbl帳票WK をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dttbl帳票WK Is Nothing = False Then
					dttbl帳票WK.Dispose()
					dttbl帳票WK = Nothing
				End If
				'UPGRADE_NOTE: オブジェクト dtsetTWk をクリーンアップします。'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
				If dtsetTWk Is Nothing = False Then
					dtsetTWk.Dispose()
					dtsetTWk = Nothing
				End If
				
			End Try
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		Finally
			'終了メッセージ
			'----------------------------------------------------------------
			If lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
				' Clears the label only if it still shows the in-progress text, so validation,
				' count and error messages set above remain visible.
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If
			' Always runs, including on validation exits, so the cursor and form state are
			' restored on every path.
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try
	End Sub
	
	'=========================================================================
	' 機能：クリアボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
		
		Try
			
			'初期起動時処理
			_imdte_退職年度_0.Enabled = True
			' Unlike fs_クリア, this keeps the entered years and the current sort list order and only
			' unlocks the inputs and empties the grid.
			_imdte_退職年度_1.Enabled = True
			Fra_ソート.Enabled = True
			lst_ソート.Enabled = True
			_cmd_移動_0.Enabled = True
			_cmd_移動_1.Enabled = True
			cmd_検索.Enabled = True
			pfgrd_退職報償者.subClearItems()
			cmd_全選択.Enabled = False
			cmd_全解除.Enabled = False
			cmd_ファイル出力.Enabled = False
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			_imdte_退職年度_0.Focus()
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
		
	End Sub
	
	'=========================================================================
	' 機能：全解除ボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click
		
		Try
			
			' Selection changes go through the grid's own helpers, followed by a redraw so the
			' check state is shown.
			pfgrd_退職報償者.subClearSelection()
			pfgrd_退職報償者.ReDraw(True)
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：全選択ボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click
		
		Try
			
			' Marks every grid row as selected and redraws.
			pfgrd_退職報償者.subAllSelection()
			pfgrd_退職報償者.ReDraw(True)
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：名簿メニュボタン押下処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿メニュー.Click
		
		Try
			
			'名簿等メニューを表示
			frm3010名簿等メニュー.Show()
			
			'処理画面を閉じる
			Me.Close()
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：フォームロード時処理
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub frm3015名簿推薦_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Try
			
			'位置調整
			Call gs_センターフォーム(Me)
			
			'画面項目文字設定
			Call gs_画面ヘッダー作成(Me)
			
			'帳票表示グリッド用
			pfgrd_退職報償者.StateColumnsIndex = 0
			
			'初期起動時処理
			Call fs_クリア()
			
		Catch ex As Exception
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	'=========================================================================
	' 機能：ファイル出力
	'
	' 引数：eventSender As system.Object:発生したイベント
	'       eventArgs As System.EventArgs:イベント発生時の状態
	'
	' 戻値：なし
	'
	' 備考：
	'=========================================================================
	Private Sub cmd_ファイル出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ファイル出力.Click
		Dim iRow As Integer
		Dim bln行選択 As Boolean
		Dim FlNo As Integer
		Dim strcsv As String
		Dim strNow時間 As String
		Dim CsvFilePath As String
		Dim Terms() As String
		Dim cnt1To2(1) As Integer
		
		Try
			
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False
			
			' Output requires at least one row whose 選択 cell is True; the scan stops at the first
			' one found.
			bln行選択 = False
			For iRow = 0 To pfgrd_退職報償者.RowCount - 1
				If pfgrd_退職報償者.Item("選択", iRow).Value = True Then
					bln行選択 = True
					Exit For
				End If
			Next 
			
			If bln行選択 = False Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			lbl_メッセージ.Refresh()
			
			' Answering No leaves without writing anything; the Finally below still re-enables the
			' form.
			If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
				Exit Sub
			End If
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "処理中です。お待ち下さい。"
			lbl_メッセージ.Refresh()
			
			Try
				
				'ファイル名作成
				strNow時間 = VB6Format(Now, "yyyyMMddHHmmss")
				
				'CSV出力先の確認、ディレクトが無い場合は作る
				If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\CSV") = False Then
					' The CSV folder under the application directory is created on first use.
					System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\CSV")
				End If
				
				' A timestamp to the second is added to the file name, so each run writes a new
				' file in Output mode.
				CsvFilePath = My.Application.Info.DirectoryPath & "\CSV\" & gstr消防団名 & "_退職報償者推薦名簿" & strNow時間 & ".csv"
				
				' FreeFile gives an unused file number, which every PrintLine call and FileClose
				' in the Finally use.
				FlNo = FreeFile()
				
				'ファイルオープン
				FileOpen(FlNo, CsvFilePath, OpenMode.Output)
				
				' 名称（ガイダンス1行目)
				'==========================================================================================================================================
				strcsv = ""
				' Each header line is built as one comma-joined string, split on D, passed field
				' by field through DQ, then rejoined.
				strcsv = strcsv & "退職年度(自)" & D & "退職年度(至)" & D & "市町村名"
				Terms = strcsv.Split(D)
				For iRow = 0 To Terms.Length - 1
					Terms(iRow) = DQ(Terms(iRow))
				Next 
				'ファイル書き込み
				PrintLine(FlNo, String.Join(D, Terms))
				
				' 差込される値（ガイダンス2行目)
				'==========================================================================================================================================
				
				' 加工した値の代入
				ReDim Terms(2)
				' The second guidance line holds the searched year range in Japanese era notation
				' and the organisation name captured during the search.
				Terms(0) = DQ(JpnFormat(_imdte_退職年度_0.Value, "yyyy/MM/dd", "ggge年度")) ' 退職年度(自)
				Terms(1) = DQ(JpnFormat(_imdte_退職年度_1.Value, "yyyy/MM/dd", "ggge年度")) ' 退職年度(至)
				Terms(2) = DQ(cstr団体名) ' 市町村名
				'ファイル書き込み
				PrintLine(FlNo, String.Join(D, Terms))
				
				' 空行(ガイダンス3行目)
				'==========================================================================================================================================
				PrintLine(FlNo, "")
				
				' 項目(ガイダンス4行目)
				'==========================================================================================================================================
				strcsv = ""
				' Ten column headers, matching the ten Terms slots filled for each data row below.
				strcsv = strcsv & "退職時の消防団名" & D & "退職時の階級コード" & D & "退職時の階級名" & D & "退職者の団員番号" & D
				strcsv = strcsv & "退職者氏名" & D & "報償の区分" & D & "報償の区分名" & D & "退職時の年齢" & D & "退職年月" & D & "勤務年数"
				Terms = strcsv.Split(D)
				For iRow = 0 To Terms.Length - 1
					Terms(iRow) = DQ(Terms(iRow))
				Next 
				'ファイル書き込み
				PrintLine(FlNo, String.Join(D, Terms))
				
				' データ
				'==========================================================================================================================================
				For iRow = 0 To pfgrd_退職報償者.RowCount - 1
					' Writes selected rows only, in grid order, which is the search's sort order.
					If pfgrd_退職報償者.Item("選択", iRow).Value = True Then
						
						System.Windows.Forms.Application.DoEvents()
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
						
						'テーブル値更新
						'----------------------------------------------------------------------
						'配列を用意
						ReDim Terms(9)
						Terms(0) = DQ(pfgrd_退職報償者.Item("消防団名", iRow).Value.ToString) '消防団
						' Rebuilds code and name from the grid's rank cell. For example, 3:X gives
						' code 3 from the first character and X from the third character onward.
						' This relies on a one-character code followed by a colon.
						Terms(1) = Strings.Left(pfgrd_退職報償者.Item("階級", iRow).Value.ToString, 1) '階級コード
						Terms(2) = DQ(Mid(pfgrd_退職報償者.Item("階級", iRow).Value.ToString, 3)) '階級名
						Terms(3) = DQ(pfgrd_退職報償者.Item("団員番号", iRow).Value.ToString) '団員番号
						Terms(4) = DQ(pfgrd_退職報償者.Item("氏名", iRow).Value.ToString) '団員氏名
						Terms(5) = pfgrd_退職報償者.Item("区分", iRow).Value.ToString '区分
						' The type value selects the label and increments one of the two counters
						' used for the totals line; a value other than 1 or 2 gets an empty label
						' and is not counted.
						Select Case pfgrd_退職報償者.Item("区分", iRow).Value.ToString '区分名
							Case "1"
								Terms(6) = DQ("1号")
								cnt1To2(0) += 1
							Case "2"
								Terms(6) = DQ("2号")
								cnt1To2(1) += 1
							Case Else
								Terms(6) = DQ("")
						End Select
						Terms(7) = pfgrd_退職報償者.Item("年齢", iRow).Value.ToString '年齢
						Terms(8) = pfgrd_退職報償者.Item("退職年月", iRow).Value.ToString '退職年月(西暦　YYYY/MM)
						' Service length is written as years and months joined by ・, for example
						' 20・5.
						Terms(9) = DQ(pfgrd_退職報償者.Item("勤務年", iRow).Value.ToString & "・" & pfgrd_退職報償者.Item("勤務月", iRow).Value.ToString) '勤務年数
						'ファイル書き込み
						PrintLine(FlNo, String.Join(D, Terms))
						
					End If
				Next 
				
				' 空行
				PrintLine(FlNo, "")
				
				' 項目（１号　２号　計）
				'==========================================================================================================================================
				strcsv = ""
				' Closes the file with a totals block: type 1 count, type 2 count and their sum.
				strcsv = strcsv & "１号計" & D & "２号計" & D & "計"
				Terms = strcsv.Split(D)
				For iRow = 0 To Terms.Length - 1
					Terms(iRow) = DQ(Terms(iRow))
				Next 
				'ファイル書き込み
				PrintLine(FlNo, String.Join(D, Terms))
				Terms = {cnt1To2(0), cnt1To2(1), cnt1To2(0) + cnt1To2(1)}
				'ファイル書き込み
				PrintLine(FlNo, String.Join(D, Terms))
				
			Catch excpt As Exception
				
				Throw excpt
				
			Finally
				
				' Closing in Finally releases the file number even when a write fails; the
				' exception is rethrown to the outer handler.
				FileClose(FlNo)
				
			End Try
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "処理が終了しました。"
			
		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		Finally
			'終了メッセージ
			'----------------------------------------------------------------
			If lbl_メッセージ.Text = "処理中です。お待ち下さい。" Then
				' Clears only the in-progress text, so the completion message or an error message
				' stays on screen.
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If
			
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try
		
	End Sub
	
	
	'=========================================================================
	' 機能：閉じるボタンを不能とする
	'
	' 引数：m As Message:
	'
	' 戻値：なし
	'
	' 備考：
	'
	'=========================================================================
	Protected Overrides Sub WndProc(ByRef m As Message)
		
		' Windows system command message and its close command, as defined by the Win32 API.
		Const WM_SYSCOMMAND As Integer = &H112
		Const SC_CLOSE As Integer = &HF060
		
		' The low four bits of wParam are masked off before comparing with SC_CLOSE, as the Win32
		' documentation requires for WM_SYSCOMMAND.
		If m.Msg = WM_SYSCOMMAND AndAlso ((m.WParam.ToInt32 And &HFFF0) = SC_CLOSE) Then
			
			' 「閉じる」ボタンが押された時
			Call gs_変更灰色(Me)
			' The close request is not passed to the base class, so the form stays open; leaving
			' is done through the menu buttons, which show another form and call Me.Close.
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
			
		Else
			
			' Every other message, including other system commands, goes to the normal form
			' handling.
			MyBase.WndProc(m)
			
		End If
		
	End Sub
End Class
