' Partial form code for frm2020階級情報 that handles three button groups over one member's data. The
' search button (cmd_検索) opens frm2040検索 and, when gstr内部番号 comes back non-empty, loads the member
' through the fs_ display routines and fills the period and base-rank boxes. The new (cmd_新規) and
' select (cmd_選択) buttons each serve three grids by index: 0 is pfgrd_勤務情報, 1 is pfgrd_除算情報 and 2
' is pfgrd_支給情報. Before opening frm2021勤務情報, frm2022除算情報 or frm2023支給情報 modally, they store the
' values those dialogs read in globals such as gstr自勤務年月日, gbln新規, gbln退職 and gint明細番号. Each
' dialog path disconnects db and sets it to Nothing before ShowDialog, then makes a fresh
' MdbAccess connection and reloads the affected grid.
Imports GrapeCity.Win
Imports System.Data
Imports GrapeCity.Win.Editors

Partial Friend Class frm2020階級情報
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Search enables cmd_登録 once a member is loaded and disables it when the search dialog returns
    ''' no member.
    ''' </summary>
    Public WithEvents cmd_登録 As System.Windows.Forms.Button

#Region "検索ボタンクリック"
    ''' <summary>
    ''' Two nested Try blocks. The inner one rolls db back and rethrows, so a failed load never
    ''' leaves the transaction open. The outer one reports the error and, in its Finally, restores
    ''' the cursor and Me.Enabled on every exit, including each Exit Sub.
    ''' </summary>
    Private Sub cmd_検索_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_検索.Click
        Dim iRec As Integer
        Dim strSQL As String
        Dim Rs As DataTable = Nothing
        Try
            ' Each handler starts with gs_変更灰色 and an empty message. Every validation failure
            ' below calls gs_変更赤色 before writing lbl_メッセージ, so the two calls always come as a
            ' pair.
            Call gs_変更灰色(Me)
            'メッセージの表示
            lbl_メッセージ.Text = ""

            ' Unlike the new and select handlers, search always disconnects any existing db and
            ' builds a new MdbAccess, so a search never reuses a connection left over from an
            ' earlier dialog.
            Try
                '定義ファイルの作成
                If Not db Is Nothing Then db.DisConnect()
                db = New MdbAccess
                ''消防団接続
                If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                    ' When the connection fails, gs_システムエラー処理 is called with True, and this method
                    ' itself still goes on to BeginTransaction.
                    Call gs_システムエラー処理(lbl_処理名.Text, "cmd_検索_Click", True, "")
                End If
                ' From here on, every way out of the inner Try ends the transaction: RollBack on
                ' the cancel, validation and exception paths, and Commit on the 100-year exit and
                ' at the normal end.
                db.BeginTransaction()

                '登録後の変更データがある時は処理を終了
                If gbln仮登録 = True Or fbln銀杯変更 = True Then
                    ' Shown only when gbln仮登録 or fbln銀杯変更 is set. DefaultButton2 makes No the
                    ' default. No rolls back and leaves the open member untouched. Yes calls
                    ' fs_RollBack and clears both flags before the search goes on.
                    iRec = MsgBox("現在までの仮登録内容を登録しなくてもよろしいですか？",
                                    MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                        "新退職報償金システム")
                    If iRec = MsgBoxResult.No Then
                        db.RollBack()
                        Exit Sub
                    End If
                    Call fs_RollBack(db)
                    gbln仮登録 = False
                    fbln銀杯変更 = False

                End If

                '登録内容チェック（勤務）
                If pfgrd_勤務情報.RowCount = 0 And _cmd_新規_0.Enabled = True Then
                    '勤務情報は必須
                    Call gs_変更赤色(Me)
                    ' Uses _cmd_新規_0.Enabled together with an empty pfgrd_勤務情報 as the condition
                    ' for refusing a new search. The search dialog is not opened, and the
                    ' transaction is rolled back first.
                    lbl_メッセージ.Text = "勤務情報は1明細以上登録して下さい。"
                    db.RollBack()
                    Exit Sub
                End If

                'フォームの呼び出し
                gstrFormName = Name
                ' gstrFormName is set just before the modal dialog opens. Afterwards only gstr内部番号
                ' is read: non-empty loads that member, and empty takes the Else branch that
                ' disables every edit control.
                frm2040検索.ShowDialog()

                '団員情報の表示
                If gstr内部番号 <> "" Then
                    '詳細ボタンをEnable
                    _cmd_移動_0.Enabled = True
                    _cmd_移動_1.Enabled = True
                    'セーブボタンをEnable
                    cmd_登録.Enabled = True
                    '銀杯情報をEnable
                    cbo_銀杯年月日.Enabled = True
                    cbo_銀杯支給区分.Enabled = True

                    'マウスポインタを砂時計にする
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    ' The form is disabled while the fs_ routines fill it. The outer Finally sets
                    ' Me.Enabled back to True even when the 100-year check exits early.
                    Me.Enabled = False

                    ' BeginTransaction is called again on the same db before loading. The single
                    ' Commit at the end, or the RollBack in Catch, closes this part.
                    db.BeginTransaction()
                    '団員情報の表示
                    Call fs_団員情報表示(db)
                    '勤務情報の表示
                    Call fs_勤務情報表示(db)
                    '除算情報の表示
                    Call fs_除算情報表示(db)
                    '支給情報の表示
                    Call fs_支給情報表示(db)

                    'ワークの初期化
                    Call fs_銀杯変更フラグクリア()
                    '銀杯情報の表示
                    Call fs_銀杯情報表示(db)
                    ' Order matters here: fs_銀杯変更フラグクリア runs first, then the display, and
                    ' fs_銀杯情報退避 runs only after fs_銀杯情報表示, so it works on the freshly loaded
                    ' values.
                    Call fs_銀杯情報退避()

                    ' gstr内部番号 is joined into the SQL without quotes, so it has to hold numeric
                    ' text for the WHERE clause to parse.
                    strSQL = "select * from T_勤務情報 WHERE T_勤務情報.内部番号 = " & gstr内部番号
                    Rs = db.Query(strSQL)
                    ' The period and rank boxes are written only when the member has at least one
                    ' T_勤務情報 row. With none, they keep whatever they showed before.
                    If Rs.Rows.Count <> 0 Then
                        ' Rs is released here because the same variable is reused for the
                        ' rank-name lookup. The Finally at the end releases whatever Rs holds
                        ' last.
                        If Rs IsNot Nothing Then Rs.Dispose()
                        Rs = Nothing
                        '階級用配列へ移送
                        Call fs_配列セット(db)
                        ' When gint勤務階級コード(1) is 999, none of the rank calculations run, and the
                        ' Else branch writes 0 to every period box and blanks 基礎階級.
                        If gint勤務階級コード(1) <> 999 Then
                            ' gs_階級算出作成 runs first, and gs_請求基礎階級取得 runs only when gint退職月数 is
                            ' non-zero. The values written below are read from the globals
                            ' gint退職階級, gint勤務月数, gint除算月数 and gint退職月数 after these calls.
                            Call gs_階級算出作成(ds)
                            '基礎階級の取得
                            If gint退職月数 <> 0 Then
                                Call gs_請求基礎階級取得(db, ds)

                                If gint退職階級 = 0 Then
                                    imtxt_基礎階級.Text = ""
                                Else
                                    ' For a non-zero gint退職階級, the name is looked up in T_階級コード
                                    ' and the box shows the code, a colon, then the name. For
                                    ' example, code 3 with name N gives "3:N".
                                    strSQL = "select 階級名 FROM T_階級コード WHERE 階級コード = " & CType(gint退職階級, String)
                                    Rs = db.Query(strSQL)
                                    ' When the code is not in T_階級コード, an empty row is added so
                                    ' that Rs.Rows(0) exists. The box then shows the code followed
                                    ' by ":" and whatever that empty row holds.
                                    If Rs.Rows.Count = 0 Then Rs.Rows.Add()
                                    imtxt_基礎階級.Text = CType(gint退職階級, String) & ":" & Rs.Rows(0)("階級名")
                                End If
                            Else
                                imtxt_基礎階級.Text = ""
                            End If
                            '勤務期間の表示
                            If Int(gint勤務月数 / 12) >= 100 Then
                                ' Int floors the Double from "/". For example, gint勤務月数 of 1200
                                ' gives 100 and stops here, while 1199 gives 99 and passes. This
                                ' exit commits and leaves before any period box is written.
                                Call gs_変更赤色(Me)
                                lbl_メッセージ.Text = "勤務期間が100年以上です。確認して下さい。"
                                db.Commit()
                                Exit Sub
                            End If
                            ' Months are split into years and months. For example, 151 months
                            ' gives Int(151/12)=12 years and 151 Mod 12 = 7 months. The 除算 and
                            ' 基礎勤務 pairs below use the same split.
                            imtxt_勤務年.Text = CType(Int(gint勤務月数 / 12), String)    '年
                            imtxt_勤務月.Text = CType(gint勤務月数 Mod 12, String)         '月
                            '除算期間の表示
                            imtxt_除算年.Text = CType(Int(gint除算月数 / 12), String)      '年
                            imtxt_除算月.Text = CType(gint除算月数 Mod 12, String)         '月
                            '基礎勤務の表示
                            imtxt_基礎勤務年.Text = CType(Int(gint退職月数 / 12), String)  '年
                            imtxt_基礎勤務月.Text = CType(gint退職月数 Mod 12, String)     '月
                        Else
                            ' Branch for gint勤務階級コード(1) = 999: every period box is set to the text
                            ' "0" and the base rank is blanked.
                            imtxt_勤務年.Text = CType(0, String)         '年
                            imtxt_勤務月.Text = CType(0, String)         '月
                            '除算期間の表示
                            imtxt_除算年.Text = CType(0, String)      '年
                            imtxt_除算月.Text = CType(0, String)         '月
                            '基礎勤務の表示
                            imtxt_基礎勤務年.Text = CType(0, String)  '年
                            imtxt_基礎勤務月.Text = CType(0, String)     '月
                            imtxt_基礎階級.Text = ""
                        End If
                    End If
                Else
                    '詳細ボタンをDisable
                    _cmd_移動_0.Enabled = False
                    ' No member was chosen, so every move, new and select button, cmd_登録, the
                    ' three grids and both 銀杯 combos are disabled. Only search stays usable.
                    _cmd_移動_1.Enabled = False
                    '追加ボタンをDisable
                    _cmd_新規_0.Enabled = False
                    _cmd_新規_1.Enabled = False
                    _cmd_新規_2.Enabled = False
                    '選択ボタンをDisable
                    _cmd_選択_0.Enabled = False
                    _cmd_選択_1.Enabled = False
                    _cmd_選択_2.Enabled = False
                    '登録ボタンをDisable
                    cmd_登録.Enabled = False
                    '一覧表をDisable
                    pfgrd_勤務情報.Enabled = False
                    pfgrd_除算情報.Enabled = False
                    pfgrd_支給情報.Enabled = False
                    cbo_銀杯年月日.Enabled = False
                    cbo_銀杯支給区分.Enabled = False
                End If
                db.Commit()
            Catch ex As Exception
                ' Rolls back, then rethrows to the outer Catch, which passes ex.TargetSite.Name,
                ' the name of the method that threw, to gs_システムエラー処理.
                db.RollBack()
                Throw ex
            Finally
                If Rs IsNot Nothing Then Rs.Dispose()
                Rs = Nothing
            End Try
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            'マウスポインタを元に戻す
            Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.Enabled = True
            ' TopMost is set to True and then back to False, which brings this form to the front
            ' after a modal dialog without leaving it topmost.
            TopMost = True
            TopMost = False
        End Try
    End Sub
#End Region

#Region "新規ボタンクリック"
    ''' <summary>
    ''' One handler serves all three new buttons. The sender's Name sets intIndex; a sender matching
    ''' none of them leaves intIndex at its default 0, the 勤務 path. gbln新規 is set True here and
    ''' False in cmd_選択_Click, before the same three dialogs open.
    ''' </summary>
    Private Sub cmd_新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_新規_1.Click, _cmd_新規_2.Click, _cmd_新規_0.Click
        Dim intIndex As Integer
        Dim iRec As Integer, iRec1 As Integer
        Dim strSQL As String
        Dim Rs As DataTable = Nothing

        Try
            Call gs_変更灰色(Me)
            'メッセージの表示
            lbl_メッセージ.Text = ""

            Select Case DirectCast(eventSender, Control).Name
                Case _cmd_新規_0.Name                '勤務情報
                    intIndex = 0
                Case _cmd_新規_1.Name                '除算情報
                    intIndex = 1
                Case _cmd_新規_2.Name                '支給情報
                    intIndex = 2
            End Select
            '新規フラグ
            gbln新規 = True
            Try
                ' db is created only when it is Nothing. After any earlier dialog path it is
                ' always a fresh connection made on return.
                If db Is Nothing Then
                    '定義ファイルの作成
                    db = New MdbAccess
                    ''消防団接続
                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新規_Click", True, "")
                    End If
                End If
                Select Case intIndex
                    Case 0              '勤務
                        ' A 勤務 grid with exactly 32 rows blocks adding another row.
                        If pfgrd_勤務情報.RowCount = 32 Then       '勤務情報（一覧表）
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "勤務情報は最大32明細までしか追加できません。登録内容を確認して下さい。"
                            Exit Sub
                        End If
                        '自勤務情報（存在していれば＋１）
                        If pfgrd_勤務情報.RowCount <> 0 Then
                            ' Only the last row's 退職事由 is checked: a first character of "5" or "6"
                            ' blocks adding. The last row's 至勤務期間 must also be filled in, because
                            ' the next start date is derived from it.
                            If Strings.Left(pfgrd_勤務情報.Item("退職事由", pfgrd_勤務情報.RowCount - 1).Value.ToString, 1) = "5" Or _
                                Strings.Left(pfgrd_勤務情報.Item("退職事由", pfgrd_勤務情報.RowCount - 1).Value.ToString, 1) = "6" Then
                                '「死亡」退職後の場合は新規登録を許可しない
                                Call gs_変更赤色(Me)
                                lbl_メッセージ.Text = "死亡退職後は明細を追加できません。退職事由を確認して下さい。"
                                Exit Sub
                            End If
                            '最終レコードの終了日が未入力の時は許可しない
                            If pfgrd_勤務情報.Item("至勤務期間", pfgrd_勤務情報.RowCount - 1).Value.ToString.Trim = "" Then
                                Call gs_変更赤色(Me)
                                lbl_メッセージ.Text = "最終明細の勤務期間(至)を入力して下さい。"
                                Exit Sub
                            End If
                            ' The new row's start date is the day after the last row's 至勤務期間,
                            ' found by adding 1 to its OLE Automation date. For example, the last
                            ' day of a month becomes the first day of the next month. The
                            ' resulting DateTime is stored in the string global gstr自勤務年月日.
                            gstr自勤務年月日 = DateTime.FromOADate(CDate(pfgrd_勤務情報.Item("至勤務期間", pfgrd_勤務情報.RowCount - 1).Value).ToOADate + 1)
                        Else
                            gstr自勤務年月日 = ""
                        End If

                        '退職の場合
                        If pfgrd_勤務情報.RowCount = 0 OrElse pfgrd_勤務情報.Item("退職", pfgrd_勤務情報.RowCount - 1).Value = False Then
                            ' OrElse matters here: with an empty grid, the right side, which would
                            ' read row -1, is never evaluated. gbln退職 follows the 退職 column of the
                            ' last row.
                            gbln退職 = False
                        Else
                            gbln退職 = True
                        End If

                        '銀杯情報の退避
                        Call fs_銀杯情報退避()

                        'フォームの呼び出し
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        ' db was set to Nothing just above, so this form holds no connection while
                        ' the dialog runs. Afterwards a new connection is made, and the 勤務 grid
                        ' and then the 銀杯 display (fs_銀杯情報表示2) are reloaded.
                        frm2021勤務情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新規_Click", True, "")
                        End If
                        '勤務情報一覧表の再表示
                        Call fs_勤務情報表示(db)
                        '銀杯情報の再表示
                        Call fs_銀杯情報表示2(db)

                    Case 1              '除算
                        iRec = MsgBox("除算情報の新規登録を行います。よろしいですか？",
                                        MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                        "新退職報償金システム")
                        If iRec = MsgBoxResult.No Then Exit Sub

                        iRec1 = 0
                        ' iRec, which held the MsgBox result, is reused as the loop counter. Only
                        ' rows whose trimmed 除算理由 does not start with "8" count toward the limit.
                        ' For example, 18 rows of which 2 start with "8" count as 16 and are
                        ' blocked.
                        For iRec = 0 To pfgrd_除算情報.RowCount - 1
                            If Strings.Left(pfgrd_除算情報.Item("除算理由", iRec).Value.ToString.Trim, 1) <> "8" Then
                                iRec1 += 1
                            End If
                        Next
                        If iRec1 = 16 Then       '除算情報（一覧表）
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "除算情報は最大16明細までしか追加できません。登録内容を確認して下さい。"
                            Exit Sub
                        End If

                        '最終レコードの終了日が未入力の時は許可しない
                        If pfgrd_除算情報.RowCount <> 0 Then
                            ' A new 除算 row is allowed only when the last existing row has its
                            ' 至除算期間 filled in. An empty grid skips this check.
                            If pfgrd_除算情報.Item("至除算期間", pfgrd_除算情報.RowCount - 1).Value.ToString.Trim = "" Then
                                Call gs_変更赤色(Me)
                                lbl_メッセージ.Text = "最終明細の除算期間(至)を入力して下さい。"
                                Exit Sub
                            End If
                        End If
                        ' gstr自除算年月日 is cleared so that frm2022除算情報 receives no start date for a
                        ' new row. The select path fills it from the chosen row instead.
                        gstr自除算年月日 = ""

                        'フォームの呼び出し
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        frm2022除算情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新規_Click", True, "")
                        End If
                        '除算情報一覧表の再表示
                        Call fs_除算情報表示(db)

                    Case 2              '支給
                        iRec = MsgBox("支給情報の新規登録を行います。よろしいですか？",
                                        MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                        "新退職報償金システム")
                        If iRec = MsgBoxResult.No Then Exit Sub

                        ' Blocked while gbln勤務除算変更 is set, so a new 支給 row can only be added after
                        ' 勤務 or 除算 changes have been registered.
                        If gbln勤務除算変更 = True Then      '追加の時点で登録されていないデータがない時
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "勤務情報・除算情報を変更した時は、登録後に支給情報の新規を押して下さい。"
                            Exit Sub
                        End If

                        '退職情報があるかチェック
                        strSQL = "SELECT 自勤務期間,至勤務期間 FROM T_勤務情報 WHERE 内部番号 = " & gstr内部番号 & " AND 退職フラグ <> 0 order by 至勤務期間 "
                        ' At least one T_勤務情報 row with 退職フラグ <> 0 is required. If this Exit Sub is
                        ' taken, the Finally below still disposes Rs.
                        Rs = db.Query(strSQL)
                        If Rs.Rows.Count = 0 Then
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "当団員の退職歴がありません。登録内容を確認して下さい。"
                            Exit Sub
                        End If

                        '自勤務年月日
                        gstr自勤務年月日 = ""
                        '明細番号
                        gint明細番号 = CType(pfgrd_勤務情報.RowCount, Short)

                        'フォームの呼び出し
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        ' Before this dialog opens, gstr自勤務年月日 is cleared and gint明細番号 is set to
                        ' the 勤務 grid's row count, converted to Short.
                        frm2023支給情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_新規_Click", True, "")
                        End If
                        '支給情報一覧表の再表示
                        Call fs_支給情報表示(db)

                End Select
            Catch ex As Exception
                Throw ex
            Finally
                If Rs IsNot Nothing Then Rs.Dispose()
                Rs = Nothing
            End Try
            '仮登録の時は団員情報をクリアする
            If gbln仮登録 = True Then
                ' Reached only after one of the three dialog paths completes; every validation or
                ' cancel exit leaves the method earlier. When gbln仮登録 is True, all period and
                ' base-rank boxes are blanked.
                imtxt_勤務年.Text = ""
                imtxt_勤務月.Text = ""
                imtxt_除算年.Text = ""
                imtxt_除算月.Text = ""
                imtxt_基礎勤務年.Text = ""
                imtxt_基礎勤務月.Text = ""
                imtxt_基礎階級.Text = ""
            End If
        Catch ex As Exception
            ' Me.Enabled is restored here because this handler has no Finally that does it.
            Me.Enabled = True
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            TopMost = True
            TopMost = False
        End Try
    End Sub
