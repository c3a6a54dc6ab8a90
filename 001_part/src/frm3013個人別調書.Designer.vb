<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm3013個人別調書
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
	Public WithEvents cmd_名簿サブメニュー As System.Windows.Forms.Button
	Public WithEvents _cmd_印刷_1 As System.Windows.Forms.Button
	Public WithEvents _cmd_印刷_0 As System.Windows.Forms.Button
	Public WithEvents cmd_全解除 As System.Windows.Forms.Button
	Public WithEvents cmd_全選択 As System.Windows.Forms.Button
	Public WithEvents chk_印刷日 As System.Windows.Forms.CheckBox
	Public WithEvents pfgrd_個人別調書 As clsGrid.DataGridViewEx
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents LBL_作成年月日 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'変更するには Windows フォーム デザイナを使用してください。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3013個人別調書))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_名簿サブメニュー = New System.Windows.Forms.Button()
        Me._cmd_印刷_1 = New System.Windows.Forms.Button()
        Me._cmd_印刷_0 = New System.Windows.Forms.Button()
        Me.cmd_全解除 = New System.Windows.Forms.Button()
        Me.cmd_全選択 = New System.Windows.Forms.Button()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me.pfgrd_個人別調書 = New clsGrid.DataGridViewEx()
        Me.選択 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.請求金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.通し頁 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.LBL_作成年月日 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.chk印刷ページ指定 = New System.Windows.Forms.CheckBox()
        CType(Me.pfgrd_個人別調書, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(424, 286)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 7
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_名簿サブメニュー
        '
        Me.cmd_名簿サブメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_名簿サブメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_名簿サブメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_名簿サブメニュー.Image = CType(resources.GetObject("cmd_名簿サブメニュー.Image"), System.Drawing.Image)
        Me.cmd_名簿サブメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_名簿サブメニュー.Location = New System.Drawing.Point(328, 286)
        Me.cmd_名簿サブメニュー.Name = "cmd_名簿サブメニュー"
        Me.cmd_名簿サブメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_名簿サブメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_名簿サブメニュー.TabIndex = 6
        Me.cmd_名簿サブメニュー.Text = "名簿ﾒﾆｭｰ"
        Me.cmd_名簿サブメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_名簿サブメニュー.UseVisualStyleBackColor = False
        '
        '_cmd_印刷_1
        '
        Me._cmd_印刷_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_印刷_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_印刷_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_印刷_1.Image = CType(resources.GetObject("_cmd_印刷_1.Image"), System.Drawing.Image)
        Me._cmd_印刷_1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me._cmd_印刷_1.Location = New System.Drawing.Point(8, 286)
        Me._cmd_印刷_1.Name = "_cmd_印刷_1"
        Me._cmd_印刷_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_印刷_1.Size = New System.Drawing.Size(89, 57)
        Me._cmd_印刷_1.TabIndex = 5
        Me._cmd_印刷_1.Text = "印  刷"
        Me._cmd_印刷_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd_印刷_1.UseVisualStyleBackColor = False
        '
        '_cmd_印刷_0
        '
        Me._cmd_印刷_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_印刷_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_印刷_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_印刷_0.Image = CType(resources.GetObject("_cmd_印刷_0.Image"), System.Drawing.Image)
        Me._cmd_印刷_0.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me._cmd_印刷_0.Location = New System.Drawing.Point(104, 286)
        Me._cmd_印刷_0.Name = "_cmd_印刷_0"
        Me._cmd_印刷_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_印刷_0.Size = New System.Drawing.Size(89, 57)
        Me._cmd_印刷_0.TabIndex = 4
        Me._cmd_印刷_0.Text = "プレビュー"
        Me._cmd_印刷_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me._cmd_印刷_0.UseVisualStyleBackColor = False
        Me._cmd_印刷_0.Visible = False
        '
        'cmd_全解除
        '
        Me.cmd_全解除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全解除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全解除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全解除.Image = CType(resources.GetObject("cmd_全解除.Image"), System.Drawing.Image)
        Me.cmd_全解除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全解除.Location = New System.Drawing.Point(424, 120)
        Me.cmd_全解除.Name = "cmd_全解除"
        Me.cmd_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全解除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全解除.TabIndex = 3
        Me.cmd_全解除.Text = "全解除"
        Me.cmd_全解除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全解除.UseVisualStyleBackColor = False
        '
        'cmd_全選択
        '
        Me.cmd_全選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全選択.Image = CType(resources.GetObject("cmd_全選択.Image"), System.Drawing.Image)
        Me.cmd_全選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全選択.Location = New System.Drawing.Point(424, 56)
        Me.cmd_全選択.Name = "cmd_全選択"
        Me.cmd_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全選択.TabIndex = 2
        Me.cmd_全選択.Text = "全選択"
        Me.cmd_全選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全選択.UseVisualStyleBackColor = False
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(383, 32)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(150, 17)
        Me.chk_印刷日.TabIndex = 0
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        '
        'pfgrd_個人別調書
        '
        Me.pfgrd_個人別調書.AllowUserToAddRows = False
        Me.pfgrd_個人別調書.AllowUserToDeleteRows = False
        Me.pfgrd_個人別調書.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.pfgrd_個人別調書.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_個人別調書.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_個人別調書.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.選択, Me.団員番号, Me.氏名, Me.階級, Me.請求金額, Me.通し頁, Me.内部番号})
        Me.pfgrd_個人別調書.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_個人別調書.Location = New System.Drawing.Point(16, 56)
        Me.pfgrd_個人別調書.Name = "pfgrd_個人別調書"
        Me.pfgrd_個人別調書.ReadOnly = True
        Me.pfgrd_個人別調書.RowHeadersVisible = False
        Me.pfgrd_個人別調書.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_個人別調書.RowTemplate.Height = 21
        Me.pfgrd_個人別調書.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_個人別調書.Size = New System.Drawing.Size(401, 217)
        Me.pfgrd_個人別調書.StandardTab = True
        Me.pfgrd_個人別調書.TabIndex = 1
        '
        '選択
        '
        Me.選択.HeaderText = "選択"
        Me.選択.Name = "選択"
        Me.選択.ReadOnly = True
        Me.選択.Visible = False
        '
        '団員番号
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.団員番号.DefaultCellStyle = DataGridViewCellStyle2
        Me.団員番号.HeaderText = "団員番号"
        Me.団員番号.Name = "団員番号"
        Me.団員番号.ReadOnly = True
        Me.団員番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.団員番号.Width = 70
        '
        '氏名
        '
        Me.氏名.HeaderText = "氏　名"
        Me.氏名.Name = "氏名"
        Me.氏名.ReadOnly = True
        Me.氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.氏名.Width = 107
        '
        '階級
        '
        Me.階級.HeaderText = "階　級"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.階級.Width = 80
        '
        '請求金額
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.請求金額.DefaultCellStyle = DataGridViewCellStyle3
        Me.請求金額.HeaderText = "請求金額"
        Me.請求金額.Name = "請求金額"
        Me.請求金額.ReadOnly = True
        Me.請求金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.請求金額.Width = 69
        '
        '通し頁
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.通し頁.DefaultCellStyle = DataGridViewCellStyle4
        Me.通し頁.HeaderText = "通し頁"
        Me.通し頁.Name = "通し頁"
        Me.通し頁.ReadOnly = True
        Me.通し頁.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.通し頁.Width = 55
        '
        '内部番号
        '
        Me.内部番号.HeaderText = "内部番号"
        Me.内部番号.Name = "内部番号"
        Me.内部番号.ReadOnly = True
        Me.内部番号.Visible = False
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
        Me.lbl_消防団名.TabIndex = 12
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(73, 32)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(320, 17)
        Me._Label1_1.TabIndex = 11
        Me._Label1_1.Text = "請求データ作成分の個人別調書を再印刷します。"
        '
        'LBL_作成年月日
        '
        Me.LBL_作成年月日.BackColor = System.Drawing.SystemColors.Control
        Me.LBL_作成年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBL_作成年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBL_作成年月日.Location = New System.Drawing.Point(-4, 32)
        Me.LBL_作成年月日.Name = "LBL_作成年月日"
        Me.LBL_作成年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBL_作成年月日.Size = New System.Drawing.Size(76, 17)
        Me.LBL_作成年月日.TabIndex = 10
        Me.LBL_作成年月日.Text = "H99/99/99"
        Me.LBL_作成年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_メッセージ.Size = New System.Drawing.Size(531, 17)
        Me.lbl_メッセージ.TabIndex = 9
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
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
        Me.lbl_処理名.TabIndex = 8
        Me.lbl_処理名.Text = "3.1.3　個人別調書再印刷"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chk印刷ページ指定
        '
        Me.chk印刷ページ指定.AutoSize = True
        Me.chk印刷ページ指定.Location = New System.Drawing.Point(196, 324)
        Me.chk印刷ページ指定.Name = "chk印刷ページ指定"
        Me.chk印刷ページ指定.Size = New System.Drawing.Size(138, 17)
        Me.chk印刷ページ指定.TabIndex = 13
        Me.chk印刷ページ指定.Text = "印刷詳細設定する"
        Me.chk印刷ページ指定.UseVisualStyleBackColor = True
        Me.chk印刷ページ指定.Visible = False
        '
        'frm3013個人別調書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_名簿サブメニュー)
        Me.Controls.Add(Me._cmd_印刷_1)
        Me.Controls.Add(Me._cmd_印刷_0)
        Me.Controls.Add(Me.cmd_全解除)
        Me.Controls.Add(Me.cmd_全選択)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.pfgrd_個人別調書)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.LBL_作成年月日)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.chk印刷ページ指定)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(225, 170)
        Me.MaximizeBox = False
        Me.Name = "frm3013個人別調書"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.pfgrd_個人別調書, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk印刷ページ指定 As System.Windows.Forms.CheckBox
    Friend WithEvents 選択 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 請求金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 通し頁 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
