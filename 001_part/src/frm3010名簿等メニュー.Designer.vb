<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm3010名簿等メニュー
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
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
	Public WithEvents _cmd_名簿メニュー_6 As System.Windows.Forms.Button
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_5 As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_4 As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_3 As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_2 As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_1 As System.Windows.Forms.Button
	Public WithEvents _cmd_名簿メニュー_0 As System.Windows.Forms.Button
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3010名簿等メニュー))
		Me._cmd_名簿メニュー_6 = New System.Windows.Forms.Button
		Me.cmd_メインメニュー = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_5 = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_4 = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_3 = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_2 = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_1 = New System.Windows.Forms.Button
		Me._cmd_名簿メニュー_0 = New System.Windows.Forms.Button
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me._cmd_名簿メニュー_7 = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'_cmd_名簿メニュー_6
		'
		Me._cmd_名簿メニュー_6.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_6.Location = New System.Drawing.Point(368, 256)
		Me._cmd_名簿メニュー_6.Name = "_cmd_名簿メニュー_6"
		Me._cmd_名簿メニュー_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_6.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_6.TabIndex = 6
		Me._cmd_名簿メニュー_6.Text = "退職所得受給申告書再印刷"
		Me._cmd_名簿メニュー_6.UseVisualStyleBackColor = False
		'
		'cmd_メインメニュー
		'
		Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
		Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_メインメニュー.Location = New System.Drawing.Point(626, 427)
		Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
		Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_メインメニュー.TabIndex = 8
		Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
		Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_メインメニュー.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_5
		'
		Me._cmd_名簿メニュー_5.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_5.Location = New System.Drawing.Point(368, 192)
		Me._cmd_名簿メニュー_5.Name = "_cmd_名簿メニュー_5"
		Me._cmd_名簿メニュー_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_5.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_5.TabIndex = 5
		Me._cmd_名簿メニュー_5.Text = "表彰別候補者一覧表"
		Me._cmd_名簿メニュー_5.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_4
		'
		Me._cmd_名簿メニュー_4.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_4.Location = New System.Drawing.Point(368, 128)
		Me._cmd_名簿メニュー_4.Name = "_cmd_名簿メニュー_4"
		Me._cmd_名簿メニュー_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_4.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_4.TabIndex = 4
		Me._cmd_名簿メニュー_4.Text = "退職報償者（銀杯）推薦名簿"
		Me._cmd_名簿メニュー_4.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_3
		'
		Me._cmd_名簿メニュー_3.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_3.Location = New System.Drawing.Point(112, 320)
		Me._cmd_名簿メニュー_3.Name = "_cmd_名簿メニュー_3"
		Me._cmd_名簿メニュー_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_3.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_3.TabIndex = 3
		Me._cmd_名簿メニュー_3.Text = "請求書・請求内訳書再印刷"
		Me._cmd_名簿メニュー_3.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_2
		'
		Me._cmd_名簿メニュー_2.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_2.Location = New System.Drawing.Point(112, 256)
		Me._cmd_名簿メニュー_2.Name = "_cmd_名簿メニュー_2"
		Me._cmd_名簿メニュー_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_2.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_2.TabIndex = 2
		Me._cmd_名簿メニュー_2.Text = "個人別調書再印刷"
		Me._cmd_名簿メニュー_2.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_1
		'
		Me._cmd_名簿メニュー_1.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_1.Location = New System.Drawing.Point(112, 192)
		Me._cmd_名簿メニュー_1.Name = "_cmd_名簿メニュー_1"
		Me._cmd_名簿メニュー_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_1.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_1.TabIndex = 1
		Me._cmd_名簿メニュー_1.Text = "消防団員名簿（一連式）"
		Me._cmd_名簿メニュー_1.UseVisualStyleBackColor = False
		'
		'_cmd_名簿メニュー_0
		'
		Me._cmd_名簿メニュー_0.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_0.Location = New System.Drawing.Point(112, 128)
		Me._cmd_名簿メニュー_0.Name = "_cmd_名簿メニュー_0"
		Me._cmd_名簿メニュー_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_0.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_0.TabIndex = 0
		Me._cmd_名簿メニュー_0.Text = "個人別消防団員名簿"
		Me._cmd_名簿メニュー_0.UseVisualStyleBackColor = False
		'
		'lbl_メッセージ
		'
		Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 491)
		Me.lbl_メッセージ.Name = "lbl_メッセージ"
		Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_メッセージ.Size = New System.Drawing.Size(723, 17)
		Me.lbl_メッセージ.TabIndex = 11
		Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(0, 0)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(201, 17)
		Me._Label2_0.TabIndex = 10
		Me._Label2_0.Text = "新退職報償金システム"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbl_処理名
		'
		Me.lbl_処理名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_処理名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_処理名.Location = New System.Drawing.Point(200, 0)
		Me.lbl_処理名.Name = "lbl_処理名"
		Me.lbl_処理名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_処理名.Size = New System.Drawing.Size(305, 17)
		Me.lbl_処理名.TabIndex = 9
		Me.lbl_処理名.Text = "3.1　名簿サブメニュー"
		Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lbl_消防団名
		'
		Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
		Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl_消防団名.Location = New System.Drawing.Point(504, 0)
		Me.lbl_消防団名.Name = "lbl_消防団名"
		Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
		Me.lbl_消防団名.TabIndex = 8
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_cmd_名簿メニュー_7
		'
		Me._cmd_名簿メニュー_7.BackColor = System.Drawing.SystemColors.Control
		Me._cmd_名簿メニュー_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._cmd_名簿メニュー_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me._cmd_名簿メニュー_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._cmd_名簿メニュー_7.Location = New System.Drawing.Point(368, 320)
		Me._cmd_名簿メニュー_7.Name = "_cmd_名簿メニュー_7"
		Me._cmd_名簿メニュー_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._cmd_名簿メニュー_7.Size = New System.Drawing.Size(241, 49)
		Me._cmd_名簿メニュー_7.TabIndex = 7
		Me._cmd_名簿メニュー_7.Text = "源泉徴収票再印刷"
		Me._cmd_名簿メニュー_7.UseVisualStyleBackColor = False
		'
		'frm3010名簿等メニュー
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(723, 508)
		Me.Controls.Add(Me._cmd_名簿メニュー_7)
		Me.Controls.Add(Me._cmd_名簿メニュー_6)
		Me.Controls.Add(Me.cmd_メインメニュー)
		Me.Controls.Add(Me._cmd_名簿メニュー_5)
		Me.Controls.Add(Me._cmd_名簿メニュー_4)
		Me.Controls.Add(Me._cmd_名簿メニュー_3)
		Me.Controls.Add(Me._cmd_名簿メニュー_2)
		Me.Controls.Add(Me._cmd_名簿メニュー_1)
		Me.Controls.Add(Me._cmd_名簿メニュー_0)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me._Label2_0)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(187, 135)
		Me.MaximizeBox = False
		Me.Name = "frm3010名簿等メニュー"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents _cmd_名簿メニュー_7 As System.Windows.Forms.Button
#End Region 
End Class
