' Handles closing of the rank information form, fills the shared global period arrays from the
' database, adds missing division (除算) rows and restores three tables from their replica copies.
' fs_配列セット loads service and division periods after the latest paid period into fixed-size global
' arrays, and records whether the member is still serving in fdte_最終自勤務年月日 and fbln_退職. fs_除算情報追加
' reads those two fields to decide which computed rows become division records. On close, if
' gbln仮登録 or fbln銀杯変更 is set, fs_RollBack replaces the member's rows with the replica rows inside
' one transaction.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.Editors

Partial Friend Class frm2020階級情報
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Values -1 and 0 are the integer forms of True and False, so with Option Strict Off a Boolean
    ''' can be compared directly against them.
    ''' </summary>
    Private Enum fnum支給済期間
        含む = -1
        含まない = 0
    End Enum

    ''' <summary>
    ''' Colour values are in Win32 order with red in the low byte, so &amp;HFF&amp; is pure red.
    ''' </summary>
    Private Enum fnum色
        赤 = &HFF&
        白 = &HFFFFFF
    End Enum

    ''' <summary>
    ''' Start date of the service row with no end date, as a yyyy/MM/dd value; fs_配列セット sets it and
    ''' fs_除算情報追加 reads it.
    ''' </summary>
    Private fdte_最終自勤務年月日 As Date
    ''' <summary>
    ''' True unless fs_配列セット finds a service row with no end date.
    ''' </summary>
    Private fbln_退職 As Boolean
	
	Private fbln支給済期間 As Boolean

	'UPGRADE_WARNING: イベント frm2020階級情報.Closed は、フォームが閉じられるときに発生します。 詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Private Sub frm2020階級情報_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
        Try
            frm2040検索.検索表示判定 = True
            frm2040検索.Close()

            If Not ds Is Nothing Then
                ds.Dispose()
                ds = Nothing
            End If

            ' The member's rows are restored only when a provisional registration or a silver cup
            ' change is still pending.
            If gbln仮登録 = True Or fbln銀杯変更 = True Then
                Try
                    If db Is Nothing Then
                        db = New MdbAccess
                        ' A failed connection is reported, but execution continues to
                        ' BeginTransaction.
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "FormClosed", True, "")
                        End If
                    End If
                    db.BeginTransaction()

                    ' The deletes and inserts share one transaction, so all three tables are
                    ' restored together or none are.
                    Call fs_RollBack(db)
                    db.Commit()
                    ' Flags are cleared only after the commit succeeds, so a failed restore leaves
                    ' them set.
                    gbln仮登録 = False
                    fbln銀杯変更 = False
                Catch ex As Exception
                    ' The rollback undoes partial deletes, and the rethrow sends the error to the
                    ' outer handler for reporting.
                    Call db.RollBack()
                    Throw
                End Try
            End If

        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Runs whether or not a restore happened, so an existing connection is closed on every
            ' exit.
            If Not db Is Nothing Then
                db.DisConnect()
            End If
        End Try
		
	End Sub
	
	Private Sub fs_除算情報追加(ByRef db As MdbAccess)
		
        Dim Dsk_階級算出 As DataTable = Nothing
        Dim Dsk_除算情報 As DataTable = Nothing

        Try
            Call gs_階級算出作成(ds)

            Dsk_階級算出 = ds.Tables("T_階級算出")

            Dim strSql As String = "select * FROM T_除算情報 where 内部番号 = " & gstr内部番号
            Dsk_除算情報 = db.Query(strSql)

            Dim WK_Rec As DataRow

            ' Only computed rows whose 区分フラグ is False are considered, and each can add at most one
            ' division row.
            For Each WK_Rec In Dsk_階級算出.Rows
                Dim i As Integer
                Dim j As DataRow
                Dim flag As Boolean

                If WK_Rec.Item("区分フラグ") = False Then
                    ' With no existing rows, flag is never set and stays False. Once a row is
                    ' added the count is nonzero, so later rows are also checked against rows
                    ' added in this loop.
                    If Dsk_除算情報.Rows.Count = 0 Then
                    Else
                        flag = False
                        For Each j In Dsk_除算情報.Rows
                            ' Dates are compared as yyyy/MM/dd strings, so any time parts are
                            ' ignored.
                            If VB6Format(j.Item("自除算年月日"), "yyyy/MM/dd") = VB6Format(WK_Rec.Item("自"), "yyyy/MM/dd") Then
                                flag = True
                                Exit For
                            End If
                        Next
                    End If

                    If flag = False Then
                        ' The current open period is skipped while the member is still serving.
                        ' Rows whose 除算コード is neither 8 nor 999 (for example 3) are skipped too,
                        ' and only 8 or 999 reach the add branch.
                        If fbln_退職 = False And fdte_最終自勤務年月日 = VB6Format(WK_Rec.Item("自"), "yyyy/MM/dd") Then
                        ElseIf WK_Rec.Item("除算コード") <> 8 And WK_Rec.Item("除算コード") <> 999 Then
                        Else
                            ' Adds an empty row; i is then its index so the fields can be filled.
                            Dsk_除算情報.Rows.Add()
                            i = Dsk_除算情報.Rows.Count - 1
                            Dsk_除算情報.Rows(i).Item("内部番号") = gstr内部番号
                            Dsk_除算情報.Rows(i).Item("除算理由コード") = 8
                            Dsk_除算情報.Rows(i).Item("自除算年月日") = WK_Rec.Item("自")
                            Dsk_除算情報.Rows(i).Item("至除算年月日") = WK_Rec.Item("至")
                            Dsk_除算情報.Rows(i).Item("更新年月日") = Today
                        End If
                    End If
                End If
            Next

            ' The whole table, including the rows it already had, is passed back to SetTable.
            Call db.SetTable(Dsk_除算情報, "T_除算情報", 0, "")
        Catch ex As Exception
            Throw ex
        Finally
            If Dsk_階級算出 IsNot Nothing Then
                Dsk_階級算出.Dispose()
                Dsk_階級算出 = Nothing
            End If

            If Dsk_除算情報 IsNot Nothing Then
                Dsk_除算情報.Dispose()
                Dsk_除算情報 = Nothing
            End If
        End Try
	End Sub
	
	Private Sub fs_配列セット(ByRef db As MdbAccess)
		
        Dim d支給期間 As Date
        Dim i As Integer

        Dim strSql As String

        Dim Dsk_勤務情報 As DataTable = Nothing
		
        Try
            ' Finds the latest end date among service periods that have a payment row with the
            ' same start date; only periods after it are loaded below.
            strSql = "select max(T_勤務情報.至勤務期間) as 直近退職日 from T_勤務情報,T_支給情報 " & _
                     "WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.内部番号 = T_支給情報.内部番号  AND T_勤務情報.自勤務期間 = T_支給情報.自勤務年月日 "
            Dsk_勤務情報 = db.Query(strSql)
            If IsDBNullEx(Dsk_勤務情報.Rows(0).Item("直近退職日")) = False Then
                d支給期間 = Dsk_勤務情報.Rows(0).Item("直近退職日")
            Else
                ' With no paid period the floor is 1900/01/01, so every row passes the later
                ' filters.
                d支給期間 = "1900/01/01"
            End If
            '支給済を含む処理
            If fbln支給済期間 = fnum支給済期間.含む Then
                d支給期間 = "1900/01/01"
            End If

            If Not Dsk_勤務情報 Is Nothing Then
                Dsk_勤務情報.Dispose()
            End If
            Dsk_勤務情報 = Nothing

            ' Access date literals between # signs are read in month/day/year order, hence the
            ' M/d/yyyy format.
            strSql = "select T_勤務情報.*,T_階級コード.基本階級コード from T_勤務情報,T_階級コード,T_団員 " &
                     "WHERE T_勤務情報.内部番号 = " & gstr内部番号 & " AND T_勤務情報.内部番号 = T_団員.内部番号 " & _
                     "AND T_団員.消防団コード = T_階級コード.消防団コード AND T_勤務情報.階級コード = T_階級コード.階級コード " & _
                     "AND T_勤務情報.自勤務期間 > #" & VB6Format(d支給期間, "M/d/yyyy") & "# ORDER BY 自勤務期間 "
            Dsk_勤務情報 = db.Query(strSql)

            ' Assumes retirement until a row with no end date is found.
            fbln_退職 = True

            ' Slots 1 to 32 are filled in start-date order; rows past the 32nd are not loaded and
            ' unused slots get code 999 and 1900/01/01.
            For i = 1 To 32
                If Dsk_勤務情報.Rows.Count < i Then
                    gint勤務階級コード(i) = 999
                    gdte勤務自勤務期間(i) = "1900/01/01"
                    gdte勤務至勤務期間(i) = "1900/01/01"
                    gbln勤務再入団フラグ(i) = False
                    gbln勤務退職フラグ(i) = False
                Else
                    gint勤務階級コード(i) = Dsk_勤務情報.Rows(i - 1).Item("基本階級コード")
                    gdte勤務自勤務期間(i) = Dsk_勤務情報.Rows(i - 1).Item("自勤務期間")
                    If IsDBNullEx(Dsk_勤務情報.Rows(i - 1).Item("至勤務期間")) = True Then
                        ' An open period starting in the future ends on its own start date;
                        ' otherwise it ends today.
                        If VB6Format(Dsk_勤務情報.Rows(i - 1).Item("自勤務期間"), "yyyy/MM/dd") > VB6Format(Today, "yyyy/MM/dd") Then
                            gdte勤務至勤務期間(i) = Dsk_勤務情報.Rows(i - 1).Item("自勤務期間")
                        Else
                            gdte勤務至勤務期間(i) = VB6Format(Today, "yyyy/MM/dd")
                        End If
                        fbln_退職 = False
                        fdte_最終自勤務年月日 = VB6Format(Dsk_勤務情報.Rows(i - 1).Item("自勤務期間"), "yyyy/MM/dd")
                        gbln勤務退職フラグ(i) = False
                    Else
                        gdte勤務至勤務期間(i) = Dsk_勤務情報.Rows(i - 1).Item("至勤務期間")
                        gbln勤務退職フラグ(i) = Dsk_勤務情報.Rows(i - 1).Item("退職フラグ")
                    End If
                    gbln勤務再入団フラグ(i) = Dsk_勤務情報.Rows(i - 1).Item("再入団フラグ")
                End If
            Next

            ' Slot 33 gets the empty-slot values, so even when all 32 slots are used the slot
            ' after the last holds code 999.
            gint勤務階級コード(33) = 999
            gdte勤務自勤務期間(33) = "1900/01/01"
            gdte勤務至勤務期間(33) = "1900/01/01"
            gbln勤務再入団フラグ(33) = False
            gbln勤務退職フラグ(33) = False

            If Not Dsk_勤務情報 Is Nothing Then
                Dsk_勤務情報.Dispose()
            End If
            Dsk_勤務情報 = Nothing

            strSql = "select * from T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号 & " AND T_除算情報.自除算年月日 > #" & _
                     VB6Format(d支給期間, "M/d/yyyy") & "# ORDER BY 自除算年月日 "
            Dsk_勤務情報 = db.Query(strSql)

            ' Division periods use the same layout with 48 slots, an open end date becomes today,
            ' and slot 49 holds the empty-slot values.
            For i = 1 To 48
                If Dsk_勤務情報.Rows.Count < i Then
                    gint除算除算コード(i) = 999
                    gdte除算自除算年月日(i) = "1900/01/01"
                    gdte除算至除算年月日(i) = "1900/01/01"
                Else
                    gint除算除算コード(i) = Dsk_勤務情報.Rows(i - 1).Item("除算理由コード")
                    gdte除算自除算年月日(i) = Dsk_勤務情報.Rows(i - 1).Item("自除算年月日")
                    If IsDBNullEx(Dsk_勤務情報.Rows(i - 1).Item("至除算年月日")) = True Then
                        gdte除算至除算年月日(i) = VB6Format(Today, "yyyy/MM/dd")
                    Else
                        gdte除算至除算年月日(i) = Dsk_勤務情報.Rows(i - 1).Item("至除算年月日")
                    End If
                End If
            Next
            gint除算除算コード(49) = 999
            gdte除算自除算年月日(49) = "1900/01/01"
            gdte除算至除算年月日(49) = "1900/01/01"

            If Not Dsk_勤務情報 Is Nothing Then
                Dsk_勤務情報.Dispose()
            End If
            Dsk_勤務情報 = Nothing

            ' Stores the floor date used for both queries, which is 1900/01/01 when paid periods
            ' are included.
            gdte直近支給日 = d支給期間
		Catch ex As Exception
			Throw ex
        Finally
            If Not Dsk_勤務情報 Is Nothing Then
                Dsk_勤務情報.Dispose()
            End If
            Dsk_勤務情報 = Nothing
        End Try
		
	End Sub
	
	Private Sub fs_RollBack(ByRef db As MdbAccess)
		
        Dim strSQL As String
		
        Try

            ' Deletes come before inserts, so the member's rows are replaced rather than doubled.
            strSQL = "DELETE T_勤務情報.内部番号 From T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号
            db.Execute(strSQL)

            strSQL = "DELETE T_除算情報.内部番号 From T_除算情報 WHERE T_除算情報.内部番号 = " & gstr内部番号
            db.Execute(strSQL)

            strSQL = "DELETE T_支給情報.内部番号 From T_支給情報 WHERE T_支給情報.内部番号 = " & gstr内部番号
            db.Execute(strSQL)

            ' The inserts copy every row of each replica table, with no member filter.
            strSQL = "INSERT INTO T_勤務情報 SELECT T_勤務情報レプリカ.* FROM T_勤務情報レプリカ "
            db.Execute(strSQL)

            strSQL = "INSERT INTO T_除算情報 SELECT T_除算情報レプリカ.* FROM T_除算情報レプリカ "
            db.Execute(strSQL)

            strSQL = "INSERT INTO T_支給情報 SELECT T_支給情報レプリカ.* FROM T_支給情報レプリカ "
            db.Execute(strSQL)
        Catch ex As Exception
            Throw ex
        Finally

        End Try
		
	End Sub
	
	Protected Overrides Sub WndProc(ByRef m As Message)
		Const WM_SYSCOMMAND As Integer = &H112
		Const SC_CLOSE As Integer = &HF060
		
		' The low four bits of the command word are masked off before comparing with SC_CLOSE.
		' This catches the title-bar close button and Alt+F4.
		If m.Msg = WM_SYSCOMMAND AndAlso ((m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then
			
            Call gs_変更灰色(Me)
            ' The message is not passed on to the base class, so the window stays open.
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			MyBase.WndProc(m)
		End If
	End Sub
	
    Private Sub pfgrd_勤務情報_DoubleClick(sender As Object, e As EventArgs) Handles pfgrd_勤務情報.DoubleClick
        Try
            ' Grids map to selection buttons as service to 0, payment to 2 and division to 1.
            Call cmd_選択_Click(_cmd_選択_0, New System.EventArgs())
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub pfgrd_支給情報_DoubleClick(sender As Object, e As EventArgs) Handles pfgrd_支給情報.DoubleClick
        Try
            Call cmd_選択_Click(_cmd_選択_2, New System.EventArgs())
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub pfgrd_除算情報_DoubleClick(sender As Object, e As EventArgs) Handles pfgrd_除算情報.DoubleClick
        Try
            Call cmd_選択_Click(_cmd_選択_1, New System.EventArgs())
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

End Class
