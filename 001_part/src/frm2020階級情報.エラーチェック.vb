' Validates the work-history and deduction grids on this form before saving, and loads one
' member's header and deduction rows from the database. ff_エラーチェック runs a fixed series of checks
' on the grids. It stops at the first failure, turns the form red, shows a message, highlights the
' offending row and returns False. fs_団員情報表示 fills the member number and name. It also refreshes
' the three replica tables with copies of this member's work, deduction and payment rows.
' fs_除算情報表示 refills the deduction grid in start-date order, which the sequential overlap checks in
' ff_エラーチェック rely on. Every query filters by the global gstr内部番号, so it must be set before any
' method runs.
Option Explicit On
Partial Class frm2020階級情報
    Inherits System.Windows.Forms.Form

    Public WithEvents _cmd_選択_1 As System.Windows.Forms.Button
    Public WithEvents pfgrd_除算情報 As clsGrid.DataGridViewEx
    Public WithEvents _cmd_新規_0 As System.Windows.Forms.Button
    Public WithEvents imtxt_氏名 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_団員番号 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents pfgrd_勤務情報 As clsGrid.DataGridViewEx

#Region "フォーム変数 --------------------------------------------------------"
    ''' <summary>
    ''' Created and connected on first use inside ff_エラーチェック; the two display methods take their own
    ''' db argument, which hides this field within them.
    ''' </summary>
    Private db As MdbAccess ' データベースMdbAccessのオブジェクト
