Partial Class frm4010請求作成
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm4010請求作成))
        Dim NumberSignDisplayField5 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField6 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cmd_クリア = New System.Windows.Forms.Button
        Me.imNum_件数 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.imNum_金額 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.cmd_メインメニュー = New System.Windows.Forms.Button
        Me.cmd_請求内訳書 = New System.Windows.Forms.Button
        Me.cmd_請求データ作成 = New System.Windows.Forms.Button
        Me.cmd_全解除 = New System.Windows.Forms.Button
        Me.cmd_全選択 = New System.Windows.Forms.Button
        Me.cmd_検索 = New System.Windows.Forms.Button
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox
        Me.Fra_ソート = New System.Windows.Forms.GroupBox
        Me._cmd_移動_1 = New System.Windows.Forms.Button
        Me._cmd_移動_0 = New System.Windows.Forms.Button
        Me.lst_ソート = New System.Windows.Forms.ListBox
        Me.pfgrd_請求 = New clsGrid.DataGridViewEx
        Me.選択 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.階級 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.請求金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退職年度 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl_メッセージ = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me.lbl_処理名 = New System.Windows.Forms.Label
        Me.lbl_消防団名 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.chk_退職所得受給申告書 = New System.Windows.Forms.CheckBox
        Me.chk_個人別調書 = New System.Windows.Forms.CheckBox
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.chk_源泉徴収票 = New System.Windows.Forms.CheckBox
        CType(Me.imNum_件数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imNum_金額, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Fra_ソート.SuspendLayout()
        CType(Me.pfgrd_請求, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmd_クリア
        '
        Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
        Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_クリア.Location = New System.Drawing.Point(296, 426)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 14
        Me.cmd_クリア.Text = "クリア"
        Me.cmd_クリア.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_クリア.UseVisualStyleBackColor = False
        '
        'imNum_件数
        '
        Me.imNum_件数.DisabledBackColor = System.Drawing.SystemColors.Window
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {3, 3, 0}
        Me.imNum_件数.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField5, NumberIntegerPartDisplayField3})
        Me.imNum_件数.Fields.DecimalPart.MaxDigits = 0
        Me.imNum_件数.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.imNum_件数.Fields.IntegerPart.MaxDigits = 4
        Me.imNum_件数.Fields.IntegerPart.MinDigits = 1
        Me.imNum_件数.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imNum_件数.Location = New System.Drawing.Point(245, 382)
        Me.imNum_件数.Name = "imNum_件数"
        Me.GcShortcut1.SetShortcuts(Me.imNum_件数, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imNum_件数}, New String() {"SetZero"}))
        Me.imNum_件数.Size = New System.Drawing.Size(49, 21)
        Me.imNum_件数.TabIndex = 7
        '
        'imNum_金額
        '
        Me.imNum_金額.DisabledBackColor = System.Drawing.SystemColors.Window
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {3, 3, 0}
        Me.imNum_金額.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField6, NumberIntegerPartDisplayField4})
        Me.imNum_金額.Fields.DecimalPart.MaxDigits = 0
        Me.imNum_金額.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.imNum_金額.Fields.IntegerPart.MaxDigits = 6
        Me.imNum_金額.Fields.IntegerPart.MinDigits = 1
        Me.imNum_金額.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imNum_金額.Location = New System.Drawing.Point(394, 382)
        Me.imNum_金額.Name = "imNum_金額"
        Me.GcShortcut1.SetShortcuts(Me.imNum_金額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imNum_金額}, New String() {"SetZero"}))
        Me.imNum_金額.Size = New System.Drawing.Size(65, 21)
        Me.imNum_金額.TabIndex = 10
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(624, 426)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 15
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_請求内訳書
        '
        Me.cmd_請求内訳書.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_請求内訳書.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_請求内訳書.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_請求内訳書.Image = CType(resources.GetObject("cmd_請求内訳書.Image"), System.Drawing.Image)
        Me.cmd_請求内訳書.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_請求内訳書.Location = New System.Drawing.Point(200, 426)
        Me.cmd_請求内訳書.Name = "cmd_請求内訳書"
        Me.cmd_請求内訳書.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_請求内訳書.Size = New System.Drawing.Size(89, 57)
        Me.cmd_請求内訳書.TabIndex = 13
        Me.cmd_請求内訳書.Text = "請求内訳書"
        Me.cmd_請求内訳書.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_請求内訳書.UseVisualStyleBackColor = False
        '
        'cmd_請求データ作成
        '
        Me.cmd_請求データ作成.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_請求データ作成.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_請求データ作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_請求データ作成.Image = CType(resources.GetObject("cmd_請求データ作成.Image"), System.Drawing.Image)
        Me.cmd_請求データ作成.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_請求データ作成.Location = New System.Drawing.Point(8, 426)
        Me.cmd_請求データ作成.Name = "cmd_請求データ作成"
        Me.cmd_請求データ作成.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_請求データ作成.Size = New System.Drawing.Size(185, 57)
        Me.cmd_請求データ作成.TabIndex = 12
        Me.cmd_請求データ作成.Text = "請求データ作成＆印刷"
        Me.cmd_請求データ作成.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_請求データ作成.UseVisualStyleBackColor = False
        '
        'cmd_全解除
        '
        Me.cmd_全解除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全解除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全解除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全解除.Image = CType(resources.GetObject("cmd_全解除.Image"), System.Drawing.Image)
        Me.cmd_全解除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全解除.Location = New System.Drawing.Point(604, 248)
        Me.cmd_全解除.Name = "cmd_全解除"
        Me.cmd_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全解除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全解除.TabIndex = 4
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
        Me.cmd_全選択.Location = New System.Drawing.Point(508, 248)
        Me.cmd_全選択.Name = "cmd_全選択"
        Me.cmd_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全選択.TabIndex = 3
        Me.cmd_全選択.Text = "全選択"
        Me.cmd_全選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全選択.UseVisualStyleBackColor = False
        '
        'cmd_検索
        '
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(508, 184)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 1
        Me.cmd_検索.Text = "検  索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        'chk_印刷日
        '
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(584, 32)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(140, 17)
        Me.chk_印刷日.TabIndex = 16
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        '
        'Fra_ソート
        '
        Me.Fra_ソート.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_1)
        Me.Fra_ソート.Controls.Add(Me._cmd_移動_0)
        Me.Fra_ソート.Controls.Add(Me.lst_ソート)
        Me.Fra_ソート.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_ソート.Location = New System.Drawing.Point(508, 56)
        Me.Fra_ソート.Name = "Fra_ソート"
        Me.Fra_ソート.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_ソート.Size = New System.Drawing.Size(193, 109)
        Me.Fra_ソート.TabIndex = 0
        Me.Fra_ソート.TabStop = False
        Me.Fra_ソート.Text = "ソート(整理)順"
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(152, 68)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_1.TabIndex = 2
        Me._cmd_移動_1.Text = "▼"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(152, 24)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_0.TabIndex = 1
        Me._cmd_移動_0.Text = "▲"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        'lst_ソート
        '
        Me.lst_ソート.BackColor = System.Drawing.SystemColors.Window
        Me.lst_ソート.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_ソート.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_ソート.Items.AddRange(New Object() {"退職年度", "所属部門", "請求基礎階級", "請求基礎勤務年数", "団員番号"})
        Me.lst_ソート.Location = New System.Drawing.Point(16, 24)
        Me.lst_ソート.Name = "lst_ソート"
        Me.lst_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_ソート.Size = New System.Drawing.Size(129, 69)
        Me.lst_ソート.TabIndex = 0
        '
        'pfgrd_請求
        '
        Me.pfgrd_請求.AllowUserToAddRows = False
        Me.pfgrd_請求.AllowUserToDeleteRows = False
        Me.pfgrd_請求.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_請求.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.pfgrd_請求.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_請求.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.選択, Me.団員番号, Me.氏名, Me.階級, Me.請求金額, Me.退職年度, Me.内部番号})
        Me.pfgrd_請求.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_請求.Location = New System.Drawing.Point(8, 32)
        Me.pfgrd_請求.Name = "pfgrd_請求"
        Me.pfgrd_請求.ReadOnly = True
        Me.pfgrd_請求.RowHeadersVisible = False
        Me.pfgrd_請求.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_請求.RowTemplate.Height = 21
        Me.pfgrd_請求.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_請求.Size = New System.Drawing.Size(489, 340)
        Me.pfgrd_請求.StandardTab = True
        Me.pfgrd_請求.TabIndex = 2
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
        Me.団員番号.DefaultCellStyle = DataGridViewCellStyle2
        Me.団員番号.HeaderText = "団員番号"
        Me.団員番号.Name = "団員番号"
        Me.団員番号.ReadOnly = True
        Me.団員番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.団員番号.Width = 70
        '
        '氏名
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.氏名.DefaultCellStyle = DataGridViewCellStyle3
        Me.氏名.HeaderText = "氏　名"
        Me.氏名.Name = "氏名"
        Me.氏名.ReadOnly = True
        Me.氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.氏名.Width = 139
        '
        '階級
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.階級.DefaultCellStyle = DataGridViewCellStyle4
        Me.階級.HeaderText = "階　級"
        Me.階級.Name = "階級"
        Me.階級.ReadOnly = True
        Me.階級.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '請求金額
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.請求金額.DefaultCellStyle = DataGridViewCellStyle5
        Me.請求金額.HeaderText = "請求金額"
        Me.請求金額.Name = "請求金額"
        Me.請求金額.ReadOnly = True
        Me.請求金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.請求金額.Width = 70
        '
        '退職年度
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.退職年度.DefaultCellStyle = DataGridViewCellStyle6
        Me.退職年度.HeaderText = "退職年度"
        Me.退職年度.Name = "退職年度"
        Me.退職年度.ReadOnly = True
        Me.退職年度.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職年度.Width = 90
        '
        '内部番号
        '
        Me.内部番号.HeaderText = "内部番号"
        Me.内部番号.Name = "内部番号"
        Me.内部番号.ReadOnly = True
        Me.内部番号.Visible = False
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
        Me.lbl_メッセージ.Size = New System.Drawing.Size(721, 17)
        Me.lbl_メッセージ.TabIndex = 18
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(0, 0)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(201, 17)
        Me._Label2_3.TabIndex = 17
        Me._Label2_3.Text = "新退職報償金システム"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_処理名.Size = New System.Drawing.Size(303, 17)
        Me.lbl_処理名.TabIndex = 16
        Me.lbl_処理名.Text = "4.1　請求データ作成"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_消防団名
        '
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(502, 0)
        Me.lbl_消防団名.Name = "lbl_消防団名"
        Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
        Me.lbl_消防団名.TabIndex = 15
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(301, 382)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(17, 17)
        Me._Label1_4.TabIndex = 8
        Me._Label1_4.Text = "件"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(465, 382)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(45, 21)
        Me._Label1_3.TabIndex = 11
        Me._Label1_3.Text = "千円"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(316, 382)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(72, 21)
        Me._Label1_2.TabIndex = 9
        Me._Label1_2.Text = "合計金額"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chk_退職所得受給申告書
        '
        Me.chk_退職所得受給申告書.AutoSize = True
        Me.chk_退職所得受給申告書.Checked = True
        Me.chk_退職所得受給申告書.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_退職所得受給申告書.Location = New System.Drawing.Point(12, 392)
        Me.chk_退職所得受給申告書.Name = "chk_退職所得受給申告書"
        Me.chk_退職所得受給申告書.Size = New System.Drawing.Size(194, 17)
        Me.chk_退職所得受給申告書.TabIndex = 6
        Me.chk_退職所得受給申告書.Text = "退職所得受給申告書も印刷"
        Me.chk_退職所得受給申告書.UseVisualStyleBackColor = True
        '
        'chk_個人別調書
        '
        Me.chk_個人別調書.AutoSize = True
        Me.chk_個人別調書.Checked = True
        Me.chk_個人別調書.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_個人別調書.Location = New System.Drawing.Point(12, 375)
        Me.chk_個人別調書.Name = "chk_個人別調書"
        Me.chk_個人別調書.Size = New System.Drawing.Size(138, 17)
        Me.chk_個人別調書.TabIndex = 5
        Me.chk_個人別調書.Text = "個人別調書も印刷"
        Me.chk_個人別調書.UseVisualStyleBackColor = True
        '
        'chk_源泉徴収票
        '
        Me.chk_源泉徴収票.AutoSize = True
        Me.chk_源泉徴収票.Checked = True
        Me.chk_源泉徴収票.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_源泉徴収票.Location = New System.Drawing.Point(12, 409)
        Me.chk_源泉徴収票.Name = "chk_源泉徴収票"
        Me.chk_源泉徴収票.Size = New System.Drawing.Size(138, 17)
        Me.chk_源泉徴収票.TabIndex = 19
        Me.chk_源泉徴収票.Text = "源泉徴収票も印刷"
        Me.chk_源泉徴収票.UseVisualStyleBackColor = True
        '
        'frm4010請求作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(723, 508)
        Me.Controls.Add(Me.chk_源泉徴収票)
        Me.Controls.Add(Me.chk_個人別調書)
        Me.Controls.Add(Me.chk_退職所得受給申告書)
        Me.Controls.Add(Me.cmd_クリア)
        Me.Controls.Add(Me.imNum_件数)
        Me.Controls.Add(Me.imNum_金額)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_請求内訳書)
        Me.Controls.Add(Me.cmd_請求データ作成)
        Me.Controls.Add(Me.cmd_全解除)
        Me.Controls.Add(Me.cmd_全選択)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.Fra_ソート)
        Me.Controls.Add(Me.pfgrd_請求)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me._Label2_3)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(100, 111)
        Me.MaximizeBox = False
        Me.Name = "frm4010請求作成"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imNum_件数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imNum_金額, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fra_ソート.ResumeLayout(False)
        CType(Me.pfgrd_請求, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region
End Class
