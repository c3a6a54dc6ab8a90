<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm3014請求書
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_名簿メニュー As System.Windows.Forms.Button
	Public WithEvents _cmd_印刷_1 As System.Windows.Forms.Button
	Public WithEvents _cmd_印刷_0 As System.Windows.Forms.Button
	Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
	Public WithEvents _opt_出力_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opt_出力_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents LBL_請求人数合計 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents LBL_請求金額合計 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents LBL_証明年月日 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents LBL_請求年月日 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents LBL_作成年月日 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3014請求書))
		Me.cmd_メインメニュー = New System.Windows.Forms.Button
		Me.cmd_名簿メニュー = New System.Windows.Forms.Button
		Me._cmd_印刷_1 = New System.Windows.Forms.Button
		Me._cmd_印刷_0 = New System.Windows.Forms.Button
		Me.chk_印刷日 = New System.Windows.Forms.CheckBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me._opt_出力_1 = New System.Windows.Forms.RadioButton
		Me._opt_出力_0 = New System.Windows.Forms.RadioButton
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me.LBL_請求人数合計 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me.LBL_請求金額合計 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_5 = New System.Windows.Forms.Label
		Me.LBL_証明年月日 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.LBL_請求年月日 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me.LBL_作成年月日 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me.Frame2.SuspendLayout()
		Me.SuspendLayout()
		Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
		Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_メインメニュー.Location = New System.Drawing.Point(424, 288)
		Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
		Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_メインメニュー.TabIndex = 6
		Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
		Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_メインメニュー.UseVisualStyleBackColor = False
		Me.cmd_名簿メニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_名簿メニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_名簿メニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_名簿メニュー.Image = CType(resources.GetObject("cmd_名簿メニュー.Image"), System.Drawing.Image)
		Me.cmd_名簿メニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_名簿メニュー.Location = New System.Drawing.Point(328, 288)
		Me.cmd_名簿メニュー.Name = "cmd_名簿メニュー"
		Me.cmd_名簿メニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_名簿メニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_名簿メニュー.TabIndex = 5
		Me.cmd_名簿メニュー.Text = "名簿ﾒﾆｭｰ"
		Me.cmd_名簿メニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_名簿メニュー.UseVisualStyleBackColor = False
		Me._cmd_印刷_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_印刷_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_印刷_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_印刷_1.Image = CType(resources.GetObject("_cmd_印刷_1.Image"), System.Drawing.Image)
		Me._cmd_印刷_1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me._cmd_印刷_1.Location = New System.Drawing.Point(8, 288)
		Me._cmd_印刷_1.Name = "_cmd_印刷_1"
		Me._cmd_印刷_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_印刷_1.Size = New System.Drawing.Size(89, 57)
		Me._cmd_印刷_1.TabIndex = 4
		Me._cmd_印刷_1.Text = "印  刷"
		Me._cmd_印刷_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me._cmd_印刷_1.UseVisualStyleBackColor = False
		Me._cmd_印刷_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_印刷_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_印刷_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_印刷_0.Image = CType(resources.GetObject("_cmd_印刷_0.Image"), System.Drawing.Image)
		Me._cmd_印刷_0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me._cmd_印刷_0.Location = New System.Drawing.Point(103, 288)
		Me._cmd_印刷_0.Name = "_cmd_印刷_0"
		Me._cmd_印刷_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_印刷_0.Size = New System.Drawing.Size(89, 57)
		Me._cmd_印刷_0.TabIndex = 3
		Me._cmd_印刷_0.Text = "プレビュー"
		Me._cmd_印刷_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me._cmd_印刷_0.UseVisualStyleBackColor = False
		Me._cmd_印刷_0.Visible = False
		Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
		Me.chk_印刷日.Checked = True
		Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk_印刷日.Location = New System.Drawing.Point(372, 32)
		Me.chk_印刷日.Name = "chk_印刷日"
		Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk_印刷日.Size = New System.Drawing.Size(145, 17)
		Me.chk_印刷日.TabIndex = 0
		Me.chk_印刷日.Text = "印刷日を印字する"
		Me.chk_印刷日.UseVisualStyleBackColor = False
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(_opt_出力_1)
		Me.Frame2.Controls.Add(_opt_出力_0)
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(88, 216)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(329, 41)
		Me.Frame2.TabIndex = 1
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "出力帳票"
		Me._opt_出力_1.BackColor = System.Drawing.SystemColors.Control
		Me._opt_出力_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._opt_出力_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._opt_出力_1.Location = New System.Drawing.Point(184, 16)
		Me._opt_出力_1.Name = "_opt_出力_1"
		Me._opt_出力_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._opt_出力_1.Size = New System.Drawing.Size(129, 17)
		Me._opt_出力_1.TabIndex = 2
		Me._opt_出力_1.TabStop = True
		Me._opt_出力_1.Text = "請求内訳書"
		Me._opt_出力_1.UseVisualStyleBackColor = False
		Me._opt_出力_0.BackColor = System.Drawing.SystemColors.Control
		Me._opt_出力_0.Checked = True
		Me._opt_出力_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._opt_出力_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._opt_出力_0.Location = New System.Drawing.Point(32, 16)
		Me._opt_出力_0.Name = "_opt_出力_0"
		Me._opt_出力_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._opt_出力_0.Size = New System.Drawing.Size(129, 17)
		Me._opt_出力_0.TabIndex = 1
		Me._opt_出力_0.TabStop = True
		Me._opt_出力_0.Text = "請求書"
		Me._opt_出力_0.UseVisualStyleBackColor = False
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(296, 144)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(33, 17)
		Me._Label1_11.TabIndex = 23
		Me._Label1_11.Text = "名"
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(296, 120)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(50, 17)
		Me._Label1_10.TabIndex = 22
		Me._Label1_10.Text = "千円"
		Me.LBL_請求人数合計.BackColor = System.Drawing.SystemColors.Control
		Me.LBL_請求人数合計.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBL_請求人数合計.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LBL_請求人数合計.Location = New System.Drawing.Point(224, 144)
		Me.LBL_請求人数合計.Name = "LBL_請求人数合計"
		Me.LBL_請求人数合計.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBL_請求人数合計.Size = New System.Drawing.Size(72, 17)
		Me.LBL_請求人数合計.TabIndex = 20
		Me.LBL_請求人数合計.Text = "9,999"
		Me.LBL_請求人数合計.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(136, 144)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(89, 17)
		Me._Label1_8.TabIndex = 19
		Me._Label1_8.Text = "請求人数"
		Me.LBL_請求金額合計.BackColor = System.Drawing.SystemColors.Control
		Me.LBL_請求金額合計.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBL_請求金額合計.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LBL_請求金額合計.Location = New System.Drawing.Point(224, 120)
		Me.LBL_請求金額合計.Name = "LBL_請求金額合計"
		Me.LBL_請求金額合計.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBL_請求金額合計.Size = New System.Drawing.Size(72, 17)
		Me.LBL_請求金額合計.TabIndex = 18
		Me.LBL_請求金額合計.Text = "999,999"
		Me.LBL_請求金額合計.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(136, 120)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(98, 17)
		Me._Label1_6.TabIndex = 17
		Me._Label1_6.Text = "請求金額合計"
		Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_5.Location = New System.Drawing.Point(136, 96)
		Me._Label1_5.Name = "_Label1_5"
		Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_5.Size = New System.Drawing.Size(89, 17)
		Me._Label1_5.TabIndex = 16
		Me._Label1_5.Text = "証明年月日"
		Me.LBL_証明年月日.BackColor = System.Drawing.SystemColors.Control
		Me.LBL_証明年月日.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBL_証明年月日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LBL_証明年月日.Location = New System.Drawing.Point(224, 96)
		Me.LBL_証明年月日.Name = "LBL_証明年月日"
		Me.LBL_証明年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBL_証明年月日.Size = New System.Drawing.Size(72, 17)
		Me.LBL_証明年月日.TabIndex = 15
		Me.LBL_証明年月日.Text = "H99/99/99"
		Me.LBL_証明年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(136, 72)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(89, 17)
		Me._Label1_3.TabIndex = 14
		Me._Label1_3.Text = "請求年月日"
		Me.LBL_請求年月日.BackColor = System.Drawing.SystemColors.Control
		Me.LBL_請求年月日.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBL_請求年月日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LBL_請求年月日.Location = New System.Drawing.Point(224, 72)
		Me.LBL_請求年月日.Name = "LBL_請求年月日"
		Me.LBL_請求年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBL_請求年月日.Size = New System.Drawing.Size(72, 17)
		Me.LBL_請求年月日.TabIndex = 13
		Me.LBL_請求年月日.Text = "H99/99/99"
		Me.LBL_請求年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(104, 168)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(297, 17)
		Me.Label3.TabIndex = 12
		Me.Label3.Text = "の請求書または請求内訳書を再印刷します。"
		Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 352)
		Me.lbl_メッセージ.Name = "lbl_メッセージ"
		Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_メッセージ.Size = New System.Drawing.Size(521, 17)
		Me.lbl_メッセージ.TabIndex = 11
		Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
		Me.lbl_処理名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_処理名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_処理名.Location = New System.Drawing.Point(0, 0)
		Me.lbl_処理名.Name = "lbl_処理名"
		Me.lbl_処理名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_処理名.Size = New System.Drawing.Size(303, 17)
		Me.lbl_処理名.TabIndex = 10
		Me.lbl_処理名.Text = "3.1.4　請求書・請求内訳書再印刷"
		Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_消防団名.Location = New System.Drawing.Point(302, 0)
		Me.lbl_消防団名.Name = "lbl_消防団名"
		Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
		Me.lbl_消防団名.TabIndex = 9
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LBL_作成年月日.BackColor = System.Drawing.SystemColors.Control
		Me.LBL_作成年月日.Cursor = System.Windows.Forms.Cursors.Default
		Me.LBL_作成年月日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LBL_作成年月日.Location = New System.Drawing.Point(88, 48)
		Me.LBL_作成年月日.Name = "LBL_作成年月日"
		Me.LBL_作成年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LBL_作成年月日.Size = New System.Drawing.Size(81, 17)
		Me.LBL_作成年月日.TabIndex = 8
		Me.LBL_作成年月日.Text = "H99/99/99"
		Me.LBL_作成年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(176, 48)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(137, 17)
		Me._Label1_1.TabIndex = 7
		Me._Label1_1.Text = "作成分 請求データ"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(cmd_メインメニュー)
		Me.Controls.Add(cmd_名簿メニュー)
		Me.Controls.Add(_cmd_印刷_1)
		Me.Controls.Add(_cmd_印刷_0)
		Me.Controls.Add(chk_印刷日)
		Me.Controls.Add(Frame2)
		Me.Controls.Add(_Label1_11)
		Me.Controls.Add(_Label1_10)
		Me.Controls.Add(LBL_請求人数合計)
		Me.Controls.Add(_Label1_8)
		Me.Controls.Add(LBL_請求金額合計)
		Me.Controls.Add(_Label1_6)
		Me.Controls.Add(_Label1_5)
		Me.Controls.Add(LBL_証明年月日)
		Me.Controls.Add(_Label1_3)
		Me.Controls.Add(LBL_請求年月日)
		Me.Controls.Add(Label3)
		Me.Controls.Add(lbl_メッセージ)
		Me.Controls.Add(lbl_処理名)
		Me.Controls.Add(lbl_消防団名)
		Me.Controls.Add(LBL_作成年月日)
		Me.Controls.Add(_Label1_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(190, 167)
		Me.MaximizeBox = False
		Me.Name = "frm3014請求書"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.Frame2.ResumeLayout(False)
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
