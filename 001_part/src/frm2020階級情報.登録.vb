' Handles the screen for one member's rank and service data: registering it, leaving it, and
' loading it. Registering checks the input, then opens one database transaction that updates the
' member row. In that transaction it also rebuilds the deduction rows, recalculates the
' service-year summary and inserts, updates or deletes the claim-target row. Leaving can discard
' provisional edits inside a transaction of its own, and loading shows the member's data and
' summary the same way. All three share the lazily opened connection db, the schema DataSet ds,
' the member key gstr内部番号 and the change flags, which gate the warnings and are cleared after a
' successful register or discard.
Option Strict Off
Option Explicit On
Partial Friend Class frm2020階級情報
	Inherits System.Windows.Forms.Form
#Region "イベント処理、関数"
	''' <summary>
	''' Validates and saves the member. The early checks before BeginTransaction simply return,
	''' every later failure rolls back before returning, and any exception rolls back and is
	''' reported by the outer handler.
	''' </summary>
	Private Sub cmd_登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_登録.Click
		Dim objDataTable As DataTable = Nothing
		Dim bln勤務除算変更 As Boolean
		Dim bln銀杯変更 As Boolean
		Dim bln銀杯 As Boolean
		Dim bln仮登録 As Boolean
		Dim int明細 As Integer
		Dim int年度 As Integer
		Dim str識別コード As String
		Dim str確認メッセージ As String
        Dim str所属 As String

		' Snapshot of the change flags, so the validation failures below can put them back to
		' their values from before this attempt.
		bln勤務除算変更 = gbln勤務除算変更
		bln銀杯変更 = fbln銀杯変更
		bln仮登録 = gbln仮登録
		Try
			'-------------------------------------------------------
			'前処理
			'-------------------------------------------------------
			'背景色の初期化
			gs_変更灰色(Me)
			' Clears any message left over from an earlier click.
			lbl_メッセージ.Text = ""
			
			'-------------------------------------------------------
			'エラーチェック
			'-------------------------------------------------------
			If ff_エラーチェック() = False Then
				' Leaving the outer Try still runs its Finally, which restores the cursor and
				' re-enables the form.
				Exit Try
			End If
			
			'-------------------------------------------------------
			'処理開始
			'-------------------------------------------------------
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			' Blocks further input while the database work runs; the outer Finally always
			' re-enables the form.
			Me.Enabled = False
			
			Try
				'オープンしてなければ開く
				If db Is Nothing Then
					' The connection is created on first use and then kept in db for the other
					' handlers.
					db = New MdbAccess
					'DBへの接続
					If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
						'エラー処理
						gs_システムエラー処理(lbl_処理名.Text, "cmd_登録_Click", True, "")
					End If
				End If
				
                'FDCD作成している場合、FDCD作成させる
                str識別コード = "select distinct T_請求書.識別コード,T_個人別調書団員.内部番号 " & _
                        "FROM T_請求書,T_個人別調書団員 " & _
                        "WHERE T_個人別調書団員.内部番号 = " & CInt(gstr内部番号)
                ' The query joins every T_請求書 row with this member's rows, and only the first
                ' returned row is tested for a null 識別コード.
                objDataTable = db.Query(str識別コード)
                If objDataTable.Rows.Count <> 0 Then
                    If IsDBNullEx(objDataTable.Rows(0).Item("識別コード")) Then
                        '背景色の設定
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "FD･CD作成前のデータがあるため登録できません。FD･CD作成を実行して下さい。"
                        ' Returns before any transaction has been started, so there is nothing to
                        ' roll back here.
                        Exit Sub
                    End If
                End If
                objDataTable.Dispose()
                objDataTable = Nothing

                '1明細目の勤務期間(自)と生年月日の比較
                str識別コード = "select * FROM T_団員 " & _
                        "WHERE 内部番号 = " & CInt(gstr内部番号)
                objDataTable = db.Query(str識別コード)
                ' Both sides are zero-padded yyyy/MM/dd strings, so comparing the strings orders
                ' them as dates. UnJpnFormat turns the grid's era-style value into that same
                ' layout.
                If VB6Format(objDataTable.Rows(0).Item("生年月日"), "yyyy/MM/dd") > _
                    UnJpnFormat(pfgrd_勤務情報("自勤務期間", 0).Value, "gee/MM/dd", "yyyy/MM/dd") Then
                    '背景色の設定
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "1明細目の勤務期間(自)は生年月日(" & JpnFormat(objDataTable.Rows(0).Item("生年月日"), "yyyy/MM/dd", "gee/MM/dd") & ")以降の日付を入力して下さい。"
                    objDataTable.Dispose()
                    objDataTable = Nothing
                    ' Still before BeginTransaction, so returning needs no rollback.
                    Exit Sub
                Else
                    '団員.入団年月日に1明細目の勤務期間(自)をセット
                    objDataTable.Rows(0).Item("入団年月日") = CDate(pfgrd_勤務情報("自勤務期間", 0).Value)
                    'トランザクション開始
                    db.BeginTransaction()
                    ' The transaction starts just before this first write. From here on, each
                    ' early exit calls db.RollBack.
                    db.SetTable(objDataTable, "T_団員", 0, "")
                    objDataTable.Dispose()
                    objDataTable = Nothing
                End If

                '叙勲情報の授与年月日と勤務情報1明細目の勤務期間(自)の比較
                str識別コード = "select T_表彰情報.内部番号,min(T_表彰情報.授与年月日) as 授与年月日 " & _
                        "FROM T_表彰情報 " & _
                        "WHERE 内部番号 = " & CInt(gstr内部番号) & _
                        " GROUP BY T_表彰情報.内部番号"
                objDataTable = db.Query(str識別コード)
                If objDataTable.Rows.Count <> 0 Then
                    ' The member's earliest award date (the MIN over T_表彰情報) must not come before
                    ' the first service start, so a start later than that award is rejected.
                    If VB6Format(objDataTable.Rows(0).Item("授与年月日"), "yyyy/MM/dd") < _
                        UnJpnFormat(pfgrd_勤務情報("自勤務期間", 0).Value, "gee/MM/dd", "yyyy/MM/dd") Then
                        '背景色の設定
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "1明細目の勤務期間(自)は表彰授与年月日(" & JpnFormat(objDataTable.Rows(0).Item("授与年月日"), "yyyy/MM/dd", "gee/MM/dd") & ")以前の日付を入力してください"
                        objDataTable.Dispose()
                        objDataTable = Nothing
                        db.RollBack()
                        Exit Sub
                    End If
                End If
                objDataTable.Dispose()
                objDataTable = Nothing

                ' A row in T_個人別調書団員 means the member already has claim data, which selects the
                ' stronger forced-change warning below.
                str識別コード = "select T_個人別調書団員.内部番号 " & _
                    "FROM T_個人別調書団員 " & _
                    "WHERE T_個人別調書団員.内部番号 = " & CInt(gstr内部番号)
                objDataTable = db.Query(str識別コード)
                If objDataTable.Rows.Count = 0 Then
                    '確認メッセージ
                    If MsgBox("登録してもよろしいですか？", _
                            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, _
                            "新退職報償金システム") = MsgBoxResult.No Then
                        ' This No path resets the cursor and form itself, but the outer Finally
                        ' would do the same.
                        Cursor.Current = System.Windows.Forms.Cursors.Default
                        Me.Enabled = True
                        db.RollBack()
                        Exit Sub
                    End If
                Else
                    str確認メッセージ = "現在請求中（又は請求直後）のデータを強制変更します。" & vbCr & vbCr & _
                                         "今後、再請求を行う可能性がある場合は、" & vbCr & vbCr & _
                                         "先ず請求取消処理を行ってから変更して下さい。" & vbCr & vbCr & _
                                         "強制変更しますか？" & vbCr
                    '確認メッセージ
                    If MsgBox(str確認メッセージ, _
                        MsgBoxStyle.YesNo Or MsgBoxStyle.Question, _
                        "新退職報償金システム") = MsgBoxResult.No Then
                        db.RollBack()
                        Exit Sub
                    End If
                End If
                objDataTable.Dispose()
                objDataTable = Nothing

                ' Removes this member's deduction rows with 除算理由コード 8 before the arrays are
                ' rebuilt and fs_除算情報追加 may add rows again.
                str識別コード = "DELETE * FROM T_除算情報 WHERE 内部番号 = " & CInt(gstr内部番号) & _
                    " AND 除算理由コード = 8"
                db.Execute(str識別コード)

                '除算情報を明細に表示
                fs_除算情報表示(db)

                '処理判断フラグ設定
                fbln支給済期間 = True
                ' fbln支給済期間 is True only for this one fs_配列セット call and is cleared straight
                ' afterwards.
                fs_配列セット(db)
                fbln支給済期間 = False

                ' The deduction insert is skipped when the first element of gint勤務階級コード is 999.
                If gint勤務階級コード(1) <> 999 Then
                    '除算情報にinsert
                    fs_除算情報追加(db)
                End If

                '-------------------------------------------------------
                '団員情報表示
                '-------------------------------------------------------
                fs_団員情報表示(db)

                '-------------------------------------------------------
                '勤務情報表示
                '-------------------------------------------------------
                fs_勤務情報表示(db)

                '-------------------------------------------------------
                '除算情報表示
                '-------------------------------------------------------
                fs_除算情報表示(db)

                '-------------------------------------------------------
                '支給情報表示
                '-------------------------------------------------------
                fs_支給情報表示(db)

                '除算情報に末尾('至日付未入力)があるかチェック
                If pfgrd_除算情報.RowCount > 0 Then
                    ' Walks the deduction grid from its last row back to its first. Only the last
                    ' row may leave its end date (至除算期間) blank; a blank in any earlier row fails
                    ' and turns that row red.
                    For int明細 = pfgrd_除算情報.RowCount - 1 To 0 Step -1
                        If int明細 <> pfgrd_除算情報.RowCount - 1 And _
                            pfgrd_除算情報("至除算期間", int明細).Value.ToString.Trim = "" Then
                            '背景色の設定
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "除算期間(至)を入力して下さい。"
                            pfgrd_除算情報.Rows(int明細).DefaultCellStyle.BackColor = Color.Red
                            ' Puts the change flags back to the snapshot taken on entry, so the
                            ' failed attempt leaves them as they were.
                            gbln勤務除算変更 = bln勤務除算変更
                            fbln銀杯変更 = bln銀杯変更
                            gbln仮登録 = bln仮登録
                            db.RollBack()
                            Exit Sub
                        End If
                    Next
                End If

                '-------------------------------------------------------
                '配列にデータセット（団員CLS値を使用）
                '-------------------------------------------------------
                fs_配列セット(db)

                ' With 999 in the first element of gint勤務階級コード, the rank calculation is skipped
                ' and all summary fields are zeroed.
                If gint勤務階級コード(1) <> 999 Then
                    '-------------------------------------------------------
                    '過去期間の階級情報を纏めたデータテーブルを作成
                    '-------------------------------------------------------
                    gs_階級算出作成(ds)

                    '-------------------------------------------------------
                    '退職時の基礎勤務年、基礎勤務月、基礎階級を取得
                    '-------------------------------------------------------
                    If gint退職月数 <> 0 Then
                        ' Fills gint退職階級 and gint退職月数 from the rank table built in ds by
                        ' gs_階級算出作成. The months and gint退職階級 are read from globals straight after
                        ' these calls.
                        gs_請求基礎階級取得(db, ds)

                        If gint退職階級 = 0 Then
                            imtxt_基礎階級.Text = ""
                        Else
                            str識別コード = "select 階級名 FROM T_階級コード WHERE 階級コード = " & gint退職階級
                            objDataTable = db.Query(str識別コード)
                            If objDataTable.Rows.Count = 0 Then
                                ' When the rank code has no name row, an empty row is added so
                                ' that Rows(0) below still exists.
                                objDataTable.Rows.Add()
                            End If
                            ' Shown as "code:name"; the claim-target write later reads the code
                            ' back from the first character of this text.
                            imtxt_基礎階級.Text = CStr(gint退職階級) & ":" & objDataTable.Rows(0).Item("階級名")

                            objDataTable.Dispose()
                            objDataTable = Nothing
                        End If
                    Else
                        imtxt_基礎階級.Text = ""
                    End If

                    ' Months are turned into whole years by Int(months / 12). For example, 1200
                    ' months gives 100 years and is rejected, while 125 months shows as 10 years
                    ' and 5 months.
                    If (Int(gint勤務月数 / 12)) >= 100 Then
                        '背景色の設定
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "勤務期間が100年以上です。確認して下さい。"
                        gbln勤務除算変更 = bln勤務除算変更
                        fbln銀杯変更 = bln銀杯変更
                        gbln仮登録 = bln仮登録
                        db.RollBack()
                        Exit Sub
                    End If
                    ' Each pair of boxes shows months split as Int(m / 12) years and m Mod 12
                    ' months.
                    imtxt_勤務年.Text = Int(gint勤務月数 / 12)
                    imtxt_勤務月.Text = gint勤務月数 Mod 12
                    imtxt_除算年.Text = Int(gint除算月数 / 12)
                    imtxt_除算月.Text = gint除算月数 Mod 12
                    imtxt_基礎勤務年.Text = Int(gint退職月数 / 12)
                    imtxt_基礎勤務月.Text = gint退職月数 Mod 12

                Else
                    imtxt_勤務年.Text = 0
                    imtxt_勤務月.Text = 0
                    imtxt_除算年.Text = 0
                    imtxt_除算月.Text = 0
                    imtxt_基礎勤務年.Text = 0
                    imtxt_基礎勤務月.Text = 0
                    imtxt_基礎階級.Text = ""
                End If


                '-------------------------------------------------------
                '請求対象者テーブル設定
                '-------------------------------------------------------
                '請求月数が0なら請求対象者削除
                '請求月数が0超えなら請求対象者insert or update

                '団員情報表示(フォームロード時のみ処理)呼び出しで
                '請求甲種月額等がセットされているため、その後で請求計算を行う
                '除算期間まで読み込む
                str識別コード = "select 内部番号,自勤務期間,退職事由コード,号 FROM T_勤務情報 " & _
                              "WHERE 内部番号 = " & CInt(gstr内部番号) & _
                    " order by 自勤務期間 desc "
                ' Sorted with the newest start first, so Rows(0) is the latest service row. This
                ' needs at least one service row, or Rows(0) throws.
                objDataTable = db.Query(str識別コード)

                With objDataTable
                    ' The silver-cup case applies when the latest row has 退職事由コード 5 or 6 and a
                    ' null 号.
                    If (.Rows(0).Item("退職事由コード").ToString = "5" Or .Rows(0).Item("退職事由コード").ToString = "6") And IsDBNullEx(.Rows(0).Item("号")) Then
                        bln銀杯 = True
                    Else
                        bln銀杯 = False
                    End If

                End With

                objDataTable.Dispose()
                objDataTable = Nothing

                '請求月数が0なら請求対象者削除、請求月数が0超えなら副登録
                If pfgrd_勤務情報("退職", pfgrd_勤務情報.RowCount - 1).Value = True And imtxt_基礎階級.Text <> "" And bln銀杯 <> True Then
                    str識別コード = "select 所属コード FROM T_団員 WHERE 内部番号 = " & CInt(gstr内部番号)
                    objDataTable = db.Query(str識別コード)
                    str所属 = objDataTable.Rows(0).Item("所属コード")
                    objDataTable.Dispose()
                    objDataTable = Nothing

                    ' The year runs from April: a retirement in April or later counts toward its
                    ' own calendar year, and one in January to March counts toward the previous
                    ' year.
                    If gdte最終退職日.Month >= 4 Then
                        int年度 = VB6Format(gdte最終退職日, "yyyy")
                    Else
                        int年度 = CInt(VB6Format(gdte最終退職日, "yyyy")) - 1
                    End If
                    str識別コード = "select * FROM T_請求対象者 WHERE 内部番号 = " & CInt(gstr内部番号)
                    objDataTable = db.Query(str識別コード)
                    If objDataTable.Rows.Count = 0 Then
                        ' With no existing row, a new one is added and filled in full, including
                        ' the key 内部番号. The update branch writes every field except the key.
                        objDataTable.Rows.Add()
                        '内部番号 = gstr内部番号
                        objDataTable.Rows(0).Item("内部番号") = CInt(gstr内部番号)
                        '団員番号 = imtxt_団員番号.Text
                        objDataTable.Rows(0).Item("団員番号") = CInt(imtxt_団員番号.Text)
                        '請求基礎階級コード = left(imtxt_基礎階級.Text, 1)
                        objDataTable.Rows(0).Item("請求基礎階級コード") = CInt(Microsoft.VisualBasic.Left(imtxt_基礎階級.Text, 1))
                        objDataTable.Rows(0).Item("退職年度") = CInt(int年度)

                        '所属部門コード の設定
                        objDataTable.Rows(0).Item("所属部門コード") = str所属

                        '請求基礎勤務年 = imtxt_基礎勤務年.Text
                        objDataTable.Rows(0).Item("請求基礎勤務年") = CInt(imtxt_基礎勤務年.Text)
                        '請求基礎勤務月 = imtxt_基礎勤務月.Text
                        objDataTable.Rows(0).Item("請求基礎勤務月") = CInt(imtxt_基礎勤務月.Text)

                    Else
                        'データが存在する場合は更新(団員が存在するので自動更新となるが)

                        objDataTable.Rows(0).Item("団員番号") = CInt(imtxt_団員番号.Text)
                        objDataTable.Rows(0).Item("請求基礎階級コード") = CInt(Microsoft.VisualBasic.Left(imtxt_基礎階級.Text, 1))
                        objDataTable.Rows(0).Item("退職年度") = CInt(int年度)

                        '所属部門コード　の設定
                        objDataTable.Rows(0).Item("所属部門コード") = str所属

                        objDataTable.Rows(0).Item("請求基礎勤務年") = CInt(imtxt_基礎勤務年.Text)
                        objDataTable.Rows(0).Item("請求基礎勤務月") = CInt(imtxt_基礎勤務月.Text)
                    End If
                    ' The same SetTable call saves either the newly added row or the changes to
                    ' the existing one.
                    db.SetTable(objDataTable, "T_請求対象者", 0, "")

                    objDataTable.Dispose()
                    objDataTable = Nothing

                Else
                    str識別コード = "select * FROM T_請求対象者 WHERE 内部番号 = " & CInt(gstr内部番号)
                    objDataTable = db.Query(str識別コード)
                    If objDataTable.Rows.Count <> 0 Then
                        ' The row is marked deleted and then passed to SetTable inside the same
                        ' transaction.
                        objDataTable.Rows(0).Delete()
                        db.SetTable(objDataTable, "T_請求対象者", 0, "")
                    End If
                    objDataTable.Dispose()
                    objDataTable = Nothing
                End If

                '---------------------------------
                '団員処理
                '---------------------------------
                str識別コード = "select * FROM T_団員 " & _
                    "WHERE 内部番号 = " & CInt(gstr内部番号)
                objDataTable = db.Query(str識別コード)

                '銀杯
                If cbo_銀杯年月日.SelectedIndex = 0 Or cbo_銀杯年月日.SelectedIndex = -1 Then
                    objDataTable.Rows(0).Item("銀杯支給区分コード") = 9
                    objDataTable.Rows(0).Item("銀杯年月日") = DBNull.Value
                Else
                    objDataTable.Rows(0).Item("銀杯支給区分コード") = hash銀杯支給区分.Item(cbo_銀杯支給区分.SelectedIndex)
                    objDataTable.Rows(0).Item("銀杯年月日") = VB6Format(hash銀杯年月日.Item(cbo_銀杯年月日.SelectedIndex), "yyyy/MM/dd")
                End If

                db.SetTable(objDataTable, "T_団員", 0, "")
                objDataTable.Dispose()
                objDataTable = Nothing

                'トランザクションコミット
                db.Commit()

			Catch exp As Exception
				' Rolls back whatever this transaction has written, then rethrows so the outer
				' handler reports the error.
				db.RollBack()
				Throw exp
			Finally
				If objDataTable IsNot Nothing Then
					objDataTable.Dispose()
				End If
				objDataTable = Nothing
			End Try
			
			'-------------------------------------------------------
			'後処理
			'-------------------------------------------------------
			Me._cmd_移動_0.Enabled = True
			Me._cmd_移動_1.Enabled = True
			Me._cmd_戻る_0.Enabled = True
            Me._cmd_戻る_1.Enabled = True
            Me._cmd_戻る_98.Enabled = True
            Me.cmd_検索.Enabled = True
			
			'変更フラグの初期化
			gbln仮登録 = False
            fbln銀杯変更 = False

            gbln勤務除算変更 = False


            gs_変更灰色(Me)
			lbl_メッセージ.Text = "登録しました。"
			
		Catch exp As Exception
			' Reports the failing method's name taken from the exception, not a fixed string.
			gs_システムエラー処理(lbl_処理名.Text, exp.TargetSite.Name, False, "")
		Finally
			Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try

	End Sub
	
	''' <summary>
	''' Leaves the screen through one of three Back buttons. If there are provisional edits it first
	''' asks for confirmation and then discards them. Before navigating it insists on at least one
	''' service row.
	''' </summary>
	Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_戻る_98.Click, _cmd_戻る_0.Click, _cmd_戻る_1.Click
		Dim objDataTable As DataTable = Nothing
		Dim int戻るコード As Integer
		Dim int結果 As Integer
		
		Try
			'-------------------------------------------------------
			'前処理
			'-------------------------------------------------------
			'背景色の初期化
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			'戻るボタン
			Select Case CType(eventSender, System.Windows.Forms.Control).Name
				Case Me._cmd_戻る_0.Name
					int戻るコード = 0
				Case Me._cmd_戻る_1.Name
					int戻るコード = 1
				Case Me._cmd_戻る_98.Name
					int戻るコード = 98
			End Select

			'変更があった場合
			If gbln仮登録 = True Or fbln銀杯変更 = True Then
				
				'メッセージの登録
				int結果 = MsgBox("現在までの仮登録内容を登録しなくてもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "新退職報償金システム")
				'「いいえ(N)」を押した時
				If int結果 = MsgBoxResult.No Then
					' Choosing No keeps the user on this screen with the edits untouched.
					Exit Try
				End If
				
				Try
					'オープンしてなければ開く
					If db Is Nothing Then
						db = New MdbAccess
						'DBへの接続
						If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
							'エラー処理
							gs_システムエラー処理(lbl_処理名.Text, "cmd_戻る_Click", True, "")
						End If
					End If
					'トランザクションの開始
					db.BeginTransaction()
					
					'-------------------------------------------------------
					'仮登録された内容を破棄する
					'-------------------------------------------------------
					fs_RollBack(db)

					'-------------------------------------------------------
					'団員情報を表示する
					'-------------------------------------------------------
					fs_団員情報表示(db)

					'-------------------------------------------------------
					'勤務情報を表示する
					'-------------------------------------------------------
					fs_勤務情報表示(db)

					'-------------------------------------------------------
					'除算情報を表示する
					'-------------------------------------------------------
					fs_除算情報表示(db)
					
					'-------------------------------------------------------
					'支給情報を表示する
					'-------------------------------------------------------
					fs_支給情報表示(db)

					'トランザクションコミット
					db.Commit()

				Catch exp As Exception
					db.RollBack()
					Throw exp
				Finally
					If objDataTable IsNot Nothing Then
						objDataTable.Dispose()
					End If
					objDataTable = Nothing
				End Try

				' If the discard leaves no service rows while new-row entry is enabled, the user
				' stays here. The flags are still cleared because the discard already happened.
				If pfgrd_勤務情報.RowCount = 0 And Me._cmd_新規_0.Enabled = True Then
					gs_変更赤色(Me)
					lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
					gbln仮登録 = False
					fbln銀杯変更 = False
					Exit Try
				End If
				
				'変更フラグの初期化
				gbln仮登録 = False
                fbln銀杯変更 = False

            End If
			
			' The same at-least-one-row rule also applies when there was nothing to discard.
			If pfgrd_勤務情報.RowCount = 0 And Me._cmd_新規_0.Enabled = True Then
				gs_変更赤色(Me)
				lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
				Exit Try
			End If

			'-------------------------------------------------------
			'画面遷移
			'-------------------------------------------------------
			Select Case int戻るコード
				Case 0
					frm2010個人情報.Show()
					Me.Close()
					Me.Dispose()
				Case 1
					frm2030表彰情報.Show()
					Me.Close()
					Me.Dispose()
				Case 98
					'受信する内部番号を設定
					gstr内部番号 = ""
					frm1000メインメニュー.Show()
					Me.Close()
					Me.Dispose()
					
			End Select
			
		Catch exp As Exception
			gs_システムエラー処理(lbl_処理名.Text, exp.TargetSite.Name, False, "")
		End Try
		
	End Sub


	''' <summary>
	''' Every key press on the form goes to the hard-copy handler.
	''' </summary>
	Private Sub frm2020階級情報_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			'印刷
			gs_ハードコピー処理(eventArgs)
		Catch exp As Exception
			gs_システムエラー処理(lbl_処理名.Text, exp.TargetSite.Name, False, "")
		End Try
	End Sub

	'UPGRADE_WARNING: Form イベント frm2020階級情報.Load は、Form が閉じられる方法で変更されました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Private Sub frm2020階級情報_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim objResource As System.Reflection.Assembly
		Dim str階級 As String
		Dim objDataTable As DataTable = Nothing
		
		Try
			'-------------------------------------------------------
			'前処理
			'-------------------------------------------------------
			'画面中央
			gs_センターフォーム(Me)
			'画面ヘッダー作成
			gs_画面ヘッダー作成(Me)
			
			'画面クリア
			imtxt_団員番号.Text = ""
			imtxt_氏名.Text = ""
			imtxt_勤務年.Text = ""
			imtxt_勤務月.Text = ""
			imtxt_除算年.Text = ""
			imtxt_除算月.Text = ""
			imtxt_基礎勤務年.Text = ""
			imtxt_基礎勤務月.Text = ""
			imtxt_基礎階級.Text = ""

			'銀杯支給区分
			hash銀杯支給区分 = New Hashtable
			' Each combo entry is paired with a hashtable entry whose key is Items.Count - 1, the
			' index of the item just added. Here the blank entry maps to 9, 1号 to 1 and 2号 to 2.
			cbo_銀杯支給区分.Items.Add("     ")
			hash銀杯支給区分.Add(cbo_銀杯支給区分.Items.Count - 1, 9)
			cbo_銀杯支給区分.Items.Add("1号")
			hash銀杯支給区分.Add(cbo_銀杯支給区分.Items.Count - 1, 1)
			cbo_銀杯支給区分.Items.Add("2号")
			hash銀杯支給区分.Add(cbo_銀杯支給区分.Items.Count - 1, 2)

			cbo_銀杯支給区分.SelectedIndex = 0

			'銀杯年月日
			hash銀杯年月日 = New Hashtable
			cbo_銀杯年月日.Items.Add("     ")
			' The date combo starts with only a blank entry mapped to 0. Any further entries and
			' their dates come from the silver-cup display loaded below.
			hash銀杯年月日.Add(cbo_銀杯年月日.Items.Count - 1, 0)

			' Starts with no selection; registering treats -1 the same as the blank entry.
			cbo_銀杯年月日.SelectedIndex = -1

			Call fs_銀杯変更フラグクリア()

			'WorkDataSetのスキーマ設定
			If ds Is Nothing Then
				' The schema is read once from an embedded resource into the shared ds, which the
				' rank calculation fills later.
				ds = New DataSet()
				objResource = System.Reflection.Assembly.GetExecutingAssembly()
				ds.ReadXml(objResource.GetManifestResourceStream("請求システム.WorkDataSet.xsd"), XmlReadMode.ReadSchema)
			End If

			' An empty member key puts the screen in read-only mode, handled by the Else branch
			' below.
			If gstr内部番号 <> "" Then
				'-------------------------------------------------------
				'ボタン制御
				'-------------------------------------------------------
				'勤務情報は編集可
				Me._cmd_移動_0.Enabled = True
				Me._cmd_移動_1.Enabled = True
				Me.cmd_登録.Enabled = True
				
				Try
					'オープンしてなければ開く
					If db Is Nothing Then
						db = New MdbAccess
						'DBへの接続
						If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
							'エラー処理
							gs_システムエラー処理(lbl_処理名.Text, "frm2020階級情報_Load", True, "")
						End If
					End If
					'トランザクションの開始
					db.BeginTransaction()
					
					'-------------------------------------------------------
					'団員情報表示
					'-------------------------------------------------------
					fs_団員情報表示(db)
					
					'-------------------------------------------------------
					'勤務情報表示
					'-------------------------------------------------------
					fs_勤務情報表示(db)
					
					'-------------------------------------------------------
					'除算情報表示
					'-------------------------------------------------------
					fs_除算情報表示(db)
					
					'-------------------------------------------------------
					'支給情報表示
					'-------------------------------------------------------
					fs_支給情報表示(db)
					
					'-------------------------------------------------------
					'銀杯情報表示
					'-------------------------------------------------------
					Call fs_銀杯情報表示(db)
					' Runs after the silver-cup display has been filled, so it works on the loaded
					' values.
					Call fs_銀杯情報退避()


                    str階級 = "select * from T_勤務情報 WHERE T_勤務情報.内部番号 = " & CInt(gstr内部番号)
                    objDataTable = db.Query(str階級)
                    ' The arrays and summary are calculated only when the member has at least one
                    ' service row; otherwise the summary boxes stay blank.
                    If objDataTable.Rows.Count <> 0 Then
                        If objDataTable IsNot Nothing Then
                            objDataTable.Dispose()
                        End If
                        objDataTable = Nothing

                        '-------------------------------------------------------
                        '配列にデータセット（団員CLS値を使用）
                        '-------------------------------------------------------
                        fs_配列セット(db)

                        If gint勤務階級コード(1) <> 999 Then
                            '-------------------------------------------------------
                            '退職時の基礎勤務年、基礎勤務月、基礎階級を取得
                            '-------------------------------------------------------
                            Call gs_階級算出作成(ds)


                            If gint退職月数 <> 0 Then
                                gs_請求基礎階級取得(db, ds)

                                If gint退職階級 = 0 Then
                                    imtxt_基礎階級.Text = ""
                                Else
                                    str階級 = "select 階級名 FROM T_階級コード WHERE 階級コード = " & gint退職階級
                                    objDataTable = db.Query(str階級)
                                    If objDataTable.Rows.Count = 0 Then
                                        objDataTable.Rows.Add()
                                    End If
                                    imtxt_基礎階級.Text = CStr(gint退職階級) & ":" & objDataTable.Rows(0).Item("階級名")
                                    If objDataTable IsNot Nothing Then
                                        objDataTable.Dispose()
                                    End If
                                    objDataTable = Nothing
                                End If
                            Else
                                imtxt_基礎階級.Text = ""
                            End If

                            If (Int(gint勤務月数 / 12)) >= 100 Then
                                '背景色の設定
                                gs_変更赤色(Me)
                                lbl_メッセージ.Text = "勤務期間が100年以上です。確認して下さい。"
                                ' Commits before leaving because the display reads ran inside this
                                ' transaction; the 100-year warning still shows.
                                db.Commit()
                                Exit Try
                            End If

                            imtxt_勤務年.Text = Int(gint勤務月数 / 12)
                            imtxt_勤務月.Text = gint勤務月数 Mod 12
                            imtxt_除算年.Text = Int(gint除算月数 / 12)
                            imtxt_除算月.Text = gint除算月数 Mod 12
                            imtxt_基礎勤務年.Text = Int(gint退職月数 / 12)
                            imtxt_基礎勤務月.Text = gint退職月数 Mod 12

                        Else
                            imtxt_勤務年.Text = 0
                            imtxt_勤務月.Text = 0
                            imtxt_除算年.Text = 0
                            imtxt_除算月.Text = 0
                            imtxt_基礎勤務年.Text = 0
                            imtxt_基礎勤務月.Text = 0
                            imtxt_基礎階級.Text = ""

                        End If

                    End If
                    'トランザクションコミット
                    db.Commit()
					
				Catch exp As Exception
					db.RollBack()
					Throw exp
				Finally
					If objDataTable IsNot Nothing Then
						objDataTable.Dispose()
					End If
					objDataTable = Nothing
				End Try
			Else
				'-------------------------------------------------------
				'ボタン制御
				'-------------------------------------------------------
				'勤務情報を編集不可
				Me._cmd_移動_0.Enabled = False
				Me._cmd_移動_1.Enabled = False
				Me._cmd_新規_0.Enabled = False
                Me._cmd_新規_1.Enabled = False
                Me._cmd_新規_2.Enabled = False
                Me._cmd_選択_0.Enabled = False
                Me._cmd_選択_1.Enabled = False
                Me._cmd_選択_2.Enabled = False
                Me.cmd_登録.Enabled = False
                Me.pfgrd_勤務情報.Enabled = False
                Me.pfgrd_除算情報.Enabled = False
                Me.pfgrd_支給情報.Enabled = False
                Me.cbo_銀杯年月日.Enabled = False
                Me.cbo_銀杯支給区分.Enabled = False

            End If

        Catch exp As Exception
            ' Load errors are reported here, and the form is left enabled.
            gs_システムエラー処理(lbl_処理名.Text, exp.TargetSite.Name, False, "")
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

#End Region

End Class
