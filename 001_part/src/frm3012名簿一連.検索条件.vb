Option Strict Off
Option Explicit On
#Disable Warning BC42105 ' この関数ではすべての制御パスで値が返されるとは限りません
#Disable Warning BC42126 ' この関数ではすべての制御パスで値が返されるとは限りません
Imports VB = Microsoft.VisualBasic
Partial Friend Class frm3012名簿一連
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Passes every key to the shared hard copy routine, which decides from the key whether to act.
	''' </summary>
	Private Sub frm3012名簿一連_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		
		'------------------------------------------------------------------------------------
		'   機能 : F12キーが押された時にハードコピーまたはプレビューを印字する
		'------------------------------------------------------------------------------------
		
		'-- ハードコピーをとる(F12)
		Try
			gs_ハードコピー処理(eventArgs)
			
		Catch ex As Exception
			' The failing method's name and the screen title are passed so the error report shows
			' where it happened. The False argument is passed the same way in every handler on
			' this screen.
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Switches the screen between search mode (True) and result mode (False). In search mode every
	''' condition, the sort list, the move buttons and Search are usable, while select all, clear
	''' all and file output are not. Result mode is the exact reverse, so each control added to one
	''' branch needs the opposite value in the other.
	''' </summary>
	Private Sub fs_ENABLED(ByRef cbln判定 As Boolean)
		
		'********************************************************************
		'*  処理概要 : 検索項目(カレント)の活性状態を設定する
		'*  パラメタ : cbln判定 True:活性スル False:活性シナイ
		'*  備考     :
		'********************************************************************
		
		Try
			If cbln判定 = True Then
				
				'UPGRADE_WARNING: コントロール 基準日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imdte_基準日.Enabled = True
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_0.Enabled = True
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_1.Enabled = True
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_2.Enabled = True
				'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imtxt_団員番号_0.Enabled = True
				'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imtxt_団員番号_1.Enabled = True
				cbo_所属.Enabled = True
				'UPGRADE_WARNING: コントロール カナ のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imtxt_カナ.Enabled = True
				'UPGRADE_WARNING: コントロール メモ のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imtxt_メモ.Enabled = True
				'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imdte_退職年月日_0.Enabled = True
				'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imdte_退職年月日_1.Enabled = True
				lst_ソート.Enabled = True
				'UPGRADE_WARNING: コントロール 移動 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_cmd_移動_0.Enabled = True
				'UPGRADE_WARNING: コントロール 移動 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_cmd_移動_1.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_0.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_1.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_2.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_3.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_4.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_5.Enabled = True
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_6.Enabled = True
				cmd_検索.Enabled = True
				' Selection and export stay off in search mode, so no output is attempted before a
				' search has filled the grid.
				cmd_全選択.Enabled = False
				cmd_全解除.Enabled = False
				cmd_ファイル出力.Enabled = False
				
			Else
				'UPGRADE_WARNING: コントロール 基準日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imdte_基準日.Enabled = False
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_0.Enabled = False
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_1.Enabled = False
				'UPGRADE_WARNING: コントロール 状態 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_opt_状態_2.Enabled = False
				'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imtxt_団員番号_0.Enabled = False
				'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imtxt_団員番号_1.Enabled = False
				cbo_所属.Enabled = False
				'UPGRADE_WARNING: コントロール カナ のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imtxt_カナ.Enabled = False
				'UPGRADE_WARNING: コントロール メモ のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				imtxt_メモ.Enabled = False
				'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imdte_退職年月日_0.Enabled = False
				'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_imdte_退職年月日_1.Enabled = False
				lst_ソート.Enabled = False
				'UPGRADE_WARNING: コントロール 移動 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_cmd_移動_0.Enabled = False
				'UPGRADE_WARNING: コントロール 移動 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_cmd_移動_1.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_0.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_1.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_2.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_3.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_4.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_5.Enabled = False
				'UPGRADE_WARNING: コントロール 検索 のプロパティ Enabled に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
				_chk_検索_6.Enabled = False
				' Once results are shown, the conditions are locked so the grid always matches the
				' conditions used to fill it.
				cmd_検索.Enabled = False
				cmd_全選択.Enabled = True
				cmd_全解除.Enabled = True
				cmd_ファイル出力.Enabled = True
				
			End If
			
		Catch ex As Exception
			
			' Errors are passed to the caller, which reports them through its own handler, as
			' cmd_クリア_Click does.
			Throw ex
		End Try
		
	End Sub
	
	''' <summary>
	''' Handles all seven search check boxes. Each box shows or hides the inputs for its own
	''' condition, so hidden inputs are not shown while a box is unchecked.
	''' </summary>
	Private Sub chk_検索_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _chk_検索_0.CheckStateChanged, _chk_検索_1.CheckStateChanged, _chk_検索_2.CheckStateChanged, _chk_検索_3.CheckStateChanged, _chk_検索_4.CheckStateChanged, _chk_検索_5.CheckStateChanged, _chk_検索_6.CheckStateChanged
		' An Integer starts at 0, so a sender whose name matches none of the seven boxes falls
		' into case 0, which only re-applies the state of _chk_検索_0.
		Dim Index As Integer
		
		Try
			Dim strName As String = CType(eventSender, System.Windows.Forms.Control).Name
			' The sender is matched by control name, so each of the seven boxes needs a distinct
			' Name for its index to be found.
			If strName = _chk_検索_0.Name Then
				Index = 0
			ElseIf strName = _chk_検索_1.Name Then
				Index = 1
			ElseIf strName = _chk_検索_2.Name Then
				Index = 2
			ElseIf strName = _chk_検索_3.Name Then
				Index = 3
			ElseIf strName = _chk_検索_4.Name Then
				Index = 4
			ElseIf strName = _chk_検索_5.Name Then
				Index = 5
			ElseIf strName = _chk_検索_6.Name Then
				Index = 6
			End If
			
			' No case handles 3 or 6, so those two boxes change no visibility here.
			Select Case Index
				Case 0 '団員番号
					Select Case _chk_検索_0.CheckState
						Case System.Windows.Forms.CheckState.Unchecked
							'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imtxt_団員番号_0.Visible = False
							'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imtxt_団員番号_1.Visible = False
							lbl_団員番号.Visible = False
						' Any state other than Unchecked, including Indeterminate, shows the
						' inputs.
						Case Else
							'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imtxt_団員番号_0.Visible = True
							'UPGRADE_WARNING: コントロール 団員番号 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imtxt_団員番号_1.Visible = True
							lbl_団員番号.Visible = True
							' Focus moves to the first input only when the box is checked, so the
							' user can type the condition right away.
							_imtxt_団員番号_0.Focus()
					End Select
				Case 1 '所属
					Select Case _chk_検索_1.CheckState
						Case System.Windows.Forms.CheckState.Unchecked
							cbo_所属.Visible = False
						' Unlike the other conditions, the affiliation list is shown without
						' taking focus.
						Case Else
							cbo_所属.Visible = True
					End Select
				Case 2 'カナ
					Select Case _chk_検索_2.CheckState
						Case System.Windows.Forms.CheckState.Unchecked
							'UPGRADE_WARNING: コントロール カナ のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							imtxt_カナ.Visible = False
						Case Else
							'UPGRADE_WARNING: コントロール カナ のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							imtxt_カナ.Visible = True
							imtxt_カナ.Focus()
					End Select
				Case 4 'メモ
					Select Case _chk_検索_4.CheckState
						Case System.Windows.Forms.CheckState.Unchecked
							'UPGRADE_WARNING: コントロール メモ のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							imtxt_メモ.Visible = False
						Case Else
							'UPGRADE_WARNING: コントロール メモ のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							imtxt_メモ.Visible = True
							imtxt_メモ.Focus()
					End Select
				Case 5 '退職年月日
					Select Case _chk_検索_5.CheckState
						Case System.Windows.Forms.CheckState.Unchecked
							'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imdte_退職年月日_0.Visible = False
							'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imdte_退職年月日_1.Visible = False
							lbl_退職年月日.Visible = False
						Case Else
							'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imdte_退職年月日_0.Visible = True
							'UPGRADE_WARNING: コントロール 退職年月日 のプロパティ Visible に新しい値を割り当てると、新しい値に基づいてコントロール配列のインデックス付けが必要になる場合があります。 をクリックしてください。
							_imdte_退職年月日_1.Visible = True
							lbl_退職年月日.Visible = True
							_imdte_退職年月日_0.Focus()
					End Select
			End Select
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Returns the screen to its starting state: the grid is emptied and the conditions become
	''' editable again.
	''' </summary>
	Private Sub cmd_クリア_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_クリア.Click
		
		'********************************************************************************
		'*  処理概要 : トランザクション画面(TX)の項目をクリアする
		'*  備考     :
		'********************************************************************************
		
		Try
			
			'-- クリア処理
			pfgrd_個人別名簿.subClearItems()
			pfgrd_個人別名簿.ReDraw(True)
			gs_変更灰色(Me)
			lbl_メッセージ.Text = ""
			
			' This must come last so the screen ends in search mode, with file output disabled
			' until a new search is made.
			Call fs_ENABLED(True)
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
	
	''' <summary>
	''' Leaves this screen for the main menu.
	''' </summary>
	Private Sub cmd_メインメニュー_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_メインメニュー.Click
		Try
			
			'-- メインメニューに戻る
			frm1000メインメニュー.Show()
			
			' The menu is shown before Close, so a window stays open throughout the switch.
			Me.Close()
			
		Catch ex As Exception
			gs_システムエラー処理(lbl_処理名.Text, ex.TargetSite.Name, False, "")
			
		End Try
	End Sub
End Class
