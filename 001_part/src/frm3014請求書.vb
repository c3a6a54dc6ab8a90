''' <summary>
''' Windows form that shows a summary of the stored invoice data and builds report data for preview.
''' On load it reads row 0 of T_請求書 into labels, or disables both print buttons when the table is
''' empty. The print handler copies the last T_請求書 row into an empty DataSet whose schema comes from
''' an embedded XSD, optionally adds one row per member from T_個人別調書団員, and passes the DataSet to
''' ReportController.Preview. Every handler sends exceptions to gs_システムエラー処理 with lbl_処理名 and the
''' failing method name. WndProc blocks the window's close command, so the form is left only through
''' the two menu buttons.
''' </summary>
Friend Class frm3014請求書
	Inherits System.Windows.Forms.Form
	
	Private Sub frm3014請求書_KeyDown(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Every key event on the form is passed unchanged to gs_ハードコピー処理; any exception it
            ' raises is reported rather than allowed to escape the event handler.
            gs_ハードコピー処理(eventArgs)

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    ''' <summary>
    ''' Shows the main menu form and then closes this one; the same show-then-close pattern is used
    ''' by cmd_名簿メニュー_Click.
    ''' </summary>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click

        Try


            frm1000メインメニュー.Show()
            Me.Close()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    ''' <summary>
    ''' Both print buttons share this handler. It connects to the database, fills the report DataSet
    ''' and previews it. The inner Try releases the connection and tables, and the outer Try reports
    ''' errors and restores the form.
    ''' </summary>
    Private Sub cmd_印刷_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_印刷_1.Click, _cmd_印刷_0.Click

        Dim cnt As Integer
        Dim flg As Boolean
        Dim strSQL As String
        Dim strGP As String
        Dim mdb As New MdbAccess
        Dim ds As New DataSet
        Dim dtT_請求書 As DataTable = Nothing
        Dim dtT_個人別調書団員 As DataTable = Nothing
        Dim dtT_請求書_buf As DataTable = Nothing
        Dim dtT_個人別調書団員_buf As DataTable = Nothing
        Dim dtT_続柄コード_buf As DataTable = Nothing
        Dim Report As New ReportController

        Try
            Dim iPrint As Integer
            ' The clicked button is identified by control name; both cases set iPrint to 0, so the
            ' Case 0 preview branches below are the ones that run.
            Select Case CType(eventSender, Control).Name
                Case _cmd_印刷_0.Name
                    iPrint = 0
                Case _cmd_印刷_1.Name
                    iPrint = 0
            End Select
            'カーソル変更
            Cursor.Current = Cursors.WaitCursor
            ' Disabling the form keeps the user from clicking again while Application.DoEvents
            ' pumps messages during the long copy loop; the outer Finally re-enables it on every
            ' path.
            Me.Enabled = False

            Try

                ' カレントDBオープン
                If mdb.ConnectCurrentDB(gstr消防団DB名称) = False Then

                    ' A failed connection is reported with True as the third argument, while every
                    ' Catch block in this form passes False.
                    gs_システムエラー処理(lbl_処理名.Text, "cmd_印刷_Click", True, "")

                End If

                '帳票用データセットテーブル定義取得読込み
                Dim asmReport As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
                ' ReadSchema loads only table definitions from the embedded XSD, so ds starts with
                ' empty T_請求書 and T_個人別調書団員 tables whose columns the rows below must match.
                ds.ReadXml(asmReport.GetManifestResourceStream("請求システム.ReportDataSet.xsd"), XmlReadMode.ReadSchema)

                If chk_印刷日.CheckState = CheckState.Checked Then
                    ' The print timestamp is built once with the era-style pattern and stays empty
                    ' when the box is unchecked; the empty value is turned into DBNull when the
                    ' invoice row is built.
                    strGP = JpnFormat(Now(), "yyyy/MM/dd", "ggge年M月d日 H時m分")
                Else
                    strGP = ""
                End If
                Application.DoEvents()

                Cursor.Current = Cursors.WaitCursor

                '帳票に出力するデータセットに取得して下さい。
                'T_請求書
                strSQL = "SELECT * FROM T_請求書 "
                dtT_請求書_buf = mdb.Query(strSQL)
                ' cnt is the index of the last row, so only the final T_請求書 row is printed; with 3
                ' rows cnt is 2. If the table is empty, cnt is -1 and Rows(-1) throws, which ends
                ' in the outer Catch. Load disables the buttons in that case.
                cnt = dtT_請求書_buf.Rows.Count - 1

                dtT_請求書 = ds.Tables("T_請求書")

                '請求団体コードと調書証明団体コードを比べる
                If dtT_請求書_buf.Rows(cnt).Item("請求団体コード") <> dtT_請求書_buf.Rows(cnt).Item("調書証明団体コード") Then

                    flg = True

                Else

                    flg = False

                End If

                Dim rowT_請求書 As DataRow = dtT_請求書.NewRow

                ' Nullable columns are copied as DBNull explicitly, and JpnFormat is called only
                ' on dates that are present; 作成年月日 is formatted without a null check.
                If IsDBNullEx(dtT_請求書_buf.Rows(cnt).Item("識別コード")) Then

                    rowT_請求書.Item("識別コード") = DBNull.Value

                Else

                    rowT_請求書.Item("識別コード") = dtT_請求書_buf.Rows(cnt).Item("識別コード")

                End If

                rowT_請求書.Item("請求書番号") = dtT_請求書_buf.Rows(cnt).Item("請求書番号")
                rowT_請求書.Item("作成年月日") = JpnFormat(dtT_請求書_buf.Rows(cnt).Item("作成年月日"), "yyyy/MM/dd", "ggge年M月d日")

                If IsDBNullEx(dtT_請求書_buf.Rows(cnt).Item("請求年月日")) Then

                    rowT_請求書.Item("請求年月日") = DBNull.Value

                Else

                    rowT_請求書.Item("請求年月日") = JpnFormat(dtT_請求書_buf.Rows(cnt).Item("請求年月日"), "yyyy/MM/dd", "ggge年M月d日")

                End If

                If IsDBNullEx(dtT_請求書_buf.Rows(cnt).Item("証明年月日")) Then

                    rowT_請求書.Item("証明年月日") = DBNull.Value

                Else

                    rowT_請求書.Item("証明年月日") = JpnFormat(dtT_請求書_buf.Rows(cnt).Item("証明年月日"), "yyyy/MM/dd", "ggge年M月d日")

                End If

                rowT_請求書.Item("請求金額合計") = dtT_請求書_buf.Rows(cnt).Item("請求金額合計")
                rowT_請求書.Item("請求人数合計") = dtT_請求書_buf.Rows(cnt).Item("請求人数合計")
                rowT_請求書.Item("差額請求フラグ") = dtT_請求書_buf.Rows(cnt).Item("差額請求フラグ")
                rowT_請求書.Item("請求団体コード") = dtT_請求書_buf.Rows(cnt).Item("請求団体コード")
                rowT_請求書.Item("役職名") = dtT_請求書_buf.Rows(cnt).Item("役職名")
                rowT_請求書.Item("氏名") = dtT_請求書_buf.Rows(cnt).Item("氏名")
                rowT_請求書.Item("調書証明団体コード") = dtT_請求書_buf.Rows(cnt).Item("調書証明団体コード")
                rowT_請求書.Item("所在地1") = dtT_請求書_buf.Rows(cnt).Item("所在地1")
                rowT_請求書.Item("所在地2") = dtT_請求書_buf.Rows(cnt).Item("所在地2")
                rowT_請求書.Item("名称") = dtT_請求書_buf.Rows(cnt).Item("名称")
                rowT_請求書.Item("責任者役職") = dtT_請求書_buf.Rows(cnt).Item("責任者役職")
                rowT_請求書.Item("責任者氏名") = dtT_請求書_buf.Rows(cnt).Item("責任者氏名")

                If strGP = "" Then

                    rowT_請求書.Item("印刷日") = DBNull.Value

                Else

                    rowT_請求書.Item("印刷日") = strGP

                End If

                ' Exactly one invoice row goes into the report table.
                dtT_請求書.Rows.Add(rowT_請求書)


                ' The member detail table is filled only when _opt_出力_1 is checked; otherwise the
                ' T_個人別調書団員 table in ds stays empty.
                If _opt_出力_1.Checked = True Then
                    Application.DoEvents()
                    Cursor.Current = Cursors.WaitCursor
                    'T_個人別調書団員
                    strSQL = "SELECT * FROM T_個人別調書団員 ORDER BY T_個人別調書団員.通しページ "

                    dtT_個人別調書団員_buf = mdb.Query(strSQL)

                    dtT_個人別調書団員 = ds.Tables("T_個人別調書団員")

                    For Each RowT_個人別調書団員_buf As DataRow In dtT_個人別調書団員_buf.Rows
                        Application.DoEvents()
                        Cursor.Current = Cursors.WaitCursor
                        Dim rowT_個人別調書団員 As DataRow = dtT_個人別調書団員.NewRow
                        rowT_個人別調書団員.Item("請求書番号") = RowT_個人別調書団員_buf.Item("請求書番号")
                        rowT_個人別調書団員.Item("内部番号") = RowT_個人別調書団員_buf.Item("内部番号")
                        rowT_個人別調書団員.Item("団員総ページ") = RowT_個人別調書団員_buf.Item("団員総ページ")
                        rowT_個人別調書団員.Item("団員ページ") = RowT_個人別調書団員_buf.Item("団員ページ")
                        rowT_個人別調書団員.Item("通しページ") = RowT_個人別調書団員_buf.Item("通しページ")
                        ' The member number goes through StuffChangingLine, then CInt, then
                        ' six-digit zero padding, so a value of 123 becomes "000123"; a value that
                        ' CInt cannot convert throws and ends the whole print.
                        rowT_個人別調書団員.Item("団員番号") = VB6Format(CInt(StuffChangingLine(RowT_個人別調書団員_buf.Item("団員番号"))), "000000")
                        rowT_個人別調書団員.Item("団体名") = RowT_個人別調書団員_buf.Item("団体名")
                        rowT_個人別調書団員.Item("消防団名") = RowT_個人別調書団員_buf.Item("消防団名")
                        rowT_個人別調書団員.Item("所属") = RowT_個人別調書団員_buf.Item("所属")
                        rowT_個人別調書団員.Item("氏名カナ") = RowT_個人別調書団員_buf.Item("氏名カナ")
                        rowT_個人別調書団員.Item("氏名漢字") = RowT_個人別調書団員_buf.Item("氏名漢字")
                        rowT_個人別調書団員.Item("生年月日") = JpnFormat(RowT_個人別調書団員_buf.Item("生年月日"), "yyyy/MM/dd", "ggge年M月d日")
                        ' Only the stored year is held, so "/4/1" is appended to form a date.
                        ' Formatting it with "ggge" gives the era name and year in effect on 1
                        ' April of that year, and 年度 is then appended.
                        rowT_個人別調書団員.Item("退職年度") = JpnFormat(RowT_個人別調書団員_buf.Item("退職年度") & "/4/1", "yyyy/MM/dd", "ggge") & "年度"
                        rowT_個人別調書団員.Item("退職年月日") = JpnFormat(RowT_個人別調書団員_buf.Item("退職年月日"), "yyyy/MM/dd", "ggge年M月d日")
                        rowT_個人別調書団員.Item("勤務年数計") = RowT_個人別調書団員_buf.Item("勤務年数計")
                        rowT_個人別調書団員.Item("勤務月数計") = RowT_個人別調書団員_buf.Item("勤務月数計")

                        ' The recent-retirement date may be missing, so it is formatted only when
                        ' present and stored as DBNull otherwise.
                        If Not IsDBNullEx(RowT_個人別調書団員_buf.Item("直近退職年月日")) Then

                            rowT_個人別調書団員.Item("直近退職年月日") = JpnFormat(RowT_個人別調書団員_buf.Item("直近退職年月日"), "yyyy/MM/dd", "ggge年M月d日")

                        Else

                            rowT_個人別調書団員.Item("直近退職年月日") = DBNull.Value

                        End If

                        rowT_個人別調書団員.Item("号") = RowT_個人別調書団員_buf.Item("号")

                        'T_続柄コード 
                        If IsDBNullEx(RowT_個人別調書団員_buf.Item("続柄コード1")) OrElse RowT_個人別調書団員_buf.Item("続柄コード1") = 0 Then

                            rowT_個人別調書団員.Item("続柄名1") = DBNull.Value

                        Else

                            strSQL = "SELECT DISTINCT T_続柄コード.続柄名 FROM T_続柄コード WHERE T_続柄コード.続柄コード = " & CInt(RowT_個人別調書団員_buf.Item("続柄コード1"))

                            dtT_続柄コード_buf = mdb.Query(strSQL)

                            If dtT_続柄コード_buf.Rows.Count = 0 Then

                                rowT_個人別調書団員.Item("続柄名1") = DBNull.Value

                            Else

                                rowT_個人別調書団員.Item("続柄名1") = dtT_続柄コード_buf.Rows(0).Item("続柄名")

                            End If

                        End If

                        rowT_個人別調書団員.Item("続柄氏名1") = RowT_個人別調書団員_buf.Item("続柄氏名1")

                        'T_続柄コード 
                        If IsDBNullEx(RowT_個人別調書団員_buf.Item("続柄コード2")) OrElse RowT_個人別調書団員_buf.Item("続柄コード2") = 0 Then

                            rowT_個人別調書団員.Item("続柄名2") = DBNull.Value

                        Else

                            strSQL = "SELECT DISTINCT T_続柄コード.続柄名 FROM T_続柄コード WHERE T_続柄コード.続柄コード = " & CInt(RowT_個人別調書団員_buf.Item("続柄コード2"))

                            dtT_続柄コード_buf = mdb.Query(strSQL)

                            If dtT_続柄コード_buf.Rows.Count = 0 Then

                                rowT_個人別調書団員.Item("続柄名2") = DBNull.Value

                            Else

                                rowT_個人別調書団員.Item("続柄名2") = dtT_続柄コード_buf.Rows(0).Item("続柄名")

                            End If

                        End If

                        rowT_個人別調書団員.Item("続柄氏名2") = RowT_個人別調書団員_buf.Item("続柄氏名2")
                        rowT_個人別調書団員.Item("請求基礎階級名") = RowT_個人別調書団員_buf.Item("請求基礎階級名")
                        rowT_個人別調書団員.Item("請求基礎勤務年数") = RowT_個人別調書団員_buf.Item("請求基礎勤務年数")
                        rowT_個人別調書団員.Item("請求基礎勤務月数") = RowT_個人別調書団員_buf.Item("請求基礎勤務月数")
                        rowT_個人別調書団員.Item("請求額") = RowT_個人別調書団員_buf.Item("請求額")


                        ' The per-member claim date is nullable and is handled the same way as the
                        ' recent-retirement date.
                        If Not IsDBNullEx(RowT_個人別調書団員_buf.Item("請求年月日")) Then

                            rowT_個人別調書団員.Item("請求年月日") = JpnFormat(RowT_個人別調書団員_buf.Item("請求年月日"), "yyyy/MM/dd", "ggge年M月d日")

                        Else

                            rowT_個人別調書団員.Item("請求年月日") = DBNull.Value

                        End If

                        rowT_個人別調書団員.Item("除算年数計") = RowT_個人別調書団員_buf.Item("除算年数計")
                        rowT_個人別調書団員.Item("除算月数計") = RowT_個人別調書団員_buf.Item("除算月数計")
                        rowT_個人別調書団員.Item("差額請求フラグ") = RowT_個人別調書団員_buf.Item("差額請求フラグ")
                        rowT_個人別調書団員.Item("既支給額") = RowT_個人別調書団員_buf.Item("既支給額")
                        rowT_個人別調書団員.Item("差額金額") = RowT_個人別調書団員_buf.Item("差額金額")


                        dtT_個人別調書団員.Rows.Add(rowT_個人別調書団員)

                    Next

                End If

                If _opt_出力_0.Checked = True Then

                    Dim iArrPage() As Integer

                    ' The page list passed to Preview has two entries when flg is set and one
                    ' otherwise.
                    If flg = True Then
                        ReDim iArrPage(1)

                        iArrPage(0) = 3
                        iArrPage(1) = 4

                    Else
                        ReDim iArrPage(0)

                        iArrPage(0) = 3

                    End If

                    Select Case iPrint

                        Case 0
                            ' The array form of Preview receives the page list, the filled DataSet
                            ' and True; gstr消防団名 is passed along with it.
                            Report.Preview(lbl_処理名.Text, "cmd_印刷_Click", iArrPage, ds, True, gstr消防団名)

                        Case 1
                            ' A No answer leaves the handler through Exit Sub; both Finally blocks
                            ' still run, so the connection is closed and the form is re-enabled.
                            If MsgBox("印刷してもよろしいですか？" & vbCr & "請求書", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then
                                Exit Sub
                            End If

                    End Select


                Else

                    Select Case iPrint

                        Case 0
                            ' The second output option calls Preview with the single value 6
                            ' instead of an array, and passes False.
                            Report.Preview(lbl_処理名.Text, "cmd_印刷_Click", 6, ds, False, gstr消防団名)

                        Case 1
                            If MsgBox("印刷してもよろしいですか？" & vbCr & "退職報償金請求内訳書", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "新退職報償金システム") = MsgBoxResult.No Then
                                Exit Sub
                            End If

                    End Select


                End If

                ' After the preview returns, the status message is cleared.
                gs_変更灰色(Me)
                lbl_メッセージ.Text = ""


            Catch ex As Exception

                ' The exception is rethrown so that the Finally below closes the connection and
                ' disposes the tables first; the outer Catch then reports it once.
                Throw ex

            Finally

                ' DBクローズ
                mdb.DisConnect()

                ' Each object is disposed only if it was created, because an early failure can
                ' leave several variables Nothing.
                If Not ds Is Nothing Then
                    ds.Dispose()
                    ds = Nothing
                End If
                If Not dtT_請求書 Is Nothing Then
                    dtT_請求書.Dispose()
                    dtT_請求書 = Nothing
                End If
                If Not dtT_請求書_buf Is Nothing Then
                    dtT_請求書_buf.Dispose()
                    dtT_請求書_buf = Nothing
                End If
                If Not dtT_個人別調書団員 Is Nothing Then
                    dtT_個人別調書団員.Dispose()
                    dtT_個人別調書団員 = Nothing
                End If
                If Not dtT_個人別調書団員_buf Is Nothing Then
                    dtT_個人別調書団員_buf.Dispose()
                    dtT_個人別調書団員_buf = Nothing
                End If
                ' dtT_続柄コード_buf holds only the result of the most recent relationship lookup,
                ' since each query replaces it.
                If Not dtT_続柄コード_buf Is Nothing Then
                    dtT_続柄コード_buf.Dispose()
                    dtT_続柄コード_buf = Nothing
                End If
            End Try

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        Finally
            'カーソル変更
            Cursor.Current = Cursors.Default
            ' Restoring the cursor and enabling the form here covers success, errors and the Exit
            ' Sub paths alike.
            Me.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Shows the list menu form before closing this one, the same as the main-menu button.
    ''' </summary>
    Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_名簿メニュー.Click

        Try


            frm3010名簿等メニュー.Show()
            Me.Close()

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    ''' <summary>
    ''' Centers the form, builds its header, then loads the summary labels from T_請求書 or puts the
    ''' form into its no-data state.
    ''' </summary>
    Private Sub frm3014請求書_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strSQL As String
        Dim mdb As New MdbAccess
        Dim dtT_請求書 As DataTable = Nothing

        Try


            gs_センターフォーム(Me)

            gs_画面ヘッダー作成(Me)

            Try


                'カレントDBオープン
                If mdb.ConnectCurrentDB(gstr消防団DB名称) = False Then

                    gs_システムエラー処理(lbl_処理名.Text, "frm3014請求書_Load", True, "")

                End If

                ' Only the summary columns are read; the labels show row 0, while printing uses
                ' the last row, and with a single row the two are the same.
                strSQL = "SELECT 作成年月日,請求年月日,証明年月日,請求金額合計,請求人数合計 FROM T_請求書 "
                dtT_請求書 = mdb.Query(strSQL)

                '請求データのデータが０件の場合の処理
                If dtT_請求書.Rows.Count <> 0 Then


                    ' Dates use the short era pattern "gee/MM/dd". The amount and head count get
                    ' thousands separators, so 1234567 is shown as "1,234,567".
                    LBL_作成年月日.Text = JpnFormat(dtT_請求書.Rows(0).Item("作成年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    LBL_請求年月日.Text = JpnFormat(dtT_請求書.Rows(0).Item("請求年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    LBL_証明年月日.Text = JpnFormat(dtT_請求書.Rows(0).Item("証明年月日"), "yyyy/MM/dd", "gee/MM/dd")
                    LBL_請求金額合計.Text = VB6Format(dtT_請求書.Rows(0).Item("請求金額合計"), "###,##0")
                    LBL_請求人数合計.Text = VB6Format(dtT_請求書.Rows(0).Item("請求人数合計"), "#,##0")

                Else

                    ' With no invoice rows the labels are blanked, an instruction message is shown
                    ' and both print buttons are disabled, so cmd_印刷_Click cannot be started from
                    ' this state.
                    LBL_作成年月日.Text = ""
                    LBL_請求年月日.Text = ""
                    LBL_証明年月日.Text = ""
                    LBL_請求金額合計.Text = ""
                    LBL_請求人数合計.Text = ""

                    gs_変更赤色(Me)
                    lbl_メッセージ.Text = "請求データが作成されていません。作成後、処理を行って下さい。"
                    Me._cmd_印刷_0.Enabled = False
                    Me._cmd_印刷_1.Enabled = False

                End If

            Catch ex As Exception

                ' Rethrown so that the connection is closed in Finally before the outer Catch
                ' reports the error.
                Throw ex

            Finally

                ' DBクローズ
                mdb.DisConnect()
                If Not dtT_請求書 Is Nothing Then
                    dtT_請求書.Dispose()
                End If
                ' The variable is cleared whether or not a table was obtained.
                dtT_請求書 = Nothing
            End Try

        Catch ex As Exception

            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' The close commands (WM_SYSCOMMAND, SC_CLOSE) of the title-bar close button,
        ' the system menu and Alt+F4 are swallowed here and a message is shown instead. The form
        ' can then only be left through the two menu buttons.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
        Else
            ' Every message other than the close command gets the normal form handling.
            MyBase.WndProc(m)
        End If

    End Sub

End Class
