Partial Friend Class frm2010個人情報
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナーで生成されたコード "

	'メモ: 以下の手順は Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2010個人情報))
        Dim GcMaskPatternField1 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
        Dim GcMaskLiteralField1 As GrapeCity.Win.Editors.Fields.MaskLiteralField = New GrapeCity.Win.Editors.Fields.MaskLiteralField()
        Dim GcMaskPatternField2 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
        Dim GcDateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim GcDateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim GcDateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim GcDateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim GcDateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim GcDateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim GcDateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim GcDateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim GcDateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcDateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim GcDateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcDateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim GcMaskPatternField5 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
        Dim GcMaskLiteralField2 As GrapeCity.Win.Editors.Fields.MaskLiteralField = New GrapeCity.Win.Editors.Fields.MaskLiteralField()
        Dim GcMaskPatternField6 As GrapeCity.Win.Editors.Fields.MaskPatternField = New GrapeCity.Win.Editors.Fields.MaskPatternField()
        Dim GcDateEraDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim GcDateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim GcDateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim GcDateMonthDisplayField2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim GcDateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim GcDateDayDisplayField2 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim GcDateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim GcDateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim GcDateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcDateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim GcDateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim GcDateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.fra_口座情報 = New System.Windows.Forms.GroupBox()
        Me.cmd_戻る2 = New System.Windows.Forms.Button()
        Me.cbo_預金種目 = New System.Windows.Forms.ComboBox()
        Me.imtxt_口座名義人 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_口座番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_支店名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_支店コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_金融機関名称 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_金融機関コード = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_団員遺族代表者名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.immsk_団員遺族郵便番号 = New GrapeCity.Win.Editors.GcMask(Me.components)
        Me.imtxt_団員遺族住所2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_団員遺族住所1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.fra_選択 = New System.Windows.Forms.GroupBox()
        Me.imdte_入団日付 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.cbo_就業形態 = New System.Windows.Forms.ComboBox()
        Me.cbo_職業 = New System.Windows.Forms.ComboBox()
        Me.cbo_所属 = New System.Windows.Forms.ComboBox()
        Me._Label4_2 = New System.Windows.Forms.Label()
        Me._Label4_3 = New System.Windows.Forms.Label()
        Me._Label4_0 = New System.Windows.Forms.Label()
        Me._Label4_1 = New System.Windows.Forms.Label()
        Me.fra_住所 = New System.Windows.Forms.GroupBox()
        Me.cmd_口座情報 = New System.Windows.Forms.Button()
        Me._imtxt_住所_0 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._imtxt_住所_1 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_電話自宅 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.immsk_郵便番号 = New GrapeCity.Win.Editors.GcMask(Me.components)
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me.fra_個人情報 = New System.Windows.Forms.GroupBox()
        Me.cmd_メモ詳細 = New System.Windows.Forms.Button()
        Me._cmd_移動_1 = New System.Windows.Forms.Button()
        Me._cmd_移動_0 = New System.Windows.Forms.Button()
        Me.imtxt_カナ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_氏名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imdte_生年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.imtxt_団員番号 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imnum_年齢 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.imtxt_メモ = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._opt_性別_1 = New System.Windows.Forms.RadioButton()
        Me._opt_性別_0 = New System.Windows.Forms.RadioButton()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me.fra_メモ詳細 = New System.Windows.Forms.GroupBox()
        Me.cmd_戻る = New System.Windows.Forms.Button()
        Me.imtxt_メモ10 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ2 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ3 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ4 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ5 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ6 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ7 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ8 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ9 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ12 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_メモ11 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me._Label1_9 = New System.Windows.Forms.Label()
        Me.fra_ボタン = New System.Windows.Forms.Panel()
        Me.cmd_検索 = New System.Windows.Forms.Button()
        Me.cmd_新規 = New System.Windows.Forms.Button()
        Me.cmd_登録 = New System.Windows.Forms.Button()
        Me.cmd_削除 = New System.Windows.Forms.Button()
        Me.cmd_階級情報 = New System.Windows.Forms.Button()
        Me.cmd_表彰情報 = New System.Windows.Forms.Button()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_印刷 = New System.Windows.Forms.Button()
        Me.fra_勤務先 = New System.Windows.Forms.GroupBox()
        Me._opt_勤務地_1 = New System.Windows.Forms.RadioButton()
        Me._opt_勤務地_0 = New System.Windows.Forms.RadioButton()
        Me.imtxt_電話勤務 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.imtxt_勤務先名 = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_システム名 = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcImeフリガナ = New GrapeCity.Win.Editors.GcIme()
        Me.fra_口座情報.SuspendLayout()
        CType(Me.imtxt_口座名義人, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_口座番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_支店名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_支店コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_金融機関名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_金融機関コード, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員遺族代表者名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.immsk_団員遺族郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員遺族住所2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員遺族住所1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_選択.SuspendLayout()
        CType(Me.imdte_入団日付, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_住所.SuspendLayout()
        CType(Me._imtxt_住所_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._imtxt_住所_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_電話自宅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.immsk_郵便番号, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_個人情報.SuspendLayout()
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imdte_生年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imnum_年齢, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_メモ詳細.SuspendLayout()
        CType(Me.imtxt_メモ10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_メモ11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_ボタン.SuspendLayout()
        Me.fra_勤務先.SuspendLayout()
        CType(Me.imtxt_電話勤務, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imtxt_勤務先名, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fra_口座情報
        '
        Me.fra_口座情報.BackColor = System.Drawing.SystemColors.Control
        Me.fra_口座情報.Controls.Add(Me.cmd_戻る2)
        Me.fra_口座情報.Controls.Add(Me.cbo_預金種目)
        Me.fra_口座情報.Controls.Add(Me.imtxt_口座名義人)
        Me.fra_口座情報.Controls.Add(Me.imtxt_口座番号)
        Me.fra_口座情報.Controls.Add(Me.imtxt_支店名称)
        Me.fra_口座情報.Controls.Add(Me.imtxt_支店コード)
        Me.fra_口座情報.Controls.Add(Me.imtxt_金融機関名称)
        Me.fra_口座情報.Controls.Add(Me.imtxt_金融機関コード)
        Me.fra_口座情報.Controls.Add(Me.imtxt_団員遺族代表者名)
        Me.fra_口座情報.Controls.Add(Me.immsk_団員遺族郵便番号)
        Me.fra_口座情報.Controls.Add(Me.imtxt_団員遺族住所2)
        Me.fra_口座情報.Controls.Add(Me.imtxt_団員遺族住所1)
        Me.fra_口座情報.Controls.Add(Me.Label16)
        Me.fra_口座情報.Controls.Add(Me.Label17)
        Me.fra_口座情報.Controls.Add(Me.Label13)
        Me.fra_口座情報.Controls.Add(Me.Label12)
        Me.fra_口座情報.Controls.Add(Me.Label11)
        Me.fra_口座情報.Controls.Add(Me.Label10)
        Me.fra_口座情報.Controls.Add(Me.Label9)
        Me.fra_口座情報.Controls.Add(Me.Label8)
        Me.fra_口座情報.Controls.Add(Me.label7)
        Me.fra_口座情報.Controls.Add(Me.Label6)
        Me.fra_口座情報.Controls.Add(Me.Label5)
        Me.fra_口座情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_口座情報.Location = New System.Drawing.Point(5, 160)
        Me.fra_口座情報.Name = "fra_口座情報"
        Me.fra_口座情報.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_口座情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_口座情報.Size = New System.Drawing.Size(713, 292)
        Me.fra_口座情報.TabIndex = 85
        Me.fra_口座情報.TabStop = False
        Me.fra_口座情報.Visible = False
        '
        'cmd_戻る2
        '
        Me.cmd_戻る2.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_戻る2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_戻る2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_戻る2.Image = CType(resources.GetObject("cmd_戻る2.Image"), System.Drawing.Image)
        Me.cmd_戻る2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_戻る2.Location = New System.Drawing.Point(612, 224)
        Me.cmd_戻る2.Name = "cmd_戻る2"
        Me.cmd_戻る2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_戻る2.Size = New System.Drawing.Size(89, 57)
        Me.cmd_戻る2.TabIndex = 84
        Me.cmd_戻る2.Text = "戻　る"
        Me.cmd_戻る2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_戻る2.UseVisualStyleBackColor = False
        '
        'cbo_預金種目
        '
        Me.cbo_預金種目.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_預金種目.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_預金種目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_預金種目.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_預金種目.Location = New System.Drawing.Point(136, 96)
        Me.cbo_預金種目.Name = "cbo_預金種目"
        Me.cbo_預金種目.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_預金種目.Size = New System.Drawing.Size(97, 21)
        Me.cbo_預金種目.TabIndex = 77
        '
        'imtxt_口座名義人
        '
        Me.imtxt_口座名義人.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_口座名義人.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_口座名義人.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_口座名義人.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_口座名義人.Format = "AaKH"
        Me.imtxt_口座名義人.HighlightText = True
        Me.imtxt_口座名義人.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.imtxt_口座名義人.Location = New System.Drawing.Point(320, 120)
        Me.imtxt_口座名義人.MaxLength = 30
        Me.imtxt_口座名義人.Name = "imtxt_口座名義人"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_口座名義人, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_口座名義人}, New String() {"ShortcutClear"}))
        Me.imtxt_口座名義人.Size = New System.Drawing.Size(225, 21)
        Me.imtxt_口座名義人.TabIndex = 79
        '
        'imtxt_口座番号
        '
        Me.imtxt_口座番号.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_口座番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_口座番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_口座番号.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_口座番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_口座番号.Format = "9"
        Me.imtxt_口座番号.HighlightText = True
        Me.imtxt_口座番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_口座番号.Location = New System.Drawing.Point(136, 120)
        Me.imtxt_口座番号.MaxLength = 7
        Me.imtxt_口座番号.Name = "imtxt_口座番号"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_口座番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_口座番号}, New String() {"ShortcutClear"}))
        Me.imtxt_口座番号.Size = New System.Drawing.Size(81, 21)
        Me.imtxt_口座番号.TabIndex = 78
        '
        'imtxt_支店名称
        '
        Me.imtxt_支店名称.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_支店名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_支店名称.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_支店名称.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_支店名称.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_支店名称.Format = "Ｚ"
        Me.imtxt_支店名称.HighlightText = True
        Me.imtxt_支店名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_支店名称.Location = New System.Drawing.Point(320, 72)
        Me.imtxt_支店名称.MaxLength = 15
        Me.imtxt_支店名称.Name = "imtxt_支店名称"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_支店名称, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_支店名称}, New String() {"ShortcutClear"}))
        Me.imtxt_支店名称.Size = New System.Drawing.Size(225, 21)
        Me.imtxt_支店名称.TabIndex = 76
        '
        'imtxt_支店コード
        '
        Me.imtxt_支店コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_支店コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_支店コード.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_支店コード.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_支店コード.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_支店コード.Format = "9"
        Me.imtxt_支店コード.HighlightText = True
        Me.imtxt_支店コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_支店コード.Location = New System.Drawing.Point(136, 72)
        Me.imtxt_支店コード.MaxLength = 3
        Me.imtxt_支店コード.Name = "imtxt_支店コード"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_支店コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_支店コード}, New String() {"ShortcutClear"}))
        Me.imtxt_支店コード.Size = New System.Drawing.Size(65, 21)
        Me.imtxt_支店コード.TabIndex = 75
        '
        'imtxt_金融機関名称
        '
        Me.imtxt_金融機関名称.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_金融機関名称.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_金融機関名称.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_金融機関名称.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_金融機関名称.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_金融機関名称.Format = "Ｚ"
        Me.imtxt_金融機関名称.HighlightText = True
        Me.imtxt_金融機関名称.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_金融機関名称.Location = New System.Drawing.Point(320, 48)
        Me.imtxt_金融機関名称.MaxLength = 15
        Me.imtxt_金融機関名称.Name = "imtxt_金融機関名称"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_金融機関名称, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_金融機関名称}, New String() {"ShortcutClear"}))
        Me.imtxt_金融機関名称.Size = New System.Drawing.Size(225, 21)
        Me.imtxt_金融機関名称.TabIndex = 74
        '
        'imtxt_金融機関コード
        '
        Me.imtxt_金融機関コード.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_金融機関コード.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_金融機関コード.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_金融機関コード.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_金融機関コード.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_金融機関コード.Format = "9"
        Me.imtxt_金融機関コード.HighlightText = True
        Me.imtxt_金融機関コード.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_金融機関コード.Location = New System.Drawing.Point(136, 48)
        Me.imtxt_金融機関コード.MaxLength = 4
        Me.imtxt_金融機関コード.Name = "imtxt_金融機関コード"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_金融機関コード, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_金融機関コード}, New String() {"ShortcutClear"}))
        Me.imtxt_金融機関コード.Size = New System.Drawing.Size(65, 21)
        Me.imtxt_金融機関コード.TabIndex = 73
        '
        'imtxt_団員遺族代表者名
        '
        Me.imtxt_団員遺族代表者名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員遺族代表者名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_団員遺族代表者名.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_団員遺族代表者名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_団員遺族代表者名.Format = "Ｚ"
        Me.imtxt_団員遺族代表者名.HighlightText = True
        Me.imtxt_団員遺族代表者名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_団員遺族代表者名.Location = New System.Drawing.Point(144, 184)
        Me.imtxt_団員遺族代表者名.MaxLength = 13
        Me.imtxt_団員遺族代表者名.Name = "imtxt_団員遺族代表者名"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_団員遺族代表者名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団員遺族代表者名}, New String() {"ShortcutClear"}))
        Me.imtxt_団員遺族代表者名.Size = New System.Drawing.Size(225, 21)
        Me.imtxt_団員遺族代表者名.TabIndex = 80
        '
        'immsk_団員遺族郵便番号
        '
        Me.immsk_団員遺族郵便番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.immsk_団員遺族郵便番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.immsk_団員遺族郵便番号.DisabledBackColor = System.Drawing.Color.White
        GcMaskPatternField1.MaxLength = 3
        GcMaskPatternField1.MinLength = 3
        GcMaskPatternField1.Pattern = "\D"
        GcMaskLiteralField1.Text = "-"
        GcMaskPatternField2.MaxLength = 4
        GcMaskPatternField2.MinLength = 4
        GcMaskPatternField2.Pattern = "\D"
        Me.immsk_団員遺族郵便番号.Fields.AddRange(New GrapeCity.Win.Editors.Fields.MaskField() {GcMaskPatternField1, GcMaskLiteralField1, GcMaskPatternField2})
        Me.immsk_団員遺族郵便番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.immsk_団員遺族郵便番号.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.immsk_団員遺族郵便番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.immsk_団員遺族郵便番号.Location = New System.Drawing.Point(144, 208)
        Me.immsk_団員遺族郵便番号.Name = "immsk_団員遺族郵便番号"
        Me.GcShortcut1.SetShortcuts(Me.immsk_団員遺族郵便番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.immsk_団員遺族郵便番号}, New String() {"ShortcutClear"}))
        Me.immsk_団員遺族郵便番号.Size = New System.Drawing.Size(81, 21)
        Me.immsk_団員遺族郵便番号.TabIndex = 81
        '
        'imtxt_団員遺族住所2
        '
        Me.imtxt_団員遺族住所2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員遺族住所2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_団員遺族住所2.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_団員遺族住所2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_団員遺族住所2.Format = "Ｚ"
        Me.imtxt_団員遺族住所2.HighlightText = True
        Me.imtxt_団員遺族住所2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_団員遺族住所2.Location = New System.Drawing.Point(232, 232)
        Me.imtxt_団員遺族住所2.MaxLength = 20
        Me.imtxt_団員遺族住所2.Name = "imtxt_団員遺族住所2"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_団員遺族住所2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団員遺族住所2}, New String() {"ShortcutClear"}))
        Me.imtxt_団員遺族住所2.Size = New System.Drawing.Size(301, 21)
        Me.imtxt_団員遺族住所2.TabIndex = 83
        '
        'imtxt_団員遺族住所1
        '
        Me.imtxt_団員遺族住所1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員遺族住所1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_団員遺族住所1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_団員遺族住所1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_団員遺族住所1.Format = "Ｚ"
        Me.imtxt_団員遺族住所1.HighlightText = True
        Me.imtxt_団員遺族住所1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_団員遺族住所1.Location = New System.Drawing.Point(232, 208)
        Me.imtxt_団員遺族住所1.MaxLength = 20
        Me.imtxt_団員遺族住所1.Name = "imtxt_団員遺族住所1"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_団員遺族住所1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団員遺族住所1}, New String() {"ShortcutClear"}))
        Me.imtxt_団員遺族住所1.Size = New System.Drawing.Size(301, 21)
        Me.imtxt_団員遺族住所1.TabIndex = 82
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(32, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(105, 17)
        Me.Label16.TabIndex = 96
        Me.Label16.Text = "遺族代表者氏名"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(70, 208)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(67, 17)
        Me.Label17.TabIndex = 95
        Me.Label17.Text = "遺族住所"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(24, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(161, 17)
        Me.Label13.TabIndex = 94
        Me.Label13.Text = "＜遺族宛名情報＞"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(255, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(63, 17)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "名義人名"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(67, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(66, 17)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "口座番号"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(67, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(65, 17)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "預金種目"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(255, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(65, 17)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "支店名称"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(48, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "支店コード"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'label7
        '
        Me.label7.BackColor = System.Drawing.SystemColors.Control
        Me.label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label7.Location = New System.Drawing.Point(215, 48)
        Me.label7.Name = "label7"
        Me.label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label7.Size = New System.Drawing.Size(105, 17)
        Me.label7.TabIndex = 88
        Me.label7.Text = "金融機関名称"
        Me.label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(105, 17)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "金融機関コード"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(24, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(161, 17)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "＜振込先金融機関情報＞"
        '
        'fra_選択
        '
        Me.fra_選択.BackColor = System.Drawing.SystemColors.Control
        Me.fra_選択.Controls.Add(Me.imdte_入団日付)
        Me.fra_選択.Controls.Add(Me.cbo_就業形態)
        Me.fra_選択.Controls.Add(Me.cbo_職業)
        Me.fra_選択.Controls.Add(Me.cbo_所属)
        Me.fra_選択.Controls.Add(Me._Label4_2)
        Me.fra_選択.Controls.Add(Me._Label4_3)
        Me.fra_選択.Controls.Add(Me._Label4_0)
        Me.fra_選択.Controls.Add(Me._Label4_1)
        Me.fra_選択.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_選択.Location = New System.Drawing.Point(5, 328)
        Me.fra_選択.Name = "fra_選択"
        Me.fra_選択.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_選択.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_選択.Size = New System.Drawing.Size(713, 69)
        Me.fra_選択.TabIndex = 45
        Me.fra_選択.TabStop = False
        '
        'imdte_入団日付
        '
        Me.imdte_入団日付.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imdte_入団日付.Cursor = System.Windows.Forms.Cursors.IBeam
        GcDateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.Initial
        GcDateEraYearDisplayField1.ShowLeadingZero = True
        GcDateLiteralDisplayField1.Text = "/"
        GcDateMonthDisplayField1.ShowLeadingZero = True
        GcDateLiteralDisplayField2.Text = "/"
        GcDateDayDisplayField1.ShowLeadingZero = True
        Me.imdte_入団日付.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {GcDateEraDisplayField1, GcDateEraYearDisplayField1, GcDateLiteralDisplayField1, GcDateMonthDisplayField1, GcDateLiteralDisplayField2, GcDateDayDisplayField1})
        Me.imdte_入団日付.EditMode = GrapeCity.Win.Editors.EditMode.Overwrite
        GcDateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.Initial
        GcDateLiteralField1.Text = "/"
        GcDateLiteralField2.Text = "/"
        Me.imdte_入団日付.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {GcDateEraField1, GcDateEraYearField1, GcDateLiteralField1, GcDateMonthField1, GcDateLiteralField2, GcDateDayField1})
        Me.imdte_入団日付.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_入団日付.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_入団日付.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_入団日付.Location = New System.Drawing.Point(488, 16)
        Me.imdte_入団日付.Name = "imdte_入団日付"
        Me.GcShortcut1.SetShortcuts(Me.imdte_入団日付, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_入団日付}, New String() {"SetNow"}))
        Me.imdte_入団日付.Size = New System.Drawing.Size(73, 21)
        Me.imdte_入団日付.TabIndex = 21
        Me.imdte_入団日付.Value = Nothing
        Me.imdte_入団日付.Visible = False
        '
        'cbo_就業形態
        '
        Me.cbo_就業形態.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_就業形態.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_就業形態.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_就業形態.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_就業形態.Location = New System.Drawing.Point(488, 40)
        Me.cbo_就業形態.Name = "cbo_就業形態"
        Me.cbo_就業形態.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_就業形態.Size = New System.Drawing.Size(221, 21)
        Me.cbo_就業形態.TabIndex = 23
        '
        'cbo_職業
        '
        Me.cbo_職業.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_職業.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_職業.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_職業.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_職業.Location = New System.Drawing.Point(96, 40)
        Me.cbo_職業.Name = "cbo_職業"
        Me.cbo_職業.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_職業.Size = New System.Drawing.Size(325, 21)
        Me.cbo_職業.TabIndex = 22
        '
        'cbo_所属
        '
        Me.cbo_所属.BackColor = System.Drawing.SystemColors.Window
        Me.cbo_所属.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbo_所属.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo_所属.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cbo_所属.Location = New System.Drawing.Point(96, 16)
        Me.cbo_所属.Name = "cbo_所属"
        Me.cbo_所属.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbo_所属.Size = New System.Drawing.Size(253, 21)
        Me.cbo_所属.TabIndex = 20
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_2.Location = New System.Drawing.Point(408, 20)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(73, 17)
        Me._Label4_2.TabIndex = 49
        Me._Label4_2.Text = "入団日付"
        Me._Label4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label4_2.Visible = False
        '
        '_Label4_3
        '
        Me._Label4_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_3.Location = New System.Drawing.Point(408, 40)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_3.Size = New System.Drawing.Size(73, 17)
        Me._Label4_3.TabIndex = 48
        Me._Label4_3.Text = "就業形態"
        Me._Label4_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(24, 16)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(65, 17)
        Me._Label4_0.TabIndex = 46
        Me._Label4_0.Text = "所　属"
        Me._Label4_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(24, 40)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(65, 17)
        Me._Label4_1.TabIndex = 47
        Me._Label4_1.Text = "職　業"
        Me._Label4_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fra_住所
        '
        Me.fra_住所.BackColor = System.Drawing.SystemColors.Control
        Me.fra_住所.Controls.Add(Me.cmd_口座情報)
        Me.fra_住所.Controls.Add(Me._imtxt_住所_0)
        Me.fra_住所.Controls.Add(Me._imtxt_住所_1)
        Me.fra_住所.Controls.Add(Me.imtxt_電話自宅)
        Me.fra_住所.Controls.Add(Me.immsk_郵便番号)
        Me.fra_住所.Controls.Add(Me._Label2_0)
        Me.fra_住所.Controls.Add(Me._Label2_1)
        Me.fra_住所.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_住所.Location = New System.Drawing.Point(5, 160)
        Me.fra_住所.Name = "fra_住所"
        Me.fra_住所.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_住所.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_住所.Size = New System.Drawing.Size(713, 93)
        Me.fra_住所.TabIndex = 36
        Me.fra_住所.TabStop = False
        '
        'cmd_口座情報
        '
        Me.cmd_口座情報.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_口座情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_口座情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_口座情報.Location = New System.Drawing.Point(552, 16)
        Me.cmd_口座情報.Name = "cmd_口座情報"
        Me.cmd_口座情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_口座情報.Size = New System.Drawing.Size(137, 21)
        Me.cmd_口座情報.TabIndex = 15
        Me.cmd_口座情報.Text = "≪口座情報へ≫"
        Me.cmd_口座情報.UseVisualStyleBackColor = False
        '
        '_imtxt_住所_0
        '
        Me._imtxt_住所_0.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_住所_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_住所_0.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_住所_0.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imtxt_住所_0.Format = "Ｚ"
        Me._imtxt_住所_0.HighlightText = True
        Me._imtxt_住所_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._imtxt_住所_0.Location = New System.Drawing.Point(168, 16)
        Me._imtxt_住所_0.MaxLength = 20
        Me._imtxt_住所_0.Name = "_imtxt_住所_0"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_住所_0, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_住所_0}, New String() {"ShortcutClear"}))
        Me._imtxt_住所_0.Size = New System.Drawing.Size(301, 21)
        Me._imtxt_住所_0.TabIndex = 12
        '
        '_imtxt_住所_1
        '
        Me._imtxt_住所_1.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me._imtxt_住所_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._imtxt_住所_1.DisabledBackColor = System.Drawing.SystemColors.Window
        Me._imtxt_住所_1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me._imtxt_住所_1.Format = "Ｚ"
        Me._imtxt_住所_1.HighlightText = True
        Me._imtxt_住所_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me._imtxt_住所_1.Location = New System.Drawing.Point(168, 40)
        Me._imtxt_住所_1.MaxLength = 20
        Me._imtxt_住所_1.Name = "_imtxt_住所_1"
        Me.GcShortcut1.SetShortcuts(Me._imtxt_住所_1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me._imtxt_住所_1}, New String() {"ShortcutClear"}))
        Me._imtxt_住所_1.Size = New System.Drawing.Size(301, 21)
        Me._imtxt_住所_1.TabIndex = 13
        '
        'imtxt_電話自宅
        '
        Me.imtxt_電話自宅.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_電話自宅.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_電話自宅.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_電話自宅.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_電話自宅.Format = "H"
        Me.imtxt_電話自宅.HighlightText = True
        Me.imtxt_電話自宅.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_電話自宅.Location = New System.Drawing.Point(96, 64)
        Me.imtxt_電話自宅.MaxLength = 15
        Me.imtxt_電話自宅.Name = "imtxt_電話自宅"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_電話自宅, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_電話自宅}, New String() {"ShortcutClear"}))
        Me.imtxt_電話自宅.Size = New System.Drawing.Size(113, 21)
        Me.imtxt_電話自宅.TabIndex = 14
        '
        'immsk_郵便番号
        '
        Me.immsk_郵便番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.immsk_郵便番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.immsk_郵便番号.DisabledBackColor = System.Drawing.SystemColors.Window
        GcMaskPatternField5.MaxLength = 3
        GcMaskPatternField5.MinLength = 3
        GcMaskPatternField5.Pattern = "\D"
        GcMaskLiteralField2.Text = "-"
        GcMaskPatternField6.MaxLength = 4
        GcMaskPatternField6.MinLength = 4
        GcMaskPatternField6.Pattern = "\D"
        Me.immsk_郵便番号.Fields.AddRange(New GrapeCity.Win.Editors.Fields.MaskField() {GcMaskPatternField5, GcMaskLiteralField2, GcMaskPatternField6})
        Me.immsk_郵便番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.immsk_郵便番号.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.immsk_郵便番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.immsk_郵便番号.Location = New System.Drawing.Point(96, 16)
        Me.immsk_郵便番号.Name = "immsk_郵便番号"
        Me.GcShortcut1.SetShortcuts(Me.immsk_郵便番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.immsk_郵便番号}, New String() {"ShortcutClear"}))
        Me.immsk_郵便番号.Size = New System.Drawing.Size(65, 20)
        Me.immsk_郵便番号.TabIndex = 11
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(24, 16)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(65, 17)
        Me._Label2_0.TabIndex = 37
        Me._Label2_0.Text = "住　所"
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(16, 64)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(73, 17)
        Me._Label2_1.TabIndex = 38
        Me._Label2_1.Text = "電話番号"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fra_個人情報
        '
        Me.fra_個人情報.BackColor = System.Drawing.SystemColors.Control
        Me.fra_個人情報.Controls.Add(Me.cmd_メモ詳細)
        Me.fra_個人情報.Controls.Add(Me._cmd_移動_1)
        Me.fra_個人情報.Controls.Add(Me._cmd_移動_0)
        Me.fra_個人情報.Controls.Add(Me.imtxt_カナ)
        Me.fra_個人情報.Controls.Add(Me.imtxt_氏名)
        Me.fra_個人情報.Controls.Add(Me.imdte_生年月日)
        Me.fra_個人情報.Controls.Add(Me.imtxt_団員番号)
        Me.fra_個人情報.Controls.Add(Me.imnum_年齢)
        Me.fra_個人情報.Controls.Add(Me.imtxt_メモ)
        Me.fra_個人情報.Controls.Add(Me._opt_性別_1)
        Me.fra_個人情報.Controls.Add(Me._opt_性別_0)
        Me.fra_個人情報.Controls.Add(Me._Label1_6)
        Me.fra_個人情報.Controls.Add(Me._Label1_7)
        Me.fra_個人情報.Controls.Add(Me._Label1_0)
        Me.fra_個人情報.Controls.Add(Me._Label1_4)
        Me.fra_個人情報.Controls.Add(Me._Label1_5)
        Me.fra_個人情報.Controls.Add(Me._Label1_3)
        Me.fra_個人情報.Controls.Add(Me._Label1_2)
        Me.fra_個人情報.Controls.Add(Me._Label1_1)
        Me.fra_個人情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_個人情報.Location = New System.Drawing.Point(5, 40)
        Me.fra_個人情報.Name = "fra_個人情報"
        Me.fra_個人情報.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_個人情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_個人情報.Size = New System.Drawing.Size(713, 120)
        Me.fra_個人情報.TabIndex = 32
        Me.fra_個人情報.TabStop = False
        '
        'cmd_メモ詳細
        '
        Me.cmd_メモ詳細.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メモ詳細.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メモ詳細.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メモ詳細.Location = New System.Drawing.Point(552, 88)
        Me.cmd_メモ詳細.Name = "cmd_メモ詳細"
        Me.cmd_メモ詳細.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メモ詳細.Size = New System.Drawing.Size(137, 21)
        Me.cmd_メモ詳細.TabIndex = 10
        Me.cmd_メモ詳細.Text = "≪メモ（続き）ヘ≫"
        Me.cmd_メモ詳細.UseVisualStyleBackColor = False
        '
        '_cmd_移動_1
        '
        Me._cmd_移動_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_1.Location = New System.Drawing.Point(176, 16)
        Me._cmd_移動_1.Name = "_cmd_移動_1"
        Me._cmd_移動_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_1.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_1.TabIndex = 3
        Me._cmd_移動_1.Text = "≫"
        Me._cmd_移動_1.UseVisualStyleBackColor = False
        '
        '_cmd_移動_0
        '
        Me._cmd_移動_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmd_移動_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmd_移動_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmd_移動_0.Location = New System.Drawing.Point(96, 16)
        Me._cmd_移動_0.Name = "_cmd_移動_0"
        Me._cmd_移動_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmd_移動_0.Size = New System.Drawing.Size(17, 21)
        Me._cmd_移動_0.TabIndex = 1
        Me._cmd_移動_0.Text = "≪"
        Me._cmd_移動_0.UseVisualStyleBackColor = False
        '
        'imtxt_カナ
        '
        Me.imtxt_カナ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_カナ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_カナ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_カナ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_カナ.Format = "HK"
        Me.imtxt_カナ.HighlightText = True
        Me.imtxt_カナ.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.imtxt_カナ.Location = New System.Drawing.Point(96, 64)
        Me.imtxt_カナ.MaxLength = 25
        Me.imtxt_カナ.Name = "imtxt_カナ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_カナ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_カナ}, New String() {"ShortcutClear"}))
        Me.imtxt_カナ.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_カナ.TabIndex = 5
        '
        'imtxt_氏名
        '
        Me.GcImeフリガナ.SetCausesImeEvent(Me.imtxt_氏名, True)
        Me.imtxt_氏名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_氏名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_氏名.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_氏名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_氏名.Format = "Ｚ"
        Me.imtxt_氏名.HighlightText = True
        Me.imtxt_氏名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_氏名.Location = New System.Drawing.Point(96, 40)
        Me.imtxt_氏名.MaxLength = 13
        Me.imtxt_氏名.Name = "imtxt_氏名"
        Me.GcImeフリガナ.SetReadingStringOutput(Me.imtxt_氏名, New GrapeCity.Win.Editors.ReadingStringOutput(Me.imtxt_カナ, GrapeCity.Win.Editors.ReadingStringOutputMode.Half))
        Me.GcShortcut1.SetShortcuts(Me.imtxt_氏名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_氏名}, New String() {"ShortcutClear"}))
        Me.imtxt_氏名.Size = New System.Drawing.Size(193, 21)
        Me.imtxt_氏名.TabIndex = 4
        '
        'imdte_生年月日
        '
        Me.imdte_生年月日.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.imdte_生年月日.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imdte_生年月日.DisabledBackColor = System.Drawing.SystemColors.Window
        GcDateEraDisplayField2.Pattern = GrapeCity.Win.Editors.EraPattern.Initial
        GcDateEraYearDisplayField2.ShowLeadingZero = True
        GcDateLiteralDisplayField3.Text = "/"
        GcDateMonthDisplayField2.ShowLeadingZero = True
        GcDateLiteralDisplayField4.Text = "/"
        GcDateDayDisplayField2.ShowLeadingZero = True
        Me.imdte_生年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {GcDateEraDisplayField2, GcDateEraYearDisplayField2, GcDateLiteralDisplayField3, GcDateMonthDisplayField2, GcDateLiteralDisplayField4, GcDateDayDisplayField2})
        Me.imdte_生年月日.EditMode = GrapeCity.Win.Editors.EditMode.Overwrite
        GcDateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.Initial
        GcDateLiteralField3.Text = "/"
        GcDateLiteralField4.Text = "/"
        Me.imdte_生年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {GcDateEraField2, GcDateEraYearField2, GcDateLiteralField3, GcDateMonthField2, GcDateLiteralField4, GcDateDayField2})
        Me.imdte_生年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_生年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_生年月日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imdte_生年月日.Location = New System.Drawing.Point(472, 64)
        Me.imdte_生年月日.Name = "imdte_生年月日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_生年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F3, System.Windows.Forms.Keys.F2}, New Object() {Me.imdte_生年月日, Me.imdte_生年月日}, New String() {"SetNow", "ShortcutClear"}))
        Me.imdte_生年月日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_生年月日.TabIndex = 8
        Me.imdte_生年月日.Value = Nothing
        '
        'imtxt_団員番号
        '
        Me.imtxt_団員番号.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.imtxt_団員番号.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_団員番号.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_団員番号.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_団員番号.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_団員番号.Format = "9"
        Me.imtxt_団員番号.HighlightText = True
        Me.imtxt_団員番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_団員番号.Location = New System.Drawing.Point(120, 16)
        Me.imtxt_団員番号.MaxLength = 6
        Me.imtxt_団員番号.Name = "imtxt_団員番号"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_団員番号, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_団員番号}, New String() {"ShortcutClear"}))
        Me.imtxt_団員番号.Size = New System.Drawing.Size(49, 21)
        Me.imtxt_団員番号.TabIndex = 2
        '
        'imnum_年齢
        '
        Me.imnum_年齢.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.imnum_年齢.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.imnum_年齢.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imnum_年齢.Fields.DecimalPart.MaxDigits = 0
        Me.imnum_年齢.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.imnum_年齢.Fields.IntegerPart.MaxDigits = 4
        Me.imnum_年齢.Fields.IntegerPart.MinDigits = 1
        Me.imnum_年齢.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imnum_年齢.Location = New System.Drawing.Point(602, 64)
        Me.imnum_年齢.Name = "imnum_年齢"
        Me.imnum_年齢.ReadOnly = True
        Me.GcShortcut1.SetShortcuts(Me.imnum_年齢, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imnum_年齢}, New String() {"SetZero"}))
        Me.imnum_年齢.Size = New System.Drawing.Size(35, 21)
        Me.imnum_年齢.TabIndex = 0
        Me.imnum_年齢.TabStop = False
        '
        'imtxt_メモ
        '
        Me.imtxt_メモ.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ.Format = "ＺH"
        Me.imtxt_メモ.HighlightText = True
        Me.imtxt_メモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ.Location = New System.Drawing.Point(96, 88)
        Me.imtxt_メモ.MaxLength = 30
        Me.imtxt_メモ.Name = "imtxt_メモ"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ.TabIndex = 9
        '
        '_opt_性別_1
        '
        Me._opt_性別_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_性別_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_性別_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_性別_1.Location = New System.Drawing.Point(516, 40)
        Me._opt_性別_1.Name = "_opt_性別_1"
        Me._opt_性別_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_性別_1.Size = New System.Drawing.Size(41, 17)
        Me._opt_性別_1.TabIndex = 7
        Me._opt_性別_1.TabStop = True
        Me._opt_性別_1.Text = "女"
        Me._opt_性別_1.UseVisualStyleBackColor = False
        '
        '_opt_性別_0
        '
        Me._opt_性別_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_性別_0.Checked = True
        Me._opt_性別_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_性別_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_性別_0.Location = New System.Drawing.Point(472, 40)
        Me._opt_性別_0.Name = "_opt_性別_0"
        Me._opt_性別_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_性別_0.Size = New System.Drawing.Size(41, 17)
        Me._opt_性別_0.TabIndex = 6
        Me._opt_性別_0.TabStop = True
        Me._opt_性別_0.Text = "男"
        Me._opt_性別_0.UseVisualStyleBackColor = False
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(424, 40)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(41, 17)
        Me._Label1_6.TabIndex = 56
        Me._Label1_6.Text = "性別"
        Me._Label1_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(24, 88)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(65, 17)
        Me._Label1_7.TabIndex = 55
        Me._Label1_7.Text = "メ　モ"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(16, 16)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(73, 17)
        Me._Label1_0.TabIndex = 50
        Me._Label1_0.Text = "団員番号"
        Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(552, 64)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(44, 17)
        Me._Label1_4.TabIndex = 42
        Me._Label1_4.Text = "年齢"
        Me._Label1_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(634, 64)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(25, 17)
        Me._Label1_5.TabIndex = 41
        Me._Label1_5.Text = "才"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(392, 64)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(73, 17)
        Me._Label1_3.TabIndex = 35
        Me._Label1_3.Text = "生年月日"
        Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(16, 64)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(73, 17)
        Me._Label1_2.TabIndex = 34
        Me._Label1_2.Text = "カナ氏名"
        Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(24, 40)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(65, 17)
        Me._Label1_1.TabIndex = 33
        Me._Label1_1.Text = "氏　名"
        Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fra_メモ詳細
        '
        Me.fra_メモ詳細.BackColor = System.Drawing.SystemColors.Control
        Me.fra_メモ詳細.Controls.Add(Me.cmd_戻る)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ10)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ2)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ3)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ4)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ5)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ6)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ7)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ8)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ9)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ12)
        Me.fra_メモ詳細.Controls.Add(Me.imtxt_メモ11)
        Me.fra_メモ詳細.Controls.Add(Me._Label1_8)
        Me.fra_メモ詳細.Controls.Add(Me._Label1_9)
        Me.fra_メモ詳細.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_メモ詳細.Location = New System.Drawing.Point(12, 168)
        Me.fra_メモ詳細.Name = "fra_メモ詳細"
        Me.fra_メモ詳細.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_メモ詳細.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_メモ詳細.Size = New System.Drawing.Size(697, 292)
        Me.fra_メモ詳細.TabIndex = 57
        Me.fra_メモ詳細.TabStop = False
        '
        'cmd_戻る
        '
        Me.cmd_戻る.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_戻る.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_戻る.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_戻る.Image = CType(resources.GetObject("cmd_戻る.Image"), System.Drawing.Image)
        Me.cmd_戻る.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_戻る.Location = New System.Drawing.Point(576, 224)
        Me.cmd_戻る.Name = "cmd_戻る"
        Me.cmd_戻る.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_戻る.Size = New System.Drawing.Size(89, 57)
        Me.cmd_戻る.TabIndex = 72
        Me.cmd_戻る.Text = "戻　る"
        Me.cmd_戻る.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_戻る.UseVisualStyleBackColor = False
        '
        'imtxt_メモ10
        '
        Me.imtxt_メモ10.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ10.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ10.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ10.Format = "ＺH"
        Me.imtxt_メモ10.HighlightText = True
        Me.imtxt_メモ10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ10.Location = New System.Drawing.Point(88, 215)
        Me.imtxt_メモ10.MaxLength = 30
        Me.imtxt_メモ10.Name = "imtxt_メモ10"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ10, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ10}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ10.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ10.TabIndex = 69
        '
        'imtxt_メモ2
        '
        Me.imtxt_メモ2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ2.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ2.Format = "ＺH"
        Me.imtxt_メモ2.HighlightText = True
        Me.imtxt_メモ2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ2.Location = New System.Drawing.Point(88, 16)
        Me.imtxt_メモ2.MaxLength = 30
        Me.imtxt_メモ2.Name = "imtxt_メモ2"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ2}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ2.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ2.TabIndex = 61
        '
        'imtxt_メモ3
        '
        Me.imtxt_メモ3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ3.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ3.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ3.Format = "ＺH"
        Me.imtxt_メモ3.HighlightText = True
        Me.imtxt_メモ3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ3.Location = New System.Drawing.Point(88, 41)
        Me.imtxt_メモ3.MaxLength = 30
        Me.imtxt_メモ3.Name = "imtxt_メモ3"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ3}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ3.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ3.TabIndex = 62
        '
        'imtxt_メモ4
        '
        Me.imtxt_メモ4.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ4.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ4.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ4.Format = "ＺH"
        Me.imtxt_メモ4.HighlightText = True
        Me.imtxt_メモ4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ4.Location = New System.Drawing.Point(88, 66)
        Me.imtxt_メモ4.MaxLength = 30
        Me.imtxt_メモ4.Name = "imtxt_メモ4"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ4}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ4.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ4.TabIndex = 63
        '
        'imtxt_メモ5
        '
        Me.imtxt_メモ5.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ5.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ5.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ5.Format = "ＺH"
        Me.imtxt_メモ5.HighlightText = True
        Me.imtxt_メモ5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ5.Location = New System.Drawing.Point(88, 91)
        Me.imtxt_メモ5.MaxLength = 30
        Me.imtxt_メモ5.Name = "imtxt_メモ5"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ5}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ5.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ5.TabIndex = 64
        '
        'imtxt_メモ6
        '
        Me.imtxt_メモ6.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ6.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ6.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ6.Format = "ＺH"
        Me.imtxt_メモ6.HighlightText = True
        Me.imtxt_メモ6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ6.Location = New System.Drawing.Point(88, 116)
        Me.imtxt_メモ6.MaxLength = 30
        Me.imtxt_メモ6.Name = "imtxt_メモ6"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ6, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ6}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ6.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ6.TabIndex = 65
        '
        'imtxt_メモ7
        '
        Me.imtxt_メモ7.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ7.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ7.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ7.Format = "ＺH"
        Me.imtxt_メモ7.HighlightText = True
        Me.imtxt_メモ7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ7.Location = New System.Drawing.Point(88, 140)
        Me.imtxt_メモ7.MaxLength = 30
        Me.imtxt_メモ7.Name = "imtxt_メモ7"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ7, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ7}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ7.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ7.TabIndex = 66
        '
        'imtxt_メモ8
        '
        Me.imtxt_メモ8.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ8.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ8.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ8.Format = "ＺH"
        Me.imtxt_メモ8.HighlightText = True
        Me.imtxt_メモ8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ8.Location = New System.Drawing.Point(88, 165)
        Me.imtxt_メモ8.MaxLength = 30
        Me.imtxt_メモ8.Name = "imtxt_メモ8"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ8, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ8}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ8.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ8.TabIndex = 67
        '
        'imtxt_メモ9
        '
        Me.imtxt_メモ9.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ9.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ9.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ9.Format = "ＺH"
        Me.imtxt_メモ9.HighlightText = True
        Me.imtxt_メモ9.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ9.Location = New System.Drawing.Point(88, 190)
        Me.imtxt_メモ9.MaxLength = 30
        Me.imtxt_メモ9.Name = "imtxt_メモ9"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ9, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ9}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ9.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ9.TabIndex = 68
        '
        'imtxt_メモ12
        '
        Me.imtxt_メモ12.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ12.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ12.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ12.Format = "ＺH"
        Me.imtxt_メモ12.HighlightText = True
        Me.imtxt_メモ12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ12.Location = New System.Drawing.Point(88, 264)
        Me.imtxt_メモ12.MaxLength = 30
        Me.imtxt_メモ12.Name = "imtxt_メモ12"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ12, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ12}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ12.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ12.TabIndex = 71
        '
        'imtxt_メモ11
        '
        Me.imtxt_メモ11.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_メモ11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_メモ11.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_メモ11.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_メモ11.Format = "ＺH"
        Me.imtxt_メモ11.HighlightText = True
        Me.imtxt_メモ11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_メモ11.Location = New System.Drawing.Point(88, 240)
        Me.imtxt_メモ11.MaxLength = 30
        Me.imtxt_メモ11.Name = "imtxt_メモ11"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_メモ11, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_メモ11}, New String() {"ShortcutClear"}))
        Me.imtxt_メモ11.Size = New System.Drawing.Size(441, 21)
        Me.imtxt_メモ11.TabIndex = 70
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(16, 44)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(65, 17)
        Me._Label1_8.TabIndex = 59
        Me._Label1_8.Text = "(続き)"
        Me._Label1_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(16, 24)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(65, 17)
        Me._Label1_9.TabIndex = 58
        Me._Label1_9.Text = "メ　モ"
        Me._Label1_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fra_ボタン
        '
        Me.fra_ボタン.BackColor = System.Drawing.SystemColors.Control
        Me.fra_ボタン.Controls.Add(Me.cmd_検索)
        Me.fra_ボタン.Controls.Add(Me.cmd_新規)
        Me.fra_ボタン.Controls.Add(Me.cmd_登録)
        Me.fra_ボタン.Controls.Add(Me.cmd_削除)
        Me.fra_ボタン.Controls.Add(Me.cmd_階級情報)
        Me.fra_ボタン.Controls.Add(Me.cmd_表彰情報)
        Me.fra_ボタン.Controls.Add(Me.cmd_メインメニュー)
        Me.fra_ボタン.Controls.Add(Me.cmd_印刷)
        Me.fra_ボタン.Cursor = System.Windows.Forms.Cursors.Default
        Me.fra_ボタン.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_ボタン.Location = New System.Drawing.Point(8, 412)
        Me.fra_ボタン.Name = "fra_ボタン"
        Me.fra_ボタン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_ボタン.Size = New System.Drawing.Size(717, 73)
        Me.fra_ボタン.TabIndex = 60
        '
        'cmd_検索
        '
        Me.cmd_検索.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_検索.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_検索.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_検索.Image = CType(resources.GetObject("cmd_検索.Image"), System.Drawing.Image)
        Me.cmd_検索.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_検索.Location = New System.Drawing.Point(12, 12)
        Me.cmd_検索.Name = "cmd_検索"
        Me.cmd_検索.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_検索.Size = New System.Drawing.Size(81, 57)
        Me.cmd_検索.TabIndex = 24
        Me.cmd_検索.Text = "検 索"
        Me.cmd_検索.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_検索.UseVisualStyleBackColor = False
        '
        'cmd_新規
        '
        Me.cmd_新規.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_新規.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_新規.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_新規.Image = CType(resources.GetObject("cmd_新規.Image"), System.Drawing.Image)
        Me.cmd_新規.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_新規.Location = New System.Drawing.Point(96, 12)
        Me.cmd_新規.Name = "cmd_新規"
        Me.cmd_新規.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_新規.Size = New System.Drawing.Size(81, 57)
        Me.cmd_新規.TabIndex = 25
        Me.cmd_新規.Text = "新　規"
        Me.cmd_新規.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_新規.UseVisualStyleBackColor = False
        '
        'cmd_登録
        '
        Me.cmd_登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_登録.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_登録.Image = CType(resources.GetObject("cmd_登録.Image"), System.Drawing.Image)
        Me.cmd_登録.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_登録.Location = New System.Drawing.Point(184, 12)
        Me.cmd_登録.Name = "cmd_登録"
        Me.cmd_登録.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_登録.Size = New System.Drawing.Size(81, 57)
        Me.cmd_登録.TabIndex = 26
        Me.cmd_登録.Text = "登　録"
        Me.cmd_登録.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_登録.UseVisualStyleBackColor = False
        '
        'cmd_削除
        '
        Me.cmd_削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_削除.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_削除.Image = CType(resources.GetObject("cmd_削除.Image"), System.Drawing.Image)
        Me.cmd_削除.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_削除.Location = New System.Drawing.Point(272, 12)
        Me.cmd_削除.Name = "cmd_削除"
        Me.cmd_削除.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_削除.Size = New System.Drawing.Size(81, 57)
        Me.cmd_削除.TabIndex = 27
        Me.cmd_削除.Text = "削　除"
        Me.cmd_削除.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_削除.UseVisualStyleBackColor = False
        '
        'cmd_階級情報
        '
        Me.cmd_階級情報.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_階級情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_階級情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_階級情報.Image = CType(resources.GetObject("cmd_階級情報.Image"), System.Drawing.Image)
        Me.cmd_階級情報.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_階級情報.Location = New System.Drawing.Point(446, 12)
        Me.cmd_階級情報.Name = "cmd_階級情報"
        Me.cmd_階級情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_階級情報.Size = New System.Drawing.Size(81, 57)
        Me.cmd_階級情報.TabIndex = 29
        Me.cmd_階級情報.Text = "階級情報"
        Me.cmd_階級情報.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_階級情報.UseVisualStyleBackColor = False
        '
        'cmd_表彰情報
        '
        Me.cmd_表彰情報.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_表彰情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_表彰情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_表彰情報.Image = CType(resources.GetObject("cmd_表彰情報.Image"), System.Drawing.Image)
        Me.cmd_表彰情報.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_表彰情報.Location = New System.Drawing.Point(528, 12)
        Me.cmd_表彰情報.Name = "cmd_表彰情報"
        Me.cmd_表彰情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_表彰情報.Size = New System.Drawing.Size(81, 57)
        Me.cmd_表彰情報.TabIndex = 30
        Me.cmd_表彰情報.Text = "表彰情報"
        Me.cmd_表彰情報.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_表彰情報.UseVisualStyleBackColor = False
        '
        'cmd_メインメニュー
        '
        Me.cmd_メインメニュー.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_メインメニュー.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_メインメニュー.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_メインメニュー.Image = CType(resources.GetObject("cmd_メインメニュー.Image"), System.Drawing.Image)
        Me.cmd_メインメニュー.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_メインメニュー.Location = New System.Drawing.Point(620, 12)
        Me.cmd_メインメニュー.Name = "cmd_メインメニュー"
        Me.cmd_メインメニュー.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_メインメニュー.Size = New System.Drawing.Size(89, 57)
        Me.cmd_メインメニュー.TabIndex = 31
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_印刷
        '
        Me.cmd_印刷.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_印刷.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_印刷.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_印刷.Image = CType(resources.GetObject("cmd_印刷.Image"), System.Drawing.Image)
        Me.cmd_印刷.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_印刷.Location = New System.Drawing.Point(360, 12)
        Me.cmd_印刷.Name = "cmd_印刷"
        Me.cmd_印刷.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_印刷.Size = New System.Drawing.Size(81, 57)
        Me.cmd_印刷.TabIndex = 28
        Me.cmd_印刷.Text = "印  刷"
        Me.cmd_印刷.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_印刷.UseVisualStyleBackColor = False
        '
        'fra_勤務先
        '
        Me.fra_勤務先.BackColor = System.Drawing.SystemColors.Control
        Me.fra_勤務先.Controls.Add(Me._opt_勤務地_1)
        Me.fra_勤務先.Controls.Add(Me._opt_勤務地_0)
        Me.fra_勤務先.Controls.Add(Me.imtxt_電話勤務)
        Me.fra_勤務先.Controls.Add(Me.imtxt_勤務先名)
        Me.fra_勤務先.Controls.Add(Me._Label3_2)
        Me.fra_勤務先.Controls.Add(Me._Label3_1)
        Me.fra_勤務先.Controls.Add(Me._Label3_0)
        Me.fra_勤務先.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_勤務先.Location = New System.Drawing.Point(5, 256)
        Me.fra_勤務先.Name = "fra_勤務先"
        Me.fra_勤務先.Padding = New System.Windows.Forms.Padding(0)
        Me.fra_勤務先.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_勤務先.Size = New System.Drawing.Size(713, 69)
        Me.fra_勤務先.TabIndex = 39
        Me.fra_勤務先.TabStop = False
        '
        '_opt_勤務地_1
        '
        Me._opt_勤務地_1.BackColor = System.Drawing.SystemColors.Control
        Me._opt_勤務地_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_勤務地_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_勤務地_1.Location = New System.Drawing.Point(540, 16)
        Me._opt_勤務地_1.Name = "_opt_勤務地_1"
        Me._opt_勤務地_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_勤務地_1.Size = New System.Drawing.Size(72, 17)
        Me._opt_勤務地_1.TabIndex = 19
        Me._opt_勤務地_1.TabStop = True
        Me._opt_勤務地_1.Text = "区域外"
        Me._opt_勤務地_1.UseVisualStyleBackColor = False
        '
        '_opt_勤務地_0
        '
        Me._opt_勤務地_0.BackColor = System.Drawing.SystemColors.Control
        Me._opt_勤務地_0.Checked = True
        Me._opt_勤務地_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opt_勤務地_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._opt_勤務地_0.Location = New System.Drawing.Point(472, 16)
        Me._opt_勤務地_0.Name = "_opt_勤務地_0"
        Me._opt_勤務地_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opt_勤務地_0.Size = New System.Drawing.Size(73, 17)
        Me._opt_勤務地_0.TabIndex = 18
        Me._opt_勤務地_0.TabStop = True
        Me._opt_勤務地_0.Text = "区域内"
        Me._opt_勤務地_0.UseVisualStyleBackColor = False
        '
        'imtxt_電話勤務
        '
        Me.imtxt_電話勤務.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_電話勤務.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_電話勤務.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_電話勤務.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_電話勤務.Format = "H"
        Me.imtxt_電話勤務.HighlightText = True
        Me.imtxt_電話勤務.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.imtxt_電話勤務.Location = New System.Drawing.Point(96, 40)
        Me.imtxt_電話勤務.MaxLength = 15
        Me.imtxt_電話勤務.Name = "imtxt_電話勤務"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_電話勤務, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_電話勤務}, New String() {"ShortcutClear"}))
        Me.imtxt_電話勤務.Size = New System.Drawing.Size(113, 21)
        Me.imtxt_電話勤務.TabIndex = 17
        '
        'imtxt_勤務先名
        '
        Me.imtxt_勤務先名.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.imtxt_勤務先名.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.imtxt_勤務先名.DisabledBackColor = System.Drawing.SystemColors.Window
        Me.imtxt_勤務先名.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imtxt_勤務先名.Format = "Ｚ"
        Me.imtxt_勤務先名.HighlightText = True
        Me.imtxt_勤務先名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.imtxt_勤務先名.Location = New System.Drawing.Point(96, 16)
        Me.imtxt_勤務先名.MaxLength = 20
        Me.imtxt_勤務先名.Name = "imtxt_勤務先名"
        Me.GcShortcut1.SetShortcuts(Me.imtxt_勤務先名, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.imtxt_勤務先名}, New String() {"ShortcutClear"}))
        Me.imtxt_勤務先名.Size = New System.Drawing.Size(301, 21)
        Me.imtxt_勤務先名.TabIndex = 16
        '
        '_Label3_2
        '
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(416, 16)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(49, 17)
        Me._Label3_2.TabIndex = 44
        Me._Label3_2.Text = "勤務地"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(8, 40)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(81, 17)
        Me._Label3_1.TabIndex = 43
        Me._Label3_1.Text = "勤務先電話"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(16, 16)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(73, 17)
        Me._Label3_0.TabIndex = 40
        Me._Label3_0.Text = "勤務先名"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.lbl_消防団名.Size = New System.Drawing.Size(219, 17)
        Me.lbl_消防団名.TabIndex = 54
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_システム名
        '
        Me.lbl_システム名.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_システム名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_システム名.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_システム名.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_システム名.Location = New System.Drawing.Point(0, 0)
        Me.lbl_システム名.Name = "lbl_システム名"
        Me.lbl_システム名.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_システム名.Size = New System.Drawing.Size(201, 17)
        Me.lbl_システム名.TabIndex = 53
        Me.lbl_システム名.Text = "新退職報償金システム"
        Me.lbl_システム名.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_処理名.TabIndex = 52
        Me.lbl_処理名.Text = "2.1　個人情報"
        Me.lbl_処理名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_メッセージ
        '
        Me.lbl_メッセージ.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_メッセージ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_メッセージ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_メッセージ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_メッセージ.Location = New System.Drawing.Point(0, 488)
        Me.lbl_メッセージ.Name = "lbl_メッセージ"
        Me.lbl_メッセージ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_メッセージ.Size = New System.Drawing.Size(721, 17)
        Me.lbl_メッセージ.TabIndex = 51
        Me.lbl_メッセージ.Text = "警告メッセージ等を表示します。"
        '
        'frm2010個人情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(723, 508)
        Me.Controls.Add(Me.fra_個人情報)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_システム名)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.fra_選択)
        Me.Controls.Add(Me.fra_ボタン)
        Me.Controls.Add(Me.fra_住所)
        Me.Controls.Add(Me.fra_勤務先)
        Me.Controls.Add(Me.fra_メモ詳細)
        Me.Controls.Add(Me.fra_口座情報)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(99, 136)
        Me.MaximizeBox = False
        Me.Name = "frm2010個人情報"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        Me.fra_口座情報.ResumeLayout(False)
        CType(Me.imtxt_口座名義人, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_口座番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_支店名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_支店コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_金融機関名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_金融機関コード, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員遺族代表者名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.immsk_団員遺族郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員遺族住所2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員遺族住所1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_選択.ResumeLayout(False)
        CType(Me.imdte_入団日付, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_住所.ResumeLayout(False)
        CType(Me._imtxt_住所_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._imtxt_住所_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_電話自宅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.immsk_郵便番号, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_個人情報.ResumeLayout(False)
        CType(Me.imtxt_カナ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_氏名, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imdte_生年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_団員番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imnum_年齢, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_メモ詳細.ResumeLayout(False)
        CType(Me.imtxt_メモ10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_メモ11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_ボタン.ResumeLayout(False)
        Me.fra_勤務先.ResumeLayout(False)
        CType(Me.imtxt_電話勤務, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imtxt_勤務先名, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