#End Region  '新規ボタンクリック

#Region "選択ボタンクリック"
    ''' <summary>
    ''' Mirrors cmd_新規_Click, but works on the selected row of the chosen grid and sets gbln新規 to
    ''' False. Each case requires at least one selected row and uses the first selected one by
    ''' index.
    ''' </summary>
    Private Sub cmd_選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_選択_1.Click, _cmd_選択_2.Click, _cmd_選択_0.Click
        Dim intIndex As Integer
        Dim iRec As Integer, iRec2 As Integer
        Dim strSQL As String
        Dim Rs As DataTable = Nothing
        Try
            Call gs_変更灰色(Me)
            'メッセージの表示
            lbl_メッセージ.Text = ""
            Select Case DirectCast(eventSender, Control).Name
                Case _cmd_選択_0.Name                '勤務情報
                    intIndex = 0
                Case _cmd_選択_1.Name                '除算情報
                    intIndex = 1
                Case _cmd_選択_2.Name                '支給情報
                    intIndex = 2
            End Select
            '新規フラグ
            gbln新規 = False
            Try
                If db Is Nothing Then
                    '定義ファイルの作成
                    db = New MdbAccess
                    ''消防団接続
                    If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                        Call gs_システムエラー処理(lbl_処理名.Text, "cmd_選択_Click", True, "")
                    End If
                End If
                Select Case intIndex
                    Case 0              '勤務
                        If pfgrd_勤務情報.SelectedRows.Count < 1 Then
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "行を選択して下さい。"
                            Exit Sub
                        End If
                        '選択されたレコード取得
                        Dim iRecNo As Integer
                        ' A linear scan stops at the lowest-indexed selected row. The SelectedRows
                        ' check above means the loop always finds a row before it ends.
                        For iRecNo = 0 To pfgrd_勤務情報.RowCount - 1
                            If pfgrd_勤務情報.Rows(iRecNo).Selected = True Then
                                Exit For
                            End If
                        Next

                        '退職の場合
                        If iRecNo = 0 Then
                            ' Unlike the new path, which reads the last row, gbln退職 here follows
                            ' the 退職 column of the row just before the selection. The first row is
                            ' always False.
                            gbln退職 = False
                        ElseIf pfgrd_勤務情報.Item("退職", iRecNo - 1).Value = False Then
                            gbln退職 = False
                        Else
                            gbln退職 = True
                        End If

                        gstr自勤務年月日 = pfgrd_勤務情報.Item("自勤務期間", iRecNo).Value
                        '支給情報から団員の情報を取得
                        strSQL = "SELECT MAX(T_支給情報.自勤務年月日) AS 勤務 " & _
                        " FROM T_支給情報 " & _
                        " WHERE T_支給情報.内部番号 = " & gstr内部番号
                        ' MAX(自勤務年月日) from T_支給情報 is compared with the selected row's start date.
                        ' When the selection is on or before that date, the user is asked to
                        ' confirm, with No as the default; No disposes Rs and leaves.
                        Rs = db.Query(strSQL)
                        '対象の団員を取得
                        If Rs.Rows.Count <> 0 Then
                            If IsDBNullEx(Rs.Rows(0)("勤務")) = False Then
                                ' The query value goes through JpnFormat before CDate, so both
                                ' sides are compared as dates rather than as strings.
                                If CDate(gstr自勤務年月日) <= CDate(JpnFormat(Rs.Rows(0)("勤務"), "yyyy/MM/dd", "gee/MM/dd")) Then
                                    iRec = MsgBox("支給情報が存在しますが、処理を続けますか？",
                                                    MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                                        "新退職報償金システム")
                                    If iRec = MsgBoxResult.No Then
                                        If Rs IsNot Nothing Then Rs.Dispose()
                                        Rs = Nothing
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If

                        If Rs IsNot Nothing Then Rs.Dispose()
                        Rs = Nothing

                        '銀杯情報の退避
                        Call fs_銀杯情報退避()

                        'フォームの呼び出し
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        ' 銀杯 values are put aside before the dialog. On return, the 勤務 grid, the
                        ' 支給 grid and the 銀杯 display are all reloaded, and the selection is
                        ' cleared so that a later click must choose a row again.
                        frm2021勤務情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_選択_Click", True, "")
                        End If
                        '勤務情報一覧表の再表示
                        Call fs_勤務情報表示(db)

                        '支給情報一覧表の再表示
                        Call fs_支給情報表示(db)

                        '銀杯情報の再表示
                        Call fs_銀杯情報表示2(db)

                        'セルの選択状態をクリア
                        pfgrd_勤務情報.subClearSelection()

                    Case 1              '除算
                        If pfgrd_除算情報.SelectedRows.Count < 1 Then
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "行を選択して下さい。"
                            Exit Sub
                        End If

                        '選択されたレコード取得
                        For iRec2 = 0 To pfgrd_除算情報.RowCount - 1
                            If pfgrd_除算情報.Rows(iRec2).Selected Then
                                Exit For
                            End If
                        Next

                        gstr自除算年月日 = pfgrd_除算情報.Item("自除算期間", iRec2).Value
                        '支給情報から団員の情報を取得
                        strSQL = "SELECT distinct T_勤務情報.至勤務期間,T_支給情報.自勤務年月日 AS 除算" & _
                        " FROM T_支給情報,T_勤務情報" & _
                        " WHERE T_支給情報.内部番号 = " & gstr内部番号 & _
                        " AND T_支給情報.内部番号 = T_勤務情報.内部番号 " & _
                        " AND T_支給情報.自勤務年月日 = T_勤務情報.自勤務期間" & _
                        " ORDER BY T_支給情報.自勤務年月日 DESC"
                        ' Joins each 支給 row to the 勤務 row with the same start date, newest first,
                        ' so Rows(0) carries the latest paid period's 至勤務期間. The selected 除算 start
                        ' date is compared with that end date.
                        Rs = db.Query(strSQL)

                        '対象の団員を取得
                        If Rs.Rows.Count <> 0 Then
                            If IsDBNullEx(Rs.Rows(0)("除算")) = False Then
                                If CDate(CStr(pfgrd_除算情報.Item("自除算期間", iRec2).Value)) <= CDate(JpnFormat(Rs.Rows(0)("至勤務期間"), "yyyy/MM/dd", "gee/MM/dd")) Then
                                    iRec = MsgBox("支給情報が存在しますが、処理を続けますか？",
                                                    MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo,
                                                        "新退職報償金システム")
                                    If iRec = MsgBoxResult.No Then
                                        If Rs IsNot Nothing Then Rs.Dispose()
                                        Rs = Nothing
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If

                        If Rs IsNot Nothing Then Rs.Dispose()
                        Rs = Nothing

                        ' Unlike the 勤務 case, nothing is put aside before this dialog, and only
                        ' the 除算 grid is reloaded afterwards.
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        frm2022除算情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_選択_Click", True, "")
                        End If
                        '除算情報一覧表の再表示
                        Call fs_除算情報表示(db)

                        'セルの選択状態をクリア
                        pfgrd_除算情報.subClearSelection()

                    Case 2              '支給
                        If pfgrd_支給情報.SelectedRows.Count < 1 Then
                            Call gs_変更赤色(Me)
                            lbl_メッセージ.Text = "行を選択して下さい。"
                            Exit Sub
                        End If

                        '選択されたレコード取得
                        For iRec2 = 0 To pfgrd_支給情報.RowCount - 1
                            If pfgrd_支給情報.Rows(iRec2).Selected = True Then
                                Exit For
                            End If
                        Next
                        ' Both globals come straight from the selected 支給 row. 明細番号 is converted
                        ' to Integer first and then narrowed to Short.
                        gstr自勤務年月日 = pfgrd_支給情報.Item("自勤務年月日", iRec2).Value
                        gint明細番号 = CType(CType(pfgrd_支給情報.Item("明細番号", iRec2).Value, Integer), Short)

                        'フォームの呼び出し
                        If db Is Nothing = False Then
                            db.DisConnect()
                            db = Nothing
                        End If
                        frm2023支給情報.ShowDialog()

                        '定義ファイルの作成
                        db = New MdbAccess
                        ''消防団接続
                        If db.ConnectCurrentDB(gstr消防団DB名称) = False Then
                            Call gs_システムエラー処理(lbl_処理名.Text, "cmd_選択_Click", True, "")
                        End If
                        '支給情報一覧表の再表示
                        Call fs_支給情報表示(db)

                        'セルの選択状態をクリア
                        pfgrd_支給情報.subClearSelection()

                End Select
            Catch ex As Exception
                ' Rethrown so that the outer Catch reports it, after the Finally has disposed Rs.
                Throw ex
            Finally
                If Rs IsNot Nothing Then Rs.Dispose()
                Rs = Nothing
            End Try
            '仮登録の時は団員情報をクリアする
            If gbln仮登録 = True Then
                ' Same rule as the new handler: after a completed dialog path, the period and
                ' base-rank boxes are blanked while gbln仮登録 is True.
                imtxt_勤務年.Text = ""
                imtxt_勤務月.Text = ""
                imtxt_除算年.Text = ""
                imtxt_除算月.Text = ""
                imtxt_基礎勤務年.Text = ""
                imtxt_基礎勤務月.Text = ""
                imtxt_基礎階級.Text = ""
            End If
        Catch ex As Exception
            Me.Enabled = True
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        Finally
            ' Brings the form back to the front after the modal dialog by raising TopMost and
            ' lowering it again at once.
            TopMost = True
            TopMost = False
        End Try

    End Sub
#End Region

End Class
