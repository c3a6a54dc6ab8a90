' A settings menu form that sends the user either back to the main menu or to one of eight
' code-maintenance and bulk-conversion screens. Each navigation handler shows the target form
' first, then closes and disposes this menu, so only the new screen remains. Errors in the key,
' load and button handlers are reported through gs_システムエラー処理 with the screen title label and the
' failing method name. The window procedure blocks the system close command, so the buttons are
' the only way out.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class frm6010設定メニュー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form_KeyDownイベント
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub frm6010設定メニュー_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            gs_ハードコピー処理(eventArgs)
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' メインメニューボタンクリックイベント
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
        Try
            ' The target is shown before this form is closed and disposed, so a screen stays open
            ' during the switch.
            frm1000メインメニュー.Show()
            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' 設定メニューボタンクリックイベント
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub cmd_設定メニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmd_設定メニュー_0.Click, _cmd_設定メニュー_1.Click, _cmd_設定メニュー_2.Click, _cmd_設定メニュー_3.Click, _cmd_設定メニュー_4.Click, _cmd_設定メニュー_5.Click, _cmd_設定メニュー_6.Click, _cmd_設定メニュー_7.Click
        Try

            ' All eight buttons share this handler and are told apart by the sender's Name; e.g. a
            ' click on _cmd_設定メニュー_3 matches the fourth case and opens frm6014所属部門CD.
            Dim buf = CType(eventSender, Control).Name
            Select Case buf
                Case _cmd_設定メニュー_0.Name
                    frm6011初期CD.Show()
                Case _cmd_設定メニュー_1.Name
                    frm6012階級CD.Show()
                Case _cmd_設定メニュー_2.Name
                    frm6013表彰CD.Show()
                Case _cmd_設定メニュー_3.Name
                    frm6014所属部門CD.Show()
                Case _cmd_設定メニュー_4.Name
                    frm6015退職報償金CD.Show()
                Case _cmd_設定メニュー_5.Name
                    frm6016除算理由CD.Show()
                Case _cmd_設定メニュー_6.Name
                    frm6017住所一括変換.Show()
                Case _cmd_設定メニュー_7.Name
                    frm6018職業就業形態一括変換.Show()
                ' An unmatched sender returns here, skipping the close below, so the menu stays
                ' open.
                Case Else
                    Exit Sub
            End Select

            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub frm6010設定メニュー_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Centering and header setup run once on load; a failure is reported rather than
            ' raised.
            gs_センターフォーム(Me)
            gs_画面ヘッダー作成(Me)
        Catch ex As Exception
            gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
        End Try
    End Sub

    ''' <summary>
    ''' フォーム閉じるボタン使用不可（Windows API）
    ''' </summary>
    ''' <param name="m"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub WndProc(ByRef m As Message)

        Const WM_SYSCOMMAND As Int32 = &H112S
        Const SC_CLOSE As Int32 = &HF060

        ' Masking WParam with &HFFF0 clears the low four bits Windows uses internally, so e.g.
        ' &HF062 still equals SC_CLOSE.
        If m.Msg = WM_SYSCOMMAND AndAlso (m.WParam.ToInt32() And &HFFF0) = SC_CLOSE Then
            ' MyBase.WndProc is not called for this message, so the close is swallowed and the
            ' form stays open with an explanation.
            gs_変更灰色(Me)
            lbl_メッセージ.Text = "閉じるボタンは使用できません。"

        Else
            MyBase.WndProc(m)
        End If

    End Sub
End Class
