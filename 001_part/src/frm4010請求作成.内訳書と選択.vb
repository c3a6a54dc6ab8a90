' Backs the billing form's breakdown-report button, its select-all and clear buttons and the
' running selection totals, and loads work-period and deduction rows into shared global arrays.
' The report handler writes the print date into the first row of the T_請求書 table in the form-level
' dataset dsRpt before previewing it. fs_配列セット uses fstr_内部番号 and a cutoff date from its first
' query to bound its next two queries. Every selection change calls subSelectionTotal to refresh
' the count and sum boxes. WndProc keeps the window's close command from closing the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frm4010請求作成
    Inherits System.Windows.Forms.Form


    Private Sub cmd_請求内訳書_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_請求内訳書.Click

        Dim strMsg_印刷日 As String
        Dim r_T_請求書 As DataTable = Nothing
        Dim rptC As New ReportController

        Try

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' The form stays disabled while the date is stamped and the preview runs; the outer
            ' Finally re-enables it and resets the cursor even when something throws.
            Me.Enabled = False

            '印字切替
            If chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked Then
                strMsg_印刷日 = JpnFormat(Now, "yyyy/MM/dd HH:mm:ss", "ggge年M月d日 H時m分")
            Else
                ' An empty string here means no date, and it is stored below as DBNull rather than
                ' as text.
                strMsg_印刷日 = ""
            End If

            Try

                r_T_請求書 = dsRpt.Tables("T_請求書")
                If strMsg_印刷日 = "" Then
                    ' This assumes T_請求書 already holds at least one row; with none, Rows(0) throws
                    ' and the outer handler reports the error.
                    r_T_請求書.Rows(0).Item("印刷日") = DBNull.Value
                Else
                    r_T_請求書.Rows(0).Item("印刷日") = strMsg_印刷日
                End If

            Catch ex As Exception


                Throw ex

            Finally

                If Not r_T_請求書 Is Nothing Then
                    r_T_請求書.Dispose()
                End If

                r_T_請求書 = Nothing

            End Try

            rptC.Preview(Me.lbl_処理名.Text, "cmd_請求内訳書_Click", 6, dsRpt, False, gstr消防団名)

            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True

            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            ' This is reached only after Preview returns without throwing, so a failed preview
            ' leaves the button enabled for another try.
            cmd_請求内訳書.Enabled = False

        Catch ex As Exception
            ' ex.TargetSite.Name passes the name of the method that threw, which can be a callee
            ' rather than this handler.
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
        End Try
    End Sub

    Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click
        Try


            Call pfgrd_請求.subAllSelection()
            ' The totals are recomputed after the grid's selection changes so the count and amount
            ' boxes match the new state.
            Call subSelectionTotal()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click
        Try


            Call pfgrd_請求.subClearSelection()
            Call subSelectionTotal()

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try
    End Sub

    ''' <summary>
    ''' Runs three queries in order: a cutoff date, then the work periods starting after it, then
    ''' the deduction periods starting after it. It fills the global arrays from index 1 and pads
    ''' the unused slots with code 999 and 1900/01/01 dates.
    ''' </summary>
    Private Sub fs_配列セット(ByVal db As MdbAccess)


        Dim wdte_直近支給日 As Date
        Dim tmp_int As Integer
        Dim wstr_sql As String

        Dim w_T_勤務情報 As DataTable = Nothing
        Dim w As DataTable = Nothing
        Dim i As Integer
        Dim j As Integer

        Try

            'DBからの是正時の給与を再計算するため直近支給日も取得する（mod70lib支給計算基本パラメータもセット）


            Try
                ' The aggregate returns one row even when no work period has a matching 支給情報 start
                ' date; MAX is then NULL, and the 1900/01/01 fallback lets every later row pass
                ' the date filters.
                wstr_sql = "select max(T_勤務情報.至勤務期間) as 直近退職日 from T_勤務情報,T_支給情報 WHERE " _
& "T_勤務情報.内部番号 = " & fstr_内部番号 _
& " AND T_勤務情報.内部番号 = T_支給情報.内部番号  AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "

                w_T_勤務情報 = db.Query(wstr_sql)

                i = 0

                With w_T_勤務情報.Rows(i)
                    If IsDBNullEx(.Item("直近退職日")) = False Then
                        wdte_直近支給日 = .Item("直近退職日")
                    Else
                        wdte_直近支給日 = "1900/01/01"
                    End If
                End With

            Catch excpt As Exception

                Throw excpt

            Finally

                If Not w_T_勤務情報 Is Nothing Then
                    w_T_勤務情報.Dispose()
                End If

                w_T_勤務情報 = Nothing

            End Try

            Try
                ' The cutoff goes into a #M/d/yyyy# literal, month first, and fstr_内部番号 is spliced
                ' in unquoted.
                wstr_sql = "select T_勤務情報.*,T_階級コード.基本階級コード from T_勤務情報,T_階級コード,T_団員 WHERE " _
                    & "T_勤務情報.内部番号 =  " & fstr_内部番号 _
                    & " AND T_勤務情報.内部番号 = T_団員.内部番号 AND T_団員.消防団コード = T_階級コード.消防団コード AND T_勤務情報.階級コード = T_階級コード.階級コード AND T_勤務情報.自勤務期間 > #" & VB6Format(wdte_直近支給日, "M/d/yyyy") & "# ORDER BY 自勤務期間 "


                w_T_勤務情報 = db.Query(wstr_sql)

                i = 0

                For j = 1 To 33
                    ' Slots 1 to 32 take rows in start order and slot 33 always gets the 999
                    ' sentinel. With 2 rows, slots 1 and 2 are filled and slots 3 to 33 are
                    ' padded; rows after the 32nd are not read.
                    If j = 33 Or w_T_勤務情報.Rows.Count < j Then
                        gint勤務階級コード(j) = 999
                        gdte勤務自勤務期間(j) = "1900/01/01"
                        gdte勤務至勤務期間(j) = "1900/01/01"
                        gbln勤務再入団フラグ(j) = False
                        gbln勤務退職フラグ(j) = False
                    Else

                        ' i is the 0-based row index and advances only when a row is consumed,
                        ' separately from the 1-based slot j.
                        With w_T_勤務情報.Rows(i)
                            gint勤務階級コード(j) = .Item("基本階級コード")
                            gdte勤務自勤務期間(j) = .Item("自勤務期間")
                            ' For an open-ended period the end becomes today, or the start date
                            ' itself when the start lies in the future, so the end never falls
                            ' before the start.
                            If IsDBNullEx(.Item("至勤務期間")) = True Then
                                If CDate(VB6Format(.Item("自勤務期間"), "yyyy/MM/dd")) > CDate(VB6Format(Today, "yyyy/MM/dd")) Then
                                    gdte勤務至勤務期間(j) = .Item("自勤務期間")
                                Else
                                    gdte勤務至勤務期間(j) = VB6Format(Today, "yyyy/MM/dd")
                                End If
                                ' The query is ordered by start date, so if several rows are
                                ' open-ended, the last one's start date is the one kept.
                                fdte_最終自勤務年月日 = VB6Format(.Item("自勤務期間"), "yyyy/MM/dd")

                                ' Under Option Strict Off, 0 converts to False.
                                gbln勤務退職フラグ(j) = 0

                            Else
                                gdte勤務至勤務期間(j) = .Item("至勤務期間")
                                gbln勤務退職フラグ(j) = .Item("退職フラグ")
                            End If

                            gbln勤務再入団フラグ(j) = .Item("再入団フラグ")

                            i = i + 1
                        End With

                    End If
                Next j

            Catch excpt As Exception

                Throw excpt

            Finally

                If Not w_T_勤務情報 Is Nothing Then
                    w_T_勤務情報.Dispose()
                End If

                w_T_勤務情報 = Nothing

            End Try

            Try
                wstr_sql = "select * from T_除算情報 WHERE " _
                                    & "T_除算情報.内部番号 =  " & fstr_内部番号 _
                                    & " AND T_除算情報.自除算年月日 > #" & VB6Format(wdte_直近支給日, "M/d/yyyy") & "# ORDER BY 自除算年月日 "

                w = db.Query(wstr_sql)

                j = 0
                tmp_int = 1
                ' This follows the same scheme with 48 usable slots and slot 49 as the fixed
                ' sentinel. Here an open-ended period always ends today, with no check for a
                ' future start.
                For i = 1 To 49
                    If i = 49 Or w.Rows.Count < i Then
                        gint除算除算コード(i) = 999
                        gdte除算自除算年月日(i) = "1900/01/01"
                        gdte除算至除算年月日(i) = "1900/01/01"
                    Else
                        With w.Rows(j)
                            gint除算除算コード(i) = .Item("除算理由コード")
                            gdte除算自除算年月日(i) = .Item("自除算年月日")
                            If IsDBNullEx(.Item("至除算年月日")) = True Then
                                gdte除算至除算年月日(i) = VB6Format(Today, "yyyy/MM/dd")
                            Else
                                gdte除算至除算年月日(i) = .Item("至除算年月日")
                            End If
                            j = j + 1
                        End With
                    End If
                Next i

                ' This is set only after both arrays are filled; if an earlier query throws, the
                ' global keeps its previous value.
                gdte直近支給日 = wdte_直近支給日

            Catch excpt As Exception

                Throw excpt

            Finally

                If Not w Is Nothing Then
                    w.Dispose()
                End If

                w = Nothing

            End Try

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub pfgrd_請求_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles pfgrd_請求.CellMouseDown
        Try
            Call Me.subSelectionTotal()
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub pfgrd_請求_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pfgrd_請求.KeyDown
        Try
            Call Me.subSelectionTotal()
        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Counts the rows whose 選択 cell is True and sums their 請求金額. The sum is an Integer, so the
    ''' selected total must stay within the Int32 range.
    ''' </summary>
    Private Sub subSelectionTotal()

        Dim i As Integer
        Dim selCnt As Integer
        Dim sumKin As Integer

        Try

            selCnt = 0
            sumKin = 0

            For i = 0 To Me.pfgrd_請求.RowCount - 1
                If Me.pfgrd_請求.Item("選択", i).Value = True Then
                    sumKin = sumKin + Me.pfgrd_請求.Item("請求金額", i).Value
                    selCnt = selCnt + 1
                End If
            Next

            ' With no rows or no selection, both boxes show 0.
            Me.imNum_件数.Value = selCnt
            Me.imNum_金額.Value = sumKin

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Private Sub imNum_件数_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles imNum_件数.GotFocus
        ' The box is display-only: on focus, focus moves to the next tab stop (forward, nested,
        ' wrapping), so the user cannot edit it.
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub

    Private Sub imNum_金額_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles imNum_金額.GotFocus
        Me.SelectNextControl(ActiveControl, True, True, True, True)
    End Sub

    Private Sub frm4010請求作成_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try


            Call gs_センターフォーム(Me)
            Call gs_画面ヘッダー作成(Me)
            Me.pfgrd_請求.StateColumnsIndex = 0
            Call fs_ENABLED(True)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub frm4010請求作成_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Call gs_ハードコピー処理(eventArgs)

        Catch ex As Exception
            Call gs_システムエラー処理(Me.lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' Swallowing WM_SYSCOMMAND with SC_CLOSE keeps the title-bar
        ' close and Alt+F4 from closing the form. The user sees a message instead, and every other
        ' window message passes through.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            Call gs_変更灰色(Me)
            ' The close button is blocked without any other action; the form stays open until the
            ' code closes it another way.
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If

    End Sub

End Class
