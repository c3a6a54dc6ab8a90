' Cancels a prepared claim. On load, the form reads the first row of T_請求書 and shows its dates,
' amount and headcount, and it disables the cancel button when no row exists. The cancel handler
' stops if any payment row for the claim already has a retirement-reward payment date. Otherwise
' it asks for confirmation and then, inside one transaction, copies page-1 member records into
' T_請求対象者, deletes the claim's T_支給情報 rows once a certification date exists, and empties the claim
' and statement tables. lbl_証明年月日 carries state between the handlers: Load writes the literal
' "請求FD･CD作成前" when the certification date is null, and the cancel handler branches on that exact
' text.
Option Strict Off
Option Explicit On

Friend Class frm4030請求取消
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Shows the main menu before closing this form; Close() is a direct call, so it does not pass
	''' through the close-button block in WndProc.
	''' </summary>
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

		Try

			Call frm1000メインメニュー.Show()

			Me.Close()

		Catch ex As Exception

			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

		End Try

	End Sub

	Private Sub cmd_取消_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_取消.Click
		Dim lngTargetCnt As Integer
		Dim lngErrorCnt As Integer
		Dim lngDeleteCnt As Integer
		Dim strSQL As String
		Dim strSQL_006 As String
		Dim strSQL_007 As String
		Dim strSQL_010 As String
		Dim strQUERY As String
		Dim strQUERY_001 As String
        Dim strQUERY_002 As String
        Dim strQUERY_003 As String
        Dim strQUERY_004 As String
        Dim strQUERY_005 As String

        Dim objMdbAccess As MdbAccess

        Dim tbl調書団員 As DataTable = Nothing
        Dim tblShikyu As DataTable = Nothing
        Dim tblRireki As DataTable = Nothing
        Dim tblShikyu_2 As DataTable = Nothing
        Dim tblRireki_2 As DataTable = Nothing
        Dim tblShikyu_3 As DataTable = Nothing
        Dim myRow As DataRow = Nothing
        objMdbAccess = New MdbAccess

        Try

            ' There is no Else, so the statements below run after the error routine returns.
            If Not objMdbAccess.ConnectCurrentDB(gstr消防団DB名称) Then
                Call gs_システムエラー処理(lbl_処理名.Text, "cmd_取消_Click", True, "")
            End If

            Try

                strQUERY_002 = "SELECT T_個人別調書団員.* FROM T_個人別調書団員"
                ' Only the first row's 請求書番号 is used later, as the number of the claim being
                ' cancelled; an empty table makes Rows(0) throw into the outer handler.
                tbl調書団員 = objMdbAccess.Query(strQUERY_002)

                Dim lngCnt As Integer
                Dim lngCnt2 As Integer

                Try
                    ' The claim number is concatenated without quotes, so it is compared as a
                    ' numeric literal; any matching row with a non-null payment date blocks the
                    ' cancellation.
                    strQUERY_003 = "SELECT T_支給情報.* FROM   T_支給情報 WHERE  T_支給情報.請求書番号 = " & tbl調書団員.Rows(0).Item("請求書番号") & " AND   not isnull(T_支給情報.退職報償金支給年月日)"
                    tblShikyu_3 = objMdbAccess.Query(strQUERY_003)
                    If tblShikyu_3.Rows.Count <> 0 Then
                        Call gs_変更赤色(Me)
                        lbl_メッセージ.Text = "支給済みの団員が存在します。階級情報を確認して下さい。"
                        Exit Sub
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    If tblShikyu_3 IsNot Nothing Then
                        tblShikyu_3.Dispose()
                    End If
                    tblShikyu_3 = Nothing
                End Try

                ' Answering No leaves before the transaction starts, so nothing is written; the
                ' outer Finally still disconnects and re-enables the form.
                If MsgBox("処理を開始してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "新退職報償金システム") = MsgBoxResult.No Then
                    Exit Sub
                End If

                ' Every write below belongs to this transaction, which is committed only if all
                ' steps finish without an exception.
                objMdbAccess.BeginTransaction()

                Cursor.Current = Cursors.WaitCursor
                Me.Enabled = False
                cmd_取消.Enabled = False

                Try
                    strQUERY = "SELECT T_個人別調書団員.* FROM   T_個人別調書団員 WHERE  T_個人別調書団員.団員ページ = 1"
                    tblShikyu = objMdbAccess.Query(strQUERY)
                    ' lngTargetCnt counts page-1 members and is later compared with the number of
                    ' deleted payment rows.
                    lngTargetCnt = tblShikyu.Rows.Count
                Catch ex As Exception
                    Throw ex
                Finally
                    If tblShikyu IsNot Nothing Then
                        tblShikyu.Dispose()
                    End If
                    tblShikyu = Nothing
                End Try

                Try
                    ' Before FD/CD creation there are no payment rows to join. After it, the inner
                    ' join with T_支給情報 on internal number and claim number drops members without a
                    ' matching payment row.
                    If lbl_証明年月日.Text = "請求FD･CD作成前" Then
                        strQUERY_001 = "SELECT T_個人別調書団員.*,T_団員.所属コード,T_団員.団員番号 as 団員_団員番号 " & "FROM   T_個人別調書団員,T_団員 " & "WHERE  T_個人別調書団員.内部番号 = T_団員.内部番号 AND    " & "T_個人別調書団員.団員ページ = 1"
                    Else
                        strQUERY_001 = "SELECT T_個人別調書団員.*,T_支給情報.自勤務年月日,T_団員.所属コード,T_団員.団員番号 as 団員_団員番号 " & "FROM   T_個人別調書団員,T_支給情報,T_団員 " & "WHERE  T_個人別調書団員.内部番号 = T_支給情報.内部番号 AND    " & "T_個人別調書団員.請求書番号 = T_支給情報.請求書番号 AND    " & "T_個人別調書団員.内部番号 = T_団員.内部番号 AND    " & "T_個人別調書団員.団員ページ = 1"
                    End If
                    tblShikyu_2 = objMdbAccess.Query(strQUERY_001)

                    lngCnt = 0
                    strQUERY_005 = "SELECT T_請求対象者.* FROM T_請求対象者"
                    tblRireki_2 = objMdbAccess.Query(strQUERY_005)
                    If tblShikyu_2.Rows.Count <> 0 Then
                        ' Only the first row's 差額請求フラグ decides whether any rows are copied; when
                        ' it is True, nothing is restored to T_請求対象者.
                        If tblShikyu_2.Rows(lngCnt).Item("差額請求フラグ") = False Then
                            Do Until tblShikyu_2.Rows.Count = lngCnt
                                myRow = (tblRireki_2.Rows.Add())
                                myRow.Item("内部番号") = tblShikyu_2.Rows(lngCnt).Item("内部番号")
                                myRow.Item("団員番号") = tblShikyu_2.Rows(lngCnt).Item("団員_団員番号")
                                myRow.Item("請求基礎階級コード") = tblShikyu_2.Rows(lngCnt).Item("請求基礎階級コード")
                                ' CInt throws on a DBNull year or period value, which aborts the
                                ' whole transaction.
                                myRow.Item("退職年度") = CInt(tblShikyu_2.Rows(lngCnt).Item("退職年度"))
                                myRow.Item("所属部門コード") = tblShikyu_2.Rows(lngCnt).Item("所属コード")
                                myRow.Item("請求基礎勤務年") = CInt(tblShikyu_2.Rows(lngCnt).Item("請求基礎勤務年数"))
                                myRow.Item("請求基礎勤務月") = CInt(tblShikyu_2.Rows(lngCnt).Item("請求基礎勤務月数"))
                                ' SetTable is called after each added row rather than once after
                                ' the loop.
                                Call objMdbAccess.SetTable(tblRireki_2, "T_請求対象者", 0, "")

                                lngCnt = lngCnt + 1
                            Loop
                        End If
                    End If

                Catch ex As Exception
                    Throw ex
                Finally
                    If tblShikyu_2 IsNot Nothing Then
                        tblShikyu_2.Dispose()
                    End If
                    If tblRireki_2 IsNot Nothing Then
                        tblRireki_2.Dispose()
                    End If
                    tblShikyu_2 = Nothing
                    tblRireki_2 = Nothing
                End Try

                Try
                    If lbl_証明年月日.Text <> "請求FD･CD作成前" Then

                        ' This branch runs only when a certification date was shown, meaning
                        ' payment rows were created for this claim.
                        strQUERY_004 = "SELECT T_支給情報.* FROM   T_支給情報 WHERE  T_支給情報.請求書番号 = " & tbl調書団員.Rows(0).Item("請求書番号")
                        tblRireki = objMdbAccess.Query(strQUERY_004)

                        lngCnt2 = 0
                        With tblRireki
                            ' lngDeleteCnt is taken before any deletion and feeds the
                            ' unprocessable-count message.
                            lngDeleteCnt = .Rows.Count
                            ' The loop relies on Rows.Count staying the same while rows are marked
                            ' deleted; SetTable then receives the table with those deletions.
                            Do Until .Rows.Count = lngCnt2

                                .Rows(lngCnt2).Delete()

                                lngCnt2 = lngCnt2 + 1
                            Loop
                            Call objMdbAccess.SetTable(tblRireki, "T_支給情報", 0, "")
                        End With
                    End If
                Catch ex As Exception
                    Throw ex
                Finally
                    If tblRireki IsNot Nothing Then
                        tblRireki.Dispose()
                    End If
                    tblRireki = Nothing
                End Try

                ' These four statements empty the tables completely rather than filtering by claim
                ' number; the claim header goes first, and the remaining statements clear the
                ' per-member statement data.
                strSQL_010 = "DELETE T_請求書.* FROM T_請求書"
                Call objMdbAccess.Execute(strSQL_010)

                strSQL = "DELETE T_個人別調書団員.* FROM T_個人別調書団員"
                Call objMdbAccess.Execute(strSQL)

                strSQL_006 = "DELETE T_個人別調書勤務.* FROM T_個人別調書勤務"
                Call objMdbAccess.Execute(strSQL_006)

                strSQL_007 = "DELETE T_個人別調書除算.* FROM T_個人別調書除算"
                Call objMdbAccess.Execute(strSQL_007)

                If lbl_証明年月日.Text = "請求FD･CD作成前" Then
                    lbl_メッセージ.Text = "処理不能件数 0件です。"
                Else
                    ' Example: 10 page-1 members and 8 deleted payment rows give 2 unprocessable;
                    ' 1234 is formatted to "1,234" before CInt converts it back to a number.
                    lngErrorCnt = CInt(VB6Format(lngTargetCnt - lngDeleteCnt, "###,##0"))
                    lbl_メッセージ.Text = "処理不能件数 " & lngErrorCnt & "件です。"
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If tbl調書団員 IsNot Nothing Then
                    tbl調書団員.Dispose()
                End If
                tbl調書団員 = Nothing
            End Try

            ' Reached only when no exception occurred. The earlier Exit Sub paths, taken when a
            ' payment is found or the user answers No, never reach Commit.
            objMdbAccess.Commit()

            Exit Sub

        Catch ex As Exception

            ' Undoes every insert and delete made since BeginTransaction, so a failure partway
            ' leaves the tables as they were.
            objMdbAccess.RollBack()

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

            Exit Sub
        Finally
            ' Runs on every exit, including the early ones. It resets the cursor and the form, but
            ' cmd_取消 stays disabled after any run that got past the confirmation.
            objMdbAccess.DisConnect()
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try

    End Sub

    Private Sub frm4030請求取消_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strQUERY_001 As String
        Dim objMdbAccess As MdbAccess
        Dim tbl請求書 As DataTable = Nothing
        objMdbAccess = New MdbAccess

        Try

            If Not objMdbAccess.ConnectCurrentDB(gstr消防団DB名称) Then
                Call gs_システムエラー処理(lbl_処理名.Text, "frm4030請求取消_Load", True, "")
            End If


            Call gs_センターフォーム(Me)
            Call gs_画面ヘッダー作成(Me)


            Try

                strQUERY_001 = "SELECT T_請求書.* FROM T_請求書"
                ' Only the first claim row is displayed; the form assumes a single claim header.
                tbl請求書 = objMdbAccess.Query(strQUERY_001)

                lbl_請求年月日.Text = ""
                lbl_証明年月日.Text = ""
                ' With no claim row, the form shows the message in red, clears the fields and
                ' disables cancellation, so the cancel handler cannot run without a claim.
                If tbl請求書.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                    lbl_作成年月日.Text = ""
                    lbl_請求金額.Text = ""
                    lbl_請求人数.Text = ""
                    cmd_取消.Enabled = False
                Else
                    lbl_作成年月日.Text = JpnFormat(tbl請求書.Rows(0).Item("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    If IsDBNullEx(tbl請求書.Rows(0).Item("請求年月日")) = False Then
                        lbl_請求年月日.Text = JpnFormat(tbl請求書.Rows(0).Item("請求年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    End If
                    ' A null certification date is shown as this fixed text, which the cancel
                    ' handler compares against to choose its query and its message.
                    If IsDBNullEx(tbl請求書.Rows(0).Item("証明年月日")) Then
                        lbl_証明年月日.Text = "請求FD･CD作成前"
                    Else
                        lbl_証明年月日.Text = JpnFormat(tbl請求書.Rows(0).Item("証明年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    End If
                    ' Thousand separators are added, for example 1234567 becomes "1,234,567".
                    lbl_請求金額.Text = VB6Format(tbl請求書.Rows(0).Item("請求金額合計"), "###,##0")
                    lbl_請求人数.Text = VB6Format(tbl請求書.Rows(0).Item("請求人数合計"), "###,##0")
                    cmd_取消.Enabled = True
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If tbl請求書 IsNot Nothing Then
                    tbl請求書.Dispose()
                End If
                tbl請求書 = Nothing
            End Try

            Exit Sub

        Catch ex As Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

            Exit Sub
        Finally
            objMdbAccess.DisConnect()
        End Try
    End Sub

	Private Sub frm4030請求取消_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		Try

			' Every key press on the form is passed to the hard-copy routine, which decides what
			' to act on.
			Call gs_ハードコピー処理(eventArgs)

		Catch ex As Exception

			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub

	Protected Overrides Sub WndProc(ByRef m As Message)

		' The low four bits of WParam are masked off before comparing with SC_CLOSE. Clicking the
		' title-bar close button or using the system menu is then swallowed with a grey message,
		' so the main-menu button is the way out.
		If (m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then
			Call gs_変更灰色(Me)
			lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			' All other messages, including other system commands, go to the normal handler.
			MyBase.WndProc(m) ' それ以外の場合は、通常どおり処理する
		End If

	End Sub
End Class
