' Menu screen that opens one of eight roster-related screens or returns to the main menu. Each
' navigation shows the target form first, then closes and disposes this one. Key presses go to the
' hard-copy routine, and the window's close command is intercepted so the user must leave through
' a menu button. Any exception is reported through gs_システムエラー処理 with the screen title and the
' failing method's name.
Option Strict Off
Option Explicit On

Friend Class frm3010名簿等メニュー
	Inherits System.Windows.Forms.Form

    Private Sub frm3010名簿等メニュー_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every key press reaches this handler and is passed on unfiltered.
            Call gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
    ''' <summary>
    ''' One handler serves all eight buttons and picks the target form by the sender's control name.
    ''' </summary>
    Private Sub cmd_名簿メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_名簿メニュー_6.Click, _cmd_名簿メニュー_5.Click, _cmd_名簿メニュー_4.Click, _cmd_名簿メニュー_3.Click, _cmd_名簿メニュー_2.Click, _cmd_名簿メニュー_1.Click, _cmd_名簿メニュー_0.Click, _cmd_名簿メニュー_7.Click
        Dim strボタン名 As String
        Try
            strボタン名 = CType(eventSender, System.Windows.Forms.Control).Name
            Select Case strボタン名
                Case _cmd_名簿メニュー_0.Name
                    frm3011名簿在職.Show()
                Case _cmd_名簿メニュー_1.Name
                    frm3012名簿一連.Show()
                Case _cmd_名簿メニュー_2.Name
                    frm3013個人別調書.Show()
                Case _cmd_名簿メニュー_3.Name
                    frm3014請求書.Show()
                Case _cmd_名簿メニュー_4.Name
                    frm3015名簿推薦.Show()
                Case _cmd_名簿メニュー_5.Name
                    frm3016表彰候補者.Show()
                Case _cmd_名簿メニュー_6.Name
                    frm3017退職所得受給申告書.Show()
                Case _cmd_名簿メニュー_7.Name
                    frm3018源泉徴収票.Show()
                ' An unmatched name exits before Close, so this menu stays open.
                Case Else
                    Exit Sub
            End Select
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub
	
	Private Sub frm3010名簿等メニュー_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			
			'画面のサイズを設定
			Call gs_センターフォーム(Me)
			
			'タイトルをグローバル変数から設定する
			Call gs_画面ヘッダー作成(Me)
			
		Catch ex As Exception
			Call gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
		End Try
	End Sub
	
	Protected Overrides Sub WndProc(ByRef m As Message)
		Const WM_SYSCOMMAND As Integer = &H112S
		Const SC_CLOSE As Integer = &HF060
		' Windows uses the low four bits of wParam internally, so masking with &HFFF0 matches
		' SC_CLOSE from the title-bar button, system menu or Alt+F4.
		If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32 And &HFFF0) = SC_CLOSE Then
            ' The message is not passed to the base handler, so the form stays open.
            Call gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"
		Else
			MyBase.WndProc(m)
		End If
	End Sub
End Class
