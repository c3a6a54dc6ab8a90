<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm6012階級CD
#Region "Windows フォーム デザイナーで生成されたコード "

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_コードメニュー As System.Windows.Forms.Button
	Public WithEvents cmd_削除 As System.Windows.Forms.Button
	Public WithEvents cmd_登録 As System.Windows.Forms.Button
	Public WithEvents cmd_新規 As System.Windows.Forms.Button
	Public WithEvents cmd_選択 As System.Windows.Forms.Button
	Public WithEvents imtxt_階級名 As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents imtxt_コード As GrapeCity.Win.Editors.GcTextBox
	Public WithEvents cbo_基本階級 As System.Windows.Forms.ComboBox
	Public WithEvents cbo_使用区分 As System.Windows.Forms.ComboBox
	Public WithEvents pfgrd_階級 As clsGrid.DataGridViewEx
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
	Public WithEvents lbl_処理名 As System.Windows.Forms.Label
	Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーから変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm6012階級CD))
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.cmd_メインメニュー = New System.Windows.Forms.Button
		Me.cmd_コードメニュー = New System.Windows.Forms.Button
		Me.cmd_削除 = New System.Windows.Forms.Button
		Me.cmd_登録 = New System.Windows.Forms.Button
		Me.cmd_新規 = New System.Windows.Forms.Button
		Me.cmd_選択 = New System.Windows.Forms.Button
		Me.imtxt_階級名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.imtxt_コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.cbo_基本階級 = New System.Windows.Forms.ComboBox
		Me.cbo_使用区分 = New System.Windows.Forms.ComboBox
		Me.pfgrd_階級 = New clsGrid.DataGridViewEx
		Me.コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.条例階級 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.基準階級 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.使用区分 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_9 = New System.Windows.Forms.Label
		Me._Label1_10 = New System.Windows.Forms.Label
		Me.lbl_メッセージ = New System.Windows.Forms.Label
		Me.lbl_処理名 = New System.Windows.Forms.Label
		Me.lbl_消防団名 = New System.Windows.Forms.Label
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		CType(Me.imtxt_階級名, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imtxt_コード, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pfgrd_階級, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.cmd_選択.Location = New System.Drawing.Point(420, 32)
		Me.cmd_選択.Name = "cmd_選択"
		Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
		Me.cmd_選択.TabIndex = 1
		Me.cmd_選択.Text = "選  択"
		Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_選択.UseVisualStyleBackColor = False
		'
		'imtxt_階級名
		'
		Me.imtxt_階級名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imtxt_階級名.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_階級名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_階級名.Format = "Ｚ"
		Me.imtxt_階級名.HighlightText = True
		Me.imtxt_階級名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.imtxt_階級名.Location = New System.Drawing.Point(328, 232)
		Me.imtxt_階級名.MaxLength = 10
		Me.imtxt_階級名.Name = "imtxt_階級名"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_階級名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_階級名}, New String() {"ShortcutClear"}))
		Me.imtxt_階級名.Size = New System.Drawing.Size(165, 21)
		Me.imtxt_階級名.TabIndex = 3
		Me.imtxt_階級名.Text = "ＸＸＸＸ５ＸＸＸＸ０"
		'
		'imtxt_コード
		'
		Me.imtxt_コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
		Me.imtxt_コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imtxt_コード.DisabledBackColor = System.Drawing.SystemColors.Window
		Me.imtxt_コード.DropDownEditor.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.imtxt_コード.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
		Me.imtxt_コード.Format = "9"
		Me.imtxt_コード.HighlightText = True
		Me.imtxt_コード.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.imtxt_コード.Location = New System.Drawing.Point(112, 232)
		Me.imtxt_コード.MaxLength = 2
		Me.imtxt_コード.Name = "imtxt_コード"
		Me.GcShortcut1.SetShortcuts(Me.imtxt_コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_コード}, New String() {"ShortcutClear"}))
		Me.imtxt_コード.Size = New System.Drawing.Size(25, 21)
		Me.imtxt_コード.TabIndex = 2
		Me.imtxt_コード.Text = "99"
		'
		'cbo_基本階級
		'
		Me.cbo_基本階級.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_基本階級.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_基本階級.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_基本階級.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_基本階級.Location = New System.Drawing.Point(112, 256)
		Me.cbo_基本階級.Name = "cbo_基本階級"
		Me.cbo_基本階級.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_基本階級.Size = New System.Drawing.Size(145, 21)
		Me.cbo_基本階級.TabIndex = 4
		'
		'cbo_使用区分
		'
		Me.cbo_使用区分.BackColor = System.Drawing.SystemColors.Window
		Me.cbo_使用区分.Cursor = System.Windows.Forms.Cursors.Default
		Me.cbo_使用区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbo_使用区分.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cbo_使用区分.Location = New System.Drawing.Point(328, 256)
		Me.cbo_使用区分.Name = "cbo_使用区分"
		Me.cbo_使用区分.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cbo_使用区分.Size = New System.Drawing.Size(41, 21)
		Me.cbo_使用区分.TabIndex = 5
		'
		'pfgrd_階級
		'
		Me.pfgrd_階級.AllowUserToAddRows = False
		Me.pfgrd_階級.AllowUserToDeleteRows = False
		Me.pfgrd_階級.AllowUserToResizeRows = False
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.pfgrd_階級.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
		Me.pfgrd_階級.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.pfgrd_階級.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.コード, Me.条例階級, Me.基準階級, Me.使用区分})
		Me.pfgrd_階級.GridColor = System.Drawing.Color.DodgerBlue
		Me.pfgrd_階級.Location = New System.Drawing.Point(32, 32)
		Me.pfgrd_階級.MultiSelect = False
		Me.pfgrd_階級.Name = "pfgrd_階級"
		Me.pfgrd_階級.ReadOnly = True
		Me.pfgrd_階級.RowHeadersVisible = False
		Me.pfgrd_階級.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.pfgrd_階級.RowTemplate.Height = 21
		Me.pfgrd_階級.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.pfgrd_階級.Size = New System.Drawing.Size(382, 193)
		Me.pfgrd_階級.StandardTab = True
		Me.pfgrd_階級.TabIndex = 0
		'
		'コード
		'
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.コード.DefaultCellStyle = DataGridViewCellStyle14
		Me.コード.HeaderText = "コード"
		Me.コード.Name = "コード"
		Me.コード.ReadOnly = True
		Me.コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.コード.Width = 56
		'
		'条例階級
		'
		Me.条例階級.HeaderText = "条例階級"
		Me.条例階級.Name = "条例階級"
		Me.条例階級.ReadOnly = True
		Me.条例階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.条例階級.Width = 157
		'
		'基準階級
		'
		Me.基準階級.HeaderText = "基準階級"
		Me.基準階級.Name = "基準階級"
		Me.基準階級.ReadOnly = True
		Me.基準階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.基準階級.Width = 80
		'
		'使用区分
		'
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.使用区分.DefaultCellStyle = DataGridViewCellStyle13
		Me.使用区分.HeaderText = "使用区分"
		Me.使用区分.Name = "使用区分"
		Me.使用区分.ReadOnly = True
		Me.使用区分.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.使用区分.Width = 69
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(251, 256)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(71, 17)
		Me._Label1_1.TabIndex = 17
		Me._Label1_1.Text = "使用区分"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(36, 256)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(65, 17)
		Me._Label1_0.TabIndex = 16
		Me._Label1_0.Text = "基準階級"
		Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_9
		'
		Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_9.Location = New System.Drawing.Point(52, 232)
		Me._Label1_9.Name = "_Label1_9"
		Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_9.Size = New System.Drawing.Size(49, 17)
		Me._Label1_9.TabIndex = 15
		Me._Label1_9.Text = "コード"
		Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label1_10
		'
		Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_10.Location = New System.Drawing.Point(248, 232)
		Me._Label1_10.Name = "_Label1_10"
		Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_10.Size = New System.Drawing.Size(73, 17)
		Me._Label1_10.TabIndex = 14
		Me._Label1_10.Text = "条例階級"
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
		Me.lbl_処理名.Text = "6.1.2　階級コード"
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
		'frm6012階級CD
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
		Me.Controls.Add(Me.imtxt_階級名)
		Me.Controls.Add(Me.imtxt_コード)
		Me.Controls.Add(Me.cbo_基本階級)
		Me.Controls.Add(Me.cbo_使用区分)
		Me.Controls.Add(Me.pfgrd_階級)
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
		Me.Location = New System.Drawing.Point(209, 180)
		Me.MaximizeBox = False
		Me.Name = "frm6012階級CD"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		CType(Me.imtxt_階級名, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imtxt_コード, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pfgrd_階級, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
	Friend WithEvents コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 条例階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 基準階級 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 使用区分 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