#End Region


    ''' <summary>
    ''' Returns True only when every check passes; each failing check sets the result to False and
    ''' exits at once, so later checks never run. Grid dates are held in the "gee/MM/dd" era format
    ''' and are converted with UnJpnFormat to "yyyy/MM/dd" before comparing.
    ''' </summary>
    Private Function ff_エラーチェック() As Object
        Dim SQLstr As String
        Dim wk_tbl As DataTable = Nothing
        Dim wc自動Flg As Boolean
        Dim 直近支給期間開始 As Date
        Dim 直近支給期間終了 As Date
        Dim a_開始 As Date
        Dim a_終了 As Date
        Dim b_開始 As Date
        Dim b_終了 As Date
        Dim a_終了2 As Date
        Dim b_終了2 As Boolean
        Dim m As Integer
        Dim n As Integer
        Dim i As Integer
        Dim wc直近退職日 As Date
        Dim nn As Integer

        ' Defaults to success; only a failed check or the outer Catch changes it.
        ff_エラーチェック = True
        Try
            Try
                ' Lazily opens the database so the payment-history query further down has a
                ' connection.
                If db Is Nothing Then
                    db = New MdbAccess
                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        gs_システムエラー処理(lbl_処理名.Text, "ff_エラーチェック", True, "")
                    End If
                End If
                ' 背景色を白に設定
                Me.pfgrd_勤務情報.RowsDefaultCellStyle.BackColor = Color.White
                ' Clears any red highlighting left by an earlier failed run before new rows are
                ' marked.
                Me.pfgrd_除算情報.RowsDefaultCellStyle.BackColor = Color.White

                ' At least one work row is required; focus moves to the add button so the user can
                ' create one.
                If Me.pfgrd_勤務情報.RowCount = 0 Then
                    gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
                    ff_エラーチェック = False
                    Me._cmd_新規_0.Focus()
                    Exit Function
                End If

                ' The first work row cannot be a re-entry, because there is no earlier retirement
                ' for it to follow.
                If Me.pfgrd_勤務情報.Item("再入", 0).Value = True Then
                    gs_変更赤色(Me)
                    Me.lbl_メッセージ.Text = "1明細目に再入団を登録しないで下さい。"
                    ff_エラーチェック = False
                    Me.pfgrd_勤務情報.Focus()
                    Me.pfgrd_勤務情報.Rows.Item(0).DefaultCellStyle.BackColor = Color.Red
                    Exit Function
                End If

                ' Counts work rows with a blank end date; more than one open-ended period is
                ' rejected.
                nn = 0
                For m = 0 To pfgrd_勤務情報.RowCount - 1
                    If pfgrd_勤務情報.Item("至勤務期間", m).Value.ToString.Trim = "" Then
                        nn = nn + 1
                    End If
                Next
                If nn > 1 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "至勤務期間が未入力のものが複数存在します。最終明細のみにして下さい。"
                    ff_エラーチェック = False
                    pfgrd_勤務情報.Focus()
                    pfgrd_勤務情報.Rows(0).DefaultCellStyle.BackColor = Color.Red
                    Exit Function
                End If

                ' Same rule for the deduction grid: at most one deduction row may be left without
                ' an end date.
                nn = 0
                For m = 0 To pfgrd_除算情報.RowCount - 1
                    If pfgrd_除算情報.Item("至除算期間", m).Value.ToString.Trim = "" Then
                        nn = nn + 1
                    End If
                Next
                If nn > 1 Then
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "至除算期間が未入力のものが複数存在します。最終明細のみにして下さい。"
                    ff_エラーチェック = False
                    pfgrd_除算情報.Focus()
                    pfgrd_除算情報.Rows(0).DefaultCellStyle.BackColor = Color.Red
                    Exit Function
                End If

                '**************************************************************************
                ' *　勤務情報の個数分ループ
                '**************************************************************************
                If Me.pfgrd_勤務情報.Item("至勤務期間", Me.pfgrd_勤務情報.RowCount - 1).Value.ToString.Trim <> "" And _
                    Me.pfgrd_勤務情報.Item("退職", Me.pfgrd_勤務情報.RowCount - 1).Value = False Then
                    ' The last work row may carry an end date only when its retired box is
                    ' checked, so a closed final period always means retirement.
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "最終明細の勤務期間(至)が入力されている時は、退職にチェックして下さい。"
                    ff_エラーチェック = False
                    pfgrd_勤務情報.Focus()
                    pfgrd_勤務情報.Rows(Me.pfgrd_勤務情報.RowCount - 1).DefaultCellStyle.BackColor = Color.Red
                    Exit Function
                End If

                ' The chain checks below need two or more rows; a single row only has to pass the
                ' last-row rule above.
                If pfgrd_勤務情報.RowCount > 1 Then
                    ' Every row except the last needs an end date, because it becomes the
                    ' "previous end" for the next row.
                    If Me.pfgrd_勤務情報.Item("至勤務期間", 0).Value.ToString.Trim = "" Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "中途の明細の至勤務期間が未入力です。修正して下さい。"
                        ff_エラーチェック = False
                        pfgrd_勤務情報.Focus()
                        pfgrd_勤務情報.Rows(0).DefaultCellStyle.BackColor = Color.Red
                        Exit Function
                    End If

                    a_終了2 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("至勤務期間", 0).Value, "gee/MM/dd", "yyyy/MM/dd"))
                    ' a_終了2 and b_終了2 carry the previous row's end date and retired flag as the
                    ' loop moves down the rows.
                    b_終了2 = CBool(pfgrd_勤務情報.Item("退職", 0).Value)
                    For m = 1 To Me.pfgrd_勤務情報.RowCount - 1
                        ' The re-entry box on row m must match the retired box on row m-1: a
                        ' retirement must be followed by a re-entry, and a re-entry needs a
                        ' retirement before it.
                        If b_終了2 = True And Me.pfgrd_勤務情報.Item("再入", m).Value = False Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "前明細において退職がチェックされています。再入団をチェックしてください。"
                            ff_エラーチェック = False
                            pfgrd_勤務情報.Focus()
                            pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                        If b_終了2 = False And Me.pfgrd_勤務情報.Item("再入", m).Value = True Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "前明細において退職がチェックされていません。再入団をチェックしないで下さい。"
                            ff_エラーチェック = False
                            pfgrd_勤務情報.Focus()
                            pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                        ' A row's start must fall strictly after the previous row's end; equal
                        ' dates count as overlap.
                        If a_終了2 >= CDate(UnJpnFormat(pfgrd_勤務情報.Item("自勤務期間", m).Value, "gee/MM/dd", "yyyy/MM/dd")) Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "勤務期間が重複しています。修正して下さい。"
                            ff_エラーチェック = False
                            pfgrd_勤務情報.Focus()
                            pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                        ' Without re-entry, the periods must be contiguous: if the previous end is
                        ' 2010/03/31, the next start must be exactly 2010/04/01. Both sides are
                        ' compared as "yyyy/MM/dd" text. A re-entry row may leave a gap.
                        If Me.pfgrd_勤務情報.Item("再入", m).Value = False And VB6Format(DateAdd(DateInterval.Day, +1, a_終了2), "yyyy/MM/dd") <> UnJpnFormat(pfgrd_勤務情報.Item("自勤務期間", m).Value, "gee/MM/dd", "yyyy/MM/dd") Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "勤務期間(自)と前明細の勤務期間(至)が連続していません。修正して下さい。"
                            ff_エラーチェック = False
                            pfgrd_勤務情報.Focus()
                            pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If

                        ' Only rows with an end date move the carried values forward; a blank end
                        ' is allowed on the last row alone.
                        If Me.pfgrd_勤務情報.Item("至勤務期間", m).Value.ToString.Trim <> "" Then
                            a_終了2 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("至勤務期間", m).Value, "gee/MM/dd", "yyyy/MM/dd"))
                            b_終了2 = CBool(pfgrd_勤務情報.Item("退職", m).Value)
                        Else
                            If m <> Me.pfgrd_勤務情報.RowCount - 1 Then
                                gs_変更赤色(Me)
                                lbl_メッセージ.Text = "中途の明細の至勤務期間が未入力です。修正して下さい。"
                                ff_エラーチェック = False
                                pfgrd_勤務情報.Focus()
                                pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                                Exit Function
                            End If
                        End If
                    Next
                End If

                '**************************************************************************
                ' ＊　除算情報の個数分ループ
                '     期間の複数入力チェック
                '**************************************************************************
                If pfgrd_除算情報.RowCount > 1 Then
                    ' If the first deduction row has no end date, b_終了 is not assigned here and
                    ' keeps whatever value it already holds.
                    If Me.pfgrd_除算情報.Item("至除算期間", 0).Value.ToString.Trim <> "" Then
                        b_終了 = CDate(UnJpnFormat(pfgrd_除算情報.Item("至除算期間", 0).Value, "gee/MM/dd", "yyyy/MM/dd"))
                    End If
                    For m = 1 To Me.pfgrd_除算情報.RowCount - 1
                        ' Each deduction row is compared only with the end of the nearest earlier
                        ' row that has one, so rows must be in start-date order.
                        If b_終了 >= CDate(UnJpnFormat(pfgrd_除算情報.Item("自除算期間", m).Value, "gee/MM/dd", "yyyy/MM/dd")) Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "除算期間が重複しています。修正して下さい。"
                            ff_エラーチェック = False
                            pfgrd_除算情報.Focus()
                            pfgrd_除算情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                        If Me.pfgrd_除算情報.Item("至除算期間", m).Value.ToString.Trim <> "" Then
                            b_終了 = CDate(UnJpnFormat(pfgrd_除算情報.Item("至除算期間", m).Value, "gee/MM/dd", "yyyy/MM/dd"))
                        End If
                    Next
                End If

                '**************************************************************************
                ' *　過去支給情報の登録日範囲
                '**************************************************************************
                SQLstr = "select max(T_勤務情報.至勤務期間) as 直近退職日 " & _
                            "from T_勤務情報,T_支給情報 " & _
                                "WHERE T_勤務情報.内部番号 = " & gstr内部番号 & _
                                " AND T_勤務情報.内部番号 = T_支給情報.内部番号 " & _
                                " AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "
                ' Takes the latest work end date among work rows that already have a payment
                ' record, matched on member and on work start date, to find where paid history
                ' ends.
                wk_tbl = db.Query(SQLstr)
                If IsDBNullEx(wk_tbl.Rows(0).Item("直近退職日")) = False Then
                    wc直近退職日 = CDate(wk_tbl.Rows(0).Item("直近退職日"))
                Else
                    ' With no paid history, a 1900/01/01 sentinel makes the paid-period overlap
                    ' check below pass for any later deduction start.
                    wc直近退職日 = CDate("1900/01/01")
                End If
                '**************************************************************************
                ' *　除算情報の個数分ループ　
                '     勤務期間を越える期間が入力されていないかチェック
                '**************************************************************************
                If pfgrd_除算情報.RowCount > 0 Then
                    ' Each deduction row must lie entirely inside the work history. wc自動Flg
                    ' records whether containment was proven for the current row.
                    For m = 0 To Me.pfgrd_除算情報.RowCount - 1
                        wc自動Flg = False
                        If Me.pfgrd_除算情報.Item("至除算期間", m).Value.ToString.Trim = "" Then
                            ' An open-ended deduction is treated as running to today.
                            b_終了 = CDate(VB6Format(Today, "yyyy/MM/dd"))
                        Else
                            b_終了 = CDate(UnJpnFormat(pfgrd_除算情報.Item("至除算期間", m).Value, "gee/MM/dd", "yyyy/MM/dd"))
                        End If
                        b_開始 = CDate(UnJpnFormat(pfgrd_除算情報.Item("自除算期間", m).Value, "gee/MM/dd", "yyyy/MM/dd"))

                        ' Rejects a deduction that starts on or before the paid end date and ends
                        ' after it. Example: paid end 2015/03/31 with deduction 2015/01/01 to
                        ' 2015/06/30 fails. A deduction ending exactly on 2015/03/31 passes this
                        ' check.
                        If wc直近退職日 >= b_開始 And wc直近退職日 < b_終了 Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "除算情報の期間が支給情報と重複しています。修正して下さい。"
                            ff_エラーチェック = False
                            pfgrd_除算情報.Focus()
                            pfgrd_除算情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                        ' Finds a work row whose period contains the deduction start; open-ended
                        ' work rows also run to today.
                        For n = 0 To Me.pfgrd_勤務情報.RowCount - 1
                            If Me.pfgrd_勤務情報.Item("至勤務期間", n).Value.ToString.Trim = "" Then
                                a_終了 = CDate(VB6Format(Today, "yyyy/MM/dd"))
                            Else
                                a_終了 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("至勤務期間", n).Value, "gee/MM/dd", "yyyy/MM/dd"))
                            End If
                            a_開始 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("自勤務期間", n).Value, "gee/MM/dd", "yyyy/MM/dd"))
                            If a_終了 >= b_開始 And a_開始 <= b_開始 Then
                                ' If the same work row also contains the deduction end, the
                                ' deduction fits inside one period.
                                If a_終了 >= b_終了 And a_開始 <= b_終了 Then
                                    wc自動Flg = True
                                Else
                                    ' Otherwise the deduction spans several rows. The loop walks
                                    ' forward while each next work row starts the day after the
                                    ' previous one ended, and stops on a row that contains the
                                    ' deduction end. A gap, or running out of rows, fails the
                                    ' check. The loop advances n itself, so the outer For
                                    ' continues after the rows it consumed.
                                    Do Until n > pfgrd_勤務情報.RowCount - 1 Or wc自動Flg = True
                                        直近支給期間開始 = a_開始
                                        直近支給期間終了 = a_終了
                                        n += 1
                                        If n <= pfgrd_勤務情報.RowCount - 1 Then
                                            If Me.pfgrd_勤務情報.Item("至勤務期間", n).Value.ToString.Trim = "" Then
                                                a_終了 = CDate(VB6Format(Today, "yyyy/MM/dd"))
                                            Else
                                                a_終了 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("至勤務期間", n).Value, "gee/MM/dd", "yyyy/MM/dd"))
                                            End If
                                            a_開始 = CDate(UnJpnFormat(pfgrd_勤務情報.Item("自勤務期間", n).Value, "gee/MM/dd", "yyyy/MM/dd"))
                                            ' The next row's start is compared as text with the
                                            ' previous end plus one day, formatted as
                                            ' "yyyy/MM/dd".
                                            If StrComp(VB6Format(DateAdd(DateInterval.Day, +1, 直近支給期間終了), "yyyy/MM/dd"), a_開始) = 0 Then
                                                If a_終了 >= b_終了 And a_開始 <= b_終了 Then
                                                    wc自動Flg = True
                                                End If
                                            Else
                                                gs_変更赤色(Me)
                                                lbl_メッセージ.Text = "除算期間が勤務期間内にありません。修正して下さい。"
                                                ff_エラーチェック = False
                                                pfgrd_除算情報.Focus()
                                                pfgrd_除算情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                                                Exit Function
                                            End If
                                        Else
                                            gs_変更赤色(Me)
                                            lbl_メッセージ.Text = "除算期間が勤務期間内にありません。修正して下さい。"
                                            ff_エラーチェック = False
                                            pfgrd_除算情報.Focus()
                                            pfgrd_除算情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                                            Exit Function
                                        End If
                                    Loop
                                End If
                            End If
                        Next
                        ' No work row contained the deduction start, or no contiguous run reached
                        ' its end.
                        If wc自動Flg = False Then
                            gs_変更赤色(Me)
                            lbl_メッセージ.Text = "除算期間が勤務期間内にありません。修正して下さい。"
                            ff_エラーチェック = False
                            pfgrd_除算情報.Focus()
                            pfgrd_除算情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                            Exit Function
                        End If
                    Next
                End If
                '***************************************************
                ' *　死亡退職後は明細を追加できない。
                '***************************************************
                For m = 0 To Me.pfgrd_勤務情報.RowCount - 1
                    ' Checks only the first character of the trimmed reason code. A row whose code
                    ' starts with "5" or "6" is allowed only as the last work row.
                    If (Strings.Left(Me.pfgrd_勤務情報.Item("退職事由", m).Value.ToString.Trim, 1) = "5" _
                        Or Strings.Left(Me.pfgrd_勤務情報.Item("退職事由", m).Value.ToString.Trim, 1) = "6") _
                        And Not m = Me.pfgrd_勤務情報.RowCount - 1 Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "死亡退職後は明細を追加できません。退職事由を確認して下さい。"
                        ff_エラーチェック = False
                        pfgrd_勤務情報.Focus()
                        pfgrd_勤務情報.Rows(m).DefaultCellStyle.BackColor = Color.Red
                        Exit Function
                    End If
                Next


                '**************************************************************************
                'X17Y12　銀杯授与対応
                '銀杯年月日と支給区分(授与区分ではない)は両方入力された場合のみチェック
                '**************************************************************************
                If (Me.cbo_銀杯年月日.SelectedIndex = 0 And Me.cbo_銀杯支給区分.SelectedIndex = 0) _
                    Or (Me.cbo_銀杯年月日.SelectedIndex <> 0 And Me.cbo_銀杯支給区分.SelectedIndex <> 0) Then
                Else
                    ' Reached when exactly one of the two combos is left at index 0; both must be
                    ' at index 0 or both at a non-zero index.
                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "銀杯授与実績の年月日と区分はセットで入力して下さい。"
                    ff_エラーチェック = False
                    Me.cbo_銀杯年月日.Focus()
                    Exit Function
                End If

                ' X18Y10 at 2018/02/24 無期間にすることによる退職金額再計算対応
                Dim bl_最終明細が無期間になる As Boolean = False
                ' Set when an open-ended deduction overlaps a work stretch that contains a
                ' retirement; i_該当な and i_勤務情報該当な hold the deduction and work row indexes
                ' involved.
                Dim bl_最終期間は退職である As Boolean = False
                Dim i_該当な As Integer = 0
                Dim i_勤務情報該当な As Integer = 0

                ' Scans from the bottom for the last deduction row with no end date and keeps its
                ' start date in 直近支給期間終了.
                If Me.pfgrd_除算情報.RowCount > 0 Then
                    For m = pfgrd_除算情報.RowCount - 1 To 0 Step -1
                        If pfgrd_除算情報.Item("至除算期間", m).Value.ToString.Trim = "" Then
                            bl_最終明細が無期間になる = True
                            直近支給期間終了 = CDate(UnJpnFormat(pfgrd_除算情報.Item("自除算期間", m).Value, "gee/MM/dd", "yyyy/MM/dd"))
                            i_該当な = m
                            Exit For
                        End If
                    Next
                End If

                ' Finds the last work row whose start is on or before that deduction start.
                ' Example: deduction from 2020/04/01 with work rows starting 2015/04/01 and
                ' 2021/04/01 selects the first of these rows. If none qualifies, index 0 is used.
                If bl_最終明細が無期間になる = True Then
                    For m = pfgrd_勤務情報.RowCount - 1 To 0 Step -1
                        If 直近支給期間終了 >= CDate(UnJpnFormat(pfgrd_勤務情報.Item("自勤務期間", m).Value, "gee/MM/dd", "yyyy/MM/dd")) Then
                            i_勤務情報該当な = m
                            Exit For
                        End If
                    Next

                    ' Looks for any retired row from that work row to the end. The downward loop
                    ' keeps overwriting i, so i ends as the earliest retired row in that range.
                    For m = pfgrd_勤務情報.RowCount - 1 To i_勤務情報該当な Step -1
                        If pfgrd_勤務情報.Item("退職", m).Value = True Then
                            bl_最終期間は退職である = True
                            i = m
                        End If
                    Next

                    ' A retirement inside that stretch requires the open-ended deduction to be
                    ' given an end date; both the work row and the deduction row are highlighted.
                    If bl_最終期間は退職である = True Then
                        gs_変更赤色(Me)
                        lbl_メッセージ.Text = "勤務期間が退職の時は、除算期間(至)を入力して下さい。"
                        ff_エラーチェック = False
                        pfgrd_除算情報.Focus()
                        pfgrd_勤務情報.Rows.Item(i).DefaultCellStyle.BackColor = Color.Red
                        pfgrd_除算情報.Rows.Item(i_該当な).DefaultCellStyle.BackColor = Color.Red
                        Exit Function
                    End If
                End If

            Catch oExcept As Exception
                ' Rethrown so the outer handler reports it; the Finally still frees the query
                ' table first.
                Throw oExcept
            Finally
                ' Disposes the payment-history table on every exit path, including the early Exit
                ' Function returns.
                If wk_tbl IsNot Nothing Then wk_tbl.Dispose()
                wk_tbl = Nothing
            End Try
        Catch ex As Exception
            ' Any runtime error, such as a grid cell that cannot be converted to a date, is
            ' reported through the system-error routine and counts as a failed check.
            gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
            ff_エラーチェック = False
        End Try
    End Function
    ''' <summary>
    ''' Shows the member header, then rebuilds the three replica tables from the live tables for the
    ''' current member only. The two flags at the end are cleared only if all of this succeeds.
    ''' </summary>
    Private Sub fs_団員情報表示(ByRef db As MdbAccess)

        Dim strSQL As String

        Dim データセット1 As DataTable = Nothing

        Try
            Try
                ' 団員情報ヘッダーの作成
                strSQL = "SELECT T_団員.団員番号,T_団員.氏名 FROM T_団員 WHERE T_団員.内部番号 = " & gstr内部番号
                データセット1 = db.Query(strSQL)

                ' When the member is not found, a blank row is added so the DBNull checks below
                ' leave both text boxes empty instead of throwing.
                If データセット1.Rows.Count = 0 Then
                    データセット1.Rows.Add()
                End If

                If IsDBNullEx(データセット1.Rows(0).Item("団員番号")) Then
                    Me.imtxt_団員番号.Text = ""
                Else
                    ' The number goes through StuffChangingLine and CInt, then is zero-padded to
                    ' six digits, e.g. 123 becomes "000123".
                    Me.imtxt_団員番号.Text = VB6Format(CInt(StuffChangingLine(データセット1.Rows(0).Item("団員番号"))), "000000")
                End If
                If IsDBNullEx(データセット1.Rows(0).Item("氏名")) Then
                    Me.imtxt_氏名.Text = ""
                Else
                    Me.imtxt_氏名.Text = CStr(データセット1.Rows(0).Item("氏名"))
                End If
                ' Released early because this variable is not reused; the Finally also handles it
                ' if an error occurs first.
                If データセット1 IsNot Nothing Then データセット1.Dispose()
                データセット1 = Nothing

                ' 2011年改造　x01y00 データのクリアー
                strSQL = "DELETE from T_勤務情報レプリカ "
                ' All rows of the replica tables are deleted, not only this member's, so each one
                ' ends up holding just the current member's copy.
                db.Execute(strSQL)
                strSQL = "DELETE from T_除算情報レプリカ "
                db.Execute(strSQL)
                strSQL = "DELETE from T_支給情報レプリカ "
                db.Execute(strSQL)

                '仮データを作成
                strSQL = "INSERT INTO T_勤務情報レプリカ (内部番号,階級コード,再入団フラグ,自勤務期間,至勤務期間," & _
                         "退職フラグ,退職事由コード,号,続柄コード１,氏名１,続柄コード２,氏名２,更新年月日)"
                ' Copies this member's work rows column for column, keeping the original update
                ' date.
                strSQL = strSQL & " SELECT T_勤務情報.内部番号,T_勤務情報.階級コード,T_勤務情報.再入団フラグ," & _
                         "T_勤務情報.自勤務期間,T_勤務情報.至勤務期間,T_勤務情報.退職フラグ,T_勤務情報.退職事由コード," & _
                         "T_勤務情報.号,T_勤務情報.続柄コード１,T_勤務情報.氏名１,T_勤務情報.続柄コード２, T_勤務情報.氏名２, T_勤務情報.更新年月日 "
                strSQL = strSQL & "From T_勤務情報 Where T_勤務情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                strSQL = "INSERT INTO T_除算情報レプリカ (内部番号,除算理由コード,自除算年月日,至除算年月日,更新年月日)"
                ' Copies this member's deduction rows into the deduction replica.
                strSQL = strSQL & " SELECT T_除算情報.内部番号,T_除算情報.除算理由コード,T_除算情報.自除算年月日," & _
                         "T_除算情報.至除算年月日,T_除算情報.更新年月日 "
                strSQL = strSQL & "From T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

                ' Copies this member's payment rows, including claim and payment amounts, into the
                ' payment replica.
                strSQL = "INSERT INTO T_支給情報レプリカ (内部番号,自勤務年月日,明細番号,請求書番号,請求年数,請求月数,"
                strSQL = strSQL & "請求基礎階級コード,請求金額,請求作業日,差額請求フラグ,退職報償金支給年月日,"
                strSQL = strSQL & "支給対象年数,支給対象月数,支給基礎階級コード,支給金額,更新年月日)"
                strSQL = strSQL & " SELECT T_支給情報.内部番号,T_支給情報.自勤務年月日,T_支給情報.明細番号,T_支給情報.請求書番号,"
                strSQL = strSQL & "T_支給情報.請求年数,T_支給情報.請求月数,T_支給情報.請求基礎階級コード,T_支給情報.請求金額,T_支給情報.請求作業日,"
                strSQL = strSQL & "T_支給情報.差額請求フラグ,T_支給情報.退職報償金支給年月日,T_支給情報.支給対象年数,T_支給情報.支給対象月数,"
                strSQL = strSQL & "T_支給情報.支給基礎階級コード,T_支給情報.支給金額,T_支給情報.更新年月日 "
                strSQL = strSQL & "From T_支給情報 WHERE T_支給情報.内部番号 = " & gstr内部番号
                db.Execute(strSQL)

            Catch oExcept As Exception
                ' Rethrown unchanged; the outer Catch passes it on to the caller as well.
                Throw oExcept
            Finally
                If データセット1 IsNot Nothing Then データセット1.Dispose()
                データセット1 = Nothing
            End Try

            ' Reached only when loading and copying succeed, so both global change flags start out
            ' cleared for the freshly loaded member.
            gbln仮登録 = False
            gbln勤務除算変更 = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the deduction grid from the database, sorted by start date so the validation loops
    ''' see rows in time order.
    ''' </summary>
    Private Sub fs_除算情報表示(ByRef db As MdbAccess)

        Dim strSQL As String

        Dim 除算理由 As String
        Dim リスト位置 As Integer
        Dim データセット3 As DataTable = Nothing

        Try
            ' The grid is emptied first, so a failed query leaves it empty rather than showing
            ' stale rows.
            Me.pfgrd_除算情報.subClearItems()

            Try
                '除算情報を表示
                strSQL = "SELECT distinct T_除算情報.*,T_除算理由コード.除算理由名 FROM T_除算情報,T_除算理由コード" & _
                        " WHERE T_除算情報.除算理由コード = T_除算理由コード.除算理由コード" & _
                        " AND T_除算理由コード.消防団コード = " & gstr消防団コード & _
                        " AND T_除算情報.内部番号 = " & gstr内部番号 & _
                        " ORDER BY T_除算情報.自除算年月日"

                '検索処理実行
                データセット3 = db.Query(strSQL)

                ' The inner join with the reason-code table, filtered by gstr消防団コード, leaves out
                ' deduction rows whose reason has no entry for this fire brigade.
                If データセット3.Rows.Count <> 0 Then

                    For Each dtrow As DataRow In データセット3.Rows
                        ' The reason cell shows "code:name"; a null code gives an empty cell.
                        If IsDBNullEx(dtrow.Item("除算理由コード")) Then
                            除算理由 = ""
                        Else
                            除算理由 = CStr(dtrow.Item("除算理由コード") & ":" & dtrow.Item("除算理由名"))
                        End If
                        リスト位置 = Me.pfgrd_除算情報.Rows.Add()
                        ' Database dates in "yyyy/MM/dd" are shown in the era format "gee/MM/dd",
                        ' which ff_エラーチェック converts back with UnJpnFormat.
                        Me.pfgrd_除算情報.Rows(リスト位置).Cells("自除算期間").Value = JpnFormat(dtrow.Item("自除算年月日"), "yyyy/MM/dd", "gee/MM/dd")
                        Me.pfgrd_除算情報.Rows(リスト位置).Cells("至除算期間").Value = JpnFormat(dtrow.Item("至除算年月日"), "yyyy/MM/dd", "gee/MM/dd")
                        Me.pfgrd_除算情報.Rows(リスト位置).Cells("除算理由").Value = 除算理由
                    Next
                    ' No row starts out selected after the refill.
                    Me.pfgrd_除算情報.subClearSelection()

                    ' The grid and its select button are enabled only when there are deduction
                    ' rows to pick.
                    Me.pfgrd_除算情報.Enabled = True
                    Me._cmd_選択_1.Enabled = True
                Else
                    ' With no rows, both stay disabled so nothing can be selected from an empty
                    ' grid.
                    Me.pfgrd_除算情報.Enabled = False
                    Me._cmd_選択_1.Enabled = False
                End If
            Catch oExcept As Exception
                Throw oExcept
            Finally
                ' The query table is disposed whether or not filling the grid succeeded.
                If データセット3 IsNot Nothing Then データセット3.Dispose()
                データセット3 = Nothing
            End Try
        Catch ex As Exception
            ' Errors pass to the caller, which is responsible for reporting them.
            Throw ex
        End Try

    End Sub

End Class
