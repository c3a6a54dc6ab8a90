' Search dialog that lets the user tick one or more conditions, builds a SQL query over T_団員 from
' them, lists the matching members in pfgrd_検索 and passes the chosen member's 内部番号 back through
' gstr内部番号. Load fills the 所属 combo together with hash所属コード, which maps each combo index to its
' 所属コード for the search to use later. The form has two modes. In condition entry, Fra_検索条件 and
' cmd_検索 are enabled. In result browsing, they are disabled and the grid, cmd_選択 and cmd_クリア are
' enabled instead; cmd_クリア returns to entry mode. Choosing a row ends the dialog with OK and sets
' 検索表示判定 to False, which Load reads to skip resetting the conditions, while Activated re-runs the
' search when the form regains focus from another form with results showing.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Data
Friend Class frm2040検索
	
	''' <summary>
	''' Keyed by combo index with the 所属コード of that item as value; key -1 holds "" for no selection.
	''' It is filled only in Load.
	''' </summary>
	Private hash所属コード As Hashtable

    ''' <summary>
    ''' Public so the caller can read it. It is False after a row has been chosen and True after
    ''' cmd_戻る; while False, Load leaves the conditions and options as they are.
    ''' </summary>
    Public 検索表示判定 As Boolean = True

	''' <summary>
	''' Every key press on the form is passed to gs_ハードコピー処理 with its event args; errors are
	''' reported, not rethrown.
	''' </summary>
	Private Sub frm2040検索_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try 
			Call gs_ハードコピー処理(eventArgs)
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	''' <summary>
	''' Shows the input fields of a condition only while its box is ticked, and for most conditions
	''' moves focus to the first field. _chk_検索_3 and _chk_検索_6 match no Case because they take no
	''' input; their state is read only at search time. Hidden fields keep their text, but cmd_検索
	''' ignores any field whose box is unticked.
	''' </summary>
	Private Sub chk_検索_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chk_検索_5.CheckStateChanged, _chk_検索_4.CheckStateChanged, _chk_検索_3.CheckStateChanged, _chk_検索_2.CheckStateChanged, _chk_検索_1.CheckStateChanged, _chk_検索_0.CheckStateChanged, _chk_検索_6.CheckStateChanged
		Dim Name As String = CType(eventSender, Control).Name
		Try 
			
			Select Case Name
				Case _chk_検索_0.Name
					If _chk_検索_0.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						_imtxt_団員番号_0.Visible = False
						_imtxt_団員番号_1.Visible = False
						lbl_団員番号.Visible = False
                    Else
                        _imtxt_団員番号_0.Visible = True
                        _imtxt_団員番号_1.Visible = True
                        lbl_団員番号.Visible = True
                        _imtxt_団員番号_0.Focus()
                    End If
                    
				Case _chk_検索_1.Name
					If _chk_検索_1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						cbo_所属.Visible = False
					Else
						cbo_所属.Visible = True
					End If
					
				Case _chk_検索_2.Name
					If _chk_検索_2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						imtxt_カナ.Visible = False
					Else
						imtxt_カナ.Visible = True
						imtxt_カナ.Focus()
					End If
					
				Case _chk_検索_4.Name
					If _chk_検索_4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						imtxt_メモ.Visible = False
					Else
						imtxt_メモ.Visible = True
						imtxt_メモ.Focus()
					End If
					
				Case _chk_検索_5.Name
					If _chk_検索_5.CheckState = System.Windows.Forms.CheckState.Unchecked Then
						_imdte_退職年月日_0.Visible = False
						_imdte_退職年月日_1.Visible = False
						lbl_退職年月日.Visible = False
                    Else
                        _imdte_退職年月日_0.Visible = True
                        _imdte_退職年月日_1.Visible = True
                        lbl_退職年月日.Visible = True
                        _imdte_退職年月日_0.Focus()
                    End If
            End Select
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	''' <summary>
	''' Returns to condition entry by emptying the grid and message and re-enabling the condition
	''' frame and cmd_検索. The entered conditions are kept, so they can be edited and searched again.
	''' </summary>
	Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
		Try 
			
			pfgrd_検索.subClearItems()
			Call gs_変更灰色(Me)
			
			lbl_メッセージ.Text = ""
			Fra_検索条件.Enabled = True
			cmd_検索.Enabled = True
			pfgrd_検索.Enabled = False
            cmd_選択.Enabled = False
		
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
		
	End Sub
	
	''' <summary>
	''' Builds three SQL pieces from the ticked conditions. WFROM lists extra tables, each ending in
	''' a comma. WSQL adds join conditions, each starting with "And ". WTORWHERE collects filters,
	''' each ending in " AND ". Any validation failure turns the form red through gs_変更赤色, shows a
	''' message, focuses the bad field and returns before the database is touched.
	''' </summary>
	Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click
        'UPGRADE_NOTE: オブジェクト MdbAccess をメモリから解放できません。 詳細は 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
        Dim MdbAccess As MdbAccess = New MdbAccess
        Dim DT As DataTable = Nothing

		Dim SQL As String
		Dim WSQL As String
		Dim WFROM As String
		Dim WTORWHERE As String
		Dim strメモ As String
		
		Dim rs As DataRow
		Dim lngGRow As Integer
		
		Try 
			
			Call gs_変更灰色(Me)
			
			lbl_メッセージ.Text = ""
			
            lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"

			WTORWHERE = ""
			WFROM = ""
			WSQL = ""
			
			pfgrd_検索.subClearItems()
			
			If _chk_検索_0.CheckState = System.Windows.Forms.CheckState.Checked Then
				If Trim(_imtxt_団員番号_0.Text) = "" Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "未入力です。入力して下さい。"
					_imtxt_団員番号_0.Focus()
					Exit Sub
				End If
				
				If Trim(_imtxt_団員番号_1.Text) = "" Then
					' An empty upper number takes the lower one, giving a single-number search.
					_imtxt_団員番号_1.Text = _imtxt_団員番号_0.Text
				End If
				
				' Both numbers are padded to six digits, so 42 becomes "000042". This lets the
				' string comparison below order them like numbers: "000099" < "000100".
				_imtxt_団員番号_0.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_0.Text)), "000000")
				_imtxt_団員番号_1.Text = VB6Format(CInt(StuffChangingLine(_imtxt_団員番号_1.Text)), "000000")
				
				If Trim(_imtxt_団員番号_0.Text) > Trim(_imtxt_団員番号_1.Text) Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "至団員番号は、自団員番号以降の番号を入力して下さい。"
					_imtxt_団員番号_0.Focus()
					Exit Sub
				End If
				
				' The padded numbers go into the SQL unquoted, as numeric literals.
				WTORWHERE = WTORWHERE & "T_団員.団員番号 >= " & Trim(_imtxt_団員番号_0.Text) & " AND "
				WTORWHERE = WTORWHERE & "T_団員.団員番号 <= " & Trim(_imtxt_団員番号_1.Text) & " AND "
			End If
			
			If _chk_検索_1.CheckState = System.Windows.Forms.CheckState.Checked Then
				If cbo_所属.SelectedIndex = -1 Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "未入力です。入力して下さい。"
					cbo_所属.Focus()
					Exit Sub
				End If
				
				' The selected index is mapped through hash所属コード to its code, formatted to six
				' places and quoted as text. Index -1 was already rejected above.
				WTORWHERE = WTORWHERE & "T_団員.所属コード = '" & VB6Format(hash所属コード.Item(cbo_所属.SelectedIndex), "000000") & "' AND "
			End If
			
			If _chk_検索_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                If Trim(imtxt_カナ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    imtxt_カナ.Focus()
                    Exit Sub
                End If

                ' The filter below uses gstr検索カナ氏名, not the text box; this call is given the typed
                ' text and runs before that global is read.
                Call gs_検索カナ氏名(imtxt_カナ.Text)

                ' Matches anywhere in 検索カナ氏名. The term passes through MdbAccess.Sanitize before it
                ' is placed inside the quotes.
                WTORWHERE = WTORWHERE & "T_団員.検索カナ氏名 like '%" & MdbAccess.Sanitize(Trim(gstr検索カナ氏名)) & "%' AND "
            End If

			' Needs no input. It keeps members that have a T_支給情報 row whose 退職報償金支給年月日 is null.
			' The join condition sits in WTORWHERE itself, so nothing is added to WSQL.
			If _chk_検索_3.CheckState = System.Windows.Forms.CheckState.Checked Then
				WTORWHERE = WTORWHERE & "T_団員.内部番号 = T_支給情報.内部番号 AND "
				WTORWHERE = WTORWHERE & "(T_支給情報.退職報償金支給年月日) is null AND "
				WFROM = WFROM & "T_支給情報,"
			End If
			
			If _chk_検索_4.CheckState = System.Windows.Forms.CheckState.Checked Then
                If Trim(imtxt_メモ.Text) = "" Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "未入力です。入力して下さい。"
                    imtxt_メモ.Focus()
                    Exit Sub
                End If

                ' One parenthesised OR group over the twelve memo columns, so the term may appear
                ' in any of them; the group as a whole is a single AND-ed filter.
                WTORWHERE = WTORWHERE & "( T_団員.メモ like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ2 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ3 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ4 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ5 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ6 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ7 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ8 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ9 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ10 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ11 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' OR "
                WTORWHERE = WTORWHERE & "T_団員.メモ12 like '%" & MdbAccess.Sanitize(Trim(imtxt_メモ.Text)) & "%' ) AND "
            End If

			If _chk_検索_5.CheckState = System.Windows.Forms.CheckState.Checked Then
				
				If _imdte_退職年月日_0.Value Is Nothing Then
					Call gs_変更赤色(Me)
					lbl_メッセージ.Text = "未入力です。入力して下さい。"
					_imdte_退職年月日_0.Focus()
					Exit Sub
				Else
                    ' An empty upper date takes the lower date, giving a single-day range; a lower
                    ' date after the upper one is rejected.
                    If _imdte_退職年月日_1.Value Is Nothing Then
                        _imdte_退職年月日_1.Value = _imdte_退職年月日_0.Value
                    End If
                    Dim temp自年月日 As Date = _imdte_退職年月日_0.Value
                    Dim temp至年月日 As Date = _imdte_退職年月日_1.Value
                    If temp自年月日.Date > temp至年月日.Date Then
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "至年月日は、自年月日以降の日付を入力して下さい。"
                        _imdte_退職年月日_0.Focus()
                        Exit Sub
                    End If
                End If

                ' Keeps members with a work record flagged 退職フラグ TRUE whose 至勤務期間 falls in the
                ' range, both ends included, written as #M/d/yyyy# literals. The subquery uses the
                ' alias T_勤務情報2 so that it does not clash with the outer T_勤務情報, which is joined
                ' here through WFROM and WSQL.
                WTORWHERE = WTORWHERE & "T_勤務情報.内部番号 IN "
				WTORWHERE = WTORWHERE & "(SELECT DISTINCT T_勤務情報2.内部番号 FROM T_勤務情報 AS T_勤務情報2 "
				WTORWHERE = WTORWHERE & "WHERE T_勤務情報2.退職フラグ = TRUE AND "
				WTORWHERE = WTORWHERE & "T_勤務情報2.至勤務期間 >= #" & VB6Format(CDate(_imdte_退職年月日_0.Value), "M/d/yyyy") & "# AND "
                WTORWHERE = WTORWHERE & "T_勤務情報2.至勤務期間 <= #" & VB6Format(CDate(_imdte_退職年月日_1.Value), "M/d/yyyy") & "# ) AND "
				WFROM = WFROM & "T_勤務情報,"
                WSQL = WSQL & "And T_団員.内部番号 = T_勤務情報.内部番号 "
			End If
			
			If _chk_検索_6.CheckState = System.Windows.Forms.CheckState.Checked Then
				
				' Option 1 keeps only members whose latest work record is flagged as retired.
				' Combined with 除算 it is refused before querying, because the message states such
				' a search finds 0 rows.
				If _opt_状態_1.Checked Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "退職者のみを対象として「除算期間中」で検索した時、検索件数は0件です。"
                    _chk_検索_6.Focus()
                    Exit Sub
                End If

                ' Keeps members with a 除算 period covering today: it started on or before today and
                ' either ends on or after today or has no end date.
                WTORWHERE = WTORWHERE & "T_除算情報.内部番号 In "
				WTORWHERE = WTORWHERE & "(SELECT T_除算情報.内部番号 FROM T_除算情報 "
				WTORWHERE = WTORWHERE & "WHERE T_除算情報.自除算年月日 <= #" & VB6Format(Today, "M/d/yyyy") & "# "
                WTORWHERE = WTORWHERE & "AND (T_除算情報.至除算年月日 >= #" & VB6Format(Today, "M/d/yyyy") & "# "
				WTORWHERE = WTORWHERE & "OR    T_除算情報.至除算年月日 IS NULL)) AND "
				
				WFROM = WFROM & "T_除算情報,"
				WSQL = WSQL & "And T_団員.内部番号 = T_除算情報.内部番号 "
			End If
			
			' Only a ticked condition adds to WTORWHERE, so this catches the case where nothing is
			' ticked. The status options alone do not count, because their clause is added later.
			If WTORWHERE = "" Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "検索条件を1つ以上入力して下さい。"
				Exit Sub
			End If
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""

            lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"

            ' Paints the waiting message now, since the query below blocks the UI thread.
            Call lbl_メッセージ.Refresh()
			'UPGRADE_WARNING: オブジェクト Screen.MousePointer の既定プロパティを解決できませんでした。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			' Blocks input until the outer Finally enables the form again.
			Me.Enabled = False
			
			' For each member, the latest work record is found by joining 内部番号 & MAX(自勤務期間) into
			' one string and matching it against the same concatenation per row. Option 0 keeps
			' members whose latest record has 退職フラグ FALSE, and option 1 those with TRUE. This
			' clause has no trailing AND, so it absorbs the " AND " left by the previous filter.
			If _opt_状態_0.Checked = True Then
				WTORWHERE = WTORWHERE & "T_勤務情報.内部番号 In "
                WTORWHERE = WTORWHERE & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
                WTORWHERE = WTORWHERE & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
                WTORWHERE = WTORWHERE & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
                WTORWHERE = WTORWHERE & "GROUP BY T_勤務情報4.内部番号 ) "
                WTORWHERE = WTORWHERE & "AND T_勤務情報3.退職フラグ = FALSE) "
                ' T_勤務情報 is added to FROM only if the retirement-date condition has not already
                ' added it, so the table is not listed twice.
                If _chk_検索_5.CheckState <> System.Windows.Forms.CheckState.Checked Then
                    WFROM = WFROM & "T_勤務情報,"
                    WSQL = WSQL & "And T_団員.内部番号 = T_勤務情報.内部番号 "
                End If
            ElseIf _opt_状態_1.Checked = True Then
                WTORWHERE = WTORWHERE & "T_勤務情報.内部番号 In "
                WTORWHERE = WTORWHERE & "(SELECT T_勤務情報3.内部番号 FROM T_勤務情報 AS T_勤務情報3 "
                WTORWHERE = WTORWHERE & "WHERE T_勤務情報3.内部番号 & T_勤務情報3.自勤務期間 IN "
                WTORWHERE = WTORWHERE & "(SELECT T_勤務情報4.内部番号 & MAX(T_勤務情報4.自勤務期間) AS 自勤務期間 FROM T_勤務情報 AS T_勤務情報4 "
                WTORWHERE = WTORWHERE & "GROUP BY T_勤務情報4.内部番号 ) "
                WTORWHERE = WTORWHERE & "AND T_勤務情報3.退職フラグ = TRUE)  "
                If _chk_検索_5.CheckState <> System.Windows.Forms.CheckState.Checked Then
                    WFROM = WFROM & "T_勤務情報,"
                    WSQL = WSQL & "And T_団員.内部番号 = T_勤務情報.内部番号 "
                End If
            Else
                ' With option 2, the state Load selects, the last " AND " must go. Trim drops the
                ' final space and the last three characters are cut, so "A = 1 AND " becomes "A =
                ' 1 ".
                WTORWHERE = VB.Left(Trim(WTORWHERE), Len(Trim(WTORWHERE)) - 3)
            End If

            Try
                If Not MdbAccess.ConnectCurrentDB(gstr消防団DB名称) Then
                    gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
                End If

                System.Windows.Forms.Application.DoEvents()
                'UPGRADE_WARNING: オブジェクト Screen.MousePointer の既定プロパティを解決できませんでした。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' WSQL starts with "And " and WTORWHERE is preceded by "And ", so the pieces join
                ' as "... = T_所属コード.所属コード And ... And <filters>". DISTINCT is needed because the
                ' joined tables can hold several rows per member (T_勤務情報 is grouped by 内部番号
                ' above). Results are limited to gstr消防団コード and sorted by 団員番号.
                SQL = "SELECT distinct T_団員.*,T_所属コード.所属名 FROM T_団員," & WFROM & "T_所属コード WHERE " _
                    & "T_団員.消防団コード = " & gstr消防団コード & " And T_団員.所属コード = T_所属コード.所属コード " _
                    & WSQL & "And " & WTORWHERE & " ORDER BY T_団員.団員番号"

                DT = MdbAccess.Query(SQL)

                ' Above 32700 rows nothing is shown. Both Finally blocks still disconnect and
                ' re-enable the form, and the red message replaces the waiting text, so the outer
                ' Finally keeps it.
                If DT.Rows.Count > 32700 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "検索結果件数が多すぎます。範囲指定を狭めてください。"
                    Exit Sub
                End If

                ' With no rows the form stays in condition entry mode, because the mode switch
                ' below is never reached.
                If DT.Rows.Count = 0 Then
                    Call gs_変更灰色(Me)
                    lbl_メッセージ.Text = "検索件数 0件です。"
                    Exit Sub
                End If

                pfgrd_検索.subClearItems()

                System.Windows.Forms.Application.DoEvents()
                'UPGRADE_WARNING: オブジェクト Screen.MousePointer の既定プロパティを解決できませんでした。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

                For Each rs In DT.Rows
                    ' A null メモ is shown as a single space.
                    If IsDBNullEx(rs("メモ")) Then
                        strメモ = " "
                    Else
                        strメモ = rs("メモ")
                    End If

                    lngGRow = pfgrd_検索.Rows.Add
                    ' The number is padded to six digits as in the conditions. 所属コード is split into
                    ' three 2-character groups, so "010203" with name N becomes "01-02-03:N".
                    pfgrd_検索.Rows(lngGRow).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(rs("団員番号"))), "000000")
                    pfgrd_検索.Rows(lngGRow).Cells("氏名").Value = rs("氏名")
                    pfgrd_検索.Rows(lngGRow).Cells("カナ氏名").Value = rs("カナ氏名")
                    pfgrd_検索.Rows(lngGRow).Cells("所属").Value = VB.Left(rs("所属コード"), 2) & "-" & Mid(rs("所属コード"), 3, 2) & "-" & Mid(rs("所属コード"), 5, 2) & ":" & rs("所属名")
                    pfgrd_検索.Rows(lngGRow).Cells("メモ").Value = strメモ
                    ' 内部番号 is kept in the grid so that cmd_選択 can read it from the chosen row.
                    pfgrd_検索.Rows(lngGRow).Cells("内部番号").Value = rs("内部番号")
              
                Next rs

                ' No row starts selected, so cmd_選択 refuses until the user picks one.
                pfgrd_検索.subClearSelection()

            Catch ex As Exception
				' Rethrown so the outer Catch reports it, after this Finally has closed the
				' connection and released the table.
				Throw ex
			Finally
                MdbAccess.DisConnect()
                If DT IsNot Nothing Then
                    DT.Dispose()
                End If
                DT = Nothing
            End Try

			' Switches to result browsing. cmd_検索 left disabled is the state that Activated checks
			' before re-running the search.
			Call gs_変更灰色(Me)
			
			lbl_メッセージ.Text = "検索件数 " & VB6Format(pfgrd_検索.RowCount, "#,##0") & "件です。"
			cmd_クリア.Enabled = True
			cmd_選択.Enabled = True
            Me.ActiveControl = cmd_選択
            cmd_検索.Enabled = False
			Fra_検索条件.Enabled = False
			pfgrd_検索.Enabled = True
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		Finally
			' The waiting message is still shown only after an exception or an exit that set no
			' message of its own, and is cleared here. Any red or result message set above is
			' kept, and the cursor and form are always restored.
			If lbl_メッセージ.Text = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）" Then
				Call gs_変更灰色(Me)
				lbl_メッセージ.Text = ""
			End If
			'UPGRADE_WARNING: オブジェクト Screen.MousePointer の既定プロパティを解決できませんでした。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Me.Enabled = True
		End Try
	End Sub
	
	Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_選択.Click
		Try 
			
			' The check uses SelectedRows, but the value below is read from CurrentRow.
			If pfgrd_検索.SelectedRows.Count < 1 Then
				Call gs_変更赤色(Me)
				lbl_メッセージ.Text = "行を選択して下さい。"
				Exit Sub
			End If
			
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			' The chosen member reaches the caller through the global gstr内部番号, and gbln個人新規 is
			' cleared. Setting 検索表示判定 to False makes the next Load keep the current conditions.
			gstr内部番号 = pfgrd_検索.Item("内部番号", pfgrd_検索.CurrentRow.Index).Value
			gbln個人新規 = False
			検索表示判定 = False
			
			' The dialog ends with a result: the form is hidden, not disposed, so the conditions and
			' results survive for the next display (hiding it alone leaves the caller disabled under Mono).
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	''' <summary>
	''' Leaving without a choice sets 検索表示判定 to True, so the next Load resets the conditions; the
	''' form is closed and disposed rather than hidden.
	''' </summary>
	Private Sub cmd_戻る_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_戻る.Click
		Try 
			検索表示判定 = True
			Me.Close()
			Me.Dispose()
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	
	''' <summary>
	''' gstrFormName holds the name of the last form that became active. When this form is activated
	''' after another one while results are on show (cmd_検索 disabled), the search runs again with
	''' the kept conditions and rebuilds the grid from current data. The name is then recorded, so a
	''' repeat activation does nothing.
	''' </summary>
	Private Sub frm2040検索_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		Try 
			If gstrFormName <> Me.Name Then
				If cmd_検索.Enabled = False Then
					cmd_検索_Click(cmd_検索, New System.EventArgs())
				End If
				gstrFormName = Me.Name
			End If
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	''' <summary>
	''' Centres the form and draws its header every time. Unless 検索表示判定 is False, it also resets all
	''' conditions, selects option 2, empties the fields and loads the 所属 list.
	''' </summary>
	Private Sub frm2040検索_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim SQL As String
        'UPGRADE_NOTE: オブジェクト MdbAccess をメモリから解放できません。 詳細は 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。

        Dim MdbAccess As MdbAccess = New MdbAccess
        Dim DT As DataTable = Nothing
        Dim rs As DataRow
		
		Try 
			
			Call gs_センターフォーム(Me)
			Call gs_画面ヘッダー作成(Me)
			
            If 検索表示判定 = False Then Exit Sub
			
			_opt_状態_0.Checked = False
			_opt_状態_1.Checked = False
			_opt_状態_2.Checked = True
			cmd_選択.Enabled = False
			cmd_クリア.Enabled = False
			_imtxt_団員番号_0.Visible = False
			_imtxt_団員番号_1.Visible = False
			lbl_団員番号.Visible = False
			cbo_所属.Visible = False
			imtxt_カナ.Visible = False
			imtxt_メモ.Visible = False
			_imdte_退職年月日_0.Visible = False
			_imdte_退職年月日_1.Visible = False
			lbl_退職年月日.Visible = False
			
			_chk_検索_0.CheckState = System.Windows.Forms.CheckState.Unchecked
			_chk_検索_1.CheckState = System.Windows.Forms.CheckState.Unchecked
			_chk_検索_2.CheckState = System.Windows.Forms.CheckState.Unchecked
			_chk_検索_3.CheckState = System.Windows.Forms.CheckState.Unchecked
			_chk_検索_4.CheckState = System.Windows.Forms.CheckState.Unchecked
            _chk_検索_5.CheckState = System.Windows.Forms.CheckState.Unchecked
            _chk_検索_6.CheckState = System.Windows.Forms.CheckState.Unchecked
			
			_imtxt_団員番号_0.Text = ""
			_imtxt_団員番号_1.Text = ""
			cbo_所属.SelectedIndex = -1
			imtxt_カナ.Text = ""
			imtxt_メモ.Text = ""
			_imdte_退職年月日_0.Value = Nothing
			_imdte_退職年月日_1.Value = Nothing

            Try

                If Not MdbAccess.ConnectCurrentDB(gstr消防団DB名称) Then
                    gs_システムエラー処理(lbl_処理名.Text, "frm2040検索_Load", True, "")
                End If

                SQL = "SELECT * FROM T_所属コード " _
                    & "WHERE 消防団コード = " & gstr消防団コード & " order by 所属コード "

                DT = MdbAccess.Query(SQL)

                hash所属コード = New Hashtable

                ' Key -1 matches cbo_所属.SelectedIndex with nothing chosen. Each added item gets
                ' key Items.Count - 1, which is its own index, so index i maps to the i-th 所属コード
                ' in code order.
                hash所属コード.Add(-1, "")
                For Each rs In DT.Rows
                    cbo_所属.Items.Add(VB.Left(rs("所属コード"), 2) & "-" & Mid(rs("所属コード"), 3, 2) & "-" & Mid(rs("所属コード"), 5, 2) _
    & ":" & rs("所属名"))
                    hash所属コード.Add(cbo_所属.Items.Count - 1, rs("所属コード"))
                Next

                cmd_選択.Enabled = False
                pfgrd_検索.Enabled = False

            Catch ex As Exception
                ' Rethrown to the outer Catch after the Finally disconnects.
                Throw ex
            Finally
                MdbAccess.DisConnect()
                If DT IsNot Nothing Then
                    DT.Dispose()
                End If
                DT = Nothing
            End Try

		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
    ''' <summary>
    ''' A double click on the grid acts the same as cmd_選択.
    ''' </summary>
    Private Sub pfgrd_検索_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pfgrd_検索.DoubleClick
        Try
            cmd_選択_Click(cmd_選択, New System.EventArgs)
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Swallows the system-menu close command, sent by the title-bar close button and Alt+F4, and
    ''' shows a message instead, so the form is left only through cmd_戻る or cmd_選択. The low four
    ''' bits of WParam are masked off because the system uses them internally.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'フォーム単位でシステムメニューの消去
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060
        If (m.Msg = WM_SYSCOMMAND) AndAlso _
           ((m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
