' Builds and outputs the annual report of newly joined firefighters, counted per rank and age
' band. The click handler first checks the joining-date range and asks for confirmation. It then
' inserts one zeroed report row for each rank of the current fire corps. Next it counts the
' matching members by age band, grouped by basic rank code, and writes each group's totals into
' the row with that code. The filled table goes to 消防団員新任状況出力, and the Finally blocks always
' disconnect, restore the cursor and re-enable the form.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.OleDb
Imports GrapeCity.Win.Editors


Partial Friend Class frm3020統計印刷
	Inherits System.Windows.Forms.Form

	Private Sub cmd_新任状況出力_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_新任状況出力.Click


		Dim wi As Integer
		' Slots 1 to 8 count the age bands from under 21 up to 51 and over, and slot 9 counts
		' rejoiners aged 41 or more; slot 0 is never used.
		Dim WS_Sex_array(9) As Integer
		Dim w_Query As String

		Dim w_実歳 As Integer

		Dim w_From入団日付 As String
		Dim w_印刷日 As String

		Dim db As New MdbAccess

		Dim int一覧行 As Integer

		Dim ds As New DataSet

		Dim dt一覧 As DataTable
		Dim dt一覧一時 As DataTable

		Dim rec一覧 As DataRow

		Dim w_年度一時 As Date

		Dim dt階級 As DataTable

		Dim w_出力条件説明 As String
		Dim w_日付説明 As String

		Dim w_日付 As Date

		Dim w_階級コード As String

		dt一覧 = Nothing
		dt一覧一時 = Nothing
		dt階級 = Nothing
		rec一覧 = Nothing

		Try

			If Not db.ConnectCurrentDB(gstr消防団DB名称) Then Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新任状況出力_Click", True, "")

			'Initialize the DataSet.xsd schema.
			Dim [assembly] As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
			' The embedded schema defines the T_消防団員新任状況 table and its columns, which dt一覧 needs
			' before rows can be added.
			ds.ReadXml([assembly].GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

			'日付の入力チェック

			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

			If IsNothing(_imdte_入団日付_0.Value) Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "入力必須項目です。入力して下さい。"
				_imdte_入団日付_0.Focus()
				Exit Sub
			End If

			' With no end date the range becomes the single start day.
			If IsNothing(_imdte_入団日付_1.Value) Then
				_imdte_入団日付_1.Value = _imdte_入団日付_0.Value
			End If

			If VB6Format(_imdte_入団日付_0.Value, "yyyy/MM/dd") > VB6Format(_imdte_入団日付_1.Value, "yyyy/MM/dd") Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
				_imdte_入団日付_0.Focus()
				Exit Sub
			End If

			' Finds March 31 that closes the fiscal year of the start date: a start of 2023/2/10
			' gives 2023/3/31, while 2023/5/1 gives 2024/3/31.
			w_日付 = _imdte_入団日付_0.Value
			If w_日付.Month < 4 Then
				w_年度一時 = CStr(w_日付.Year) + "/3/31"
			Else
				w_日付 = w_日付.AddYears(1)
				w_年度一時 = CStr(w_日付.Year) + "/3/31"
			End If

			' The end date may not pass that fiscal year end, so the whole range stays inside one
			' fiscal year.
			If VB6Format(_imdte_入団日付_1.Value, "yyyy/MM/dd") > w_年度一時 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "至年月日と自年月日は、同一年度内の日付を入力して下さい。"
				_imdte_入団日付_0.Focus()
				Exit Sub
			End If

			' The fiscal-year label uses the start year from April on and the previous year from
			' January to March, so 2024/2/1 is labelled as the 2023 fiscal year.
			w_日付 = _imdte_入団日付_0.Value
			If w_日付.Month >= 4 Then
				w_出力条件説明 = JpnFormat(w_日付, "yyyy/MM/dd", "ggge") + "年度中"
			Else
				w_日付 = w_日付.AddYears(-1)
				w_出力条件説明 = JpnFormat(w_日付, "yyyy/MM/dd", "ggge") + "年度中"
			End If

			If MsgBox("ファイル出力してもよろしいですか？" & vbCr & "消防団員の新任状況", vbQuestion + vbYesNo, "新退職報償金システム") = vbNo Then
				Exit Sub
			End If

			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			Me.Enabled = False

			'印刷日チェック
			If Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked Then
				' The print timestamp is filled only when the checkbox is on; otherwise the report
				' gets an empty string.
				w_印刷日 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
			Else
				w_印刷日 = ""
			End If

			w_日付説明 = JpnFormat(_imdte_入団日付_0.Value, "yyyy/MM/dd", "ggge年M月d日")
			w_From入団日付 = JpnFormat(_imdte_入団日付_1.Value, "yyyy/MM/dd", "ggge年M月d日")

			Try

				'ファイルOPEN処理
				dt一覧 = ds.Tables("T_消防団員新任状況")

				Try

					'階級の情報を作る
					w_Query = "SELECT '" & w_出力条件説明 & "' AS 年度, "
					w_Query = w_Query & "'" & w_日付説明 & "' AS FROM入団日付, "
					w_Query = w_Query & "'" & w_From入団日付 & "' AS TO入団日付, "
					w_Query = w_Query & "T_団体.団体名, "
					w_Query = w_Query & "T_消防団.消防団名, "
					w_Query = w_Query & "T_階級コード.階級名, "
					w_Query = w_Query & "'" & w_印刷日 & "' AS 印刷日, "
					w_Query = w_Query & "T_階級コード.基本階級コード "
					w_Query = w_Query & "FROM T_団体, T_消防団 "
					w_Query = w_Query & "INNER JOIN T_階級コード ON T_消防団.消防団コード = T_階級コード.消防団コード "
					' The label texts are embedded as constant columns, so every rank row carries
					' the report header. Only rank codes 1 to 7 are taken, with the highest code
					' first.
					w_Query = w_Query & "Where T_消防団.消防団コード = " & gstr消防団コード
					w_Query = w_Query & " And 0 < T_階級コード.階級コード And T_階級コード.階級コード < 8 "
					w_Query = w_Query & " ORDER BY T_階級コード.階級コード DESC"

					dt階級 = db.Query(w_Query)

					Dim wi_dt階級 As Integer
					wi_dt階級 = 0
					Do Until dt階級.Rows.Count = wi_dt階級

						'レコード設定
						rec一覧 = dt一覧.NewRow

						rec一覧("未満21歳") = 0
						rec一覧("以上21歳") = 0
						rec一覧("以上26歳") = 0
						rec一覧("以上31歳") = 0
						rec一覧("以上36歳") = 0
						rec一覧("以上41歳") = 0
						rec一覧("以上46歳") = 0
						rec一覧("以上51歳") = 0
						rec一覧("再入団") = 0

						rec一覧("年度") = dt階級.Rows(wi_dt階級)("年度")
						rec一覧("FROM入団日付") = dt階級.Rows(wi_dt階級)("FROM入団日付")
						rec一覧("TO入団日付") = dt階級.Rows(wi_dt階級)("TO入団日付")
						rec一覧("団体名") = dt階級.Rows(wi_dt階級)("団体名")
						rec一覧("消防団名") = dt階級.Rows(wi_dt階級)("消防団名")
						rec一覧("階級名") = dt階級.Rows(wi_dt階級)("階級名")
						' The report's rank-code column holds the basic rank code, which the later
						' lookup compares with each member group's code.
						rec一覧("階級コード") = dt階級.Rows(wi_dt階級)("基本階級コード")
						rec一覧("印刷日") = dt階級.Rows(wi_dt階級)("印刷日")
						dt一覧.Rows.Add(rec一覧)

						wi_dt階級 = wi_dt階級 + 1
					Loop

				Catch ex As Exception
					Throw ex
				Finally
					If Not dt階級 Is Nothing Then
						dt階級.Dispose()
					End If
					dt階級 = Nothing
				End Try

				Try

					'団員情報の設定はここから

					w_Query = "SELECT T_団員.内部番号,T_団員.生年月日,T_勤務情報.自勤務期間, "

					w_Query = w_Query & "T_階級コード.基本階級コード,T_勤務情報.再入団フラグ "

					w_Query = w_Query & "FROM T_団員,T_勤務情報,T_階級コード "

					' Dates are written as M/d/yyyy inside # delimiters, the month-first form
					' Access date literals expect.
					w_Query = w_Query & "WHERE ((T_勤務情報.自勤務期間 >= #" & VB6Format(_imdte_入団日付_0.Value, "M/d/yyyy") & "# "
					w_Query = w_Query & "And T_勤務情報.自勤務期間 <= #" & VB6Format(_imdte_入団日付_1.Value, "M/d/yyyy") & "# "
					w_Query = w_Query & "And T_勤務情報.再入団フラグ = true) "
					w_Query = w_Query & "Or (T_団員.入団年月日 >= #" & VB6Format(_imdte_入団日付_0.Value, "M/d/yyyy") & "# "
					w_Query = w_Query & "And T_団員.入団年月日 <= #" & VB6Format(_imdte_入団日付_1.Value, "M/d/yyyy") & "# ))"
					w_Query = w_Query & "And T_団員.消防団コード = " & gstr消防団コード

					w_Query = w_Query & " And T_団員.内部番号 = T_勤務情報.内部番号 "

					w_Query = w_Query & "And T_階級コード.消防団コード = T_団員.消防団コード "

					w_Query = w_Query & "And T_階級コード.階級コード = T_勤務情報.階級コード "

					' The joined key of member number and start date must match the member's
					' earliest service start inside the range, so each member is counted once.
					w_Query = w_Query & "And T_勤務情報.内部番号 & T_勤務情報.自勤務期間 IN "
					w_Query = w_Query & "(SELECT T_勤務情報2.内部番号 & MIN(T_勤務情報2.自勤務期間) as 自勤務期間 FROM T_勤務情報 as T_勤務情報2 "
					w_Query = w_Query & "WHERE T_勤務情報2.自勤務期間 >= #" & VB6Format(_imdte_入団日付_0.Value, "M/d/yyyy") & "# "
					w_Query = w_Query & "And T_勤務情報2.自勤務期間 <= #" & VB6Format(_imdte_入団日付_1.Value, "M/d/yyyy") & "# "
					w_Query = w_Query & "GROUP BY T_勤務情報2.内部番号) "

					' Ordering by basic rank code keeps each rank's members together, which the
					' grouping loop below depends on.
					w_Query = w_Query & "ORDER BY T_階級コード.基本階級コード, T_団員.内部番号 "

					dt一覧一時 = db.Query(w_Query)

					'レコード数が0レコードならExit
					Dim wi_dt一覧一時 As Integer
					wi_dt一覧一時 = 0
					Do Until dt一覧一時.Rows.Count = wi_dt一覧一時

						w_階級コード = dt一覧一時.Rows(wi_dt一覧一時)("基本階級コード")

						' Counts rows until the rank code changes. The exit after the increment
						' stops the loop from reading past the last row.
						Do While dt一覧一時.Rows(wi_dt一覧一時)("基本階級コード") = w_階級コード

							'生年月日から実歳を取得
							If VB6Format(_imdte_入団日付_0.Value, "MMdd") < VB6Format(dt一覧一時.Rows(wi_dt一覧一時)("生年月日"), "MMdd") Then
								w_実歳 = DateDiff(DateInterval.Year, dt一覧一時.Rows(wi_dt一覧一時)("生年月日"), _imdte_入団日付_0.Value) - 1
							Else
								w_実歳 = DateDiff(DateInterval.Year, dt一覧一時.Rows(wi_dt一覧一時)("生年月日"), _imdte_入団日付_0.Value)
							End If

							If w_実歳 < 21 Then
								WS_Sex_array(1) = WS_Sex_array(1) + 1
							End If

							If (w_実歳 >= 21 And w_実歳 <= 25) Then
								WS_Sex_array(2) = WS_Sex_array(2) + 1
							End If

							If (w_実歳 >= 26 And w_実歳 <= 30) Then
								WS_Sex_array(3) = WS_Sex_array(3) + 1
							End If

							If (w_実歳 >= 31 And w_実歳 <= 35) Then
								WS_Sex_array(4) = WS_Sex_array(4) + 1
							End If

							If (w_実歳 >= 36 And w_実歳 <= 40) Then
								WS_Sex_array(5) = WS_Sex_array(5) + 1
							End If

							If (w_実歳 >= 41 And w_実歳 <= 45) Then
								WS_Sex_array(6) = WS_Sex_array(6) + 1
							End If

							If (w_実歳 >= 46 And w_実歳 <= 50) Then
								WS_Sex_array(7) = WS_Sex_array(7) + 1
							End If

							If w_実歳 >= 51 Then
								WS_Sex_array(8) = WS_Sex_array(8) + 1
							End If

							' Rejoiners aged 41 or more are counted here as well as in their age
							' band.
							If (w_実歳 >= 41) And (dt一覧一時.Rows(wi_dt一覧一時)("再入団フラグ") = True) Then
								WS_Sex_array(9) = WS_Sex_array(9) + 1
							End If

							wi_dt一覧一時 = wi_dt一覧一時 + 1
							If dt一覧一時.Rows.Count = wi_dt一覧一時 Then Exit Do

						Loop

						Try

							'階級コードを探す
							int一覧行 = -1
							' A linear search finds the report row for this rank; if no row has
							' this code, the group's counts are dropped.
							For wi = 0 To dt一覧.Rows.Count - 1
								If dt一覧.Rows(wi)("階級コード") = w_階級コード Then
									int一覧行 = wi
									Exit For
								End If
							Next wi

							'階級コードを検知した場合レコードを更新
							If int一覧行 >= 0 Then
								dt一覧.Rows(int一覧行)("未満21歳") = WS_Sex_array(1)
								dt一覧.Rows(int一覧行)("以上21歳") = WS_Sex_array(2)
								dt一覧.Rows(int一覧行)("以上26歳") = WS_Sex_array(3)
								dt一覧.Rows(int一覧行)("以上31歳") = WS_Sex_array(4)
								dt一覧.Rows(int一覧行)("以上36歳") = WS_Sex_array(5)
								dt一覧.Rows(int一覧行)("以上41歳") = WS_Sex_array(6)
								dt一覧.Rows(int一覧行)("以上46歳") = WS_Sex_array(7)
								dt一覧.Rows(int一覧行)("以上51歳") = WS_Sex_array(8)
								dt一覧.Rows(int一覧行)("再入団") = WS_Sex_array(9)
							End If
						Catch ex As Exception
							Throw ex
						End Try

						'各母数をゼロクリア
						For wi = 1 To 9
							WS_Sex_array(wi) = 0
						Next

					Loop

				Catch ex As Exception
					Throw ex
				Finally
					If Not dt一覧一時 Is Nothing Then
						dt一覧一時.Dispose()
					End If
					dt一覧一時 = Nothing
				End Try

				Call 消防団員新任状況出力(db, dt一覧)

				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = "処理が終了しました。"

			Catch ex As Exception
				Throw ex
			Finally
				If Not dt一覧 Is Nothing Then
					dt一覧.Dispose()
				End If
				dt一覧 = Nothing
			End Try

		Catch ex As Exception
			' Any failure is reported with the name of the method that threw it.
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			' This runs even after the early Exit Sub returns, so the connection is closed and the
			' form is usable again.
			db.DisConnect()
			If Not ds Is Nothing Then
				ds.Dispose()
			End If
			ds = Nothing
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try

	End Sub
End Class
