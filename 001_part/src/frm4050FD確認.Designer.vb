<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm4050FD確認
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmd_FD以外表示 As System.Windows.Forms.Button
	Public WithEvents usr_ドライブ As 請求システム.usr_ドライブ
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_FD表示 As System.Windows.Forms.Button
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents lbl_団体名 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents lbl_請求人数 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents lbl_請求金額 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents lbl_証明年月日 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents lbl_請求年月日 As System.Windows.Forms.Label
	Public WithEvents lbl_作成日 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents Fra_内容 As System.Windows.Forms.GroupBox
	Public WithEvents _Label1_14 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	Public dlg_ファイル参照Open As System.Windows.Forms.OpenFileDialog
	Public dlg_ファイル参照Save As System.Windows.Forms.SaveFileDialog
	Public dlg_ファイル参照Font As System.Windows.Forms.FontDialog
	Public dlg_ファイル参照Color As System.Windows.Forms.ColorDialog
	Public dlg_ファイル参照Print As System.Windows.Forms.PrintDialog
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm4050FD確認))
		Me.dlg_ファイル参照Open = New System.Windows.Forms.OpenFileDialog
		Me.dlg_ファイル参照Save = New System.Windows.Forms.SaveFileDialog
		Me.dlg_ファイル参照Font = New System.Windows.Forms.FontDialog
		Me.dlg_ファイル参照Color = New System.Windows.Forms.ColorDialog
		Me.dlg_ファイル参照Print = New System.Windows.Forms.PrintDialog
		Me.cmd_FD以外表示 = New System.Windows.Forms.Button
		Me.usr_ドライブ = New 請求システム.usr_ドライブ
		Me.cmd_メインメニュー = New System.Windows.Forms.Button
		Me.cmd_FD表示 = New System.Windows.Forms.Button
		Me.Fra_内容 = New System.Windows.Forms.GroupBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.lbl_団体名 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me.lbl_請求人数 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me.lbl_請求金額 = New System.Windows.Forms.Label
		Me._Label1_7 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me.lbl_証明年月日 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me.lbl_請求年月日 = New System.Windows.Forms.Label
		Me.lbl_作成日 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_14 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me.Fra_内容.SuspendLayout()
		Me.SuspendLayout()
		'
		'dlg_ファイル参照Open
		'
		Me.dlg_ファイル参照Open.Title = "ファイル選択"
		'
		'cmd_FD以外表示
		'
		Me.cmd_FD以外表示.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_FD以外表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_FD以外表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_FD以外表示.Image = CType(resources.GetObject("cmd_FD以外表示.Image"), System.Drawing.Image)
		Me.cmd_FD以外表示.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_FD以外表示.Location = New System.Drawing.Point(280, 32)
		Me.cmd_FD以外表示.Name = "cmd_FD以外表示"
		Me.cmd_FD以外表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_FD以外表示.Size = New System.Drawing.Size(89, 57)
		Me.cmd_FD以外表示.TabIndex = 2
		Me.cmd_FD以外表示.Text = "ＣＤ表示"
		Me.cmd_FD以外表示.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_FD以外表示.UseVisualStyleBackColor = False
		'
		'usr_ドライブ
		'
		Me.usr_ドライブ.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.usr_ドライブ.Location = New System.Drawing.Point(120, 32)
		Me.usr_ドライブ.Name = "usr_ドライブ"
		Me.usr_ドライブ.Size = New System.Drawing.Size(53, 20)
		Me.usr_ドライブ.TabIndex = 0
		'
		'cmd_メインメニュー
		'
		Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
		Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_メインメニュー.Location = New System.Drawing.Point(424, 288)
		Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
		Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_メインメニュー.TabIndex = 3
		Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
		Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_メインメニュー.UseVisualStyleBackColor = False
		'
		'cmd_FD表示
		'
		Me.cmd_FD表示.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_FD表示.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_FD表示.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_FD表示.Image = CType(resources.GetObject("cmd_FD表示.Image"), System.Drawing.Image)
		Me.cmd_FD表示.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_FD表示.Location = New System.Drawing.Point(180, 32)
		Me.cmd_FD表示.Name = "cmd_FD表示"
		Me.cmd_FD表示.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_FD表示.Size = New System.Drawing.Size(89, 57)
		Me.cmd_FD表示.TabIndex = 1
		Me.cmd_FD表示.Text = "ＦＤ表示"
		Me.cmd_FD表示.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_FD表示.UseVisualStyleBackColor = False
		'
		'Fra_内容
		'
		Me.Fra_内容.BackColor = System.Drawing.SystemColors.Control
		Me.Fra_内容.Controls.Add(Me._Label1_0)
		Me.Fra_内容.Controls.Add(Me.lbl_団体名)
		Me.Fra_内容.Controls.Add(Me._Label1_2)
		Me.Fra_内容.Controls.Add(Me.lbl_請求人数)
		Me.Fra_内容.Controls.Add(Me._Label1_9)
		Me.Fra_内容.Controls.Add(Me.lbl_請求金額)
		Me.Fra_内容.Controls.Add(Me._Label1_7)
		Me.Fra_内容.Controls.Add(Me._Label1_6)
		Me.Fra_内容.Controls.Add(Me.lbl_証明年月日)
		Me.Fra_内容.Controls.Add(Me._Label1_4)
		Me.Fra_内容.Controls.Add(Me.lbl_請求年月日)
		Me.Fra_内容.Controls.Add(Me.lbl_作成日)
		Me.Fra_内容.Controls.Add(Me._Label1_1)
		Me.Fra_内容.Controls.Add(Me._Label1_10)
		Me.Fra_内容.Controls.Add(Me._Label1_11)
		Me.Fra_内容.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Fra_内容.Location = New System.Drawing.Point(8, 96)
		Me.Fra_内容.Name = "Fra_内容"
		Me.Fra_内容.Padding = New System.Windows.Forms.Padding(0)
		Me.Fra_内容.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Fra_内容.Size = New System.Drawing.Size(505, 185)
		Me.Fra_内容.TabIndex = 6
		Me.Fra_内容.TabStop = False
		Me.Fra_内容.Text = "内容"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(172, 158)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(225, 17)
		Me._Label1_0.TabIndex = 23
		Me._Label1_0.Text = "直接払い用の口座・住所情報あり"
		'
		'lbl_団体名
		'
		Me.lbl_団体名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_団体名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_団体名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_団体名.Location = New System.Drawing.Point(132, 16)
		Me.lbl_団体名.Name = "lbl_団体名"
		Me.lbl_団体名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_団体名.Size = New System.Drawing.Size(365, 17)
		Me.lbl_団体名.TabIndex = 20
		Me.lbl_団体名.Text = "××××５××××０××××５××××０××××５"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(64, 16)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(57, 17)
		Me._Label1_2.TabIndex = 19
		Me._Label1_2.Text = "団体名"
		'
		'lbl_請求人数
		'
		Me.lbl_請求人数.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_請求人数.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_請求人数.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_請求人数.Location = New System.Drawing.Point(172, 136)
		Me.lbl_請求人数.Name = "lbl_請求人数"
		Me.lbl_請求人数.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_請求人数.Size = New System.Drawing.Size(73, 17)
		Me.lbl_請求人数.TabIndex = 18
		Me.lbl_請求人数.Text = "9,999"
		Me.lbl_請求人数.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(64, 136)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(95, 17)
		Me._Label1_9.TabIndex = 17
		Me._Label1_9.Text = "請求人数"
		'
		'lbl_請求金額
		'
		Me.lbl_請求金額.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_請求金額.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_請求金額.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_請求金額.Location = New System.Drawing.Point(172, 112)
		Me.lbl_請求金額.Name = "lbl_請求金額"
		Me.lbl_請求金額.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_請求金額.Size = New System.Drawing.Size(73, 17)
		Me.lbl_請求金額.TabIndex = 16
		Me.lbl_請求金額.Text = "999,999"
		Me.lbl_請求金額.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(64, 112)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(95, 17)
		Me._Label1_7.TabIndex = 15
		Me._Label1_7.Text = "請求金額合計"
		'
		'_Label1_6
		'
		Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_6.Location = New System.Drawing.Point(64, 88)
		Me._Label1_6.Name = "_Label1_6"
		Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_6.Size = New System.Drawing.Size(80, 17)
		Me._Label1_6.TabIndex = 14
		Me._Label1_6.Text = "証明年月日"
		'
		'lbl_証明年月日
		'
		Me.lbl_証明年月日.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_証明年月日.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_証明年月日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_証明年月日.Location = New System.Drawing.Point(172, 88)
		Me.lbl_証明年月日.Name = "lbl_証明年月日"
		Me.lbl_証明年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_証明年月日.Size = New System.Drawing.Size(73, 17)
		Me.lbl_証明年月日.TabIndex = 13
		Me.lbl_証明年月日.Text = "H99/99/99"
		Me.lbl_証明年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(64, 64)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(80, 17)
		Me._Label1_4.TabIndex = 12
		Me._Label1_4.Text = "請求年月日"
		'
		'lbl_請求年月日
		'
		Me.lbl_請求年月日.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_請求年月日.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_請求年月日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_請求年月日.Location = New System.Drawing.Point(172, 64)
		Me.lbl_請求年月日.Name = "lbl_請求年月日"
		Me.lbl_請求年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_請求年月日.Size = New System.Drawing.Size(73, 17)
		Me.lbl_請求年月日.TabIndex = 11
		Me.lbl_請求年月日.Text = "H99/99/99"
		Me.lbl_請求年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbl_作成日
		'
		Me.lbl_作成日.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_作成日.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_作成日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_作成日.Location = New System.Drawing.Point(64, 40)
		Me.lbl_作成日.Name = "lbl_作成日"
		Me.lbl_作成日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_作成日.Size = New System.Drawing.Size(80, 17)
		Me.lbl_作成日.TabIndex = 10
		Me.lbl_作成日.Text = "H99/99/99"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(146, 40)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(129, 17)
		Me._Label1_1.TabIndex = 9
		Me._Label1_1.Text = "作成分 請求データ"
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(252, 112)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(41, 25)
		Me._Label1_10.TabIndex = 8
		Me._Label1_10.Text = "千円"
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(252, 136)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(33, 17)
		Me._Label1_11.TabIndex = 7
		Me._Label1_11.Text = "名"
		'
		'_Label1_14
		'
		Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_14.Location = New System.Drawing.Point(16, 32)
		Me._Label1_14.Name = "_Label1_14"
		Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_14.Size = New System.Drawing.Size(97, 17)
		Me._Label1_14.TabIndex = 21
		Me._Label1_14.Text = "ドライブ選択"
		'
		'lbl_消防団名
		'
		Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_消防団名.Location = New System.Drawing.Point(302, 0)
		Me.lbl_消防団名.Name = "lbl_消防団名"
		Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
		Me.lbl_消防団名.TabIndex = 5
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbl_処理名
		'
		Me.lbl_処理名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_処理名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_処理名.Location = New System.Drawing.Point(0, 0)
		Me.lbl_処理名.Name = "lbl_処理名"
		Me.lbl_処理名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_処理名.Size = New System.Drawing.Size(303, 17)
		Me.lbl_処理名.TabIndex = 4
		Me.lbl_処理名.Text = "4.5　ＦＤ･ＣＤ内容確認"
		Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbl_メッセージ
		'
		Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 352)
		Me.lbl_メッセージ.Name = "lbl_メッセージ"
		Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_メッセージ.Size = New System.Drawing.Size(521, 17)
		Me.lbl_メッセージ.TabIndex = 3
		Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
		'
		'frm4050FD確認
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(Me.cmd_FD以外表示)
		Me.Controls.Add(Me.usr_ドライブ)
		Me.Controls.Add(Me.cmd_メインメニュー)
		Me.Controls.Add(Me.cmd_FD表示)
		Me.Controls.Add(Me.Fra_内容)
		Me.Controls.Add(Me._Label1_14)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(149, 190)
		Me.MaximizeBox = False
		Me.Name = "frm4050FD確認"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.Fra_内容.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
