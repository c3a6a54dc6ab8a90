Partial Class frm4020FD作成
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm4020FD作成))
        Dim dateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim dateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim dateLiteralDisplayField1 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim dateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim dateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim dateDayDisplayField1 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim dateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim dateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim dateLiteralField1 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim dateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim dateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim dateDayField1 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Dim dateEraDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField()
        Dim dateEraYearDisplayField2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField()
        Dim dateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim dateMonthDisplayField2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField()
        Dim dateLiteralDisplayField4 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField()
        Dim dateDayDisplayField2 As GrapeCity.Win.Editors.Fields.DateDayDisplayField = New GrapeCity.Win.Editors.Fields.DateDayDisplayField()
        Dim dateEraField2 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField()
        Dim dateEraYearField2 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField()
        Dim dateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim dateMonthField2 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField()
        Dim dateLiteralField4 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField()
        Dim dateDayField2 As GrapeCity.Win.Editors.Fields.DateDayField = New GrapeCity.Win.Editors.Fields.DateDayField()
        Me.chk_追加情報 = New System.Windows.Forms.CheckBox()
        Me.cmd_HD作成 = New System.Windows.Forms.Button()
        Me.chk_印刷日 = New System.Windows.Forms.CheckBox()
        Me.usr_ドライブ = New usr_ドライブ()
        Me.cmd_メインメニュー = New System.Windows.Forms.Button()
        Me.cmd_FD作成 = New System.Windows.Forms.Button()
        Me.imdte_証明年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.imdte_請求年月日 = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me.lbl_請求人数 = New System.Windows.Forms.Label()
        Me._Label1_8 = New System.Windows.Forms.Label()
        Me.lbl_請求金額 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lbl_メッセージ = New System.Windows.Forms.Label()
        Me.lbl_処理名 = New System.Windows.Forms.Label()
        Me.lbl_消防団名 = New System.Windows.Forms.Label()
        Me.lbl_作成年月日 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_10 = New System.Windows.Forms.Label()
        Me._Label1_11 = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        CType(Me.imdte_証明年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imdte_請求年月日, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_追加情報
        '
        Me.chk_追加情報.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chk_追加情報.Cursor = System.Windows.Forms.Cursors.Default
        Me.chk_追加情報.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chk_追加情報.Location = New System.Drawing.Point(8, 248)
        Me.chk_追加情報.Name = "chk_追加情報"
        Me.chk_追加情報.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chk_追加情報.Size = New System.Drawing.Size(505, 25)
        Me.chk_追加情報.TabIndex = 4
        Me.chk_追加情報.Text = "直接払い用の口座・住所情報を組合へ送付する場合はチェックして下さい。"
        Me.chk_追加情報.UseVisualStyleBackColor = False
        '
        'cmd_HD作成
        '
        Me.cmd_HD作成.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_HD作成.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_HD作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_HD作成.Image = CType(resources.GetObject("cmd_HD作成.Image"), System.Drawing.Image)
        Me.cmd_HD作成.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_HD作成.Location = New System.Drawing.Point(192, 288)
        Me.cmd_HD作成.Name = "cmd_HD作成"
        Me.cmd_HD作成.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_HD作成.Size = New System.Drawing.Size(177, 57)
        Me.cmd_HD作成.TabIndex = 6
        Me.cmd_HD作成.Text = "ＣＤ作成＆請求書印刷"
        Me.cmd_HD作成.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_HD作成.UseVisualStyleBackColor = False
        '
        'chk_印刷日
        '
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
        '
        'usr_ドライブ
        '
        Me.usr_ドライブ.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.usr_ドライブ.Location = New System.Drawing.Point(216, 208)
        Me.usr_ドライブ.Name = "usr_ドライブ"
        Me.usr_ドライブ.Size = New System.Drawing.Size(53, 20)
        Me.usr_ドライブ.TabIndex = 3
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
        Me.cmd_メインメニュー.TabIndex = 7
        Me.cmd_メインメニュー.Text = "ﾒｲﾝﾒﾆｭｰ"
        Me.cmd_メインメニュー.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_メインメニュー.UseVisualStyleBackColor = False
        '
        'cmd_FD作成
        '
        Me.cmd_FD作成.BackColor = System.Drawing.SystemColors.Control
        Me.cmd_FD作成.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_FD作成.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd_FD作成.Image = CType(resources.GetObject("cmd_FD作成.Image"), System.Drawing.Image)
        Me.cmd_FD作成.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmd_FD作成.Location = New System.Drawing.Point(8, 288)
        Me.cmd_FD作成.Name = "cmd_FD作成"
        Me.cmd_FD作成.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_FD作成.Size = New System.Drawing.Size(177, 57)
        Me.cmd_FD作成.TabIndex = 5
        Me.cmd_FD作成.Text = "ＦＤ作成＆請求書印刷"
        Me.cmd_FD作成.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmd_FD作成.UseVisualStyleBackColor = False
        '
        'imdte_証明年月日
        '
        Me.imdte_証明年月日.DisabledBackColor = System.Drawing.SystemColors.Window
        dateEraDisplayField1.Pattern = GrapeCity.Win.Editors.EraPattern.Symbol
        dateEraYearDisplayField1.ShowLeadingZero = True
        dateLiteralDisplayField1.Text = "/"
        dateMonthDisplayField1.ShowLeadingZero = True
        dateLiteralDisplayField2.Text = "/"
        dateDayDisplayField1.ShowLeadingZero = True
        Me.imdte_証明年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {dateEraDisplayField1, dateEraYearDisplayField1, dateLiteralDisplayField1, dateMonthDisplayField1, dateLiteralDisplayField2, dateDayDisplayField1})
        dateEraField1.Pattern = GrapeCity.Win.Editors.EraPattern.Symbol
        dateLiteralField1.Text = "/"
        dateLiteralField2.Text = "/"
        Me.imdte_証明年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {dateEraField1, dateEraYearField1, dateLiteralField1, dateMonthField1, dateLiteralField2, dateDayField1})
        Me.imdte_証明年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_証明年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_証明年月日.Location = New System.Drawing.Point(216, 104)
        Me.imdte_証明年月日.Name = "imdte_証明年月日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_証明年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_証明年月日, Me.imdte_証明年月日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_証明年月日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_証明年月日.TabIndex = 2
        Me.imdte_証明年月日.Value = New Date(2010, 12, 20, 11, 57, 27, 0)
        '
        'imdte_請求年月日
        '
        Me.imdte_請求年月日.DisabledBackColor = System.Drawing.SystemColors.Window
        dateEraDisplayField2.Pattern = GrapeCity.Win.Editors.EraPattern.Symbol
        dateEraYearDisplayField2.ShowLeadingZero = True
        dateLiteralDisplayField3.Text = "/"
        dateMonthDisplayField2.ShowLeadingZero = True
        dateLiteralDisplayField4.Text = "/"
        dateDayDisplayField2.ShowLeadingZero = True
        Me.imdte_請求年月日.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {dateEraDisplayField2, dateEraYearDisplayField2, dateLiteralDisplayField3, dateMonthDisplayField2, dateLiteralDisplayField4, dateDayDisplayField2})
        dateEraField2.Pattern = GrapeCity.Win.Editors.EraPattern.Symbol
        dateLiteralField3.Text = "/"
        dateLiteralField4.Text = "/"
        Me.imdte_請求年月日.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {dateEraField2, dateEraYearField2, dateLiteralField3, dateMonthField2, dateLiteralField4, dateDayField2})
        Me.imdte_請求年月日.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Popup
        Me.imdte_請求年月日.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.imdte_請求年月日.Location = New System.Drawing.Point(216, 72)
        Me.imdte_請求年月日.Name = "imdte_請求年月日"
        Me.GcShortcut1.SetShortcuts(Me.imdte_請求年月日, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2, System.Windows.Forms.Keys.F3}, New Object() {Me.imdte_請求年月日, Me.imdte_請求年月日}, New String() {"ShortcutClear", "SetNow"}))
        Me.imdte_請求年月日.Size = New System.Drawing.Size(73, 21)
        Me.imdte_請求年月日.TabIndex = 1
        Me.imdte_請求年月日.Value = New Date(2010, 12, 20, 11, 57, 27, 0)
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(120, 208)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(95, 23)
        Me._Label1_2.TabIndex = 21
        Me._Label1_2.Text = "ドライブ選択"
        '
        'lbl_請求人数
        '
        Me.lbl_請求人数.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求人数.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求人数.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求人数.Location = New System.Drawing.Point(224, 168)
        Me.lbl_請求人数.Name = "lbl_請求人数"
        Me.lbl_請求人数.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求人数.Size = New System.Drawing.Size(65, 17)
        Me.lbl_請求人数.TabIndex = 20
        Me.lbl_請求人数.Text = "9,999"
        Me.lbl_請求人数.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(136, 168)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(89, 17)
        Me._Label1_8.TabIndex = 19
        Me._Label1_8.Text = "請求人数"
        '
        'lbl_請求金額
        '
        Me.lbl_請求金額.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_請求金額.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_請求金額.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_請求金額.Location = New System.Drawing.Point(224, 136)
        Me.lbl_請求金額.Name = "lbl_請求金額"
        Me.lbl_請求金額.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_請求金額.Size = New System.Drawing.Size(65, 17)
        Me.lbl_請求金額.TabIndex = 18
        Me.lbl_請求金額.Text = "999,999"
        Me.lbl_請求金額.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(136, 136)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(95, 17)
        Me._Label1_6.TabIndex = 17
        Me._Label1_6.Text = "請求金額合計"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(136, 104)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(89, 17)
        Me._Label1_5.TabIndex = 16
        Me._Label1_5.Text = "証明年月日"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(136, 72)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(89, 17)
        Me._Label1_3.TabIndex = 15
        Me._Label1_3.Text = "請求年月日"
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
        Me.lbl_メッセージ.TabIndex = 14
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
        Me.lbl_処理名.TabIndex = 13
        Me.lbl_処理名.Text = "4.2　請求ＦＤ･ＣＤ作成"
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
        Me.lbl_消防団名.TabIndex = 12
        Me.lbl_消防団名.Text = "消防団名"
        Me.lbl_消防団名.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_作成年月日
        '
        Me.lbl_作成年月日.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_作成年月日.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_作成年月日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_作成年月日.Location = New System.Drawing.Point(104, 48)
        Me.lbl_作成年月日.Name = "lbl_作成年月日"
        Me.lbl_作成年月日.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_作成年月日.Size = New System.Drawing.Size(70, 17)
        Me.lbl_作成年月日.TabIndex = 11
        Me.lbl_作成年月日.Text = "H99/99/99"
        Me.lbl_作成年月日.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(176, 48)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(132, 21)
        Me._Label1_1.TabIndex = 10
        Me._Label1_1.Text = "作成分 請求データ"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(296, 136)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(40, 17)
        Me._Label1_10.TabIndex = 9
        Me._Label1_10.Text = "千円"
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(296, 168)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(33, 17)
        Me._Label1_11.TabIndex = 8
        Me._Label1_11.Text = "名"
        '
        'frm4020FD作成
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(521, 369)
        Me.Controls.Add(Me.chk_追加情報)
        Me.Controls.Add(Me.cmd_HD作成)
        Me.Controls.Add(Me.chk_印刷日)
        Me.Controls.Add(Me.usr_ドライブ)
        Me.Controls.Add(Me.cmd_メインメニュー)
        Me.Controls.Add(Me.cmd_FD作成)
        Me.Controls.Add(Me.imdte_証明年月日)
        Me.Controls.Add(Me.imdte_請求年月日)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.lbl_請求人数)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me.lbl_請求金額)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.lbl_メッセージ)
        Me.Controls.Add(Me.lbl_処理名)
        Me.Controls.Add(Me.lbl_消防団名)
        Me.Controls.Add(Me.lbl_作成年月日)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Label1_11)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(212, 100)
        Me.MaximizeBox = False
        Me.Name = "frm4020FD作成"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "新退職報償金システム"
        CType(Me.imdte_証明年月日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imdte_請求年月日, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
