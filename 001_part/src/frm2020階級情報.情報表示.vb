' Fills the member screen's display sections (service-history grid, payment grid and the
' silver-cup combos) from queries keyed on the global gstr内部番号 and, for the grids, gstr消防団コード, and
' drives record-to-record movement. cmd_移動_Click is the main path: it opens the connection if
' needed and starts one transaction. If there are provisional edits and the user agrees to discard
' them, it undoes them and redisplays. It then requires at least one service row, moves with
' gs_移動, reloads every section, recomputes the year/month fields and commits. The silver-cup combo
' handlers and the load routines share fbln銀杯変更, fstr銀杯年月日 and the index-to-value tables hash銀杯年月日
' and hash銀杯支給区分. Display routines rethrow errors to their caller, while event handlers report
' them through gs_システムエラー処理.
Option Strict Off
Option Explicit On

Imports System.Collections

Partial Friend Class frm2020階級情報
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set True by the silver-cup combo handlers when the user picks a different value, and cleared
	''' after every reload; cmd_移動_Click checks it alongside gbln仮登録 to decide whether to warn
	''' before leaving the record.
	''' </summary>
	Private fbln銀杯変更 As Boolean

	''' <summary>
	''' Passed to gs_階級算出作成 and gs_請求基礎階級取得 when the derived rank and period fields are recomputed.
	''' </summary>
	Private ds As DataSet

#Region "Windows フォーム デザイナーで生成されたコード "

    Public WithEvents imtxt_基礎階級 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _cmd_新規_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_新規_2 As System.Windows.Forms.Button
    Public WithEvents _cmd_選択_2 As System.Windows.Forms.Button
    Public WithEvents pfgrd_支給情報 As clsGrid.DataGridViewEx
    Public WithEvents _cmd_移動_1 As System.Windows.Forms.Button
    Public WithEvents _cmd_移動_0 As System.Windows.Forms.Button
    Public WithEvents _cmd_選択_0 As System.Windows.Forms.Button
    Public WithEvents imtxt_勤務年 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_勤務月 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_除算年 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_除算月 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_基礎勤務年 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_基礎勤務月 As GrapeCity.Win.Editors.GcTextBox
#End Region

	'フォームロード時
	Private Sub fs_支給情報表示(ByRef db As MdbAccess)


		Dim sql As String
		Dim dt As DataTable = Nothing
		Dim dr As DataRow
		Dim intR As Integer
		Dim str請求基礎階級 As String
		Dim str支給区分 As String
		Dim str請求年月 As String

		Try

			pfgrd_支給情報.subClearItems()

            '内部番号を検索キーにしてT_支給情報よりレコードを取り出す
            Try
                ' The LEFT JOIN keeps payments with no claim base rank, which then show blank. The
                ' INNER JOIN on the payment rank, filtered by brigade code, drops rows whose
                ' payment rank code has no entry for this brigade. Both keys are inserted without
                ' quotes, so they are read as numeric literals.
                sql = "SELECT DISTINCT T_支給情報.*, T_階級コード1.階級名 AS 請求基礎階級, T_階級コード2.階級名 AS 支給基礎階級 " & _
                            "FROM (T_支給情報 LEFT JOIN T_階級コード AS T_階級コード1 ON T_支給情報.請求基礎階級コード = T_階級コード1.階級コード) INNER JOIN T_階級コード AS T_階級コード2 ON T_支給情報.支給基礎階級コード = T_階級コード2.階級コード " & _
                            " WHERE (((T_支給情報.内部番号)= " & gstr内部番号 & " ) AND ((T_階級コード2.消防団コード)= " & gstr消防団コード & " ))"

				dt = db.Query(sql)
                ' Under Option Strict Off a nonzero count reads as True; with no rows the grid and
                ' its select button are disabled instead.
                If dt.Rows.Count Then

                    For Each dr In dt.Rows
                        '請求作業日,請求支給時　請求基礎階級コード：階級名を表示
                        If IsDBNullEx(dr.Item("請求基礎階級コード")) Then
                            str請求基礎階級 = ""
                        Else
                            str請求基礎階級 = dr.Item("請求基礎階級コード") & ":" & dr.Item("請求基礎階級")
                        End If

                        '請求年月　請求年数～月数を表示
                        If IsDBNullEx(dr.Item("請求年数")) And IsDBNullEx(dr.Item("請求月数")) Then
                            str請求年月 = ""
                        Else
                            str請求年月 = dr.Item("請求年数") & "年" & dr.Item("請求月数") & "月"
                        End If

                        '支給区分
                        str支給区分 = " "

                        '表示
                        intR = pfgrd_支給情報.Rows.Add()
                        pfgrd_支給情報.Rows.Item(intR).Cells("請求作業日").Value = JpnFormat(dr.Item("請求作業日"), "yyyy/MM/dd", "gee/MM/dd")
                        pfgrd_支給情報.Rows.Item(intR).Cells("請求基礎階級").Value = str請求基礎階級
                        pfgrd_支給情報.Rows.Item(intR).Cells("請求勤務年数").Value = str請求年月
                        pfgrd_支給情報.Rows.Item(intR).Cells("請求金額").Value = dr.Item("請求金額")
                        pfgrd_支給情報.Rows.Item(intR).Cells("支給日").Value = JpnFormat(dr.Item("退職報償金支給年月日"), "yyyy/MM/dd", "gee/MM/dd")

                        pfgrd_支給情報.Rows.Item(intR).Cells("支給区分").Value = str支給区分 '未使用

                        pfgrd_支給情報.Rows.Item(intR).Cells("支給基礎階級").Value = dr.Item("支給基礎階級コード") & ":" & dr.Item("支給基礎階級")
                        pfgrd_支給情報.Rows.Item(intR).Cells("支給勤務年数").Value = dr.Item("支給対象年数") & "年" & dr.Item("支給対象月数") & "月"
                        pfgrd_支給情報.Rows.Item(intR).Cells("支給金額").Value = dr.Item("支給金額")

                        pfgrd_支給情報.Rows.Item(intR).Cells("自勤務年月日").Value = JpnFormat(dr.Item("自勤務年月日"), "yyyy/MM/dd", "gee/MM/dd")
                        pfgrd_支給情報.Rows.Item(intR).Cells("明細番号").Value = dr.Item("明細番号")
                    Next
                    ' Leaves no row highlighted after the grid is rebuilt.
                    Call pfgrd_支給情報.subClearSelection()

                    pfgrd_支給情報.Enabled = True
                    _cmd_選択_2.Enabled = True
                Else
                    pfgrd_支給情報.Enabled = False
                    _cmd_選択_2.Enabled = False
                End If

            Catch ex As Exception
                ' The Finally below disposes the table on both the normal and error paths.
                Throw ex
            Finally
                If dt IsNot Nothing Then
                    dt.Dispose()
                End If
                dt = Nothing
            End Try


			' The three new-entry buttons are enabled whether or not any payment rows were found.
			_cmd_新規_0.Enabled = True
			_cmd_新規_1.Enabled = True
			_cmd_新規_2.Enabled = True

		Catch ex As Exception

			'呼出し元にエラーを投げる
			Throw ex

		End Try

	End Sub

	'フォームロード時
	Private Sub fs_銀杯情報表示(ByRef db As MdbAccess)

		Dim intL As Integer
		Dim sql As String
		Dim dt As DataTable = Nothing
		Dim dt銀杯 As DataTable = Nothing
		Dim dr As DataRow

		dt銀杯 = Nothing

		Try

			' Only the first row is read, so a member with no T_団員 row raises an error that is
			' rethrown to the caller.
			sql = "SELECT DISTINCT T_団員.銀杯支給区分コード,T_団員.銀杯年月日 FROM T_団員 WHERE T_団員.内部番号 = " & gstr内部番号
			dt = db.Query(sql)

			' Maps code 9 to the first combo entry, 1 to the second and 2 to the third; any other
			' code leaves the current selection unchanged.
			Select Case dt.Rows(0).Item("銀杯支給区分コード")
				Case 9
					cbo_銀杯支給区分.SelectedIndex = 0
				Case 1
					cbo_銀杯支給区分.SelectedIndex = 1
				Case 2
					cbo_銀杯支給区分.SelectedIndex = 2
			End Select

			' The candidate dates are the end dates of service periods flagged as retirement, in
			' ascending order.
			sql = "SELECT 自勤務期間,至勤務期間 FROM T_勤務情報 WHERE 内部番号 = " & gstr内部番号 & " AND 退職フラグ <> 0 order by 至勤務期間 "
			dt銀杯 = db.Query(sql)

			cbo_銀杯年月日.Items.Clear()

            ' Keys are combo indexes and values are the raw 至勤務期間 values, so index 0 is the blank
            ' entry mapped to "" and later keys stay aligned with combo positions.
            hash銀杯年月日 = New Hashtable()
            cbo_銀杯年月日.Items.Add("   ")
            hash銀杯年月日.Add(cbo_銀杯年月日.Items.Count - 1, "")

			For Each dr In dt銀杯.Rows
                cbo_銀杯年月日.Items.Add(JpnFormat(dr.Item("至勤務期間"), "yyyy/MM/dd", "gee/MM/dd"))

                hash銀杯年月日.Add(cbo_銀杯年月日.Items.Count - 1, dr.Item("至勤務期間"))       '20160715 追加
            Next

			' Dates are matched by comparing formatted strings; if nothing matches, the selection
			' stays at -1 left by Items.Clear.
			If IsDBNullEx(dt.Rows(0).Item("銀杯年月日")) = False Then
                For intL = 0 To cbo_銀杯年月日.Items.Count - 1
                    '日付比較
                    If JpnFormat(hash銀杯年月日.Item(intL), "yyyy/MM/dd", "gee/MM/dd") = JpnFormat(dt.Rows(0).Item("銀杯年月日"), "yyyy/MM/dd", "gee/MM/dd") Then
                        cbo_銀杯年月日.SelectedIndex = intL
                        Exit For
                    End If
                Next intL

			Else
				cbo_銀杯年月日.SelectedIndex = 0
			End If

			' Setting SelectedIndex above fires Cbo_銀杯年月日_SelectedIndexChanged, which can set the
			' flag; resetting it here keeps a plain load from counting as a user change.
			fbln銀杯変更 = False

		Catch ex As Exception

			'呼出し元にエラーを投げる
			Throw ex

		Finally

			If dt IsNot Nothing Then
				dt.Dispose()
				dt = Nothing
			End If

			If dt銀杯 IsNot Nothing Then
				dt銀杯.Dispose()
				dt銀杯 = Nothing
			End If

		End Try

	End Sub

	'銀杯変更後処理のフォームロード時
	Private Sub fs_銀杯情報表示2(ByRef db As MdbAccess)

		Dim intL As Integer
		Dim sql As String
		Dim dt銀杯 As DataTable = Nothing
		Dim dr As DataRow

		Try

			'選択された行の銀杯変更情報を再表示
			sql = "SELECT 自勤務期間,至勤務期間 FROM T_勤務情報 WHERE 内部番号 = " & gstr内部番号 & " AND 退職フラグ <> 0 order by 至勤務期間 "
			' Rebuilds the same date list as fs_銀杯情報表示, but reselects from fstr銀杯年月日 rather than
			' T_団員, so the user's pending choice is shown again.
			dt銀杯 = db.Query(sql)

			cbo_銀杯年月日.Items.Clear()

            hash銀杯年月日 = New Hashtable()
            cbo_銀杯年月日.Items.Add("   ")
            ' The blank entry maps to spaces here rather than ""; the change handler trims both
            ' sides, so either counts as the same blank value.
            hash銀杯年月日.Add(cbo_銀杯年月日.Items.Count - 1, "   ")

			For Each dr In dt銀杯.Rows
                cbo_銀杯年月日.Items.Add(JpnFormat(dr.Item("至勤務期間"), "yyyy/MM/dd", "gee/MM/dd"))

                hash銀杯年月日.Add(cbo_銀杯年月日.Items.Count - 1, dr.Item("至勤務期間"))       '20160715 追加
            Next

			' Cleared first so the check below can tell whether any entry matched.
			cbo_銀杯年月日.SelectedIndex = -1

			With cbo_銀杯年月日
				For intL = 0 To .Items.Count - 1
					'日付比較
                    If JpnFormat(hash銀杯年月日.Item(intL), "yyyy/MM/dd", "gee/MM/dd") = JpnFormat(fstr銀杯年月日, "yyyy/MM/dd", "gee/MM/dd") Then
						.SelectedIndex = intL
                        Exit For
                    End If
                Next intL
            End With

			' With no matching date, the blank entry is selected.
			If cbo_銀杯年月日.SelectedIndex = -1 Then
				cbo_銀杯年月日.SelectedIndex = 0
			End If

		Catch ex As Exception

			'呼出し元にエラーを投げる
			Throw ex

		Finally

			If dt銀杯 IsNot Nothing Then
				dt銀杯.Dispose()
			End If
			dt銀杯 = Nothing

		End Try

	End Sub

	'フォームロード時
	Private Sub fs_勤務情報表示(ByRef db As MdbAccess)

		Dim sql As String
		Dim dt As DataTable = Nothing
		Dim dr As DataRow
		Dim intR As Integer

		Dim str退職事由 As String

		Try

			pfgrd_勤務情報.subClearItems()

            '内部番号を検索キーにしてT_勤務情報よりレコードを取り出す
            sql = "SELECT DISTINCT T_勤務情報.*, T_階級コード.階級名, T_退職事由コード.退職事由名 " & _
                        "FROM ((T_団員 INNER JOIN T_勤務情報 ON T_団員.内部番号 = T_勤務情報.内部番号) LEFT JOIN T_退職事由コード ON T_勤務情報.退職事由コード = T_退職事由コード.退職事由コード) INNER JOIN T_階級コード ON T_勤務情報.階級コード = T_階級コード.階級コード " & _
                        "WHERE (((T_勤務情報.内部番号)= " & gstr内部番号 & " AND T_団員.消防団コード = " & gstr消防団コード & " )) " & _
                        "ORDER BY T_勤務情報.自勤務期間"
            ' T_団員 is joined only to restrict rows to the brigade. Periods with no retirement
            ' reason are kept by the LEFT JOIN, periods whose rank code is missing from T_階級コード
            ' are dropped, and rows come out oldest first.
            dt = db.Query(sql)

            If dt.Rows.Count Then

                For Each dr In dt.Rows
				'退職事由コード：退職事由名を表示
					If IsDBNullEx(dr.Item("退職事由コード")) Then
						str退職事由 = ""
					Else
						' ToString turns a null reason name into "", so the cell reads "code:".
						str退職事由 = dr.Item("退職事由コード").ToString & ":" & dr.Item("退職事由名").ToString
					End If

                    '表示
                    intR = pfgrd_勤務情報.Rows.Add()
                    pfgrd_勤務情報.Rows.Item(intR).Cells("階級").Value = dr.Item("階級コード") & ":" & dr.Item("階級名")
                    pfgrd_勤務情報.Rows.Item(intR).Cells("自勤務期間").Value = JpnFormat(dr.Item("自勤務期間"), "yyyy/MM/dd", "gee/MM/dd")
                    pfgrd_勤務情報.Rows.Item(intR).Cells("至勤務期間").Value = JpnFormat(dr.Item("至勤務期間"), "yyyy/MM/dd", "gee/MM/dd")
                    pfgrd_勤務情報.Rows.Item(intR).Cells("退職事由").Value = str退職事由

                    '再入団フラグ OFF
                    If dr.Item("再入団フラグ") = False Then
                        pfgrd_勤務情報.Rows.Item(intR).Cells("再入").Value = False
                    Else
                        pfgrd_勤務情報.Rows.Item(intR).Cells("再入").Value = True
                    End If

                    '退職フラグ　OFF
                    If dr.Item("退職フラグ") = False Then
                        pfgrd_勤務情報.Rows.Item(intR).Cells("退職").Value = False
                    Else
                        pfgrd_勤務情報.Rows.Item(intR).Cells("退職").Value = True
                    End If

                Next
                ' Clears the selection, then enables the grid and select button only when rows
                ' exist, the same pattern as the payment grid.
                Call pfgrd_勤務情報.subClearSelection()

                pfgrd_勤務情報.Enabled = True
                _cmd_選択_0.Enabled = True
            Else
                pfgrd_勤務情報.Enabled = False
                _cmd_選択_0.Enabled = False
            End If

        Catch ex As Exception

            '呼出し元にエラーを投げる
            Throw ex

        Finally

            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

        End Try

	End Sub

	''' <summary>
	''' Forgets any pending silver-cup edit; cmd_移動_Click calls this just before fs_銀杯情報表示.
	''' </summary>
	Private Sub fs_銀杯変更フラグクリア()

		Try

			' With the date emptied, the change handler fired while fs_銀杯情報表示 selects the stored
			' date copies that date back into fstr銀杯年月日, so after loading it holds the record's
			' own value.
			fstr銀杯年月日 = ""
			fbln銀杯変更 = False

		Catch ex As Exception

			Throw ex

		End Try

	End Sub

	''' <summary>
	''' Has no Handles clause, so it runs only if attached with AddHandler.
	''' </summary>
	Private Sub cbo_銀杯支給区分_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

		Try

			' Changes are ignored when no member is loaded, for example while the combos are being
			' filled.
			If gstr内部番号 = "" Then
				Exit Sub
			End If

            fbln銀杯変更 = True
            ' hash銀杯支給区分 turns the combo index into its code, which is trimmed and stored in
            ' fint銀杯支給区分.
            fint銀杯支給区分 = CStr(hash銀杯支給区分.Item(cbo_銀杯支給区分.SelectedIndex)).Trim

		Catch ex As Exception

			gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

		End Try

	End Sub

	Private Sub Cbo_銀杯年月日_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_銀杯年月日.SelectedIndexChanged

		Try

			If gstr内部番号 = "" Then
				Exit Sub
			End If

			'内部番号が設定されている場合
			If cbo_銀杯年月日.SelectedIndex = -1 Then
				Exit Sub
			End If

            ' Trimmed comparison means switching between "" and "   " blank mappings does not
            ' count as a change; only a different date sets the flag.
            If fstr銀杯年月日.Trim <> CStr(hash銀杯年月日.Item(cbo_銀杯年月日.SelectedIndex)).Trim Then
                fstr銀杯年月日 = CStr(hash銀杯年月日.Item(cbo_銀杯年月日.SelectedIndex))
                fbln銀杯変更 = True

            End If

        Catch ex As Exception

            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    ''' <summary>
    ''' Both move buttons share this handler; the sender's name picks direction 0 or 1 for gs_移動.
    ''' </summary>
    Private Sub cmd_移動_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_移動_1.Click, _cmd_移動_0.Click

        Dim intDirect As Integer
        Dim intResult As Integer
        Dim sql As String
        Dim dt As DataTable = Nothing

        Try

            '移動方向を設定
            Select Case CType(eventSender, Control).Name
                Case Me._cmd_移動_0.Name
                    intDirect = 0
                Case Me._cmd_移動_1.Name
                    intDirect = 1
            End Select

            '画面変更部分を初期色（白）に
            Call gs_変更灰色(Me)

            '移動前メッセージクリア
            Me.lbl_メッセージ.Text = ""

            Try

                ' Opens the connection lazily on first use; a failed connect is reported through
                ' gs_システムエラー処理.
                If db Is Nothing Then

                    db = New MdbAccess

                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        gs_システムエラー処理(Me.lbl_処理名.Text, "cmd_移動_Click", True, "")
                    End If

                End If

                ' Every exit path below ends the transaction: rollback on "No", on a missing
                ' service row or on error, and commit otherwise.
                db.BeginTransaction()

                If gbln仮登録 Or fbln銀杯変更 Then

                    intResult = MsgBox("現在までの仮登録内容を登録しなくてもよろしいですか？", _
                                  MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "新退職報償金システム")
                    ' "No" keeps the provisional edits: the transaction is rolled back and the
                    ' user stays on the current record.
                    If intResult = MsgBoxResult.No Then
                        db.RollBack()
                        Exit Sub
                    End If

                    '前項目を元に戻す
                    Call fs_RollBack(db)

                    '団員情報の再表示
                    Call fs_団員情報表示(db)

                    '勤務情報の取得とグリッド表示
                    Call fs_勤務情報表示(db)
                    ' After fs_RollBack the sections are reloaded so the screen matches the
                    ' restored data.
                    Call fs_除算情報表示(db)

                    '支給情報の取得とグリッド表示
                    Call fs_支給情報表示(db)

                    ' If undoing left the member with no service rows, the user stays on the
                    ' record with a message; the flags are still cleared and the undo is
                    ' committed.
                    If pfgrd_勤務情報.RowCount = 0 And _cmd_新規_0.Enabled = True Then
                        '勤務情報　必須
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
                        gbln仮登録 = False
                        fbln銀杯変更 = False
                        db.Commit()

                        Exit Sub
                    End If
                    gbln仮登録 = False
                    fbln銀杯変更 = False
                End If

                '勤務情報の入力必須チェック
                If pfgrd_勤務情報.RowCount = 0 Then
                    '勤務情報　必須
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
                    db.RollBack()

                    Exit Sub
                End If

                ' The sections below are reloaded from gstr内部番号 after this call.
                Call gs_移動((imtxt_団員番号.Text), Me, intDirect)

                _cmd_移動_0.Enabled = True
                _cmd_移動_1.Enabled = True

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' The outer Finally restores the cursor and re-enables the form even on early Exit
                ' Sub or error.
                Me.Enabled = False

                ' These two member numbers are skipped and nothing is reloaded for them.
                If gstr内部番号 = "000000" Or gstr内部番号 = "999999" Then
                    '000000 '999999 は處理しない
                Else

                    '団員情報の再表示
                    Call fs_団員情報表示(db)

                    '勤務情報の取得とグリッド表示
                    Call fs_勤務情報表示(db)
                    Call fs_除算情報表示(db)

                    '支給情報の取得とグリッド表示
                    Call fs_支給情報表示(db)
                    ' Must run before fs_銀杯情報表示 so its selections reload fstr銀杯年月日 from the stored
                    ' date.
                    Call fs_銀杯変更フラグクリア()

                    Call fs_銀杯情報表示(db)    '20210308 追加
                    Call fs_銀杯情報退避()      '20210429 追加

                    sql = "select * from T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号

                    dt = db.Query(sql)

                    ' Derived fields are recomputed only when the member has service rows; the
                    ' table is disposed now because dt is reused for the rank lookup.
                    If dt.Rows.Count Then

                        If dt IsNot Nothing Then
                            dt.Dispose()
                        End If
                        dt = Nothing

                        'グローバル配列にセット
                        Call fs_配列セット(db)

                        '勤務歴配置済み
                        If gint勤務階級コード(1) <> 999 Then

                            Call gs_階級算出作成(ds)

                            '請求基礎階級取得
                            If gint退職月数 <> 0 Then
                                Call gs_請求基礎階級取得(db, ds)

                                If gint退職階級 = 0 Then
                                    imtxt_基礎階級.Text = ""
                                Else
                                    sql = "select 階級名 FROM T_階級コード WHERE 階級コード = " & CStr(gint退職階級)
                                    dt = db.Query(sql)
                                    ' Shows "code:name" using the first matching rank row.
                                    imtxt_基礎階級.Text = CStr(gint退職階級) & ":" & dt.Rows(0).Item("階級名")

                                    If dt IsNot Nothing Then
                                        dt.Dispose()
                                    End If
                                    dt = Nothing
                                End If
                            Else
                                imtxt_基礎階級.Text = ""
                            End If

                            '入力項目への最大値チェック
                            If Int(gint勤務月数 / 12) >= 100 Then
                                Call gs_変更赤色(Me)
                                Me.lbl_メッセージ.Text = "勤務期間が100年以上です。確認して下さい。"
                                db.Commit()
                                Exit Sub
                            End If

                            imtxt_勤務年.Text = Int(gint勤務月数 / 12)
                            imtxt_勤務月.Text = gint勤務月数 Mod 12
                            imtxt_除算年.Text = Int(gint除算月数 / 12)
                            imtxt_除算月.Text = gint除算月数 Mod 12
                            imtxt_基礎勤務年.Text = Int(gint退職月数 / 12)
                            imtxt_基礎勤務月.Text = gint退職月数 Mod 12
                        Else
                            '勤務歴未配置
                            imtxt_勤務年.Text = CStr(0)
                            imtxt_勤務月.Text = CStr(0)
                            imtxt_除算年.Text = CStr(0)
                            imtxt_除算月.Text = CStr(0)
                            imtxt_基礎勤務年.Text = CStr(0)
                            imtxt_基礎勤務月.Text = CStr(0)
                            imtxt_基礎階級.Text = ""
                        End If

                    End If
                    ' Repaints the service grid after the derived fields are filled in.
                    pfgrd_勤務情報.Refresh()
                End If

                db.Commit()

            Catch ex As Exception

                db.RollBack()
                Throw ex

            Finally
                If dt IsNot Nothing Then
                    dt.Dispose()
                End If
                dt = Nothing
            End Try

        Catch ex As Exception

            ' TargetSite.Name reports the method in which the exception was raised.
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True

        End Try

    End Sub

End Class
