Partial Friend Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm3012名簿一連))
        Dim DateEraDisplayField10 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField10 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField16 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField10 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField17 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField10 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField10 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField10 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField16 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField10 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField17 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField10 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField11 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField11 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField18 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField11 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField19 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField11 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField11 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField11 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField18 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField11 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField19 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField11 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DateEraDisplayField12 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim DateEraYearDisplayField12 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim DateLiteralDisplayField20 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateMonthDisplayField12 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim DateLiteralDisplayField21 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim DateDayDisplayField12 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim DateEraField12 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim DateEraYearField12 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim DateLiteralField20 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateMonthField12 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim DateLiteralField21 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim DateDayField12 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmd_ファイル出力 = New System.Windows.Forms.Button()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me.Fra_検索条件 = New System.Windows.Forms.GroupBox()
        Me._opt_状態_1 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_0 = New System.Windows.Forms.RadioButton()
        Me._opt_状態_2 = New System.Windows.Forms.RadioButton()
        Me._chk_検索_6 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_5 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_0 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_2 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_1 = New System.Windows.Forms.CheckBox()
        Me.cbo_所属 = New System.Windows.Forms.ComboBox()
        Me._chk_検索_3 = New System.Windows.Forms.CheckBox()
        Me._chk_検索_4 = New System.Windows.Forms.CheckBox()
        Me._imdte_退職年月日_1 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._imdte_退職年月日_0 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.imtxt_メモ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_団員番号_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_団員番号_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_カナ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.lbl_退職年月日 = New System.Windows.Forms.Label()
        Me.lbl_団員番号 = New System.Windows.Forms.Label()
        Me.cmd_クリア = New System.Windows.Forms.Button()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_名簿メニュー = New System.Windows.Forms.Button()
        Me.cmd_全解除 = New System.Windows.Forms.Button()
        Me.cmd_全選択 = New System.Windows.Forms.Button()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me.imdte_基準日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me.lst_ソート = New System.Windows.Forms.ListBox()
        Me.pfgrd_個人別名簿 = New clsGrid.DataGridViewEx()
        Me.選択 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.カナ氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所属 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.メモ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label2_29 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.Fra_検索条件.SuspendLayout()
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imdte_基準日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.pfgrd_個人別名簿, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'cmd_ファイル出力
        Me.cmd_ファイル出力.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_ファイル出力.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_ファイル出力.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_ファイル出力.Image = CType(resources.GetObject("cmd_ファイル出力.Image"), System.Drawing.Image)
        Me.cmd_ファイル出力.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_ファイル出力.Location = New System.Drawing.Point(8, 610)
        Me.cmd_ファイル出力.Name = "cmd_ファイル出力"
        Me.cmd_ファイル出力.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_ファイル出力.Size = New System.Drawing.Size(89, 57)
        Me.cmd_ファイル出力.TabIndex = 28
        Me.cmd_ファイル出力.Text = "ﾌｧｲﾙ出力"
        Me.cmd_ファイル出力.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_ファイル出力.UseVisualStyleBackColor = False
        'chk_印刷日
        Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
        Me.chk_印刷日.Checked = True
        Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_印刷日.Location = New System.Drawing.Point(584, 24)
        Me.chk_印刷日.Name = "chk_印刷日"
        Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_印刷日.Size = New System.Drawing.Size(168, 17)
        Me.chk_印刷日.TabIndex = 32
        Me.chk_印刷日.Text = "印刷日を印字する"
        Me.chk_印刷日.UseVisualStyleBackColor = False
        Me.chk_印刷日.Visible = False
        'Fra_検索条件
        Me.Fra_検索条件.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_1)
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_0)
        Me.Fra_検索条件.Controls.Add(Me._opt_状態_2)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_6)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_5)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_0)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_2)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_1)
        Me.Fra_検索条件.Controls.Add(Me.cbo_所属)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_3)
        Me.Fra_検索条件.Controls.Add(Me._chk_検索_4)
        Me.Fra_検索条件.Controls.Add(Me._imdte_退職年月日_1)
        Me.Fra_検索条件.Controls.Add(Me._imdte_退職年月日_0)
        Me.Fra_検索条件.Controls.Add(Me.imtxt_メモ)
        Me.Fra_検索条件.Controls.Add(Me._imtxt_団員番号_1)
        Me.Fra_検索条件.Controls.Add(Me._imtxt_団員番号_0)
        Me.Fra_検索条件.Controls.Add(Me.imtxt_カナ)
        Me.Fra_検索条件.Controls.Add(Me.lbl_退職年月日)
        Me.Fra_検索条件.Controls.Add(Me.lbl_団員番号)
        Me.Fra_検索条件.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fra_検索条件.Location = New System.Drawing.Point(10, 48)
        Me.Fra_検索条件.Name = "Fra_検索条件"
        Me.Fra_検索条件.Padding = New System.Windows.Forms.Padding(0)
        Me.Fra_検索条件.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Fra_検索条件.Size = New System.Drawing.Size(645, 137)
        Me.Fra_検索条件.TabIndex = 1
        Me.Fra_検索条件.TabStop = False
        '_opt_状態_1
        Me._opt_状態_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_1.Location = New System.Drawing.Point(88, 16)
        Me._opt_状態_1.Name = "_opt_状態_1"
        Me._opt_状態_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_1.Size = New System.Drawing.Size(78, 18)
        Me._opt_状態_1.TabIndex = 2
        Me._opt_状態_1.TabStop = True
        Me._opt_状態_1.Text = "退職者"
        Me._opt_状態_1.UseVisualStyleBackColor = False
        '_opt_状態_0
        Me._opt_状態_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_0.Location = New System.Drawing.Point(8, 16)
        Me._opt_状態_0.Name = "_opt_状態_0"
        Me._opt_状態_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_0.Size = New System.Drawing.Size(73, 18)
        Me._opt_状態_0.TabIndex = 1
        Me._opt_状態_0.TabStop = True
        Me._opt_状態_0.Text = "在職者"
        Me._opt_状態_0.UseVisualStyleBackColor = False
        '_opt_状態_2
        Me._opt_状態_2.BackColor = System.Drawing.SystemColors.Control
        Me._opt_状態_2.Checked = True
        Me._opt_状態_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_状態_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_状態_2.Location = New System.Drawing.Point(172, 16)
        Me._opt_状態_2.Name = "_opt_状態_2"
        Me._opt_状態_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_状態_2.Size = New System.Drawing.Size(105, 18)
        Me._opt_状態_2.TabIndex = 3
        Me._opt_状態_2.TabStop = True
        Me._opt_状態_2.Text = "全て出力"
        Me._opt_状態_2.UseVisualStyleBackColor = False
        '_chk_検索_6
        Me._chk_検索_6.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_6.Location = New System.Drawing.Point(325, 112)
        Me._chk_検索_6.Name = "_chk_検索_6"
        Me._chk_検索_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_6.Size = New System.Drawing.Size(109, 17)
        Me._chk_検索_6.TabIndex = 17
        Me._chk_検索_6.Text = "除算期間中"
        Me._chk_検索_6.UseVisualStyleBackColor = False
        '_chk_検索_5
        Me._chk_検索_5.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_5.Location = New System.Drawing.Point(8, 112)
        Me._chk_検索_5.Name = "_chk_検索_5"
        Me._chk_検索_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_5.Size = New System.Drawing.Size(99, 17)
        Me._chk_検索_5.TabIndex = 14
        Me._chk_検索_5.Text = "退職年月日"
        Me._chk_検索_5.UseVisualStyleBackColor = False
        '_chk_検索_0
        Me._chk_検索_0.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_0.Location = New System.Drawing.Point(8, 40)
        Me._chk_検索_0.Name = "_chk_検索_0"
        Me._chk_検索_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_0.Size = New System.Drawing.Size(90, 17)
        Me._chk_検索_0.TabIndex = 4
        Me._chk_検索_0.Text = "団員番号"
        Me._chk_検索_0.UseVisualStyleBackColor = False
        '_chk_検索_2
        Me._chk_検索_2.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_2.Location = New System.Drawing.Point(8, 64)
        Me._chk_検索_2.Name = "_chk_検索_2"
        Me._chk_検索_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_2.Size = New System.Drawing.Size(90, 17)
        Me._chk_検索_2.TabIndex = 9
        Me._chk_検索_2.Text = "カナ氏名"
        Me._chk_検索_2.UseVisualStyleBackColor = False
        '_chk_検索_1
        Me._chk_検索_1.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_1.Location = New System.Drawing.Point(325, 40)
        Me._chk_検索_1.Name = "_chk_検索_1"
        Me._chk_検索_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_1.Size = New System.Drawing.Size(76, 17)
        Me._chk_検索_1.TabIndex = 7
        Me._chk_検索_1.Text = "所　属"
        Me._chk_検索_1.UseVisualStyleBackColor = False
        'cbo_所属
        Me.cbo_所属.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_所属.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_所属.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_所属.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_所属.Location = New System.Drawing.Point(407, 40)
        Me.cbo_所属.Name = "cbo_所属"
        Me.cbo_所属.Size = New System.Drawing.Size(230, 21)
        Me.cbo_所属.TabIndex = 8
        '_chk_検索_3
        Me._chk_検索_3.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_3.Location = New System.Drawing.Point(325, 64)
        Me._chk_検索_3.Name = "_chk_検索_3"
        Me._chk_検索_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_3.Size = New System.Drawing.Size(201, 17)
        Me._chk_検索_3.TabIndex = 11
        Me._chk_検索_3.Text = "退職報償金請求済・未支給"
        Me._chk_検索_3.UseVisualStyleBackColor = False
        '_chk_検索_4
        Me._chk_検索_4.BackColor = System.Drawing.SystemColors.Control
        Me._chk_検索_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chk_検索_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chk_検索_4.Location = New System.Drawing.Point(8, 88)
        Me._chk_検索_4.Name = "_chk_検索_4"
        Me._chk_検索_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chk_検索_4.Size = New System.Drawing.Size(81, 17)
        Me._chk_検索_4.TabIndex = 12
        Me._chk_検索_4.Text = "メ　モ"
        Me._chk_検索_4.UseVisualStyleBackColor = False
        '_imdte_退職年月日_1
        Me._imdte_退職年月日_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_退職年月日_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年月日_1.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField10.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateEraYearDisplayField10.ShowLeadingZero = True
        DateLiteralDisplayField16.Text = "/"
        DateMonthDisplayField10.ShowLeadingZero = True
        DateLiteralDisplayField17.Text = "/"
        DateDayDisplayField10.ShowLeadingZero = True
        Me._imdte_退職年月日_1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField10, DateEraYearDisplayField10, DateLiteralDisplayField16, DateMonthDisplayField10, DateLiteralDisplayField17, DateDayDisplayField10})
        Me._imdte_退職年月日_1.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField10.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateLiteralField16.Text = "/"
        DateLiteralField17.Text = "/"
        Me._imdte_退職年月日_1.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField10, DateEraYearField10, DateLiteralField16, DateMonthField10, DateLiteralField17, DateDayField10})
        Me._imdte_退職年月日_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_退職年月日_1.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年月日_1.Location = New System.Drawing.Point(203, 112)
        Me._imdte_退職年月日_1.Name = "_imdte_退職年月日_1"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年月日_1, Me._imdte_退職年月日_1}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_1.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_1.TabIndex = 16
        Me._imdte_退職年月日_1.Value = Nothing
        '_imdte_退職年月日_0
        Me._imdte_退職年月日_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me._imdte_退職年月日_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imdte_退職年月日_0.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField11.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateEraYearDisplayField11.ShowLeadingZero = True
        DateLiteralDisplayField18.Text = "/"
        DateMonthDisplayField11.ShowLeadingZero = True
        DateLiteralDisplayField19.Text = "/"
        DateDayDisplayField11.ShowLeadingZero = True
        Me._imdte_退職年月日_0.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField11, DateEraYearDisplayField11, DateLiteralDisplayField18, DateMonthDisplayField11, DateLiteralDisplayField19, DateDayDisplayField11})
        Me._imdte_退職年月日_0.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField11.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateLiteralField18.Text = "/"
        DateLiteralField19.Text = "/"
        Me._imdte_退職年月日_0.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField11, DateEraYearField11, DateLiteralField18, DateMonthField11, DateLiteralField19, DateDayField11})
        Me._imdte_退職年月日_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imdte_退職年月日_0.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me._imdte_退職年月日_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imdte_退職年月日_0.Location = New System.Drawing.Point(115, 112)
        Me._imdte_退職年月日_0.Name = "_imdte_退職年月日_0"
        Me.GcShortcut1.SetShortcuts(Me._imdte_退職年月日_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me._imdte_退職年月日_0, Me._imdte_退職年月日_0}, New String() {"ShortcutClear", "SetNow"}))
        Me._imdte_退職年月日_0.Size = New System.Drawing.Size(73, 21)
        Me._imdte_退職年月日_0.TabIndex = 15
        Me._imdte_退職年月日_0.Value = Nothing
        'imtxt_メモ
        Me.imtxt_メモ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ.Format = "ＺH"
        Me.imtxt_メモ.HighlightText = True
        Me.imtxt_メモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ.Location = New System.Drawing.Point(115, 88)
        Me.imtxt_メモ.MaxLength = 30
        Me.imtxt_メモ.Name = "imtxt_メモ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ.TabIndex = 13
        '_imtxt_団員番号_1
        Me._imtxt_団員番号_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_団員番号_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_団員番号_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_団員番号_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_団員番号_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imtxt_団員番号_1.Format = "9"
        Me._imtxt_団員番号_1.HighlightText = True
        Me._imtxt_団員番号_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_団員番号_1.Location = New System.Drawing.Point(179, 40)
        Me._imtxt_団員番号_1.MaxLength = 6
        Me._imtxt_団員番号_1.Name = "_imtxt_団員番号_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_団員番号_1}, New String() {"ShortcutClear"}))
        Me._imtxt_団員番号_1.Size = New System.Drawing.Size(49, 21)
        Me._imtxt_団員番号_1.TabIndex = 6
        '_imtxt_団員番号_0
        Me._imtxt_団員番号_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me._imtxt_団員番号_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_団員番号_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_団員番号_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_団員番号_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imtxt_団員番号_0.Format = "9"
        Me._imtxt_団員番号_0.HighlightText = True
        Me._imtxt_団員番号_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._imtxt_団員番号_0.Location = New System.Drawing.Point(115, 40)
        Me._imtxt_団員番号_0.MaxLength = 6
        Me._imtxt_団員番号_0.Name = "_imtxt_団員番号_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_団員番号_0}, New String() {"ShortcutClear"}))
        Me._imtxt_団員番号_0.Size = New System.Drawing.Size(49, 21)
        Me._imtxt_団員番号_0.TabIndex = 5
        'imtxt_カナ
        Me.imtxt_カナ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_カナ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_カナ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_カナ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_カナ.Format = "H"
        Me.imtxt_カナ.HighlightText = True
        Me.imtxt_カナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.imtxt_カナ.Location = New System.Drawing.Point(115, 64)
        Me.imtxt_カナ.MaxLength = 25
        Me.imtxt_カナ.Name = "imtxt_カナ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_カナ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_カナ}, New String() {"ShortcutClear"}))
        Me.imtxt_カナ.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_カナ.TabIndex = 10
        'lbl_退職年月日
        Me.lbl_退職年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_退職年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_退職年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_退職年月日.Location = New System.Drawing.Point(187, 112)
        Me.lbl_退職年月日.Name = "lbl_退職年月日"
        Me.lbl_退職年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_退職年月日.Size = New System.Drawing.Size(17, 17)
        Me.lbl_退職年月日.TabIndex = 41
        Me.lbl_退職年月日.Text = "～"
        Me.lbl_退職年月日.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lbl_団員番号
        Me.lbl_団員番号.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_団員番号.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_団員番号.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_団員番号.Location = New System.Drawing.Point(163, 40)
        Me.lbl_団員番号.Name = "lbl_団員番号"
        Me.lbl_団員番号.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_団員番号.Size = New System.Drawing.Size(17, 17)
        Me.lbl_団員番号.TabIndex = 40
        Me.lbl_団員番号.Text = "～"
        'cmd_クリア
        Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
        Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_クリア.Location = New System.Drawing.Point(103, 610)
        Me.cmd_クリア.Name = "cmd_クリア"
        Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
        Me.cmd_クリア.TabIndex = 29
        Me.cmd_クリア.Text = "クリア"
        Me.cmd_クリア.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_クリア.UseVisualStyleBackColor = False
        'cmd_メインメニュー
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(893, 610)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 31
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        'cmd_名簿メニュー
        Me.cmd_名簿メニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_名簿メニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_名簿メニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_名簿メニュー.Image = CType(resources.GetObject("cmd_名簿メニュー.Image"), System.Drawing.Image)
        Me.cmd_名簿メニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_名簿メニュー.Location = New System.Drawing.Point(797, 610)
        Me.cmd_名簿メニュー.Name = "cmd_名簿メニュー"
        Me.cmd_名簿メニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_名簿メニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_名簿メニュー.TabIndex = 30
        Me.cmd_名簿メニュー.Text = "名簿ﾒﾆｭｰ"
        Me.cmd_名簿メニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_名簿メニュー.UseVisualStyleBackColor = False
        'cmd_全解除
        Me.cmd_全解除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全解除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全解除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全解除.Image = CType(resources.GetObject("cmd_全解除.Image"), System.Drawing.Image)
        Me.cmd_全解除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全解除.Location = New System.Drawing.Point(893, 255)
        Me.cmd_全解除.Name = "cmd_全解除"
        Me.cmd_全解除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全解除.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全解除.TabIndex = 25
        Me.cmd_全解除.Text = "全解除"
        Me.cmd_全解除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全解除.UseVisualStyleBackColor = False
        'cmd_全選択
        Me.cmd_全選択.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_全選択.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_全選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_全選択.Image = CType(resources.GetObject("cmd_全選択.Image"), System.Drawing.Image)
        Me.cmd_全選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_全選択.Location = New System.Drawing.Point(893, 192)
        Me.cmd_全選択.Name = "cmd_全選択"
        Me.cmd_全選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_全選択.Size = New System.Drawing.Size(89, 57)
        Me.cmd_全選択.TabIndex = 24
        Me.cmd_全選択.Text = "全選択"
        Me.cmd_全選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_全選択.UseVisualStyleBackColor = False
        'cmd_検索
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(893, 128)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
        Me.cmd_検索.TabIndex = 22
        Me.cmd_検索.Text = "検  索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        'imdte_基準日
        Me.imdte_基準日.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.imdte_基準日.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imdte_基準日.DisabledBackColor = System.Drawing.SystemColors.Window
        DateEraDisplayField12.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateEraYearDisplayField12.ShowLeadingZero = True
        DateLiteralDisplayField20.Text = "/"
        DateMonthDisplayField12.ShowLeadingZero = True
        DateLiteralDisplayField21.Text = "/"
        DateDayDisplayField12.ShowLeadingZero = True
        Me.imdte_基準日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField12, DateEraYearDisplayField12, DateLiteralDisplayField20, DateMonthDisplayField12, DateLiteralDisplayField21, DateDayDisplayField12})
        Me.imdte_基準日.EditMode = GrapeCity.Win.Editors.EditMode.Insert
        DateEraField12.Pattern = GrapeCity.Win.Editors.EraPattern.Kanji
        DateLiteralField20.Text = "/"
        DateLiteralField21.Text = "/"
        Me.imdte_基準日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField12, DateEraYearField12, DateLiteralField20, DateMonthField12, DateLiteralField21, DateDayField12})
        Me.imdte_基準日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_基準日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_基準日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_基準日.Location = New System.Drawing.Point(54, 24)
        Me.imdte_基準日.Name = "imdte_基準日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_基準日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_基準日, Me.imdte_基準日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_基準日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_基準日.TabIndex = 0
        Me.imdte_基準日.Value = Nothing
        'Frame1
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._cmd_移動_0)
        Me.Frame1.Controls.Add(Me._cmd_移動_1)
        Me.Frame1.Controls.Add(Me.lst_ソート)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(661, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(129, 137)
        Me.Frame1.TabIndex = 19
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "ソート(整理)順"
        '_cmd_移動_0
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(96, 24)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_0.TabIndex = 20
        Me._cmd_移動_0.Text = "▲"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '_cmd_移動_1
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(96, 96)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(25, 25)
        Me._cmd_移動_1.TabIndex = 21
        Me._cmd_移動_1.Text = "▼"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        'lst_ソート
        Me.lst_ソート.BackColor = System.Drawing.SystemColors.Window
        Me.lst_ソート.Cursor = System.Windows.Forms.Cursors.Default
        Me.lst_ソート.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lst_ソート.Items.AddRange(New Object() {"所属部門", "階級", "生年月日", "任命年月日", "退職年月日", "団員番号", "カナ氏名"})
        Me.lst_ソート.Location = New System.Drawing.Point(8, 24)
        Me.lst_ソート.Name = "lst_ソート"
        Me.lst_ソート.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lst_ソート.Size = New System.Drawing.Size(81, 95)
        Me.lst_ソート.TabIndex = 19
        'pfgrd_個人別名簿
        Me.pfgrd_個人別名簿.AllowUserToAddRows = False
        Me.pfgrd_個人別名簿.AllowUserToDeleteRows = False
        Me.pfgrd_個人別名簿.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.pfgrd_個人別名簿.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.pfgrd_個人別名簿.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.pfgrd_個人別名簿.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.選択, Me.団員番号, Me.氏名, Me.カナ氏名, Me.所属, Me.メモ, Me.内部番号})
        Me.pfgrd_個人別名簿.GridColor = System.Drawing.Color.DodgerBlue
        Me.pfgrd_個人別名簿.Location = New System.Drawing.Point(8, 192)
        Me.pfgrd_個人別名簿.Name = "pfgrd_個人別名簿"
        Me.pfgrd_個人別名簿.ReadOnly = True
        Me.pfgrd_個人別名簿.RowHeadersVisible = False
        Me.pfgrd_個人別名簿.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.pfgrd_個人別名簿.RowTemplate.Height = 21
        Me.pfgrd_個人別名簿.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.pfgrd_個人別名簿.Size = New System.Drawing.Size(875, 412)
        Me.pfgrd_個人別名簿.StandardTab = True
        Me.pfgrd_個人別名簿.TabIndex = 23
        '選択
        Me.選択.HeaderText = "選択"
        Me.選択.Name = "選択"
        Me.選択.ReadOnly = True
        Me.選択.Visible = False
        '団員番号
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.団員番号.DefaultCellStyle = DataGridViewCellStyle6
        Me.団員番号.HeaderText = "団員番号"
        Me.団員番号.Name = "団員番号"
        Me.団員番号.ReadOnly = True
        Me.団員番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.団員番号.Width = 70
        '氏名
        Me.氏名.HeaderText = "氏　名"
        Me.氏名.Name = "氏名"
        Me.氏名.ReadOnly = True
        Me.氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.氏名.Width = 180
        'カナ氏名
        Me.カナ氏名.HeaderText = "カナ氏名"
        Me.カナ氏名.Name = "カナ氏名"
        Me.カナ氏名.ReadOnly = True
        Me.カナ氏名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.カナ氏名.Width = 180
        '所属
        Me.所属.HeaderText = "所　属"
        Me.所属.Name = "所属"
        Me.所属.ReadOnly = True
        Me.所属.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属.Width = 180
        'メモ
        Me.メモ.HeaderText = "メ　モ"
        Me.メモ.Name = "メモ"
        Me.メモ.ReadOnly = True
        Me.メモ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.メモ.Width = 245
        '内部番号
        Me.内部番号.HeaderText = "内部番号"
        Me.内部番号.Name = "内部番号"
        Me.内部番号.ReadOnly = True
        Me.内部番号.Visible = False
        '_Label2_0
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(129, 24)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(35, 13)
        Me._Label2_0.TabIndex = 38
        Me._Label2_0.Text = "現在"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '_Label2_29
        Me._Label2_29.AutoSize = True
        Me._Label2_29.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_29.Location = New System.Drawing.Point(8, 24)
        Me._Label2_29.Name = "_Label2_29"
        Me._Label2_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_29.Size = New System.Drawing.Size(49, 13)
        Me._Label2_29.TabIndex = 37
        Me._Label2_29.Text = "基準日"
        Me._Label2_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lbl_メッセージ
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 670)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(994, 17)
        Me.lbl_メッセージ.TabIndex = 36
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        'lbl_システム名
        Me.lbl_システム名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_システム名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_システム名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_システム名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_システム名.Location = New System.Drawing.Point(0, 0)
        Me.lbl_システム名.Name = "lbl_システム名"
        Me.lbl_システム名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_システム名.Size = New System.Drawing.Size(201, 17)
        Me.lbl_システム名.TabIndex = 35
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lbl_消防団名
        Me.lbl_消防団名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_消防団名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_消防団名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_消防団名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_消防団名.Location = New System.Drawing.Point(775, 0)
        Me.lbl_消防団名.Name = "lbl_消防団名"
        Me.lbl_消防団名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_消防団名.Size = New System.Drawing.Size(220, 17)
        Me.lbl_消防団名.TabIndex = 34
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lbl_処理名
        Me.lbl_処理名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_処理名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_処理名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_処理名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_処理名.Location = New System.Drawing.Point(200, 0)
        Me.lbl_処理名.Name = "lbl_処理名"
        Me.lbl_処理名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_処理名.Size = New System.Drawing.Size(576, 17)
        Me.lbl_処理名.TabIndex = 18
        Me.lbl_処理名.Text = "3.1.2　消防団員名簿(一連式)"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'frm3012名簿一連
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(994, 688)
        Me.Controls.Add(Me.pfgrd_個人別名簿)
        Me.Controls.Add(Me.cmd_ファイル出力)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.Fra_検索条件)
        Me.Controls.Add(Me.cmd_クリア)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_名簿メニュー)
        Me.Controls.Add(Me.cmd_全解除)
        Me.Controls.Add(Me.cmd_全選択)
        Me.Controls.Add(Me.cmd_検索)
        Me.Controls.Add(Me.imdte_基準日)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me._Label2_29)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(24, 111)
        Me.MaximizeBox = False
        Me.Name = "frm3012名簿一連"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.Fra_検索条件.ResumeLayout(False)
        CType(Me._imdte_退職年月日_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imdte_退職年月日_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imdte_基準日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.pfgrd_個人別名簿, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
