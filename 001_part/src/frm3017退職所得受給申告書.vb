''' <summary>
''' A form that lists retirement payment members and builds a report preview of their income
''' declarations for the rows the user ticks. Load reads the members from the database into the
''' grid. The print handler reopens the database and matches each ticked grid row to its member
''' record through the grid's 内部番号 column. It fills the report DataSet's T_受給申告書 table, adding payer
''' details from the first T_請求書 row, and hands the DataSet to ReportController. Select-all and
''' clear-all act only on the grid, the menu buttons replace this form with another, and the
''' window's close box is blocked.
''' </summary>
Friend Class frm3017退職所得受給申告書

    ''' <summary>
    ''' Key of the grid row being processed in the print loop; it is set only there and compared
    ''' with each member row's 内部番号.
    ''' </summary>
    Private fstr_内部番号 As String

    ''' <summary>
    ''' Grid column positions, so 団員番号 is 0. Load uses only that member as the grid's
    ''' StateColumnsIndex; cells are otherwise addressed by column name.
    ''' </summary>
    Private Enum fnum列
        団員番号
        氏名
        階級
        請求金額
        内部番号
        選択
    End Enum



    ''' <summary>
    ''' Every key press is passed to gs_ハードコピー処理 with its event args; any exception is reported
    ''' under this form's processing name and the failing method's name.
    ''' </summary>
    Private Sub frm3017退職所得受給申告書_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Call gs_ハードコピー処理(eventArgs)
            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' The main menu is shown before this form closes, so the application always has a visible
    ''' form.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try

            frm1000メインメニュー.Show()
            Me.Close()
            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' Both print buttons share this handler. As written, each sets intcommand to 0, so both reach
    ''' the preview branch below.
    ''' </summary>
    Private Sub cmd_印刷_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_印刷_1.Click, _cmd_印刷_0.Click
        Dim intcommand As Integer
        Dim blnChk As Boolean

        Dim i As Integer
        Dim int調書団員行 As Integer
        Dim dstData As DataSet
        Dim rs_T_請求書 As DataTable = Nothing
        Dim rs_T_個人別調書団員 As DataTable = Nothing
        Dim rs_T_受給申告書 As DataTable = Nothing
        Dim cnOBJECT As MdbAccess
        Dim _strSQL As String
        Dim intLenB As Integer
        Dim cls_rpt As ReportController
        Dim str年月日 As String
        Dim str元号 As String
        Dim str月 As String
        Dim str日 As String
        Dim int勤務月数 As Integer
        Dim int除算月数 As Integer

        cnOBJECT = New MdbAccess
        cls_rpt = New ReportController
        dstData = New DataSet


        Try

            Select Case CType(eventSender, Control).Name
                Case _cmd_印刷_0.Name
                    intcommand = 0
                Case _cmd_印刷_1.Name
                    intcommand = 0
            End Select

            ' At least one ticked row is required; otherwise the message turns red and the handler
            ' leaves before any database work or UI locking.
            blnChk = False
            For i = 0 To pfgrd_受給申告書.RowCount - 1
                If pfgrd_受給申告書("選択", i).Value = True Then
                    blnChk = True
                    Exit For
                End If
            Next

            If blnChk = False Then
                Call gs_変更赤色(Me)
                lbl_メッセージ.Text = "行を選択して下さい。"
                Exit Sub
            End If


            ' The message is cleared and refreshed at once so the old text is gone before the slow
            ' work starts; the outer Finally undoes the wait cursor and the disabled form.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""
            lbl_メッセージ.Refresh()

            Cursor.Current = Cursors.WaitCursor
            Me.Enabled = False

            Try
                'データベースをオープンする 
                If cnOBJECT.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    ' A failed connection is reported with True as the third argument, unlike the
                    ' catch handlers, which pass False.
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_印刷_Click", True, "")
                End If

                Dim _Assembly As System.Reflection.Assembly
                _Assembly = System.Reflection.Assembly.GetExecutingAssembly()
                ' The empty report tables come from the embedded ReportDataSet.xsd schema with
                ' ReadSchema, so T_受給申告書 has its typed columns before rows are added, and the
                ' report receives this same DataSet.
                dstData.ReadXml(_Assembly.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), System.Data.XmlReadMode.ReadSchema)

                '常に請求書テーブルを取得

                ' SELECT FROM T_請求書
                _strSQL = "SELECT T_請求書.*FROM T_請求書 "
                ' All T_請求書 rows are read, but only Rows(0) is used below; an empty table makes
                ' that access throw, and the outer handler reports it.
                rs_T_請求書 = cnOBJECT.Query(_strSQL)

                ' SELECT FROM T_個人別調書 Order by 通しページ
                _strSQL = "SELECT T_個人別調書団員.* FROM T_個人別調書団員 ORDER BY T_個人別調書団員.通しページ "
                ' Members are read unfiltered and matched in memory against each ticked row's key.
                rs_T_個人別調書団員 = cnOBJECT.Query(_strSQL)

                ' SELECT FROM T_受給申告書 ORDER BY 通しページ ASC 
                _strSQL = "SELECT T_受給申告書.* FROM T_受給申告書 ORDER BY T_受給申告書.通しページ "
                ' The report table is taken from the schema-loaded DataSet, so it starts empty and
                ' receives only the rows built below.
                rs_T_受給申告書 = dstData.Tables("T_受給申告書")


                ' Report rows follow grid order, which Load built by 通しページ. Each ticked row yields
                ' at most one report row, and none if its key has no member record.
                For i = 0 To pfgrd_受給申告書.RowCount - 1
                    If pfgrd_受給申告書("選択", i).Value = True Then
                        fstr_内部番号 = CStr(pfgrd_受給申告書("内部番号", i).Value)
                        ' DoEvents lets pending window messages run during a long loop; the wait
                        ' cursor is set again afterwards.
                        Application.DoEvents()
                        Cursor.Current = Cursors.WaitCursor
                        For int調書団員行 = 0 To rs_T_個人別調書団員.Rows.Count - 1
                            If rs_T_個人別調書団員.Rows(int調書団員行)("内部番号") = fstr_内部番号 Then
                                Dim rs_row As DataRow = rs_T_受給申告書.NewRow
                                If IsDBNullEx(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間")) = False Then
                                    ' 作成年度 is the era and year of the end-of-service date; a null
                                    ' date stays DBNull, as do the other date fields below.
                                    rs_row("作成年度") = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "ggge年")
                                Else
                                    rs_row("作成年度") = System.DBNull.Value
                                End If
                                rs_row("内部番号") = rs_T_個人別調書団員.Rows(int調書団員行)("内部番号")
                                ' The member number goes through StuffChangingLine and CInt, then
                                ' is zero-padded to six digits, matching the grid text; 123
                                ' becomes 000123. Text that is not numeric throws.
                                rs_row("団員番号") = VB6Format(CInt(StuffChangingLine(rs_T_個人別調書団員.Rows(int調書団員行)("団員番号"))), "000000")
                                rs_row("通しページ") = rs_T_個人別調書団員.Rows(int調書団員行)("通しページ")
                                rs_row("団員郵便番号") = rs_T_個人別調書団員.Rows(int調書団員行)("郵便番号")
                                rs_row("団員氏名") = rs_T_個人別調書団員.Rows(int調書団員行)("氏名漢字")
                                rs_row("団員住所1") = rs_T_個人別調書団員.Rows(int調書団員行)("住所1")
                                rs_row("団員住所2") = rs_T_個人別調書団員.Rows(int調書団員行)("住所2")
                                If IsDBNullEx(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間")) = False Then
                                    rs_row("退職年月日") = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "ggge年MM月dd日")
                                Else
                                    rs_row("退職年月日") = System.DBNull.Value
                                End If
                                If IsDBNullEx(rs_T_個人別調書団員.Rows(int調書団員行)("申告書自勤務期間")) = False Then
                                    ' The start date is split into era name, era year, month and
                                    ' day, joined with four spaces between the year, month and
                                    ' day. When LenB of the year text is below 2, one extra space
                                    ' is inserted before it so a short year takes the same width
                                    ' as a longer one.
                                    str年月日 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書自勤務期間"), "yyyy/MM/dd", "ggg")
                                    str元号 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書自勤務期間"), "yyyy/MM/dd", "e")
                                    str月 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書自勤務期間"), "yyyy/MM/dd", "MM")
                                    str日 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書自勤務期間"), "yyyy/MM/dd", "dd")
                                    intLenB = LenB(str元号)
                                    If intLenB < 2 Then
                                        intLenB = 1
                                    Else
                                        intLenB = 0
                                    End If
                                    rs_row("自勤務期間") = str年月日 & Space(intLenB) & str元号 & Space(4) & str月 & Space(4) & str日
                                Else
                                    rs_row("自勤務期間") = System.DBNull.Value
                                End If

                                ' Same layout as 自勤務期間 above, built from the end-of-service date.
                                If IsDBNullEx(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間")) = False Then
                                    str年月日 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "ggg")
                                    str元号 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "e")
                                    str月 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "MM")
                                    str日 = JpnFormat(rs_T_個人別調書団員.Rows(int調書団員行)("申告書至勤務期間"), "yyyy/MM/dd", "dd")
                                    intLenB = LenB(str元号)
                                    If intLenB < 2 Then
                                        intLenB = 1
                                    Else
                                        intLenB = 0
                                    End If
                                    rs_row("至勤務期間") = str年月日 & Space(intLenB) & str元号 & Space(4) & str月 & Space(4) & str日
                                Else
                                    rs_row("至勤務期間") = System.DBNull.Value
                                End If

                                ' Service and deducted periods are each turned into total months
                                ' (years times 12 plus months); null source values make this
                                ' throw.
                                int勤務月数 = CInt((rs_T_個人別調書団員.Rows(int調書団員行)("勤務年数計") * 12) + rs_T_個人別調書団員.Rows(int調書団員行)("勤務月数計"))

                                int除算月数 = CInt((rs_T_個人別調書団員.Rows(int調書団員行)("除算年数計") * 12) + rs_T_個人別調書団員.Rows(int調書団員行)("除算月数計"))

                                ' Net months are rounded up to whole years. For 10 years 3 months
                                ' of service minus 1 year: 123 - 12 = 111, 111 Mod 12 = 3, so
                                ' Int(9.25) + 1 = 10. An exact 108 months gives 9.
                                If (int勤務月数 - int除算月数) Mod 12 = 0 Then
                                    rs_row("勤務年数") = Int((int勤務月数 - int除算月数) / 12)
                                Else
                                    rs_row("勤務年数") = Int((int勤務月数 - int除算月数) / 12) + 1
                                End If
                                ' Every report row repeats the payer postcode, address and
                                ' organisation name from the first T_請求書 row.
                                rs_row("支払者郵便番号") = rs_T_請求書.Rows(0)("請求郵便番号")
                                rs_row("支払者所在地1") = rs_T_請求書.Rows(0)("請求所在地1")
                                rs_row("支払者所在地2") = rs_T_請求書.Rows(0)("請求所在地2")
                                rs_row("支払者団体名称") = rs_T_請求書.Rows(0)("請求団体名称")

                                ' After the first matching member the scan stops, so a duplicate
                                ' 内部番号 in the member table adds no second row.
                                rs_T_受給申告書.Rows.Add(rs_row) '新しい行を追加
                                Exit For
                            End If
                        Next int調書団員行
                    End If
                Next i

                Select Case intcommand
                    Case 0
                        ' The filled DataSet is passed to the preview along with this form's
                        ' processing name and the organisation name.
                        Call cls_rpt.Preview(lbl_処理名.Text, "cmd_印刷_Click", 5, dstData, False, gstr消防団名)
                    Case 1
                        If MsgBox("印刷してもよろしいですか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then
                            Exit Sub
                        End If

                End Select

            Catch ex As Exception
                ' The rethrow sends the error to the outer Catch, but this Finally runs first, so
                ' the connection is closed and the DataSet and tables are disposed on every path.
                Throw ex
            Finally
                'データベース切断 
                cnOBJECT.DisConnect()
                If Not dstData Is Nothing Then
                    dstData.Dispose()
                    dstData = Nothing
                End If
                If Not rs_T_請求書 Is Nothing Then
                    rs_T_請求書.Dispose()
                    rs_T_請求書 = Nothing
                End If
                If Not rs_T_受給申告書 Is Nothing Then
                    rs_T_受給申告書.Dispose()
                    rs_T_受給申告書 = Nothing
                End If
                If Not rs_T_個人別調書団員 Is Nothing Then
                    rs_T_個人別調書団員.Dispose()
                    rs_T_個人別調書団員 = Nothing
                End If
            End Try
            ' On success the message is reset; the outer Finally restores the cursor and
            ' re-enables the form after success, error or early exit alike.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = ""

            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            Cursor.Current = Cursors.Default
            Me.Enabled = True
        End Try
    End Sub

    Private Sub cmd_全解除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全解除.Click
        Try

            ' The grid clears all ticks and is redrawn so the change shows at once.
            pfgrd_受給申告書.subClearSelection()
            pfgrd_受給申告書.ReDraw(True)
            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_全選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_全選択.Click
        Try
            ' Ticks every grid row, then redraws, the mirror of the clear-all button.
            pfgrd_受給申告書.subAllSelection()
            pfgrd_受給申告書.ReDraw(True)
            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_名簿サブメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿サブメニュー.Click
        Try

            ' The sub menu is shown before this form closes, as with the main menu button.
            frm3010名簿等メニュー.Show()
            Me.Close()
            Exit Sub
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub


    ''' <summary>
    ''' Load centres the form and builds its header, then fills the grid from the database. Every
    ''' error, including a rethrown inner one, ends in gs_システムエラー処理.
    ''' </summary>
    Private Sub frm3017退職所得受給申告書_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim strSQL As String

        Dim cnOBJECT As New MdbAccess
        Dim rs As DataTable = Nothing
        Dim str階級 As String = ""
        Dim row As DataRow
        Dim row_index As Integer

        Try

            Call gs_センターフォーム(Me)

            Call gs_画面ヘッダー作成(Me)

            Try
                pfgrd_受給申告書.StateColumnsIndex = fnum列.団員番号

                'データベースをオープンする 
                If cnOBJECT.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    Call gs_システムエラー処理(lbl_処理名.Text, "frm3017退職所得受給申告書_Load", True, "")
                End If

                'テーブルから情報を取得 

                strSQL = "SELECT 作成年月日 FROM T_請求書 "

                rs = cnOBJECT.Query(strSQL)
                If rs.Rows.Count <> 0 Then
                    ' The creation date label shows the first T_請求書 row's date in era format; an
                    ' empty table leaves it blank.
                    LBL_作成年月日.Text = JpnFormat(rs.Rows(0)("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")
                Else
                    LBL_作成年月日.Text = ""
                End If

                ' The left join keeps members whose level code has no match in T_階級コード. Members
                ' are excluded when any work record with their internal number has retirement
                ' reason code 5 or 6. Only rows with 差額請求フラグ 0 and 団員ページ 1 are kept, ordered by
                ' 通しページ.
                strSQL = "Select "
                strSQL += "  T_個人別調書団員.内部番号"
                strSQL += ", T_個人別調書団員.団員番号"
                strSQL += ", T_個人別調書団員.氏名漢字"
                strSQL += ", T_個人別調書団員.請求基礎階級コード"
                strSQL += ", T_個人別調書団員.請求額"
                strSQL += ", T_個人別調書団員.通しページ"
                strSQL += ", T_階級コード.階級名"
                strSQL += " From T_個人別調書団員"
                strSQL += " Left Join T_階級コード"
                strSQL += " On T_個人別調書団員.請求基礎階級コード = T_階級コード.階級コード"
                strSQL += " Where T_個人別調書団員.内部番号 Not In (Select T_勤務情報.内部番号 From T_勤務情報 Where T_勤務情報.退職事由コード In (5, 6))"
                strSQL += " And T_個人別調書団員.差額請求フラグ = 0"
                strSQL += "   and T_個人別調書団員.団員ページ = 1"
                strSQL += " Order By T_個人別調書団員.通しページ"
                rs = cnOBJECT.Query(strSQL)

                ' With no members, every action control and the grid are disabled and a red
                ' message is shown. Exit Sub still passes through the Finally, so the connection
                ' is closed.
                If rs.Rows.Count = 0 Then
                    Call gs_変更赤色(Me)
                    lbl_メッセージ.Text = "請求ﾃﾞｰﾀが作成されていないか、死亡退職のみの為、対象が1件もありません。"
                    cmd_全選択.Enabled = False
                    cmd_全解除.Enabled = False
                    _cmd_印刷_0.Enabled = False
                    _cmd_印刷_1.Enabled = False
                    pfgrd_受給申告書.Enabled = False
                    Exit Sub
                End If

                For Each row In rs.Rows

                    str階級 = ""
                    row_index = pfgrd_受給申告書.Rows.Add()

                    pfgrd_受給申告書.Rows(row_index).Cells("団員番号").Value = VB6Format(CInt(StuffChangingLine(row("団員番号"))), "000000")
                    ' The level text is the level code plus a colon, then the trimmed level name
                    ' when the join found one; code 3 with no name shows as "3:".
                    str階級 = row("請求基礎階級コード") & ":"
                    If IsDBNullEx(row("階級名")) = False Then
                        str階級 = str階級 & Trim(CStr(row("階級名")))
                    End If
                    pfgrd_受給申告書.Rows(row_index).Cells("氏名").Value = row("氏名漢字")
                    pfgrd_受給申告書.Rows(row_index).Cells("階級").Value = str階級
                    pfgrd_受給申告書.Rows(row_index).Cells("請求金額").Value = row("請求額")
                    ' The internal number stored here is what the print handler uses to find the
                    ' member record.
                    pfgrd_受給申告書.Rows(row_index).Cells("内部番号").Value = row("内部番号")
                Next

                '再表示 
                pfgrd_受給申告書.ReDraw(True)

                '行の選択処理を解除 
                pfgrd_受給申告書.subClearSelection()
            Catch ex As Exception
                Throw ex
            Finally
                'データベース切断 
                cnOBJECT.DisConnect()
                If Not rs Is Nothing Then
                    rs.Dispose()
                End If
                rs = Nothing

            End Try
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' A WM_SYSCOMMAND whose wParam, masked with &amp;HFFF0, equals SC_CLOSE is consumed without
    ''' reaching the base class, so the close box only shows a message. The menu buttons close the
    ''' form through Me.Close, which this check does not affect, and all other messages pass through
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
            '閉じるボタンを使用不能にする
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
