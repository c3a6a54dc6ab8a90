<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6014所属部門CD
#Region "Windows フォーム デザイナによって生成されたコード "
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
	Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_削除 As System.Windows.Forms.Button
	Public WithEvents cmd_登録 As System.Windows.Forms.Button
	Public WithEvents cmd_新規 As System.Windows.Forms.Button
	Public WithEvents cmd_選択 As System.Windows.Forms.Button
	Public WithEvents imtxt_コード3 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_コード2 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_所属部門名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_コード1 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents pfgrd_所属 As clsGrid.DataGridViewEx
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6014所属部門CD))
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.cmd_メインメニュー = New System.Windows.Forms.Button()
		Me.cmd_コードメニュー = New System.Windows.Forms.Button()
		Me.cmd_削除 = New System.Windows.Forms.Button()
		Me.cmd_登録 = New System.Windows.Forms.Button()
		Me.cmd_新規 = New System.Windows.Forms.Button()
		Me.cmd_選択 = New System.Windows.Forms.Button()
		Me.imtxt_コード3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_コード2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_所属部門名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_コード1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.pfgrd_所属 = New clsGrid.DataGridViewEx()
		Me.コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.所属部門名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me._Label1_2 = New System.Windows.Forms.Label()
		Me._Label1_1 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me._Label1_9 = New System.Windows.Forms.Label()
		Me._Label1_10 = New System.Windows.Forms.Label()
		Me.lbl_メッセージ = New System.Windows.Forms.Label()
		Me.lbl_処理名 = New System.Windows.Forms.Label()
		Me.lbl_消防団名 = New System.Windows.Forms.Label()
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		CType(Me.imtxt_コード3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_コード2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_所属部門名, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_コード1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pfgrd_所属, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		Me.cmd_メインメニュー.TabIndex = 10
		Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
		Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_メインメニュー.UseVisualStyleBackColor = False
		'
		'cmd_コードメニュー
		'
		Me.cmd_コードメニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_コードメニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_コードメニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_コードメニュー.Image = CType(resources.GetObject("cmd_コードメニュー.Image"), System.Drawing.Image)
		Me.cmd_コードメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_コードメニュー.Location = New System.Drawing.Point(328, 288)
		Me.cmd_コードメニュー.Name = "cmd_コードメニュー"
		Me.cmd_コードメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_コードメニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_コードメニュー.TabIndex = 9
		Me.cmd_コードメニュー.Text = "ｺｰﾄﾞﾒﾆｭｰ"
		Me.cmd_コードメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_コードメニュー.UseVisualStyleBackColor = False
		'
		'cmd_削除
		'
		Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_削除.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
		Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_削除.Location = New System.Drawing.Point(200, 288)
		Me.cmd_削除.Name = "cmd_削除"
		Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_削除.Size = New System.Drawing.Size(89, 57)
		Me.cmd_削除.TabIndex = 8
		Me.cmd_削除.Text = "削  除"
		Me.cmd_削除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_削除.UseVisualStyleBackColor = False
		'
		'cmd_登録
		'
		Me.cmd_登録.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_登録.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_登録.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_登録.Image = CType(resources.GetObject("cmd_登録.Image"), System.Drawing.Image)
		Me.cmd_登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_登録.Location = New System.Drawing.Point(104, 288)
		Me.cmd_登録.Name = "cmd_登録"
		Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_登録.Size = New System.Drawing.Size(89, 57)
		Me.cmd_登録.TabIndex = 7
		Me.cmd_登録.Text = "登  録"
		Me.cmd_登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_登録.UseVisualStyleBackColor = False
		'
		'cmd_新規
		'
		Me.cmd_新規.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_新規.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_新規.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_新規.Image = CType(resources.GetObject("cmd_新規.Image"), System.Drawing.Image)
		Me.cmd_新規.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_新規.Location = New System.Drawing.Point(8, 288)
		Me.cmd_新規.Name = "cmd_新規"
		Me.cmd_新規.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_新規.Size = New System.Drawing.Size(89, 57)
		Me.cmd_新規.TabIndex = 6
		Me.cmd_新規.Text = "新  規"
		Me.cmd_新規.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_新規.UseVisualStyleBackColor = False
		'
		'cmd_選択
		'
		Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
		Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_選択.Location = New System.Drawing.Point(352, 32)
		Me.cmd_選択.Name = "cmd_選択"
		Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
		Me.cmd_選択.TabIndex = 1
		Me.cmd_選択.Text = "選  択"
		Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_選択.UseVisualStyleBackColor = False
		'
		'imtxt_コード3
		'
		Me.imtxt_コード3.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
		Me.imtxt_コード3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imtxt_コード3.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_コード3.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_コード3.Format = "9"
		Me.imtxt_コード3.HighlightText = True
		Me.imtxt_コード3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_コード3.Location = New System.Drawing.Point(246, 240)
		Me.imtxt_コード3.MaxLength = 2
		Me.imtxt_コード3.Name = "imtxt_コード3"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_コード3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_コード3}, New String() {"ShortcutClear"}))
		Me.imtxt_コード3.Size = New System.Drawing.Size(27, 21)
		Me.imtxt_コード3.TabIndex = 4
		Me.imtxt_コード3.Text = "99"
		'
		'imtxt_コード2
		'
		Me.imtxt_コード2.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
		Me.imtxt_コード2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imtxt_コード2.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_コード2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_コード2.Format = "9"
		Me.imtxt_コード2.HighlightText = True
		Me.imtxt_コード2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_コード2.Location = New System.Drawing.Point(158, 240)
		Me.imtxt_コード2.MaxLength = 2
		Me.imtxt_コード2.Name = "imtxt_コード2"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_コード2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_コード2}, New String() {"ShortcutClear"}))
		Me.imtxt_コード2.Size = New System.Drawing.Size(27, 21)
		Me.imtxt_コード2.TabIndex = 3
		Me.imtxt_コード2.Text = "99"
		'
		'imtxt_所属部門名
		'
		Me.imtxt_所属部門名.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_所属部門名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_所属部門名.Format = "Ｚ"
		Me.imtxt_所属部門名.HighlightText = True
		Me.imtxt_所属部門名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.imtxt_所属部門名.Location = New System.Drawing.Point(358, 240)
		Me.imtxt_所属部門名.MaxLength = 10
		Me.imtxt_所属部門名.Name = "imtxt_所属部門名"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_所属部門名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_所属部門名}, New String() {"ShortcutClear"}))
		Me.imtxt_所属部門名.Size = New System.Drawing.Size(155, 21)
		Me.imtxt_所属部門名.TabIndex = 5
		Me.imtxt_所属部門名.Text = "ＸＸＸＸ５ＸＸＸＸ０"
		'
		'imtxt_コード1
		'
		Me.imtxt_コード1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
		Me.imtxt_コード1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imtxt_コード1.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_コード1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_コード1.Format = "9"
		Me.imtxt_コード1.HighlightText = True
		Me.imtxt_コード1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_コード1.Location = New System.Drawing.Point(70, 240)
		Me.imtxt_コード1.MaxLength = 2
		Me.imtxt_コード1.Name = "imtxt_コード1"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_コード1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_コード1}, New String() {"ShortcutClear"}))
		Me.imtxt_コード1.Size = New System.Drawing.Size(27, 21)
		Me.imtxt_コード1.TabIndex = 2
		Me.imtxt_コード1.Text = "99"
		'
		'pfgrd_所属
		'
		Me.pfgrd_所属.AllowUserToAddRows = False
		Me.pfgrd_所属.AllowUserToDeleteRows = False
		Me.pfgrd_所属.AllowUserToResizeRows = False
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.pfgrd_所属.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.pfgrd_所属.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.pfgrd_所属.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コード, Me.所属部門名})
		Me.pfgrd_所属.GridColor = System.Drawing.Color.DodgerBlue
		Me.pfgrd_所属.Location = New System.Drawing.Point(80, 32)
		Me.pfgrd_所属.MultiSelect = False
		Me.pfgrd_所属.Name = "pfgrd_所属"
		Me.pfgrd_所属.ReadOnly = True
		Me.pfgrd_所属.RowHeadersVisible = False
		Me.pfgrd_所属.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.pfgrd_所属.RowTemplate.Height = 21
		Me.pfgrd_所属.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.pfgrd_所属.Size = New System.Drawing.Size(265, 201)
		Me.pfgrd_所属.StandardTab = True
		Me.pfgrd_所属.TabIndex = 0
		'
		'コード
		'
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.コード.DefaultCellStyle = DataGridViewCellStyle3
		Me.コード.HeaderText = "コード"
		Me.コード.Name = "コード"
		Me.コード.ReadOnly = True
		Me.コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.コード.Width = 90
		'
		'所属部門名
		'
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.所属部門名.DefaultCellStyle = DataGridViewCellStyle4
		Me.所属部門名.HeaderText = "所　属　部　門　名"
		Me.所属部門名.Name = "所属部門名"
		Me.所属部門名.ReadOnly = True
		Me.所属部門名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.所属部門名.Width = 155
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(180, 240)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(68, 17)
		Me._Label1_2.TabIndex = 18
		Me._Label1_2.Text = "コード３"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(92, 240)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(69, 17)
		Me._Label1_1.TabIndex = 17
		Me._Label1_1.Text = "コード２"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(64, 264)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(329, 17)
		Me._Label1_0.TabIndex = 16
		Me._Label1_0.Text = "※一部の帳票は所属部門コード１別に出力されます"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(4, 240)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(68, 17)
		Me._Label1_9.TabIndex = 15
		Me._Label1_9.Text = "コード１"
		Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(275, 240)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(77, 17)
		Me._Label1_10.TabIndex = 14
		Me._Label1_10.Text = "所属部門名"
		Me._Label1_10.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		Me.lbl_メッセージ.TabIndex = 13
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
		Me.lbl_処理名.TabIndex = 12
		Me.lbl_処理名.Text = "6.1.4　所属部門コード"
		Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
		Me.lbl_消防団名.TabIndex = 11
		Me.lbl_消防団名.Text = "消防団名"
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frm6014所属部門CD
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(521, 369)
		Me.Controls.Add(Me.cmd_メインメニュー)
		Me.Controls.Add(Me.cmd_コードメニュー)
		Me.Controls.Add(Me.cmd_削除)
		Me.Controls.Add(Me.cmd_登録)
		Me.Controls.Add(Me.cmd_新規)
		Me.Controls.Add(Me.cmd_選択)
		Me.Controls.Add(Me.imtxt_コード3)
		Me.Controls.Add(Me.imtxt_コード2)
		Me.Controls.Add(Me.imtxt_所属部門名)
		Me.Controls.Add(Me.imtxt_コード1)
		Me.Controls.Add(Me.pfgrd_所属)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me._Label1_9)
		Me.Controls.Add(Me._Label1_10)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(177, 255)
		Me.MaximizeBox = False
		Me.Name = "frm6014所属部門CD"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		CType(Me.imtxt_コード3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_コード2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_所属部門名, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_コード1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pfgrd_所属, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
	Friend WithEvents コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 所属部門名 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
