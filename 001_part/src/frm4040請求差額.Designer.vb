Partial Class frm4040請求差額
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm4040請求差額))
		Dim DateEraDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
		Dim DateEraYearDisplayField5 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
		Dim DateLiteralDisplayField5 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
		Dim DateMonthDisplayField5 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
		Dim DateLiteralDisplayField6 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
		Dim DateDayDisplayField5 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
		Dim DateEraField5 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
		Dim DateEraYearField5 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
		Dim DateLiteralField5 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
		Dim DateMonthField5 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
		Dim DateLiteralField6 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
		Dim DateDayField5 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
		Dim DateEraDisplayField6 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
		Dim DateEraYearDisplayField6 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
		Dim DateLiteralDisplayField7 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
		Dim DateMonthDisplayField6 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
		Dim DateLiteralDisplayField8 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
		Dim DateDayDisplayField6 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
		Dim DateEraField6 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
		Dim DateEraYearField6 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
		Dim DateLiteralField7 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
		Dim DateMonthField6 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
		Dim DateLiteralField8 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
		Dim DateDayField6 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
		Dim NumberSignDisplayField5 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
		Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
		Dim NumberSignDisplayField6 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField()
		Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField()
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.cmd_クリア = New System.Windows.Forms.Button()
		Me.cmd_メインメニュー = New System.Windows.Forms.Button()
		Me.cmd_請求内訳書 = New System.Windows.Forms.Button()
		Me.cmd_請求書 = New System.Windows.Forms.Button()
		Me.cmd_選択 = New System.Windows.Forms.Button()
		Me.cmd_検索 = New System.Windows.Forms.Button()
		Me.imdte_証明年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me.imdte_請求年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
		Me._imtxt_団員番号_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me._imtxt_団員番号_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
		Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
		Me.imNum_既支給金額 = New GrapeCity.Win.Editors.GcNumber(Me.components)
		Me.imNum_差額 = New GrapeCity.Win.Editors.GcNumber(Me.components)
		Me.pfgrd_差額 = New clsGrid.DataGridViewEx()
		Me.団員番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.氏名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.退職年月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.内部番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.支給金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me._Label1_1 = New System.Windows.Forms.Label()
		Me._Label1_0 = New System.Windows.Forms.Label()
		Me._Label1_2 = New System.Windows.Forms.Label()
		Me._Label1_3 = New System.Windows.Forms.Label()
		Me._Label4_2 = New System.Windows.Forms.Label()
		Me._Label4_0 = New System.Windows.Forms.Label()
		Me.lbl_メッセージ = New System.Windows.Forms.Label()
		Me._Label2_3 = New System.Windows.Forms.Label()
		Me.lbl_処理名 = New System.Windows.Forms.Label()
		Me.lbl_消防団名 = New System.Windows.Forms.Label()
		Me._Label1_7 = New System.Windows.Forms.Label()
		Me._Label2_0 = New System.Windows.Forms.Label()
		Me.chk_個人別調書 = New System.Windows.Forms.CheckBox()
		Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
		CType(Me.imdte_証明年月日, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imdte_請求年月日, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imNum_既支給金額, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.imNum_差額, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pfgrd_差額, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmd_クリア
		'
		Me.cmd_クリア.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_クリア.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_クリア.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_クリア.Image = CType(resources.GetObject("cmd_クリア.Image"), System.Drawing.Image)
		Me.cmd_クリア.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_クリア.Location = New System.Drawing.Point(198, 424)
		Me.cmd_クリア.Name = "cmd_クリア"
		Me.cmd_クリア.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_クリア.Size = New System.Drawing.Size(89, 57)
		Me.cmd_クリア.TabIndex = 13
		Me.cmd_クリア.Text = "クリア"
		Me.cmd_クリア.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_クリア.UseVisualStyleBackColor = False
		'
		'cmd_メインメニュー
		'
		Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
		Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_メインメニュー.Location = New System.Drawing.Point(624, 424)
		Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
		Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
		Me.cmd_メインメニュー.TabIndex = 14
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
		Me.cmd_請求内訳書.Location = New System.Drawing.Point(103, 424)
		Me.cmd_請求内訳書.Name = "cmd_請求内訳書"
		Me.cmd_請求内訳書.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_請求内訳書.Size = New System.Drawing.Size(89, 57)
		Me.cmd_請求内訳書.TabIndex = 12
		Me.cmd_請求内訳書.Text = "請求内訳書"
		Me.cmd_請求内訳書.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_請求内訳書.UseVisualStyleBackColor = False
		'
		'cmd_請求書
		'
		Me.cmd_請求書.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_請求書.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_請求書.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_請求書.Image = CType(resources.GetObject("cmd_請求書.Image"), System.Drawing.Image)
		Me.cmd_請求書.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_請求書.Location = New System.Drawing.Point(8, 424)
		Me.cmd_請求書.Name = "cmd_請求書"
		Me.cmd_請求書.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_請求書.Size = New System.Drawing.Size(89, 57)
		Me.cmd_請求書.TabIndex = 11
		Me.cmd_請求書.Text = "請求書印刷"
		Me.cmd_請求書.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_請求書.UseVisualStyleBackColor = False
		'
		'cmd_選択
		'
		Me.cmd_選択.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_選択.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_選択.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_選択.Image = CType(resources.GetObject("cmd_選択.Image"), System.Drawing.Image)
		Me.cmd_選択.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_選択.Location = New System.Drawing.Point(496, 144)
		Me.cmd_選択.Name = "cmd_選択"
		Me.cmd_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_選択.Size = New System.Drawing.Size(89, 57)
		Me.cmd_選択.TabIndex = 4
		Me.cmd_選択.Text = "選  択"
		Me.cmd_選択.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_選択.UseVisualStyleBackColor = False
		'
		'cmd_検索
		'
		Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
		Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.cmd_検索.Location = New System.Drawing.Point(496, 80)
		Me.cmd_検索.Name = "cmd_検索"
		Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_検索.Size = New System.Drawing.Size(89, 57)
		Me.cmd_検索.TabIndex = 2
		Me.cmd_検索.Text = "検  索"
		Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmd_検索.UseVisualStyleBackColor = False
		'
		'imdte_証明年月日
		'
		Me.imdte_証明年月日.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imdte_証明年月日.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imdte_証明年月日.DisabledBackColor = System.Drawing.SystemColors.Window
		DateEraDisplayField5.Pattern = GrapeCity.Win.Editors.EraPattern.GeneralJapaneseEra
		DateEraYearDisplayField5.ShowLeadingZero = True
		DateLiteralDisplayField5.Text = "/"
		DateMonthDisplayField5.ShowLeadingZero = True
		DateLiteralDisplayField6.Text = "/"
		DateDayDisplayField5.ShowLeadingZero = True
		Me.imdte_証明年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField5, DateEraYearDisplayField5, DateLiteralDisplayField5, DateMonthDisplayField5, DateLiteralDisplayField6, DateDayDisplayField5})
		DateEraField5.Pattern = GrapeCity.Win.Editors.EraPattern.GeneralJapaneseEra
		DateLiteralField5.Text = "/"
		DateLiteralField6.Text = "/"
		Me.imdte_証明年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField5, DateEraYearField5, DateLiteralField5, DateMonthField5, DateLiteralField6, DateDayField5})
		Me.imdte_証明年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me.imdte_証明年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.[Select]
		Me.imdte_証明年月日.Location = New System.Drawing.Point(584, 256)
		Me.imdte_証明年月日.Name = "imdte_証明年月日"
		Me.GcShortcut1.SetShortcuts(Me.imdte_証明年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_証明年月日, Me.imdte_証明年月日}, New String() {"ShortcutClear", "SetNow"}))
		Me.imdte_証明年月日.Size = New System.Drawing.Size(73, 21)
		Me.imdte_証明年月日.TabIndex = 6
		Me.imdte_証明年月日.Value = New Date(2010, 12, 20, 13, 50, 14, 0)
		'
		'imdte_請求年月日
		'
		Me.imdte_請求年月日.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me.imdte_請求年月日.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imdte_請求年月日.DisabledBackColor = System.Drawing.SystemColors.Window
		DateEraDisplayField6.Pattern = GrapeCity.Win.Editors.EraPattern.GeneralJapaneseEra
		DateEraYearDisplayField6.ShowLeadingZero = True
		DateLiteralDisplayField7.Text = "/"
		DateMonthDisplayField6.ShowLeadingZero = True
		DateLiteralDisplayField8.Text = "/"
		DateDayDisplayField6.ShowLeadingZero = True
		Me.imdte_請求年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField6, DateEraYearDisplayField6, DateLiteralDisplayField7, DateMonthDisplayField6, DateLiteralDisplayField8, DateDayDisplayField6})
		DateEraField6.Pattern = GrapeCity.Win.Editors.EraPattern.GeneralJapaneseEra
		DateLiteralField7.Text = "/"
		DateLiteralField8.Text = "/"
		Me.imdte_請求年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField6, DateEraYearField6, DateLiteralField7, DateMonthField6, DateLiteralField8, DateDayField6})
		Me.imdte_請求年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me.imdte_請求年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.[Select]
		Me.imdte_請求年月日.Location = New System.Drawing.Point(584, 224)
		Me.imdte_請求年月日.Name = "imdte_請求年月日"
		Me.GcShortcut1.SetShortcuts(Me.imdte_請求年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_請求年月日, Me.imdte_請求年月日}, New String() {"ShortcutClear", "SetNow"}))
		Me.imdte_請求年月日.Size = New System.Drawing.Size(73, 21)
		Me.imdte_請求年月日.TabIndex = 5
		Me.imdte_請求年月日.Value = New Date(2010, 12, 20, 13, 50, 14, 0)
		'
		'_imtxt_団員番号_1
		'
		Me._imtxt_団員番号_1.AllowSpace = GrapeCity.Win.Editors.AllowSpace.No
		Me._imtxt_団員番号_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me._imtxt_団員番号_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imtxt_団員番号_1.DisabledBackColor = System.Drawing.SystemColors.Window
		Me._imtxt_団員番号_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me._imtxt_団員番号_1.Format = "9"
		Me._imtxt_団員番号_1.HighlightText = True
		Me._imtxt_団員番号_1.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._imtxt_団員番号_1.Location = New System.Drawing.Point(632, 56)
		Me._imtxt_団員番号_1.MaxLength = 6
		Me._imtxt_団員番号_1.Name = "_imtxt_団員番号_1"
		Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_団員番号_1}, New String() {"ShortcutClear"}))
		Me._imtxt_団員番号_1.Size = New System.Drawing.Size(57, 21)
		Me._imtxt_団員番号_1.TabIndex = 1
		'
		'_imtxt_団員番号_0
		'
		Me._imtxt_団員番号_0.AllowSpace = GrapeCity.Win.Editors.AllowSpace.No
		Me._imtxt_団員番号_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
		Me._imtxt_団員番号_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._imtxt_団員番号_0.DisabledBackColor = System.Drawing.SystemColors.Window
		Me._imtxt_団員番号_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me._imtxt_団員番号_0.Format = "9"
		Me._imtxt_団員番号_0.HighlightText = True
		Me._imtxt_団員番号_0.ImeMode = System.Windows.Forms.ImeMode.Off
		Me._imtxt_団員番号_0.Location = New System.Drawing.Point(560, 56)
		Me._imtxt_団員番号_0.MaxLength = 6
		Me._imtxt_団員番号_0.Name = "_imtxt_団員番号_0"
		Me.GcShortcut1.SetShortcuts(Me._imtxt_団員番号_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_団員番号_0}, New String() {"ShortcutClear"}))
		Me._imtxt_団員番号_0.Size = New System.Drawing.Size(57, 21)
		Me._imtxt_団員番号_0.TabIndex = 0
		'
		'chk_印刷日
		'
		Me.chk_印刷日.BackColor = System.Drawing.SystemColors.Control
		Me.chk_印刷日.Checked = True
		Me.chk_印刷日.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chk_印刷日.Cursor = System.Windows.Forms.Cursors.Default
		Me.chk_印刷日.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chk_印刷日.Location = New System.Drawing.Point(576, 32)
		Me.chk_印刷日.Name = "chk_印刷日"
		Me.chk_印刷日.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chk_印刷日.Size = New System.Drawing.Size(145, 17)
		Me.chk_印刷日.TabIndex = 15
		Me.chk_印刷日.Text = "印刷日を印字する"
		Me.chk_印刷日.UseVisualStyleBackColor = False
		'
		'imNum_既支給金額
		'
		Me.imNum_既支給金額.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imNum_既支給金額.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imNum_既支給金額.DisabledBackColor = System.Drawing.SystemColors.Window
		NumberIntegerPartDisplayField2.GroupSizes = New Integer() {3, 3, 0}
		Me.imNum_既支給金額.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField5, NumberIntegerPartDisplayField2})
		Me.imNum_既支給金額.Fields.DecimalPart.MaxDigits = 0
		Me.imNum_既支給金額.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
		Me.imNum_既支給金額.Fields.IntegerPart.MaxDigits = 4
		Me.imNum_既支給金額.Fields.IntegerPart.MinDigits = 1
		Me.imNum_既支給金額.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me.imNum_既支給金額.Location = New System.Drawing.Point(584, 288)
		Me.imNum_既支給金額.Name = "imNum_既支給金額"
		Me.GcShortcut1.SetShortcuts(Me.imNum_既支給金額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imNum_既支給金額}, New String() {"SetZero"}))
		Me.imNum_既支給金額.Size = New System.Drawing.Size(49, 21)
		Me.imNum_既支給金額.TabIndex = 7
		Me.imNum_既支給金額.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
		'
		'imNum_差額
		'
		Me.imNum_差額.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
		Me.imNum_差額.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.imNum_差額.DisabledBackColor = System.Drawing.SystemColors.Window
		NumberIntegerPartDisplayField3.GroupSizes = New Integer() {3, 3, 0}
		Me.imNum_差額.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField6, NumberIntegerPartDisplayField3})
		Me.imNum_差額.Fields.DecimalPart.MaxDigits = 0
		Me.imNum_差額.Fields.IntegerPart.GroupSizes = New Integer() {3, 3, 0}
		Me.imNum_差額.Fields.IntegerPart.MaxDigits = 4
		Me.imNum_差額.Fields.IntegerPart.MinDigits = 1
		Me.imNum_差額.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.StandardControl
		Me.imNum_差額.Location = New System.Drawing.Point(584, 312)
		Me.imNum_差額.Name = "imNum_差額"
		Me.GcShortcut1.SetShortcuts(Me.imNum_差額, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imNum_差額}, New String() {"SetZero"}))
		Me.imNum_差額.Size = New System.Drawing.Size(49, 21)
		Me.imNum_差額.TabIndex = 9
		'
		'pfgrd_差額
		'
		Me.pfgrd_差額.AllowUserToAddRows = False
		Me.pfgrd_差額.AllowUserToDeleteRows = False
		Me.pfgrd_差額.AllowUserToResizeRows = False
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle11.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.pfgrd_差額.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
		Me.pfgrd_差額.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.pfgrd_差額.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.団員番号, Me.氏名, Me.退職年月日, Me.内部番号, Me.支給金額})
		Me.pfgrd_差額.GridColor = System.Drawing.Color.DodgerBlue
		Me.pfgrd_差額.Location = New System.Drawing.Point(112, 32)
		Me.pfgrd_差額.MultiSelect = False
		Me.pfgrd_差額.Name = "pfgrd_差額"
		Me.pfgrd_差額.ReadOnly = True
		Me.pfgrd_差額.RowHeadersVisible = False
		Me.pfgrd_差額.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.pfgrd_差額.RowTemplate.Height = 21
		Me.pfgrd_差額.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.pfgrd_差額.Size = New System.Drawing.Size(373, 363)
		Me.pfgrd_差額.StandardTab = True
		Me.pfgrd_差額.TabIndex = 3
		'
		'団員番号
		'
		DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.団員番号.DefaultCellStyle = DataGridViewCellStyle12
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
		Me.氏名.Width = 163
		'
		'退職年月日
		'
		Me.退職年月日.HeaderText = "退職年月日"
		Me.退職年月日.Name = "退職年月日"
		Me.退職年月日.ReadOnly = True
		Me.退職年月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.退職年月日.Width = 120
		'
		'内部番号
		'
		Me.内部番号.HeaderText = "内部番号"
		Me.内部番号.Name = "内部番号"
		Me.内部番号.ReadOnly = True
		Me.内部番号.Visible = False
		'
		'支給金額
		'
		Me.支給金額.HeaderText = "支給金額"
		Me.支給金額.Name = "支給金額"
		Me.支給金額.ReadOnly = True
		Me.支給金額.Visible = False
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(636, 312)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(49, 17)
		Me._Label1_1.TabIndex = 24
		Me._Label1_1.Text = "千円"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(496, 312)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(81, 17)
		Me._Label1_0.TabIndex = 23
		Me._Label1_0.Text = "差額"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(496, 288)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(81, 17)
		Me._Label1_2.TabIndex = 22
		Me._Label1_2.Text = "既支給金額"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(636, 288)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(49, 17)
		Me._Label1_3.TabIndex = 21
		Me._Label1_3.Text = "千円"
		'
		'_Label4_2
		'
		Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_2.Location = New System.Drawing.Point(496, 224)
		Me._Label4_2.Name = "_Label4_2"
		Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_2.Size = New System.Drawing.Size(81, 17)
		Me._Label4_2.TabIndex = 20
		Me._Label4_2.Text = "請求年月日"
		'
		'_Label4_0
		'
		Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label4_0.Location = New System.Drawing.Point(496, 256)
		Me._Label4_0.Name = "_Label4_0"
		Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label4_0.Size = New System.Drawing.Size(81, 17)
		Me._Label4_0.TabIndex = 19
		Me._Label4_0.Text = "証明年月日"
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
		Me.lbl_処理名.Text = "4.4　差額請求"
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
		Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'_Label1_7
		'
		Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_7.Location = New System.Drawing.Point(491, 56)
		Me._Label1_7.Name = "_Label1_7"
		Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_7.Size = New System.Drawing.Size(67, 17)
		Me._Label1_7.TabIndex = 14
		Me._Label1_7.Text = "団員番号"
		Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'_Label2_0
		'
		Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_0.Location = New System.Drawing.Point(616, 56)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(17, 17)
		Me._Label2_0.TabIndex = 13
		Me._Label2_0.Text = "～"
		Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'chk_個人別調書
		'
		Me.chk_個人別調書.AutoSize = True
		Me.chk_個人別調書.Checked = True
		Me.chk_個人別調書.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chk_個人別調書.Location = New System.Drawing.Point(12, 401)
		Me.chk_個人別調書.Name = "chk_個人別調書"
		Me.chk_個人別調書.Size = New System.Drawing.Size(180, 17)
		Me.chk_個人別調書.TabIndex = 10
		Me.chk_個人別調書.Text = "個人別調書も同時に印刷"
		Me.chk_個人別調書.UseVisualStyleBackColor = True
		'
		'frm4040請求差額
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(723, 508)
		Me.Controls.Add(Me.chk_個人別調書)
		Me.Controls.Add(Me.cmd_クリア)
		Me.Controls.Add(Me.cmd_メインメニュー)
		Me.Controls.Add(Me.cmd_請求内訳書)
		Me.Controls.Add(Me.cmd_請求書)
		Me.Controls.Add(Me.cmd_選択)
		Me.Controls.Add(Me.cmd_検索)
		Me.Controls.Add(Me.imdte_証明年月日)
		Me.Controls.Add(Me.imdte_請求年月日)
		Me.Controls.Add(Me._imtxt_団員番号_1)
		Me.Controls.Add(Me._imtxt_団員番号_0)
		Me.Controls.Add(Me.chk_印刷日)
		Me.Controls.Add(Me.imNum_既支給金額)
		Me.Controls.Add(Me.imNum_差額)
		Me.Controls.Add(Me.pfgrd_差額)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_3)
		Me.Controls.Add(Me._Label4_2)
		Me.Controls.Add(Me._Label4_0)
		Me.Controls.Add(Me.lbl_メッセージ)
		Me.Controls.Add(Me._Label2_3)
		Me.Controls.Add(Me.lbl_処理名)
		Me.Controls.Add(Me.lbl_消防団名)
		Me.Controls.Add(Me._Label1_7)
		Me.Controls.Add(Me._Label2_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(96, 167)
		Me.MaximizeBox = False
		Me.Name = "frm4040請求差額"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "新退職報償金システム"
		CType(Me.imdte_証明年月日, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imdte_請求年月日, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._imtxt_団員番号_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me._imtxt_団員番号_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imNum_既支給金額, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.imNum_差額, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pfgrd_差額, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
