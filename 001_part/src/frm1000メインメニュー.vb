''' <summary>
''' Main menu form that sends the user on to the other screens of the application. One click handler
''' serves all the numbered main buttons. It finds the pressed button by its control name, opens the
''' matching form, and then closes and disposes this menu. The exit and selection buttons use the
''' same show-then-close order. On load the form calls routines to centre it and build its header,
''' shows the version, and disables most main buttons when the global count and database-name
''' variables show no usable selection. A close request through the window's system menu is
''' intercepted in WndProc, so the form is left through its buttons.
''' </summary>
Friend Class frm1000メインメニュー

	Private Sub cmd_メイン_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_メイン_15.Click, _cmd_メイン_4.Click, _cmd_メイン_3.Click, _cmd_メイン_11.Click, _cmd_メイン_10.Click, _cmd_メイン_5.Click, _cmd_メイン_6.Click, _cmd_メイン_7.Click, _cmd_メイン_8.Click, _cmd_メイン_9.Click, _cmd_メイン_2.Click, _cmd_メイン_1.Click, _cmd_メイン_0.Click, _cmd_メイン_17.Click
        Dim sThis As String
		
		Try
			
			' The sender's Name picks the case, so each button in the Handles list needs a unique
			' name that matches one case below; any other name falls to Case Else.
			sThis = CType(eventSender, System.Windows.Forms.Control).Name
			
			Select Case sThis
					'--- 個人情報(新規) ---
                Case _cmd_メイン_0.Name

                    ' The global flag is cleared before Show, so the opened form already sees
                    ' False when its own load code runs.
                    gbln個人新規 = False
                    frm2010個人情報.Show()
                    '--- 階級情報 ---
                Case _cmd_メイン_1.Name ''--- 階級情報 ---

                    frm2020階級情報.Show()
                    '--- 表彰情報 ---
                Case _cmd_メイン_2.Name ''--- 表彰情報 ---

                    frm2030表彰情報.Show()
                    '--- 名簿等印刷 ---
                Case _cmd_メイン_3.Name ''--- 名簿等印刷 ---

                    frm3010名簿等メニュー.Show()
                    '--- 統計印刷 ---
                Case _cmd_メイン_4.Name ''--- 統計印刷 ---

                    frm3020統計印刷.Show()
                    '--- 請求データ作成 ---
                Case _cmd_メイン_5.Name ''--- 請求データ作成 ---

                    frm4010請求作成.Show()
                    '--- 請求ＦＤ作成 ---
                Case _cmd_メイン_6.Name ''--- 請求ＦＤ作成 ---

                    frm4020FD作成.Show()
                    '--- 請求取消 ---
                Case _cmd_メイン_7.Name ''--- 請求取消 ---

                    frm4030請求取消.Show()
                    '--- 差額請求 ---
                Case _cmd_メイン_8.Name
                    ' Only OK opens the difference-claim form; Cancel exits before the Close
                    ' below, so the menu stays open.
                    If MsgBox("ご注意！" & vbCr & "差額請求をする場合は、退職報償金支払請求書、個人別調書及び差額請求に関する理由書が必要です。" & vbCr & "なお、差額請求の操作手順は、" & vbCr & vbCr & "キャンセルボタンをクリック後メインメニューの階級情報→該当者を検索→消防団履歴等の誤記入部分を訂正入力（既支給分の支給情報が削除されていたらそれを再度手入力）→登録→メインメニュー→差額請求→ＯＫボタンクリック→該当者検索→選択→請求年月日入力→証明年月日入力→個人別調書＆請求書印刷" & vbCr & vbCr & "※操作手順をメモまたはハードコピーをお取りください。" & vbCr & vbCr & "よろしいですか？", vbOKCancel + vbQuestion, "新退職報償金システム") = MsgBoxResult.Ok Then
                        frm4040請求差額.Show()
                    Else
                        Exit Sub
                    End If
                    '--- ＦＤ確認 ---
                Case _cmd_メイン_9.Name ''--- ＦＤ確認 ---

                    frm4050FD確認.Show()
                    '--- 設定---
                Case _cmd_メイン_10.Name ''--- 設定 ---

                    frm6010設定メニュー.Show()
                    '--- 消防団情報追加---
                Case _cmd_メイン_11.Name

                    frm6020消防団追加.Show()
                    '--- パスワード変更
                Case _cmd_メイン_15.Name ''--- パスワード変更 ---

                    frm8010パスワード変更.Show()

                Case _cmd_メイン_17.Name ''--- データベース編集 ---

                    frm7010退避復元.Show()
                Case Else
                    ' An unrecognised sender returns without opening anything and without closing
                    ' the menu.
                    Exit Sub
            End Select

            ' This is reached only after a case has shown its form, so the new form is already
            ' open when this menu is closed and disposed.
            Me.Close()
            Me.Dispose()
		
		Catch ex As System.Exception
			
			' TargetSite.Name passes the name of the method where the exception was thrown, which
			' can be a called method rather than this handler.
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
		
	End Sub

    Private Sub cmd_終了_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_終了.Click
		
		Try
			
			Me.Close()
			Me.Dispose()
			
		Catch ex As System.Exception 
			
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
		
	End Sub

    Private Sub cmd_消防団選択_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_消防団選択.Click

        Try

            ' The selection form is opened before this menu closes, in the same order as in the
            ' main button handler.
            frm0010消防団選択.Show()

            Me.Close()
            Me.Dispose()

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    Private Sub frm1000メインメニュー_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Every key pressed on the form is passed on with its full KeyEventArgs, and any key
            ' filtering is left to the called routine.
            Call gs_ハードコピー処理(eventArgs)

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    Private Sub frm1000メインメニュー_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            '画面中央

            Call gs_センターフォーム(Me)

            'ヘッダー部作成

            Call gs_画面ヘッダー作成(Me)

            lbl_バージョン.Text = "Ver:" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision

            '消防団0なら全てボタン無効
            If glng消防団数 = 0 OrElse (glng消防団数 = 1 AndAlso gstr消防団DB名称 = "") Then

                ' This branch runs when glng消防団数 is 0, or 1 with gstr消防団DB名称 empty. It disables
                ' each Button whose name contains _cmd_メイン_, checking the top-level controls and
                ' the direct children of each GroupBox; buttons nested any deeper are not reached.
                For Each ob As System.Windows.Forms.Control In Me.Controls

                    If TypeName(ob) = "GroupBox" Then

                        For Each ob2 As System.Windows.Forms.Control In CType(ob, System.Windows.Forms.GroupBox).Controls

                            If ob2.Name.IndexOf("_cmd_メイン_") >= 0 Then
                                If TypeName(ob2) = "Button" Then
                                    ob2.Enabled = False
                                End If
                            End If
                        Next

                    End If

                    If ob.Name.IndexOf("_cmd_メイン_") >= 0 Then
                        If TypeName(ob) = "Button" Then
                            ob.Enabled = False
                        End If
                    End If

                Next

                ' Buttons 11 and 15 are re-enabled after the sweep, so they stay usable without a
                ' selection.
                _cmd_メイン_11.Enabled = True
                _cmd_メイン_15.Enabled = True

                '消防団が複数の場合
            ElseIf (glng消防団数 >= 2) And gstr消防団DB名称 = "" Then

                ' This branch runs when two or more are counted and no DB name is set, and it
                ' repeats the same sweep. When gstr消防団DB名称 is non-empty, neither branch runs and
                ' every button keeps its designer state.
                For Each ob As System.Windows.Forms.Control In Me.Controls

                    If TypeName(ob) = "GroupBox" Then

                        For Each ob2 As System.Windows.Forms.Control In CType(ob, System.Windows.Forms.GroupBox).Controls

                            If ob2.Name.IndexOf("_cmd_メイン_") >= 0 Then
                                If TypeName(ob2) = "Button" Then
                                    ob2.Enabled = False
                                End If
                            End If
                        Next

                    End If

                    If ob.Name.IndexOf("_cmd_メイン_") >= 0 Then
                        If TypeName(ob) = "Button" Then
                            ob.Enabled = False
                        End If
                    End If

                Next

                _cmd_メイン_11.Enabled = True
                ' The sweep never touches cmd_消防団選択 because its name lacks the _cmd_メイン_
                ' substring, so it is set explicitly here to allow a selection.
                cmd_消防団選択.Enabled = True
                _cmd_メイン_15.Enabled = True

            End If

        Catch ex As System.Exception

            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")

        End Try

    End Sub

    '=================================================================================================
    '
    ' 機能      : ウィンドウズメッセージのインターセプト関数
    '
    ' 返り値    : なし
    '
    ' 機能説明  : 指定されたウインドウズメッセージの前処理を実行。
    '             他のウィンドウズメッセージは、デフォルトの処理を実行
    '
    ' 備考      : 
    '
    ' 引き数    : ByRef m As System.Windows.Forms.Message - [in  ]メッセージの構造体型の変数
    '
    '=================================================================================================

    Protected Overrides Sub WndProc(ByRef m As Message)

        ' The low four bits of wParam are masked off before the compare because the system uses
        ' them internally; for example &HF061 becomes &HF060, which is SC_CLOSE. That message is
        ' not passed to MyBase.WndProc, so the title-bar close button and Alt+F4 do not close the
        ' form.
        If (m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE) Then

            '
            ' ----- (WM_SYSCOMMAND & SC_CLOSE) の場合、閉じるボタンの無効処理
            '

            ' コントロールの無効処理
            Call gs_変更灰色(Me)

            ' メッセージの表示
            Me.lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else
            '
            ' ----- その他
            '

            ' デフォルト処理
            MyBase.WndProc(m)

        End If

    End Sub

End Class
